' Loads the Lista sheet of an Excel file into a DataSet, or adopts a dataset the caller supplies,
' and then works on it in steps. VerificaDublicate flags duplicate rows. VerificaInBaza loads the
' partners and shows frmFurnizoriProcesati, and on OK it starts bgwbla. The worker's DoWork runs
' EchivalarePartenerii, which rewrites matched suppliers, while RunWorkerCompleted records the end
' time and reports any error. Option Compare Text makes the string = comparisons in this file
' case-insensitive.
Option Compare Text
Imports System.Threading
Imports GarneTo.Utilitare
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class clsImportExcelIntern
    Private _caleFisier As String = ""
    Private datasetuleee As New DataSet
    Private datasetBaza As New DataSet
    Private startEchivalareParteneri As Boolean = False
    Private startEchivalareMateriale As Boolean = False
    Private parteneriinoi As New Hashtable
    Private parteneriiexistenti As New DataSet
    Private _nr As Integer = 0

    Public Property Numar() As Integer
        Get
            Return _nr
        End Get
        Set(ByVal value As Integer)
            _nr = value
        End Set
    End Property
    ''' <summary>
    ''' When datasetPlin is False the sheet is read through Jet OLE DB and cleaned, then returned
    ''' through datasetul. In both cases datasetuleee ends up as the caller's dataset.
    ''' </summary>
    Public Sub New(ByVal calesprefisier As String, ByRef datasetul As DataSet, Optional ByVal datasetPlin As Boolean = False)
        If datasetPlin = False Then
            Dim cnx As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='" & calesprefisier & "';Extended Properties=Excel 8.0;"
            Dim adapter As New OleDbDataAdapter("SELECT * FROM [Lista$]", cnx)
            adapter.TableMappings.Add("Table", "Lista")
            adapter.Fill(datasetuleee)
            Try
                For Each dr As DataRow In datasetuleee.Tables("Lista").Rows
                    ' Fill leaves rows Unchanged, so Delete only marks them Deleted and the loop
                    ' can keep enumerating. DBNull cells read as an empty string, so empty cells
                    ' are dropped too.
                    If dr("Material").ToString = "" Then
                        dr.Delete()
                    ElseIf dr("Pret").ToString = "" Then
                        dr.Delete()
                    End If
                Next
            Catch
            End Try


            datasetul = datasetuleee
        End If
        datasetuleee = datasetul


    End Sub

    Public Function VerificaDublicate(ByRef bgw As System.ComponentModel.BackgroundWorker) As Boolean
        Dim areDublicate As Boolean = False

        Try
            ' If the column is absent, Columns returns Nothing and reading ColumnName throws. The
            ' Catch then adds the Int32 column, so the column is added only once.
            If datasetuleee.Tables("Lista").Columns("Dublicat").ColumnName.ToString = "Dublicat" Then
            End If
        Catch ex As Exception
            datasetuleee.Tables("Lista").Columns.Add("Dublicat", Type.GetType("System.Int32"))
        End Try

        ' The count includes rows marked Deleted, matching the loop below, so progress ends at
        ' 100. With zero rows the loop never runs and nothing is divided.
        Dim numarTotal As Integer = Optim.getIntegerValue(datasetuleee.Tables(0).Rows.Count)
        _nr = numarTotal
        Dim numarCurent As Integer
        For Each dr As DataRow In datasetuleee.Tables("Lista").Rows
            If bgw.CancellationPending Then Exit For
            If dr.RowState <> DataRowState.Deleted Then
                ' Starting at -1 lets the row's match with itself bring the count to 0. Each
                ' further match is flagged, so with three identical rows only the first in table
                ' order stays unflagged. Reading a Deleted row throws inside the inner Try, so
                ' such rows are never counted.
                Dim nrAparitii As Integer = -1
                For Each drComparata As DataRow In datasetuleee.Tables("Lista").Rows
                    Try
                        If drComparata("Material").ToString = dr("Material").ToString AndAlso drComparata("UM").ToString = dr("UM").ToString AndAlso drComparata("Furnizor").ToString = dr("Furnizor").ToString Then
                            nrAparitii += 1
                            If nrAparitii > 0 Then
                                drComparata("Dublicat") = 1
                            End If
                        End If
                    Catch ex As Exception
                    End Try

                Next
                If nrAparitii > 0 Then

                    areDublicate = True
                End If
            End If
            numarCurent += 1

            ' Reports progress as floor(current*100/total), so 3 of 8 rows gives 37. The caller's
            ' worker must have WorkerReportsProgress enabled.
            Thread.Sleep(10)
            bgw.ReportProgress(Math.Floor((numarCurent * 100) / numarTotal))
        Next
        Return areDublicate
    End Function

    ''' <summary>
    ''' Loads every Parteneri row into a freshly cleared datasetBaza for the matching form. It
    ''' returns True when the form is confirmed, without waiting for the background work it starts.
    ''' </summary>
    Public Function VerificaInBaza(ByRef datasetul As DataSet) As Boolean
        datasetuleee = datasetul
        Dim sql As String = ""
        sql = "SELECT * FROM Parteneri"
        Dim adapter As New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
        adapter.SelectCommand.CommandText = sql
        datasetBaza.Clear()
        adapter.Fill(datasetBaza)

        Dim frmFurnizoriProcesati As New frmFurnizoriProcesati(datasetul, datasetBaza)
        If frmFurnizoriProcesati.ShowDialog = Windows.Forms.DialogResult.OK Then
            startEchivalareParteneri = True
            parteneriinoi = frmFurnizoriProcesati.ParteneriNoi
            parteneriiexistenti = frmFurnizoriProcesati.ParteneriExistenti
            startBackgroundTask()
            Return True
        Else
            startEchivalareParteneri = False
            Return False
        End If

    End Function

    Private Sub proceseazaString()
        For Each dr As DataRow In datasetuleee.Tables("Lista").Rows

        Next

    End Sub

    Private Sub EchivalarePartenerii()
        ' Adding the column fails if it already exists, so this can run only once per dataset.
        datasetuleee.Tables(0).Columns.Add("CodPartener", Type.GetType("System.Int64"))
        For Each drP As DataRow In parteneriiexistenti.Tables(0).Rows
            ' Single quotes are doubled for the filter. Every sheet row whose Furnizor equals the
            ' partner's Excel name receives that partner's database code and name.
            For Each dr As DataRow In datasetuleee.Tables(0).Select("Furnizor='" & drP("PartenerExcel").ToString.Replace("'", "''") & "'")
                dr("CodPartener") = CLng(drP("CodPartener"))
                dr("Furnizor") = drP("Denumire").ToString
            Next
        Next
        ' AcceptChanges commits the rewritten values and also removes the rows that were marked
        ' Deleted earlier.
        datasetuleee.AcceptChanges()
    End Sub

    Private Sub echivalareMaterialele()

    End Sub

    ''' <summary>
    ''' Runs on the worker thread and changes datasetuleee, which the caller also holds.
    ''' </summary>
    Private Sub bgwbla_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwbla.DoWork
        If startEchivalareParteneri Then
            EchivalarePartenerii()
        End If
    End Sub

    Private WithEvents bgwbla As New System.ComponentModel.BackgroundWorker

    Private StartedAt As String
    Private EndedAt As String
    Private tegutseb As Boolean = False
    Private Notifieonend As Boolean
    ''' <summary>
    ''' Sets IsWorking and stamps the start time to the millisecond. RunWorkerAsync throws if the
    ''' worker is already busy.
    ''' </summary>
    Public Sub startBackgroundTask()
        tegutseb = True
        StartedAt = "Start : " + Format(Now, "h:mm:ss") + "." & Now.Millisecond
        bgwbla.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' The error message is shown whenever DoWork threw, while Timestamp is shown only if
    ''' Notifie_on_end is set.
    ''' </summary>
    Private Sub bgwbla_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwbla.RunWorkerCompleted
        tegutseb = False
        EndedAt = "Terminat   : " + Format(Now, "h:mm:ss") + "." & Now.Millisecond
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message, MsgBoxStyle.Critical, "Eroare")
        End If
        If Notifieonend = True Then
            MsgBox(Timestamp, , "Proces gata")
        End If
    End Sub

    Public ReadOnly Property Timestamp() As String
        Get
            ' Before the first completion EndedAt is Nothing, so only the start line and a
            ' carriage return are returned.
            Return StartedAt + vbCr + EndedAt
        End Get
    End Property

    Public ReadOnly Property IsWorking() As Boolean
        Get
            Return tegutseb
        End Get
    End Property

    Public Property Notifie_on_end() As Boolean
        Get
            Return Notifieonend
        End Get
        Set(ByVal value As Boolean)
            Notifieonend = value
        End Set
    End Property

End Class
