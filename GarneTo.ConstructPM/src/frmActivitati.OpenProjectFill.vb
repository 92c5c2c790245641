' Opens a project by copying its database file to a working location and pointing the shared
' connection at that copy, so all edits happen on the copy until SalvarePM writes the dataset and
' copies the file back over the original. Fill loads lookup tables and then the rows of save 99,
' which every view and calculation here filters on, plus an optional reference save into the same
' tables. IncarcaGantt marks rows as shown through Filtrare and binds the top-level rows and the
' precedence links to the Gantt control. Symbol recalculation runs on a BackgroundWorker while a
' modal progress dialog shows its progress.
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports plx = PlexityHide.GTP
Imports GarneTo.ConstructPM.VBADefined
Imports GarneTo.PMClase
Imports GarneTo.Utilitare
Imports System.Drawing.Printing
Imports GarneTo.PMDatasets
Imports System.ComponentModel

Partial Public Class frmActivitati
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Returns False only when the project is flagged as already open and the user answers No; the
  ''' path is then also removed from frmProiecte._listaProiecte. Otherwise the working copy is set
  ''' up and the project is locked.
  ''' </summary>
  Public Function OpenProject(ByVal cale As String) As Boolean
    Dim msg As String = "Proiectul este blocat de altcineva! Sunteti ABSOLUT sigur(a) ca nu lucreaza altcineva?" & ControlChars.CrLf + "(Acest lucru se poate intampla daca aplicatia a fost inchisa brusc)"
    If ProiectDejaDeschis(cale) Then
      If MsgBox(msg, MsgBoxStyle.YesNo, "Eroare!") = MsgBoxResult.No Then
        frmProiecte._listaProiecte.Remove(cale)
        Return False
      End If
    End If

    ' The original path is kept in stringSalvareFisier because SalvarePM copies the working file
    ' back to it.
    stringSalvareFisier = cale

    caleBDAplicationData = Fisier.ReturnCaleDBAplicationData()
    ' Fisier.StergereFisier receives the working folder path here, before the file name is
    ' appended.
    Fisier.StergereFisier(caleBDAplicationData)

    ' The working copy keeps the original file name: for a path ending in "\Proiect1.mdb" the last
    ' split segment "Proiect1.mdb" is appended to the folder.
    Dim numeFisier As String() = stringSalvareFisier.Split("\"c)
    caleBDAplicationData = caleBDAplicationData & "\" & numeFisier(numeFisier.Length - 1)

    Fisier.CopiereFisier(stringSalvareFisier, caleBDAplicationData, False)

    ' From here on DBUtils connections, and so every table adapter wired up in Fill, open the
    ' working copy rather than the original file.
    DBUtils.ConnStringFromFile(caleBDAplicationData)

    Me.tsslCaleBazaDate.Text = stringSalvareFisier

    BlocareProiect(True)

    Return True
  End Function

  ''' <summary>
  ''' All adapters share one connection so that every table is read from the same working database.
  ''' Activitate, Precedenta, Resursa and Atasata are filled per save through FillSalvare rather
  ''' than in full.
  ''' </summary>
  Private Sub Fill()
    Me.Cursor = Cursors.WaitCursor
    Dim cnsPE1 As OleDb.OleDbConnection = DBUtils.Connection()

    ActivitateTableAdapter.Connection = cnsPE1
    taCampuri.Connection = cnsPE1
    taWBS.Connection = cnsPE1
    ResursaTableAdapter.Connection = cnsPE1
    AtasataTableAdapter.Connection = cnsPE1
    PrecedentaTableAdapter.Connection = cnsPE1
    SalvariTableAdapter.Connection = cnsPE1
    ProiectTableAdapter.Connection = cnsPE1
    ZileTableAdapter.Connection = cnsPE1
    SimbolWBSTableAdapter.Connection = cnsPE1
    ComasateTableAdapter.Connection = cnsPE1

    Me.PmDataSet.Campuri.Clear()
    Me.PmDataSet.Atasata.Clear()
    Me.PmDataSet.Resursa.Clear()
    Me.PmDataSet.Salvari.Clear()
    Me.PmDataSet.Proiect.Clear()
    Me.PmDataSet.Precedenta.Clear()
    Me.PmDataSet.Activitate.Clear()
    Me.PmDataSet.Zile.Clear()
    Me.PmDataSet.Comasate.Clear()

    ComasateTableAdapter.Fill(Me.PmDataSet.Comasate)
    SalvariTableAdapter.Fill(Me.PmDataSet.Salvari)
    ProiectTableAdapter.Fill(Me.PmDataSet.Proiect)
    ZileTableAdapter.Fill(Me.PmDataSet.Zile)
    taCampuri.Fill(Me.PmDataSet.Campuri)
    taWBS.Fill(Me.PmDataSet.WBS)
    SimbolWBSTableAdapter.Fill(Me.PmDataSet.SimbolWBS)

    ' Save 99 is loaded first. A reference save returned by ReferintaSelectataDS, when its id is
    ' above 0, is appended to the same tables, which is why later queries always add an idSalvare
    ' condition.
    FillSalvare(99)

    Dim iT As Integer = DBUtils.ReferintaSelectataDS(Me.PmDataSet.Salvari)
    If iT > 0 Then
      FillSalvare(iT)
    End If

    IntroduColoaneCampuri()
    currentDS = Me.PmDataSet

    ' The relation makes each row's codObiect point at its parent's idActivitate, giving the
    ' parent and child tree the grid shows as subtasks.
    currentDS.Relations.Add(New System.Data.DataRelation("SubTask", currentDS.Activitate.idActivitateColumn, currentDS.Activitate.codObiectColumn))

    IncarcaGantt()

    Me.Cursor = Cursors.Default

  End Sub

  ''' <summary>
  ''' Rows are appended to the existing tables, so calling it for 99 and then for a reference save
  ''' leaves both sets loaded side by side.
  ''' </summary>
  Private Sub FillSalvare(ByVal idsal As Short)
    FillMicSalvare(idsal)
    Me.ResursaTableAdapter.FillBySalvare(Me.PmDataSet.Resursa, idsal)
    Me.AtasataTableAdapter.FillBySalvare(Me.PmDataSet.Atasata, idsal)
 
    ' The counts cover every save loaded so far, not only idsal, because the tables are never
    ' cleared here.
    tslInregistrari.Text = Me.PmDataSet.Activitate.Rows.Count.ToString() & ", " & Me.PmDataSet.Precedenta.Rows.Count.ToString() & ", " & Me.PmDataSet.Resursa.Rows.Count.ToString() & ", " & Me.PmDataSet.Atasata.Rows.Count.ToString()

    '****************************************

    Dim sqlSel As String
    ' The save id is concatenated into the SQL text; it is a Short, so only a number can end up in
    ' the WHERE clause.
    sqlSel = "SELECT Alocare.idSalvare, Alocare.ziua, Alocare.muncitori" & ControlChars.CrLf
    sqlSel = sqlSel & "FROM Alocare"
    sqlSel = sqlSel & ControlChars.CrLf & "WHERE (((Alocare.idSalvare)=" & idsal & "));"

    Dim adapter As New OleDb.OleDbDataAdapter(sqlSel, DBUtils.Connection())

    ' The allocation table is created once and reused, so rows from successive calls accumulate in
    ' it.
    If IsNothing(_dtAlocareOriginal) = True Then
      _dtAlocareOriginal = New pmDataSet.AlocareDataTable
    End If

    adapter.Fill(_dtAlocareOriginal)

  End Sub

  Private Sub FillMicSalvare(ByVal idsal As Short)
    ' Constraints are turned off before loading so that rows of one save can be added without the
    ' dataset throwing on keys or relations that are not yet satisfied.
    Me.PmDataSet.EnforceConstraints = False
    Dim a As New OleDb.OleDbDataAdapter(ActivitateTableAdapter.sqlsSelect(idsal.ToString), ActivitateTableAdapter.Connection.ConnectionString)
    a.Fill(Me.PmDataSet.Activitate)

    PrecedentaTableAdapter.FillBySalvare(Me.PmDataSet.Precedenta, idsal)
  End Sub

  ''' <summary>
  ''' Recalculates the symbol of each direct child of codObiect in save 99; the default 0 selects
  ''' the top-level activities.
  ''' </summary>
  Public Sub RefaceSimbol(Optional ByVal codObiect As Long = 0)
    Dim i As Integer
    Dim fst As Integer = currentDS.Activitate.Select("idSalvare=" & _
              99 & " AND codObiect = " & codObiect.ToString).Length
    i = 0
    Dim a As Activitate
    Dim r As pmDataSet.ActivitateRow
    For Each r In currentDS.Activitate.Select("idSalvare=" & _
              99 & " AND codObiect = " & codObiect.ToString)
      a = Activitate.GetActivitate(r.idActivitate, True, currentDS.Activitate, False, False, 99)
      a.RecalculeazaSimbolActivitate()
    Next
  End Sub

  Private Sub bgwSimbol_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwSimbol.DoWork
    RefaceSimbolToate(bgwSimbol, e.Argument, e)
  End Sub

  Private Sub bgwSimbol_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwSimbol.ProgressChanged
    ' mesajCurent is written by the worker just before ReportProgress, so the label shows the
    ' activity whose step was just reported.
    prog.pbProgres.Value = e.ProgressPercentage
    prog.lblMesaj.Text = mesajCurent
  End Sub

  Private Sub bgwSimbol_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwSimbol.RunWorkerCompleted
    ' Undoes what PornesteRefacereSimbol disabled, and closing the progress dialog is what lets
    ' its ShowDialog call return.
    main.StareButoane(True)
    main.StareMeniuri(True)

    Me.Cursor = Cursors.Default
    Gantt1.Grid.Update()
    prog.Close()
    If e.Error IsNot Nothing Then
      MsgBox(e.Error.Message, MsgBoxStyle.Critical, "Eroare!")
    End If
  End Sub

  Public Sub PornesteRefacereSimbol(ByVal celule As ArrayList)
    Me.Cursor = Cursors.WaitCursor
    main.StareButoane(False)
    main.StareMeniuri(False)
    prog = New frmProgres(bgwSimbol, True)
    prog.pbProgres.Value = 0
    ' The worker is started before ShowDialog because ShowDialog blocks until RunWorkerCompleted
    ' closes the dialog.
    bgwSimbol.RunWorkerAsync(celule)
    prog.ShowDialog()
  End Sub

  ''' <summary>
  ''' Adds to lista, in pre-order (a parent before its children), the ids of the descendants of an
  ''' expanded node, recursing into each subnode. Collapsed nodes contribute nothing below them, and
  ''' Contains keeps an id from being added twice.
  ''' </summary>
  Private Sub DeCalculat(ByVal idAct As Integer, ByVal c As PlexityHide.GTP.Cell, ByRef lista As ArrayList)

    Dim children As PlexityHide.GTP.GridNodes
    Dim node As PlexityHide.GTP.GridNode
    Dim currTimeItem As pmDataSet.ActivitateRow
    Dim existaCopii As Integer

    ' Children are counted in the data for save 99, not in the grid, to decide whether to walk
    ' subnodes or to treat idAct as a leaf.
    existaCopii = PmDataSet.Activitate.Select("codObiect=" & idAct & " AND idSalvare = " & _
              99 & "").Length

    children = c.GridNode.SubNodes
    If c.GridNode.Expanded Then
      If existaCopii > 0 Then
        For Each node In children
          ' Each grid node is bound to a DataRowView, and the typed row behind it supplies the
          ' activity id.
          currTimeItem = CType(CType(node.GetCell(0).Node.ListItemWhenDataBound, DataRowView).Row, pmDataSet.ActivitateRow)
          If Not lista.Contains(currTimeItem.idActivitate) AndAlso node.ParentNode.Expanded Then
            lista.Add(currTimeItem.idActivitate)
          End If
          DeCalculat(CType(currTimeItem("idActivitate"), Integer), node.GetCell(0), lista)
        Next
      Else
        If Not lista.Contains(idAct) AndAlso c.GridNode.ParentNode.Expanded Then
          lista.Add(idAct)
        End If
      End If
    End If

  End Sub

  ''' <summary>
  ''' For each cell, the visible activity ids are gathered on the UI thread and then recalculated
  ''' one by one, each recalculation also marshalled to the UI thread. Progress restarts at 0 for
  ''' every cell because j is reset.
  ''' </summary>
  Public Sub RefaceSimbolToate(ByVal bgw As BackgroundWorker, ByVal celule As ArrayList, ByVal e As DoWorkEventArgs)

    Dim i As Integer = 0
    Dim cel As plx.Cell
    For Each cel In celule
      i += 1
      Dim nod As plx.GridNode
      Dim lista As New ArrayList
      ' The grid and the rows bound to it belong to the UI thread, so they are read and edited there.
      Me.Invoke(New MethodInvoker(Sub()
        ' Every root node is added before its expanded descendants, so the list follows the order
        ' shown in the grid.
        For Each nod In cel.GridNode.Nodes.RootNodes
          Dim currTimeItem As pmDataSet.ActivitateRow = CType(CType(nod.GetCell(0).Node.ListItemWhenDataBound, DataRowView).Row, pmDataSet.ActivitateRow)
          lista.Add(currTimeItem.idActivitate)
          DeCalculat(currTimeItem.idActivitate, nod.GetCell(0), lista)
        Next
      End Sub))

      Dim j As Integer = 0

      For Each idAct As Integer In lista
        ' Cancellation is checked before each activity, so a cancel stops the run between two
        ' recalculations, never during one.
        If bgw.CancellationPending Then
          e.Cancel = True
          Exit Sub
        End If
        Dim a As Activitate = Nothing
        Me.Invoke(New MethodInvoker(Sub()
          a = Activitate.GetActivitate(idAct, True, currentDS.Activitate, False, False, 99)
          a.RecalculeazaSimbolActivitate()
        End Sub))
        j += 1
        mesajCurent = "Refac simbol pentru: " & a.Denumire & "..."
        ' With 8 ids, after the third one 3 * 100 / 8 = 37.5, and converting that to Integer
        ' rounds to 38; the last one always gives 100.
        bgw.ReportProgress(j * 100 / lista.Count)
      Next

    Next


  End Sub

  ''' <summary>
  ''' Sets the shown flag on every activity of save 99, with no regard to the tree.
  ''' </summary>
  Private Sub SetAfisata(ByVal af As Boolean)
    Dim rArr() As DataRow = currentDS.Activitate.Select("idSalvare = " & _
              99 & "")
    Dim row As DataRow
    For Each row In rArr
      row("afisata") = af
    Next
  End Sub

  ''' <summary>
  ''' Walks the tree below codOb in save 99. It marks as shown each leaf that matches filtru, or
  ''' every leaf when filtru is empty, and marks a parent as shown when any descendant is. The
  ''' return value tells whether anything under codOb was marked. Leaves that do not match keep
  ''' their previous flag.
  ''' </summary>
  Function Filtrare(ByVal codOb As Long, Optional ByVal filtru As String = "") As Boolean
    Dim r As pmDataSet.ActivitateRow, a As pmDataSet.ActivitateRow
    Dim i As Integer, m As Integer
    Dim rezulta As Boolean = False
    Dim copil As pmDataSet.ActivitateRow()
    copil = currentDS.Activitate.Select("codObiect = " & codOb.ToString & " and idSalvare = " & _
              99 & "")

    For Each a In copil
      i = CType(a("idActivitate"), Integer)
      If currentDS.Activitate.Select("codObiect = " & i.ToString & " and idSalvare = " & _
              99 & "").Length > 0 Then
        a.afisata = Filtrare(i, filtru)
        If a.afisata Then
          rezulta = True
        End If
      End If
    Next
    Dim p As pmDataSet.ActivitateRow()
    If filtru.Equals(String.Empty) Then
      p = currentDS.Activitate.Select("codObiect = " & codOb.ToString & " and idSalvare = " & _
              99 & "")
    Else
      ' filtru is appended as-is to a DataTable.Select expression, so it must be a valid column
      ' expression.
      p = currentDS.Activitate.Select("codObiect = " & codOb.ToString & " and idSalvare = " & _
              99 & " AND " & filtru)
    End If

    ' Example: parent A with leaves B (matching) and C (not matching). B becomes shown, C keeps
    ' False, and the call made for A returns True, so A is shown.
    For Each r In p
      m = CType(r("idActivitate"), Integer)
      If currentDS.Activitate.Select("codObiect = " & m.ToString & " and idSalvare = " & _
              99 & "").Length = 0 Then
        r.afisata = True
        rezulta = True
      End If
    Next
    Return rezulta
  End Function

  Public Sub IncarcaGantt()

    ' With a filter, every flag is cleared first so that only matches and their ancestors stay
    ' shown. Without one, SetAfisata(True) afterwards makes every row shown anyway.
    If _filtrare <> "" Then
      ActiveazaButoaneGrupare(False)
      SetAfisata(False)
      Filtrare(0, _filtrare)
    Else
      ActiveazaButoaneGrupare(True)
      Filtrare(0, _filtrare)
      SetAfisata(True)
    End If

    Dim dv As New DataView(currentDS.Activitate)
    Dim filtru As String = "codObiect=0 and afisata = true"

    ' In a comparison chart the idSalvare condition is dropped, so top-level rows of the reference
    ' save are bound as well.
    If Not GraficComparativ Then
      filtru &= " and idSalvare=" & 99 & ""
    End If

    dv.RowFilter = filtru
    dv.Sort = "indexInParent asc"

    'Refac filtrul pentru a afisa doar obiectivele
    'primare si doar cele care trebuie afisate
    Try
      ' The data member and source are cleared before the new view is assigned so that the grid
      ' rebinds. Any exception thrown while rebinding is swallowed.
      Gantt1.GridProperties.RootNodes_DataMember = ""
      Gantt1.GridProperties.RootNodes_DataSourceList = Nothing
      Gantt1.GridProperties.RootNodes_DataSourceList = dv
    Catch ex As Exception

    End Try

    ' When tinContDIDS is "DI" or empty, column 3 is editable and bars can be resized only at
    ' their east end. For any other value, column 4 is editable and bars can be resized only at
    ' their west end.
    If currentDS.Proiect.Rows(0)("tinContDIDS").Equals("DI") OrElse _
        currentDS.Proiect.Rows(0)("tinContDIDS").ToString.Equals(String.Empty) Then
      Gantt1.Grid.GridStructure.Columns(3).ReadOnly = False
      Gantt1.Grid.GridStructure.Columns(4).ReadOnly = True
      Gantt1.DateScaler.StartTime = diGantt
      Gantt1.DateScaler.StopTime = dsGantt

      Gantt1.TimeItemLayouts(0).AllowResizeWest = False
      Gantt1.TimeItemLayouts(1).AllowResizeWest = False
      Gantt1.TimeItemLayouts(2).AllowResizeWest = False
      Gantt1.TimeItemLayouts(3).AllowResizeWest = False

      Gantt1.TimeItemLayouts(0).AllowResizeEast = True
      Gantt1.TimeItemLayouts(1).AllowResizeEast = True
      Gantt1.TimeItemLayouts(2).AllowResizeEast = True
      Gantt1.TimeItemLayouts(3).AllowResizeEast = True

      Gantt1.TimeItemLayouts.GetFromName("Blue").AllowResizeEast = True
      Gantt1.TimeItemLayouts.GetFromName("Blue").AllowResizeWest = False
    Else
      Gantt1.Grid.GridStructure.Columns(3).ReadOnly = True
      Gantt1.Grid.GridStructure.Columns(4).ReadOnly = False
      Gantt1.DateScaler.StopTime = dsGantt
      Gantt1.DateScaler.StartTime = diGantt


      Gantt1.TimeItemLayouts(0).AllowResizeEast = False
      Gantt1.TimeItemLayouts(1).AllowResizeEast = False
      Gantt1.TimeItemLayouts(2).AllowResizeEast = False
      Gantt1.TimeItemLayouts(3).AllowResizeEast = False

      Gantt1.TimeItemLayouts(0).AllowResizeWest = True
      Gantt1.TimeItemLayouts(1).AllowResizeWest = True
      Gantt1.TimeItemLayouts(2).AllowResizeWest = True
      Gantt1.TimeItemLayouts(3).AllowResizeWest = True

      Gantt1.TimeItemLayouts.GetFromName("Blue").AllowResizeEast = False
      Gantt1.TimeItemLayouts.GetFromName("Blue").AllowResizeWest = True

    End If

    RecalculeazaDateObiecte(0)

    IncarcaLinkuri()
  End Sub

  ''' <summary>
  ''' Computes critical flags for the leaf activities of save 99. Timp1 is called with 0 on each
  ''' leaf with no predecessors, and the largest value returned becomes timp_max. Timp2 is then
  ''' called with timp_max on each leaf with no successors.
  ''' </summary>
  Private Sub CalculDC()
    Dim currT As pmDataSet.ActivitateRow
    Dim timp_max As Integer = 0
    Dim lst As New List(Of pmDataSet.ActivitateRow)
    Dim row As pmDataSet.ActivitateRow
    ' Leaves are rows with no child rows; summary activities are left out of the calculation.
    For Each row In PmDataSet.Activitate.Select("idSalvare=" & _
                99 & "")
      If PmDataSet.Activitate.Select("codObiect=" & _
          row.idActivitate.ToString & " AND idSalvare=" & _
                99 & "").Length = 0 Then
        lst.Add(row)
      End If
    Next
    PmDataSet.Activitate.Select("codObiect<>0 AND idSalvare=" & _
                99 & "")
    For Each currT In lst
      ' Both stored values are zeroed first so that values from an earlier run cannot affect the
      ' comparison.
      currT("timp1") = 0
      currT("timp2") = 0
    Next
    For Each currT In lst
      Dim act As Activitate = Activitate.GetActivitate(CType(currT("idActivitate"), Integer), True, PmDataSet.Activitate, False, True, 99)
      If act.Predecesori.Count = 0 Then
        Dim tmp As Integer = act.Timp1(0)
        If tmp > timp_max Then
          timp_max = tmp
        End If
      End If
    Next

    For Each currT In lst
      Dim act As Activitate = Activitate.GetActivitate(CType(currT("idActivitate"), Integer), True, PmDataSet.Activitate, False, True, 99)
      If act.Precede.Count = 0 Then
        act.Timp2(timp_max)
      End If
    Next

    For Each currT In lst
      ' A leaf is flagged critical exactly when its two stored values are equal. For example, 5
      ' and 5 gives True, while 5 and 8 gives False.
      If CType(currT("timp1"), Integer) = CType(currT("timp2"), Integer) Then
        currT("critica") = True
      Else
        currT("critica") = False
      End If
    Next


  End Sub

  ''' <summary>
  ''' Clears the critical flag on every activity of save 99, leaf or not.
  ''' </summary>
  Private Sub StergeDC()
    Dim row As DataRow
    For Each row In PmDataSet.Activitate.Select("idSalvare=" & _
              99 & "")
      row.Item("critica") = False
    Next
  End Sub

  ''' <summary>
  ''' Widens discaler and dsscaler to cover the start and end dates of the root nodes and their
  ''' direct subnodes only. A field equal to dref counts as not yet set and takes the first date
  ''' seen; otherwise the range only grows from what the fields already hold.
  ''' </summary>
  Private Sub CalculezIntervalPrintare()
    Dim currTimeItem As Object
    Dim mi, ma As Date
    Dim i, j As Integer
    For i = 0 To Gantt1.Grid.RootNodes.Count - 1
      currTimeItem = Gantt1.Grid.RootNodes.Item(i).ListItemWhenDataBound
      ' The dates are read through the binding's property descriptors, so they come from the bound
      ' row and not from the grid cells.
      mi = CType(Gantt1.Grid.RootNodes.Item(i).OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("dataInceput", True).GetValue(currTimeItem), Date)
      ma = CType(Gantt1.Grid.RootNodes.Item(i).OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("dataSfarsit", True).GetValue(currTimeItem), Date)

      If mi < discaler Or discaler = dref Then
        discaler = mi
      End If

      If ma > dsscaler Or dsscaler = dref Then
        dsscaler = ma
      End If

      For j = 0 To Gantt1.Grid.RootNodes.Item(i).SubNodes.Count - 1
        currTimeItem = Gantt1.Grid.RootNodes.Item(i).SubNodes.Item(j).ListItemWhenDataBound
        mi = CType(Gantt1.Grid.RootNodes.Item(i).SubNodes.Item(j).OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("dataInceput", True).GetValue(currTimeItem), Date)
        ma = CType(Gantt1.Grid.RootNodes.Item(i).SubNodes.Item(j).OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("dataSfarsit", True).GetValue(currTimeItem), Date)

        If mi < discaler Or discaler = dref Then
          discaler = mi
        End If

        If ma > dsscaler Or dsscaler = dref Then
          dsscaler = ma
        End If

      Next
    Next

  End Sub

  Private Sub IncarcaLinkuri()
    Dim dv As DataView
    Gantt1.TimeItemLinks.Clear()
    Gantt1.TimeItemLinks.DataSource = Nothing
    ' Each link runs from the row's idPredecesor to its idActivitate, and only precedences of save
    ' 99 are bound.
    Gantt1.TimeItemLinks.NameInDS_StartKey = "idPredecesor"
    Gantt1.TimeItemLinks.NameInDS_TargetKey = "idActivitate"

    dv = New DataView(currentDS.Precedenta)
    dv.RowFilter = "idSalvare = " & _
              99 & ""


    Gantt1.TimeItemLinks.DataSource = dv
    Dim i As Integer
    For i = 0 To Gantt1.TimeItemLinks.Count - 1
      ' The third column of the matching Precedenta row is read as an Integer and mapped to a link
      ' style: 1 gives style 2, 2 gives 3, 3 gives 1 and 4 gives 0. Any other value leaves the
      ' style unchanged.
      Select Case CType(currentDS.Precedenta.Select("idPredecesor = " & Gantt1.TimeItemLinks.Item(i).StartKey.ToString & " AND idActivitate = " & _
                               Gantt1.TimeItemLinks.Item(i).TargetKey.ToString)(0).ItemArray(2), Integer)
        Case 1
          Gantt1.TimeItemLinks.Item(i).TimeItemLinkStyle = CType(2, PlexityHide.GTP.TimeItemLinkStyle)
          Continue For
        Case 2
          Gantt1.TimeItemLinks.Item(i).TimeItemLinkStyle = CType(3, PlexityHide.GTP.TimeItemLinkStyle)
          Continue For
        Case 3
          Gantt1.TimeItemLinks.Item(i).TimeItemLinkStyle = CType(1, PlexityHide.GTP.TimeItemLinkStyle)
          Continue For
        Case 4
          Gantt1.TimeItemLinks.Item(i).TimeItemLinkStyle = CType(0, PlexityHide.GTP.TimeItemLinkStyle)
      End Select
    Next
  End Sub

  ''' <summary>
  ''' The dataset is written to the working database first; only then is that file copied back over
  ''' the original path, so the original receives the saved data.
  ''' </summary>
  Public Sub SalvarePM()
    SaveToDB(Me.PmDataSet)
    Fisier.CopiereFisier(caleBDAplicationData, stringSalvareFisier, False)
  End Sub

End Class
