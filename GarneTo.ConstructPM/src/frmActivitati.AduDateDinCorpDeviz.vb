' Imports an execution report into the project plan. AduDateDinCorpDeviz reads the report's
' corpDeviz rows through cnnRE. It inserts each added article as a new, fully completed activity,
' with resources attached by AdaugaResursa, and it writes completion or abandonment percentages
' for realized and dropped articles. ID, index and symbol counters are seeded from the current
' maxima in the main database before any insert, and each new row increments them. The same
' partial form holds Gantt and grid handlers that keep the focused cell in celula, which the add,
' delete and key handlers rely on, plus a full schedule recalculation run on a background worker.
Option Strict On

Imports GarneTo.PMClase
Imports GarneTo.PMClase.Utils
Imports PlexityHide.GTP


Partial Public Class frmActivitati
    Inherits System.Windows.Forms.Form


#Region "Import RE"

    ''' <summary>
    ''' Runs in three phases: it seeds counters from the main database, loads the report rows into
    ''' DT and AddDt, then walks DT once. Added rows become inserted activities; Realizat and
    ''' Renuntat rows update progress percentages on existing activities.
    ''' </summary>
    Public Sub AduDateDinCorpDeviz()
        Dim daAct As OleDb.OleDbDataAdapter

        Dim da As OleDb.OleDbDataAdapter

        Dim i As Integer
        Dim TabAct As DataTable
        Dim crtact As Integer
        Dim crtresmax As Integer
        Dim crtResurse As Integer

        Dim tipes As Hashtable


        ' Without GROUP BY this aggregate query returns a single row, so the outer loop below runs
        ' once. Its IDAct seeds the activity counter, and its DataInc is the start date given to
        ' every added activity.
        Dim strActivitate As String = "select max(idActivitate) as IDAct,max(IndexInPArent) as IndexP, max(DataInceput) as DataInc,  max(IDSAlvare) as IDSalv FROM activitate"
        daAct = New OleDb.OleDbDataAdapter(strActivitate, DBUtils.ConnString)


        TabAct = New DataTable


        ' If Fill fails, the message is shown and TabAct stays empty, so the import loop and the
        ' success message are both skipped.
        Try
            daAct.Fill(TabAct)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


        tipes = New Hashtable

        ' An empty Activitate table yields DBNull here, so the counter starts at 1 and the first
        ' added activity gets ID 2, because the counter is incremented before use.
        If TabAct.Rows.Count > 0 AndAlso Not IsDBNull(TabAct.Rows(0).Item("IDAct")) Then
            crtact = CType(TabAct.Rows(0).Item("IDAct"), Integer)
        Else
            crtact = 1
        End If

        Dim cnn As New OleDb.OleDbConnection(DBUtils.ConnString)
        'deschidem baza de date principala pentru a citii ID resursei 

        Dim cmdMaxResursa As New OleDb.OleDbCommand("SELECT MAX(idResursa) FROM Resursa", cnn)
        cnn.Open()
        Try
            ' MAX over an empty table returns DBNull, whose ToString is empty, so it is read as 0.
            ' For example, a maximum of 57 makes 58 the next resource ID; AdaugaResursa advances
            ' this counter by reference.
            Dim maxResursa As String = cmdMaxResursa.ExecuteScalar.ToString
            If maxResursa = String.Empty Then
                maxResursa = "0"
            End If
            crtResurse = CInt(maxResursa) + 1
        Finally
            cnn.Close()
        End Try

        ' INT makes the text index compare numerically, so "10" ranks above "9". Each added
        ' activity increments this value first, which places it after the existing top-level
        ' (codObiect = 0) activities.
        cmdMaxResursa = New OleDb.OleDbCommand("SELECT MAX(INT(indexInParent)) AS indexP FROM activitate WHERE codObiect = 0", cnn)
        cnn.Open()
        Try
            Dim maxIndex As String = cmdMaxResursa.ExecuteScalar.ToString
            If maxIndex = String.Empty Then
                maxIndex = "0"
            End If
            crtresmax = CInt(maxIndex)
        Finally
            cnn.Close()
        End Try

        ' Citim activitatile adaugate din CD (DA|AR|...)
        strActivitate = " SELECT corpDeviz.Denumire, corpDeviz.CantitateCuSpor, corpDeviz.Realizat, corpDeviz.TipCorpDeviz, corpDeviz.Provenienta,  IIf(corpDeviz.Provenienta='A',corpDeviz.CodArticol,corpDeviz.codResursa) AS codArt, Tip,Pozitie  FROM(corpDeviz) GROUP BY corpDeviz.Denumire, corpDeviz.CantitateCuSpor, corpDeviz.Realizat, corpDeviz.TipCorpDeviz, corpDeviz.Provenienta,  IIf(corpDeviz.Provenienta='A',corpDeviz.CodArticol,corpDeviz.codResursa),Tip,Pozitie  HAVING (((corpDeviz.TipCorpDeviz)='Adaugat' or corpDeviz.TipcorpDeviz='Realizat' or corpdeviz.TipcorpDeviz='Renuntat') AND ((corpDeviz.Provenienta)='A' Or (corpDeviz.Provenienta)='D')  AND corpDeviz.Realizat<>0 )"

        ' Report rows come from cnnRE. Only article (A) or D rows with nonzero Realizat are read,
        ' and codArt holds the article code for A rows and the resource code otherwise.
        da = New OleDb.OleDbDataAdapter()
        da.SelectCommand = New OleDb.OleDbCommand(strActivitate, Me.cnnRE)

        Dim DT As DataTable
        DT = New DataTable
        da.Fill(DT)

        '================================================================================
        'ANALIZA RESURSELOR PENTRU A PUTEA APELA CORECT ACTIVITATILE SI RESURSELE LOR
        '================================================================================
        Dim strRes As String = " SELECT * from CorpDeviz  where TipCorpdeviz='Adaugat' and Provenienta='AR' and tip<>0 and CodResursa<>0 and Denumire<>'' "

        ' Added resource rows (Provenienta 'AR') are matched later to added articles by CodArticol
        ' and pozitie.
        Dim daAddRes As New OleDb.OleDbDataAdapter
        daAddRes.SelectCommand = New OleDb.OleDbCommand(strRes, Me.cnnRE)

        Dim AddDt As DataTable
        AddDt = New DataTable
        daAddRes.Fill(AddDt)

        'citim dataset-ul care cuprinde resurse VNU	


        Dim crt As Integer

        Dim crt1 As Integer
        crt = 0
        crt1 = 0
        ' listaCond collects the article codes that occur in two or more Realizat/Renuntat rows.
        ' For those codes the update branch targets CodArt + Pozitie instead of CodArt alone.
        Dim listaCond As New ArrayList

        ' Example: two Realizat rows with CodArt 500. While crt points at either one, crt1 reaches
        ' 2 and 500 is added once. Only Realizat/Renuntat rows are counted, and crt1 is reset for
        ' each outer row.
        Do While crt < DT.Rows.Count

            For Each aDr As DataRow In DT.Rows

                If aDr.Item("TipCorpDeviz").ToString = "Realizat" OrElse aDr.Item("TipCorpDeviz").ToString = "Renuntat" Then
                    If CType(aDr.Item("CodArt"), Integer) = CType(DT.Rows(crt).Item("CodArt"), Integer) Then
                        crt1 = crt1 + 1

                        If crt1 > 1 Then
                            If Not listaCond.Contains(CType(aDr.Item("CodArt"), Integer)) Then
                                listaCond.Add(CType(aDr.Item("CodArt"), Integer))
                                Exit For
                            End If
                        End If

                    End If
                End If
            Next
            crt = crt + 1
            crt1 = 0
        Loop


        If TabAct.Rows.Count > 0 Then


            For Each aDR As DataRow In TabAct.Rows


                'in masura in care am activitati in dataset

                If DT.Rows.Count > 0 Then

                    'pentru toate activitatile pe care trebuie sa le adaugam
                    For Each DR As DataRow In DT.Rows

                        ' The query admits only Adaugat, Realizat and Renuntat, so the Else branch
                        ' handles exactly the Realizat and Renuntat rows.
                        If DR.Item("TipCorpDeviz").ToString = "Adaugat" Then

                            'construiesc simbolul activitatii
                            'fiecare activitate trebuie sa aiba simbol inclusiv cele care sunt adaugate

                            'adaugam o activitate noua
                            crtact = crtact + 1

                            'definim ca PARENT ,indexInParent e un tip sir de caractere
                            crtresmax = crtresmax + 1
                            Dim intDuratZile As Integer = 0
                            Dim intDuratOre As Integer = 0

                            ' Days are the quantity rounded up: 2.3 gives 3, and 4 stays 4.
                            intDuratZile = CInt(Math.Ceiling(CType(DR.Item("CantitateCuSpor"), Decimal)))
                            'datasfarsit 
                            Dim dataSfarsit As Date
                            Dim actnou As New Activitate
                            ' The end date is counted forward from the common start date by
                            ' Activitate's helper, and the working hours are then measured between
                            ' those two dates.
                            dataSfarsit = actnou.SetareDataSfarsit(CType(aDR.Item("datainc"), Date), intDuratZile, "+", False)

                            'calculam durata in ore lucratoare 
                            intDuratOre = actnou.DurataInOreLucratoare(CType(aDR.Item("dataInc"), Date), dataSfarsit)

                            'luam ultimul simbol maxim de activitate:
                            Dim strSimbol As String = String.Empty
                            ' The query is re-run on every added row, so it sees the symbol
                            ' inserted for the previous one. Only symbols without a dot are
                            ' considered.
                            cmdMaxResursa = New OleDb.OleDbCommand("SELECT MAX(INT(simbolActivitate)) AS simbl FROM activitate WHERE INSTR(simbolActivitate,'.')=0 ", cnn)
                            cnn.Open()
                            Dim maximSimbol As String = cmdMaxResursa.ExecuteScalar.ToString
                            cnn.Close()
                            Dim vect() As String
                            ' The INT result contains no dot, so normally one segment is
                            ' incremented, e.g. 41 becomes "42". A dotted value such as "3.7"
                            ' would keep its prefix and become "3.8".
                            vect = maximSimbol.Split(CChar("."))
                            If vect.Length > 0 Then
                                For i = 0 To vect.Length - 1
                                    If i = vect.Length - 1 Then
                                        strSimbol = strSimbol & (CType(vect(i), Integer) + 1).ToString
                                    Else
                                        strSimbol = strSimbol & vect(i) & "."
                                    End If
                                Next
                            End If


                            'VERIFICARE INSERARE ACTIVITATI ADAUGATE
                            '=========================================================
                            Dim cond As String = "codWinDoc = " & DR.Item("CodArt").ToString
                            Dim drAct() As DataRow
                            ' A row whose code already exists in currentDS.Activitate is skipped.
                            ' The counters were already incremented, so that skip leaves gaps in
                            ' the IDs and indexes.
                            drAct = currentDS.Activitate.Select(cond)
                            If drAct.Length = 0 Then
                                ' Denumire is the only "?" placeholder, filled by ComandaQuery.
                                ' The row is saved under IdSalvare 99, as top level, 100%
                                ' complete, 100% added and 0% abandoned, with the symbol written
                                ' as an unquoted number.
                                Dim InsAct As String = "INSERT INTO Activitate (" & _
                                "idActivitate,idSalvare,indexInParent,codWinDoc,Denumire,dataInceput," & _
                                "procentIncheiat, procentRenuntat,procentAdaugat, simbolActivitate,dataSfarsit, durata," & _
                                "codObiect,critica, [note],nrechipe,numeric1,numeric2,numeric3,numeric4,numeric5," & _
                                "text1,text2,text3,text4, text5,data1,data2,data3,data4,data5,durataOre) " & _
                                "VALUES (" & crtact.ToString & ", " & CType(99, String) & "," & _
                                crtresmax.ToString & ", " & DR.Item("CodArt").ToString & ", ?, #" & _
                                PMClase.Utils.DateToString(CType(aDR.Item("DataInc"), Date)) & "#, 100, 0, 100, " & _
                                strSimbol & ", #" & PMClase.Utils.DateToString(dataSfarsit) & "#, " & intDuratZile.ToString & ", " & _
                                "0, no, '', 1, 0, 0, 0, 0, 0, '', '', '', '', '', null, null, null, null, null, " & _
                                intDuratOre.ToString & ")"

                                Me.ComandaQuery(InsAct, DR.Item("Denumire").ToString.Trim)

                                'citim activitatea inserata
                                Dim activ As Activitate
                                ' Mirrors the inserted row in currentDS.Activitate with the same
                                ' ID, so that resources can be attached to it and saved.
                                activ = Activitate.NewActivitate(CInt(crtact.ToString), True, currentDS.Activitate)
                                With activ
                                    .IndexInParent = crtresmax
                                    .IDSalvare = CType(99, Short)
                                    .CodWindoc = CType(CType(DR.Item("CodArt"), Integer), Long)
                                    .Denumire = DR.Item("Denumire").ToString.Trim
                                    .DataInceput = CType(PMClase.Utils.DateToString(CType(aDR.Item("DataInc"), Date)), Date)
                                    .ProcentIncheiat = 100
                                    .procentRenuntat = 0
                                    .ProcentAdaugat = 100
                                    .SimbolActivitate = strSimbol
                                    .DataSfarsit = CType(PMClase.Utils.DateToString(dataSfarsit), Date)
                                    .Durata = intDuratZile
                                    .CodObiect = 0
                                    .Critica = False
                                    .DurataOre = intDuratOre
                                    .Save()

                                    ' Only article rows with Tip 0 receive resources. Tip is
                                    ' compared as text.
                                    If DR.Item("Provenienta").ToString = "A" And DR.Item("Tip").ToString = "0" And DR.Item("TipCorpDeviz").ToString = "Adaugat" Then
                                        'pentru fiecare rand adaugat o activitate trebuie sa exista resurse

                                        Dim myresours As DataRow
                                        For Each myresours In AddDt.Rows

                                            ' Matching on both code and position keeps separate
                                            ' the resources of an article used at several
                                            ' positions.
                                            If DR.Item("CodArt").ToString = myresours.Item("CodArticol").ToString And DR.Item("Pozitie").ToString = myresours.Item("pozitie").ToString Then


                                                ' tipes lives for the whole import, so an identical
                                                ' resource (same type, code and price) is reused by
                                                ' later activities instead of being created again.
                                                ' Saving after each attachment persists the link.
                                                AdaugaResursa(crtResurse, myresours, activ, tipes)
                                                activ.Save()
                                            End If
                                        Next


                                    End If

                                End With

                            End If

                        Else

                            ' 2. Popularea CORP DEVIZ - Modificat=1
                            'citim activitatile modificate in corpDeviz

                            'citim activitati modificate
                            Dim drAct() As DataRow
                            ' Comasate rows whose parinte equals this code are merged children.
                            ' When any exist, the percentage is a weighted sum over them instead
                            ' of a direct ratio.
                            drAct = currentDS.Comasate.Select("parinte = " & DR.Item("CodArt").ToString)

                            Dim CodWindoc As Integer = -1

                            ' Example: CodArt 1200 at Pozitie 3 targets CodWindoc 1203.
                            If listaCond.Contains(CType(DR.Item("CodArt").ToString, Integer)) Then
                                CodWindoc = CType(DR.Item("CodArt").ToString, Integer) + CType(DR.Item("Pozitie").ToString, Integer)
                            Else
                                CodWindoc = CType(DR.Item("CodArt").ToString, Integer)
                            End If


                            If drAct.Length = 0 Then

                                Dim updprocrenunt As String = String.Empty
                                If DR.Item("TipCorpDeviz").ToString = "Realizat" Then
                                    ' Percentage done is Realizat / CantitateCuSpor × 100; 3 of 4
                                    ' gives 75, and a null Realizat counts as 0. This value is not
                                    ' capped, so 5 of 4 writes 125, and CantitateCuSpor must be
                                    ' nonzero or the decimal division throws.
                                    updprocrenunt = " UPDATE Activitate " & " SET   procentincheiat=" & DecimalToString(((CType(IIf(IsDBNull(DR.Item("Realizat")), 0, DR.Item("Realizat")), Decimal) / CType(DR.Item("CantitateCuSpor"), Decimal))) * 100D) & " where CodWindoc=" & CStr(CodWindoc)
                                End If

                                If DR.Item("TipCorpDeviz").ToString = "Renuntat" Then
                                    ' Unlike the completion percentage, abandonment is capped at
                                    ' 100.
                                    Dim Renunt As Decimal = (CType(IIf(IsDBNull(DR.Item("Realizat")), 0, DR.Item("Realizat")), Decimal) / CType(DR.Item("CantitateCuSpor"), Decimal)) * 100D
                                    If Renunt > 100 Then
                                        Renunt = 100
                                    End If
                                    updprocrenunt = " UPDATE Activitate " & " SET   procentrenuntat=" & DecimalToString(Renunt) & " where CodWindoc=" & CStr(CodWindoc)
                                End If
                                ' The UPDATE touches every activity carrying this CodWindoc.
                                ComandaQuery(updprocrenunt)

                            Else

                                ' Example: two children with raport 0.5 each, one at 4 of 4 and
                                ' one at 1 of 2, give 50 + 25 = 75. A child with no matching DT
                                ' row adds nothing, and only the first matching row is used.
                                Dim procentIncheiat As Decimal = 0
                                For Each drComasat As DataRow In drAct
                                    Dim drCorpD() As DataRow = DT.Select("CodArt = " & drComasat.Item("codWindoc").ToString)
                                    If drCorpD.Length > 0 Then
                                        procentIncheiat = procentIncheiat + ((CType(IIf(IsDBNull(drCorpD(0).Item("Realizat")), 0, CType(drCorpD(0).Item("Realizat"), Decimal)), Decimal) / CType(drCorpD(0).Item("CantitateCuSpor"), Decimal)) * 100 * CType(drComasat.Item("raport"), Decimal))
                                    End If
                                Next

                                Dim updprocrenunt As String = String.Empty
                                If DR.Item("TipCorpDeviz").ToString = "Realizat" Then
                                    updprocrenunt = " UPDATE Activitate " & " SET   procentincheiat=" & DecimalToString(procentIncheiat) & " where CodWindoc=" & CStr(CodWindoc)
                                End If

                                ' The same weighted sum is written as the abandonment percentage,
                                ' without the 100 cap used above.
                                If DR.Item("TipCorpDeviz").ToString = "Renuntat" Then
                                    updprocrenunt = " UPDATE Activitate " & " SET   procentrenuntat=" & DecimalToString(procentIncheiat) & " where CodWindoc=" & CStr(CodWindoc)
                                End If

                                ComandaQuery(updprocrenunt)

                            End If


                        End If

                    Next

                End If

            Next

            ' ComandaQuery only displays its errors, so this message still appears after a failed
            ' insert or update.
            MessageBox.Show("Importul raportului de executie s-a incheiat cu succes !", "", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub
    ''' <summary>
    ''' Creates or reuses a resource for one added-resource row and links it to act. idRes advances
    ''' only when a new resource is saved. resAdaugate maps a key to the first Resursa created for
    ''' it.
    ''' </summary>
    Private Sub AdaugaResursa(ByRef idRes As Integer, ByRef dr As DataRow, ByRef act As Activitate, ByRef resAdaugate As Hashtable)
        'definim,creem si setam legaturile resursei cu activitatea
        Dim resNoua As Resursa = Resursa.NewResursa(idRes, True, Me.PmDataSet.Resursa)
        With resNoua
            .Denumire = dr.Item("Denumire").ToString
            .UM = dr.Item("UM").ToString
            Try
                ' Price is the sum of the four unit-price components. A null or non-numeric
                ' component makes CDbl throw, and the price falls back to 0.
                .Pret = CDec((CDbl(dr.Item("PretUnitarMaterialeMonedaLucru")) + _
                CDbl(dr.Item("PretUnitarManoperaMonedaLucru")) + _
                CDbl(dr.Item("PretUnitarUtilajMonedaLucru")) + _
                CDbl(dr.Item("PretUnitarTransportMonedaLucru"))))
            Catch
                .Pret = 0
            End Try

            .CodWindoc = CInt(dr.Item("codResursa"))
            .Tip = CType(dr.Item("TipCorectat"), TipResursa)
            .IDSalvare = 99
            ' Deduplication key: the type, the resource code and the price joined with '|'.
            ' For example, Tip 2, code 145 and price 12.50 give "2|145|" followed by the price.
            Dim key As String = CStr(CInt(.Tip)) & "|" & CStr(.CodWindoc) & "|" & CStr(.Pret)
            ' First occurrence: save, remember it under the key, and advance idRes so the next
            ' NewResursa gets a fresh ID. It is then attached with its quantity, and type, UM and
            ' name are copied onto the link.
            If Not resAdaugate.Contains(key) Then
                .Save()
                resAdaugate.Add(key, resNoua)
                idRes += 1
                act.Resurse.Ataseaza(.IDResursa, CType(dr.Item("CantitateCuSpor"), Decimal))

                act.Resurse(.IDResursa, True).TipResursa = .Tip
                act.Resurse(.IDResursa, True).UM = .UM
                act.Resurse(.IDResursa, True).Denumire = .Denumire
            Else
                ' Reuses the resource already created. If this activity is already linked to it,
                ' the quantities add, e.g. 2 + 3 gives 5; otherwise a new link is made, copying
                ' only type and UM.
                resNoua = CType(resAdaugate.Item(key), Resursa)
                If act.Resurse.Contains(resNoua.IDResursa) Then
                    act.Resurse(resNoua.IDResursa, True).Cantitate += CDec(dr.Item("CantitateCuSpor"))
                Else
                    act.Resurse.Ataseaza(resNoua.IDResursa, CType(dr.Item("CantitateCuSpor"), Decimal))

                    act.Resurse(resNoua.IDResursa, True).TipResursa = resNoua.Tip
                    act.Resurse(resNoua.IDResursa, True).UM = resNoua.UM
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Returns the highest Index2 as text, or an empty string when TabIndexActiv is empty, since
    ''' MAX then yields DBNull.
    ''' </summary>
    Public Function maxActivNoi() As String

        Dim rac As New OleDb.OleDbConnection(DBUtils.ConnString)
        Dim max1 As String = "SELECT max(Index2) as ID1 from TabIndexActiv"
        Dim c As New OleDb.OleDbCommand(max1, rac)
        Dim d As String
        rac.Open()

        d = c.ExecuteScalar.ToString()
        rac.Close()
        Return d
    End Function
    ''' <summary>
    ''' Reads the Import value from the first proiect row of the database at str01 and returns it
    ''' unconverted, as ExecuteScalar gives it.
    ''' </summary>
    Public Function ImportRE01(ByVal str01 As String) As Object

        Dim rac As New OleDb.OleDbConnection(str01)

        Dim comandaSelect As String = "select Import from proiect "


        Dim c As New OleDb.OleDbCommand(comandaSelect, rac)


        Dim d As Object
        rac.Open()

        d = c.ExecuteScalar
        rac.Close()

        Return d
    End Function

    ''' <summary>
    ''' Sets Import to '1' on every Proiect row of the given database, the same column that
    ''' ImportRE01 reads.
    ''' </summary>
    Private Sub ImportRE1(ByVal strRE1 As String)
        Dim comandaUpdate As String = "Update Proiect set Import='1'"

        Dim cnn As New OleDb.OleDbConnection(strRE1)

        cnn.Open()
        Dim com As New OleDb.OleDbCommand(comandaUpdate, cnn)
        com.ExecuteNonQuery()
        cnn.Close()


    End Sub

    ''' <summary>
    ''' OleDb binds "?" placeholders by position, so valori must follow the placeholder order. Only
    ''' an OleDbException is caught and shown, after which the caller carries on. The connection is
    ''' closed in every case.
    ''' </summary>
    Private Sub ComandaQuery(ByVal textComanda As String, ByVal ParamArray valori() As Object)
        Dim conn As New OleDb.OleDbConnection(DBUtils.ConnString)
        Try
            conn.Open()
            Dim cmd As New OleDb.OleDbCommand(textComanda, conn)
            For Each valoare As Object In valori
                cmd.Parameters.AddWithValue("?", valoare)
            Next
            cmd.ExecuteNonQuery()
        Catch oleDbex As OleDb.OleDbException
            MessageBox.Show(oleDbex.Message & "frmActivitati:4966")
        Finally
            conn.Close()
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Reloads the chart; the first argument is True when a resource type is chosen in cmbTipRes.
    ''' </summary>
    Private Sub btn_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnLeft.MouseUp, btnRight.MouseUp
        ReincarcareChart(cmbTipRes.SelectedIndex >= 0, True, False)
    End Sub
    Sub tsbComRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbComRes.Click

    End Sub


    ''' <summary>
    ''' Resolves idActivitate from the focused row's bound item through the currency manager and
    ''' loads that activity under saving 99. It is passed as the reference activity; with no focused
    ''' cell, Nothing is passed instead.
    ''' </summary>
    Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If Not celula Is Nothing Then
            Dim idx As Object = celula.Node.ListItemWhenDataBound
            Dim id As Integer = CInt(celula.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(idx))
            Dim activ As Activitate = Activitate.GetActivitate(id, True, PmDataSet.Activitate, True, False, 99)
            AdaugaActivitateDeBaza(False, activ, False)
        Else
            AdaugaActivitateDeBaza(False, Nothing, False)
        End If
    End Sub
    ''' <summary>
    ''' Makes the grid follow the chart: selecting a time item focuses its row's first cell, stores
    ''' that cell in celula, and selects every cell in the row.
    ''' </summary>
    Private Sub Gantt1_OnTimeItem_SelectionChanged(ByVal aGantt As PlexityHide.GTP.Gantt, ByVal e As PlexityHide.GTP.TimeItemEventArgs) Handles Gantt1.OnTimeItem_SelectionChanged
        If e.TimeItem.Selected Then
            Gantt1.Grid.GridStructure.ClearSelections()
            Gantt1.Grid.GridStructure.FocusedCell = e.TimeItem.GanttRow.GridNode.GetCell(0)
            celula = Gantt1.Grid.GridStructure.FocusedCell
            For i As Integer = 0 To Gantt1.Grid.GridStructure.Columns.Count - 1
                Gantt1.Grid.GridStructure.FocusedCell.Node.GetCell(i).Selected = True
            Next
        End If
    End Sub

    ''' <summary>
    ''' Recalculates the whole schedule. It builds the working-day string and passes it to
    ''' frmProprietatiProiect, then runs that form's background worker behind a modal progress
    ''' dialog. Buttons and menus are disabled first.
    ''' </summary>
    Public Sub EliminareDecalajeTotal()
        'pentru a lucra cu zile lucratoare trebuie sa aflam zilele care se lucreaza pentru a ne calcula datele sfarsit
        Dim sir As String = "1-8-2-8-3-8-4-8-5-8"
        Dim pp As frmProprietatiProiect
        If Not IsDBNull(currentDS.Proiect(0).Item("zileLucratoare")) Then
            sir = CStr(currentDS.Proiect(0).Item("zileLucratoare"))
        End If

        ' A string with no dash is expanded day by day with the standard hours. For example, "135"
        ' with 8 becomes "1-8-3-8-5-8", and the trailing dash is removed below.
        If Not sir.Contains("-") Then
            Dim sir2 As String = String.Empty
            For j As Integer = 0 To sir.Length - 1
                sir2 = sir2 & sir.Chars(j) & "-"
                sir2 = sir2 & PmDataSet.Tables("Proiect").Rows(0).Item("numarOreStandard").ToString & "-"
            Next j
            If sir2.Chars(sir2.Length - 1).Equals(CChar("-")) Then
                sir2 = sir2.Remove(sir2.Length - 1)
            End If
            sir = sir2
        End If

        ' The properties form is never shown; only its background worker is used.
        pp = New frmProprietatiProiect(currentDS, Me, sir, False)
        main.StareButoane(False)
        main.StareMeniuri(False)

        prog = New frmProgres(pp.bgwProgres, True)
        prog.pbProgres.Value = 0
        ' Mode DI starts the worker with 0 and the project start date; any other mode starts it
        ' with 1 and the end date.
        If currentDS.Proiect(0).tinContDIDS.Equals("DI") Then
            Dim listaStare As New ArrayList
            listaStare.Add(0)

            listaStare.Add(currentDS.Proiect(0).dataInceput)
            pp.bgwProgres.RunWorkerAsync(listaStare)
        Else
            Dim listastare As New ArrayList
            listastare.Add(1)
            listastare.Add(currentDS.Proiect(0).dataSfarsit)
            pp.bgwProgres.RunWorkerAsync(listastare)
        End If

        ' The dialog is modal, so this call returns only after the progress window closes.
        prog.ShowDialog()

    End Sub


    ReadOnly Property Principal() As frmPrincipal
        Get
            Return main
        End Get
    End Property

    Public Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRegrupare2.Click
        EliminareDecalajeTotal()
    End Sub

    Private Sub tsmiColoane_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiColoane.Click

    End Sub

    ''' <summary>
    ''' Expands the first selected node, focuses its first time item, and records the cell in celula
    ''' for the delete and add handlers.
    ''' </summary>
    Private Sub Gantt1_OnGridKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Gantt1.OnGridKeyDown
        If Gantt1.Grid.GridStructure.SelectedCells.Count > 0 Then
            Dim activCel As PlexityHide.GTP.Cell = CType(Gantt1.Grid.GridStructure.SelectedCells.Item(0), PlexityHide.GTP.Cell)
            If Not activCel Is Nothing Then
                activCel.GridNode.Expand(True, False)
                Dim gr As GanttRow = Gantt.GanttRowFromGridNode(activCel.Node)
                If Not gr Is Nothing Then
                    Gantt1.FocusedTimeItem = gr.Layers(0).Item(0)
                End If
            End If
            celula = activCel

        End If
        ' Ctrl key combinations are consumed so the grid does not act on them.
        If e.Control Then
            e.Handled = True
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Deletion runs only when a cell has been focused.
    ''' </summary>
    Public Sub tsbStergAct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbStergAct.Click
        If Not celula Is Nothing Then
            StergeActivitate()
        End If

    End Sub

    Private Sub tsmiMutaSus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiMutaSus.Click
        MutaSus()
    End Sub

    Private Sub tsmiMutaJos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiMutaJos.Click
        MutaJos()
    End Sub


    Private Sub tsmiComasare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiComasare.Click
        Comasare()
    End Sub
    Private Sub tsmiElimin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiElimin.Click
        EliminareDecalajePredecesor()
    End Sub

    ''' <summary>
    ''' Remembers the selected cell's text in ultimaValoare and focuses its time item. Any
    ''' exception, such as a row with no time item, is ignored and focus is left unchanged.
    ''' </summary>
    Private Sub Gantt1_OnGridCellSelectChanged(ByVal cell As PlexityHide.GTP.Cell, ByVal cellSelectChanged As PlexityHide.GTP.CellSelectChangedEventArgs) Handles Gantt1.OnGridCellSelectChanged
        Try
            Dim grs As GanttRow = Gantt.GanttRowFromGridNode(cell.Node)
            Dim ti As TimeItem = grs.Layers.Item(0).Item(0)
            If cell.Selected Then
                ultimaValoare = cell.Content.Value.ToString
                Gantt1.FocusedTimeItem = ti
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Gantt1_OnGridCustomCellEndEdit(ByVal aGrid As PlexityHide.GTP.Grid, ByVal e As PlexityHide.GTP.CustomCellEventArgs) Handles Gantt1.OnGridCustomCellEndEdit
    End Sub

End Class
