' Recomputes activity summary dates and durations in the form's dataset for the working save
' (idSalvare 99), stores reference points and builds the resource load table behind the chart.
' Summary rows take their dates from their children. RecalculeazaDateObiecte walks down from
' top-level rows and fixes each parent after its children. RecalculeazaDateObiecte1 and
' ReconstructieSume walk upward from one activity through codObiect links until codObiect is 0.
' RecalculeazaDurate and ActualizeazaDurateDupaCalendar change each activity first and only then
' call the top-down roll-up. ReincarcareChart rebuilds the Incarcare table through
' CalculamIncarcarea before UmpleChart is called.
Imports System.Data.SqlClient
Imports GarneTo.PMDatasets
Imports GarneTo.PMClase
Imports GarneTo.Utilitare
Imports PlexityHide.GTP
Imports PlexityHide.GTP.NonLinearTime

Partial Public Class frmActivitati
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks upward from one activity. Its start becomes the earliest dataInceput and its end the
    ''' latest dataSfarsit among rows whose codObiect is this id, and its duration is recomputed in
    ''' working days. The same is then done for its own codObiect.
    ''' </summary>
    Public Sub RecalculeazaDateObiecte1(ByVal codObiect As Long)
        If codObiect = 0 Then Return
        Dim rDate() As DataRow
        rDate = currentDS.Activitate.Select( _
            "idActivitate = " & codObiect.ToString & " and idSalvare = " & 99 & "")
        If rDate.Length > 0 Then
            Dim min As DateTime = currentDS.Activitate.Compute("MIN(dataInceput)", "codObiect = " & codObiect.ToString & " and idSalvare = " & 99 & "")
            Dim max As DateTime = currentDS.Activitate.Compute("MAX(dataSfarsit)", "codObiect = " & codObiect.ToString & " and idSalvare = " & 99 & "")
            If rDate.Length > 0 Then
                rDate(0).BeginEdit()
                rDate(0)("dataInceput") = min
                rDate(0)("dataSfarsit") = max
                Dim act As New Activitate
                rDate(0)(currentDS.Activitate.durataColumn.ColumnName) = act.DurataInZileLucratoare(min, max)
                rDate(0).EndEdit()
            End If
            ' Recursion ends when the parent id is 0, caught by the guard at the top, or when no
            ' row has that idActivitate.
            RecalculeazaDateObiecte1(CInt(rDate(0)("codObiect")))
        End If
    End Sub
    ''' <summary>
    ''' Top-down roll-up that starts from top-level rows when called with the default 0. Each child
    ''' that has children of its own is processed recursively first, so its dates are final before
    ''' its parent's min and max are taken. Rows without children keep their dates and duration.
    ''' </summary>
    Public Sub RecalculeazaDateObiecte(Optional ByVal codobiect As Integer = 0)
        Dim idObj As Integer
        Dim rDate() As DataRow
        rDate = currentDS.Activitate.Select("codObiect = " & codobiect.ToString & " and idSalvare = " & 99 & "")
        Dim minim As Date
        Dim maxim As Date
        For Each rOb As DataRow In rDate
            idObj = rOb("idActivitate")
            If currentDS.Activitate.Select("codObiect = " & idObj.ToString & " and idSalvare = " & 99 & "").Length > 0 Then
                RecalculeazaDateObiecte(idObj)
                minim = currentDS.Activitate.Compute("MIN(dataInceput)", "codObiect = " & idObj.ToString & " and idSalvare = " & 99 & "")
                maxim = currentDS.Activitate.Compute("MAX(dataSfarsit)", "codObiect = " & idObj.ToString & " and idSalvare = " & 99 & "")
                ' Example: children spanning day 3 to day 9 under a parent stored as day 4 to day
                ' 9 rewrite only dataInceput.
                If IsDBNull(rOb.Item("dataInceput")) OrElse minim <> CDate(rOb.Item("dataInceput")) Then
                    rOb.BeginEdit()
                    rOb("dataInceput") = minim
                    rOb.EndEdit()
                End If
                If IsDBNull(rOb.Item("dataSfarsit")) OrElse maxim <> CDate(rOb.Item("dataSfarsit")) Then
                    rOb.BeginEdit()
                    rOb("dataSfarsit") = maxim
                    rOb.EndEdit()
                End If
                ' Duration is recomputed for every summary row, even when neither date changed.
                rOb.BeginEdit()
                rOb("durata") = DurataInZileLucratoare(CDate(rOb("dataInceput")), CDate(rOb("dataSfarsit")))
                rOb.EndEdit()
            End If
        Next 'rOb
    End Sub

    ''' <summary>
    ''' Upward pass driven by the project's tinContDIDS setting. A top-level activity is stretched
    ''' against all top-level rows. Otherwise the activity at tata.CodObiect, held in fiu, is
    ''' widened to cover all rows sharing that codObiect, then the pass repeats from fiu's own
    ''' codObiect.
    ''' </summary>
    Public Sub ReconstructieSume(ByVal id As Long)
        If id = 0 Then Return
        Dim tata As Activitate
        Dim fiu As Activitate
        Dim dfmax As Date
        Dim dfmin As Date
        tata = Activitate.GetActivitate(id, True, currentDS.Activitate, False, False, 99)
        ' With codObiect 0 the Compute covers every top-level row, tata included. In DI mode
        ' tata's end becomes the latest top-level end; in DS mode its start becomes the earliest
        ' top-level start.
        If tata.CodObiect = 0 Then
            If currentDS.Proiect(0).tinContDIDS.Equals("DI") Then
                dfmax = CDate(currentDS.Activitate.Compute("max(dataSfarsit)", "idSalvare = " & 99 & " AND codObiect =" & tata.CodObiect.ToString))
                tata.DataSfarsit = dfmax
                tata.Save()
            ElseIf currentDS.Proiect(0).tinContDIDS.Equals("DS") Then
                dfmin = CDate(currentDS.Activitate.Compute("min(dataInceput)", "idSalvare = " & 99 & " AND codObiect =" & tata.CodObiect.ToString))
                tata.DataInceput = dfmin
                tata.Save()
            End If
        Else
            fiu = Activitate.GetActivitate(tata.CodObiect, True, currentDS.Activitate, False, False, 99)
            If currentDS.Proiect(0).tinContDIDS.Equals("DI") Then
                If currentDS.Activitate.Select("idSalvare = " & 99 & " AND codObiect =" & tata.CodObiect.ToString).Length > 0 Then
                    dfmax = CDate(currentDS.Activitate.Compute("max(dataSfarsit)", "idSalvare = " & 99 & " AND codObiect =" & tata.CodObiect.ToString))
                    dfmin = CDate(currentDS.Activitate.Compute("min(dataInceput)", "idSalvare = " & 99 & " AND codObiect =" & tata.CodObiect.ToString))
                    ' DI mode only widens. The parent is rewritten when its end falls before the
                    ' latest sibling end: a parent ending day 10, with siblings ending day 8 and
                    ' day 12, gets day 12 plus the siblings' earliest start. A parent already
                    ' ending later is left as is.
                    If fiu.DataSfarsit < dfmax Then
                        fiu.DataInceput = dfmin
                        fiu.DataSfarsit = dfmax
                        fiu.Save()
                    End If
                End If
            ElseIf currentDS.Proiect(0).tinContDIDS.Equals("DS") Then
                If currentDS.Activitate.Select("idSalvare = " & 99 & " AND codObiect =" & tata.CodObiect.ToString).Length > 0 Then

                    Dim di As DateTime = CType(currentDS.Activitate.Compute("min(dataInceput)", "idSalvare = " & 99 & " AND codObiect =" & tata.CodObiect.ToString), DateTime)
                    Dim ds As DateTime = CType(currentDS.Activitate.Compute("max(dataSfarsit)", "idSalvare = " & 99 & " AND codObiect =" & tata.CodObiect.ToString), DateTime)
                    ' DS mode mirrors this on the start: the parent is rewritten only when it
                    ' starts after the earliest sibling start.
                    If fiu.DataInceput > di Then
                        fiu.DataInceput = di
                        fiu.DataSfarsit = ds
                        fiu.Save()
                    End If
                End If
            End If
            ' Recursion continues even when nothing was saved; a top-level fiu passes 0 and the
            ' call returns at once.
            ReconstructieSume(fiu.CodObiect)
        End If
    End Sub

    ''' <summary>
    ''' Asks frmRecalculeaza for the hours value and index, and recalculates durations only on OK.
    ''' </summary>
    Public Sub RecalculeazaDurateActivitati()
        Dim frmR As New frmRecalculeaza
        If frmR.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.Refresh()
            Me.Cursor = Cursors.WaitCursor
            RecalculeazaDurate(frmR.Ore, frmR.Indice)
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Each activity with idSalvare 99, in start-date order, recomputes its duration from the hours
    ''' and index and is saved. The top-down roll-up runs last, so summary rows reflect the new
    ''' child dates.
    ''' </summary>
    Private Sub RecalculeazaDurate(Optional ByVal ore As Integer = 8, Optional ByVal indice As Decimal = 1)
        Me.Cursor = Cursors.WaitCursor
        Dim rez() As DataRow
        rez = PmDataSet.Activitate.Select("idSalvare=" & 99 & "", "dataInceput")
        For Each rAct As DataRow In rez
            Dim a As Activitate = Activitate.GetActivitate(CInt(rAct("idActivitate")), True, PmDataSet.Activitate, True, True, 99)
            a.CalculDurata(ore, indice)
            a.Salvare(False)
        Next 'rAct
        RecalculeazaDateObiecte()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Keeps each start and recomputes the end by moving forward Durata from it through
    ''' SetareDataSfarsit. Summary rows are then rolled up from the top.
    ''' </summary>
    Private Sub ActualizeazaDurateDupaCalendar()
        Me.Cursor = Cursors.WaitCursor
        Dim rez() As DataRow
        rez = PmDataSet.Activitate.Select("idSalvare=" & 99 & "", "dataInceput")
        For Each rAct As DataRow In rez
            Dim a As Activitate = Activitate.GetActivitate(CInt(rAct("idActivitate")), True, PmDataSet.Activitate, False, True, 99)
            a.DataSfarsit = a.SetareDataSfarsit(a.DataInceput, a.Durata, "+", False)
            a.Salvare(False)
        Next 'rAct
        RecalculeazaDateObiecte()
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Loops the name dialog until a usable name is saved or the user cancels. A name is accepted
    ''' only when it is not blank after trimming and no Salvari row has exactly that denumire. The
    ''' duplicate check uses the untrimmed text.
    ''' </summary>
    Public Sub SalvareReferinta()
        Dim frm As New InputBox("Introduceti denumirea salvarii", "Denumire", Nothing, "text", 320, False)
        While frm.ShowDialog = Windows.Forms.DialogResult.OK
            Me.Cursor = Cursors.WaitCursor
            ' Single quotes are doubled so a name containing an apostrophe still forms a valid
            ' Select expression.
            If PmDataSet.Salvari.Select("denumire = '" & frm.Value.ToString.Replace("'", "''") & "'").Length = 0 AndAlso frm.Value.ToString.Trim.Equals(String.Empty) = False Then
                'salvam activitatea
                Me.pbarSalvare.Visible = True
                Me.pbarSalvare.Value = 10
                DBUtils.SalveazaReferintaDS(PmDataSet, CStr(frm.Value))
                Me.pbarSalvare.Value = 20
                Me.pbarSalvare.Value = 90
                Me.pbarSalvare.Value = 100
                Me.pbarSalvare.Visible = False
                Me.Cursor = Cursors.Default
                Exit While
            End If
            ' A rejected name shows the matching warning, and the while loop opens the dialog
            ' again.
            If frm.Value.ToString.Trim.Equals(String.Empty) Then
                MessageBox.Show("Introduceti denumirea punctului de referinta.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                MessageBox.Show("Mai exista un punct de referinta cu aceasta denumire.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End While
    End Sub

    ''' <summary>
    ''' The chosen reference id is read before Dispose. A value of 0 or less loads nothing; CShort
    ''' narrows it for FillSalvare.
    ''' </summary>
    Public Sub ListaReferinte()
        Dim frm As New frmListaReferinte(PmDataSet, Me)
        frm.ShowDialog()
        If frm.IncarcaReferinta > 0 Then FillSalvare(CShort(frm.IncarcaReferinta))
        frm.Dispose()
    End Sub

    Public Sub ListaResurse()
        Dim frm As New frmListaResurse(PmDataSet, Nothing, False)
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Returns at once while the form is closing. conditie gates the rebuild; when it is false,
    ''' afisareMesajResurse only decides whether the user is told to pick a resource.
    ''' </summary>
    Public Sub ReincarcareChart(ByVal conditie As Boolean, ByVal afisareMesajResurse As Boolean, ByVal integral As Boolean)
        If eInInchidere = True Then Return
        If conditie = True Then
            ' A scaler whose start equals its stop has no usable range. The stored resolution is
            ' cleared, the user is told to reopen, and the form closes with salvezFaraIntrebare
            ' set.
            If Gantt1.DateScaler.StartTime = Gantt1.DateScaler.StopTime Then
                CType(currentDS.Proiect.Rows(0), pmDataSet.ProiectRow).rezolutieGantt = String.Empty
                MessageBox.Show("Din cauza rezolutiei foarte mari, rularea proiectului poate genera erori. Va rugam redeschideti proiectul.", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.salvezFaraIntrebare = True
                Me.Close()
            Else
                Me.Cursor = Cursors.WaitCursor
                fillTabelAlocareMuncitori()
                CalculamIncarcarea()
                UmpleChart(integral)
                Me.Cursor = Cursors.Default
            End If
        Else
            If afisareMesajResurse = True Then MsgBox("Selectati o resursa!")
        End If
    End Sub

    ''' <summary>
    ''' Builds Incarcare with one row per period, from the earliest displayed start to the latest
    ''' displayed end, each holding its count of working days, then adds load. Index 0 in cmbTipRes
    ''' spreads the cost of every resource. Another type with no resource chosen sums allocated
    ''' workers per period. A chosen resource adds value, workers or quantity per day, depending on
    ''' the radio buttons.
    ''' </summary>
    Private Sub CalculamIncarcarea()
        Dim filtru As String
        Dim dataI As Date
        Dim dataS As Date
        Dim rDate() As DataRow
        Dim dataInc As Date
        Dim mageziIncarcate As Integer
        Dim idTipResSel As Integer
        idTipResSel = cmbTipRes.SelectedIndex
        Dim idDenResSel As Integer
        idDenResSel = CInt(cmbDenRes.SelectedValue)

        Me.Cursor = Cursors.WaitCursor
        Dim idAct As Integer = 0
        dataInc = Now
        dataI = dataInc
        dataS = dataInc
        ' With rbtCurenta and a focused grid cell, only the focused activity counts. Its
        ' idActivitate is read from the bound list item through the currency manager's property
        ' descriptor.
        If rbtCurenta.Checked AndAlso Not Gantt1.Grid.GridStructure.FocusedCell Is Nothing Then
            Dim currentItem As Object = Gantt1.Grid.GridStructure.FocusedCell.Node.ListItemWhenDataBound
            idAct = CInt(Gantt1.Grid.GridStructure.FocusedCell.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find(PmDataSet.Activitate.idActivitateColumn.ColumnName, True).GetValue(currentItem))
        End If

        ' dataI, dataS and dataInc all start as Now, so getDataInceputSfarsit can treat that value
        ' as not yet set.
        getDataInceputSfarsit(dataI, dataS, dataInc)
        'rotunjire data incarcare
        rotunjireDataInceputSfarsit(dataI, dataS)

        ' The end is pushed forward to the next day that IsZiLucratoare accepts.
        While Not IsZiLucratoare(dataS)
            dataS = dataS.AddDays(1)
        End While
        dataInc = dataI
        PmDataSet.Incarcare.Clear()
        While dataInc.Date <= dataS.Date
            Dim nextDI As Date = getDataIncarcareUrmatoare(dataInc)
            mageziIncarcate = 0
            ' The Double loop steps by 1, one OLE date per day, so mageziIncarcate counts working
            ' days from dataInc up to the day before nextDI. For example, a 7-day period in which
            ' 5 days pass IsZiLucratoare stores 5.
            For dIncarcUrm As Double = dataInc.ToOADate To nextDI.AddDays(-1).ToOADate
                If IsZiLucratoare(Date.FromOADate(dIncarcUrm)) Then mageziIncarcate += 1
            Next
            PmDataSet.Incarcare.AddIncarcareRow(dataInc.Date, 0, 0, mageziIncarcate)
            dataInc = nextDI
        End While
        filtru = PmDataSet.Activitate.idSalvareColumn.ColumnName & "=" & 99 & " AND " & PmDataSet.Activitate.afisataColumn.ColumnName & " = true"
        'filtram dupa tipul activitatii atasate dupa care filtram dupa resursa

        If idAct > 0 Then filtru &= " AND " & PmDataSet.Activitate.idActivitateColumn.ColumnName & " = " & idAct

        rDate = PmDataSet.Activitate.Select(filtru)

        If idTipResSel = 0 Then
            For Each rAoa As pmDataSet.ActivitateRow In rDate
                Dim u As Activitate = Activitate.GetActivitate(rAoa.idActivitate, True, PmDataSet.Activitate, True, False, 99)
                For Each r As ActivitateResursa In u.Resurse
                    dataInc = u.DataInceput
                    ' This branch steps one day at a time and adds cost divided by Durata for
                    ' each day: quantity 10 at price 50 over Durata 5 adds 100 per day.
                    While dataInc.Date < u.DataSfarsit
                        ' Each day is mapped through getDataAferentaIncarcare to an Incarcare row
                        ' date. Days are not checked with IsZiLucratoare in this loop.
                        Dim dataPInc As Date = getDataAferentaIncarcare(dataInc.Date, False)
                        Dim rinc As pmDataSet.IncarcareRow = PmDataSet.Incarcare.FindBydata(dataPInc)
                        rinc.incarcare = rinc.incarcare + ((r.Cantitate * r.Pret) / u.Durata)
                        dataInc = dataInc.AddDays(1)
                    End While
                Next 'r
            Next 'rAoa
        Else
            ' With a type but no resource chosen, calculareDrIncarcare runs for each activity.
            ' Each period then sums muncitori from _dtAlocareCurent for every CorespondentaAlocare
            ' day inside the period; a day with no allocation row adds 0.
            If idDenResSel = 0 Then
                For Each rActivit As pmDataSet.ActivitateRow In rDate
                    calculareDrIncarcare(rActivit.idActivitate, idTipResSel) 'adaugam in tabela de incarcare frecventa alocarii
                Next 'rActivit
                If PmDataSet.CorespondentaAlocare.Rows.Count > 0 Then
                    Dim dAlocare As Decimal
                    For Each i As pmDataSet.IncarcareRow In PmDataSet.Incarcare.Select("", PmDataSet.Incarcare.dataColumn.ColumnName)
                        ' The window runs from the value getDataAferentaIncarcare returns with
                        ' False to one day before the value it returns with True, both ends
                        ' inclusive.
                        Dim fs As String = PmDataSet.CorespondentaAlocare.idSalvareColumn.ColumnName & " = " & 99 & " AND " & PmDataSet.CorespondentaAlocare.dataColumn.ColumnName & " >= '#" & getDataAferentaIncarcare(i.data, False).ToShortDateString & "#' AND " & PmDataSet.CorespondentaAlocare.dataColumn.ColumnName & " <= '#" & getDataAferentaIncarcare(i.data, True).AddDays(-1).ToShortDateString & "#'"
                        Dim row2 As pmDataSet.CorespondentaAlocareRow
                        For Each row2 In PmDataSet.CorespondentaAlocare.Select(fs)
                            If Not row2.IsziuaNull Then
                                Dim rowAloc As pmDataSet.AlocareRow = _dtAlocareCurent.FindByidSalvareziua(99, row2.ziua)
                                dAlocare = 0
                                If Not IsNothing(rowAloc) Then dAlocare = rowAloc.muncitori
                                i.alocare = i.alocare + dAlocare
                            End If
                        Next
                    Next 'i
                End If
            Else
                'cazul alocarii pe frecventa
                filtru = PmDataSet.Atasata.idSalvareColumn.ColumnName & " = " & 99 & " AND " & PmDataSet.Atasata.idResursaColumn.ColumnName & "=" & idDenResSel.ToString
                If idAct > 0 Then filtru &= " AND " & PmDataSet.Atasata.idActivitateColumn.ColumnName & " = " & idAct.ToString
                rDate = PmDataSet.Atasata.Select(filtru)
                For Each rAtasata As pmDataSet.AtasataRow In rDate
                    Dim act As Activitate = Activitate.GetActivitate(rAtasata.idActivitate, True, PmDataSet.Activitate, True, False, 99)
                    Dim rowAct As pmDataSet.ActivitateRow = PmDataSet.Activitate.FindByidActivitateidSalvare(rAtasata.idActivitate, 99)
                    ' Attachments of hidden activities are skipped, matching the afisata filter
                    ' used for the period range.
                    If rowAct.afisata = True Then
                        dataInc = act.DataInceput
                        While dataInc.Date < act.DataSfarsit
                            Dim inc As Decimal
                            Dim incR As pmDataSet.IncarcareRow = PmDataSet.Incarcare.FindBydata(getDataAferentaIncarcare(dataInc.Date, False))
                            If rbtValoric.Checked Then
                                Dim incRes As Decimal
                                Dim rRes As pmDataSet.ResursaRow = PmDataSet.Resursa.FindByidResursaidSalvare(idDenResSel, 99)
                                If idTipResSel = 2 Then
                                    incRes = 1
                                Else
                                    incRes = 1
                                End If
                                ' When only the focused activity is counted and it has an hour
                                ' duration, value is spread by hours. Quantity 2 at price 30, with
                                ' 8 standard hours over DurataOre 24, adds 20 per day. Otherwise
                                ' the value is divided by Durata.
                                If idAct > 0 And Not act.DurataOre = 0 Then
                                    incR(PmDataSet.Incarcare.incarcareColumn.ColumnName) = CType(incR.incarcare, Double) + (CType(incRes, Double) * rAtasata.cantitate * rRes.pret * CInt(currentDS.Tables("Proiect").Rows(0).Item(PmDataSet.Proiect.numarOreStandardColumn.ColumnName).ToString) / act.DurataOre)
                                Else
                                    incR(PmDataSet.Incarcare.incarcareColumn.ColumnName) = CType(incR.incarcare, Double) + (CType(incRes, Double) * rAtasata.cantitate * rRes.pret / act.Durata)
                                End If
                            Else
                                If rbtMuncitori.Checked Then
                                    ' Worker mode counts only type 2. The activity's needed
                                    ' workers are split evenly across its type-2 attachments: 6
                                    ' workers over 3 attachments adds 2 per day.
                                    If idTipResSel = 2 Then
                                        Dim nrMunNec As Double = act.NumarMuncitoriNecesari
                                        Dim incalocare As Decimal
                                        incalocare = nrMunNec / PmDataSet.Atasata.Select(PmDataSet.Atasata.idActivitateColumn.ColumnName & " = " & act.IDActivitate & " AND " & PmDataSet.Atasata.tipColumn.ColumnName & " = 2 AND " & PmDataSet.Atasata.idSalvareColumn.ColumnName & " = " & 99).Length
                                        incR.Item(PmDataSet.Incarcare.incarcareColumn.ColumnName) = incR.incarcare + incalocare
                                    End If
                                Else
                                    ' Quantity mode: quantity 10 over Durata 5 adds 2 per day.
                                    ' With an hour duration, the quantity is instead scaled by the
                                    ' project's standard hours over DurataOre.
                                    If act.DurataOre = 0 Then
                                        incR.Item(PmDataSet.Incarcare.incarcareColumn.ColumnName) = incR.incarcare + (rAtasata.cantitate / act.Durata)
                                    Else
                                        incR.Item(PmDataSet.Incarcare.incarcareColumn.ColumnName) = incR.incarcare + (rAtasata.cantitate * CInt(currentDS.Tables("Proiect").Rows(0).Item(PmDataSet.Proiect.numarOreStandardColumn.ColumnName).ToString) / act.DurataOre)
                                    End If
                                End If
                            End If
                            dataInc = dataInc.AddDays(1)
                        End While
                    End If
                Next 'rAtasata
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The first matching row replaces both values because they still equal dref. After that, di
    ''' keeps the earliest start and ds the latest end. With no displayed activities, both stay at
    ''' dref.
    ''' </summary>
    Private Sub getDataInceputSfarsit(ByRef di As Date, ByRef ds As Date, ByRef dref As Date)
        Dim rDate() As DataRow
        rDate = PmDataSet.Activitate.Select("idSalvare=" & 99 & " AND afisata = true")
        For Each r As DataRow In rDate
            If di = dref OrElse di > CDate(r.Item("dataInceput")) Then di = CDate(r.Item("dataInceput"))
            If ds = dref OrElse ds < CDate(r.Item("dataSfarsit")) Then ds = CDate(r.Item("dataSfarsit"))
        Next
    End Sub

    ''' <summary>
    ''' The bounds move only when CInt(res) is from 12 to 15 inclusive: di becomes what
    ''' getDataAferentaIncarcare returns with False, and ds what it returns with True.
    ''' </summary>
    Private Sub rotunjireDataInceputSfarsit(ByRef di As Date, ByRef ds As Date)
        If CInt(res) > 11 AndAlso CInt(res) <= 15 Then
            di = getDataAferentaIncarcare(di, False)
            ds = getDataAferentaIncarcare(ds, True)
        End If
    End Sub


End Class
