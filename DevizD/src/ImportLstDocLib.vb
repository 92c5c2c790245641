' Imports a materials report and an optional annexed-lists report, both fixed-column text files,
' into the material and resource-list tables. The constructor runs the whole import, in a fixed
' order. First the report lines are filtered, and their columns are cut into in-memory DataTables
' whose column types are copied from the target tables. Then duplicates are grouped away, and the
' rows are bulk-inserted into xxx staging tables inside one SQL transaction. Each staged row gets
' a destination code, either from an existing row with the same codEx or as a new number above the
' current maximum; the new rows and their list links are then inserted and committed. Last,
' reference prices are regenerated and the staging tables are dropped.
Option Compare Text
Imports System.ComponentModel
Imports System.IO
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Optim

''' <summary>
''' All the work happens inside the constructor, so creating an instance runs the import to
''' completion. The nested types only carry parameters and column positions.
''' </summary>
Public Class ImportLstDocLib

    ''' <summary>
    ''' Holds the material-report lines that PrelucrareFisier keeps, one line per FisierMat row.
    ''' extragMatInDataset later reads them back and cuts them into columns.
    ''' </summary>
    Friend WithEvents _dsFisiere As dsStructuraImportDocLib = New dsStructuraImportDocLib

    ''' <summary>
    ''' Column positions for the list report, all set by getTipFisier. _prRefRes is only assigned
    ''' for the priced layout, and extragListeInDataset reads it only when _tipListaDL is
    ''' listaTipCuPret.
    ''' </summary>
    Dim _tipListaDL As _tipListaDoclib
    Dim _simbolLista As PozitieElement
    Dim _denumireLista As PozitieElement
    Dim _pozRes As PozitieElement
    Dim _simbolRes As PozitieElement
    Dim _denumireRes As PozitieElement
    Dim _umRes As PozitieElement
    Dim _prRefRes As PozitieElement
    Dim _greutateRes As PozitieElement

    ''' <summary>
    ''' Empty schemas are filled in by creezTabelTempMat. This table receives material rows from
    ''' both reports, because extragListeInDataset is also called with it as its target.
    ''' </summary>
    Dim _tblMat As DataTable = New DataTable("TempMaterialTehnologic") 'codMat,CodEx, denumire,UM,preturi
    Dim _tblLista As DataTable = New DataTable("TempLista") 'codMat,denumire,UM,preturi
    ''' <summary>
    ''' Holds one row per material line of the list report, carrying the list code, the material
    ''' code and the position.
    ''' </summary>
    Dim _tblListaMat As DataTable = New DataTable("TempListaMat")

    ''' <summary>
    ''' Each of these tables gets an auto-increment codDestinatie primary key and a code column in
    ''' creezTabelTempMat. They are added to the DataSet alongside the other tables.
    ''' </summary>
    Dim _tblAutoCodMat As DataTable = New DataTable("AutoCodMat")
    Dim _tblAutoCodLista As DataTable = New DataTable("AutoCodLista")
    Dim caleMat As String
    Dim caleLst As String
    ''' <summary>
    ''' Receives the path returned by PrelucrareFisier. On the list path this is the filtered file
    ''' that both extragListeInDataset passes read.
    ''' </summary>
    Dim _caleFis As String
    Dim dsHelper As DataSetHelper
    Dim ds As DataSet
    Dim leiNoi As Boolean
    ''' <summary>
    ''' Chooses how lists whose codEx already exists are handled in inserareDateSecundare: Ignorare,
    ''' Completare or Suprascriere.
    ''' </summary>
    Dim actiuneListaExistenta As ParametriImport.enum_ActiuneListaExistenta
    ''' <summary>
    ''' Set by PrelucrareFisier while it scans the material report, and read by extragMatInDataset
    ''' to pick the column layout.
    ''' </summary>
    Dim _tipFisMat As enum_tipFisierMaterial
    ''' <summary>
    ''' Runs the import synchronously on the calling thread. bgw is used only for ReportProgress, so
    ''' it must have WorkerReportsProgress enabled, or the first report throws.
    ''' </summary>
    Public Sub New(ByRef bgw As BackgroundWorker, ByVal param As ParametriImport)
        caleMat = param.CaleMat
        caleLst = param.CaleLst
        leiNoi = param.LeiNoi
        actiuneListaExistenta = param.ActiuneListaExistenta
        ImportLsite(bgw)
    End Sub

    ''' <summary>
    ''' File parsing finishes before the connection is opened. Only the staging, coding and insert
    ''' steps share the transaction. Unit symbols created during parsing use their own connections,
    ''' so they stay in the database even if the transaction is rolled back.
    ''' </summary>
    Private Sub ImportLsite(ByVal bgw As System.ComponentModel.BackgroundWorker)
        ' Must come first, because the extraction methods write to columns that only exist once
        ' this method has filled the table schemas.
        creezTabelTempMat()
        _caleFis = PrelucrareFisier("materiale", caleMat)

        extragMatInDataset(_tblMat)
        ' With no list file, the user is asked whether to continue. Answering No leaves before any
        ' database staging happens. Answering Yes continues with _tblLista and _tblListaMat left
        ' empty.
        If String.IsNullOrEmpty(caleLst) Then
            If MessageBox.Show("Importul de Liste Anexe e dezactivat. Continuati doar cu importul materialelor ?", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Return
        Else
            _caleFis = PrelucrareFisier("liste", caleLst)
            ' Reads the original list file, not the filtered one, because the header line
            ' containing "Greutate" is not kept by the filter. The column positions it sets are
            ' needed by both passes below.
            getTipFisier(caleLst)
            ' The first pass adds each list header to _tblLista and each material line to _tblMat.
            ' The second pass, targeting TempListaMat, skips headers and records only list,
            ' material and position.
            extragListeInDataset(_caleFis, _tblMat)
            extragListeInDataset(_caleFis, _tblListaMat)
        End If

        'TABELE TEMPORARE ADAUGATE IN DATASET
        ds = New DataSet
        ' The tables are added to one DataSet so that DataSetHelper can look them up by name.
        ' SelectGroupByInto places its grouped tables in the same DataSet.
        ds.Tables.Add(_tblMat)
        ds.Tables.Add(_tblLista)
        ds.Tables.Add(_tblListaMat)
        ds.Tables.Add(_tblAutoCodLista)
        ds.Tables.Add(_tblAutoCodMat)

        dsHelper = New DataSetHelper(ds)

        Dim cmd As SqlClient.SqlCommand
        Dim conn As SqlClient.SqlConnection = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        cmd = conn.CreateCommand()
        conn.Open()
        ' Every staging, coding and insert step below receives this same connection and
        ' transaction, so a failure anywhere before Commit undoes all of them together.
        Dim tran As SqlClient.SqlTransaction = conn.BeginTransaction
        Dim sqlTxt As String

        Try
            ' preluare si adaugare in tabela temporara 'materiale adaugate' si 'liste adaugate'

            bgw.ReportProgress(1, New Class_Param_Progress(5, 1, "Adaug date in tabela temporara..."))
            ' Collapses duplicate keys into the ...Unice tables that the salvare methods read.
            preparareDate()
            salvareInDB(conn, tran)

            bgw.ReportProgress(1, New Class_Param_Progress(5, 2, "Generare coduri pt resursele noi..."))

            'Preturi coduri + rewsurse 
            bgw.ReportProgress(1, New Class_Param_Progress(5, 3, "Inserare date in resurse..."))
            ' Both calls must follow salvareInDB, because they update the staging tables. Math.Max
            ' evaluates materials first, then lists. Example: if the functions return 1050 and
            ' 1200, SalvareCod receives 1200. When clsGetCod.MergePeCodUnic is off, both return 0.
            Dim codInceput As Long = Math.Max(setCodResursaDestinatieMateriale(conn, tran), setCodResursaDestinatieListe(conn, tran))
            ' Materials and lists are inserted before the links, because inserareDateSecundare
            ' joins on the destination codes assigned here.
            inserareDatePrimare(conn, tran)
            bgw.ReportProgress(1, New Class_Param_Progress(5, 4, "Inserare date in linkuri..."))
            inserareDateSecundare(conn, tran)

            clsGetCod.SalvareCod(codInceput)


            ' Commit happens before calculPretRef, which goes through utilDB without this
            ' transaction, so the price generation sees the committed rows.
            tran.Commit()

            bgw.ReportProgress(1, New Class_Param_Progress(5, 5, "Generare preturi de referinta..."))
            calculPretRef()

            ' Staging tables are dropped only after a successful commit. Each drop has its own
            ' empty Catch, so one missing table does not stop the remaining drops.
            Try
                sqlTxt = "DROP TABLE xxxMaterialTehnologic"
                utilDB.executeNonQuery(sqlTxt)
            Catch
            End Try

            Try
                sqlTxt = "DROP TABLE xxxListaResurse"
                utilDB.executeNonQuery(sqlTxt, conn, tran)
            Catch
            End Try

            Try
                sqlTxt = "DROP TABLE xxxLink_ListaResurse_Material"
                utilDB.executeNonQuery(sqlTxt, conn, tran)
            Catch
            End Try

            Try
                sqlTxt = "DROP TABLE xxxxxxLink_ListaResurse_Material"
                utilDB.executeNonQuery(sqlTxt, conn, tran)
            Catch
            End Try

        Catch ex As Exception
            ' After Commit, or after the server has already rolled the transaction back,
            ' tran.Connection is Nothing. The check therefore skips Rollback when an exception is
            ' raised by calculPretRef or the drops.
            If tran.Connection IsNot Nothing Then tran.Rollback()
            bgw.ReportProgress(1, New Class_Param_Progress(1, 1, "Intrerupt..."))
            GarneTo.ErrorReporting.MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Import esuat!", "Import esuat! Luati legatura cu serviciul tehnic GarneTo!", ex)
        Finally
            ' Runs on both the success path and the failure path. The error path shows a message
            ' instead of rethrowing, so the caller sees a normal return either way.
            conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Wraps _tipFisMat. PrelucrareFisier writes through this property, while extragMatInDataset
    ''' reads the field directly.
    ''' </summary>
    Private Property getTipFisierMaterial() As enum_tipFisierMaterial
        Get
            Return _tipFisMat
        End Get
        Set(ByVal value As enum_tipFisierMaterial)
            _tipFisMat = value
        End Set
    End Property

    ''' <summary>
    ''' Builds one table per key with DataSetHelper.SelectGroupByInto. Every non-key column is taken
    ''' with First(...) over the rows that share the key, so each key ends up with a single row.
    ''' </summary>
    Private Sub preparareDate()
        Dim conn As SqlClient.SqlConnection = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim sqlTxt As String = String.Empty
        ' One row per codMaterial. This matters because xxxMaterialTehnologic has codMaterial as
        ' its primary key, so a repeated code from the two reports would make the bulk insert
        ' fail.
        dsHelper.SelectGroupByInto("TempMaterialTehnologicUnice", ds.Tables("TempMaterialTehnologic"), "codMaterial, First(codEx) codEx, First(codDestinatieMat) codDestinatieMat, First(Denumire) Denumire, First(UM) UM, First(Pret449) Pret449, First(PretRef) PretRef,First(Lista) Lista, First(PrefixData) PrefixData, First(Greutate) Greutate", "", "codMaterial", False)
        ' One row per (list, material) pair, so a material that appears twice in the same list is
        ' linked once.
        dsHelper.SelectGroupByInto("TempListaMatUnice", ds.Tables("TempListaMat"), "codListaResurse, codMaterial, First(codDestinatieLista) codDestinatieLista, First(codDestinatieMat) codDestinatieMat, First(Pozitie) Pozitie", "", "codListaResurse,codMaterial", False)
        dsHelper.SelectGroupByInto("TempListaUnice", ds.Tables("TempLista"), "codListaResurse, First(codDestinatieLista) codDestinatieLista,First(Denumire) Denumire,First(codEx) codEx", "", "codListaResurse", False)
    End Sub


    ''' <summary>
    ''' Order is materials, then lists, then list contents. Each step drops and recreates its own
    ''' staging table, so staging always starts out empty.
    ''' </summary>
    Private Sub salvareInDB(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        salvareMaterialTehnologic(cnn, tran)
        salvareListe(cnn, tran)
        salvareContinutListe(cnn, tran)
    End Sub
    ''' <summary>
    ''' Creates xxxMaterialTehnologic and bulk-inserts the grouped material rows into it.
    ''' CodDestinatieMat and ResursaNoua are not in the INSERT, so they stay NULL until
    ''' setCodResursaDestinatieMateriale fills them.
    ''' </summary>
    Private Sub salvareMaterialTehnologic(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        Dim da As SqlClient.SqlDataAdapter
        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand
        cmd = cnn.CreateCommand()
        cmd.Transaction = tran
        Dim sqlTxt As String = ""

        ' Dropping a table that does not exist raises an error, which is swallowed here. A first
        ' run therefore goes straight on to CREATE.
        Try
            sqlTxt = "DROP TABLE xxxMaterialTehnologic"
            utilDB.executeNonQuery(sqlTxt, cnn, tran)
        Catch
        End Try

        sqlTxt = "CREATE TABLE [dbo].[xxxMaterialTehnologic](" & vbCrLf & _
            vbTab & "[codMaterial] [bigint] NOT NULL," & vbCrLf & _
            vbTab & "[codEx] [varchar](250) NULL," & vbCrLf & _
            vbTab & "[CodDestinatieMat] bigint NULL," & vbCrLf & _
            vbTab & "[Denumire] [varchar] (MAX)," & vbCrLf & _
            vbTab & "[ResursaNoua] [int]  NULL," & vbCrLf & _
            vbTab & "[UM] [varchar](250) NULL," & vbCrLf & _
            vbTab & "[Greutate] [float] NULL," & vbCrLf & _
            vbTab & "[Pret449] [float] NULL," & vbCrLf & _
            " CONSTRAINT [PK_xxxMaterialTehnologic] PRIMARY KEY CLUSTERED " & vbCrLf & _
            "(" & vbCrLf & _
            vbTab & "[codMaterial] ASC" & vbCrLf & _
            ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" & vbCrLf & _
            ") ON [PRIMARY]"

        utilDB.executeNonQuery(sqlTxt, cnn, tran)

        cmd.Parameters.Clear()
        ' The fourth argument names the DataRow column that Update reads for each parameter.
        cmd.Parameters.Add("@codMaterial", SqlDbType.BigInt, 0, "codMaterial")
        cmd.Parameters.Add("@codEx", SqlDbType.VarChar, 250, "codEx")
        cmd.Parameters.Add("@Denumire", SqlDbType.VarChar, 0, "Denumire")
        cmd.Parameters.Add("@UM", SqlDbType.VarChar, 250, "UM")
        cmd.Parameters.Add("@Greutate", SqlDbType.Float, 0, "Greutate")
        cmd.Parameters.Add("@Pret449", SqlDbType.Float, 0, "Pret449")
        cmd.CommandText = " INSERT INTO xxxMaterialTehnologic (codMaterial,codEx,Denumire,UM,Greutate,Pret449) " & _
        " VALUES (@codMaterial,@codEx,@Denumire,@UM,@Greutate,@Pret449)"
        da = New SqlClient.SqlDataAdapter(cmd)
        da.InsertCommand = cmd

        ' SetAdded only works on rows in the Unchanged state, so AcceptChanges comes first. Update
        ' then sends every row through InsertCommand; for example, 3 grouped rows produce 3 INSERT
        ' statements.
        ds.Tables("TempMaterialTehnologicUnice").AcceptChanges()
        Dim dr As DataRow
        For Each dr In ds.Tables("TempMaterialTehnologicUnice").Rows
            dr.SetAdded()
        Next
        da.Update(ds.Tables("TempMaterialTehnologicUnice"))


    End Sub

    ''' <summary>
    ''' The WHERE (1 = 2) SELECT INTO copies the column types of ListaResurse with no rows, and adds
    ''' codDestinatieLista and ResursaNoua. Each staged list is then inserted with Tip 1 and UM
    ''' 'xx'.
    ''' </summary>
    Private Sub salvareListe(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        Dim da As SqlClient.SqlDataAdapter
        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand
        cmd = cnn.CreateCommand()
        cmd.Transaction = tran
        Dim sqlTxt As String = ""

        Try
            sqlTxt = "DROP TABLE xxxListaResurse"
            utilDB.executeNonQuery(sqlTxt, cnn, tran)
        Catch
        End Try

        sqlTxt = "SELECT     codEx, codListaResurse, CAST(NULL AS BIGINT) AS codDestinatieLista, Denumire, Tip, UM, CAST(0 AS INT) AS ResursaNoua" & vbCrLf & _
        "INTO            xxxListaResurse" & vbCrLf & _
        "FROM         ListaResurse" & vbCrLf & _
        "WHERE     (1 = 2)"

        utilDB.executeNonQuery(sqlTxt, cnn, tran)
        cmd.Parameters.Clear()
        cmd.Parameters.Add("@codListaResurse", SqlDbType.BigInt, 0, "codListaResurse")
        cmd.Parameters.Add("@codEx", SqlDbType.VarChar, 250, "codEx")
        cmd.Parameters.Add("@Denumire", SqlDbType.VarChar, 0, "Denumire")
        cmd.CommandText = "INSERT INTO xxxListaResurse" & vbCrLf & _
        "                      (codEx, codListaResurse, Denumire, Tip, UM)" & vbCrLf & _
        "VALUES     (@codEx,@codListaResurse,@Denumire,1,'xx')"


        da = New SqlClient.SqlDataAdapter(cmd)
        da.InsertCommand = cmd
        ds.Tables("TempListaUnice").AcceptChanges()
        Dim dr As DataRow
        For Each dr In ds.Tables("TempListaUnice").Rows
            dr.SetAdded()
        Next
        da.Update(ds.Tables("TempListaUnice"))

    End Sub

    ''' <summary>
    ''' Also drops xxxxxxLink_ListaResurse_Material, which inserareDateSecundare creates with SELECT
    ''' INTO. A table left over from an earlier run would make that SELECT INTO fail.
    ''' </summary>
    Private Sub salvareContinutListe(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        Dim da As SqlClient.SqlDataAdapter
        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand
        cmd = cnn.CreateCommand()
        cmd.Transaction = tran
        Dim sqlTxt As String = ""

        Try
            sqlTxt = "DROP TABLE xxxLink_ListaResurse_Material"
            utilDB.executeNonQuery(sqlTxt, cnn, tran)
        Catch
        End Try

        Try
            sqlTxt = "DROP TABLE xxxxxxLink_ListaResurse_Material"
            utilDB.executeNonQuery(sqlTxt, cnn, tran)
        Catch
        End Try

        sqlTxt = "SELECT     codListaResurse, codMaterial, Pozitie, Raport, Tip" & vbCrLf & _
        "INTO            xxxLink_ListaResurse_Material" & vbCrLf & _
        "FROM         Link_ListaResurse_Material" & vbCrLf & _
        "WHERE     (1 = 2)"
        utilDB.executeNonQuery(sqlTxt, cnn, tran)


        cmd.Parameters.Clear()
        cmd.Parameters.Add("@codListaResurse", SqlDbType.BigInt, 0, "codListaResurse")
        cmd.Parameters.Add("@codMaterial", SqlDbType.BigInt, 0, "codMaterial")
        cmd.Parameters.Add("@Pozitie", SqlDbType.BigInt, 0, "Pozitie")
        ' Every staged link gets Raport 1 and Tip 1. Pozitie comes from the position column of the
        ' list report.
        cmd.CommandText = "INSERT INTO xxxLink_ListaResurse_Material" & vbCrLf & _
        "                      (codListaResurse, codMaterial, Pozitie, Raport, Tip)" & vbCrLf & _
        "VALUES     (@codListaResurse,@codMaterial,@Pozitie,1,1)"

        da = New SqlClient.SqlDataAdapter(cmd)
        da.InsertCommand = cmd
        ds.Tables("TempListaMatUnice").AcceptChanges()
        Dim dr As DataRow
        For Each dr In ds.Tables("TempListaMatUnice").Rows
            dr.SetAdded()
        Next
        da.Update(ds.Tables("TempListaMatUnice"))
    End Sub


    ''' <summary>
    ''' Gives every staged material a destination code. A row whose codEx matches an existing
    ''' MaterialTehnologic row takes that row's codMaterial. The remaining rows are numbered after
    ''' codMax and marked ResursaNoua = 1. The return value is the last number reserved this way, or
    ''' 0 when MergePeCodUnic is off.
    ''' </summary>
    Private Function setCodResursaDestinatieMateriale(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction) As Long
        Dim sqlTxt As String = ""

        sqlTxt = "UPDATE xxxMaterialTehnologic SET codDestinatieMat= R.codMaterial" & _
        vbCrLf & "FROM xxxMaterialTehnologic x INNER JOIN MaterialTehnologic R ON x.codEx=R.codEx "

        utilDB.executeNonQuery(sqlTxt, cnn, tran)

        ' codMax is one less than what clsGetCod.getCod returns, so new rows are numbered from
        ' codMax + 1 upward.
        Dim codMax As Long = (New clsGetCod("MaterialTehnologic", "codMaterial", cnn, tran).getCod() - 1)
        Dim codInceputInsert As Long

        If clsGetCod.MergePeCodUnic = True Then
            ' Example: codMax 1000 with 3 unmatched rows returns 1003.
            codInceputInsert = codMax + getLongValue(utilDB.executeScalar("SELECT COUNT(*) FROM xxxMaterialTehnologic " & _
                                                                                          " WHERE CodDestinatieMat IS NULL ", cnn, tran))
        Else
            codInceputInsert = 0
        End If


        Dim codString As String = codMax.ToString
        Dim valPrefixPretRef As Integer = getIntegerValue(utilDB.executeScalar("SELECT PrefixPretRef FROM Versiune"))
        Dim indexCG As Decimal
        Dim indexM As Decimal
        Dim indexA As Decimal
        Dim indexE As Decimal = 1D
        Dim indexF As Decimal = 1D
        Dim indexG As Decimal = 1D
        Dim indexPrAR As Decimal

        ' Each CAEN value is read as a percentage and divided by 100. Columns E, F and G are read
        ' only when PrefixPretRef reaches the thresholds below; otherwise their factor stays 1.
        indexCG = getDecimalValue(utilDB.executeScalar("SELECT [90-92] FROM CAEN WHERE codCAEN = 0", cnn, tran)) / 100
        indexM = getDecimalValue(utilDB.executeScalar("SELECT [92-97] FROM CAEN WHERE codCAEN = 0", cnn, tran)) / 100
        indexA = getDecimalValue(utilDB.executeScalar("SELECT [97-2000] FROM CAEN WHERE codCAEN = 0", cnn, tran)) / 100
        If valPrefixPretRef >= 21 Then indexE = getDecimalValue(utilDB.executeScalar("SELECT [00-05] FROM CAEN WHERE codCAEN = 0", cnn, tran)) / 100
        If valPrefixPretRef >= 70 Then indexF = getDecimalValue(utilDB.executeScalar("SELECT [05-10] FROM CAEN WHERE codCAEN = 0", cnn, tran)) / 100
        If valPrefixPretRef >= 130 Then indexG = getDecimalValue(utilDB.executeScalar("SELECT [10-15] FROM CAEN WHERE codCAEN = 0", cnn, tran)) / 100
        indexPrAR = getDecimalValue(utilDB.executeScalar("SELECT Valoare FROM IndiceCAEN WHERE codCAEN = 0 AND PrefixData = " & valPrefixPretRef, cnn, tran)) / 100

        ' A Decimal chain of divisions. Example: CAEN values 200, 150 and 120 give 2, 1.5 and 1.2;
        ' with a prefix below 21 and an IndiceCAEN value of 100, the result is 1 / (2 × 1.5 × 1.2)
        ' ≈ 0.2778. Any factor of 0 throws DivideByZeroException, which rolls the import back.
        Dim valPretMaterial As Decimal = ((((((1 / indexCG) / indexM) / indexA) / indexE) / indexF) / indexG) / indexPrAR

        ' row_number runs over the distinct unmatched codEx values, ordered by each one's smallest
        ' codMaterial. Example: with codMax 1000, codEx B (min 3) gets 1001 and A (min 7) gets
        ' 1002. Every new material also gets the computed Pret449.
        sqlTxt = "UPDATE xxxMaterialTehnologic SET CodDestinatieMat = " & codString & " + y.IndexPoz, ResursaNoua=1, Pret449=" & utilDB.VirgulaInPunctDec(valPretMaterial) & _
        vbCrLf & "FROM xxxMaterialTehnologic x INNER JOIN " & vbCrLf & " (SELECT row_number() over (order by MIN(codMaterial)) As IndexPoz, codEx " & _
       " FROM xxxMaterialTehnologic " & _
       " WHERE CodDestinatieMat IS NULL " & _
       " GROUP BY codEx) y ON x.CodEx=y.CodEx " & vbCrLf & "WHERE x.CodDestinatieMat IS NULL "
        utilDB.executeNonQuery(sqlTxt, cnn, tran)
        Return codInceputInsert

    End Function

    ''' <summary>
    ''' Same matching and numbering as for materials, applied to xxxListaResurse against
    ''' ListaResurse, with no price step.
    ''' </summary>
    Private Function setCodResursaDestinatieListe(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction) As Long
        Dim sqlTxt As String = ""
        sqlTxt = "UPDATE xxxListaResurse SET codDestinatieLista= R.codListaResurse" & vbCrLf & _
               "FROM xxxListaResurse x INNER JOIN ListaResurse R ON x.codEx=R.codEx "
        utilDB.executeNonQuery(sqlTxt, cnn, tran)

        Dim codMax As Long = New clsGetCod("ListaResurse", "codListaResurse", cnn, tran).getCod() - 1
        Dim codInceputInsert As Long
        If clsGetCod.MergePeCodUnic = True Then
            codInceputInsert = codMax + getLongValue(utilDB.executeScalar("SELECT COUNT(*) FROM xxxListaResurse" & _
                                                      " WHERE CodDestinatieLista IS NULL ", cnn, tran))
        Else
            codInceputInsert = 0
        End If


        Dim codString As String = codMax.ToString

        sqlTxt = "UPDATE xxxListaResurse SET CodDestinatieLista = " & codString & " + y.IndexPoz, ResursaNoua=1" & vbCrLf & "FROM xxxListaResurse x INNER JOIN " & vbCrLf & " (SELECT row_number() over (order by MIN(codListaResurse)) As IndexPoz, codEx " & _
         " FROM xxxListaResurse " & _
         " WHERE CodDestinatieLista IS NULL " & _
         " GROUP BY codEx) y ON x.CodEx=y.CodEx " & vbCrLf & "WHERE x.CodDestinatieLista IS NULL "
        utilDB.executeNonQuery(sqlTxt, cnn, tran)
        Return codInceputInsert

    End Function

    ''' <summary>
    ''' Inserts only the rows marked ResursaNoua = 1. Grouping by the destination code merges staged
    ''' rows that received the same code, and MAX picks one value for each remaining column.
    ''' </summary>
    Private Sub inserareDatePrimare(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        Dim sqlTxt As String = ""

        Dim NrInregistrari As Integer

        sqlTxt = "INSERT INTO MaterialTehnologic" & vbCrLf & _
                    "                      (codEx, codMaterial, Denumire, Greutate, Pret449, UM)" & vbCrLf & _
                    "SELECT     MAX(codEx) AS codEx, CodDestinatieMat AS codMaterial, MAX(Denumire) AS Denumire, MAX(Greutate) AS Greutate, MAX(Pret449) " & _
                    "AS Pret449, MAX(UM) AS UM" & vbCrLf & _
                    "FROM         xxxMaterialTehnologic" & vbCrLf & _
                    "WHERE     (ResursaNoua = 1)" & vbCrLf & _
                    "GROUP BY CodDestinatieMat"
        NrInregistrari = utilDB.executeNonQuery(sqlTxt, cnn, tran)

        sqlTxt = "INSERT INTO ListaResurse" & vbCrLf & _
                        "                      (codEx, codListaResurse, Denumire, Tip, UM)" & vbCrLf & _
                        "SELECT     MAX(codEx) AS codEx, codDestinatieLista AS codListaResurse, MAX(Denumire) AS Denumire, MAX(Tip) AS Tip, MAX(UM) AS UM" & vbCrLf & _
                        "FROM         xxxListaResurse" & vbCrLf & _
                        "WHERE     (ResursaNoua = 1)" & vbCrLf & _
                        "GROUP BY codDestinatieLista"
        NrInregistrari = utilDB.executeNonQuery(sqlTxt, cnn, tran)


    End Sub
    ''' <summary>
    ''' Makes sure CPSA row (codCAEN 0, codCPSA 9) exists, attaches every new material to it, and
    ''' then writes list links according to actiuneListaExistenta.
    ''' </summary>
    Private Sub inserareDateSecundare(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        Dim sqlTxt As String = ""

        Dim codCPSA, NrInregistrari As Integer

        codCPSA = getIntegerValue(utilDB.executeScalar("SELECT count(*) FROM CPSA WHERE codCAEN=0 AND codCPSA=9", cnn, tran))
        If codCPSA = 0 Then
            NrInregistrari = utilDB.executeNonQuery("INSERT INTO CPSA (codCAEN, codCPSA, Denumire) VALUES (0,9,'Materiale Doclib')", cnn, tran)
        End If


        'Copiere Materiale noi
        sqlTxt = "INSERT INTO Link_MaterialTehnologic_CPSA" & vbCrLf & _
                "                      (codCAEN, codCPSA, codMaterial)" & vbCrLf & _
                "SELECT     0 AS codCAEN, 9 AS codCPSA, CodDestinatieMat AS codMaterial" & vbCrLf & _
                "FROM         xxxMaterialTehnologic" & vbCrLf & _
                "WHERE     (ResursaNoua = 1)" & vbCrLf & _
                "GROUP BY CodDestinatieMat"
        NrInregistrari = utilDB.executeNonQuery(sqlTxt, cnn, tran)


        ' Each branch resolves staged codes to destination codes by inner-joining the staged links
        ' with both staging tables. A link whose list or material is missing from staging is
        ' therefore dropped.
        Select Case actiuneListaExistenta
            ' Links are written only for lists that are new. Lists that matched an existing codEx
            ' keep their current contents untouched.
            Case ParametriImport.enum_ActiuneListaExistenta.Ignorare
                'Ignorare liste duplicat
                sqlTxt = "INSERT INTO Link_ListaResurse_Material" & vbCrLf & _
                "                      (codListaResurse, codMaterial, Pozitie, Raport, Tip)" & vbCrLf & _
                "SELECT     xxxListaResurse.codDestinatieLista AS codListaResurse, xxxMaterialTehnologic.CodDestinatieMat AS codMaterial, xxxLink_ListaResurse_Material.Pozitie, " & vbCrLf & _
                "                      xxxLink_ListaResurse_Material.Raport, xxxLink_ListaResurse_Material.Tip" & vbCrLf & _
                "FROM         xxxLink_ListaResurse_Material INNER JOIN" & vbCrLf & _
                "                      xxxMaterialTehnologic ON xxxLink_ListaResurse_Material.codMaterial = xxxMaterialTehnologic.codMaterial INNER JOIN" & vbCrLf & _
                "                      xxxListaResurse ON xxxLink_ListaResurse_Material.codListaResurse = xxxListaResurse.codListaResurse" & vbCrLf & _
                "WHERE     (xxxListaResurse.ResursaNoua = 1)"
                NrInregistrari = utilDB.executeNonQuery(sqlTxt, cnn, tran)

            Case ParametriImport.enum_ActiuneListaExistenta.Completare, ParametriImport.enum_ActiuneListaExistenta.Suprascriere
                'Completare liste duplicat
                Select Case actiuneListaExistenta
                    Case ParametriImport.enum_ActiuneListaExistenta.Suprascriere

                        ' Deletes every existing link of each staged list that matched an existing
                        ' list. The later LEFT JOINs then find no rows for those lists, so their
                        ' positions restart at 1.
                        sqlTxt = "DELETE FROM Link_ListaResurse_Material" & vbCrLf & _
                        "FROM         xxxListaResurse INNER JOIN" & vbCrLf & _
                        "                      Link_ListaResurse_Material ON xxxListaResurse.codDestinatieLista = Link_ListaResurse_Material.codListaResurse"
                        NrInregistrari = utilDB.executeNonQuery(sqlTxt, cnn, tran)
                    Case ParametriImport.enum_ActiuneListaExistenta.Completare

                        ' Shifts each staged position by the highest existing Pozitie of the
                        ' matched list. Example: an existing maximum of 12 turns staged positions
                        ' 1, 2 and 3 into 13, 14 and 15.
                        sqlTxt = "UPDATE    xxxLink_ListaResurse_Material" & vbCrLf & _
                        "SET              Pozitie = xxxLink_ListaResurse_Material.Pozitie + qLink_ListaResurse_Material.Pozitie" & vbCrLf & _
                        "FROM         xxxListaResurse INNER JOIN" & vbCrLf & _
                        "                          (SELECT     codListaResurse, ISNULL(MAX(Pozitie), 0) AS Pozitie" & vbCrLf & _
                        "                            FROM          Link_ListaResurse_Material GROUP BY codListaResurse) AS qLink_ListaResurse_Material ON " & vbCrLf & _
                        "                      xxxListaResurse.codDestinatieLista = qLink_ListaResurse_Material.codListaResurse INNER JOIN" & vbCrLf & _
                        "                      xxxLink_ListaResurse_Material ON xxxListaResurse.codListaResurse = xxxLink_ListaResurse_Material.codListaResurse"
                        NrInregistrari = utilDB.executeNonQuery(sqlTxt, cnn, tran)

                End Select

                ' Anti-join: keeps only those (list, material) pairs that are not already linked
                ' in Link_ListaResurse_Material. In Completare, a material already present in a
                ' list keeps its old link and is not duplicated.
                sqlTxt = "SELECT     qLink_ListaResurse_Material.codListaResurse, qLink_ListaResurse_Material.codMaterial, qLink_ListaResurse_Material.Pozitie, " & vbCrLf & _
                                  "                      qLink_ListaResurse_Material.Raport, qLink_ListaResurse_Material.Tip" & vbCrLf & _
                                  "INTO xxxxxxLink_ListaResurse_Material" & vbCrLf & _
                                  "FROM         (SELECT     xxxListaResurse.codDestinatieLista AS codListaResurse, xxxMaterialTehnologic.CodDestinatieMat AS codMaterial, " & vbCrLf & _
                                  "                                              xxxLink_ListaResurse_Material.Pozitie, xxxLink_ListaResurse_Material.Raport, xxxLink_ListaResurse_Material.Tip" & vbCrLf & _
                                  "                       FROM          xxxLink_ListaResurse_Material INNER JOIN" & vbCrLf & _
                                  "                                              xxxMaterialTehnologic ON xxxLink_ListaResurse_Material.codMaterial = xxxMaterialTehnologic.codMaterial INNER JOIN" & vbCrLf & _
                                  "                                              xxxListaResurse ON xxxLink_ListaResurse_Material.codListaResurse = xxxListaResurse.codListaResurse) " & vbCrLf & _
                                  "                      AS qLink_ListaResurse_Material LEFT OUTER JOIN" & vbCrLf & _
                                  "                      Link_ListaResurse_Material AS Link_ListaResurse_Material_1 ON " & vbCrLf & _
                                  "                      qLink_ListaResurse_Material.codListaResurse = Link_ListaResurse_Material_1.codListaResurse AND " & vbCrLf & _
                                  "                      qLink_ListaResurse_Material.codMaterial = Link_ListaResurse_Material_1.codMaterial" & vbCrLf & _
                                  "WHERE     (Link_ListaResurse_Material_1.codListaResurse IS NULL)"
                NrInregistrari = utilDB.executeNonQuery(sqlTxt, cnn, tran)


                ' Final Pozitie is the ROW_NUMBER within each list, ordered by staged Pozitie,
                ' plus the list's highest existing position (0 when it has none, through the LEFT
                ' JOIN and ISNULL).
                sqlTxt = "INSERT INTO Link_ListaResurse_Material" & vbCrLf & _
               "                      (codListaResurse, codMaterial, Pozitie, Raport, Tip)" & vbCrLf & _
               "SELECT     xxxxxxLink_ListaResurse_Material.codListaResurse, xxxxxxLink_ListaResurse_Material.codMaterial, ROW_NUMBER() OVER(PARTITION BY xxxxxxLink_ListaResurse_Material.codListaResurse ORDER BY xxxxxxLink_ListaResurse_Material.Pozitie)+ISNULL(MAX(Link_ListaResurse_Material_1.Pozitie),0) AS Pozitie, " & vbCrLf & _
               "                      xxxxxxLink_ListaResurse_Material.Raport, xxxxxxLink_ListaResurse_Material.Tip" & vbCrLf & _
               "FROM         xxxxxxLink_ListaResurse_Material LEFT OUTER JOIN" & vbCrLf & _
               "                      Link_ListaResurse_Material AS Link_ListaResurse_Material_1 ON " & vbCrLf & _
               "                      xxxxxxLink_ListaResurse_Material.codListaResurse = Link_ListaResurse_Material_1.codListaResurse" & vbCrLf & _
               "GROUP BY xxxxxxLink_ListaResurse_Material.codListaResurse, xxxxxxLink_ListaResurse_Material.codMaterial, xxxxxxLink_ListaResurse_Material.Pozitie, " & vbCrLf & _
               "                      xxxxxxLink_ListaResurse_Material.Raport, xxxxxxLink_ListaResurse_Material.Tip, Link_ListaResurse_Material_1.codListaResurse" & vbCrLf & _
                "ORDER BY xxxxxxLink_ListaResurse_Material.Pozitie"
                NrInregistrari = utilDB.executeNonQuery(sqlTxt, cnn, tran)

        End Select
    End Sub

    ''' <summary>
    ''' Reads DataPretRef and PrefixPretRef from Versiune and hands them to
    ''' IndexareCAEN.GenereazaPreturi. This runs after the commit, outside the import transaction.
    ''' </summary>
    Private Sub calculPretRef()
        Dim dataPretRef As DateTime = getDateValue(utilDB.executeScalar("SELECT DataPretRef FROM Versiune"))
        Dim prefixPretRef As Long = getLongValue(utilDB.executeScalar("SELECT PrefixPretRef FROM Versiune"))
        frmComponenteVariabile.IndexareCAEN.GenereazaPreturi(prefixPretRef, dataPretRef, Nothing, False, False)
    End Sub

    ''' <summary>
    ''' Fill derives each DataTable's columns from the shape of the query result; the condition on
    ''' -1 is there only to supply the shape. Aliased columns take their source column's type. For
    ''' example, codEx gets codMaterial's numeric type, so a non-numeric code taken from a report
    ''' fails when it is assigned to a row.
    ''' </summary>
    Private Sub creezTabelTempMat()

        Dim dap As SqlClient.SqlDataAdapter
        Dim cnn As SqlClient.SqlConnection = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        dap = Nothing
        Dim _sqlQuery As String

        _sqlQuery = " SELECT codMaterial, codMaterial AS codEx, codMaterial As codDestinatieMat," & _
                    "        Denumire, UM, Greutate, Pret449, Pret449 AS PretRef, codMaterial AS PrefixData,1 AS Lista, 1 As codLista, 1 AS Pozitie " & _
                    " FROM MaterialTehnologic WHERE codMaterial=-1"

        ' The connection is never opened explicitly. SqlDataAdapter.Fill opens it and closes it
        ' again around each call.
        dap = New SqlClient.SqlDataAdapter(_sqlQuery, cnn)
        dap.Fill(Me._tblMat)

        _sqlQuery = " SELECT codListaResurse, codListaResurse As codDestinatieLista, Denumire, UM, codEx" & _
                    " FROM ListaResurse WHERE codListaResurse = -1"

        dap.SelectCommand.CommandText = _sqlQuery
        dap.Fill(Me._tblLista)

        _sqlQuery = " SELECT codListaResurse, codMaterial, codListaResurse As codDestinatieLista,codMaterial as codDestinatieMat,1 as Pozitie" & _
                    " FROM Link_ListaResurse_Material WHERE codListaResurse = -1"

        dap.SelectCommand.CommandText = _sqlQuery
        dap.Fill(Me._tblListaMat)

        'Creez un tabel pt generat coduri automate

        ' add the simple columns
        Dim col As DataColumn = New DataColumn("codDestinatie", GetType(System.Int32))
        ' A DataColumn with AutoIncrement numbers new rows automatically. As the primary key, it
        ' gives every row a distinct codDestinatie.
        col.AutoIncrement = True

        Dim codMat As DataColumn = New DataColumn("codMaterial", GetType(System.Int64))
        _tblAutoCodMat.Columns.Add(col)
        _tblAutoCodMat.Columns.Add(codMat)
        'Set the primary key for the table
        _tblAutoCodMat.PrimaryKey = New DataColumn() {col}

        Dim codL As DataColumn = New DataColumn("codDestinatie", GetType(System.Int32))
        codL.AutoIncrement = True
        Dim codLista As DataColumn = New DataColumn("codListaResurse", GetType(System.Int64))
        _tblAutoCodLista.Columns.Add(codL)
        _tblAutoCodLista.Columns.Add(codLista)
        'Set the primary key for the table
        _tblAutoCodLista.PrimaryKey = New DataColumn() {codL}
    End Sub

    ''' <summary>
    ''' Filters one report. For "materiale", the kept lines go into _dsFisiere.FisierMat. For
    ''' "liste", they are written to importPrelucrat.lst next to the source file. The temp file path
    ''' is returned in both cases.
    ''' </summary>
    Private Function PrelucrareFisier(ByVal tipFis As String, ByVal CaleFis As String) As String
        Dim caleDirector As String
        ' Requires a backslash in the path. A path without one makes LastIndexOf return -1, and
        ' Substring then throws.
        caleDirector = CaleFis.Substring(0, CaleFis.LastIndexOf("\"))

        Dim sw As StreamWriter
        Dim linie As String

        'Stergere fisier intermediar existent
        Try
            ' If the delete fails, only a message is shown and the method carries on. AppendText
            ' later adds to whatever file is still there.
            While System.IO.File.Exists(caleDirector & "\importPrelucrat.lst") 'daca exista fisieru temporar in director
                System.IO.File.Delete(caleDirector & "\importPrelucrat.lst") 'stergem fisieru temproar
            End While
        Catch ex As Exception
            MessageBox.Show("Fisierul temporar " & caleDirector & "\importPrelucrat.lst nu poate fi sters." & vbCrLf & _
                            "Reporniti din nou aplicatia si porniti importul DocLib din nou!", "Fisier blocat de sistem", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


        ' Uses VB file number 1, so only one file can go through this method at a time. The
        ' Finally block closes it even when parsing throws.
        FileOpen(1, CaleFis, OpenMode.Input)

        Try
        Select Case tipFis
            Case "materiale"
                ' Defaults to the no-price layout. Any line containing "Pret Livrare" after its
                ' first character switches the layout to priced; that line itself is not stored.
                getTipFisierMaterial = enum_tipFisierMaterial.faraPret
                While Not (EOF(1))
                    linie = LineInput(1)
                    'Verificare Material cu Pret in fisier
                    If linie.IndexOf("Pret Livrare") > 0 Then
                        getTipFisierMaterial = enum_tipFisierMaterial.cuPret
                    Else
                        If linie.Trim.Length > 10 Then
                            ' AndAlso binds tighter than OrElse. A line is kept if it starts with
                            ' a number in columns 0–6, or if columns 0–17 are blank and 18–21 are
                            ' not (a wrapped name line). Non-numeric lines shorter than 22
                            ' characters are skipped.
                            If (IsNumeric(linie.Substring(0, 7).Trim)) OrElse (linie.Length >= 22 AndAlso linie.Substring(0, 18).Trim = "" AndAlso linie.Substring(18, 4).Trim <> "") Then
                                ' Drops report titles, page headers, dashed separators and the
                                ' unit column header, even when they pass the column test above.
                                If linie.IndexOf("L I S T A  de  M A T E R I A L E") = -1 AndAlso _
                               linie.IndexOf("Pag.") = -1 AndAlso _
                               linie.IndexOf("-----") = -1 AndAlso _
                               linie.IndexOf("U.M.") = -1 Then

                                    _dsFisiere.FisierMat.AddFisierMatRow(linie)

                                End If
                            End If
                        End If
                    End If

                End While
                FileClose(1)
            Case "liste"
                ' The file was deleted above, so AppendText normally creates it fresh.
                sw = IO.File.AppendText(caleDirector & "\importPrelucrat.lst")
                While Not (EOF(1))
                    linie = LineInput(1)

                    ' Keeps material lines that start with a number in columns 0–7, and list
                    ' headers. The header test is case-insensitive through ToLower and Option
                    ' Compare Text. The length check guards Substring(0, 14).
                    If linie.Length > 14 Then
                        If IsNumeric(linie.Substring(0, 8).Trim) OrElse linie.Substring(0, 14).Replace(":", "").Trim.ToLower = "lista anexa" Then
                            sw.WriteLine(linie)
                        End If
                    End If
                End While
                FileClose(1)
                sw.Flush()
                sw.Close()

        End Select
        Finally
            FileClose(1)
        End Try

        Return caleDirector & "\importPrelucrat.lst"


    End Function

    ''' <summary>
    ''' Cuts FisierMat lines into _tblMat rows using one of two fixed layouts, chosen by _tipFisMat.
    ''' Unit symbols are normalised, and any symbol the UM table lacks is inserted. The ArrayList r
    ''' caches the symbols already checked, so each one is queried once per call.
    ''' </summary>
    Private Function extragMatInDataset(ByRef _tblMat As DataTable) As DataTable
        Dim cod, den As String
        Dim dr As DataRow
        Dim GR As Double
        Dim NrLinie As Integer
        Dim PrDi, PrRef As Double
        Dim simbolUM As String
        Dim r As New ArrayList
        NrLinie = 0
        If Me._tipFisMat = enum_tipFisierMaterial.cuPret Then

            For Each rowInFisFM As dsStructuraImportDocLib.FisierMatRow In Me._dsFisiere.FisierMat.Rows

                ' In the priced layout, a line whose third character is a space or a dash is
                ' treated as a continuation or separator line and skipped.
                If rowInFisFM.Linie.Length > 10 AndAlso Not rowInFisFM.Linie.Substring(2, 1) = " " And Not rowInFisFM.Linie.Substring(2, 1) = "-" Then

                    cod = rowInFisFM.Linie.Substring(0, 11).Trim

                    ' Priced layout columns: code 0–10, name 10–66, unit 69–76, PretRef 77–90,
                    ' Pret449 91–100, Greutate 101–110. A kept line shorter than 111 characters
                    ' makes Substring throw.
                    simbolUM = rowInFisFM.Linie.Substring(69, 8).Trim

                    simbolUM = Trim(simbolUM)
                    ' Unit normalisation: a blank becomes "xx", dots are removed, and the text is
                    ' lower-cased. Example: "Buc." becomes "buc".
                    If simbolUM Is Nothing Or simbolUM = "" Then simbolUM = "xx"
                    simbolUM = Replace(simbolUM, ".", "").ToLower
                    Dim conn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)

                    If Not r.Contains(simbolUM) Then 'daca nu exista simbolul in arraylist cu UM-e
                        ' Doubled single quotes keep the symbol a valid string literal in the
                        ' concatenated SQL.
                        Dim simbolSql As String = simbolUM.Replace("'", "''")
                        Dim querryUM As String = "SELECT count(*) FROM UM WHERE Simbol='" + simbolSql + "'"
                        If CInt(utilDB.executeScalar(querryUM, conn)) = 0 Then
                            ' The new UM code comes from clsGetCod.getCodMax, and the insert runs
                            ' on its own connection, outside the import transaction.
                            Dim codUM As Long = (New clsGetCod("UM", "codUM")).getCodMax


                            Dim sqlTxt As String = "INSERT INTO UM ( codUM, Simbol, Denumire )" & _
                                                  " VALUES (" & codUM & ", '" & simbolSql & "', '" & simbolSql & "' )"
                            utilDB.executeNonQuery(sqlTxt, conn)
                        End If
                        r.Add(simbolUM)
                    End If


                    den = Trim(rowInFisFM.Linie.Substring(10, 57))

                    ' The text is passed through Optim.FormatareNumar twice before CDec converts
                    ' it.
                    PrRef = CDec(Optim.FormatareNumar(Optim.FormatareNumar(rowInFisFM.Linie.Substring(77, 14).Trim())))
                    PrDi = CDec(Optim.FormatareNumar(Optim.FormatareNumar(rowInFisFM.Linie.Substring(91, 10).Trim())))
                    GR = CDec(Optim.FormatareNumar(Optim.FormatareNumar(rowInFisFM.Linie.Substring(101, 10).Trim())))

                    dr = _tblMat.NewRow
                    dr("codMaterial") = cod
                    dr("codEx") = cod
                    dr("Denumire") = den
                    dr("UM") = simbolUM
                    dr("Greutate") = GR
                    dr("PretRef") = PrRef
                    dr("Pret449") = PrDi
                    _tblMat.Rows.Add(dr)
                    NrLinie += 1
                End If

            Next

        ElseIf Me._tipFisMat = enum_tipFisierMaterial.faraPret Then
            For i As Integer = 0 To _dsFisiere.FisierMat.Rows.Count - 1
                Dim rowInFisFM As dsStructuraImportDocLib.FisierMatRow = _dsFisiere.FisierMat.Rows(i)
                If Not (rowInFisFM.Linie.Substring(0, 7).Trim() = " ") And IsNumeric(rowInFisFM.Linie.Substring(0, 7).Trim()) Then
                    ' Unpriced layout columns: code 9–16, name 18–117, unit 118–125, Greutate
                    ' 131–140. PretRef and Pret449 are both set to 1.
                    cod = rowInFisFM.Linie.Substring(9, 8).Trim
                    simbolUM = rowInFisFM.Linie.Substring(118, 8).Trim
                    simbolUM = Trim(simbolUM)
                    If simbolUM Is Nothing Or simbolUM = "" Then simbolUM = "xx"
                    simbolUM = Replace(simbolUM, ".", "").ToLower
                    Dim conn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)

                    If Not r.Contains(simbolUM) Then 'daca nu exista simbolul in arraylist cu UM-e
                        Dim simbolSql As String = simbolUM.Replace("'", "''")
                        Dim querryUM As String = "SELECT count(*) FROM UM WHERE Simbol='" + simbolSql + "'"
                        If CInt(utilDB.executeScalar(querryUM, conn)) = 0 Then 'daca nu exista simbolul in tabela database cu UM-e'
                            Dim codUM As Long = (New clsGetCod("UM", "codUM")).getCodMax


                            Dim sqlTxt As String = "INSERT INTO UM ( codUM, Simbol, Denumire )" & _
                                                  " VALUES (" & codUM & ", '" & simbolSql & "', '" & simbolSql & "' )"
                            utilDB.executeNonQuery(sqlTxt, conn)
                        End If
                        r.Add(simbolUM)
                    End If

                    den = rowInFisFM.Linie.Substring(18, 100).Trim
                    ' If the next stored line is a continuation line (columns 0–17 blank, text at
                    ' 18–21), its text is appended to this name. That continuation line fails the
                    ' numeric test itself, so it never becomes a material of its own.
                    If i + 1 <= _dsFisiere.FisierMat.Rows.Count - 1 Then
                        Dim rowInFisFMNext As dsStructuraImportDocLib.FisierMatRow = _dsFisiere.FisierMat.Rows(i + 1)

                        If rowInFisFMNext.Linie.Substring(0, 18).Trim() = "" AndAlso Not rowInFisFMNext.Linie.Substring(18, 4).Trim() = "" Then
                            den = den + rowInFisFMNext.Linie.Substring(18, Math.Min(100, rowInFisFMNext.Linie.Length - 18)).Trim()
                        End If
                    End If
                    PrRef = 1
                    PrDi = 1
                    GR = CDec(Optim.FormatareNumar(Optim.FormatareNumar(rowInFisFM.Linie.Substring(131, 10).Trim())))
                    dr = _tblMat.NewRow
                    dr("codMaterial") = cod
                    dr("codEx") = cod
                    dr("Denumire") = den
                    dr("UM") = simbolUM
                    dr("Greutate") = GR
                    dr("PretRef") = PrRef
                    dr("Pret449") = PrDi
                    _tblMat.Rows.Add(dr)
                    NrLinie += 1
                End If
            Next
        End If
        Return _tblMat
    End Function


    ''' <summary>
    ''' Scans the original list report for the first line containing "Greutate". If the word starts
    ''' after column 120, the unpriced positions are used; otherwise the priced ones are. If no line
    ''' contains it, the material positions stay Nothing.
    ''' </summary>
    Private Function getTipFisier(caleFis As String) As Boolean
        Dim tipListaPF As Boolean
        Dim linie As String = ""
        Dim srr As StreamReader = New StreamReader(caleFis)
        While Not (srr.EndOfStream)

            linie = srr.ReadLine

            If linie.IndexOf("Greutate") > 120 Then
                _pozRes = New PozitieElement(0, 6)
                _simbolRes = New PozitieElement(6, 11)
                _denumireRes = New PozitieElement(17, 80)
                _umRes = New PozitieElement(119, 10)
                ' In both layouts only the start index of _greutateRes is used, because the weight
                ' is read from there to the end of the line.
                _greutateRes = New PozitieElement(129, 99)
                _tipListaDL = _tipListaDoclib.listaTipFaraPret
                Exit While
            ElseIf linie.IndexOf("Greutate") > -1 AndAlso linie.IndexOf("Greutate") < 120 Then
                _pozRes = New PozitieElement(0, 7)
                _simbolRes = New PozitieElement(7, 11)
                _denumireRes = New PozitieElement(17, 60)
                _umRes = New PozitieElement(79, 9)
                _prRefRes = New PozitieElement(88, 13)
                _greutateRes = New PozitieElement(101, 999)
                _tipListaDL = _tipListaDoclib.listaTipCuPret
                Exit While
            End If

        End While
        srr.Close()


        ' List header layout: the list code sits in columns 15–21, and the name runs from column
        ' 22 to the end of the line.
        _simbolLista = New PozitieElement(15, 7)
        _denumireLista = New PozitieElement(22, 999)

        Return tipListaPF


    End Function

    ''' <summary>
    ''' Reads the filtered list file. Each "lista anexa" header sets codLista for the material lines
    ''' after it. The target table's name decides which columns each material line fills. The unit
    ''' cache r is local, so each of the two passes checks the symbols again.
    ''' </summary>
    Private Sub extragListeInDataset(caleFis As String, ByRef _tblMat As DataTable)
        Dim cod As String
        Dim codLista As String = String.Empty
        Dim den As String
        Dim dr As DataRow
        Dim GR As Double
        Dim srr As StreamReader
        Dim NrLinie As Integer
        Dim PrRef As Double
        Dim linie As String
        Dim simbolUM As String
        Dim pozInLista As String
        Dim r As New Generic.List(Of String)
        NrLinie = 0

        srr = New StreamReader(caleFis)

        Try
        While Not (srr.EndOfStream)

            linie = srr.ReadLine

            If linie.Length > 14 Then


                ' Lines that appear before the first header get an empty codLista.
                If linie.Substring(0, 14).Replace(":", "").Trim.ToLower = "lista anexa" Then
                    codLista = linie.Substring(_simbolLista.IndexInceput, _simbolLista.Lungime).Trim
                    den = linie.Substring(_denumireLista.IndexInceput).Trim
                    ' Headers are added to _tblLista only on the pass that does not target
                    ' TempListaMat, so each list is recorded once.
                    If _tblMat.TableName.Equals("TempListaMat") Then
                    Else
                        dr = _tblLista.NewRow
                        dr("codListaResurse") = codLista
                        ' The stored name gets a "Lista: " prefix, and UM is fixed to "xx".
                        dr("Denumire") = "Lista: " + den
                        dr("UM") = "xx"
                        dr("codEx") = codLista
                        _tblLista.Rows.Add(dr)
                    End If

                    NrLinie += 1

                Else

                    simbolUM = linie.Substring(_umRes.IndexInceput, _umRes.Lungime).Trim
                    simbolUM = Trim(simbolUM)
                    If simbolUM Is Nothing Or simbolUM = "" Then simbolUM = "xx"
                    simbolUM = Replace(simbolUM, ".", "").ToLower

                    Dim conn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)


                    If Not r.Contains(simbolUM) Then 'daca nu exista simbolul in lista cu UM-e
                        Dim simbolSql As String = simbolUM.Replace("'", "''")
                        Dim querryUM As String = "SELECT count(*) FROM UM WHERE Simbol='" + simbolSql + "'"
                        If CInt(utilDB.executeScalar(querryUM, conn)) = 0 Then
                            Dim codUM As Long = (New clsGetCod("UM", "codUM")).getCodMax


                            Dim sqlTxt As String = "INSERT INTO UM ( codUM, Simbol, Denumire )" & _
                                                  " VALUES (" & codUM & ", '" & simbolSql & "', '" & simbolSql & "' )"
                            utilDB.executeNonQuery(sqlTxt, conn)
                        End If
                        r.Add(simbolUM)

                    End If

                    ' Substring needs the line to reach each field's end. For example, the
                    ' unpriced unit field at 119 with length 10 requires at least 129 characters,
                    ' or the line throws.
                    pozInLista = linie.Substring(_pozRes.IndexInceput, _pozRes.Lungime).Trim
                    cod = linie.Substring(_simbolRes.IndexInceput, _simbolRes.Lungime).Trim
                    den = linie.Substring(_denumireRes.IndexInceput, _denumireRes.Lungime).Trim

                    If _tipListaDL = _tipListaDoclib.listaTipCuPret Then
                        PrRef = CDec(Optim.FormatareNumar(Optim.FormatareNumar(linie.Substring(_prRefRes.IndexInceput, _prRefRes.Lungime).Trim())))
                    Else
                        PrRef = 1
                    End If

                    ' Weight is read from its start index to the end of the line.
                    GR = CDec(Optim.FormatareNumar(Optim.FormatareNumar(linie.Substring(_greutateRes.IndexInceput).Trim())))
                    dr = _tblMat.NewRow

                    If _tblMat.TableName.Equals("TempListaMat") Then
                        dr("codMaterial") = cod
                        dr("codListaResurse") = codLista
                        ' The position text is converted to the Pozitie column type when it is
                        ' assigned, so a non-numeric position throws.
                        dr("Pozitie") = pozInLista
                    Else
                        dr("Pozitie") = pozInLista
                        dr("codMaterial") = cod
                        dr("codEx") = cod
                        dr("Denumire") = den
                        dr("UM") = simbolUM
                        dr("Greutate") = GR
                        dr("PretRef") = PrRef
                        ' Filling codLista ties the material row to the list whose header came
                        ' last before it.
                        dr("codLista") = codLista
                    End If

                    _tblMat.Rows.Add(dr)

                    NrLinie += 1
                End If
            End If
        End While
        Finally
            srr.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Read-only carrier for the constructor's inputs. Every value is fixed when the object is
    ''' created.
    ''' </summary>
    Public Class ParametriImport

        Public Enum enum_ActiuneListaExistenta
            Ignorare = 0
            Completare = 1
            Suprascriere = 2
        End Enum

        Private _caleMat As String
        Public ReadOnly Property CaleMat() As String
            Get
                Return Me._caleMat
            End Get
        End Property
        Private _caleLst As String
        Public ReadOnly Property CaleLst() As String
            Get
                Return Me._caleLst
            End Get
        End Property
        Private _leiNoi As Boolean
        Public ReadOnly Property LeiNoi() As Boolean
            Get
                Return Me._leiNoi
            End Get
        End Property
        Private _actiuneListaExistenta As enum_ActiuneListaExistenta
        Public ReadOnly Property ActiuneListaExistenta() As enum_ActiuneListaExistenta
            Get
                Return Me._actiuneListaExistenta
            End Get
        End Property
        Public Sub New(ByVal caleMat As String, ByVal caleLst As String, ByVal leiNoi As Boolean, ByVal actiuneListaExistenta As enum_ActiuneListaExistenta)
            Me._caleMat = caleMat
            Me._caleLst = caleLst
            Me._leiNoi = leiNoi
            Me._actiuneListaExistenta = actiuneListaExistenta
        End Sub
    End Class
    Public Enum _tipListaDoclib
        listaTipCuPret = 1
        listaTipFaraPret = 2
    End Enum

    ''' <summary>
    ''' Start index and length of a fixed-width field, passed directly to String.Substring.
    ''' </summary>
    Public Class PozitieElement

        Private _indexInceput As Integer
        Public Property IndexInceput() As Integer
            Get
                Return Me._indexInceput
            End Get
            Set(ByVal value As Integer)
                Me._indexInceput = value
            End Set
        End Property
        Private _lungime As Integer
        Public Property Lungime() As Integer
            Get
                Return Me._lungime
            End Get
            Set(ByVal value As Integer)
                Me._lungime = value
            End Set
        End Property
        Public Sub New(ByVal incep As Integer, ByVal lung As Integer)
            Me._indexInceput = incep
            Me._lungime = lung
        End Sub
    End Class
    ''' <summary>
    ''' cuPret is chosen when the material report contains a "Pret Livrare" line; faraPret is the
    ''' default.
    ''' </summary>
    Public Enum enum_tipFisierMaterial
        cuPret = 0
        faraPret = 1
    End Enum
End Class
