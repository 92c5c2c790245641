' Handles mouse work on the Gantt chart's time-item area and imports an execution report into the
' open project. A click on a time item selects its whole grid row, and a right click also opens a
' context menu; the next mouse move applies a cursor chosen from the link mode. existaValori gets
' the report database path from ImportaRE, points cnnRE at it and starts bwImportRE. Its DoWork
' inserts activities for added articles and updates completion and abandonment percentages,
' rolling child results up to parents through the Comasate table. On success the data set is
' saved, the report file deleted, the project file copied and the form reopened on it.
Imports GarneTo.PMDatasets
Imports GarneTo.PMDatasets.pmDataSet
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports PlexityHide.GTP
Imports GarneTo.PMClase.Clase
Imports CtrlNrCrt
Imports ICSharpCode.SharpZipLib.Zip
Imports GarneTo.PMClase
Imports GarneTo.PMImport

Imports System.Math

Partial Public Class frmActivitati
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Both branches find the time item under the pointer and, if it belongs to a Gantt row, store
    ''' that row's grid node in nod and select every cell of it. Other handlers can then work on the
    ''' whole row as the current activity. A click on empty chart space leaves the selection and nod
    ''' unchanged.
    ''' </summary>
    Private Sub Gantt1_OnTimeItemAreaMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Gantt1.OnTimeItemAreaMouseDown
        primaData = False
        ' Only a right click shows the context menu. The row is selected first so the menu acts on
        ' the activity that was clicked.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim ti As TimeItem = Gantt1.TimeItemFromPoint(e.X, e.Y)
            If ti Is Nothing Then
                Exit Sub
            Else
                If Not ti.GanttRow Is Nothing Then
                    nod = ti.GanttRow.GridNode
                    ' Clearing first leaves exactly one selected row. Without it, earlier
                    ' selections would add up.
                    Gantt1.Grid.GridStructure.ClearSelections()
                    Dim i As Integer
                    For i = 0 To Gantt1.Grid.GridStructure.Columns.Count - 1
                        nod.GetCell(i).Selected = True
                    Next
                    ' The menu is placed in TimeItemArea coordinates because e.X and e.Y are
                    ' relative to that area.
                    cmsTimeItem.Show(Gantt1.TimeItemArea, New Point(e.X, e.Y))
                End If
            End If
        Else
            ' For a left or middle click, inMouseDown is set only when an item was hit. A click on
            ' empty space leaves the flag as it was.
            Dim ti As TimeItem = Gantt1.TimeItemFromPoint(e.X, e.Y)
            If ti Is Nothing Then
                Exit Sub
            Else
                Me.inMouseDown = True
                Dim rect As Rectangle = ti.GetBoundingRect()
                ' Writes the click point and the item's bounding box to the console output only;
                ' the result does not depend on it.
                Console.WriteLine("e.X = " & e.X & ", e.Y = " & e.Y & ", rect.X = " & rect.X & ", rect.Y = " & rect.Y & ", rect.Width = " & rect.Width & ", rect.Height = " & rect.Height)
                If Not ti.GanttRow Is Nothing Then
                    nod = ti.GanttRow.GridNode
                    Gantt1.Grid.GridStructure.ClearSelections()
                    Dim i As Integer
                    For i = 0 To Gantt1.Grid.GridStructure.Columns.Count - 1
                        nod.GetCell(i).Selected = True
                    Next
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' inBeforeMove is consumed on the first move after it is set, so the chosen cursor is applied
    ''' once. Every later move without the flag resets the cursor to Arrow.
    ''' </summary>
    Private Sub Gantt1_OnTimeItemAreaMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Gantt1.OnTimeItemAreaMouseMove

        If Me.inBeforeMove Then
            Me.inBeforeMove = False
            ' modCreareLink 1 gives UpArrow, 2 gives Hand and any other value gives SizeWE. Each
            ' branch resets the mode to -1, so one setting affects one cursor choice only.
            If (Me.modCreareLink = 1) Then
                Gantt1.Cursor = Cursors.UpArrow
                Me.modCreareLink = -1
            Else

                If (Me.modCreareLink = 2) Then
                    Gantt1.Cursor = Cursors.Hand
                    Me.modCreareLink = -1
                Else
                    Gantt1.Cursor = Cursors.SizeWE
                    Me.modCreareLink = -1
                End If
            End If

        Else
            Gantt1.Cursor = Cursors.Arrow
        End If
    End Sub


    ''' <summary>
    ''' Starts the report import. The work runs on bwImportRE so the form stays responsive, and
    ''' pbarSalvare shows progress through ProgressChanged.
    ''' </summary>
    Public Sub existaValori()


        Dim dt As New DataTable '' activitati din document
        Dim dt2 As New DataTable ''CorpDeviz din RE

        Dim da_Documente As New OleDbDataAdapter
        Dim da_RE As New OleDbDataAdapter
        Dim conex As New OleDbConnection(DBUtils.ConnString)
        Dim instance As UtilizatoriIni = UtilizatoriIni.GetInstance

        'IMPORt RE
        caleRapExecutie = ImportaRE()
        ' cnnRE must point at the extracted report before the worker starts, because DoWork reads
        ' corpDeviz through this connection.
        cnnRE.ConnectionString = " Provider = Microsoft.Jet.OLEDB.4.0;Data Source=" & caleRapExecutie & ";Persist Security Info=False;Jet OLEDB:Database Password=◙♫↕▬→▲♀►¶↑∟♂☼‼↨←♪◄§↓;"

        ' The worker starts only when the report file exists; otherwise the user gets a message
        ' and nothing is imported.
        If Not System.IO.File.Exists(caleRapExecutie) Then
            MessageBox.Show("Raportul de executie nu a fost gasit !")
            Return
        Else

            'End IMPORt RE
            pbarSalvare.Visible = True
            'backgroundworker
            bwImportRE.RunWorkerAsync()

        End If

    End Sub


    ''' <summary>
    ''' Runs on the worker thread. It reads current maxima from the project database, loads the
    ''' report rows, then handles each row: added articles become new activities and realised or
    ''' abandoned ones update percentages. Child results that were collected are then averaged into
    ''' their parents.
    ''' </summary>
    Private Sub bwImportRE_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwImportRE.DoWork
        'Modifica raportul de lucru in sens financiar si de antemasuratori

        Dim da_Documente As OleDbDataAdapter
        Dim da_RE As OleDbDataAdapter
        Dim da_Adaugate As OleDbDataAdapter
        Dim conex As OleDbConnection
        Dim arrayCoduri As ArrayList
        Dim cmd As OleDbCommand
        Dim index As Integer

        Dim dt As DataTable '' activitati din document
        Dim dt2 As DataTable ''CorpDeviz din RE
        Dim dtAdaugate As DataTable
        Dim dicParinte As New Dictionary(Of Integer, List(Of Decimal))
        Dim dicp As New Dictionary(Of Integer, List(Of Decimal))

        Dim iterator As Integer
        Dim idcde As Integer
        Dim ht As Hashtable
        ' An aggregate without GROUP BY returns one row, so dt has a single row. IDAct seeds new
        ' activity ids, and DataInc, the latest start date, becomes the start of every inserted
        ' activity.
        Dim queryCautareMax As String = "select max(idActivitate) as IDAct,max(IndexInPArent) as IndexP, max(DataInceput) as DataInc,  max(IDSAlvare) as IDSalv FROM activitate"

        da_Documente = New OleDbDataAdapter(queryCautareMax, DBUtils.ConnString)
        dt = New DataTable

        Try
            da_Documente.Fill(dt)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ht = New Hashtable()

        ' With one aggregate row, idcde starts from the current maximum id and is incremented
        ' before each insert.
        If dt.Rows.Count > 0 Then
            idcde = dt.Rows(0).Item("IDAct")
        Else
            idcde = 1
        End If

        conex = New OleDbConnection(DBUtils.ConnString)
        ' idResursa becomes one past the highest resource id. If the query fails or the value
        ' cannot be converted, the exception is swallowed and it stays -1.
        cmd = New OleDbCommand("SELECT MAX(idResursa) FROM Resursa", conex)
        conex.Open()
        Dim idResursa As Integer = -1
        Try
            idResursa = CInt(cmd.ExecuteScalar.ToString) + 1
        Catch ex As Exception

        End Try

        conex.Close()

        ' indexP starts from the highest indexInParent among activities with codObiect 0 and grows
        ' by one per added article.
        cmd = New OleDbCommand("SELECT MAX(INT(indexInParent)) AS indexP FROM activitate WHERE codObiect = 0", conex)
        Dim indexP As Integer
        conex.Open()
        Try
            indexP = cmd.ExecuteScalar.ToString
        Finally
            conex.Close()
        End Try
        ''Cautare coduri de articol diferite


        Dim queryRE As String = " SELECT corpDeviz.Denumire, corpDeviz.CantitateCuSpor, corpDeviz.Realizat, corpDeviz.TipCorpDeviz, corpDeviz.Provenienta, " & _
                                          " IIf(corpDeviz.Provenienta='A',corpDeviz.CodArticol,corpDeviz.codResursa) AS codArt, Tip,Pozitie " & _
                                          " FROM(corpDeviz) GROUP BY corpDeviz.Denumire, corpDeviz.CantitateCuSpor, corpDeviz.Realizat, corpDeviz.TipCorpDeviz, corpDeviz.Provenienta, " & _
                                           " IIf(corpDeviz.Provenienta='A',corpDeviz.CodArticol,corpDeviz.codResursa),Tip,Pozitie " & _
                                           " HAVING (((corpDeviz.TipCorpDeviz)='Adaugat' or corpDeviz.TipcorpDeviz='Realizat' or corpdeviz.TipcorpDeviz='Renuntat') AND ((corpDeviz.Provenienta)='A' Or (corpDeviz.Provenienta)='D')  AND corpDeviz.Realizat<>0 )"
        ' The report query keeps Adaugat, Realizat and Renuntat rows of provenance A or D with a
        ' non-zero Realizat value. codArt is CodArticol for A rows and codResursa otherwise.
        ' Grouping by every selected column collapses identical rows.
        da_RE = New OleDbDataAdapter
        da_RE.SelectCommand = New OleDbCommand(queryRE, cnnRE)
        dt2 = New DataTable
        da_RE.Fill(dt2)

        ' These AR rows are the resource lines of added articles. They are matched to their
        ' article later by CodArticol and pozitie.
        Dim queryAdaugate As String = " SELECT * from CorpDeviz  where TipCorpdeviz='Adaugat' and Provenienta='AR' and tip<>0 and CodResursa<>0 and Denumire<>'' "
        da_Adaugate = New OleDbDataAdapter
        da_Adaugate.SelectCommand = New OleDbCommand(queryAdaugate, cnnRE)
        dtAdaugate = New DataTable
        da_Adaugate.Fill(dtAdaugate)

        iterator = 0
        index = 0

        arrayCoduri = New ArrayList

        ' Collects in arrayCoduri each code that occurs in at least two Realizat or Renuntat rows.
        ' For example, code 120 with Realizat at pozitie 3 and Renuntat at pozitie 5 is added
        ' once, on the second match.
        While iterator < dt2.Rows.Count
            For Each row As DataRow In dt2.Rows
                If row("TipCorpDeviz").ToString = "Realizat" OrElse row("TipCorpDeviz").ToString = "Renuntat" Then
                    ' Compares every row with the row at iterator, so the scan is quadratic in the
                    ' number of report rows.
                    If CInt(row("CodArt")) = CInt(dt2.Rows(iterator)("CodArt")) Then
                        index = index + 1
                        If index > 1 Then
                            If Not arrayCoduri.Contains(CInt(row("CodArt"))) Then
                                arrayCoduri.Add(CInt(row("CodArt")))
                                Exit For
                            End If
                        End If
                    End If
                End If
            Next
            iterator = iterator + 1
            index = 0
        End While

        ' index counts handled report rows and only drives progress reporting.
        index = 0
        If dt.Rows.Count > 0 Then
            For Each row1 As DataRow In dt.Rows
                If dt2.Rows.Count > 0 Then
                For Each row2 As DataRow In dt2.Rows
                    index = index + 1
                    ' For every added article, idcde and indexP advance even when the insert below
                    ' is skipped because the code already exists.
                    If row2("TipCorpDeviz").ToString = "Adaugat" Then
                        idcde = idcde + 1
                        indexP = indexP + 1

                        Dim numarOre As Integer = 0
                        Dim durataOre As Integer = 0
                        ' Quantity becomes whole working hours, rounded up: 7.2 gives 8.
                        numarOre = Decimal.Ceiling(row2("CantitateCuSpor"))
                        Dim p As New Activitate
                        ' The end date is the project's latest start plus numarOre working hours.
                        ' durataOre is then the working hours between those two dates.
                        Dim dataFinal As Date = p.SetareDataSfarsit(row1("datainc"), numarOre, "+", False)
                        durataOre = p.DurataInOreLucratoare(row1("dataInc"), dataFinal)
                        Dim simbol As String = String.Empty
                        ' Only symbols without a dot are read, so the split below yields one part
                        ' and simbol is that maximum plus one: with 14 as the highest, the new
                        ' symbol is 15.
                        cmd = New OleDbCommand("SELECT MAX(INT(simbolActivitate)) AS simbl FROM activitate WHERE INSTR(simbolActivitate,'.')=0 ", conex)

                        Dim simbolAct As String = String.Empty
                        conex.Open()
                        Try
                            simbolAct = cmd.ExecuteScalar.ToString
                        Finally
                            conex.Close()
                        End Try
                        Dim parts() As String = simbolAct.Split(New Char() {"."c})
                        If parts.Length > 0 Then
                            For i As Integer = 0 To parts.Length - 1
                                If i = parts.Length - 1 Then
                                    simbol = simbol & CInt(parts(i)) + 1
                                Else
                                    simbol = simbol & parts(i) & "."
                                End If

                            Next
                        End If
                        ''Insert activitate

                        Dim codArtAdaugat As Integer = CInt(row2("CodArt"))
                        ' An article whose codWinDoc already exists in the data set is not
                        ' inserted again and gets no resources.
                        Dim selectDSCod() As DataRow = currentDS.Activitate.Select("codWinDoc = " & codArtAdaugat.ToString)
                        If selectDSCod.Length = 0 Then

                            ' The insert writes the same values that are set on the in-memory
                            ' Activitate below. The new activity is fully completed and fully
                            ' added (100 and 100), with idSalvare 99 and no dependencies or custom
                            ' fields.
                            Dim insertActivitate As String = "INSERT INTO Activitate (idActivitate,idSalvare,indexInParent," & "codWinDoc,Denumire,dataInceput,procentIncheiat, procentRenuntat,procentAdaugat, simbolActivitate,dataSfarsit, " & _
                            "durata,codObiect,critica, [note],nrechipe,numeric1,numeric2,numeric3,numeric4,numeric5,text1,text2,text3,text4, text5,data1,data2,data3,data4,data5,durataOre" & _
                            ") VALUES (" & idcde.ToString & ", 99," & indexP.ToString & ", " & codArtAdaugat.ToString & ", '" & row2("Denumire").ToString.Trim.Replace("'", "''") & "', #" & Utils.DateToString(row1.Item("DataInc")) & "#, 100, 0, 100, " & simbol & ", #" & Utils.DateToString(dataFinal) & "#, " & numarOre.ToString & ", 0, no, '', 1, 0, 0, 0, 0, 0, '', '', '', '', '', null, null, null, null, null, " & durataOre.ToString & ")"

                            ComandaQuery(insertActivitate)

                            ' The row is also created in currentDS.Activitate so that later
                            ' lookups and the final SaveToDB see the new activity.
                            Dim act As Activitate = PMClase.Activitate.NewActivitate(idcde.ToString, True, currentDS.Activitate)
                            act.IndexInParent = indexP
                            act.IDSalvare = 99
                            act.CodWindoc = codArtAdaugat
                            act.Denumire = row2("Denumire").ToString.Trim
                            act.DataInceput = Utils.DateToString(row1.Item("DataInc"))
                            act.ProcentIncheiat = 100
                            act.procentRenuntat = 0
                            act.ProcentAdaugat = 100
                            act.SimbolActivitate = simbol
                            act.DataSfarsit = Utils.DateToString(dataFinal)
                            act.Durata = numarOre
                            act.CodObiect = 0

                            act.Critica = False
                            act.DurataOre = durataOre
                            act.Save()
                            ''End insert activitate

                            If row2.Item("Provenienta").ToString = "A" And row2.Item("Tip").ToString = "0" And row2.Item("TipCorpDeviz").ToString = "Adaugat" Then
                                For Each dr As DataRow In dtAdaugate.Rows
                                    ' Resources are attached only for A rows of Tip 0. Each AR row
                                    ' with the same article code and position is passed to
                                    ' AdaugaResursa with the shared ht, and the activity is saved
                                    ' after each.
                                    If (row2.Item("CodArt").ToString = dr.Item("CodArticol").ToString) And (row2.Item("Pozitie").ToString = dr.Item("pozitie").ToString) Then
                                        '''''inseram resursa si soc 
                                        AdaugaResursa(idResursa, dr, act, ht)
                                        act.Save()
                                    End If
                                Next

                            End If
                        End If
                    Else

                        'Modifica 
                        Dim codWinDocActual As Integer = -1
                        ' Codes found twice in arrayCoduri are told apart by adding the position:
                        ' code 120 at pozitie 3 targets codWindoc 123. Other codes are used as
                        ' they are.
                        If arrayCoduri.Contains(CInt(row2("CodArt").ToString)) Then
                            Dim textCodArt As String = row2("CodArt").ToString
                            Dim textPozitie As String = row2("Pozitie").ToString
                            codWinDocActual = CType(textCodArt, Integer) + CType(textPozitie, Integer)
                        Else
                            codWinDocActual = CInt(row2("CodArt").ToString)
                        End If
                        ' A code that is a parent in Comasate gets a weighted sum of its children.
                        ' A code that is only a child has its Realizat rows collected in dicParinte
                        ' for averaging; its Renuntat rows are not counted there.
                        ' Any other code is updated directly.
                        Dim dr() As DataRow = currentDS.Comasate.Select("parinte = " & codWinDocActual.ToString)
                        If dr.Length = 0 Then
                            dr = currentDS.Comasate.Select("CodWindoc = " & codWinDocActual.ToString)
                            If dr.Length > 0 Then
                                If row2("TipCorpDeviz").ToString = "Realizat" Then
                                For Each row6 As DataRow In dr
                                    If Not dicParinte.ContainsKey(row6("parinte")) Then
                                        Dim lista As New List(Of Decimal)
                                        ' The first Realizat child of a parent starts its list as
                                        ' [percentage, 1]. Realizat 30 of CantitateCuSpor 40 gives
                                        ' 75. A null Realizat counts as 0.
                                        lista.Add(CType(IIf(IsDBNull(row2("Realizat")), 0, row2("Realizat")), Decimal) / CType(row2("CantitateCuSpor"), Decimal) * 100)
                                        lista.Add(1)
                                        dicParinte.Add(CType(row6("parinte"), Integer), lista)

                                    Else
                                        Dim list As List(Of Decimal) = dicParinte.Item(row6("parinte"))
                                        list(0) = list(0) + CType(IIf(IsDBNull(row2("Realizat")), 0, row2("Realizat")), Decimal) / CType(row2("CantitateCuSpor"), Decimal) * 100
                                        list(1) = list(1) + 1
                                        dicParinte.Item(row6("parinte")) = list
                                    End If

                                Next
                                End If

                            Else
                                Dim updt As String = String.Empty
                                If row2("TipCorpDeviz").ToString = "Realizat" Then
                                    ' Stand-alone codes get the ratio written straight to
                                    ' procentincheiat. The value is not capped, so a realised
                                    ' quantity above the planned one gives more than 100.
                                    updt = " UPDATE Activitate SET  " & " procentincheiat=" & Utils.DecimalToString(CType(IIf(IsDBNull(row2("Realizat")), 0, row2("Realizat")), Decimal) / CType(row2("CantitateCuSpor"), Decimal) * 100) & " where CodWindoc=" & codWinDocActual.ToString
                                End If
                                If row2("TipCorpDeviz").ToString = "Renuntat" Then
                                    ' Abandonment is capped at 100: Renuntat 50 of 40 gives 125,
                                    ' which is stored as 100.
                                    Dim r As Decimal = CType(IIf(IsDBNull(row2("Realizat")), 0, row2("Realizat")), Decimal) / CType(row2("CantitateCuSpor"), Decimal) * 100
                                    If r > 100 Then
                                        r = 100
                                    End If
                                    updt = " UPDATE Activitate " & " SET  " & " procentrenuntat=" & Utils.DecimalToString(r) & " where CodWindoc=" & codWinDocActual.ToString
                                End If

                                ComandaQuery(updt)
                            End If
                        Else
                            Dim p1 As Decimal = 0
                            For Each row7 As DataRow In dr
                                ' The child is looked up by its raw CodArt and the parent row's
                                ' type, and only the first match counts.
                                Dim selectDSRE() As DataRow = dt2.Select("CodArt = " & row7("codWindoc").ToString & " AND TipCorpDeviz = '" & row2("TipCorpDeviz").ToString & "'")
                                If selectDSRE.Length > 0 Then
                                    ' Each child's percentage is weighted by raport. Children at
                                    ' 50% with raport 0.4 and at 100% with raport 0.6 give 20 + 60
                                    ' = 80. Children with no report row of this row's type
                                    ' (Realizat or Renuntat) add nothing.
                                    p1 = p1 + CType(IIf(IsDBNull(selectDSRE(0)("Realizat")), 0, selectDSRE(0)("Realizat")), Decimal) / _
                                    CType(selectDSRE(0)("CantitateCuSpor"), Decimal) * 100 * CType(row7("raport"), Decimal)
                                End If

                            Next
                            Dim updt As String = String.Empty
                            If row2("TipCorpDeviz").ToString = "Realizat" Then
                                updt = " UPDATE Activitate " & " SET  " & " procentincheiat=" & Utils.DecimalToString(p1) & " where CodWindoc=" & codWinDocActual.ToString
                            End If
                            If row2("TipCorpDeviz").ToString = "Renuntat" Then
                                updt = " UPDATE Activitate " & " SET  " & " procentrenuntat=" & Utils.DecimalToString(p1) & " where CodWindoc=" & codWinDocActual.ToString
                            End If

                            ComandaQuery(updt)
                        End If
                    End If
                    ' Progress is (index - 1) * 100 over the row count, so after the last of 10
                    ' rows it reports 90.
                    bwImportRE.ReportProgress((((index - 1) * 100) / (dt2.Rows.Count * dt.Rows.Count)))
                Next
                End If
                ' Each parent's share is the plain mean of its children's percentages: 80 and 60
                ' give 70. A parent that is itself a child passes its mean up into dicp instead of
                ' being written.
                For Each rowParinte As KeyValuePair(Of Integer, List(Of Decimal)) In dicParinte
                    Dim drSelect() As DataRow = currentDS.Comasate.Select("CodWindoc = " & rowParinte.Key.ToString)
                    Dim RealizatProc As Decimal = rowParinte.Value(0) / rowParinte.Value(1)
                    If drSelect.Length > 0 Then
                        For Each row8 As DataRow In drSelect
                            If Not dicp.ContainsKey(row8("parinte")) Then
                                Dim lista As New List(Of Decimal)
                                lista.Add(RealizatProc)
                                lista.Add(1)
                                dicp.Add(row8("parinte"), lista)
                            Else
                                Dim l As List(Of Decimal) = dicp.Item(row8("parinte"))
                                l(0) = l(0) + RealizatProc
                                l(1) = l(1) + 1
                                dicp.Item(row8("parinte")) = l
                            End If

                        Next
                    Else
                        Dim updt As String = " UPDATE Activitate SET  " & " procentincheiat=" & Utils.DecimalToString(RealizatProc) & " where CodWindoc=" & rowParinte.Key.ToString
                        ComandaQuery(updt)

                    End If

                Next
                ' Grandparents get the plain mean of their child parents' means, whatever the
                ' raport values, which closes a two-level roll-up.
                For Each rowParinte As KeyValuePair(Of Integer, List(Of Decimal)) In dicp
                    Dim RealizatProc As Decimal = rowParinte.Value(0) / rowParinte.Value(1)
                    Dim updt As String = " UPDATE Activitate SET  " & " procentincheiat=" & Utils.DecimalToString(RealizatProc) & " where CodWindoc=" & rowParinte.Key.ToString
                    ComandaQuery(updt)
                Next
                If dt2.Rows.Count > 0 Then
                    ' Repeats the last value so the bar reflects the final row after the roll-up
                    ' updates.
                    bwImportRE.ReportProgress((((index - 1) * 100) / (dt2.Rows.Count * dt.Rows.Count)))
                End If
            Next
            ' This message is shown from the worker thread, before RunWorkerCompleted saves the
            ' data set.
            MessageBox.Show("Importul raportului de executie s-a incheiat cu succes !", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so the progress bar can be set directly.
    ''' </summary>
    Private Sub bwImportRE_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bwImportRE.ProgressChanged
        pbarSalvare.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork. On error the message is shown and the extracted report
    ''' file is left in place.
    ''' </summary>
    Private Sub bwImportRE_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwImportRE.RunWorkerCompleted
        pbarSalvare.Visible = False
        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message)
            Return
        End If
        ' Saves the data set first, since it holds the activities and resources added during the
        ' import. Then the temporary report is deleted and the project file is copied to the saved
        ' path.
        SaveToDB(PmDataSet)
        System.IO.File.Delete(caleRapExecutie)
        Fisier.CopiereFisier(caleBDAplicationData, stringSalvareFisier, False)
        Me.Close()
        ' The form is rebuilt from the saved file so the chart shows the imported values. The new
        ' form is shown only if OpenProject succeeds.
        Dim frm As New frmActivitati(stringSalvareFisier, main)
        If frm.OpenProject(stringSalvareFisier) Then
            frm.Show()
        Else
            Return
        End If
    End Sub


End Class
