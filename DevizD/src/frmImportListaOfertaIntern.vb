' Imports a supplier offer list from the caller's DataSet into the MaterialOferta,
' PretMaterialOferta, Parteneri and Link_MaterialOferta_CPSA tables. All writes happen inside one
' SQL transaction, run on the BackgroundWorker bgw. Loading the form starts a run that does three
' things: it creates partners and materials for rows that have no CodPartener, it adds prices to
' existing materials that match on partner, name and unit, and it inserts the remaining rows as
' new materials. The OK button starts a run that only does that last insert. Rows are paired in
' the two grids through CodMaterialAlocat and CodMaterialExcel. Option Compare Text makes the =
' and <> string tests here, such as the check for "NEW", ignore case.
Option Compare Text
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale

Public Class frmImportListaOfertaIntern
    ''' <summary>
    ''' The caller's DataSet itself, replaced in New; table 0 holds the rows to import, and rows
    ''' deleted here are deleted from the caller's object.
    ''' </summary>
    Dim _dataset As New DataSet
    ''' <summary>
    ''' Holds one table, "Resurse", filled from MaterialOferta for the partners being imported; rows
    ''' are paired with table 0 rows through CodMaterialExcel.
    ''' </summary>
    Dim datasetBaza As New DataSet
    Dim IncarcaResurse As Boolean = False
    ''' <summary>
    ''' True for the run started by Load, False for the run started by OK; it selects which steps
    ''' DoWork performs.
    ''' </summary>
    Dim laLoad As Boolean = False
    ''' <summary>
    ''' One connection per form, opened at the start of each run and closed in its Finally block.
    ''' </summary>
    Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
    Dim tran As SqlTransaction
    Dim cmd As SqlCommand
    ''' <summary>
    ''' Fetched once through getCodMAX and written back with setCodMAX after a commit. Every new
    ''' code is requested with this value and this value plus 10000000 as the last two arguments.
    ''' </summary>
    Dim _CodUnicHasp As ULong = 0
    Private _controlSelectat As Control
    'variabila in care voi tine codul unic pe baza caruia voi calcula coduri pentru lucrare general / materiale si manopera generale sub tab-ul baza
    Private Property controlSelectat() As Control
        Get
            Return _controlSelectat
        End Get
        Set(ByVal value As Control)
            _controlSelectat = value
        End Set
    End Property

    Private Sub mysetup()
    End Sub
    'aceasta proceduraseteaza datasetul cu structura tabelelor  tabelar sigur voi avea nevoie 

    Private Sub setariTabelDatasetBaza()

        ' The caller's table 0 must exist and must not already have a ProcentMax column, since
        ' adding a duplicate column name throws.
        _dataset.Tables(0).Columns.Add("ProcentMax", Type.GetType("System.String"))


        ' Fill later adds any further columns returned by SELECT * to this table, so only the
        ' columns used before the load are declared here.
        datasetBaza.Tables.Add("Resurse")
        datasetBaza.Tables(0).Columns.Add("codEx", Type.GetType("System.String"))
        datasetBaza.Tables(0).Columns.Add("codMaterialOferta", Type.GetType("System.Int64"))
        datasetBaza.Tables(0).Columns.Add("codPartener", Type.GetType("System.Int64"))
        datasetBaza.Tables(0).Columns.Add("Denumire", Type.GetType("System.String"))
        datasetBaza.Tables(0).Columns.Add("UM", Type.GetType("System.String"))
        datasetBaza.Tables(0).Columns.Add("Categorie", Type.GetType("System.String"))
        datasetBaza.Tables(0).Columns.Add("ProcentAsemanare", Type.GetType("System.Int64"))

    End Sub


    ''' <summary>
    ''' Only the reference is kept, so every change and deletion below lands in the DataSet the
    ''' caller passed. The table setup must run before the form loads, because Load starts the
    ''' worker at once.
    ''' </summary>
    Public Sub New(ByRef datasetul As DataSet)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _dataset = datasetul
        'trebuie sa fac setarile dataseturilor
        setariTabelDatasetBaza()
        mysetup()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. A Load run first handles rows with no partner, then adds prices
    ''' to matched materials, then inserts what is left. An OK run does only the final insert. A
    ''' commit happens only when no cancellation is pending; the Catch rolls back and rethrows so
    ''' RunWorkerCompleted sees e.Error.
    ''' </summary>
    Private Sub bgw_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgw.DoWork
        Try
            Dim gw As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
            Dim codLucrare, codDeviz As Long
            Dim g As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance()
            Dim sqlCmd As String = ""


            cnn.Open()
            ' Every statement in this run carries tran, so the whole import is committed or rolled
            ' back as one unit.
            tran = cnn.BeginTransaction()
            Dim i As Integer = 1
            If IncarcaResurse Then
                ' In this mode nothing is written; only a progress step of 10 is reported before
                ' the commit.
                bgw.ReportProgress(i * 10)
            Else
                If laLoad = True Then

                    Dim r As Integer = _dataset.Tables(0).Select("CodPartener is NULL").Length
                    ' Controls belong to the UI thread, so the progress bar maximum is set through
                    ' Invoke. ProgressChanged later steps the bar once per report.
                    Me.Invoke(New MethodInvoker(Sub() tssBaraProgres.Maximum = r))
                    Dim scor As Single
                    Dim hashtableParteneri As New Hashtable

                    If _CodUnicHasp = 0 Then _CodUnicHasp = g.getCodMAX(New Byte() {}, True)
                    ' Select returns an array, so deleting rx inside the loop does not disturb the
                    ' iteration.
                    For Each rx As DataRow In _dataset.Tables(0).Select("CodPartener is NULL")
                        If bgw.CancellationPending Then
                            e.Cancel = True
                            Exit For
                        End If


                        '1.a>>>>>MATERIAL===TABELELE  MATERIALE(codMaterial, denumire, um)-> PRETIURI_MATERIALE 

                        '1.a.1 - verific partenerul

                        If hashtableParteneri.Keys.Count = 0 Then

                            Dim cod As String

                            ' The first row of each supplier name inserts a Parteneri row and
                            ' caches "code||name" under that name. Later rows with the same name
                            ' reuse that code without another insert.
                            codLucrare = Optim.getLongValue(utilDB.getCodHasp_DataConstruct("Parteneri", "codPartener", cnn, tran, _CodUnicHasp, _CodUnicHasp + 10000000))

                            sqlCmd = "INSERT INTO Parteneri(Atribute, codPartener, Denumire, Localitate) Values('F'," & codLucrare & ",
                                           '" & utilDB.OptimizareStrForSql(rx("Furnizor").ToString, True) & "', 'necunoscut')"

                            utilDB.executeNonQuery(sqlCmd, cnn, tran)
                            Dim sir As String = codLucrare.ToString() & "||" & rx("Furnizor").ToString

                            hashtableParteneri.Add(rx("Furnizor").ToString, sir)
                        Else
                            If Not hashtableParteneri.ContainsKey(rx("Furnizor").ToString) Then
                                Dim cod As String
                                codLucrare = Optim.getLongValue(utilDB.getCodHasp_DataConstruct("Parteneri", "codPartener", cnn, tran, _CodUnicHasp, _CodUnicHasp + 10000000))
                                sqlCmd = "INSERT INTO Parteneri(Atribute,codPartener, Denumire, Localitate) Values('F'," & codLucrare & ",
                                           '" & utilDB.OptimizareStrForSql(rx("Furnizor").ToString, True) & "', 'necunoscut')"
                                utilDB.executeNonQuery(sqlCmd, cnn, tran)
                                Dim sir As String = codLucrare.ToString() & "||" & rx("Furnizor").ToString

                                hashtableParteneri.Add(rx("Furnizor").ToString, sir)
                            Else
                                ' For a cached value "15||Supplier", splitting on '|' gives "15",
                                ' "", "Supplier", so index 0 yields the partner code 15.
                                codLucrare = Optim.getLongValue(hashtableParteneri(rx("Furnizor").ToString).ToString.Split("|"c)(0))
                            End If
                        End If

                        'TABELUL MATERIALOFERTA
                        Dim codMaterialOferta As Long
                        ' The new material gets a fresh code, and the same code, as text, is also
                        ' stored as codEx.
                        codMaterialOferta = Optim.getLongValue(utilDB.getCodHasp_DataConstruct("MaterialOferta", "codMaterialOferta", cnn, tran, _CodUnicHasp, _CodUnicHasp + 10000000))

                        sqlCmd = "INSERT INTO MaterialOferta (codEx, codMaterialOferta, codPartener, Denumire, UM, Categorie) VALUES(
       '" & utilDB.OptimizareStrForSql(codMaterialOferta.ToString, True) & "', " & codMaterialOferta & ", " & codLucrare & "
       , '" & utilDB.OptimizareStrForSql(rx("Material").ToString, True) & "','" & utilDB.OptimizareStrForSql(rx("UM").ToString, True) & "','" & utilDB.OptimizareStrForSql(rx("Categorie").ToString, True) & "')"
                        utilDB.executeNonQuery(sqlCmd, cnn, tran)

                        '---------------------------------------------------------------

                        '3.a.2 TABELUL PRETIMATERIALOFERTA VOI SALVA PRETUL OFERTA(PRETUL SI MONEDA DIN EXCEL + pretul din GRID
                        Dim codPretMaterial As Long
                        Dim IndexPretReferinta As Long
                        Dim dataMax As Date
                        codPretMaterial = Optim.getLongValue(utilDB.getCodHasp_DataConstruct("PretMaterialOferta", "codPretMaterialOferta", cnn, tran, _CodUnicHasp, _CodUnicHasp + 10000000))
                        ' The reference index comes from a database function called with today's
                        ' date, and each price row is stamped with that date.
                        IndexPretReferinta = Optim.getLongValue(utilDB.executeScalar("SELECT dbo.getPrefixDataIndiceCAEN(" & Optim.DataInString(Now.Date) & ")"))
                        sqlCmd = "INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, IndexPretReferinta, Moneda, Pret, DataMax) VALUES (
           " & codMaterialOferta & ", " & codPretMaterial & ", " & Optim.DataInString(Now.Date) & ", " & IndexPretReferinta & "
           ,'" & utilDB.OptimizareStrForSql(rx("Moneda").ToString, True) & "'," & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(rx("Pret"))) & ", " & Optim.DataInString(Optim.getDateValue(rx("DataMax"))) & ")"
                        utilDB.executeNonQuery(sqlCmd, cnn, tran)
                        ' If the CAEN link insert throws for any reason, the link is written again
                        ' with codCAEN 0, so each new material gets one link row.
                        Try
                            sqlCmd = "INSERT INTO Link_MaterialOferta_CPSA (codCAEN, codCPSA, codMaterialOferta) VALUES (" & Optim.getLongValue(rx("CAEN")) & ",0," & codMaterialOferta & ")"
                            utilDB.executeNonQuery(sqlCmd, cnn, tran)
                        Catch ex As Exception
                            sqlCmd = "INSERT INTO Link_MaterialOferta_CPSA (codCAEN, codCPSA, codMaterialOferta) VALUES (0,0," & codMaterialOferta & ")"
                            utilDB.executeNonQuery(sqlCmd, cnn, tran)
                        End Try
                        '------------------------------------------------------------------------------------------------

                        i = i + 1
                        ' i starts at 1 and is incremented before the report, so with r = 4 the
                        ' first row reports 2/4, which is 50.
                        bgw.ReportProgress(getProcent(i / r))
                        ' Marks the imported row Deleted; RunWorkerCompleted's AcceptChanges
                        ' removes it from the caller's table.
                        rx.Delete()
                    Next
                    ' Rows that already carry a partner code go to the matching step; when there
                    ' are none, this run ends here.
                    Dim mml As Integer = _dataset.Tables(0).Select("CodPartener is NOT NULL").Length
                    If mml = 0 Then
                        ' Exiting without a commit leaves the transaction open, and closing the
                        ' connection in Finally rolls it back.
                        If bgw.CancellationPending Then e.Cancel = True : Exit Sub
                        tran.Commit()
                        If _CodUnicHasp <> 0 Then g.setCodMAX(_CodUnicHasp)
                        Exit Sub

                    End If

                    Dim hashtableResurse As New Hashtable
                    i = 1


                    Dim sirCodResurse As String = ""
                    For Each rx As DataRow In _dataset.Tables(0).Select("CodPartener is NOT NULL")
                        Dim codPartenerRand As String = Optim.getLongValue(rx("CodPartener")).ToString
                        ' Appending "," lets the test match whole codes only. Codes 5, 12, 5 build
                        ' ", 5, 12", and Remove(0, 2) then turns that into "5, 12".
                        If Not (sirCodResurse & ",").Contains(", " & codPartenerRand & ",") Then
                            sirCodResurse = sirCodResurse & ", " & codPartenerRand
                        End If
                    Next
                    If sirCodResurse <> "" Then
                        sirCodResurse = sirCodResurse.Remove(0, 2)
                    End If

                    ' Clearing first keeps rows from an earlier run out of the matching.
                    datasetBaza.Clear()
                    sqlCmd = "SELECT * FROM MaterialOferta WHERE codPartener IN (" & sirCodResurse & ")"


                    Dim cmd As New SqlCommand
                    ' The connection has an open transaction, so the command must carry it. This
                    ' also lets the query see the materials inserted earlier in this run.
                    cmd.Transaction = tran
                    cmd.CommandText = sqlCmd
                    cmd.Connection = cnn
                    cmd.CommandTimeout = cnn.ConnectionTimeout
                    Dim daxl As SqlDataAdapter
                    daxl = Nothing
                    daxl = New SqlDataAdapter(cmd)
                    daxl.Fill(datasetBaza.Tables(0))


                    Dim procentMaximAsemanare As Decimal = 0
                    For Each rx As DataRow In _dataset.Tables(0).Select("CodPartener is NOT NULL")
                        Dim val As Long = 0
                        If bgw.CancellationPending Then Exit For
                        ' A material matches when it has the same partner, name and unit. Each
                        ' match gets a new price row and takes the row's Categorie.
                        For Each rDataBaza As DataRow In datasetBaza.Tables(0).Select("codPartener=" & rx("CodPartener").ToString & " AND Denumire='" & utilDB.OptimizareStrForSql(rx("Material").ToString, True) & "' AND UM='" & utilDB.OptimizareStrForSql(rx("UM").ToString, True) & "'")
                            '--------------------------------------------------------------------------------------
                            Dim codPretMaterial As Long
                            Dim IndexPretReferinta As Long
                            Dim dataMax As Date
                            codPretMaterial = Optim.getLongValue(utilDB.getCodHasp_DataConstruct("PretMaterialOferta", "codPretMaterialOferta", cnn, tran, _CodUnicHasp, _CodUnicHasp + 10000000))
                            IndexPretReferinta = Optim.getLongValue(utilDB.executeScalar("SELECT dbo.getPrefixDataIndiceCAEN(" & Optim.DataInString(Now.Date) & ")"))
                            Dim pretumm As Decimal = 0
                            ' When the units differ ignoring case, a dialog asks for a factor, and
                            ' the stored price is the factor times the row's price; a factor of
                            ' 1000 and a price of 2.5 store 2500.
                            If rx("UM").ToString.ToLower <> rDataBaza("UM").ToString.ToLower Then
                                Dim um1 As String
                                Dim um2 As String
                                um1 = rx("UM").ToString
                                um2 = rDataBaza("UM").ToString
                                MessageBox.Show("Atentie UM diferit")
                                Dim frmAplic As New fmrAplicaConversieIntern(um1, um2)
                                If frmAplic.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                    pretumm = frmAplic.Valoare * Optim.getDecimalValue(rx("Pret"))
                                Else



                                    MessageBox.Show("Ati oprit procesul de conversie aplicatia nu mai poate continua")
                                    ' Stopping the conversion cancels the whole run without a
                                    ' commit, so nothing from this run is saved.
                                    e.Cancel = True
                                    Exit Sub
                                End If
                            Else
                                pretumm = Optim.getDecimalValue(rx("Pret"))
                            End If



                            sqlCmd = "INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, IndexPretReferinta, Moneda, Pret, DataMax) VALUES (
           " & Optim.getLongValue(rDataBaza("codMaterialOferta")) & ", " & codPretMaterial & ", " & Optim.DataInString(Now.Date) & ", " & IndexPretReferinta & "
           ,'" & utilDB.OptimizareStrForSql(rx("Moneda").ToString, True) & "'," & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(pretumm)) & ", " & Optim.DataInString(Optim.getDateValue(rx("DataMax"))) & ")"
                            utilDB.executeNonQuery(sqlCmd, cnn, tran)
                            sqlCmd = "UPDATE MaterialOferta SET Categorie='" & utilDB.OptimizareStrForSql(rx("Categorie").ToString, True) & "' WHERE codMaterialOferta=" & Optim.getLongValue(rDataBaza("codMaterialOferta"))
                            utilDB.executeNonQuery(sqlCmd, cnn, tran)
                            ' Flags that at least one existing material took this row's price, so
                            ' the row counts as imported.
                            val = 100
                            '--------------------------------------------------------------------------------------
                            rDataBaza.Delete()
                        Next
                        If val = 100 Then
                            rx.Delete()
                        End If

                        i = i + 1

                        ' This count restarts at 1 and is measured against mml, the number of rows
                        ' with a partner.
                        bgw.ReportProgress(getProcent(i / mml))

                    Next

                End If

                ' When the column is created here its values are null and ToString gives "", so
                ' those rows all take the insert branch below.
                If Not _dataset.Tables(0).Columns.Contains("CodMaterialAlocat") Then
                    _dataset.Tables(0).Columns.Add("CodMaterialAlocat", System.Type.GetType("System.String"))
                End If
                If Not datasetBaza.Tables(0).Columns.Contains("CodMaterialExcel") Then
                    datasetBaza.Tables(0).Columns.Add("CodMaterialExcel", System.Type.GetType("System.String"))
                End If
                ' Removes the rows deleted so far and leaves the rest Unchanged. Reading a field
                ' of a Deleted row throws, and Delete on an Unchanged row only marks it, so the
                ' For Each over Rows below can delete rows as it goes.
                _dataset.AcceptChanges()
                Dim m As Integer = _dataset.Tables(0).Rows.Count
                i = 1


                For Each rx As DataRow In _dataset.Tables(0).Rows
                    If bgw.CancellationPending Then Exit For
                    i = i + 1
                    '2>>> OPERATII LA TABELUL MATERIALELE FACUT IMPORT BAZA NEESTE RELATIONAT CU ALTE TABELE MATERIAL SI MATERIAL ALOCAT SI SETARI CALCUL COST PREDEVIZ 

                    If rx("CodMaterialAlocat").ToString = "NEW" Or rx("CodMaterialAlocat").ToString = "" Then

                        '1.2.b.1 insert material - codul materialului si denumirea , em material iar restul raman asa
                        'urmeaza sa fac insert pentru ca e mateial nu avem in baza 
                        '1.2.b.2. insert PretMaterial

                        Dim codMaterialOferta As Long
                        ' Only rows marked NEW or left unpaired are inserted; rows paired with an
                        ' existing material are just deleted below.
                        codMaterialOferta = Optim.getLongValue(utilDB.getCodHasp_DataConstruct("MaterialOferta", "codMaterialOferta", cnn, tran, _CodUnicHasp, _CodUnicHasp + 10000000))

                        sqlCmd = "INSERT INTO MaterialOferta (codEx, codMaterialOferta, codPartener, Denumire, UM, Categorie) VALUES(
       '" & utilDB.OptimizareStrForSql(codMaterialOferta.ToString, True) & "', " & codMaterialOferta & ", " & Optim.getLongValue(rx("codPartener")) & "
       , '" & utilDB.OptimizareStrForSql(rx("Material").ToString, True) & "','" & utilDB.OptimizareStrForSql(rx("UM").ToString, True) & "','" & utilDB.OptimizareStrForSql(rx("Categorie").ToString, True) & "')"
                        utilDB.executeNonQuery(sqlCmd, cnn, tran)

                        '---------------------------------------------------------------

                        '3.a.2 TABELUL PRETIMATERIALOFERTA VOI SALVA PRETUL OFERTA(PRETUL SI MONEDA DIN EXCEL + pretul din GRID
                        Dim codPretMaterial As Long
                        Dim IndexPretReferinta As Long
                        Dim dataMax As Date
                        codPretMaterial = Optim.getLongValue(utilDB.getCodHasp_DataConstruct("PretMaterialOferta", "codPretMaterialOferta", cnn, tran, _CodUnicHasp, _CodUnicHasp + 10000000))
                        IndexPretReferinta = Optim.getLongValue(utilDB.executeScalar("SELECT dbo.getPrefixDataIndiceCAEN(" & Optim.DataInString(Now.Date) & ")"))
                        sqlCmd = "INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, IndexPretReferinta, Moneda, Pret, DataMax) VALUES (
           " & codMaterialOferta & ", " & codPretMaterial & ", " & Optim.DataInString(Now.Date) & ", " & IndexPretReferinta & "
           ,'" & utilDB.OptimizareStrForSql(rx("Moneda").ToString, True) & "'," & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(rx("Pret"))) & ", " & Optim.DataInString(Optim.getDateValue(rx("DataMax"))) & ")"
                        utilDB.executeNonQuery(sqlCmd, cnn, tran)
                        Try
                            sqlCmd = "INSERT INTO Link_MaterialOferta_CPSA (codCAEN, codCPSA, codMaterialOferta) VALUES (" & Optim.getLongValue(rx("CAEN")) & ",0," & codMaterialOferta & ")"
                            utilDB.executeNonQuery(sqlCmd, cnn, tran)
                        Catch ex As Exception
                            sqlCmd = "INSERT INTO Link_MaterialOferta_CPSA (codCAEN, codCPSA, codMaterialOferta) VALUES (0,0," & codMaterialOferta & ")"
                            utilDB.executeNonQuery(sqlCmd, cnn, tran)
                        End Try
                        '------------------------------------------------------------------------------------------------

                    End If
                    bgw.ReportProgress(getProcent(i / m))
                    ' Every row visited is deleted, inserted or not, so the caller's table keeps
                    ' only rows left unvisited by a cancel.
                    rx.Delete()

                Next

            End If
            ' A cancel requested while the last loop ran still stops the commit here.
            If bgw.CancellationPending Then e.Cancel = True : Exit Sub
            tran.Commit()
            ' Stores the code counter only after a successful commit, so a failed run never saves
            ' it.
            If _CodUnicHasp <> 0 Then g.setCodMAX(_CodUnicHasp)
            Exit Sub
        Catch ex As Exception
            MessageBox.Show("Eroare la import mesaj eroare:" & vbCrLf & ex.Message)
            Try
                ' The rollback is wrapped because it can itself throw, and the original exception
                ' must still be rethrown.
                tran.Rollback()
            Catch

            End Try
            ' Rethrowing hands the exception to RunWorkerCompleted as e.Error, which then closes
            ' the form with Cancel.
            Throw

        Finally
            cnn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Turns a fraction into a percentage: 0.5 gives 50. A fraction of 0 or less returns 0 through
    ''' Exit Function.
    ''' </summary>
    Private Function getProcent(ByVal scor As Single) As Integer
        Dim procentaj As Integer = 0
        If scor <= 0 Then
            Exit Function
        End If
        procentaj = Optim.getIntegerValue(scor * 100)
        Return procentaj
    End Function

    ''' <summary>
    ''' Each report advances the visible bar by one step, and the percent label shows the reported
    ''' value.
    ''' </summary>
    Private Sub bgw_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgw.ProgressChanged
        If IncarcaResurse Then
            tssBaraProgres.Visible = False
            tssProcent.Visible = False
            tsbBaraProgresIncarcaResurse.Visible = True
            tsbBaraProgresIncarcaResurse.PerformStep()
        Else
            tssBaraProgres.Visible = True
            tssProcent.Visible = True
            tsbBaraProgresIncarcaResurse.Visible = False
            tssProcent.Text = e.ProgressPercentage.ToString & "%"
            tssBaraProgres.PerformStep()

        End If
    End Sub

    ''' <summary>
    ''' Every finished run closes the form: a cancelled or failed one with DialogResult Cancel and
    ''' the worker's deletions undone, the others with OK.
    ''' </summary>
    Private Sub bgw_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgw.RunWorkerCompleted
        ' Cancellation and an error both count as a failed run.
        Dim esuat As Boolean = e.Cancelled OrElse e.Error IsNot Nothing
        If laLoad = True Then
            If IncarcaResurse Then

            Else
                ' The status text is shown only for a Load run; an OK run closes without setting
                ' it.
                If e.Cancelled = True Then
                    tssRaportareProgres.Text = "Anulat!"
                ElseIf e.Error IsNot Nothing Then
                    tssRaportareProgres.Text = "Eroare: " & e.Error.Message
                Else
                    tssProcent.Text = "100%"
                    tssProcent.ForeColor = Color.LawnGreen
                    tssRaportareProgres.Text = "Proces Ok!"
                End If
            End If

            ' On success, AcceptChanges here drops the rows the worker deleted. The caller's DataSet,
            ' the same object passed to New, keeps only rows not imported.
            If esuat Then _dataset.RejectChanges()
            _dataset.AcceptChanges()
            ' Removes the base rows the matching step marked Deleted.
            datasetBaza.AcceptChanges()
            ' Added again because a run can end before the worker adds these columns, for example
            ' when no row carries a partner or the run is cancelled.
            If Not _dataset.Tables(0).Columns.Contains("CodMaterialAlocat") Then
                _dataset.Tables(0).Columns.Add("CodMaterialAlocat", System.Type.GetType("System.String"))
            End If
            If Not datasetBaza.Tables(0).Columns.Contains("CodMaterialExcel") Then
                datasetBaza.Tables(0).Columns.Add("CodMaterialExcel", System.Type.GetType("System.String"))
            End If

            ' A failed run gives Cancel and a successful one gives OK.
            Me.DialogResult = If(esuat, Windows.Forms.DialogResult.Cancel, Windows.Forms.DialogResult.OK)


            Me.Close()

        Else
            ' The OK-button run ends the same way but sets no status text.
            If esuat Then _dataset.RejectChanges()
            _dataset.AcceptChanges()
            datasetBaza.AcceptChanges()
            Me.DialogResult = If(esuat, Windows.Forms.DialogResult.Cancel, Windows.Forms.DialogResult.OK)


            Me.Close()

        End If

    End Sub

    Private Sub frmImportListaOfertaIntern_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Marks this run as the Load run, so DoWork performs every step.
        laLoad = True

        If bgw.IsBusy = False Then
            bgw.RunWorkerAsync()

        End If

    End Sub

    ''' <summary>
    ''' Records the grid clicked last; the context-menu handlers use it to decide which grid's
    ''' selection they act on.
    ''' </summary>
    Private Sub dgvExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvExcel.Click
        controlSelectat = dgvExcel
    End Sub

    Private Sub dgvExcel_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvExcel.SelectionChanged
    End Sub

    ''' <summary>
    ''' For each row of table 0, base rows of that row's partner are filtered with a LIKE test on
    ''' Denumire built by clsCautare.stringLike, and at most 100 of them are scored.
    ''' </summary>
    Private Sub calculSiSetareProcentAsemanare()
        ' The paint handler is detached while many rows change, and attached again at the end.
        RemoveHandler dgvListaBaza.RowPrePaint, AddressOf dgvListaBaza_RowPrePaint
        For Each rx As DataRow In _dataset.Tables(0).Rows
            Dim r1 As DataRow = rx
            Dim denumireResursaExcel As String = r1("Material").ToString
            Dim codResurseExcel As String = r1("CodPartener").ToString
            Dim strCritLike2Excel = clsCautare.stringLike("Denumire", denumireResursaExcel, True, True, True)
            ' The filter is first set to a partner code that matches nothing, and then to the real
            ' filter.
            datasetBaza.Tables(0).DefaultView.RowFilter = "codPartener=-1"
            datasetBaza.Tables(0).DefaultView.RowFilter = "codPartener IN(" & codResurseExcel & ") AND (" & strCritLike2Excel & ")"
            Dim intCounter As Integer = 0
            For Each row3 As DataRow In datasetBaza.Tables(0).Select("codPartener IN(" & codResurseExcel & ") AND (" & strCritLike2Excel & ")")
                intCounter = intCounter + 1
                If intCounter > 100 Then
                    Exit For
                End If
                Dim r2 As DataRow = row3
                Dim denumireResursa As String = r2("Denumire").ToString
                Dim scor As Single = 0

                ' scor is 0 here, so getProcent returns 0 for every matched row.
                Dim Procent As Integer = getProcent(scor)
                r2("ProcentAsemanare") = Procent

            Next
            Dim ValoareProcentMax As Long = 0
            ' Compute with an empty filter takes the maximum over every row of the table, not only
            ' the rows matched for r1.
            r1("ProcentMax") = Optim.getLongValue(datasetBaza.Tables(0).Compute("Max(ProcentAsemanare)", ""))
        Next
        AddHandler dgvListaBaza.RowPrePaint, AddressOf dgvListaBaza_RowPrePaint

    End Sub

    Private Sub dgvListaBaza_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvListaBaza.Click
        controlSelectat = dgvListaBaza
    End Sub

    Private Sub dgvListaBaza_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgvListaBaza.RowPrePaint
    End Sub

    ''' <summary>
    ''' Pairs the i-th selected row of the first grid with the i-th selected row of the second, as
    ''' ordered in SelectedRows. Both selections must be the same size and not empty.
    ''' </summary>
    Private Sub EchivalareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EchivalareToolStripMenuItem.Click

        If dgvExcel.CurrentRow Is Nothing OrElse dgvExcel.CurrentRow.Index = -1 Then
            Exit Sub
        End If

        If dgvListaBaza.CurrentRow Is Nothing OrElse dgvListaBaza.CurrentRow.Index = -1 Then
            Exit Sub
        End If
        If dgvExcel.SelectedRows.Count <> dgvListaBaza.SelectedRows.Count Then
            MessageBox.Show("Pentru echivalare terbuie sa selectati acelasi numar de randuri in ambele tabele")
            Exit Sub
        End If
        If dgvExcel.SelectedRows.Count = 0 Then
            MessageBox.Show("In tabelul resurselor din excel nu aveti selectata nici o linie")
            Exit Sub
        End If
        If dgvListaBaza.SelectedRows.Count = 0 Then
            MessageBox.Show("In tabelul resurselor din baza nu aveti selectata nici o linie")
            Exit Sub
        End If
        If dgvExcel.SelectedRows.Count = dgvListaBaza.SelectedRows.Count Then
            For i As Integer = 0 To dgvExcel.SelectedRows.Count - 1
                Dim rExcel, rBaza As DataRow
                rExcel = (CType(dgvExcel.SelectedRows(i).DataBoundItem, DataRowView)).Row
                rBaza = (CType(dgvListaBaza.SelectedRows(i).DataBoundItem, DataRowView)).Row
                ' A base row already paired with a row is skipped, so each material is paired at
                ' most once.
                If rBaza("CodMaterialExcel").ToString <> "" Then
                    MessageBox.Show("Materialul este deja echivalat material", "Avertizare", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Continue For
                End If
                If rExcel("codPartener").ToString = rBaza("codPartener").ToString Then

                    ' The link is stored on both sides: the row gets the material's code, and the
                    ' material gets the row's Cod. The cancel handler needs both to undo the pair,
                    ' and the final run skips the insert for paired rows.
                    rExcel("CodMaterialAlocat") = rBaza("codMaterialOferta")
                    rBaza("CodMaterialExcel") = rExcel("Cod")
                Else
                    MessageBox.Show("Materialul ati ales un echivalent din alt furnizor resursa nu se va echivala", "Avertizare", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

            Next
        End If
    End Sub

    ''' <summary>
    ''' Handling the event keeps the grid from showing its default error dialog.
    ''' </summary>
    Private Sub dgvExcel_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvExcel.DataError
        If e.Exception IsNot Nothing Then
            If (e.Context = DataGridViewDataErrorContexts.Commit) Then
            End If
        End If
    End Sub

    Private Sub dgvListaBaza_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvListaBaza.DataError
        If e.Exception IsNot Nothing Then
            If (e.Context = DataGridViewDataErrorContexts.Commit) Then
            End If
        End If
    End Sub

    Private Sub dgvExcel_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgvExcel.DefaultValuesNeeded
        Dim a As String = ""
    End Sub

    Private Sub AdaugareCaMaterialNouToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdaugareCaMaterialNouToolStripMenuItem.Click
        ' Acts only when the first grid was clicked last.
        If controlSelectat Is Nothing OrElse controlSelectat.Name = dgvListaBaza.Name Then
            Exit Sub
        End If
        If controlSelectat.Name = dgvExcel.Name Then
            Dim codExcel As Long
            Dim r As DataRow
            For Each rE As DataGridViewRow In dgvExcel.SelectedRows
                r = (CType(rE.DataBoundItem, DataRowView)).Row
                codExcel = Optim.getLongValue(r("Cod"))
                ' Every row of table 0 with the selected Cod is marked NEW, which sends it to the
                ' insert branch in the final run.
                For Each row As DataRow In _dataset.Tables(0).Select("Cod=" & codExcel)
                    Dim r1 As DataRow = row
                    r1("CodMaterialAlocat") = "NEW"
                Next
            Next
        End If
    End Sub

    Private Sub tsbCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCancel.Click
        ' A running import is cancelled and rolled back; its end closes the form.
        If bgw.IsBusy Then
            bgw.CancelAsync()
            Exit Sub
        End If
        ' When no run is active the form is disposed without setting a DialogResult.
        Me.Dispose()
    End Sub

    Private Sub tsbOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOk.Click
        ' With laLoad False the worker skips the partner and matching steps and runs only the
        ' final insert over all remaining rows.
        laLoad = False
        tsbBaraProgresIncarcaResurse.Visible = True
        tsbBaraProgresIncarcaResurse.Enabled = True
        If bgw.IsBusy = False Then
            bgw.RunWorkerAsync()

        End If
    End Sub

    ''' <summary>
    ''' Removes pairs from whichever grid was clicked last, clearing both sides of each link.
    ''' </summary>
    Private Sub AnuleazaEchivalareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnuleazaEchivalareToolStripMenuItem.Click
        If controlSelectat Is Nothing Then
            Exit Sub
        End If
        If controlSelectat.Name = dgvListaBaza.Name Then
            Dim codMaterialOferta As Long
            Dim r1, r2 As DataRow
            For Each row As DataGridViewRow In dgvListaBaza.SelectedRows
                codMaterialOferta = Optim.getLongValue(row.Cells("CodMaterialOferta").Value)
                For Each row1 As DataRow In datasetBaza.Tables(0).Select("CodMaterialOferta=" & codMaterialOferta)
                    r1 = row1
                    'daca e material selectat
                    If Not IsDBNull(r1("CodMaterialExcel")) AndAlso r1("CodMaterialExcel").ToString <> "" Then
                        ' The row paired with this material is found by its Cod and freed; the
                        ' material is then freed as well.
                        For Each r2row As DataRow In _dataset.Tables(0).Select("Cod=" & r1("CodMaterialExcel").ToString)
                            r2 = r2row
                            r2("CodMaterialAlocat") = ""
                        Next
                        ' e->material deja anulat intr-o sesiune anterioara
                        r1("CodMaterialExcel") = ""
                    End If
                Next
            Next
        ElseIf controlSelectat.Name = dgvExcel.Name Then
            Dim codMaterialExcel As Long
            Dim r1, r2 As DataRow
            For Each row As DataGridViewRow In dgvExcel.SelectedRows
                codMaterialExcel = Optim.getLongValue(row.Cells("Cod").Value)
                For Each r1row As DataRow In _dataset.Tables(0).Select("Cod=" & codMaterialExcel)
                    r1 = r1row

                    'daca e material selectat 
                    If r1("CodMaterialAlocat").ToString <> "NEW" AndAlso r1("CodMaterialAlocat").ToString <> "" Then
                        ' Only a row that holds a material code has a material to free; a NEW mark
                        ' is simply cleared below. "" and NEW both lead to an insert in the final
                        ' run.
                        For Each r2row As DataRow In datasetBaza.Tables(0).Select("CodMaterialOferta=" & r1("CodMaterialAlocat").ToString)
                            r2 = r2row
                            r2("CodMaterialExcel") = ""
                        Next
                    End If
                    ' anulam echivarea 
                    r1("CodMaterialAlocat") = ""

                Next
            Next
        End If
    End Sub
End Class
