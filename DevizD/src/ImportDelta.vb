Option Compare Text

Imports System.Data.SqlClient
Imports Microsoft.SqlServer.Management.Smo
Imports System.ComponentModel
Imports GarneTo.FormatareControale.clsFormatareCheckBox
Imports GarneTo.Utilitare

''' <summary>
''' One instance is shared through getInstance: only the first call's codStructura and cale take
''' effect, and later callers reuse the tables, tree and imported-code caches built by that call.
''' </summary>
Public Class ImportDelta
    ''' <summary>
    ''' Parent structure code under which every imported investment is created by importaInvestitie.
    ''' </summary>
    Private _codStructura As Long
    Private arrDevize As New ArrayList
    ''' <summary>
    ''' Used by DezatasareBaza to detach the two databases through SMO.
    ''' </summary>
    Private server As Server
    ''' <summary>
    ''' Folder that holds BDN_COCC.mdf, BDS_COCC.mdf and their _log.ldf files; AtasareBaza builds
    ''' the attach paths from it, so it must be set before AtasareBaza runs.
    ''' </summary>
    Private cale As String
    ''' <summary>
    ''' Price-base code of the estimate being imported, returned by incarcaRecapitulatii.
    ''' pretResursa and the Spor_exploatare lookups filter on it, so it must be set for each
    ''' estimate before that estimate's resources are imported; otherwise prices come from the
    ''' previous estimate's base.
    ''' </summary>
    Private codBP As String

    ''' <summary>
    ''' Codes compared as text with the Tip_articol and Tip_resursa columns of the source rows.
    ''' _tipTRA is assigned only inside importaResReteta, to route elements derived from the article
    ''' prefix, and it is written to Resursa with Tip 4, the same as _tipTransport.
    ''' </summary>
    Const _tipMaterial As String = "1"
    Const _tipManopera As String = "2"
    Const _tipUtilaj As String = "3"
    Const _tipLista As String = "4"
    Const _tipTransport As String = "6"
    Const _tipTRA As String = "66"
    Const _tipArticol As String = "5"
    Const _tipNC As String = "7"

    ''' <summary>
    ''' Holds the single instance that getInstance returns; it stays set for the life of the
    ''' process.
    ''' </summary>
    Private Shared m_Instance As ImportDelta

    ''' <summary>
    ''' Map from a composite key to the sequential code given in TransferDate. The keys are built as
    ''' Antreprenor, Investitia, Obiect and Deviz, each trimmed, joined with -$^$-. Hashtable.Add
    ''' throws on a duplicate key, so two source rows whose trimmed parts match make TransferDate
    ''' fail.
    ''' </summary>
    Private cheiInv As New Hashtable
    Private cheiOb As New Hashtable
    Private cheiDev As New Hashtable

    ''' <summary>
    ''' Source rows kept with an added codNou column that holds the sequential code.
    ''' incarcaRecapitulatii and incarcaResurse select by codNou to recover the original key parts
    ''' for a new code.
    ''' </summary>
    Private dtInv As New DataTable
    Private dtOb As New DataTable
    Private dtDev As New DataTable

    ''' <summary>
    ''' Tree with a single root at Nodes(0), then investment, object and estimate levels. Estimate
    ''' nodes carry the DevizeDelta codDeviz in Tag, and only estimate nodes are checked for import.
    ''' </summary>
    Friend WithEvents trvDevize As New TreeView
    Friend WithEvents DsStructImport As dsStructuraImportDocLib
    ''' <summary>
    ''' Form passed in by callers; the import methods receive their own _frmImpExp parameter, which
    ''' shadows this field.
    ''' </summary>
    Private _frmImpExp As frmImportExportNew2

    ''' <summary>
    ''' Cache from a DsStructImport investment code (and, in the next table, an object code) to the
    ''' code created in the target database. It makes an investment or object that is shared by
    ''' several checked estimates get created once per instance; it persists across imports because
    ''' the instance is shared.
    ''' </summary>
    Private htblInvImportate As New Hashtable
    Private htblObImportate As New Hashtable
    ''' <summary>
    ''' Rows of ANTEMASURATOARE_ARTICOLE for the estimate being imported; incarcaResurse replaces it
    ''' for each estimate.
    ''' </summary>
    Private dtResurse As DataTable

    ''' <summary>
    ''' Set from the first item of the import parameter list. Together with Optiuni.GetLeuNou it
    ''' decides whether prices read from BAZA_PRETURI_RESURSE are divided or multiplied by 10000.
    ''' </summary>
    Private eRON As Boolean = False

    ''' <summary>
    ''' The order of the steps matters: cale must be stored before AtasareBaza builds the file
    ''' paths, the databases must be attached before TransferDate opens BDS_COCC, and DsStructImport
    ''' must exist before TransferDate adds rows to it.
    ''' </summary>
    Public Sub New(ByVal codStructura As Long, ByVal cale As String)
        MyBase.New()

        Me._codStructura = codStructura

        DsStructImport = New dsStructuraImportDocLib()
        Me.cale = cale
        AtasareBaza()
        TransferDate()

        ' With checkboxes shown, the user selects estimates, and trvDevize_AfterCheck cascades
        ' each change down to the children.
        trvDevize.CheckBoxes = True
    End Sub

    ''' <summary>
    ''' Attaches both databases only when BazaAtasata does not find both of them. If just one is
    ''' present, both CREATE DATABASE statements still run.
    ''' </summary>
    Private Sub AtasareBaza()
        If BazaAtasata() = False Then
            ' The statement runs in master because CREATE DATABASE ... FOR ATTACH creates a
            ' server-level database from the existing files. For example, cale = D:\Delta yields
            ' FILENAME N'D:\Delta\BDN_COCC.mdf' and N'D:\Delta\BDN_COCC_log.ldf'.
            Dim sqlAtasareDB As String = "USE [master]" & vbCrLf & "CREATE DATABASE [BDN_COCC] ON " & vbCrLf & _
                "( FILENAME = N'" & cale & "\BDN_COCC.mdf' )," & vbCrLf & _
                "( FILENAME = N'" & cale & "\BDN_COCC_log.ldf' )" & vbCrLf & _
                " FOR ATTACH"

            utilDB.executeNonQuery(sqlAtasareDB)

            ' The same attach is repeated for the BDS_COCC files in the same folder.
            sqlAtasareDB = "USE [master]" & vbCrLf & "CREATE DATABASE [BDS_COCC] ON " & vbCrLf & _
               "( FILENAME = N'" & cale & "\BDS_COCC.mdf' )," & vbCrLf & _
               "( FILENAME = N'" & cale & "\BDS_COCC_log.ldf' )" & vbCrLf & _
               " FOR ATTACH"

            utilDB.executeNonQuery(sqlAtasareDB)
        End If
    End Sub

    ''' <summary>
    ''' Detaches both databases through SMO; False is passed as the updateStatistics argument, so
    ''' statistics are not updated before the detach.
    ''' </summary>
    Private Sub DezatasareBaza()
        server.DetachDatabase("BDN_COCC", False)
        server.DetachDatabase("BDS_COCC", False)
    End Sub

    ''' <summary>
    ''' Fills dt with the server's database list through utilDB.fillDBServer, using a server-level
    ''' connection string with a timeout of 60. It returns True only when rows named BDN_COCC and
    ''' BDS_COCC are both present.
    ''' </summary>
    Private Function BazaAtasata() As Boolean
        Dim dt As New DataTable

        Dim sqlCNN As New SqlClient.SqlConnection(utilDB.serverConnectionString("", 60))
        utilDB.fillDBServer(sqlCNN, dt)
        ' DataTable.Select compares strings case-insensitively unless dt.CaseSensitive is set, so
        ' a database listed in different letter case still matches.
        If dt.Select("DATABASE_NAME IN('BDN_COCC')").Length > 0 AndAlso dt.Select("DATABASE_NAME IN('BDS_COCC')").Length > 0 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' The arguments are used only when no instance exists yet; on every later call they are
    ''' ignored and the first instance is returned.
    ''' </summary>
    Public Shared Function getInstance(ByVal _codStructura As Long, ByVal cale As String) As ImportDelta
        If m_Instance Is Nothing Then
            m_Instance = New ImportDelta(_codStructura, cale)
        End If
        Return m_Instance
    End Function

    ''' <summary>
    ''' The server name comes from the NumeServer registry value, trimmed. It is combined with
    ''' integrated security, a 60-second timeout and Pooling=False, so closing a connection releases
    ''' it at once instead of keeping it in the pool. The catalog details (MATERIALE, MESERII,
    ''' UTILAJE, MTA, NORME, LISTE, SPECIFIC_NORME, UNITATI) are read through this connection.
    ''' </summary>
    Public Shared ReadOnly Property BDNConnectionString() As String
        Get
            Dim numeServer As String = CStr(regKey_DevizD_Value("", "NumeServer")).Trim

            Return "Data Source=" & numeServer & ";" & _
                   "Initial Catalog=BDN_COCC;Integrated Security=SSPI;" & _
                   "Connection TimeOut=60;" & _
                   "Pooling=False"
        End Get
    End Property

    ''' <summary>
    ''' Same settings for the BDS_COCC catalog. The INVESTITIA, OBIECT and DEVIZ structure, the
    ''' price bases, the composite norms and ANTEMASURATOARE_ARTICOLE are read through this
    ''' connection.
    ''' </summary>
    Public Shared ReadOnly Property BDSConnectionString() As String
        Get
            Dim numeServer As String = CStr(regKey_DevizD_Value("", "NumeServer")).Trim

            Return "Data Source=" & numeServer & ";" & _
                   "Initial Catalog=BDS_COCC;Integrated Security=SSPI;" & _
                   "Connection TimeOut=60;" & _
                   "Pooling=False"
        End Get
    End Property

    ''' <summary>
    ''' Setting a child's Checked raises AfterCheck again for that child, so the change cascades
    ''' through every lower level; checking the root selects every estimate. A parent is not updated
    ''' when its children change.
    ''' </summary>
    Private Sub trvDevize_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvDevize.AfterCheck
        If e.Node.Nodes.Count > 0 Then
            For Each nod As TreeNode In e.Node.Nodes
                nod.Checked = e.Node.Checked
            Next
        End If
    End Sub

    ''' <summary>
    ''' Runs in three passes, one per level. Each pass first reads rows per parent and numbers them
    ''' sequentially into DsStructImport, then reloads the whole source table into dtInv, dtOb or
    ''' dtDev and writes the new number into codNou for the reverse lookups. The per-parent passes
    ''' depend on the maps filled by the previous level.
    ''' </summary>
    Private Sub TransferDate()
        Dim daAccess As SqlDataAdapter

        Dim cnnAccess As New SqlConnection(BDSConnectionString)

        ' Key example: Antreprenor ' A1 ' and Investitia 'INV7' give 'A1-$^$-INV7'; parteCheie
        ' with index 1 later returns 'INV7'.
        Dim srtSqlAccess As String = "SELECT LTRIM(RTRIM(Antreprenor)) + '-$^$-' + LTRIM(RTRIM(Investitia)) AS codInv, Denumire FROM INVESTITIA"

        daAccess = New SqlDataAdapter(srtSqlAccess, cnnAccess)

        daAccess.Fill(dtInv)

        ' Investment codes start at 1 and follow the order in which SQL Server returns the rows.
        Dim i As Integer = 1
        dtInv.Columns.Add("codNou", GetType(System.String))

        Try
            For Each row As DataRow In dtInv.Rows
                DsStructImport.Investitii.AddInvestitiiRow(i, row("Denumire").ToString().Trim(), False)

                ' A duplicate composite key throws here; the Catch below shows a short message and
                ' rethrows.
                cheiInv.Add(row("codInv"), i)
                ' codNou is a string column, so later Select filters compare it with a quoted
                ' value, as in codNou = '3'.
                row("codNou") = i
                i += 1
            Next

            ' Object codes are numbered across all investments, not per investment. Two objects
            ' under the first investment and three under the second get codes 1 to 5.
            i = 1
            For Each rowInv As DataRow In dtInv.Rows
                ' Selects the objects whose first two key parts equal this investment's key;
                ' TextSql doubles any quote in the key so that it stays inside the literal.
                srtSqlAccess = "SELECT LTRIM(RTRIM(Antreprenor)) + '-$^$-' + LTRIM(RTRIM(Investitia)) + '-$^$-' + LTRIM(RTRIM(Obiect)) as Obiect, Denumire FROM OBIECT WHERE LTRIM(RTRIM(Antreprenor)) + '-$^$-' + LTRIM(RTRIM(Investitia)) = '" & TextSql(rowInv("codInv").ToString()) & "'"
                daAccess.SelectCommand.CommandText = srtSqlAccess

                ' Fill appends to dtOb, so the Clear below keeps each pass limited to the current
                ' investment's objects.
                daAccess.Fill(dtOb)

                For Each row As DataRow In dtOb.Rows
                    DsStructImport.Obiecte.AddObiecteRow(i, row("Denumire").ToString().Trim(), cheiInv.Item(rowInv("codInv")), False, False)

                    cheiOb.Add(row("Obiect"), i)
                    i += 1
                Next
                dtOb.Clear()
            Next

            ' dtOb is empty after the last Clear; the full object list is loaded once more so that
            ' every object row can carry its new code in codNou.
            srtSqlAccess = "SELECT LTRIM(RTRIM(Antreprenor)) + '-$^$-' + LTRIM(RTRIM(Investitia)) + '-$^$-' + LTRIM(RTRIM(Obiect)) as Obiect, Denumire FROM OBIECT"
            daAccess.SelectCommand.CommandText = srtSqlAccess

            daAccess.Fill(dtOb)

            dtOb.Columns.Add("codNou", GetType(System.String))

            For Each row As DataRow In dtOb.Rows
                ' An object key that was never numbered in the per-investment pass has no map
                ' entry here.
                row("codNou") = cheiOb.Item(row("Obiect"))
            Next

            Dim cnnRef As New SqlConnection(BDSConnectionString)

            ' Estimate codes are also numbered across all objects, starting again from 1.
            i = 1
            For Each rowOb As DataRow In dtOb.Rows
                ' The SELECT returns two columns named Deviz, the composite key and the raw
                ' column; Fill names the second one Deviz1, so rowDev("Deviz") below is the
                ' composite key.
                srtSqlAccess = "SELECT LTRIM(RTRIM(Antreprenor)) + '-$^$-' + LTRIM(RTRIM(Investitia)) + '-$^$-' + LTRIM(RTRIM(Obiect)) + '-$^$-' + LTRIM(RTRIM(Deviz)) AS Deviz, Denumire, Data_generare, Spor_materiale, Spor_manopera, Spor_utilaj, Total, Deviz, Valoare_material, Valoare_manopera, Valoare_utilaj FROM DEVIZ WHERE LTRIM(RTRIM(Antreprenor)) + '-$^$-' + LTRIM(RTRIM(Investitia)) + '-$^$-' + LTRIM(RTRIM(Obiect)) = '" & TextSql(rowOb("Obiect").ToString()) & "'"
                daAccess.SelectCommand.CommandText = srtSqlAccess

                daAccess.Fill(dtDev)
                Dim codInvRef As String
                For Each rowDev As DataRow In dtDev.Rows
                    ' Reads back the Antreprenor-Investitia prefix of this object's key from DEVIZ
                    ' and maps it through cheiInv to the investment's new code. The query uses the
                    ' object key, so it gives the same value for every estimate of the object.
                    codInvRef = CStr(executeScalar("SELECT LTRIM(RTRIM(Antreprenor)) + '-$^$-' + LTRIM(RTRIM(Investitia)) FROM DEVIZ WHERE LTRIM(RTRIM(Antreprenor)) + '-$^$-' + LTRIM(RTRIM(Investitia)) + '-$^$-' + LTRIM(RTRIM(Obiect)) = '" & TextSql(rowOb("Obiect").ToString()) & "'", cnnRef))

                    ' The new DevizeDelta row links the estimate to its object and investment
                    ' codes, and stores the source fields (date, the three Spor values, total,
                    ' composite key and the three value columns) as text.
                    DsStructImport.DevizeDelta.AddDevizeDeltaRow(i, rowDev("Denumire").ToString(), cheiOb.Item(rowOb("Obiect")), cheiInv.Item(codInvRef), rowDev("Data_generare").ToString(), rowDev("Spor_materiale").ToString(), rowDev("Spor_manopera").ToString(), rowDev("Spor_utilaj").ToString(), rowDev("Total").ToString(), rowDev("Deviz").ToString(), rowDev("Valoare_material").ToString(), rowDev("Valoare_manopera").ToString(), rowDev("Valoare_utilaj").ToString, 0, 0, False, False)

                    ' Keyed by the composite Deviz key; a duplicate makes Add throw.
                    cheiDev.Add(rowDev("Deviz"), i)
                    i += 1
                Next
                ' Cleared so the next object's Fill starts from an empty table.
                dtDev.Clear()
            Next

            ' The full DEVIZ list is reloaded, with only the key and name, so that codNou can be
            ' set for the reverse lookups in incarcaRecapitulatii and incarcaResurse.
            srtSqlAccess = "SELECT LTRIM(RTRIM(Antreprenor)) + '-$^$-' + LTRIM(RTRIM(Investitia)) + '-$^$-' + LTRIM(RTRIM(Obiect)) + '-$^$-' + LTRIM(RTRIM(Deviz)) AS Deviz, Denumire FROM DEVIZ"
            daAccess.SelectCommand.CommandText = srtSqlAccess

            daAccess.Fill(dtDev)

            dtDev.Columns.Add("codNou", GetType(System.String))

            For Each row As DataRow In dtDev.Rows
                row("codNou") = cheiDev.Item(row("Deviz"))
            Next
        Catch ex As Exception
            ' The error is rethrown as a plain Exception that carries only the message, so the
            ' constructor, and with it getInstance, fails.
            MessageBox.Show("Err TD")
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the tree from the tables filled by the constructor. Each call adds another root node,
    ''' while the import reads only Nodes(0).
    ''' </summary>
    Public Sub citesteFisier(ByVal caleFisier As String)
        incarcaTreeDevize()
    End Sub

    Private Sub incarcaTreeDevize()
        ' The root at index 0 holds every investment node; the import loops start from
        ' trvDevize.Nodes(0).Nodes.
        trvDevize.Nodes.Add(New TreeNode("Selectati investitia pentru import"))
        For Each row As dsStructuraImportDocLib.InvestitiiRow In DsStructImport.Investitii
            Dim nInv As New TreeNode(row.Denumire)

            ' Objects are matched by codInvestitie, and estimates below by both codInvestitie and
            ' codObiect, so each estimate appears under exactly the pair it was numbered with.
            For Each rowOb As dsStructuraImportDocLib.ObiecteRow In DsStructImport.Obiecte.Select("codInvestitie=" & CStr(row.codInvestitie))
                Dim nOb As New TreeNode(rowOb.Denumire)

                For Each rowDev As dsStructuraImportDocLib.DevizeDeltaRow In DsStructImport.DevizeDelta.Select("codInvestitie=" & CStr(row.codInvestitie) & " AND codObiect=" & CStr(rowOb.codObiect))
                    Dim nDev As New TreeNode(rowDev.Denumire)

                    ' The Tag holds the DevizeDelta code; the import converts it back with
                    ' ToString or CInt to select the estimate's row.
                    nDev.Tag = rowDev.codDeviz
                    nOb.Nodes.Add(nDev)
                Next
                nInv.Nodes.Add(nOb)
            Next
            trvDevize.Nodes(0).Nodes.Add(nInv)
        Next
    End Sub

    ''' <summary>
    ''' param must be an ArrayList whose item 0 converts to Boolean; it sets eRON before the import
    ''' starts. The work runs through importaDelta, which commits one transaction per estimate.
    ''' </summary>
    Public Sub ImportaDevizeSelectate(ByRef bgw As BackgroundWorker, ByVal _frmImpExp As frmImportExportNew2, ByVal param As Object)
        Dim lst As ArrayList = CType(param, ArrayList)
        eRON = CBool(lst.Item(0))

        importaDelta(bgw)
    End Sub

    ''' <summary>
    ''' Runs every selected estimate in one transaction on one connection, so a failure rolls back
    ''' all of them. After a successful Commit the Rollback in Finally throws because the
    ''' transaction has completed, and the empty Catch absorbs that; after a failure the same
    ''' Rollback undoes everything.
    ''' </summary>
    Private Sub importaDeltaTranzactiePeInvestitie(ByRef bgw As BackgroundWorker)
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        cnn.Open()

        Dim tran As SqlTransaction

        Dim codInv As Long = 0

        tran = cnn.BeginTransaction

        Try
            codInv = ImportaDevizeSelectate(bgw, cnn, tran)

            ' clsGetCod.SalvareCod runs inside the Try before Commit, so if it throws, the Finally
            ' rolls the whole transaction back.
            clsGetCod.SalvareCod()

            tran.Commit()

            MessageBox.Show("Importul s-a realizat cu succes !", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Try
                tran.Rollback()
            Catch ex As Exception

            End Try
            cnn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Any exception from the import is caught here and shown as a message box, so it does not
    ''' reach the BackgroundWorker; a partial import leaves the estimates committed before the
    ''' failure in place.
    ''' </summary>
    Private Sub importaDelta(ByRef bgw As BackgroundWorker)
        Try
            Dim codInv As Long = ImportaDevizeSelectate(bgw)
            MessageBox.Show("Importul s-a realizat cu succes !", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Eroare la import: " & vbCrLf & ex.Message, "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Variant that writes through the caller's connection and transaction. Investment and object
    ''' codes go into the caches as soon as they are created, before any commit.
    ''' </summary>
    Private Function ImportaDevizeSelectate(ByRef bgw As BackgroundWorker, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction) As Long
        Dim codInv As Long = 0

        Dim countInvImportate As Integer
        Dim countObImportate As Integer = 0
        Dim countDevImportate As Integer = 0

        Dim nrInvSelectate As Integer = 0
        Dim nrObSelectate As Integer = 0
        Dim nrDevSelectate As Integer = 0

        Dim pozDeviz As Integer

        ' First pass: counts the checked estimate nodes, which gives the total for the progress
        ' reports.
        For Each nodInv As TreeNode In trvDevize.Nodes(0).Nodes
            For Each nodOb As TreeNode In nodInv.Nodes
                For Each nodDev As TreeNode In nodOb.Nodes
                    If nodDev.Checked Then
                        nrDevSelectate += 1
                    End If
                Next
            Next
        Next

        For Each nodInv As TreeNode In trvDevize.Nodes(0).Nodes
            countObImportate = 0

            For Each nodOb As TreeNode In nodInv.Nodes
                countObImportate += 1

                For Each nodDev As TreeNode In nodOb.Nodes
                    If nodDev.Checked Then
                        countDevImportate += 1

                        ' -------------------------------------------------------------
                        Dim dtw1 As dsStructuraImportDocLib.DevizeDeltaRow = CType(DsStructImport.DevizeDelta.Select("codDeviz=" & nodDev.Tag.ToString())(0), dsStructuraImportDocLib.DevizeDeltaRow)
                        ' The estimate's DevizeDelta row supplies its investment and object codes,
                        ' which select their names for the progress text; a Tag with no matching
                        ' row makes the (0) index throw.
                        Dim invDelta As DataRow = DsStructImport.Investitii.Select("codInvestitie=" & CStr(dtw1.codInvestitie))(0)
                        Dim obDelta As DataRow = DsStructImport.Obiecte.Select("codObiect=" & CStr(dtw1.codObiect))(0)

                        Dim devData As dsStructuraImportDocLib.DevizeDeltaRow = CType(DsStructImport.DevizeDelta.Select("codDeviz=" & CStr(CInt(nodDev.Tag)))(0), dsStructuraImportDocLib.DevizeDeltaRow)

                        ' ReportProgress is called with 1 for estimate-level reports and with 2
                        ' for resource-level reports below, each carrying a Class_Param_Progress
                        ' with the total and the current count. The BackgroundWorker must have
                        ' WorkerReportsProgress enabled, or ReportProgress throws.
                        bgw.ReportProgress(1, New Class_Param_Progress(nrDevSelectate, countDevImportate, "Import Investitia: " & invDelta("Denumire").ToString().Trim() & vbCrLf & "Obiectul: " & obDelta("Denumire").ToString().Trim() & vbCrLf & "Devizul: " & devData("Denumire").ToString().Trim()))

                        ' Looks up the target investment code in the cache and creates the
                        ' investment only on a miss, so several checked estimates of one
                        ' investment share one target investment.
                        If htblInvImportate.Contains(dtw1.codInvestitie) = False Then
                            codInv = importaInvestitie(dtw1.codInvestitie, cnn, tran)
                            htblInvImportate.Add(dtw1.codInvestitie, codInv)
                        Else
                            codInv = htblInvImportate.Item(dtw1.codInvestitie)
                        End If

                        Dim codObBDN As Long = 0
                        If htblObImportate.Contains(dtw1.codObiect) = False Then
                            codObBDN = importaObiect(dtw1.codObiect, codInv, cnn, tran)
                            htblObImportate.Add(dtw1.codObiect, codObBDN)
                        Else
                            codObBDN = htblObImportate.Item(dtw1.codObiect)
                        End If

                        'pentru fiecare deviz de importat din invdelta respectiv se insereaza un deviz in BDN
                        Dim devBDN As Long = importaDeviz(nodDev.Tag, codObBDN, cnn, tran)

                        ' Must run before importaRecapitulatie and before the resource loop: it
                        ' refills DsStructImport.Recapitulatii for this estimate and returns the
                        ' price base stored in codBP.
                        codBP = incarcaRecapitulatii(dtw1.codInvestitie, dtw1.codObiect, nodDev.Tag)

                        'pentru fiecare deviz se importa recapitulaii daca e cazul
                        importaRecapitulatie(dtw1.codDeviz, devBDN, cnn, tran)

                        'aici se calculeaza farward pozitia liniei in inv delta daca e cazul
                        Dim pyDY As Integer = dtw1.codLinieIncepContinut
                        Dim pyFY As Integer = dtw1.codLinieIncepFooter

                        Dim arrDeImportat As New ArrayList

                        'pentru fiecare resursa se insereaza acea resursa in BDN
                        'trb sa parcurgem incepand de la linia de sfarsit a recap pana la linia de inceput - comanda
                        incarcaResurse(dtw1.codInvestitie, dtw1.codObiect, nodDev.Tag)

                        Dim countResurse As Integer = 0

                        For Each row As DataRow In dtResurse.Rows
                            countResurse += 1
                            bgw.ReportProgress(2, New Class_Param_Progress(dtResurse.Rows.Count, countResurse, ""))

                            ' Dispatch on the article type by exact string match; Equals is not
                            ' affected by Option Compare Text. Types 1, 2, 3 and 6 become single
                            ' resources, 5 a norm article and 7 a composite norm; any other value,
                            ' for example 4, is skipped without an error.
                            If row("Tip_articol").Equals("1") OrElse row("Tip_articol").Equals("2") OrElse row("Tip_articol").Equals("3") OrElse row("Tip_articol").Equals("6") Then

                                importaResursaDirecta(dtw1.codDeviz, devBDN, 1, row, codBP, cnn, tran)

                            ElseIf row("Tip_articol").Equals("5") Then

                                importaArticolDirect(dtw1.codDeviz, devBDN, row, codBP, cnn, tran, 0)

                            ElseIf row("Tip_articol").Equals("7") Then

                                importaNormaCompusa(dtw1.codDeviz, devBDN, row, cnn, tran)

                            End If
                        Next

                    End If
                Next
            Next
        Next

        Return codInv
    End Function

    ''' <summary>
    ''' Variant with one connection and transaction per checked estimate. A failure rolls back only
    ''' the estimate being imported; the exception leaves the loop, so estimates already committed
    ''' stay and later ones are not attempted.
    ''' </summary>
    Private Function ImportaDevizeSelectate(ByRef bgw As BackgroundWorker) As Long
        Dim codInv As Long = 0

        Dim countInvImportate As Integer
        Dim countObImportate As Integer = 0
        Dim countDevImportate As Integer = 0

        Dim nrInvSelectate As Integer = 0
        Dim nrObSelectate As Integer = 0
        Dim nrDevSelectate As Integer = 0

        Dim pozDeviz As Integer

        For Each nodInv As TreeNode In trvDevize.Nodes(0).Nodes
            For Each nodOb As TreeNode In nodInv.Nodes
                For Each nodDev As TreeNode In nodOb.Nodes
                    If nodDev.Checked Then
                        nrDevSelectate += 1
                    End If
                Next
            Next
        Next

        For Each nodInv As TreeNode In trvDevize.Nodes(0).Nodes
            countObImportate = 0

            For Each nodOb As TreeNode In nodInv.Nodes
                countObImportate += 1

                For Each nodDev As TreeNode In nodOb.Nodes
                    If nodDev.Checked Then
                        'pentru fiecare deviz se face o noua tranzactie sql

                        Dim cnnD As New SqlConnection(utilDB.dataBaseConnectionString)
                        ' A new connection is opened for each estimate and closed in the Finally,
                        ' so no connection is held between estimates.
                        cnnD.Open()

                        Dim tranD As SqlTransaction = cnnD.BeginTransaction

                        Try
                            countDevImportate += 1

                            ' -------------------------------------------------------------
                            Dim dtw1 As dsStructuraImportDocLib.DevizeDeltaRow = CType(DsStructImport.DevizeDelta.Select("codDeviz=" & nodDev.Tag.ToString())(0), dsStructuraImportDocLib.DevizeDeltaRow)
                            Dim invDelta As DataRow = DsStructImport.Investitii.Select("codInvestitie=" & CStr(dtw1.codInvestitie))(0)
                            Dim obDelta As DataRow = DsStructImport.Obiecte.Select("codObiect=" & CStr(dtw1.codObiect))(0)

                            Dim devData As dsStructuraImportDocLib.DevizeDeltaRow = CType(DsStructImport.DevizeDelta.Select("codDeviz=" & CStr(CInt(nodDev.Tag)))(0), dsStructuraImportDocLib.DevizeDeltaRow)

                            bgw.ReportProgress(1, New Class_Param_Progress(nrDevSelectate, countDevImportate, "Import Investitia: " & invDelta("Denumire").ToString().Trim() & vbCrLf & "Obiectul: " & obDelta("Denumire").ToString().Trim() & vbCrLf & "Devizul: " & devData("Denumire").ToString().Trim()))

                            ' invNou and obNou defer the cache updates until after Commit, so a
                            ' rolled-back investment or object code is never reused by a later
                            ' estimate.
                            Dim invNou As Boolean = False
                            If htblInvImportate.Contains(dtw1.codInvestitie) = False Then
                                codInv = importaInvestitie(dtw1.codInvestitie, cnnD, tranD)
                                invNou = True
                            Else
                                codInv = htblInvImportate.Item(dtw1.codInvestitie)
                            End If

                            Dim codObBDN As Long = 0
                            Dim obNou As Boolean = False
                            If htblObImportate.Contains(dtw1.codObiect) = False Then
                                codObBDN = importaObiect(dtw1.codObiect, codInv, cnnD, tranD)
                                obNou = True
                            Else
                                codObBDN = htblObImportate.Item(dtw1.codObiect)
                            End If

                            'pentru fiecare deviz de importat din invdelta respectiv se insereaza un deviz in BDN
                            Dim devBDN As Long = importaDeviz(nodDev.Tag, codObBDN, cnnD, tranD)

                            ' Sets codBP for the pricing lookups of this estimate's resources, and
                            ' loads the indices that importaRecapitulatie writes next.
                            codBP = incarcaRecapitulatii(dtw1.codInvestitie, dtw1.codObiect, nodDev.Tag)

                            'pentru fiecare deviz se importa recapitulaii daca e cazul
                            importaRecapitulatie(dtw1.codDeviz, devBDN, cnnD, tranD)

                            'aici se calculeaza farward pozitia liniei in inv delta daca e cazul
                            Dim pyDY As Integer = dtw1.codLinieIncepContinut
                            Dim pyFY As Integer = dtw1.codLinieIncepFooter

                            Dim arrDeImportat As New ArrayList

                            'pentru fiecare resursa se insereaza acea resursa in BDN
                            'trb sa parcurgem incepand de la linia de sfarsit a recap pana la linia de inceput - comanda
                            incarcaResurse(dtw1.codInvestitie, dtw1.codObiect, nodDev.Tag)

                            Dim countResurse As Integer = 0

                            For Each row As DataRow In dtResurse.Rows
                                countResurse += 1
                                bgw.ReportProgress(2, New Class_Param_Progress(dtResurse.Rows.Count, countResurse, ""))

                                ' Same dispatch as in the shared-transaction variant: 1, 2, 3 and
                                ' 6 as resources, 5 as a norm article, 7 as a composite norm, and
                                ' other types skipped.
                                If row("Tip_articol").Equals("1") OrElse row("Tip_articol").Equals("2") OrElse row("Tip_articol").Equals("3") OrElse row("Tip_articol").Equals("6") Then

                                    importaResursaDirecta(dtw1.codDeviz, devBDN, 1, row, codBP, cnnD, tranD)

                                ElseIf row("Tip_articol").Equals("5") Then

                                    importaArticolDirect(dtw1.codDeviz, devBDN, row, codBP, cnnD, tranD, 0)

                                ElseIf row("Tip_articol").Equals("7") Then

                                    importaNormaCompusa(dtw1.codDeviz, devBDN, row, cnnD, tranD)

                                End If
                            Next

                            ' clsGetCod.SalvareCod runs before Commit, so if it throws, this
                            ' estimate's transaction is rolled back.
                            clsGetCod.SalvareCod()

                            tranD.Commit()

                            ' Added only after Commit has succeeded; Hashtable.Add would throw if
                            ' the key were already present, which invNou and obNou rule out.
                            If invNou Then htblInvImportate.Add(dtw1.codInvestitie, codInv)
                            If obNou Then htblObImportate.Add(dtw1.codObiect, codObBDN)
                        Finally
                            Try
                                ' After a Commit this Rollback throws because the transaction has
                                ' completed, and the empty Catch absorbs it; after a failure it
                                ' undoes this estimate's inserts.
                                tranD.Rollback()
                            Catch ex As Exception

                            End Try
                            cnnD.Close()
                        End Try

                    End If
                Next
            Next
        Next

        Return codInv
    End Function

    ''' <summary>
    ''' Imports a composite norm as one level-1 group of Tip 'A'. Its header comes from
    ''' NORME_COMPUSE in BDS, and its components from NORME_COMPUSE_RESURSE. Components that are
    ''' articles are imported through importaArticolDirect, and all others through
    ''' importaResursaDirectaNormaCompusa under this group.
    ''' </summary>
    Private Sub importaNormaCompusa(ByVal codDevizDS As Integer, ByVal codDevizBD As Long, ByVal row As DataRow, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = cnn
        cmd.Transaction = tran

        Dim dtDetalii As DataTable = detaliiResursa(_tipNC, row("Articol").ToString())

        Dim cod As New clsGetCod("GrupResursa", "codGrupResursa", cnn, tran)
        ' The group code comes from clsGetCod on GrupResursa through the shared connection and
        ' transaction, so it is taken inside the same transaction as the inserts.
        Dim codGrupResursa As Long = cod.getCodMax()

        ' The Spor_exploatare of the current price base is added to each article's Spor_manopera
        ' below.
        Dim sporExploatareBR As Decimal = CDec(utilDB.executeScalar("SELECT Spor_exploatare FROM BAZA_PRETURI_COEFICIENTI WHERE Baza = '" & TextSql(codBP) & "'", New SqlConnection(BDSConnectionString)))

        'pentru NORME COMPUSE

        Dim cnnbdn As New SqlConnection(BDSConnectionString)

        Dim dt As New DataTable
        ' The query is parametrised; dt.Rows(0) below assumes that the norm exists, and a missing
        ' norm throws inside the Try, which shows "Err nc" and rethrows.
        Dim strSql As String = "SELECT * FROM NORME_COMPUSE WHERE Simbol_Norma = @articol"
        Dim da As New SqlDataAdapter(strSql, cnnbdn)
        da.SelectCommand.Parameters.AddWithValue("@articol", row("Articol").ToString())
        da.Fill(dt)

        Try
            ' PozitieInDeviz takes the row's Ordine_tehnologica. The unit name loses its dots, so
            ' a unit named m.c. is stored as mc.
            strSql = "INSERT INTO GrupResursa (codDeviz, codGrupResursa, codSursa, Denumire, DistantaParcursa, GreutateMateriale, MaterialBeneficiar, Nivel, OreManopera, OreUtilaj, PozitieInDeviz, PretUnitarManopera, PretUnitarMateriale, PretUnitarTransport, PretUnitarUtilaj, ProcentMaterialMarunt, Simbol, Tip, ToneTransportate, UM)" & vbCrLf & _
                 "VALUES(" & codDevizBD & ", " & codGrupResursa & ", 0, '" & utilDB.OptimizareStrForSql(dt.Rows(0).Item("Denumire").ToString().Trim(), True) & "', 0, 0, 0, 1, 0, 0, " & Optim.getLongValue(row("Ordine_tehnologica").ToString()) & ", 0, 0, 0, 0, 0, '" & utilDB.OptimizareStrForSql(row("Articol").ToString().Trim(), True) & "', 'A', 0, '" & utilDB.OptimizareStrForSql(getUM(dt.Rows(0).Item("Cod_UM").ToString()), True).Replace(".", "").Trim() & "')"
            cmd.CommandText = strSql
            cmd.ExecuteNonQuery()

            ' Labour surcharge example: Spor_manopera 5 and Spor_exploatare 2 give SporManopera 7.
            ' The material and equipment surcharges are copied as they are, and the transport
            ' surcharge is 0.
            Dim sel As Decimal = Optim.getDecimalValue(row("Spor_manopera")) + sporExploatareBR

            strSql = "INSERT INTO Link_Deviz_GrupResursa (codDeviz, codGrupResursa, Explicitat, Cantitate, IndexManopera, IndexMaterial, IndexTransport, IndexUtilaj, PozitieInDeviz, SporManopera, SporMaterial, SporTransport, SporUtilaj) " & vbCrLf & _
                     "VALUES (" & codDevizBD & ", " & codGrupResursa & ", 0, " & utilDB.VirgulaInPunctDec(CDec(row("Cantitate").ToString())) & ", 0, 0, 0, 0, " & Optim.getLongValue(row("Ordine_tehnologica").ToString()) & ", " & utilDB.VirgulaInPunctDec(sel) & ", " & utilDB.VirgulaInPunctDec(CDec(row("Spor_materiale").ToString())) & ", " & utilDB.VirgulaInPunctDec(0D) & ", " & utilDB.VirgulaInPunctDec(CDec(row("Spor_utilaj").ToString())) & ")"
            cmd.CommandText = strSql
            cmd.ExecuteNonQuery()

            ' poz counts every component, articles included. Components ordered resource, article,
            ' resource give the two resources PozitieInArticol 1 and 3.
            Dim poz As Integer = 1
            For Each row1 As DataRow In detaliiResursa(_tipNC, row("Articol").ToString()).Rows
                If row1("Tip_articol").ToString() = _tipArticol Then
                    ' A nested article gets the composite group's code as codNorma, while
                    ' importaArticolDirect creates its own group and links it to the estimate.
                    importaArticolDirect(codDevizDS, codDevizBD, row1, codBP, cnn, tran, codGrupResursa)
                Else
                    ' ------------------------------------------------------------------------------------
                    'acum importa resursa efectiva din norma compusa
                    ' -- poz = 1 trb sa ia in considerare elementele articol 
                    importaResursaDirectaNormaCompusa(codDevizDS, codDevizBD, codGrupResursa, poz, row1, row, cnn, tran)
                    ' ------------------------------------------------------------------------------------

                End If
                poz += 1
            Next

        Catch ex As Exception
            MessageBox.Show("Err nc")
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Imports one non-article component of a composite norm. It reserves a resource code, reads
    ''' the component's details by type, prices it, inserts a Resursa row, then links it under
    ''' codGrupResursa at pozInArticol. A component whose details are not found inserts nothing.
    ''' </summary>
    Private Sub importaResursaDirectaNormaCompusa(ByVal codDevizDS As Integer, ByVal codDevizBD As Long, ByVal codGrupResursa As Long, ByVal pozInArticol As Integer, ByVal row As DataRow, ByVal rowParinte As DataRow, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = cnn
        cmd.Transaction = tran

        'bdn
        Dim plaje As New PlajeCoduri("Resursa", "codResursa", cmd)
        Dim plajaLibera As Long = plaje.getPlajaLibera()
        Dim codGasit As Long = 10000000
        Dim codResursa As Long = (New clsGetCod("Resursa", "codResursa", cmd, plajaLibera, plajaLibera + 10000000)).getCodMax_PlajeCoduri()
        If codResursa = plajaLibera + 10000000 Then
            plaje = New PlajeCoduri("Resursa", "codResursa", cmd)
            plaje.determinaPlajeLibere("Resursa", "codResursa")
        End If

        Dim dt As New DataTable
        Dim exista As Boolean = False

        Try
            ' Only types 1, 2, 3, 6 and 4 load details; any other type leaves dt empty, and the
            ' Exit Sub below skips the component.
            Select Case row("Tip_articol").ToString()
                Case _tipMaterial
                    dt = detaliiResursa(_tipMaterial, row("Articol").ToString())
                Case _tipManopera
                    dt = detaliiResursa(_tipManopera, row("Articol").ToString())
                Case _tipUtilaj
                    dt = detaliiResursa(_tipUtilaj, row("Articol").ToString())
                Case _tipTransport
                    dt = detaliiResursa(_tipTransport, row("Articol").ToString())

                Case _tipLista
                    dt = detaliiResursa(_tipLista, row("Articol").ToString())
            End Select

            If dt.Rows.Count = 0 Then Exit Sub

            Dim dataPret As Date
            Dim pret As Decimal

            ' Details whose Norma starts with TRA take the row's Pret_unitar_transport as price,
            ' with no lookup in the price base.
            If dt.Columns.Contains("Norma") AndAlso dt.Rows.Count > 0 AndAlso dt.Rows(0)("Norma").ToString().Trim().StartsWith("TRA") Then
                'transport
                pret = Optim.getDecimalValue(row("Pret_unitar_transport"))
                dataPret = Date.Now
            Else
                'caut sa vad daca exista pret in vec pret
                Dim dtPret = pretResursa(dt.Rows(0)("Resursa").ToString())
                If dtPret.Rows.Count = 0 Then
                    'ia pret 0
                    pret = 0
                    dataPret = Date.Now
                Else
                    dataPret = Optim.getDateValue(dtPret.Rows(0)("Data_actualizarii"))
                    pret = Optim.getDecimalValue(dtPret.Rows(0)("Pret_actualizat"))
                    ' Price scaling example: Pret_actualizat 25000, with GetLeuNou True and eRON
                    ' False, gives 2.5; with GetLeuNou False and eRON True, 2.5 gives 25000. When
                    ' both flags agree, the price is unchanged.
                    If Optiuni.GetLeuNou = True AndAlso eRON = False Then
                        pret /= 10000
                    ElseIf Optiuni.GetLeuNou = False AndAlso eRON = True Then
                        pret *= 10000
                    End If
                End If
            End If

            Dim strSql As String

            ' Inserts a Resursa row with Tip 1 to 4 for material, labour, equipment and transport.
            ' A list component (type 4) loads details but has no insert case, so exista stays
            ' False and no link is written.
            Select Case row("Tip_articol").ToString()
                Case _tipMaterial

                    Dim greutate As Decimal = CDec(dt.Rows(0)("Greutate").ToString())

                    ' A zero weight is stored as 0.00001 instead of 0.
                    If greutate = 0 Then
                        greutate = 0.00001D
                    End If


                    strSql = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, UM, Pret449, Greutate, codGrup1, codGrup2, DenumireGrup1, DenumireGrup2, Pret, Moneda, SursaPret, DataSetarePret, DataPret, SimbolOferta, DenumireOferta, UMOferta, codPartener, DenumirePartener, codGrup1Oferta, codGrup2Oferta, DenumireGrup1Oferta, DenumireGrup2Oferta, DenumireAuto, TipAuto, DistantaAuto, PretAuto, MonedaPretAuto, DataPretAuto, VitezaAuto) " & vbCrLf & _
                         "VALUES (" & codDevizBD & ", " & codResursa & ", 0, 1, '" & TextSql(row("Resursa").ToString()) & "', '" & utilDB.OptimizareStrForSql(dt.Rows(0)("Denumire").ToString().Trim(), True) & "', '" & utilDB.OptimizareStrForSql(getUM(dt.Rows(0)("Cod_UM").ToString()), True).Replace(".", "").Trim() & "', 1, " & utilDB.VirgulaInPunctDec(greutate) & ", 0, 0, 'Diverse', 'Diverse', " & utilDB.VirgulaInPunctDec(pret) & ", 'lei', '" & utilListePreturi.SursaPret.Delta.ToString() & "', GETDATE(), GETDATE(), '" & utilDB.OptimizareStrForSql(row("Resursa").ToString(), True) & "', '" & utilDB.OptimizareStrForSql(dt.Rows(0)("Denumire").ToString(), True) & "', '" & utilDB.OptimizareStrForSql(getUM(dt.Rows(0)("Cod_UM").ToString()), True).Replace(".", "").Trim() & "', 0, 'Furnizor Delta', 0, 0, 'Diverse', 'Diverse', 'Transport Delta', 'Transport rutier', 1, " & utilDB.VirgulaInPunctDec(0D) & ", 'lei', GETDATE(), 50)"
                    cmd.CommandText = strSql
                    cmd.ExecuteNonQuery()
                    exista = True


                Case _tipManopera
                    strSql = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, UM, Pret449,codGrup1, codGrup2, DenumireGrup1, DenumireGrup2, Pret, Moneda, SursaPret, DataSetarePret, DataPret, codPartener)" & vbCrLf & _
                             "VALUES(" & codDevizBD & ", " & codResursa & ", 0, 2, '" & TextSql(row("Resursa").ToString()) & "', '" & utilDB.OptimizareStrForSql(dt.Rows(0)("Denumire").ToString().Trim(), True) & "', 'ora', " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(dt.Rows(0)("Tarif_449"))) & ", 0, 0, 'Diverse', 'Diverse', " & utilDB.VirgulaInPunctDec(pret) & ", 'lei', '" & utilListePreturi.SursaPret.Delta.ToString() & "', GETDATE(), GETDATE(), 0)"
                    cmd.CommandText = strSql
                    cmd.ExecuteNonQuery()
                    exista = True

                Case _tipUtilaj
                    strSql = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, UM, Pret449, TipUtilaj, PretCarburant, MonedaCarburant, ConsumCarburant, Pret, Moneda, SursaPret, DataSetarePret, DataPret, codPartener)" & vbCrLf & _
                             "VALUES(" & codDevizBD & ", " & codResursa & ", 0, 3, '" & TextSql(row("Resursa").ToString()) & "', '" & utilDB.OptimizareStrForSql(dt.Rows(0)("Denumire").ToString().Trim(), True) & "', 'ora', " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(dt.Rows(0)("Functionare_449"))) & ", 'Termic', 0, 'lei', 0, " & utilDB.VirgulaInPunctDec(pret) & ", 'lei', '" & utilListePreturi.SursaPret.Delta.ToString() & "', GETDATE(), GETDATE(), 0)"
                    cmd.CommandText = strSql
                    cmd.ExecuteNonQuery()
                    exista = True

                Case _tipTransport
                    strSql = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, UM, Pret449,  Pret, Moneda, SursaPret, DataSetarePret, DataPret, codPartener)" & vbCrLf & _
                             "VALUES(" & codDevizBD & ", " & codResursa & ", 0, 4, '" & TextSql(row("Resursa").ToString()) & "', '" & utilDB.OptimizareStrForSql(dt.Rows(0)("Denumire").ToString().Trim(), True) & "', 'tona', 1, " & utilDB.VirgulaInPunctDec(pret) & ", 'lei', '" & utilListePreturi.SursaPret.Delta.ToString() & "', GETDATE(), GETDATE(), 0)"
                    cmd.CommandText = strSql
                    cmd.ExecuteNonQuery()
                    exista = True

            End Select

            Dim consumSpecific As Decimal = 1

            If exista Then

                'pentru norma compusa avand ca element o resursa -- trb sa setam pozitia relativ la linia articolului
                'si consumul specific cel din bd - cred
                strSql = "INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, codResursa, PozitieInArticol, PozitieInDeviz, Cantitate, codLista, IndexManopera, IndexMaterial, IndexUtilaj, IndexTransport, SporManopera, SporMaterial, SporTransport, SporUtilaj, Sursa, UMLista) " & vbCrLf & _
                         "VALUES (" & codDevizBD & ", " & codGrupResursa & ", " & codResursa & ", " & pozInArticol & ", " & Optim.getLongValue(rowParinte("Ordine_tehnologica").ToString()) & ", " & vbCrLf & utilDB.VirgulaInPunctDec(CDec(row("Consum_specific").ToString())) & ", 0, 0, 0, 0, 0, 0, 0, 0, 0, 'R', '')"
                cmd.CommandText = strSql
                cmd.ExecuteNonQuery()
            End If
        Catch ex As Exception
            MessageBox.Show("err rdnc")
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Imports a norm article as a level-1 group of Tip 'A'. It inserts the group and its estimate
    ''' link, then one resource per recipe row from NORME, then an extra element for articles whose
    ''' code has one of several prefixes, and finally the resources named by the article's up to
    ''' five lists. codNorma is passed in by importaNormaCompusa for nested articles.
    ''' </summary>
    Private Sub importaArticolDirect(ByVal codDevizDS As Integer, ByVal codDevizBD As Long, ByVal row As DataRow, ByVal codBP As String, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, ByVal codNorma As Long)
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = cnn
        cmd.Transaction = tran

        Dim dtDetalii As DataTable = detaliiResursa(_tipArticol, row("Articol").ToString())

        Dim cod As New clsGetCod("GrupResursa", "codGrupResursa", cnn, tran)
        Dim codGrupResursa As Long = cod.getCodMax()

        ' Optim.getDecimalValue is used here, whereas importaNormaCompusa and
        ' importaResursaDirecta use CDec.
        Dim sporExploatareBR As Decimal = Optim.getDecimalValue(utilDB.executeScalar("SELECT Spor_exploatare FROM BAZA_PRETURI_COEFICIENTI WHERE Baza = '" & TextSql(codBP) & "'", New SqlConnection(BDSConnectionString)))

        'pentru NORMA DE BAZA

        Dim cnnbdn As New SqlConnection(BDNConnectionString)

        Dim dt As New DataTable
        ' SPECIFIC_NORME is read from BDN; its first row gives the group's name and unit, so an
        ' article without a row there throws inside the Try.
        Dim strSql As String = "SELECT * FROM SPECIFIC_NORME WHERE Norma = @articol"
        Dim da As New SqlDataAdapter(strSql, cnnbdn)
        da.SelectCommand.Parameters.AddWithValue("@articol", row("Articol").ToString())
        da.Fill(dt)

        Try
            ' The norm name is stored both as Denumire and DenumireAlternativa, and Simbol holds
            ' the article code.
            strSql = "INSERT INTO GrupResursa (codDeviz, codGrupResursa, codSursa, Denumire, DenumireAlternativa, DistantaParcursa, GreutateMateriale, MaterialBeneficiar, Nivel, OreManopera, OreUtilaj, PozitieInDeviz, PretUnitarManopera, PretUnitarMateriale, PretUnitarTransport, PretUnitarUtilaj, ProcentMaterialMarunt, Simbol, Tip, ToneTransportate, UM)" & vbCrLf & _
                     "VALUES(" & codDevizBD & ", " & codGrupResursa & ", 0, '" & utilDB.OptimizareStrForSql(dt.Rows(0)("Denumire").ToString().Trim(), True) & "','" & utilDB.OptimizareStrForSql(dt.Rows(0)("Denumire").ToString().Trim(), True) & "', 0, 0, 0, 1, 0, 0, " & Optim.getLongValue(row("Ordine_tehnologica").ToString()) & ", 0, 0, 0, 0, 0, '" & utilDB.OptimizareStrForSql(row("Articol").ToString().Trim(), True) & "', 'A', 0, '" & utilDB.OptimizareStrForSql(getUM(dt.Rows(0)("Cod_UM").ToString()), True).Replace(".", "").Trim() & "')"
            cmd.CommandText = strSql
            cmd.ExecuteNonQuery()

            Dim sel As Decimal = Optim.getDecimalValue(row("Spor_manopera")) + sporExploatareBR

            ' Poz_SF repeats Ordine_tehnologica, written as a quoted literal; SporManopera again
            ' adds the price base's Spor_exploatare.
            strSql = "INSERT INTO Link_Deviz_GrupResursa (codDeviz, codGrupResursa, Explicitat, Cantitate, IndexManopera, IndexMaterial, IndexTransport, IndexUtilaj, PozitieInDeviz, SporManopera, SporMaterial, SporTransport, SporUtilaj, Poz_SF) " & vbCrLf & _
                     "VALUES (" & codDevizBD & ", " & codGrupResursa & ", 0, " & utilDB.VirgulaInPunctDec(CDec(row("Cantitate").ToString())) & ", 0, 0, 0, 0, " & Optim.getLongValue(row("Ordine_tehnologica").ToString()) & ", " & utilDB.VirgulaInPunctDec(sel) & ", " & utilDB.VirgulaInPunctDec(CDec(row("Spor_materiale").ToString())) & ", " & utilDB.VirgulaInPunctDec(0D) & ", " & utilDB.VirgulaInPunctDec(CDec(row("Spor_utilaj").ToString())) & ",'" & Optim.getLongValue(row("Ordine_tehnologica").ToString()) & "')"
            cmd.CommandText = strSql
            cmd.ExecuteNonQuery()

            Dim poz As Integer = 1

            ' Recipe rows for the article come from NORME; each one becomes a resource at the
            ' positions 1, 2, 3 and so on.
            Dim dtReteta As DataTable = detaliiResursa(_tipArticol, row("Articol").ToString())
            For Each row1 As DataRow In dtReteta.Rows
                importaResReteta(codDevizDS, codDevizBD, codGrupResursa, poz, row1, row, cnn, tran)
                poz += 1
            Next

            'grila 5
            'ia straturile efective daca articolul reprezinta o sapatura
            Dim art As String = row("Articol").ToString().Trim()
            Dim simbolArt As String = dt.Rows(0)("Denumire").ToString().Trim()
            ' After the recipe loop poz is one past the last recipe position. For example, with
            ' three recipe rows the extra element gets position 4. All four prefix branches make
            ' the same call with a Nothing row; importaResReteta decides from the prefix itself
            ' what to insert.
            If art.StartsWith("XA") Then

                importaResReteta(codDevizDS, codDevizBD, codGrupResursa, poz, Nothing, row, cnn, tran)

            ElseIf art.StartsWith("XC") OrElse art.StartsWith("XI") OrElse art.StartsWith("YC") Then
                'ia elementul de material de baza
                importaResReteta(codDevizDS, codDevizBD, codGrupResursa, poz, Nothing, row, cnn, tran)

            ElseIf art.StartsWith("YB") Then
                importaResReteta(codDevizDS, codDevizBD, codGrupResursa, poz, Nothing, row, cnn, tran)

            ElseIf art.StartsWith("TRA") Then
                importaResReteta(codDevizDS, codDevizBD, codGrupResursa, poz, Nothing, row, cnn, tran)

            End If

            ' ------------------------------------------------------------------------------------
            'acum importa lista din care provin resursele din baza
            ' importresursa efective
            ' ------------------------------------------------------------------------------------

            Dim arrResurseListe As New ArrayList
            Dim dtl As DataTable

            ' Checks the columns Lista_1 to Lista_5 together with Pozitie_Lista_1 to
            ' Pozitie_Lista_5. Each list with rows at that Pozitia contributes its resources, and
            ' arrResurseListe keeps a resource from being imported twice for the same article: if
            ' Lista_1 and Lista_3 both yield resource M100, only the first one is imported.
            For zz As Integer = 1 To 5
                dtl = detaliiResursa(_tipLista, row("Lista_" & zz.ToString()).ToString())
                If dtl.Rows.Count > 0 Then

                    ' The Pozitia filter compares with a quoted value; an empty Lista_n column
                    ' looks up list '' and normally returns no rows.
                    If dtl.Select("Pozitia = '" & row("Pozitie_Lista_" & zz.ToString()).ToString() & "'").Length > 0 Then
                        For Each rowl As DataRow In dtl.Select("Pozitia = '" & row("Pozitie_Lista_" & zz.ToString()).ToString() & "'")
                            If arrResurseListe.IndexOf(rowl("Resursa")) = -1 Then
                                importaResursaDinLista(codDevizDS, codDevizBD, codGrupResursa, rowl, row, cnn, tran)
                                arrResurseListe.Add(rowl("Resursa"))
                            End If
                        Next
                    End If
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("err ad")
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Imports one resource reached through a list of a norm article. It reserves a resource code,
    ''' loads details by Tip_resursa, prices it, inserts a Resursa row, and links it with a quantity
    ''' scaled by the parent article's Cantitate.
    ''' </summary>
    Private Sub importaResursaDinLista(ByVal codDevizDS As Integer, ByVal codDevizBD As Long, ByVal codGrupResursa As Long, ByVal row As DataRow, ByVal rowParinte As DataRow, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = cnn
        cmd.Transaction = tran

        Dim plaje As New PlajeCoduri("Resursa", "codResursa", cmd)
        Dim plajaLibera As Long = plaje.getPlajaLibera()
        Dim codGasit As Long = 10000000
        Dim codResursa As Long = (New clsGetCod("Resursa", "codResursa", cmd, plajaLibera, plajaLibera + 10000000)).getCodMax_PlajeCoduri()
        If codResursa = plajaLibera + 10000000 Then
            plaje = New PlajeCoduri("Resursa", "codResursa", cmd)
            plaje.determinaPlajeLibere("Resursa", "codResursa")
        End If

        Dim dt As New DataTable
        Dim exista As Boolean = False

        Try
            ' Only resource types 1, 2, 3 and 6 are handled; any other type leaves dt empty, and
            ' the Exit Sub below skips the row.
            Select Case row("Tip_resursa").ToString()
                Case _tipMaterial
                    dt = detaliiResursa(_tipMaterial, row("Resursa").ToString())
                Case _tipManopera
                    dt = detaliiResursa(_tipManopera, row("Resursa").ToString())
                Case _tipUtilaj
                    dt = detaliiResursa(_tipUtilaj, row("Resursa").ToString())
                Case _tipTransport
                    dt = detaliiResursa(_tipTransport, row("Resursa").ToString())

            End Select

            If dt.Rows.Count = 0 Then Exit Sub

            Dim dataPret As Date
            Dim pret As Decimal

            If dt.Columns.Contains("Norma") AndAlso dt.Rows.Count > 0 AndAlso dt.Rows(0)("Norma").ToString().Trim().StartsWith("TRA") Then
                'transport
                pret = Optim.getDecimalValue(row("Pret_unitar_transport"))
                dataPret = Date.Now
            Else
                'caut sa vad daca exista pret in vec pret
                Dim dtPret = pretResursa(dt.Rows(0)("Resursa").ToString())
                If dtPret.Rows.Count = 0 Then
                    'ia pret 0
                    pret = 0
                    dataPret = Date.Now
                Else
                    dataPret = Optim.getDateValue(dtPret.Rows(0)("Data_actualizarii"))
                    pret = Optim.getDecimalValue(dtPret.Rows(0)("Pret_actualizat"))
                    If Optiuni.GetLeuNou = True AndAlso eRON = False Then
                        pret /= 10000
                    ElseIf Optiuni.GetLeuNou = False AndAlso eRON = True Then
                        pret *= 10000
                    End If
                End If
            End If

            Dim strSql As String = ""

            Select Case row("Tip_resursa").ToString()
                Case _tipMaterial
                    ' For materials, the resolved price goes to Pret, and Greutate takes the
                    ' detail row's Greutate column.
                    Dim greutate As Decimal = pret

                    strSql = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, DenumireAlternativa, UM, Pret449, Greutate, codGrup1, codGrup2, DenumireGrup1, DenumireGrup2, Pret, Moneda, SursaPret, DataSetarePret, DataPret, SimbolOferta, DenumireOferta, UMOferta, codPartener, DenumirePartener, codGrup1Oferta, codGrup2Oferta, DenumireGrup1Oferta, DenumireGrup2Oferta, DenumireAuto, TipAuto, DistantaAuto, PretAuto, MonedaPretAuto, DataPretAuto, VitezaAuto) " & vbCrLf & _
                             "VALUES (" & codDevizBD & ", " & codResursa & ", 0, 1, '" & TextSql(row("Resursa").ToString()) & "', '" & utilDB.OptimizareStrForSql(dt.Rows(0)("Denumire").ToString(), True).Trim() & "', '" & utilDB.OptimizareStrForSql(dt.Rows(0)("Denumire").ToString(), True).Trim() & "','" & utilDB.OptimizareStrForSql(getUM(dt.Rows(0)("Cod_UM").ToString()), True).Replace(".", "").Trim() & "', 1, " & utilDB.VirgulaInPunctDec(CDec(dt.Rows(0)("Greutate").ToString())) & ", 0, 0, 'Diverse', 'Diverse', " & utilDB.VirgulaInPunctDec(greutate) & ", 'lei', '" & utilListePreturi.SursaPret.Delta.ToString() & "', GETDATE(), GETDATE(), '" & utilDB.OptimizareStrForSql(row("Resursa").ToString(), True) & "', '" & utilDB.OptimizareStrForSql(dt.Rows(0)("Denumire").ToString(), True).Trim() & "', '" & utilDB.OptimizareStrForSql(getUM(dt.Rows(0)("Cod_UM").ToString()), True).Replace(".", "").Trim() & "', 0, 'Furnizor Delta', 0, 0, 'Diverse', 'Diverse', 'Transport Delta', 'Transport rutier', 1, " & utilDB.VirgulaInPunctDec(0D) & ", 'lei', GETDATE(), 50)"
                    cmd.CommandText = strSql
                    cmd.ExecuteNonQuery()

                Case _tipManopera
                    Dim manopera As Decimal = pret

                    strSql = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire,DenumireAlternativa, UM, Pret449,codGrup1, codGrup2, DenumireGrup1, DenumireGrup2, Pret, Moneda, SursaPret, DataSetarePret, DataPret, codPartener)" & vbCrLf & _
                             "VALUES(" & codDevizBD & ", " & codResursa & ", 0, 2, '" & TextSql(row("Resursa").ToString()) & "', '" & utilDB.OptimizareStrForSql(dt.Rows(0)("Denumire").ToString(), True).Trim() & "', '" & utilDB.OptimizareStrForSql(dt.Rows(0)("Denumire").ToString(), True).Trim() & "','ora', 1, 0, 0, 'Diverse', 'Diverse', " & utilDB.VirgulaInPunctDec(manopera) & ", 'lei', '" & utilListePreturi.SursaPret.Delta.ToString() & "', GETDATE(), GETDATE(), 0)"
                    cmd.CommandText = strSql
                    cmd.ExecuteNonQuery()

                Case _tipUtilaj
                    Dim utilaj As Decimal = pret

                    strSql = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, DenumireAlternativa, UM, Pret449, TipUtilaj, PretCarburant, MonedaCarburant, ConsumCarburant, Pret, Moneda, SursaPret, DataSetarePret, DataPret, codPartener)" & vbCrLf & _
                             "VALUES(" & codDevizBD & ", " & codResursa & ", 0, 3, '" & TextSql(row("Resursa").ToString()) & "', '" & utilDB.OptimizareStrForSql(dt.Rows(0)("Denumire").ToString(), True).Trim() & "', '" & utilDB.OptimizareStrForSql(dt.Rows(0)("Denumire").ToString(), True).Trim() & "','ora', 1, 'Termic', 0, 'lei', 0, " & utilDB.VirgulaInPunctDec(utilaj) & ", 'lei', '" & utilListePreturi.SursaPret.Delta.ToString() & "', GETDATE(), GETDATE(), 0)"
                    cmd.CommandText = strSql
                    cmd.ExecuteNonQuery()

                Case _tipTransport
                    Dim transport As Decimal = pret

                    strSql = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, DenumireAlternativa, UM, Pret449,  Pret, Moneda, SursaPret, DataSetarePret, DataPret, codPartener)" & vbCrLf & _
                             "VALUES(" & codDevizBD & ", " & codResursa & ", 0, 4, '" & TextSql(row("Resursa").ToString()) & "', '" & utilDB.OptimizareStrForSql(dt.Rows(0)("Denumire").ToString(), True).Trim() & "', '" & utilDB.OptimizareStrForSql(dt.Rows(0)("Denumire").ToString(), True).Trim() & "','tona', 1, " & utilDB.VirgulaInPunctDec(transport) & ", 'lei', '" & utilListePreturi.SursaPret.Delta.ToString() & "', GETDATE(), GETDATE(), 0)"
                    cmd.CommandText = strSql
                    cmd.ExecuteNonQuery()

            End Select

            ' The parent article's Cantitate is the divisor for the link quantity; 0 is replaced
            ' by 1 so the division below cannot be by zero.
            Dim coefPoz As Decimal = CDec(rowParinte("Cantitate"))
            If coefPoz = 0 Then coefPoz = 1

            Dim codOriginal As Long = 0

            ' A numeric resource code is used as the position in the article; otherwise the
            ' position is 500 plus the list position. For example, Resursa ABC at Pozitia 3 gives
            ' 503.
            If IsNumeric(row("Resursa").ToString()) Then
                codOriginal = CLng(row("Resursa").ToString())
            Else
                codOriginal = 500 + CInt(row("Pozitia"))
            End If



            ' Cantitate is the Consum_specific that NORME gives for this article and list, divided
            ' by coefPoz: 12 with Cantitate 4 gives 3. With no matching NORME row, ExecuteScalar
            ' returns Nothing and CDec turns it into 0; Sursa is 'L'.
            strSql = "INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, codResursa, PozitieInArticol, PozitieInDeviz, Cantitate, codLista, IndexManopera, IndexMaterial, IndexUtilaj, IndexTransport, SporManopera, SporMaterial, SporTransport, SporUtilaj, Sursa, UMLista) " & vbCrLf & _
                     "VALUES (" & codDevizBD & ", " & codGrupResursa & ", " & codResursa & ", " & codOriginal & ", " & CInt(rowParinte("Ordine_tehnologica")) & ", " & utilDB.VirgulaInPunctDec(Decimal.Divide(CDec(getValue("Consum_specific", "NORME", "Norma = '" & TextSql(rowParinte("Articol").ToString()) & "' AND Resursa = '" & TextSql(row("Lista").ToString()) & "'", 0)), coefPoz)) & ", 0, 0, 0, 0, 0, 0, 0, 0, 0, 'L', '')"
            cmd.CommandText = strSql
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("err rl")
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the BAZA_PRETURI_RESURSE rows for one resource in the current price base codBP. Each
    ''' If(..., "") passes "" instead of Nothing as the parameter value. Fill opens and closes the
    ''' connection itself.
    ''' </summary>
    Private Function pretResursa(ByVal codResursa As String) As DataTable
        Dim cnnbdn As New SqlConnection(BDSConnectionString)

        Dim dt As New DataTable
        Dim strSql As String = "SELECT * FROM BAZA_PRETURI_RESURSE WHERE Resursa = @resursa AND Baza = @baza"
        Dim da As New SqlDataAdapter(strSql, cnnbdn)
        da.SelectCommand.Parameters.AddWithValue("@resursa", If(codResursa, ""))
        da.SelectCommand.Parameters.AddWithValue("@baza", If(codBP, ""))
        da.Fill(dt)

        cnnbdn.Close()

        Return dt
    End Function


    ''' <summary>
    ''' Works in two modes. With a recipe row, it imports that resource with the row's
    ''' Consum_specific. With row Nothing, it derives one element from the parent article's code
    ''' prefix and price columns, with quantity 1. Either way it inserts one Resursa row and one
    ''' link, unless no type could be determined.
    ''' </summary>
    Private Sub importaResReteta(ByVal codDevizDS As Integer, ByVal codDevizBD As Long, ByVal codGrupResursa As Long, ByVal pozInArticol As Integer, ByVal row As DataRow, ByVal rowParinte As DataRow, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = cnn
        cmd.Transaction = tran

        Dim consumSpecific As Decimal = 0
        Dim codResursaReteta As String = ""
        Dim denumireResursaReteta As String = ""
        Dim strSql As String
        Dim tipResursaReteta As String = ""
        Dim um As String = ""
        Dim greut As Decimal = 0
        Dim pret449 As Decimal = 0
        Dim pretRes As Decimal = 0
        Dim dataPret As Date

        Dim dt As New DataTable
        Dim cnnbdn As SqlConnection
        Dim da As SqlDataAdapter

        Try
            ' Reserves a resource code from a free range, as in importaResursaDirectaNormaCompusa;
            ' the code is taken even when nothing ends up being inserted.
            Dim plaje As New PlajeCoduri("Resursa", "codResursa", cmd)
            Dim plajaLibera As Long = plaje.getPlajaLibera()

            Dim codGasit As Long = 10000000

            Dim codResursa As Long = (New clsGetCod("Resursa", "codResursa", cmd, plajaLibera, plajaLibera + 10000000)).getCodMax_PlajeCoduri()

            If codResursa = plajaLibera + 10000000 Then
                plaje = New PlajeCoduri("Resursa", "codResursa", cmd)
                plaje.determinaPlajeLibere("Resursa", "codResursa")
            End If

            Dim exista As Boolean = False

            ' In recipe mode, details are loaded by Tip_resursa, and dt.Rows(0) assumes that the
            ' resource exists; a missing one throws and is shown as "err rr".
            If Not IsNothing(row) Then

                tipResursaReteta = row("Tip_resursa").ToString()
                Select Case tipResursaReteta
                    Case _tipMaterial
                        dt = detaliiResursa(_tipMaterial, row("Resursa").ToString())

                        um = getUM(dt.Rows(0)("Cod_UM").ToString())
                        greut = Optim.getDecimalValue(dt.Rows(0)("Greutate").ToString())
                        denumireResursaReteta = dt.Rows(0)("Denumire").ToString().Trim()

                    Case _tipManopera

                        dt = detaliiResursa(_tipManopera, row("Resursa").ToString())

                        pret449 = Optim.getDecimalValue(dt.Rows(0)("Tarif_449"))
                        denumireResursaReteta = dt.Rows(0)("Denumire").ToString().Trim()

                    Case _tipUtilaj

                        dt = detaliiResursa(_tipUtilaj, row("Resursa").ToString())

                        pret449 = Optim.getDecimalValue(dt.Rows(0)("Functionare_449"))
                        denumireResursaReteta = dt.Rows(0)("Denumire").ToString().Trim()

                    Case _tipTransport

                        dt = detaliiResursa(_tipTransport, row("Resursa").ToString())

                        denumireResursaReteta = dt.Rows(0)("Denumire").ToString().Trim()

                    ' For a list, LISTE is loaded; the name inserted later comes from
                    ' SPECIFIC_LISTE instead.
                    Case _tipLista
                        dt = detaliiResursa(_tipLista, row("Resursa").ToString())
                End Select

                codResursaReteta = row("Resursa").ToString().Trim()

                consumSpecific = Optim.getDecimalValue(row("Consum_specific"))
            Else
                ' In cazul sapaturilor, rezulta lista din care se extrage elementul materialNec
                strSql = "SELECT * FROM SPECIFIC_NORME WHERE Norma = @articol"
                ' Without a recipe row, dt gets the parent article's SPECIFIC_NORME row; its
                ' Denumire names the derived element, and for YB articles it also decides between
                ' equipment and labour.
                cnnbdn = New SqlConnection(BDNConnectionString)
                da = New SqlDataAdapter(strSql, cnnbdn)
                da.SelectCommand.Parameters.AddWithValue("@articol", rowParinte("Articol").ToString())
                da.Fill(dt)
            End If


            ' tipResursaReteta is empty only in the Nothing-row mode, unless a recipe row has an
            ' empty Tip_resursa. TRA and XA articles become a transport-like element priced with
            ' Pret_unitar_transport. XC, XI and YC articles become a material with
            ' Pret_unitar_materiale. YB articles become equipment when the norm name contains
            ' utilaj, which is checked first, or labour when it contains manopera. A YB name with
            ' neither word matches no branch, and nothing is inserted.
            If tipResursaReteta = "" AndAlso rowParinte("Articol").ToString().Trim().StartsWith("TRA") Then

                pretRes = Optim.getDecimalValue(rowParinte("Pret_unitar_transport"))
                dataPret = Date.Now

                tipResursaReteta = _tipTRA
                codResursaReteta = rowParinte("Articol").ToString().Trim()
                denumireResursaReteta = dt.Rows(0)("Denumire").ToString().Trim()
                consumSpecific = 1

            ElseIf tipResursaReteta = "" AndAlso rowParinte("Articol").ToString().Trim().StartsWith("XA") Then
                ' Pentru sapaturi material NEC
                pretRes = Optim.getDecimalValue(rowParinte("Pret_unitar_transport"))
                dataPret = Date.Now
                tipResursaReteta = _tipTRA
                codResursaReteta = rowParinte("Articol").ToString().Trim()
                denumireResursaReteta = dt.Rows(0)("Denumire").ToString().Trim()
                consumSpecific = 1

            ElseIf tipResursaReteta = "" AndAlso (rowParinte("Articol").ToString().Trim().StartsWith("XC") _
                    OrElse rowParinte("Articol").ToString().Trim().StartsWith("XI") _
                    OrElse rowParinte("Articol").ToString().Trim().StartsWith("YC")) Then

                'trb pretul materialului de baza din articol
                pretRes = Optim.getDecimalValue(rowParinte("Pret_unitar_materiale"))
                dataPret = Date.Now
                tipResursaReteta = _tipMaterial
                codResursaReteta = rowParinte("Articol").ToString().Trim()
                denumireResursaReteta = dt.Rows(0)("Denumire").ToString().Trim()
                consumSpecific = 1

                um = getUM(dt.Rows(0)("Cod_UM").ToString())

            ElseIf tipResursaReteta = "" AndAlso rowParinte("Articol").ToString().Trim().StartsWith("YB") AndAlso dt.Rows(0)("Denumire").ToString().ToLower().IndexOf("utilaj") > -1 Then

                pretRes = Optim.getDecimalValue(rowParinte("Pret_unitar_utilaje"))
                dataPret = Date.Now
                tipResursaReteta = _tipUtilaj
                codResursaReteta = rowParinte("Articol").ToString().Trim()
                denumireResursaReteta = dt.Rows(0)("Denumire").ToString().Trim()
                consumSpecific = 1

            ElseIf tipResursaReteta = "" AndAlso rowParinte("Articol").ToString().Trim().StartsWith("YB") AndAlso dt.Rows(0)("Denumire").ToString().ToLower().IndexOf("manopera") > -1 Then

                pretRes = Optim.getDecimalValue(rowParinte("Pret_unitar_manopera"))
                dataPret = Date.Now
                tipResursaReteta = _tipManopera
                codResursaReteta = rowParinte("Articol").ToString().Trim()
                denumireResursaReteta = dt.Rows(0)("Denumire").ToString().Trim()
                consumSpecific = 1

            ElseIf dt.Rows.Count > 0 AndAlso tipResursaReteta <> "" Then
                'caut sa vad daca exista pret in vec pret
                Dim dtPr As DataTable = pretResursa(dt.Rows(0)("Resursa").ToString())

                If dtPr.Rows.Count = 0 Then
                    'ia pret 0
                    pretRes = 0
                    dataPret = Date.Now
                Else
                    dataPret = Optim.getDateValue(dtPr.Rows(0)("Data_actualizarii"))
                    pretRes = Optim.getDecimalValue(dtPr.Rows(0)("Pret_actualizat"))
                    If Optiuni.GetLeuNou = True AndAlso eRON = False Then
                        pretRes /= 10000

                    ElseIf Optiuni.GetLeuNou = False AndAlso eRON = True Then
                        pretRes *= 10000
                    End If
                End If
            End If


            ' Both _tipTRA and _tipTransport are written with Tip 4 and unit tona. Derived
            ' elements keep the parent article code as Simbol, so the resource and its group share
            ' one symbol.
            Select Case tipResursaReteta
                Case _tipMaterial

                    ' A zero weight is again stored as 0.00001; derived XC, XI and YC materials
                    ' never read a weight, so they get 0.00001.
                    If greut = 0 Then
                        greut = 0.00001D
                    End If


                    strSql = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, DenumireAlternativa, UM, Pret449, Greutate, codGrup1, codGrup2, DenumireGrup1, DenumireGrup2, Pret, Moneda, SursaPret, DataSetarePret, DataPret, SimbolOferta, DenumireOferta, UMOferta, codPartener, DenumirePartener, codGrup1Oferta, codGrup2Oferta, DenumireGrup1Oferta, DenumireGrup2Oferta, DenumireAuto, TipAuto, DistantaAuto, PretAuto, MonedaPretAuto, DataPretAuto, VitezaAuto) " & vbCrLf & _
                             "VALUES (" & codDevizBD & ", " & codResursa & ", 0, 1, '" & TextSql(codResursaReteta) & "', '" & utilDB.OptimizareStrForSql(denumireResursaReteta, True) & "', '" & utilDB.OptimizareStrForSql(denumireResursaReteta, True) & "','" & utilDB.OptimizareStrForSql(um, True).Replace(".", "").Trim() & "', 1, " & utilDB.VirgulaInPunctDec(greut) & ", 0, 0, 'Diverse', 'Diverse', " & utilDB.VirgulaInPunctDec(pretRes) & ", 'lei', '" & utilListePreturi.SursaPret.Delta.ToString() & "', GETDATE(), GETDATE(), '" & utilDB.OptimizareStrForSql(codResursaReteta, True) & "', '" & utilDB.OptimizareStrForSql(denumireResursaReteta, True) & "', '" & utilDB.OptimizareStrForSql(um, True).Replace(".", "").Trim() & "', 0, 'Furnizor Delta', 0, 0, 'Diverse', 'Diverse', 'Transport Delta', 'Transport rutier', 1, " & utilDB.VirgulaInPunctDec(0D) & ", 'lei', GETDATE(), 50)"
                    cmd.CommandText = strSql
                    cmd.ExecuteNonQuery()

                    exista = True

                Case _tipManopera
                    strSql = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire,DenumireAlternativa,  UM, Pret449,codGrup1, codGrup2, DenumireGrup1, DenumireGrup2, Pret, Moneda, SursaPret, DataSetarePret, DataPret, codPartener)" & vbCrLf & _
                             "VALUES(" & codDevizBD & ", " & codResursa & ", 0, 2, '" & TextSql(codResursaReteta) & "', '" & utilDB.OptimizareStrForSql(denumireResursaReteta, True) & "', '" & utilDB.OptimizareStrForSql(denumireResursaReteta, True) & "','ora', " & utilDB.VirgulaInPunctDec(pret449) & ", 0, 0, 'Diverse', 'Diverse', " & utilDB.VirgulaInPunctDec(pretRes) & ", 'lei', '" & utilListePreturi.SursaPret.Delta.ToString() & "', GETDATE(), GETDATE(), 0)"
                    cmd.CommandText = strSql
                    cmd.ExecuteNonQuery()

                    exista = True

                Case _tipUtilaj
                    strSql = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire,DenumireAlternativa, UM, Pret449, TipUtilaj, PretCarburant, MonedaCarburant, ConsumCarburant, Pret, Moneda, SursaPret, DataSetarePret, DataPret, codPartener)" & vbCrLf & _
                             "VALUES(" & codDevizBD & ", " & codResursa & ", 0, 3, '" & TextSql(codResursaReteta) & "', '" & utilDB.OptimizareStrForSql(denumireResursaReteta, True) & "','" & utilDB.OptimizareStrForSql(denumireResursaReteta, True) & "', 'ora', " & utilDB.VirgulaInPunctDec(pret449) & ", 'Termic', 0, 'lei', 0, " & utilDB.VirgulaInPunctDec(pretRes) & ", 'lei', '" & utilListePreturi.SursaPret.Delta.ToString() & "', GETDATE(), GETDATE(), 0)"
                    cmd.CommandText = strSql
                    cmd.ExecuteNonQuery()

                    exista = True

                Case _tipTransport
                    strSql = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire,DenumireAlternativa, UM, Pret449,  Pret, Moneda, SursaPret, DataSetarePret, DataPret, codPartener)" & vbCrLf & _
                             "VALUES(" & codDevizBD & ", " & codResursa & ", 0, 4, '" & TextSql(codResursaReteta) & "', '" & utilDB.OptimizareStrForSql(denumireResursaReteta, True) & "', '" & utilDB.OptimizareStrForSql(denumireResursaReteta, True) & "','tona', 1, " & utilDB.VirgulaInPunctDec(pretRes) & ", 'lei', '" & utilListePreturi.SursaPret.Delta.ToString() & "', GETDATE(), GETDATE(), 0)"
                    cmd.CommandText = strSql
                    cmd.ExecuteNonQuery()

                    exista = True

                Case _tipTRA
                    strSql = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire,DenumireAlternativa, UM, Pret449,  Pret, Moneda, SursaPret, DataSetarePret, DataPret, codPartener)" & vbCrLf & _
                             "VALUES(" & codDevizBD & ", " & codResursa & ", 0, 4, '" & TextSql(codResursaReteta) & "', '" & utilDB.OptimizareStrForSql(denumireResursaReteta, True) & "', '" & utilDB.OptimizareStrForSql(denumireResursaReteta, True) & "','tona', 1, " & utilDB.VirgulaInPunctDec(pretRes) & ", 'lei', '" & utilListePreturi.SursaPret.Delta.ToString() & "', GETDATE(), GETDATE(), 0)"
                    cmd.CommandText = strSql
                    cmd.ExecuteNonQuery()

                    exista = True

                ' A list becomes a Tip 5 resource with unit xx, named from SPECIFIC_LISTE in BDN
                ' (baza 0 selects BDN).
                Case _tipLista

                    strSql = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire,DenumireAlternativa, UM )" & vbCrLf & _
                             "VALUES(" & codDevizBD & ", " & codResursa & ", 0, 5, '" & TextSql(row("Resursa").ToString()) & "', '" & utilDB.OptimizareStrForSql(getValue("Denumire", "SPECIFIC_LISTE", "Lista = '" & TextSql(row("Resursa").ToString()) & "'", 0).ToString().Trim(), True) & "','" & utilDB.OptimizareStrForSql(getValue("Denumire", "SPECIFIC_LISTE", "Lista = '" & TextSql(row("Resursa").ToString()) & "'", 0).ToString().Trim(), True) & "', 'xx')"
                    cmd.CommandText = strSql
                    cmd.ExecuteNonQuery()

                    exista = True

            End Select

            Dim coefProp As Decimal = 1


            ' Cantitate is the recipe Consum_specific, or 1 for derived elements. PozitieInDeviz
            ' is the parent article's Ordine_tehnologica.
            If exista Then


                'pentru norma compusa avand ca element o resursa -- trb sa setam pozitia relativ la linia articolului
                'si consumul specific cel din bd - cred
                strSql = "INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, codResursa, PozitieInArticol, PozitieInDeviz, Cantitate, codLista, IndexManopera, IndexMaterial, IndexUtilaj, IndexTransport, SporManopera, SporMaterial, SporTransport, SporUtilaj, Sursa, UMLista) " & vbCrLf & _
                         "VALUES (" & codDevizBD & ", " & codGrupResursa & ", " & codResursa & ", " & pozInArticol & ", " & Optim.getLongValue(rowParinte("Ordine_tehnologica").ToString()) & ", " & vbCrLf & utilDB.VirgulaInPunctDec(consumSpecific) & ", 0, 0, 0, 0, 0, 0, 0, 0, 0, 'R', '')"
                cmd.CommandText = strSql
                cmd.ExecuteNonQuery()
            End If
        Catch ex As Exception
            MessageBox.Show("err rr")
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the detail rows for a code from the table that matches the type: materials, labour,
    ''' equipment, transport, norms and lists from BDN, composite norm components from BDS. An
    ''' unlisted type, such as _tipTRA, returns an empty table. Fill opens and closes each
    ''' connection itself.
    ''' </summary>
    Private Function detaliiResursa(ByVal tipResursa As String, ByVal codResursa As String) As DataTable
        Dim dt As New DataTable
        Dim da As SqlDataAdapter
        Dim strSql As String
        Dim cnnbdn As SqlConnection


        Select Case tipResursa
            Case _tipMaterial
                cnnbdn = New SqlConnection(BDNConnectionString)
                strSql = "SELECT * FROM MATERIALE WHERE Resursa = @cod"
                da = New SqlDataAdapter(strSql, cnnbdn)
                da.SelectCommand.Parameters.AddWithValue("@cod", If(codResursa, ""))
                da.Fill(dt)

                cnnbdn.Close()

            Case _tipManopera
                cnnbdn = New SqlConnection(BDNConnectionString)
                strSql = "SELECT * FROM MESERII WHERE Resursa = @cod"
                da = New SqlDataAdapter(strSql, cnnbdn)
                da.SelectCommand.Parameters.AddWithValue("@cod", If(codResursa, ""))
                da.Fill(dt)

                cnnbdn.Close()

            Case _tipUtilaj
                cnnbdn = New SqlConnection(BDNConnectionString)
                strSql = "SELECT * FROM UTILAJE WHERE Resursa = @cod"
                da = New SqlDataAdapter(strSql, cnnbdn)
                da.SelectCommand.Parameters.AddWithValue("@cod", If(codResursa, ""))
                da.Fill(dt)
                cnnbdn.Close()

            Case _tipTransport
                cnnbdn = New SqlConnection(BDNConnectionString)
                strSql = "SELECT * FROM MTA WHERE Resursa = @cod"
                da = New SqlDataAdapter(strSql, cnnbdn)
                da.SelectCommand.Parameters.AddWithValue("@cod", If(codResursa, ""))
                da.Fill(dt)

                cnnbdn.Close()

            Case _tipArticol
                cnnbdn = New SqlConnection(BDNConnectionString)
                strSql = "SELECT * FROM NORME WHERE Norma = @cod"
                da = New SqlDataAdapter(strSql, cnnbdn)
                da.SelectCommand.Parameters.AddWithValue("@cod", If(codResursa, ""))
                da.Fill(dt)

                cnnbdn.Close()

            Case _tipLista
                cnnbdn = New SqlConnection(BDNConnectionString)
                strSql = "SELECT * FROM LISTE WHERE Lista = @cod"
                da = New SqlDataAdapter(strSql, cnnbdn)
                da.SelectCommand.Parameters.AddWithValue("@cod", If(codResursa, ""))
                da.Fill(dt)

                cnnbdn.Close()

            Case _tipNC
                cnnbdn = New SqlConnection(BDSConnectionString)
                strSql = "SELECT * FROM NORME_COMPUSE_RESURSE WHERE Simbol_Norma = @cod"
                da = New SqlDataAdapter(strSql, cnnbdn)
                da.SelectCommand.Parameters.AddWithValue("@cod", If(codResursa, ""))
                da.Fill(dt)

                cnnbdn.Close()
        End Select

        Return dt
    End Function

    ''' <summary>
    ''' Runs a SELECT assembled from the three text arguments against BDN when baza is 0, and
    ''' against BDS otherwise. It returns the first column of the first row, or Nothing when there
    ''' are no rows; the conditions passed in are escaped with TextSql by the callers. The
    ''' connection is closed in Finally even when the query throws.
    ''' </summary>
    Private Function getValue(ByVal valoare As String, ByVal tabela As String, ByVal conditie As String, ByVal baza As Byte) As Object
        Dim sqlConn As SqlConnection
        If baza = 0 Then
            sqlConn = New SqlConnection(BDNConnectionString)
        Else
            sqlConn = New SqlConnection(BDSConnectionString)
        End If
        Dim sqlCmd As SqlCommand
        Dim strSql As String

        strSql = "SELECT " & valoare & " FROM " & tabela & " WHERE " & conditie
        If sqlConn.State = ConnectionState.Closed Then sqlConn.Open()

        sqlCmd = New SqlCommand(strSql, sqlConn)

        Try
            Return sqlCmd.ExecuteScalar
        Finally
            sqlConn.Close()
        End Try
    End Function


    ''' <summary>
    ''' Creates the investment under _codStructura with the DsStructImport name, passing the literal
    ''' 100 where importaObiect passes 101, inside the caller's transaction.
    ''' </summary>
    Private Function importaInvestitie(ByVal codInvestitie As Integer, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction) As Long
        Dim codInvestitieBD As Long = 0

        Dim denumireInvestitie As String = DsStructImport.Investitii.Select("codInvestitie=" & CStr(codInvestitie))(0).Item("Denumire").ToString()

        codInvestitieBD = UtilInv.AddStructuraNoua(_codStructura, 100, denumireInvestitie, False, cnn, tran, 0, True, Today)

        Return codInvestitieBD
    End Function

    ''' <summary>
    ''' Creates the object as a child of the investment's target code, in the same transaction.
    ''' </summary>
    Private Function importaObiect(ByVal codObiect As Integer, ByVal codInvestitieBD As Long, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction) As Long
        Dim codObiectBD As Long = 0

        Dim denumireObiect As String = DsStructImport.Obiecte.Select("codObiect=" & CStr(codObiect))(0).Item("Denumire").ToString()

        codObiectBD = UtilInv.AddStructuraNoua(codInvestitieBD, 101, denumireObiect, False, cnn, tran, 0, True, Today)

        Return codObiectBD
    End Function

    ''' <summary>
    ''' Creates the estimate under the object's target code with its trimmed DevizeDelta name, and
    ''' returns the new estimate code that every later insert for this estimate uses.
    ''' </summary>
    Private Function importaDeviz(ByVal codDeviz As Integer, ByVal codParinte As Long, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction) As Long
        Dim codDevizBD As Long = 0

        Dim denumireDeviz As String = DsStructImport.DevizeDelta.Select("codDeviz=" & CStr(codDeviz))(0).Item("Denumire").ToString().Trim()

        codDevizBD = UtilInv.addDevizNou(codParinte, denumireDeviz, cnn, tran, True, True, True)

        Return codDevizBD
    End Function

    ''' <summary>
    ''' Opens the connection it is given, so that connection must be closed on entry; it closes it
    ''' again in Finally. The command timeout matches the connection timeout, which is 60 seconds in
    ''' the connection strings above.
    ''' </summary>
    Public Shared Function executeScalar(ByVal sqlString As String, ByRef cnn As SqlConnection) As Object
        Dim sqlCmd As New SqlCommand(sqlString, cnn)

        sqlCmd.CommandTimeout = cnn.ConnectionTimeout

        Try
            sqlCmd.Connection.Open()
            Return sqlCmd.ExecuteScalar
        Finally
            sqlCmd.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Recovers the original Investitia, Obiect and Deviz parts through the codNou columns, reads
    ''' the estimate's Baza_pret from DEVIZ, and turns each nonzero coefficient of that base into a
    ''' Recapitulatii row. For example, key A1-$^$-INV7-$^$-OB2-$^$-D5 gives INV7, OB2 and D5 for
    ''' indexes 1, 2 and 3.
    ''' </summary>
    Private Function incarcaRecapitulatii(ByVal codInv As Integer, ByVal codOb As Integer, ByVal codDeviz As Integer) As String
        Dim cnn As New SqlConnection(BDSConnectionString)

        Dim codBazaPret As String = CStr(executeScalar("SELECT Baza_pret FROM DEVIZ WHERE Investitia = '" & TextSql(parteCheie(dtInv.Select("codNou = '" & CStr(codInv) & "'")(0)("codInv").ToString(), 1)) & "' AND Obiect = '" & TextSql(parteCheie(dtOb.Select("codNou = '" & CStr(codOb) & "'")(0)("Obiect").ToString(), 2)) & "' AND Deviz = '" & TextSql(parteCheie(dtDev.Select("codNou = '" & CStr(codDeviz) & "'")(0)("Deviz").ToString(), 3)) & "'", cnn))

        Dim strSql As String = "SELECT * FROM BAZA_PRETURI_COEFICIENTI WHERE Baza = '" & TextSql(codBazaPret) & "'"

        Dim da As New SqlDataAdapter(strSql, cnn)

        Dim dt As New DataTable
        da.Fill(dt)

        ' Cleared first, so the table holds only the current estimate's indices when
        ' importaRecapitulatie reads it.
        DsStructImport.Recapitulatii.Clear()
        Try

            ' When the base has no coefficient row, the table stays empty, the recapitulation gets
            ' no indices, and the function still returns the base code.
            If dt.Rows.Count > 0 Then
                ' Coefficients equal to 0 add no row; a DBNull coefficient makes CDec throw, which
                ' is shown as "Err rec" and rethrown. The rows differ in their Boolean flags, and
                ' the last argument is 0 for the first six and 1 to 4 for Indirecte, Profit,
                ' Santier and TVA.
                If CDec(dt.Rows(0)("CAS")) <> 0 Then
                    DsStructImport.Recapitulatii.AddRecapitulatiiRow("CAS", CDec(dt.Rows(0)("CAS")), codDeviz, False, True, False, False, False, False, 0)
                End If

                If CDec(dt.Rows(0)("Somaj")) <> 0 Then
                    DsStructImport.Recapitulatii.AddRecapitulatiiRow("Somaj", CDec(dt.Rows(0)("Somaj")), codDeviz, False, True, False, False, False, False, 0)
                End If

                If CDec(dt.Rows(0)("CASS")) <> 0 Then
                    DsStructImport.Recapitulatii.AddRecapitulatiiRow("CASS", CDec(dt.Rows(0)("CASS")), codDeviz, False, True, False, False, False, False, 0)
                End If

                If CDec(dt.Rows(0)("Aprovizionare")) <> 0 Then
                    DsStructImport.Recapitulatii.AddRecapitulatiiRow("Aprovizionare", CDec(dt.Rows(0)("Aprovizionare")), codDeviz, True, False, False, False, False, False, 0)
                End If

                If CDec(dt.Rows(0)("Risc")) <> 0 Then
                    DsStructImport.Recapitulatii.AddRecapitulatiiRow("Risc", CDec(dt.Rows(0)("Risc")), codDeviz, False, True, False, False, False, False, 0)
                End If

                If CDec(dt.Rows(0)("Invatamant")) <> 0 Then
                    DsStructImport.Recapitulatii.AddRecapitulatiiRow("Invatamant", CDec(dt.Rows(0)("Invatamant")), codDeviz, False, True, False, False, False, False, 0)
                End If

                If CDec(dt.Rows(0)("Indirecte")) <> 0 Then
                    DsStructImport.Recapitulatii.AddRecapitulatiiRow("Indirecte", CDec(dt.Rows(0)("Indirecte")), codDeviz, True, True, True, True, False, False, 1)
                End If

                If CDec(dt.Rows(0)("Profit")) <> 0 Then
                    DsStructImport.Recapitulatii.AddRecapitulatiiRow("Profit", CDec(dt.Rows(0)("Profit")), codDeviz, True, True, True, True, False, False, 2)
                End If

                If CDec(dt.Rows(0)("Santier")) <> 0 Then
                    DsStructImport.Recapitulatii.AddRecapitulatiiRow("Santier", CDec(dt.Rows(0)("Santier")), codDeviz, True, True, True, True, False, False, 3)
                End If

                If CDec(dt.Rows(0)("TVA")) <> 0 Then
                    DsStructImport.Recapitulatii.AddRecapitulatiiRow("TVA", CDec(dt.Rows(0)("TVA")), codDeviz, True, True, True, True, False, False, 4)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Err rec")
            Throw New Exception(ex.Message)
        End Try

        Return codBazaPret
    End Function

    ''' <summary>
    ''' Loads this estimate's articles from ANTEMASURATOARE_ARTICOLE in BDS with a parametrised
    ''' query. The key parts are recovered from dtInv, dtOb and dtDev through codNou, as in
    ''' incarcaRecapitulatii.
    ''' </summary>
    Private Sub incarcaResurse(ByVal codInv As Integer, ByVal codOb As Integer, ByVal codDeviz As Integer)
        Dim cnn As New SqlConnection(BDSConnectionString)

        Dim strSql As String = "SELECT * FROM ANTEMASURATOARE_ARTICOLE WHERE Investitia = @investitia AND Obiect = @obiect AND Deviz = @deviz"
        Dim da As New SqlDataAdapter(strSql, cnn)
        da.SelectCommand.Parameters.AddWithValue("@investitia", parteCheie(dtInv.Select("codNou = '" & CStr(codInv) & "'")(0)("codInv").ToString(), 1))
        da.SelectCommand.Parameters.AddWithValue("@obiect", parteCheie(dtOb.Select("codNou = '" & CStr(codOb) & "'")(0)("Obiect").ToString(), 2))
        da.SelectCommand.Parameters.AddWithValue("@deviz", parteCheie(dtDev.Select("codNou = '" & CStr(codDeviz) & "'")(0)("Deviz").ToString(), 3))
        dtResurse = New DataTable
        da.Fill(dtResurse)
    End Sub

    ''' <summary>
    ''' Looks up the unit name for a unit code in UNITATI (BDN) and trims it; callers then strip the
    ''' dots.
    ''' </summary>
    Private Function getUM(ByVal codUM As String) As String
        Dim cnn As New SqlConnection(BDNConnectionString)

        Dim um As String = Optim.getStringValue(utilDB.executeScalar("SELECT Denumire FROM UNITATI WHERE Cod_UM = '" & TextSql(codUM) & "'", cnn))

        Return um.Trim()
    End Function

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a SQL literal: O'Brien becomes O''Brien, and
    ''' Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function TextSql(ByVal valoare As String) As String
        If valoare Is Nothing Then Return ""
        Return valoare.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Splits a composite key on -$^$- and returns one part: index 0 is Antreprenor, 1 Investitia,
    ''' 2 Obiect, 3 Deviz. A key with fewer parts throws IndexOutOfRangeException.
    ''' </summary>
    Private Shared Function parteCheie(ByVal cheie As String, ByVal index As Integer) As String
        Return cheie.Split(New String() {"-$^$-"}, StringSplitOptions.None)(index)
    End Function

    ''' <summary>
    ''' Imports a single-resource article. It inserts the Resursa row first, then a group of its own
    ''' at level nivel whose Simbol is the article code, then a link from the group to the resource,
    ''' and finally the group's link to the estimate, which carries the quantity and surcharges.
    ''' </summary>
    Private Sub importaResursaDirecta(ByVal codDevizDS As Integer, ByVal codDevizBD As Long, ByVal nivel As Integer, ByVal row As DataRow, ByVal codBP As String, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = cnn
        cmd.Transaction = tran

        Dim plaje As New PlajeCoduri("Resursa", "codResursa", cmd)
        Dim plajaLibera As Long = plaje.getPlajaLibera()
        Dim codGasit As Long = 10000000
        Dim codResursa As Long = (New clsGetCod("Resursa", "codResursa", cmd, plajaLibera, plajaLibera + 10000000)).getCodMax_PlajeCoduri()
        If codResursa = plajaLibera + 10000000 Then
            plaje = New PlajeCoduri("Resursa", "codResursa", cmd)
            plaje.determinaPlajeLibere("Resursa", "codResursa")
        End If

        Dim dt As New DataTable
        Dim exista As Boolean = False
        Dim denumireResursa As String = ""
        Dim um As String = ""

        ' Defaults for a material: weight 0.00001 and group Tip D; a material missing from
        ' MATERIALE switches Tip to G.
        Dim gr As Decimal = 0.00001D
        Dim simbolResursa As String = "D"

        Try
            Select Case row("Tip_articol").ToString()
                Case _tipMaterial
                    dt = detaliiResursa(_tipMaterial, row("Articol").ToString())

                    ' A missing material still gets a Resursa row, with the name Material
                    ' nedefinit and the unit xxx. Missing labour, equipment or transport only get
                    ' a placeholder name.
                    If dt.Rows.Count = 0 Then
                        denumireResursa = "Material nedefinit"
                        um = "xxx"
                        simbolResursa = "G"
                    Else
                        um = utilDB.OptimizareStrForSql(getUM(dt.Rows(0)("Cod_UM").ToString()), True).Replace(".", "").Trim()
                        gr = CDec(dt.Rows(0)("Greutate").ToString())
                    End If


                Case _tipManopera
                    dt = detaliiResursa(_tipManopera, row("Articol").ToString())

                    If dt.Rows.Count = 0 Then
                        denumireResursa = "Manopera nedefinit"
                    End If

                Case _tipUtilaj
                    dt = detaliiResursa(_tipUtilaj, row("Articol").ToString())

                    If dt.Rows.Count = 0 Then
                        denumireResursa = "Utilaj nedefinit"
                    End If

                Case _tipTransport
                    dt = detaliiResursa(_tipTransport, row("Articol").ToString())

                    If dt.Rows.Count = 0 Then
                        denumireResursa = "Transport nedefinit"
                    End If
            End Select

            ' When the detail row exists, its name replaces any placeholder; both branches do the
            ' same.
            If dt.Columns.Contains("Norma") AndAlso dt.Rows.Count > 0 AndAlso dt.Rows(0)("Norma").ToString().Trim().StartsWith("TRA") Then
                'transport - e definit direct sub articol
                denumireResursa = dt.Rows(0)("Denumire").ToString().Trim()
            ElseIf dt.Rows.Count > 0 Then
                denumireResursa = dt.Rows(0)("Denumire").ToString().Trim()
            End If

            Dim strSql As String = ""

            Select Case row("Tip_articol").ToString()
                Case _tipMaterial

                    If gr = 0 Then
                        gr = 0.00001D
                    End If

                    ' The material price comes from the article row's Pret_unitar_materiale, not
                    ' from the price base. PretAuto is that price divided by the weight: 50 with
                    ' weight 0.5 gives 100.
                    strSql = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, DenumireAlternativa, UM, Pret449, Greutate, codGrup1, codGrup2, DenumireGrup1, DenumireGrup2, Pret, Moneda, SursaPret, DataSetarePret, DataPret, SimbolOferta, DenumireOferta, UMOferta, codPartener, DenumirePartener, codGrup1Oferta, codGrup2Oferta, DenumireGrup1Oferta, DenumireGrup2Oferta, DenumireAuto, TipAuto, DistantaAuto, PretAuto, MonedaPretAuto, DataPretAuto, VitezaAuto) " & vbCrLf & _
                             "VALUES (" & codDevizBD & ", " & codResursa & ", 0, 1, '" & TextSql(row("Articol").ToString().Trim()) & "', '" & utilDB.OptimizareStrForSql(denumireResursa, True) & "','" & utilDB.OptimizareStrForSql(denumireResursa, True) & "', '" & um & "', 1, " & utilDB.VirgulaInPunctDec(gr) & ", 0, 0, 'Diverse', 'Diverse', " & utilDB.VirgulaInPunctDec(CDec(row("Pret_unitar_materiale").ToString())) & ", 'lei', '" & utilListePreturi.SursaPret.Delta.ToString() & "', GETDATE(), GETDATE(), '" & utilDB.OptimizareStrForSql(row("Articol").ToString(), True) & "', '" & utilDB.OptimizareStrForSql(denumireResursa, True) & "', '" & utilDB.OptimizareStrForSql(um, True).Replace(".", "").Trim() & "', 0, 'Furnizor Delta', 0, 0, 'Diverse', 'Diverse', 'Transport Delta', 'Transport rutier', 1, " & utilDB.VirgulaInPunctDec(Decimal.Divide(CDec(row("Pret_unitar_materiale").ToString()), Decimal.Multiply(Decimal.One, gr))) & ", 'lei', GETDATE(), 50)"
                    cmd.CommandText = strSql
                    cmd.ExecuteNonQuery()

                Case _tipManopera

                    um = "ora"

                    strSql = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, DenumireAlternativa, UM, Pret449,codGrup1, codGrup2, DenumireGrup1, DenumireGrup2, Pret, Moneda, SursaPret, DataSetarePret, DataPret, codPartener)" & vbCrLf & _
                             "VALUES(" & codDevizBD & ", " & codResursa & ", 0, 2, '" & TextSql(row("Articol").ToString()) & "', '" & utilDB.OptimizareStrForSql(denumireResursa, True) & "', '" & utilDB.OptimizareStrForSql(denumireResursa, True) & "', '" & um & "', 1, 0, 0, 'Diverse', 'Diverse', " & utilDB.VirgulaInPunctDec(CDec(row("Pret_unitar_manopera").ToString())) & ", 'lei', '" & utilListePreturi.SursaPret.Delta.ToString() & "', GETDATE(), GETDATE(),0)"
                    cmd.CommandText = strSql
                    cmd.ExecuteNonQuery()

                Case _tipUtilaj
                    um = "ora"

                    strSql = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, DenumireAlternativa, UM, Pret449, TipUtilaj, PretCarburant, MonedaCarburant, ConsumCarburant, Pret, Moneda, SursaPret, DataSetarePret, DataPret, codPartener)" & vbCrLf & _
                             "VALUES(" & codDevizBD & ", " & codResursa & ", 0, 3, '" & TextSql(row("Articol").ToString()) & "', '" & utilDB.OptimizareStrForSql(denumireResursa, True) & "','" & utilDB.OptimizareStrForSql(denumireResursa, True) & "', '" & um & "', 1, 'Termic', 0, 'lei', 0, " & utilDB.VirgulaInPunctDec(CDec(row("Pret_unitar_utilaje").ToString())) & ", 'lei', '" & utilListePreturi.SursaPret.Delta.ToString() & "', GETDATE(), GETDATE(), 0)"
                    cmd.CommandText = strSql
                    cmd.ExecuteNonQuery()

                Case _tipTransport
                    um = "tona"

                    strSql = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, DenumireAlternativa, UM, Pret449,  Pret, Moneda, SursaPret, DataSetarePret, DataPret, codPartener)" & vbCrLf & _
                             "VALUES(" & codDevizBD & ", " & codResursa & ", 0, 4, '" & TextSql(row("Articol").ToString()) & "', '" & utilDB.OptimizareStrForSql(denumireResursa, True) & "','" & utilDB.OptimizareStrForSql(denumireResursa, True) & "', '" & um & "', 1, " & utilDB.VirgulaInPunctDec(CDec(row("Pret_unitar_transport").ToString())) & ", 'lei', '" & utilListePreturi.SursaPret.Delta.ToString() & "', GETDATE(), GETDATE(), 0)"
                    cmd.CommandText = strSql
                    cmd.ExecuteNonQuery()

            End Select

            ' pentru gr deviz - ia un cod unic
            'bdn
            Dim codOb As New clsGetCod("GrupResursa", "codGrupResursa", cnn, tran)
            ' The group is created after the resource and gets its own code; its Tip is the D or G
            ' chosen above, and its unit is the unit resolved for the resource.
            Dim codGrupResursa As Long = codOb.getCodMax()

            strSql = "INSERT INTO GrupResursa (codDeviz, codGrupResursa, codSursa, Denumire, DenumireAlternativa, DistantaParcursa, GreutateMateriale, MaterialBeneficiar, Nivel, OreManopera, OreUtilaj, PozitieInDeviz, PretUnitarManopera, PretUnitarMateriale, PretUnitarTransport, PretUnitarUtilaj, ProcentMaterialMarunt, Simbol, Tip, ToneTransportate, UM)" & vbCrLf & _
                     "VALUES(" & codDevizBD & ", " & codGrupResursa & ", 0, '" & utilDB.OptimizareStrForSql(denumireResursa, True) & "','" & utilDB.OptimizareStrForSql(denumireResursa, True) & "', 0, 0, 0, " & CStr(nivel) & ", 0, 0, " & Optim.getLongValue(row("Ordine_tehnologica").ToString()) & ", 0, 0, 0, 0, 0, '" & utilDB.OptimizareStrForSql(row("Articol").ToString(), True) & "', '" & simbolResursa & "', 0, '" & um & "')"
            cmd.CommandText = strSql
            cmd.ExecuteNonQuery()

            ' Inside its own group the resource sits at position 1 with quantity 1; the article's
            ' real quantity goes on the estimate link below.
            strSql = "INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, codResursa, PozitieInArticol, PozitieInDeviz, Cantitate, codLista, IndexManopera, IndexMaterial, IndexUtilaj, IndexTransport, SporManopera, SporMaterial, SporTransport, SporUtilaj, Sursa, UMLista) " & vbCrLf & _
                     "VALUES (" & codDevizBD & ", " & codGrupResursa & ", " & codResursa & ", 1, " & Optim.getLongValue(row("Ordine_tehnologica").ToString()) & ", 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 'R', '')"
            cmd.CommandText = strSql
            cmd.ExecuteNonQuery()

            Dim sporExploatareBR As Decimal = CDec(utilDB.executeScalar("SELECT Spor_exploatare FROM BAZA_PRETURI_COEFICIENTI WHERE Baza = '" & TextSql(codBP) & "'", New SqlConnection(BDSConnectionString)))

            ' As for the other articles, SporManopera adds the price base's Spor_exploatare to the
            ' row's own Spor_manopera.
            Dim sel As Decimal = Optim.getDecimalValue(row("Spor_manopera")) + sporExploatareBR
            'aici nu imi mai pune index
            strSql = "INSERT INTO Link_Deviz_GrupResursa (codDeviz, codGrupResursa, Explicitat, Cantitate, IndexManopera, IndexMaterial, IndexTransport, IndexUtilaj, PozitieInDeviz, SporManopera, SporMaterial, SporTransport, SporUtilaj, Poz_SF) " & vbCrLf & _
                     "VALUES (" & codDevizBD & ", " & codGrupResursa & ", 0, " & utilDB.VirgulaInPunctDec(CDec(row("Cantitate").ToString())) & ", 0, 0, 0, 0, " & Optim.getLongValue(row("Ordine_tehnologica").ToString()) & ", " & utilDB.VirgulaInPunctDec(sel) & ", " & utilDB.VirgulaInPunctDec(CDec(row("Spor_materiale").ToString())) & ", " & utilDB.VirgulaInPunctDec(0D) & ", " & utilDB.VirgulaInPunctDec(CDec(row("Spor_utilaj").ToString())) & ",'" & Optim.getLongValue(row("Ordine_tehnologica").ToString()) & "')"
            cmd.CommandText = strSql
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("err rd")
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes one Recapitulatie row for the estimate, named Recapitulatie DL followed by the
    ''' estimate name. It then writes one Indici row, at positions 1, 2, 3 and so on, for each index
    ''' that incarcaRecapitulatii loaded for the same DevizeDelta code.
    ''' </summary>
    Private Sub importaRecapitulatie(ByVal codDevizDS As Integer, ByVal codDevizBD As Long, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        ' bdn
        'par codDevizDS - coduri deviz in interfata; este codDeviz-ul clasei dsObDevImp -
        ' par codDevizBD -  codDeviz generart aleator in BD

        Dim denumireDevizDelta = DsStructImport.DevizeDelta.Select("codDeviz=" & CStr(codDevizDS))(0).Item("Denumire").ToString()

        Dim cod As New clsGetCod("Recapitulatie", "codRecapitulatie", cnn, tran)
        ' The recapitulation code is taken with clsGetCod inside the caller's transaction, and so
        ' is each index code below.
        Dim codRecapitulatie As Long = cod.getCodMax

        Dim strSql As String = "INSERT INTO Recapitulatie(codRecapitulatie, codDeviz, Denumire)" & vbCrLf & _
                               "VALUES (" & codRecapitulatie & ", " & codDevizBD & ", '" & utilDB.OptimizareStrForSql("Recapitulatie DL " & denumireDevizDelta, True) & "')"

        Dim cmd As SqlCommand
        cmd = New SqlCommand(strSql, cnn, tran)
        cmd.ExecuteNonQuery()

        Dim i As Integer = 1

        ' The rows were added with the DevizeDelta code that the caller passes here, so the Select
        ' returns exactly this estimate's indices.
        For Each row As dsStructuraImportDocLib.RecapitulatiiRow In DsStructImport.Recapitulatii.Select("codDeviz=" & CStr(codDevizDS))
            Dim codOb As New clsGetCod("Indici", "codIndice", cnn, tran)
            Dim codIndice As Long = codOb.getCodMax()

            ' TipValoare is lei/tona when AplicatGreutateMaterial is set, otherwise lei/ora when
            ' AplicatOreManopera is set, otherwise %. The Aplicat flags are written with CInt,
            ' which gives -1 for True and 0 for False.
            strSql = "INSERT INTO Indici (codRecapitulatie, codDeviz, codIndice, Nivel, Pozitie, Denumire, Valoare, TipValoare, AplicatMaterial, AplicatManopera, AplicatUtilaj, AplicatTransport, AplicatGreutateMaterial, AplicatOreManopera)VALUES (" _
                   & codRecapitulatie & ", " _
                   & codDevizBD & ", " _
                   & codIndice & ", " _
                   & CStr(row.Nivel) & ", " _
                   & CStr(i) & ", '" _
                   & utilDB.OptimizareStrForSql(row.Denumire, True) & "', " _
                   & utilDB.VirgulaInPunctDec(row.Procent) & ", '" _
                   & IIf(row.AplicatGreutateMaterial, "lei/tona", IIf(row.AplicatOreManopera, "lei/ora", "%")).ToString() & "', " _
                   & CInt(row.AplicatMaterial) & ", " _
                   & CInt(row.AplicatManopera) & ", " _
                   & CInt(row.AplicatUtilaj) & ", " _
                   & CInt(row.AplicatTransport) & ", " _
                   & CInt(row.AplicatGreutateMaterial) & ", " _
                   & CInt(row.AplicatOreManopera) & ")"

            cmd = New SqlCommand(strSql, cnn, tran)
            cmd.ExecuteNonQuery()
            i += 1
        Next
    End Sub
End Class
