' Writes the form's project dataset to an .mdb database through OleDb table adapters. It also
' covers related project tasks: saving under a new name, editing the working-day calendar, setting
' the project lock flag, aligning the load chart under the Gantt timeline, and showing
' user-defined fields as Gantt grid columns. SaveToDB points every adapter at one shared
' connection and clears the computed column expressions before any update. It then splits changed
' rows by state and writes deletions before inserts and modifications. SalvareCaPM relies on
' SaveToDB finishing first, because it copies the working database file only afterwards.
' IntroduColoaneCampuri records nrColoane, which ActualizeazaColoaneCampuri later uses to tell
' field columns from the built-in ones.
Imports System.Data.OleDb
Imports GarneTo.PMDatasets
Imports System.Runtime.InteropServices
Imports GarneTo.PMClase
Imports PlexityHide.GTP
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports GarneTo.ErrorReporting
Imports CristiPotlog.ChartControl

Partial Public Class frmActivitati
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves pending changes, then copies the working database into the folder of
    ''' stringSalvareFisier under the typed name plus ".mdb". That copy becomes the connection
    ''' target, the status bar path and the Gantt source. Example: stringSalvareFisier "C:\p\a.mdb"
    ''' and name "b" give "C:\p\b.mdb". Cancelling the dialog leaves everything as it was.
    ''' </summary>
    Public Sub SalvareCaPM()
        Dim newName As New InputBox("Salvare ca...", "Nume proiect:", "denumire", String.Empty, 200, False)
        If newName.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Must run before the copy so that the copied file already holds the latest edits.
            SaveToDB(PmDataSet)
            Fisier.CopiereFisier(caleBDAplicationData, _
                                stringSalvareFisier.Substring(0, stringSalvareFisier.LastIndexOf("\")) + "\" + newName.Value.ToString + ".mdb", False)
            ' stringSalvareFisier must contain a backslash; otherwise LastIndexOf returns -1 and
            ' Substring throws.
            DBUtils.ConnStringFromFile(stringSalvareFisier.Substring(0, stringSalvareFisier.LastIndexOf("\")) + "\" + newName.Value.ToString + ".mdb")
            tsslCaleBazaDate.Text = stringSalvareFisier.Substring(0, stringSalvareFisier.LastIndexOf("\")) + "\" + newName.Value.ToString + ".mdb"
            IncarcaGantt()
        End If
    End Sub
    ''' <summary>
    ''' Writes every pending change in ds to the database at caleBDAplicationData. Failures in the
    ''' wrapped steps are shown in a message box and clear activitatiSalvate instead of stopping the
    ''' save, so later tables are still written. A failure outside those Try blocks leaves SaveToDB
    ''' and reaches the caller.
    ''' </summary>
    Public Sub SaveToDB(ByRef ds As pmDataSet)
        Cursor = Windows.Forms.Cursors.WaitCursor

        Dim precDtCopy As pmDataSet.PrecedentaDataTable, resurseDeleted As pmDataSet.AtasataDataTable
        Dim resurseAdded As pmDataSet.AtasataDataTable, resurseModified As pmDataSet.AtasataDataTable
        Dim exceptieStergereAtasata As Exception, exceptieSalvareActivitati As Exception
        Dim exceptieSalvarePrec As Exception, prec As pmDataSet.PrecedentaDataTable = Nothing
        Dim precMo As pmDataSet.PrecedentaDataTable = Nothing, exceptieAdaugare As Exception
        Dim exceptieModificare As Exception, exceptieUpdateCampuri As Exception
        Dim mySQL As String, mycom As OleDbCommand, ac As OleDbConnection
        Dim derowAlocare As pmDataSet.AlocareRow

        Dim intervalText As String = String.Empty
        ' Any caught failure sets this to False, and then AcceptChanges is skipped at the end.
        Dim activitatiSalvate As Boolean = True

        'cale Detectare connectie - task urgent 610
        DBUtils.ConnStringFromFile(caleBDAplicationData)

        ' All adapters share this one connection, so every update targets the same file. The
        ' explicit Alocare commands further down open and close this same connection.
        ac = DBUtils.Connection
        ActivitateTableAdapter.Connection = ac
        taCampuri.Connection = ac
        taWBS.Connection = ac
        ResursaTableAdapter.Connection = ac
        AtasataTableAdapter.Connection = ac
        PrecedentaTableAdapter.Connection = ac
        SalvariTableAdapter.Connection = ac
        ProiectTableAdapter.Connection = ac
        ZileTableAdapter.Connection = ac
        SimbolWBSTableAdapter.Connection = ac
        ComasateTableAdapter.Connection = ac

        'salvez expresiile coloanelor formatate
        Dim originalExpressions As Hashtable = New Hashtable
        ' The keys 1 to 7 are only slots. The restore block reads them back by the same numbers,
        ' so the save list and the restore list must change together.
        originalExpressions.Add(1, ds.Precedenta.Columns("denumirePred").Expression)
        originalExpressions.Add(2, ds.Atasata.Columns("pret").Expression)
        originalExpressions.Add(3, ds.Atasata.Columns("tip").Expression)
        originalExpressions.Add(4, ds.Atasata.Columns("denumireRes").Expression)
        originalExpressions.Add(5, ds.Atasata.Columns("um").Expression)
        originalExpressions.Add(6, ds.Atasata.Columns("codres").Expression)
        originalExpressions.Add(7, ds.Activitate.Columns("incheiata").Expression)

        'dezactivez expresiile coloanelor formatate pentru evitarea exceptiilor in update
        ds.Precedenta.Columns("denumirePred").Expression = ""
        ds.Atasata.Columns("pret").Expression = ""
        ds.Atasata.Columns("tip").Expression = ""
        ds.Atasata.Columns("denumireRes").Expression = ""
        ds.Atasata.Columns("um").Expression = ""
        ds.Atasata.Columns("codres").Expression = ""
        ds.Activitate.Columns("incheiata").Expression = ""

        'calculez string-ul camp rezolutie Gantt
        If Gantt1.DateScaler.StartTime <> Gantt1.DateScaler.StopTime Then
            ' Stores the visible Gantt range as three tick counts separated by spaces: span,
            ' start, stop. Example: start 100 and stop 400 ticks give "300 100 400". Equal start
            ' and stop leave the text empty.
            intervalText = (Gantt1.DateScaler.StopTime - Gantt1.DateScaler.StartTime).Ticks.ToString _
                & " " & Gantt1.DateScaler.StartTime.Ticks _
                & " " & Gantt1.DateScaler.StopTime.Ticks
        End If
        ' Row 0 of Proiect is treated as the project record, so the table must hold at least one
        ' row.
        ds.Tables("Proiect").Rows(0)("rezolutieGantt") = intervalText
        'end calcul string rezolutie Gantt


        'separare ds.Precedenta pe operatia de executat
        precDtCopy = CType(ds.Precedenta.GetChanges(DataRowState.Deleted), pmDataSet.PrecedentaDataTable)
        ' GetChanges returns Nothing when no row has the requested state, which is why each
        ' Precedenta update below first checks for Nothing.
        prec = CType(ds.Precedenta.GetChanges(DataRowState.Added), pmDataSet.PrecedentaDataTable)
        precMo = CType(ds.Precedenta.GetChanges(DataRowState.Modified), pmDataSet.PrecedentaDataTable)

        'separare ds.Atasata pe operatia de executat
        resurseDeleted = New pmDataSet.AtasataDataTable
        Dim dr As pmDataSet.AtasataRow
        resurseAdded = New pmDataSet.AtasataDataTable
        resurseModified = New pmDataSet.AtasataDataTable
        ' Atasata is split by hand: a row is imported only if its key (activity, resource, save
        ' id) is not yet in the target table, so duplicate keys keep only the first row. ImportRow
        ' keeps the row state, so the adapter issues the matching DELETE, INSERT or UPDATE.
        For Each dr In ds.Atasata
            Select Case dr.RowState
                Case DataRowState.Deleted
                    ' A deleted row's current values cannot be read, so its key is taken from
                    ' DataRowVersion.Original.
                    If IsNothing(resurseDeleted.FindByidActivitateidResursaidSalvare( _
                                                        CType(dr(resurseDeleted.idActivitateColumn.ColumnName, DataRowVersion.Original), Integer), _
                                                        CType(dr(resurseDeleted.idResursaColumn.ColumnName, DataRowVersion.Original), Integer), _
                                                        CType(dr(resurseDeleted.idSalvareColumn.ColumnName, DataRowVersion.Original), Short))) Then _
                                                    resurseDeleted.ImportRow(dr)
                Case DataRowState.Added
                    If IsNothing(resurseAdded.FindByidActivitateidResursaidSalvare(dr.idActivitate, dr.idResursa, dr.idSalvare)) Then _
                        resurseAdded.ImportRow(dr)

                Case DataRowState.Modified
                    If IsNothing(resurseModified.FindByidActivitateidResursaidSalvare(dr.idActivitate, dr.idResursa, dr.idSalvare)) Then _
                        resurseModified.ImportRow(dr)
            End Select
        Next

        'salvare ds.Precedente de sters
        If Not precDtCopy Is Nothing Then PrecedentaTableAdapter.Update(precDtCopy)

        'stergere ds.Atasata in baza de date
        Try
            ' Links are deleted before activities are saved and before new links are inserted. A
            ' link removed and re-added with the same key is therefore removed first.
            If Not resurseDeleted Is Nothing Then AtasataTableAdapter.Update(resurseDeleted)
        Catch exceptieStergereAtasata
            activitatiSalvate = False
            MessageBox.Show("Eroare la salvare stergere resurse atasate la activitati: " + vbCrLf + exceptieStergereAtasata.Message _
                                + vbCrLf + exceptieStergereAtasata.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Try
            ' Whatever Salvare raises is shown and marks the save as failed. The Finally block
            ' then writes the remaining tables anyway.
            ActivitateTableAdapter.Salvare(ds.Activitate)
        Catch exceptieSalvareActivitati
            MessageBox.Show("Eroare la salvarea activitatilor: " + vbCrLf + exceptieSalvareActivitati.Message)
            activitatiSalvate = False
        Finally
            'salvare ds.Precedente de inserat / modificat
            Try
                ' Modified precedence rows are written before added ones, and both come after the
                ' activity save.
                If Not precMo Is Nothing Then PrecedentaTableAdapter.Update(precMo)
                If Not prec Is Nothing Then PrecedentaTableAdapter.Update(prec)
            Catch exceptieSalvarePrec
                activitatiSalvate = False
                MessageBox.Show("Eroare la salvarea legaturilor dintre activitati: " + vbCrLf + exceptieSalvarePrec.Message _
                                + vbCrLf + exceptieSalvarePrec.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            ' Unlike its neighbours, this update is not wrapped, so an exception here ends
            ' SaveToDB before the expressions are restored.
            ResursaTableAdapter.Update(ds.Resursa)

            'salvare atasari in baza de date
            Try
                ' New resource links are written only after activities and resources have been
                ' saved.
                If Not resurseAdded Is Nothing Then AtasataTableAdapter.Update(resurseAdded)

            Catch exceptieAdaugare
                activitatiSalvate = False
                MessageBox.Show("Eroare la salvare adaugare resurse atasate la activitati: " + vbCrLf + exceptieAdaugare.Message _
                                + vbCrLf + exceptieAdaugare.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            Try
                If Not resurseModified Is Nothing Then AtasataTableAdapter.Update(resurseModified)
            Catch exceptieModificare
                activitatiSalvate = False
                MessageBox.Show("Eroare la salvare modificare resurse atasate la activitati: " + vbCrLf + exceptieModificare.Message _
                                + vbCrLf + exceptieModificare.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            SalvariTableAdapter.Update(ds.Salvari)

            'salvare data calendar
            If ds.Proiect.Rows(0).Item("dataCalendar").ToString.Equals(String.Empty) Then _
                ds.Proiect.Rows(0).Item("dataCalendar") = DateTime.Now
            ' A DBNull dataCalendar gives an empty ToString, so it is filled with the current time
            ' before the project row is written.
            ProiectTableAdapter.Update(ds.Proiect)
            ZileTableAdapter.Update(ds.Zile)
            taCampuri.Update(ds.Campuri)
            taWBS.Update(ds.WBS)

            Try
                ' This failure clears the flag but shows no message, unlike the other caught
                ' steps.
                ComasateTableAdapter.Update(ds.Comasate)
            Catch exceptieUpdateCampuri
                activitatiSalvate = False
            End Try

            'begin delete 612
            mySQL = "DELETE Alocare.*" & vbCrLf & _
                "FROM Alocare" & vbCrLf & _
                "WHERE (((Alocare.idSalvare)=" & 99 & "));"
            ' Alocare rows whose idSalvare is 99 are replaced as a whole. The DELETE removes them,
            ' and each matching row of _dtAlocareOriginal is inserted again, ordered by ziua.
            ' Errors from Open or Execute propagate once the connection has been closed in
            ' Finally. Errors from Close itself are swallowed.
            mycom = New OleDbCommand(mySQL, ac)
            Try
                mycom.Connection.Open()
                mycom.ExecuteNonQuery()
                For Each derowAlocare In _dtAlocareOriginal.Select(_dtAlocareOriginal.idSalvareColumn.ColumnName + " = " + CStr(99), _dtAlocareOriginal.ziuaColumn.ColumnName)
                    ' Values are written straight into the SQL text. idSalvare is converted to
                    ' Integer before ToString.
                    mycom.CommandText = "INSERT INTO alocare ( idSalvare, ziua, muncitori )" & vbCrLf & _
                        "VALUES (" + CType(derowAlocare.idSalvare, Integer).ToString + ", " + CStr(derowAlocare.ziua) + ", " + CStr(derowAlocare.muncitori) + ")"

                    mycom.ExecuteNonQuery()
                Next
            Finally
                Try
                    mycom.Connection.Close()
                Catch
                End Try
            End Try
            'end delete 612

        End Try

        'restaurez expresiile coloanelor formatate
        With ds
            ' Restored in the same slot order they were saved in. This runs even after caught
            ' errors, so the computed columns come back whether or not the save succeeded.
            ds.Precedenta.Columns("denumirePred").Expression = originalExpressions(1).ToString
            ds.Atasata.Columns("pret").Expression = originalExpressions(2).ToString
            ds.Atasata.Columns("tip").Expression = originalExpressions(3).ToString
            ds.Atasata.Columns("denumireRes").Expression = originalExpressions(4).ToString
            ds.Atasata.Columns("um").Expression = originalExpressions(5).ToString
            ds.Atasata.Columns("codres").Expression = originalExpressions(6).ToString
            ds.Activitate.Columns("incheiata").Expression = originalExpressions(7).ToString
            ' Rows are marked unchanged only when every update above succeeded; after a failed one
            ' the changes stay and the next save sends them again.
            If activitatiSalvate Then .AcceptChanges()
        End With

        ' Only reached when no uncaught exception occurred above; otherwise the wait cursor
        ' remains.
        Cursor = Windows.Forms.Cursors.Default
    End Sub
    ''' <summary>
    ''' Opens the project properties dialog with the working schedule as day-hours pairs separated
    ''' by "-". If the stored value lacks "-", each character becomes a day followed by
    ''' numarOreStandard. Example: "135" with 8 standard hours builds "1-8-3-8-5-8-", and the
    ''' trailing "-" is then removed. On OK the new schedule is kept and durations are recalculated.
    ''' The dialog is disposed in both cases.
    ''' </summary>
    Public Sub Proprietati(ByVal nou As Boolean)
        Dim fereastraProprietati As frmProprietatiProiect
        Dim zileLucratoareLoc As String = "1-8-2-8-3-8-4-8-5-8" 'default

        ' DBNull keeps the default of five days of eight hours each.
        If Not IsDBNull(currentDS.Proiect(0).Item("zileLucratoare")) Then _
                zileLucratoareLoc = CStr(currentDS.Proiect(0).Item("zileLucratoare"))
        If Not zileLucratoareLoc.Contains("-") Then
            Dim sir As String = String.Empty
            For i As Integer = 0 To zileLucratoareLoc.Length - 1 'Daca nu exista programul de lucru in format nou(x-y)
                sir += zileLucratoareLoc(i) & "-" 'Se transforma din formatul vechi in format(x-y)
                sir += PmDataSet.Tables("Proiect").Rows(0).Item("numarOreStandard").ToString & "-"
            Next
            If sir(sir.Length - 1).Equals(Char.Parse("-")) Then sir = sir.Remove(sir.Length - 1)
            zileLucratoareLoc = sir
        End If

        fereastraProprietati = New frmProprietatiProiect(currentDS, Me, zileLucratoareLoc, nou)
        If fereastraProprietati.ShowDialog = Windows.Forms.DialogResult.OK Then
            zileLucratoare = fereastraProprietati.ZileLucratoare
            ActualizeazaDurateDupaCalendar()
        End If
        fereastraProprietati.Dispose()
    End Sub

    ''' <summary>
    ''' Sets blocat on every Proiect row in the file at stringSalvareFisier; if that fails, only a
    ''' message is shown. When locking, the flag is also written through DBUtils.ConnString, and
    ''' that second write has no error handling. block.ToString produces "True" or "False", which
    ''' the Access SQL dialect reads as boolean literals.
    ''' </summary>
    Private Sub BlocareProiect(ByVal block As Boolean)
        Dim comm As OleDbCommand
        Dim conn As New OleDbConnection(DBUtils.ConnectionStringFromFile(stringSalvareFisier))
        Dim er As Exception
        Try
            conn.Open()
            comm = New OleDbCommand("UPDATE Proiect SET blocat = " + block.ToString, conn)
            comm.ExecuteNonQuery()
        Catch er
            MessageBox.Show("Nu am gasit baza de date!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs even when Open failed. Closing an unopened OleDbConnection does nothing.
            conn.Close()
        End Try

        If block Then  'atunci cand se blocheaza proiectul pentru a putea fi modificat, se blocheaza si in fisierul .mdb 
            conn = New OleDbConnection(DBUtils.ConnString)   'in eventualitatea ca se va inchide programul in mod accidental
            conn.Open()
            comm = New OleDbCommand("UPDATE Proiect SET blocat = " + block.ToString, conn)
            comm.ExecuteNonQuery()
            conn.Close()
        End If
    End Sub
    ''' <summary>
    ''' Returns the blocat flag from the first row of Proiect in the file at cale. Open sits outside
    ''' the Try, so a missing file throws straight to the caller.
    ''' </summary>
    Private Function ProiectDejaDeschis(ByVal cale As String) As Boolean
        Dim conn As New OleDbConnection(DBUtils.ConnectionStringFromFile(cale))
        Dim r As OleDbDataReader
        Dim comm As OleDbCommand

        conn.Open()

        Try
            'citesc starea de blocare din tabela Proiect
            comm = New OleDbCommand("SELECT blocat FROM Proiect", conn)
            r = comm.ExecuteReader
            r.Read()            'tabela are un singur rand
            Return CType(r.Item("blocat"), Boolean)
        Finally
            conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Aligns the load chart with the Gantt timeline. It copies the scale factor, starts the X axis
    ''' at the splitter's right edge, and gives dateScaler1 the Gantt's time range and the width to
    ''' the right of the splitter. afis shows or collapses the chart panel. Showing it also resets
    ''' the resource type selection to index 2.
    ''' </summary>
    Public Sub AfiseazaGraficIncarcare(ByVal afis As Boolean)
        Chart1.XAxis.Scale.ScaleFactor = Gantt1.DateScaler.BackgroundScaleFactor
        Chart1.XAxis.Scale.MinimumScalePosition = Gantt1.Splitter.SplitPosition + Gantt1.Splitter.Width

        ' Projections are always switched off when the chart layout is recomputed.
        chkProiectii.Checked = False

        dateScaler1.Width = Gantt1.Width - Gantt1.Splitter.SplitPosition - Gantt1.Splitter.Width
        dateScaler1.StartTime = Gantt1.DateScaler.StartTime
        dateScaler1.StopTime = Gantt1.DateScaler.StopTime
        Gantt1.DateScaler.Width = dateScaler1.Width
        Gantt1.DateScaler.Location = New Point(Gantt1.Splitter.SplitPosition + Gantt1.Splitter.Width, Gantt1.DateScaler.Location.Y + 1)
        scGrafic.Panel2Collapsed = Not afis
        If CheckBoxHide.Checked = False Then _
                scIncarcare.SplitterDistance = scIncarcare.Height - 71 Else _
                scIncarcare.SplitterDistance = scIncarcare.Height
        If afis Then cmbTipRes.SelectedIndex = 2
        Chart1.Title.PozY = Chart1.Height - 30
    End Sub
    ''' <summary>
    ''' Requires a selected resource type and at least one resource before opening the print preview
    ''' of pdIncarcare. Any error is reported twice: once through the error-reporting dialog and
    ''' once in a plain message box.
    ''' </summary>
    Public Sub PrintGraficIncarcare()
        Dim p As frmPrintPreview
        If cmbTipRes.SelectedIndex < 0 OrElse PmDataSet.Resursa.Count = 0 Then
            MsgBox("Alegeti o resursa!", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        Try
            p = New frmPrintPreview(pdIncarcare, Nothing)
            p.ShowDialog()
            p.Dispose()
        Catch ex As Exception
            MessageBoxEroare.Show(Windows.Forms.MessageBoxButtons.OK, True, True, "Export esuat!", "Export esuat! Luati legatura cu serviciul tehnic GarneTo!", ex)
            System.Windows.Forms.MessageBox.Show("An error occurred while printing", ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' ds here is the field-definition dialog. On OK, the grid columns and the main form's grouping
    ''' list are refreshed to match the edited Campuri table.
    ''' </summary>
    Public Sub DefinireCampuriUtilizator()
        Dim ds As New frmCampuri(currentDS)
        If ds.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ActualizeazaColoaneCampuri()
            main.ActualizeazaListaGrupari()
        End If
        ds.Dispose()
    End Sub
    ''' <summary>
    ''' Only columns from nrColoane onward are user-field columns. Each one is matched to Campuri by
    ''' denumire. Unused fields are hidden, and used ones take their header as title. Columns with
    ''' no matching row are left unchanged.
    ''' </summary>
    Private Sub ActualizeazaColoaneCampuri()
        Dim rows As pmDataSet.CampuriRow()
        For i As Integer = nrColoane To Gantt1.GridProperties.Columns.Count - 1
            rows = CType(currentDS.Campuri.Select("denumire='" + Gantt1.GridProperties.Columns(i).DataSourceColumn + "'"), pmDataSet.CampuriRow())
            If rows.Length > 0 Then
                Gantt1.GridProperties.Columns(i).Hide = Not rows(0).utilizat
                If rows(0).utilizat Then Gantt1.GridProperties.Columns(i).Title = rows(0).header
            End If
        Next
    End Sub
    ''' <summary>
    ''' Always starts with three fixed options, then adds one entry per used field as
    ''' denumire(header). Example: field "c1" with header "Cost" gives "c1(Cost)".
    ''' </summary>
    Public Function PosibileGrupari() As ArrayList
        Dim al As ArrayList = New ArrayList
        al.Add("Fara grupare")
        al.Add("Durata")
        al.Add("Realizari")
        Dim row As pmDataSet.CampuriRow
        For Each row In currentDS.Campuri.Select("utilizat=True")
            al.Add(row.denumire + "(" + row.header + ")")
        Next
        Return al
    End Function
    ''' <summary>
    ''' nrColoane is recorded before any field column is added, marking where the built-in columns
    ''' end. Every field gets a column, including unused ones, which start hidden and can be shown
    ''' later without rebuilding the grid.
    ''' </summary>
    Private Sub IntroduColoaneCampuri()
        Dim c As GridColumn
        nrColoane = Gantt1.GridProperties.Columns.Count
        For Each rowC As pmDataSet.CampuriRow In PmDataSet.Campuri.Select
            c = New GridColumn
            c.AllowMove = False
            c.AllowResize = True
            c.ColumnDerivedFromDS = False
            c.DataSourceColumn = rowC("denumire").ToString
            c.DataSourceColumnType = Nothing
            c.Hide = Not rowC.utilizat
            c.LayoutName = "grid1"
            c.ReadOnly = False
            c.SortEnable = False
            c.Title = rowC("header").ToString
            c.Tree = False
            c.Type = CellType.Text
            c.Width = 150
            Gantt1.GridProperties.Columns.Add(c)
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds currentDS.Activitate with only non-deleted rows whose codObiect is not "0", passing
    ''' them through a constraint-free clone. Each kept row then takes codObiect and indexInParent
    ''' from its row in PmDataSet, matched on idActivitate and idSalvare. Finally, both PmDataSet
    ''' and currentDS are switched to grupareDS.
    ''' </summary>
    Private Sub CurrentDS2PMDataset()
        Dim DTtemp As New DataTable
        ' Turned off first so that clearing and re-importing activities does not trip relations to
        ' other tables.
        currentDS.EnforceConstraints = False
        DTtemp = currentDS.Activitate.Clone
        DTtemp.Constraints.Clear()
        For rowIndex As Integer = 0 To currentDS.Activitate.Rows.Count - 1
            If currentDS.Activitate.Rows(rowIndex).RowState _
            <> DataRowState.Deleted AndAlso Not currentDS.Activitate.Rows(rowIndex)("codObiect").ToString.Equals("0") Then _
                DTtemp.ImportRow(currentDS.Activitate.Rows(rowIndex))  'importa activitatile care au fost gasite dupa filtrare
        Next
        ' Rows.Clear removes the rows outright instead of marking them deleted, so no DELETE is
        ' generated for them. The re-imported rows keep their earlier row state.
        currentDS.Activitate.Rows.Clear()

        For Each row As DataRow In DTtemp.Rows
            currentDS.Activitate.ImportRow(row)
        Next
        Dim actGantt As pmDataSet.ActivitateRow, actParinte As pmDataSet.ActivitateRow
        For Each actGantt In currentDS.Activitate.Select("codObiect<>0")
            actParinte = PmDataSet.Activitate.FindByidActivitateidSalvare(actGantt.idActivitate, actGantt.idSalvare)
            actGantt.codObiect = actParinte.codObiect
            actGantt.indexInParent = actParinte.indexInParent
        Next
        PmDataSet = grupareDS
        currentDS = PmDataSet
    End Sub
    ''' <summary>
    ''' Switches editing on or off as a group: toolbar, add, insert and delete items, the main
    ''' form's property, zoom and move commands, and the grid's read-only state. Disabling also
    ''' collapses the load chart panel, but enabling does not reopen it.
    ''' </summary>
    Private Sub ActiveazaButoaneGrupare(ByVal activare As Boolean)
        ToolStrip1.Enabled = activare
        If Not activare And scGrafic.Panel2Collapsed = False Then _
            scGrafic.Panel2Collapsed = Not activare
        AdaugaActivitateBazaToolStripMenuItem.Enabled = activare
        AdaugaActivitateToolStripMenuItem.Enabled = activare
        tsmiRecurent.Enabled = activare
        tsmiPI.Enabled = activare
        tsmiInsertRec.Enabled = activare
        tsmiInsertPI.Enabled = activare
        tsmiInsertAB.Enabled = activare
        AdaugaActivitateToolStripMenuItem.Enabled = activare
        main.cpm_tmnuProprietati.Enabled = activare
        main.cpm_tsbZoomIn.Enabled = activare
        main.cpm_MutaInJosToolStripMenuItem.Enabled = activare
        main.cpm_MutaInSusToolStripMenuItem.Enabled = activare
        tsmiStergeActivitateItem.Enabled = activare
        For i As Integer = 0 To Gantt1.Grid.Columns.Count - 1
            Gantt1.Grid.Columns(i).ReadOnly = Not activare
        Next
    End Sub

End Class
