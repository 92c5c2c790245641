Imports System.Data.OleDb
Imports GarneTo.PMClase

Public Class frmOptComasare
    ''' <summary>
    ''' 0 means every type. 1 to 5 follow the radio buttons Materiale, Manopera, Utilaje, Transport
    ''' and Echipamente. The value drives the list query and, in Comasare, whether ids are numbered
    ''' after MAX(idResursa).
    ''' </summary>
    Dim tipResursa As Short = 0
    ' Vom comasa toate resursele
    Dim dt As New DataTable
    Dim dtTemp As New DataTable
    ''' <summary>
    ''' Holds the merged price in every mode: average, highest or lowest.
    ''' </summary>
    Dim pretMediu As Decimal
    Dim princ As frmPrincipal
    Dim strResursaCurenta As String
    Dim stareResursaCurenta As String
    Dim lstDifUM As New ArrayList
    ''' <summary>
    ''' The 1-based position of the group being merged. bgw_ProgressChanged reads it to pick the
    ''' list row.
    ''' </summary>
    Dim contor As Integer = 0
    Dim timer1 As New Timer()

    Dim dtResurse As DataTable
    Dim dtAtasate As DataTable

    Public Shared dinGrid As Boolean = False

    Public Sub New(ByVal princ As frmPrincipal)
        InitializeComponent()
        ' Runs before princ is stored, and resets TabIndex every time the dialog is built.
        CreeazaTabele()
        Me.princ = princ

        timer1 = New Timer()

        AddHandler timer1.Tick, AddressOf timer1_tick

    End Sub


    Private Sub rbt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                rbtToate.CheckedChanged, rbtEchipament.Click, rbtUtilaj.Click, rbtTransport.Click, _
                rbtMaterial.Click, rbtManopera.Click


        ' Modificam lista de resurse in functie de optiunea curenta (tipul de resurse aparut in combo box)

        ' Reinitializam interogarile
        If rbtToate.Checked = True Then
            tipResursa = 0
        ElseIf rbtMaterial.Checked = True Then
            tipResursa = 1
        ElseIf rbtManopera.Checked = True Then
            tipResursa = 2
        ElseIf rbtUtilaj.Checked = True Then
            tipResursa = 3
        ElseIf rbtTransport.Checked = True Then
            tipResursa = 4
        ElseIf rbtEchipament.Checked = True Then
            tipResursa = 5
        End If

        ' Aici facem HACK pentru definire data adapter si Data connection 
        ' Altfel nu avem acces la struct returnata de Data Set.
        Dim da As OleDbDataAdapter
        Dim cnData As OleDbConnection

        Dim sqlQuery As String = String.Empty

        ' Clear keeps the columns, and Fill adds the groups for the new option.
        dt.Clear()

        ' Monitorizam resursele comasare din baza de date in functie de tipResursa
        ' Se tine cont doar de Harta curenta
        ' Selectam numai denumiri comune intre resurse, astfel incat o sa fie greu sa regasim
        ' intr-o coloana resurse diferite.
        ' Comasarea se face ignorand al doilea cuvant pana la spatiu

        If tipResursa <> 0 Then
            ' The merge key is the name up to and including its first space, so "Ciment Portland"
            ' yields "Ciment " with the trailing space. A name with no space is kept whole.
            ' DISTINCT on key and tip gives one row per group, and the list below is filled in
            ' this row order, which the worker's contor relies on.
            sqlQuery = "SELECT DISTINCT Mid(denumire,1,IIf(InStr(denumire,' ')<>0,InStr(denumire,' '),Len(denumire))) AS " & _
            " DenumireResursa, Resursa.tip FROM(Resursa) WHERE(((Resursa.IDSalvare) = 99) AND Resursa.tip = " & _
            tipResursa & ") order BY Resursa.tip "
        Else
            sqlQuery = "SELECT DISTINCT Mid(denumire,1,IIf(InStr(denumire,' ')<>0,InStr(denumire,' '),Len(denumire))) AS " & _
            " DenumireResursa, Resursa.tip FROM(Resursa) WHERE(((Resursa.IDSalvare) = 99)) order BY Resursa.tip "
        End If

        lbResurse.Items.Clear()

        cnData = New Data.OleDb.OleDbConnection(DBUtils.ConnString)
        da = New Data.OleDb.OleDbDataAdapter(sqlQuery, cnData)
        ' An OleDbException is shown and the list stays empty, so btnOK then starts nothing.
        Try
            cnData.Open()
            da.Fill(dt)

            For Each dr As DataRow In dt.Rows

                Dim arr() As String = {dr("DenumireResursa").ToString(), "Necomasat"}
                Dim lvItem As ListViewItem = New ListViewItem(arr)
                lbResurse.Items.Add(lvItem)
            Next

        Catch exc As OleDb.OleDbException
            MessageBox.Show(exc.Message)
        Finally
            cnData.Close()
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        If rbtToate.Checked = True OrElse _
            rbtMaterial.Checked = True OrElse _
            rbtManopera.Checked = True OrElse _
            rbtUtilaj.Checked = True OrElse _
            rbtTransport.Checked = True OrElse _
            rbtEchipament.Checked = True Then

            ' Nothing starts with an empty list. After a run, the option buttons and OK stay
            ' disabled for the life of the form.
            If lbResurse.Items.Count > 0 Then
                ' 1. UI Setup
                Me.rbtToate.Enabled = False
                Me.rbtMaterial.Enabled = False
                Me.rbtManopera.Enabled = False
                Me.rbtUtilaj.Enabled = False
                Me.rbtTransport.Enabled = False
                Me.rbtEchipament.Enabled = False
                Me.btnOK.Enabled = False
                Me.pbProgres.Visible = True
                ' 2. Run background worker
                bgw.RunWorkerAsync(dt)
            End If
        End If
    End Sub

    Public Sub ComasareDinGrid(ByVal dt As DataTable, ByVal dtId As DataTable, ByVal valMax As Decimal)

        Me.btnOK.Enabled = False
        Me.pbProgres.Visible = True

        ' RunWorkerAsync takes one argument, so the three values travel in an ArrayList, and
        ' bgw_DoWork unpacks them by position 0, 1 and 2.
        Dim lst As New ArrayList
        lst.Add(dt)
        lst.Add(dtId)
        lst.Add(valMax)


        bgw.RunWorkerAsync(lst)
    End Sub


    ''' <summary>
    ''' Same steps as Comasare, but ids start after valMax and only the ids in dtId are replaced.
    ''' dinGrid is cleared when the last group is done.
    ''' </summary>
    Private Sub ComasareDinGrid(ByVal dt As DataTable, ByVal dtId As DataTable, ByVal valMax As Decimal, ByVal worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs, ByVal pret As String)
        Dim sqlQuery As String = String.Empty
        contor = 0

        If worker.CancellationPending = True Then
            e.Cancel = True
        Else
            ' What we do here is very simpler:
            ' 1. parcurgem resursele, luam grupele de resurse cu acelasi nume
            ' 2. facem update in tabela indexului asociind resursa cu index nou

            For Each dr As DataRow In dt.Rows

                If (worker.CancellationPending = True) Then
                    e.Cancel = True
                    Exit For
                Else
                    contor += 1
                    strResursaCurenta = dr("DenumireResursa").ToString
                    sqlQuery = "SELECT DISTINCT (Resursa.denumire) AS DenumireResursa, Resursa.pret,Resursa.IDResursa as IDRes," & _
                    "Resursa.um,Atasata.IDActivitate  " & _
                    "FROM Resursa INNER JOIN Atasata ON (Resursa.idSalvare = Atasata.idSalvare) AND (Resursa.idResursa = Atasata.idResursa) " & _
                    "WHERE (((Resursa.denumire) Like ?) AND ((Resursa.tip) = " & dr("tip").ToString() & ") AND ((Resursa.idSalvare)=99))"
                    dtTemp.Clear()

                    ' Aici facem HACK pentru definire data adapter si Data connection 
                    ' Altfel nu avem acces la struct returnata de Data Set.
                    Dim cnData As OleDbConnection = New Data.OleDb.OleDbConnection(DBUtils.ConnString)
                    Dim da As OleDbDataAdapter = New Data.OleDb.OleDbDataAdapter(sqlQuery, cnData)
                    ' OleDb binds ? by position and ignores the parameter name. The key "Ciment "
                    ' gives the pattern "Ciment %", which matches every name starting with that
                    ' word and a space. A one-word key such as "Ciment" matches only that name.
                    da.SelectCommand.Parameters.AddWithValue("@denumire", TiparDenumire(dr("DenumireResursa").ToString()))

                    Dim umNec As String
                    Dim OkComaseaza As Boolean
                    'reluam datele in dtTemp, cu resursele ce au unitatea de masura corecta
                    Try
                        cnData.Open()

                        da.Fill(dtTemp)

                        ' When no resource of the group is attached to an activity, the join is
                        ' empty and the group is reread from Resursa alone.
                        If dtTemp.Rows.Count = 0 Then
                            sqlQuery = "SELECT DISTINCT (Resursa.denumire) AS DenumireResursa, Resursa.pret,Resursa.IDResursa as IDRes," & _
                    "Resursa.um  FROM Resursa  WHERE (((Resursa.denumire) Like ?) " & _
                    "AND ((Resursa.tip) = " & dr("tip").ToString() & ") AND ((Resursa.idSalvare)=99))"
                            dtTemp.Clear()

                            ' Aici facem HACK pentru definire data adapter si Data connection 
                            ' Altfel nu avem acces la struct returnata de Data Set.
                            da = New Data.OleDb.OleDbDataAdapter(sqlQuery, cnData)
                            da.SelectCommand.Parameters.AddWithValue("@denumire", TiparDenumire(dr("DenumireResursa").ToString()))
                            da.Fill(dtTemp)
                        End If

                        umNec = String.Empty
                        OkComaseaza = True
                        If dtTemp.Rows.Count > 0 Then
                            umNec = dtTemp.Rows(0)("um").ToString

                        End If

                        ' Every row must carry the same um as the first row. One differing value,
                        ' or a null um anywhere, leaves the group as "UM diferite", with no
                        ' TabIndex rows and no new resource for it. A null um fails because
                        ' String.Equals against DBNull is False.
                        For Each dr2 As DataRow In dtTemp.Rows
                            If Not (umNec.Equals(dr2("um"))) Then
                                OkComaseaza = False
                                Exit For
                            End If
                        Next

                        If OkComaseaza Then
                            stareResursaCurenta = "Comasat"
                            Dim sqlIndex As String = String.Empty
                            ' Calculam pretul mediu pentru resursele cu aceeasi denumire
                            ' Il actualizam aici pentru ca mai trebuie dupa ce luam toate resursele cu acelasi nume
                            '       UPDATE pret resurse....
                            pretMediu = New Decimal(0.0)

                            Console.WriteLine(contor)

                            Dim index As Decimal = valMax + contor

                            'vedem ce User e selectat pentru citirea pretului
                            If pret.Equals("mediu") = False Then
                                pretMediu = CDec(dtTemp.Rows(0).Item("Pret"))
                            End If


                            For Each dr2 As DataRow In dtTemp.Rows
                                'dupa user
                                'e dar e mai mare e pretMediu
                                'user mediu calculez pret calculat
                                If pret.Equals("mediu") Then
                                    pretMediu += CDec(dr2.Item("Pret"))
                                ElseIf pret.Equals("max") Then
                                    If CDbl(dr2.Item("Pret")) > pretMediu Then
                                        pretMediu = CDec(dr2.Item("Pret"))
                                    End If
                                ElseIf pret.Equals("min") Then
                                    If CDbl(dr2.Item("Pret")) < pretMediu Then
                                        pretMediu = CDec(dr2.Item("Pret"))
                                    End If
                                End If


                                If Not Convert.IsDBNull(dr2("IDActivitate")) Then
                                    sqlIndex = "INSERT INTO TabIndex (IndexNou, IndexVechi, IDSalvare, IDActivitate) Values ('" _
                                    & index & "','" & dr2("IdRes").ToString() & "','99','" & dr2("IDActivitate").ToString() & "')"
                                    ComandaQuery(sqlIndex)
                                End If
                            Next

                            If pret.Equals("mediu") AndAlso dtTemp.Rows.Count > 0 Then
                                pretMediu /= dtTemp.Rows.Count
                            End If

                            If dtTemp.Rows.Count > 0 Then

                                dtResurse.Rows.Add(index, CShort(99), index, dr("DenumireResursa"), VirgulaInPunct(pretMediu), dr("tip"), dtTemp.Rows(0)("um"))
                            End If

                            Console.WriteLine("Am de comasat " & dt.Rows.Count & " resurse si am ajuns la " & contor)

                        Else
                            stareResursaCurenta = "UM diferite"
                            ' The group stays unmerged, so its resources are kept out of the ids to replace.
                            For Each dr2 As DataRow In dtTemp.Rows
                                For Each drId As DataRow In dtId.Select("IDRes = " & dr2("IDRes").ToString())
                                    dtId.Rows.Remove(drId)
                                Next
                            Next
                        End If

                        ' Notificam progresul
                        worker.ReportProgress(((contor - 1) * 100) / dt.Rows.Count, StareCurenta())
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    Finally
                        cnData.Close()
                    End Try

                    ' Verificam daca am comasat toata coloana
                    If (contor = dt.Rows.Count) Then
                        strResursaCurenta = "gata"
                        ' The / yields a Double that ReportProgress gets as an Integer.
                        ' With 4 groups the steps are 0, 25, 50 and 75, so the bar never
                        ' shows 100.
                        worker.ReportProgress(((contor - 1) * 100) / dt.Rows.Count, StareCurenta())
                        'Lansam interogarea pentru incheierea comasari
                        Try
                            IncheieComasare(dtId)
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        dinGrid = False
                    End If

                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Merges every group in dt. For each group it reads the resources, checks the UM, picks the
    ''' price, maps each attachment to the new id in TabIndex and queues the new resource. After the
    ''' last group, IncheieComasare rewrites the tables.
    ''' </summary>
    Private Sub Comasare(ByVal dt As DataTable, ByVal worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs, ByVal pret As String)
        Dim index As Decimal
        Dim sqlQuery As String = String.Empty
        contor = 0

        Dim dtM As New DataTable
        Dim idPastrate As New Hashtable

        If worker.CancellationPending = True Then
            e.Cancel = True
        Else
            ' What we do here is very simpler:
            ' 1. parcurgem resursele, luam grupele de resurse cu acelasi nume
            ' 2. facem update in tabela indexului asociind resursa cu index nou
            If (tipResursa <> 0) Then
                ' dtM holds the ids of the chosen type before anything is rewritten. MAX runs over
                ' all types, so new ids lie above every existing one. Fill opens the closed
                ' connection itself.
                sqlQuery = "SELECT DISTINCT Resursa.IDResursa as IDRes  FROM Resursa  WHERE (((Resursa.tip) = " & tipResursa & ") AND ((Resursa.idSalvare)=99))"
                Dim cnDataMaterial As OleDbConnection = New Data.OleDb.OleDbConnection(DBUtils.ConnString)
                Dim daMateriale As OleDbDataAdapter = New Data.OleDb.OleDbDataAdapter(sqlQuery, cnDataMaterial)

                Try
                    daMateriale.Fill(dtM)
                    sqlQuery = "SELECT MAX(idResursa) FROM Resursa"
                    Dim cmd As New OleDbCommand(sqlQuery, cnDataMaterial)
                    cnDataMaterial.Open()
                    index = CDec(cmd.ExecuteScalar())
                Catch ex As Exception

                Finally
                    cnDataMaterial.Close()
                End Try
            End If

            For Each dr As DataRow In dt.Rows
                If (worker.CancellationPending = True) Then
                    e.Cancel = True
                    Exit For
                Else
                    contor += 1
                    strResursaCurenta = dr("DenumireResursa").ToString
                    sqlQuery = "SELECT DISTINCT (Resursa.denumire) AS DenumireResursa, Resursa.pret,Resursa.IDResursa as IDRes," & _
                    "Resursa.um,Resursa.CodWindoc,Atasata.IDActivitate  " & _
                    "FROM Resursa INNER JOIN Atasata ON (Resursa.idSalvare = Atasata.idSalvare) AND (Resursa.idResursa = Atasata.idResursa) " & _
                    "WHERE (((Resursa.denumire) Like ?) AND ((Resursa.tip) = " & dr("tip").ToString() & ") AND ((Resursa.idSalvare)=99))"
                    dtTemp.Clear()

                    ' Aici facem HACK pentru definire data adapter si Data connection 
                    ' Altfel nu avem acces la struct returnata de Data Set.
                    Dim cnData As OleDbConnection = New Data.OleDb.OleDbConnection(DBUtils.ConnString)
                    Dim da As OleDbDataAdapter = New Data.OleDb.OleDbDataAdapter(sqlQuery, cnData)
                    da.SelectCommand.Parameters.AddWithValue("@denumire", TiparDenumire(dr("DenumireResursa").ToString()))

                    Dim umNec As String
                    Dim OkComaseaza As Boolean
                    'reluam datele in dtTemp, cu resursele ce au unitatea de masura corecta
                    Try
                        cnData.Open()

                        da.Fill(dtTemp)

                        If dtTemp.Rows.Count = 0 Then
                            sqlQuery = "SELECT DISTINCT (Resursa.denumire) AS DenumireResursa, Resursa.pret,Resursa.IDResursa as IDRes," & _
                    "Resursa.um,Resursa.CodWindoc  FROM Resursa  WHERE (((Resursa.denumire) Like ?) " & _
                    "AND ((Resursa.tip) = " & dr("tip").ToString() & ") AND ((Resursa.idSalvare)=99))"
                            dtTemp.Clear()

                            ' Aici facem HACK pentru definire data adapter si Data connection 
                            ' Altfel nu avem acces la struct returnata de Data Set.
                            da = New Data.OleDb.OleDbDataAdapter(sqlQuery, cnData)
                            da.SelectCommand.Parameters.AddWithValue("@denumire", TiparDenumire(dr("DenumireResursa").ToString()))
                            da.Fill(dtTemp)
                        End If

                        umNec = String.Empty
                        OkComaseaza = True
                        If dtTemp.Rows.Count > 0 Then
                            umNec = dtTemp.Rows(0)("um").ToString

                        End If

                        For Each dr2 As DataRow In dtTemp.Rows
                            If Not (umNec.Equals(dr2("um"))) Then
                                OkComaseaza = False
                                Exit For
                            End If
                        Next

                        If OkComaseaza Then
                            stareResursaCurenta = "Comasat"
                            Dim sqlIndex As String = String.Empty
                            ' Calculam pretul mediu pentru resursele cu aceeasi denumire
                            ' Il actualizam aici pentru ca mai trebuie dupa ce luam toate resursele cu acelasi nume
                            '       UPDATE pret resurse....
                            pretMediu = New Decimal(0.0)

                            Console.WriteLine(contor)

                            Dim index2 As Decimal
                            If tipResursa <> 0 Then
                                ' New ids follow MAX(idResursa) when one type is chosen, because
                                ' resources of the other types stay and their ids must not be
                                ' reused. With every type chosen, all of save 99 is deleted and
                                ' ids restart at 1. contor also counts groups skipped for their
                                ' UM, so ids can have gaps: with MAX 250 the third group gets 253
                                ' even if the second was skipped.
                                index2 = index + contor
                            Else
                                index2 = contor
                            End If

                            'vedem ce User e selectat pentru citirea pretului
                            If pret.Equals("mediu") = False Then
                                ' For max and min the comparison is seeded with the first row, so
                                ' prices 12.5, 14 and 11 give 14 or 11. For any mode other than
                                ' mediu, max or min, the loop changes nothing and the first row's
                                ' price is kept.
                                pretMediu = CDec(dtTemp.Rows(0).Item("Pret"))
                            End If


                            ' The rows come from a join with Atasata, so a resource attached to
                            ' several activities appears once per activity and counts that many
                            ' times in the average. A at 10 on two activities and B at 20 on one
                            ' give (10 + 10 + 20) / 3, about 13.33.
                            For Each dr2 As DataRow In dtTemp.Rows
                                'dupa user
                                'e dar e mai mare e pretMediu
                                'user mediu calculez pret calculat
                                If pret.Equals("mediu") Then
                                    pretMediu += CDec(dr2.Item("Pret"))
                                ElseIf pret.Equals("max") Then
                                    If CDbl(dr2.Item("Pret")) > pretMediu Then
                                        pretMediu = CDec(dr2.Item("Pret"))
                                    End If
                                ElseIf pret.Equals("min") Then
                                    If CDbl(dr2.Item("Pret")) < pretMediu Then
                                        pretMediu = CDec(dr2.Item("Pret"))
                                    End If
                                End If


                                If Not Convert.IsDBNull(dr2("IDActivitate")) Then
                                    sqlIndex = "INSERT INTO TabIndex (IndexNou, IndexVechi, IDSalvare, IDActivitate) Values ('" _
                                    & index2 & "','" & dr2("IdRes").ToString() & "','99','" & dr2("IDActivitate").ToString() & "')"
                                    ComandaQuery(sqlIndex)
                                End If
                            Next

                            If pret.Equals("mediu") AndAlso dtTemp.Rows.Count > 0 Then
                                pretMediu /= dtTemp.Rows.Count
                            End If

                            If dtTemp.Rows.Count > 0 Then

                                dtResurse.Rows.Add(index2, CShort(99), index2, dr("DenumireResursa"), VirgulaInPunct(pretMediu), dr("tip"), dtTemp.Rows(0)("um"))
                            End If

                            Console.WriteLine("Am de comasat " & dt.Rows.Count & " resurse si am ajuns la " & contor)

                        Else
                            stareResursaCurenta = "UM diferite"
                            ' The group stays unmerged, but its resources are deleted with the rest,
                            ' so each one, attached or not, is written back under an id after those
                            ' of the groups.
                            da = New Data.OleDb.OleDbDataAdapter("SELECT Resursa.denumire AS DenumireResursa, Resursa.pret,Resursa.IDResursa as IDRes,Resursa.um,Resursa.CodWindoc " & _
                            "FROM Resursa WHERE (((Resursa.denumire) Like ?) AND ((Resursa.tip) = " & dr("tip").ToString() & ") AND ((Resursa.idSalvare)=99))", cnData)
                            da.SelectCommand.Parameters.AddWithValue("@denumire", TiparDenumire(dr("DenumireResursa").ToString()))
                            da.Fill(dtTemp)
                            For Each dr2 As DataRow In dtTemp.Rows
                                If Not idPastrate.ContainsKey(dr2("IDRes")) Then
                                    idPastrate.Add(dr2("IDRes"), index + dt.Rows.Count + idPastrate.Count + 1)
                                    dtResurse.Rows.Add(idPastrate(dr2("IDRes")), CShort(99), IIf(Convert.IsDBNull(dr2("CodWindoc")), idPastrate(dr2("IDRes")), dr2("CodWindoc")), dr2("DenumireResursa"), VirgulaInPunct(CDec(dr2("Pret"))), dr("tip"), dr2("um"))
                                End If
                                If Not Convert.IsDBNull(dr2("IDActivitate")) Then
                                    ComandaQuery("INSERT INTO TabIndex (IndexNou, IndexVechi, IDSalvare, IDActivitate) Values ('" _
                                    & idPastrate(dr2("IDRes")).ToString() & "','" & dr2("IdRes").ToString() & "','99','" & dr2("IDActivitate").ToString() & "')")
                                End If
                            Next
                        End If

                        ' Notificam progresul
                        worker.ReportProgress(((contor - 1) * 100) / dt.Rows.Count, StareCurenta())
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    Finally
                        cnData.Close()
                    End Try

                    ' Verificam daca am comasat toata coloana
                    If (contor = dt.Rows.Count) Then
                        strResursaCurenta = "gata"
                        ' "gata" makes the status read "Refacere baza de date..." while
                        ' IncheieComasare runs, and btnCancel_Click checks for that text.
                        worker.ReportProgress(((contor - 1) * 100) / dt.Rows.Count, StareCurenta())
                        'Lansam interogarea pentru incheierea comasari
                        Try
                            If tipResursa <> 0 Then
                                ' Only the ids of the chosen type, read into dtM before the
                                ' loop, are deleted and rewritten. With every type chosen,
                                ' Resursa and Atasata of save 99 are emptied outright.
                                IncheieComasare(dtM)
                            Else
                                IncheieComasare()
                            End If
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                    End If

                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Builds the in-memory tables that IncheieComasare writes back. It also drops and recreates
    ''' TabIndex, which maps an old resource id and activity to a new id, so a TabIndex left by an
    ''' earlier run is discarded. Callers set idResursa and CodWindoc to the same new id; Pret is
    ''' text.
    ''' </summary>
    Private Sub CreeazaTabele()
        dtResurse = New DataTable("Resurse")
        dtResurse.Columns.Add("idResursa", GetType(Int32))
        dtResurse.Columns.Add("idSalvare", GetType(Int32))
        dtResurse.Columns.Add("CodWindoc", GetType(Int32))
        dtResurse.Columns.Add("Denumire", GetType(String))
        dtResurse.Columns.Add("Pret", GetType(String))
        dtResurse.Columns.Add("Tip", GetType(Byte))
        dtResurse.Columns.Add("UM", GetType(String))

        dtAtasate = New DataTable("Atasate")
        dtAtasate.Columns.Add("idActivitate", GetType(Int32))
        dtAtasate.Columns.Add("idResursa", GetType(Int32))
        dtAtasate.Columns.Add("cantitate", GetType(Decimal))
        dtAtasate.Columns.Add("idSalvare", GetType(Int32))

        Dim sqlIndex As String = String.Empty

        'stergem tabela index daca exista 
        Try
            sqlIndex = "DROP TABLE TabIndex"
            ComandaQuery(sqlIndex)
        Catch
        End Try

        ' Cream tabela identificatorilor resurselor avind id activitatii
        Try
            sqlIndex = " CREATE TABLE TabIndex  (IndexNou Number, IndexVechi Number,IDSAlvare Number, " & _
            "IDActivitate Number ) "
            ComandaQuery(sqlIndex)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Writes the merge back. Summed attachments are read through TabIndex, then old resources and
    ''' their attachments are deleted, the queued resources and attachments are inserted, and
    ''' TabIndex is dropped. ceSterg lists the ids of save 99 to replace; Nothing replaces everything in save 99.
    ''' </summary>
    Private Sub IncheieComasare(Optional ByVal ceSterg As DataTable = Nothing)
        Dim sqlIndex As String
        '****************************************************

        Dim cnData As OleDbConnection = _
            New OleDbConnection(DBUtils.ConnString)
        Dim dt As New DataTable

        Dim da As New Data.OleDb.OleDbDataAdapter()
        ' Must run before Atasata is deleted further down. It sums the quantities of all old
        ' resources that map to the same new id within one activity. If activity 7 held A with 2
        ' and B with 3, both mapped to 253, it yields one row (7, 253, 5).
        Dim sqlSelect As String = "select sum(cantitate) as cant,indexNou,TabIndex.IdActivitate from atasata,tabindex  where atasata.IDActivitate=TabIndex.IDactivitate and Atasata.IDSalvare = TabIndex.IDSalvare  and IndexVechi=IDResursa  and TabIndex.IDSalvare=99  group by IndexNou, TabIndex.IDActivitate order by TabIndex.IdActivitate "
        da.SelectCommand = New Data.OleDb.OleDbCommand(sqlSelect, cnData)

        cnData.Open()
        da.Fill(dt)
        cnData.Close()

        For Each dr As DataRow In dt.Rows

            dtAtasate.Rows.Add(dr("IdActivitate"), dr("IndexNou"), CDec(dr("cant")), CShort(99))

        Next
        '*****************************************************

        'stergem resursa existenta
        If ceSterg Is Nothing Then
            sqlIndex = "delete * from resursa where idSalvare = 99"
            ComandaQuery(sqlIndex)
        Else
            For i As Integer = 0 To ceSterg.Rows.Count - 1
                sqlIndex = "delete * from resursa where idSalvare = 99 and resursa.idResursa = " & ceSterg.Rows(i)(0).ToString
                ComandaQuery(sqlIndex)
            Next
        End If

        For Each dRow As DataRow In dtResurse.Rows
            ' Pret goes in unquoted, so it must already be in the dot form from VirgulaInPunct.
            ' The two ? are bound in order, Denumire then UM. Trim drops the trailing space left
            ' by the merge key.
            sqlIndex = "insert into resursa (IDResursa,IDSAlvare,CodWindoc,Denumire,Pret,Tip,UM) " & _
            "Values ('" & dRow.Item("IdResursa").ToString() & "','99" & _
                        "','" & dRow.Item("CodWindoc").ToString() & _
                        "',?," & dRow.Item("pret").ToString() & _
                        ",'" & dRow.Item("tip").ToString() & _
                        "',?)"
            cnData = _
            New OleDbConnection(DBUtils.ConnString)

            Try
                cnData.Open()
                Dim cmd As New OleDbCommand()
                cmd.Connection = cnData
                cmd.CommandText = sqlIndex
                cmd.Parameters.AddWithValue("@denumire", dRow.Item("Denumire").ToString.Trim())
                cmd.Parameters.AddWithValue("@um", dRow.Item("um").ToString.Trim())
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                cnData.Close()
            End Try
        Next

        'stergem atasarile celor in materiale ce nu mai apar
        If ceSterg Is Nothing Then
            ' As for Resursa, ceSterg Nothing removes all of Atasata in save 99.
            sqlIndex = "delete * from atasata where idSalvare = 99"
            ComandaQuery(sqlIndex)
        Else
            For i As Integer = 0 To ceSterg.Rows.Count - 1
                sqlIndex = "delete * from atasata where idSalvare = 99 and idResursa = " & ceSterg.Rows(i)(0).ToString
                ComandaQuery(sqlIndex)
            Next

        End If

        ' Cantitate goes through VirgulaInPunct for the same reason as Pret.
        For Each dr As DataRow In dtAtasate.Rows
            sqlIndex = "insert into atasata (IDActivitate, IDResursa, Cantitate,IDSAlvare) " _
                & "Values ('" & dr("IdActivitate").ToString() & _
            "','" & dr("IDResursa").ToString() & "'," & _
            VirgulaInPunct(CDec(dr("Cantitate"))) & ",'" & _
                            dr("IDSalvare").ToString() & "')"
            cnData = _
            New OleDbConnection(DBUtils.ConnString)

            Try
                cnData.Open()
                Dim cmd As New OleDbCommand()
                cmd.Connection = cnData
                cmd.CommandText = sqlIndex
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                cnData.Close()
            End Try

        Next

        ' Stergem identificatorii
        Dim sqlIndex2 As String = "drop table TabIndex"
        ' TabIndex is recreated only by CreeazaTabele. A second merge in the same form needs that
        ' call first, or its inserts into TabIndex fail silently in ComandaQuery.
        ComandaQuery(sqlIndex2)

        dtResurse.Rows.Clear()
        dtAtasate.Rows.Clear()

        ' daca avem activitatea deschisa padpam tabela de resurse, pentru refresh !
        ' The reload runs on the thread of the main form, after the attachments are rewritten.
        If frmPrincipal.getUniqueInstance.main.InvokeRequired Then
            frmPrincipal.getUniqueInstance.main.Invoke(New MethodInvoker(AddressOf ReincarcaActivitate))
        Else
            ReincarcaActivitate()
        End If
    End Sub

    Private Sub ReincarcaActivitate()
        ' Only an active MDI child of the main form that is a frmActivitati is reloaded.
        Dim activ As frmActivitati = TryCast(frmPrincipal.getUniqueInstance.main.ActiveMdiChild, frmActivitati)
        If activ Is Nothing Then
            Return
        End If
        Dim cnData As OleDbConnection = _
            New OleDbConnection(DBUtils.ConnString)

        activ.ResursaTableAdapter.Connection = cnData
        activ.AtasataTableAdapter.Connection = cnData

        activ.PmDataSet.Resursa.Clear()
        activ.PmDataSet.Atasata.Clear()

        activ.ResursaTableAdapter.FillBySalvare(activ.PmDataSet.Resursa, 99)
        activ.AtasataTableAdapter.FillBySalvare(activ.PmDataSet.Atasata, 99)
    End Sub

    Private Function StareCurenta() As Object()
        Return New Object() {contor, strResursaCurenta, stareResursaCurenta}
    End Function

    ''' <summary>
    ''' Runs one statement on its own connection. Every exception raised inside the Try is
    ''' discarded, so a failed DROP, CREATE, INSERT or DELETE gives the caller no signal.
    ''' </summary>
    Private Sub ComandaQuery(ByVal sql As String)
        Dim cnData As OleDbConnection = _
            New OleDbConnection(DBUtils.ConnString)

        Try
            cnData.Open()
            Dim cmd As New OleDbCommand()
            cmd.Connection = cnData
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        Catch ex As Exception
        Finally
            cnData.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The price mode comes from PretComasare in ConstructPM.exe.config. Any value other than
    ''' mediu, max or min leaves sLoc empty, which keeps each group's first price.
    ''' </summary>
    Private Sub bgw_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgw.DoWork
        Dim sLoc As String = String.Empty


        Dim op As New Optiuni(Application.StartupPath & "\ConstructPM.exe.config")

        If (op.GetOptiune("PretComasare").Equals("mediu")) Then
            sLoc = "mediu"
        ElseIf (op.GetOptiune("PretComasare").Equals("max")) Then
            sLoc = "max"
        ElseIf op.GetOptiune("PretComasare").Equals("min") Then
            sLoc = "min"
        End If

        If dinGrid = True Then
            ' dinGrid is Shared, so it must be set before RunWorkerAsync and it outlives this
            ' form. The ArrayList holds the table, the id table and the max id, in the order the
            ' public ComasareDinGrid packs them.
            ComasareDinGrid(CType((CType(e.Argument, ArrayList))(0), DataTable), CType((CType(e.Argument, ArrayList))(1), DataTable), CDec(CType(e.Argument, ArrayList)(2)), bgw, e, sLoc)
        Else
            Comasare(dt, bgw, e, sLoc)
        End If
    End Sub

    Private Sub bgw_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgw.ProgressChanged
        ' The worker sends contor and the status fields with each report, since it may already
        ' be on a later group when this runs.
        Dim stare() As Object = CType(e.UserState, Object())
        Dim rand As Integer = CInt(stare(0)) - 1
        Dim resursa As String = CStr(stare(1))
        Dim stareRand As String = CStr(stare(2))
        pbProgres.Value = e.ProgressPercentage
        If (resursa.Equals("gata")) Then
            tslStatus.Text = "Refacere baza de date..."
        Else
            tslStatus.Text = "Comasez resursa " & resursa & "..."
        End If

        ' rand is the list row of the reported group, so lbResurse must hold one item per row
        ' of the merged table, in the same order.
        lbResurse.Items(rand).SubItems(1).Text = stareRand
        If stareRand.Equals("Comasat") Then
            lbResurse.Items(rand).SubItems(1).ForeColor = Color.Green
            lbResurse.Update()
        ElseIf stareRand.Equals("UM diferite") Then
            lbResurse.Items(rand).SubItems(1).ForeColor = Color.Red
            lbResurse.Update()
        End If

        lbResurse.Items(rand).Selected = True
        lbResurse.Items(rand).Focused = True
        lbResurse.TopItem = lbResurse.Items(rand)
    End Sub

    Private Sub bgw_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgw.RunWorkerCompleted
        ' On cancel, the form is closed from a timer tick 100 ms later rather than from this
        ' handler.
        If e.Cancelled = True Then
            timer1.Interval = 100
            timer1.Enabled = True
            timer1.Start()

        Else
            MessageBox.Show("Operatia de comasare s-a incheiat cu succes!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            tslStatus.Text = String.Empty
            Me.pbProgres.Visible = False
            btnCancel.Text = "Inchide"
            princ.ctrlResurse.RefreshTabel(1, True, ctrlListaResurse.sort, "")
            princ.cpm_tscbGrup.SelectedIndex = 0
        End If
    End Sub

    Private Sub timer1_tick(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
        timer1.Stop()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' While the status reads "Refacere baza de date..." the database is being rewritten and
        ' Cancel does nothing. This text must match the one set in bgw_ProgressChanged.
        ' CancelAsync only raises a flag, which the worker checks before each group.
        If (Not (tslStatus.Text.Equals("Refacere baza de date..."))) Then
            If bgw.IsBusy Then
                bgw.CancelAsync()
            End If
            Me.Close()
        End If
    End Sub

    Public Sub ComasareInGridcuGrupare(ByVal id As ArrayList, ByVal max As Decimal, ByVal denumireComasata As String, ByVal pret As String)

        Dim sqlSelect As String = String.Empty
        ' id is a flat list of pairs, with an id at each even position and a type at each odd one.
        ' The type of the first pair, id(1), is used for all. For {12,1, 15,1, 19,1} the loop adds
        ' 12 and 15, and the line after adds 19. At least one pair is required.
        For i As Integer = 0 To id.Count - 3 Step 2

            sqlSelect += "((Resursa.idResursa) = " & CStr(id(i)) & ") OR "
        Next
        sqlSelect += "((Resursa.idResursa) = " & CStr(id(id.Count - 2)) & ") "

        Dim sqlIndex As String = String.Empty

        Dim cnData As OleDbConnection = _
            New OleDbConnection(DBUtils.ConnString)

        Dim da As New Data.OleDb.OleDbDataAdapter()

        Try

            ' Fresh tables and a recreated TabIndex, so nothing queued by an earlier merge in this
            ' form is written again.
            dtResurse = Nothing
            dtAtasate = Nothing

            CreeazaTabele()

            Dim dt As DataTable
            Dim dtId As DataTable
            Dim sqlQuery As String = String.Empty

            sqlQuery = "SELECT DISTINCT (Resursa.denumire) AS DenumireResursa, Resursa.pret,Resursa.IDResursa as IDRes," & _
                "Resursa.um,Atasata.IDActivitate  " & _
                "FROM Resursa INNER JOIN Atasata ON (Resursa.idSalvare = Atasata.idSalvare) AND (Resursa.idResursa = Atasata.idResursa) " & _
                "WHERE ((" & sqlSelect & ") AND ((Resursa.tip) = " & CStr(id(1)) & ") AND ((Resursa.idSalvare)=99))"


            Dim cnDataGrup As OleDbConnection = _
                New OleDbConnection(DBUtils.ConnString)

            dt = New DataTable
            Dim daGrup As New Data.OleDb.OleDbDataAdapter()
            daGrup.SelectCommand = New Data.OleDb.OleDbCommand(sqlQuery, cnDataGrup)

            cnDataGrup.Open()
            daGrup.Fill(dt)
            If dt.Rows.Count = 0 Then
                sqlQuery = "SELECT DISTINCT (Resursa.denumire) AS DenumireResursa, Resursa.pret,Resursa.IDResursa as IDRes," & _
                            "Resursa.um, Null AS IDActivitate  " & _
                            "FROM Resursa  " & _
                            "WHERE ((" & sqlSelect & ") AND ((Resursa.tip) = " & CStr(id(1)) & ") AND ((Resursa.idSalvare)=99))"
                dt.Clear()
                daGrup = New Data.OleDb.OleDbDataAdapter(sqlQuery, cnDataGrup)
                daGrup.Fill(dt)
            End If

            sqlQuery = "SELECT DISTINCT Resursa.IDResursa as IDRes  FROM Resursa  WHERE ((" & sqlSelect & ") AND ((Resursa.tip) = " & CStr(id(1)) & ") AND ((Resursa.idSalvare)=99))"
            dtId = New DataTable
            daGrup.SelectCommand = New Data.OleDb.OleDbCommand(sqlQuery, cnDataGrup)
            daGrup.Fill(dtId)

            cnDataGrup.Close()


            pretMediu = New Decimal(0.0)
            'vedem ce User e selectat pentru citirea pretului
            If pret.Equals("mediu") = False Then
                pretMediu = CDec(dt.Rows(0).Item("Pret"))
            End If

            Dim umC As String = ""
            'CALC PRET 
            For Each dr As DataRow In dt.Rows
                'dupa user daca e mediu [x,y,z]/3 ,altfel
                'e dar e mai mare e pretMediu
                'user mediu calculez pret calculat
                If pret.Equals("mediu") Then
                    pretMediu += CDec(dr.Item("Pret"))
                ElseIf pret.Equals("max") Then
                    If CDbl(dr.Item("Pret")) > pretMediu Then
                        pretMediu = CDec(dr.Item("Pret"))
                    End If
                ElseIf pret.Equals("min") Then
                    If CDbl(dr.Item("Pret")) < pretMediu Then
                        pretMediu = CDec(dr.Item("Pret"))
                    End If
                End If

                umC = dr.Item("um").ToString

                sqlIndex = String.Empty
                If Not Convert.IsDBNull(dr("IDActivitate")) Then
                    ' Every selected resource maps to the single new id max + 1, and max is raised
                    ' to match for the new resource row.
                    sqlIndex = "insert into TabIndex (IndexNou,IndexVechi,IDSalvare,IDActivitate) " & _
                    "Values ('" & max + 1 & "','" & dr("IdRes").ToString() & "','99','" & dr("IDActivitate").ToString() & "')"
                    ComandaQuery(sqlIndex)
                End If


            Next

            If pret.Equals("mediu") AndAlso dt.Rows.Count > 0 Then
                pretMediu /= dt.Rows.Count
            End If

            sqlIndex = ""


            'updatam tabela temporara existenta 
            max = max + 1

            ' The new resource takes the caller's name and umC, the UM of the last row read.
            dtResurse.Rows.Add(max, CShort(99), max, denumireComasata, VirgulaInPunct(pretMediu), id(1), umC)

            IncheieComasare(dtId)
            MessageBox.Show("Operatia de comasare s-a incheiat cu succes !")
            princ.ctrlResurse.RefreshTabel(1, True, ctrlListaResurse.sort, "")
            princ.cpm_tscbGrup.SelectedIndex = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            cnData.Close()
        End Try

    End Sub

    ''' <summary>
    ''' The Like pattern for a merge key. A key that ends in a space matches every name starting
    ''' with that word; a one-word key matches only that exact name.
    ''' </summary>
    Private Shared Function TiparDenumire(ByVal cheie As String) As String
        If cheie.EndsWith(" ") Then
            Return cheie & "%"
        End If
        Return cheie
    End Function

    ''' <summary>
    ''' Formats a Decimal with a dot as the separator whatever the current culture, because the
    ''' result is spliced unquoted into SQL text. The integer part and the fraction are built apart.
    ''' For -3.25, zec is "3" and virgula is 0.25. The text of virgula, "0.25" or "0,25", loses its
    ''' first two characters to give "25", and the result is "-3.25". A whole value such as 7
    ''' returns "7" with no separator.
    ''' </summary>
    Public Shared Function VirgulaInPunct(ByVal dec As Decimal) As String
        Dim cifre As String = ""
        Dim zec As String = CType(Fix(Math.Abs(dec)), String)
        Dim virgula As Decimal = Math.Abs(dec) - Fix(Math.Abs(dec))
        If dec < 0 Then
            cifre = "-"
        End If
        If (virgula <> 0) Then
            ' Substring(2) skips the leading "0" and the culture's separator. Trailing zeros of
            ' the Decimal scale are kept, so 7.50 gives "7.50".
            Dim str As String = virgula.ToString().Substring(2, virgula.ToString().Length() - 2)
            Return cifre & zec & "." & str
        Else
            Return cifre & zec
        End If

    End Function
End Class
