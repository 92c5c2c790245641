' Imports a copied table of norm rows into the database inside one transaction. The rows are
' staged in the work table xxxNormeDoclib, matched by symbol to existing resources or given new
' codes, and then written out as variants, new resources and variant–resource links. The
' constructor runs ImportNorme at once, which calls salvareInDB, setCodResursa_xxxNormeDoclib,
' inserareDatePrimare and inserareDateSecundare in that order on one connection and transaction;
' each step reads the work-table columns filled in by the steps before it. Rows with Tip 0 become
' Variante rows and rows with Tip 1 to 5 become their resources, tied to a variant through a
' shared PozGrup. Reference prices are regenerated only after the commit.
Option Explicit On

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.ErrorReporting
Imports System.ComponentModel


''' <summary>
''' Has no public member besides the constructor; all of its effect is in the database, and its
''' progress goes out through the BackgroundWorker passed in.
''' </summary>
Public Class clsImportNormeDoclib
    ''' <summary>
    ''' Working copy of the rows to import; salvareInDB resets and re-marks its row states before
    ''' inserting them.
    ''' </summary>
    Dim _tblNormeDoclib As New dsImportDocLib.NormeDoclibDataTable


    Public Sub New(ByVal tblNormeDoclib As dsImportDocLib.NormeDoclibDataTable, ByRef bgw As BackgroundWorker, ByVal param As Object)
        ' Copy keeps the AcceptChanges and SetAdded calls in salvareInDB from changing the row
        ' states of the caller's table.
        _tblNormeDoclib = tblNormeDoclib.Copy

        ' The whole import, including any error message box, runs synchronously inside New; the
        ' BackgroundWorker is used only for ReportProgress.
        ImportNorme(bgw, param)

    End Sub


    ''' <summary>
    ''' Runs every import stage on one connection and transaction so that a failure in any stage
    ''' before the commit rolls back the work table, the codes, the resources and the links
    ''' together.
    ''' </summary>
    Private Sub ImportNorme(ByVal bgw As BackgroundWorker, ByVal param As Object)
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmd As New SqlCommand
        cmd.Connection = cnn
        ' Command timeout is set equal to the connection timeout, since the staging and bulk
        ' updates can run long on large imports.
        cmd.CommandTimeout = cnn.ConnectionTimeout

        cnn.Open()
        ' cmd carries the transaction so the trigger switch and the chapter recount below run
        ' inside the same unit of work as the inserts.
        cmd.Transaction = cnn.BeginTransaction
        Dim tran As SqlTransaction = cmd.Transaction
        Try

            ' Triggers are disabled before the bulk inserts and re-enabled only after every insert
            ' has run, just before the commit.
            Indicatoare.enableDisableTriggereCalculare(False, cmd)

            ' The first argument of Class_Param_Progress stays 5 while the second counts the
            ' stages 1 to 5.
            bgw.ReportProgress(1, New Class_Param_Progress(5, 1, "Adaug date in tabela temporara..."))
            salvareInDB(cnn, tran, param)

            bgw.ReportProgress(1, New Class_Param_Progress(5, 2, "Generare coduri pt resursele noi..."))
            ' Holds the last code of the shared sequence when clsGetCod.MergePeCodUnic is True,
            ' otherwise 0; it is handed to clsGetCod.SalvareCod only after all inserts succeed.
            Dim codResurse As Long = setCodResursa_xxxNormeDoclib(cnn, tran)

            bgw.ReportProgress(1, New Class_Param_Progress(5, 3, "Inserare date in resurse..."))
            inserareDatePrimare(cnn, tran, param)
            bgw.ReportProgress(1, New Class_Param_Progress(5, 4, "Inserare date in linkuri..."))
            inserareDateSecundare(cnn, tran)

            ' Recounts the norms of the chapter whose code is element 2 of param, the same value
            ' inserareDatePrimare uses as codArticol, while triggers are still off.
            Indicatoare.calculeazaNumarNormeCapitol(cmd, String.Empty, String.Empty, CType(param, ArrayList)(2).ToString)


            Indicatoare.enableDisableTriggereCalculare(True, cmd)

            ' Saving the code before Commit means a failure here still rolls back the whole
            ' import.
            clsGetCod.SalvareCod(codResurse)
            tran.Commit()

            bgw.ReportProgress(1, New Class_Param_Progress(5, 5, "Generare preturi de referinta..."))
            ' Runs after Commit, outside the transaction, so the price generation sees the
            ' committed resources.
            calculPretRef()

        Catch ex As Exception
            ' After Commit or Rollback, SqlTransaction.Connection returns Nothing, so a failure in
            ' calculPretRef skips Rollback and the committed import stays in place.
            If tran.Connection IsNot Nothing Then tran.Rollback()
            bgw.ReportProgress(1, New Class_Param_Progress(1, 1, "Intrerupt..."))
            MessageBoxEroare.Show(Windows.Forms.MessageBoxButtons.OK, True, True, "Import esuat!", "Import esuat! Luati legatura cu serviciul tehnic GarneTo!", ex)
        Finally
            ' Disposal runs on success and failure alike and closes the connection.
            tran.Dispose()
            cmd.Dispose()
            cnn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the work table xxxNormeDoclib and inserts every row of the copy into it; later
    ''' steps fill codResursa, codVarianta, ResursaNoua, Greutate and Pret449.
    ''' </summary>
    Private Sub salvareInDB(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, ByVal param As Object)

        Dim cmd As New SqlCommand
        cmd = cnn.CreateCommand
        cmd.CommandTimeout = cnn.ConnectionTimeout
        cmd.Transaction = tran
        Dim strSQL As String = ""

        ' DROP errors are swallowed so that a missing work table does not stop the import.
        Try

            strSQL = "DROP TABLE xxxNormeDoclib"
            utilDB.executeNonQuery(strSQL, cnn, tran)

        Catch
        End Try

        ' PozUnica is the clustered primary key, so two rows with the same PozUnica make the
        ' insert fail and the whole import roll back.
        strSQL = "CREATE TABLE [dbo].[xxxNormeDoclib](" & vbCrLf & _
        "	[codResursa] [bigint]  NULL," & vbCrLf & _
        "	[codVarianta] [bigint]  NULL," & vbCrLf & _
        "	[ResursaNoua] [int]  NULL," & vbCrLf & _
        "	[PozUnica] [bigint]  NOT NULL," & vbCrLf & _
        "	[PozGrup] [bigint] NULL," & vbCrLf & _
        "	[PozResursa] [bigint] NULL," & vbCrLf & _
        "	[Tip] [int] NULL," & vbCrLf & _
        "	[Simbol] [varchar](250) NULL," & vbCrLf & _
        "	[Denumire] [text] NULL," & vbCrLf & _
        "	[Consum] [float] NULL," & vbCrLf & _
        "	[UM] [varchar](250) NULL," & vbCrLf & _
        "	[Greutate] [float] NULL," & vbCrLf & _
        "	[Pret449] [float] NULL," & vbCrLf & _
 " CONSTRAINT [PK_xxxNormeDoclib] PRIMARY KEY CLUSTERED " & vbCrLf & _
        "(" & vbCrLf & _
        "	[PozUnica] ASC" & vbCrLf & _
        ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" & vbCrLf & _
        ") ON [PRIMARY]"
        utilDB.executeNonQuery(strSQL, cnn, tran)

        ' Each parameter takes its value from the named DataTable column of the row being
        ' inserted.
        cmd.Parameters.Clear()
        cmd.Parameters.Add("@PozUnica", SqlDbType.BigInt, 0, "PozUnica")
        cmd.Parameters.Add("@PozGrup", SqlDbType.BigInt, 0, "PozGrup")
        cmd.Parameters.Add("@PozResursa", SqlDbType.BigInt, 0, "PozResursa")

        cmd.Parameters.Add("@Tip", SqlDbType.Int, 0, "Tip")
        ' Simbol is filled from the SimbolFaraSpatii column, and the later matching against codEx
        ' compares that value.
        cmd.Parameters.Add("@Simbol", SqlDbType.VarChar, 250, "SimbolFaraSpatii")
        cmd.Parameters.Add("@Denumire", SqlDbType.Text, 0, "Denumire")
        cmd.Parameters.Add("@Consum", SqlDbType.Float, 0, "Consum")
        cmd.Parameters.Add("@UM", SqlDbType.VarChar, 250, "UM")
        ' Only these eight columns come from the DataTable; the others stay NULL until
        ' setCodResursa_xxxNormeDoclib fills them.
        cmd.CommandText = _
            " INSERT INTO xxxNormeDoclib (PozUnica,PozGrup,PozResursa,Tip,Simbol,Denumire,Consum,UM)  VALUES (@PozUnica,@PozGrup," & _
                "@PozResursa,@Tip,@Simbol,@Denumire,@Consum,@UM)"
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        da.InsertCommand = cmd

        ' AcceptChanges followed by SetAdded makes every row Added whatever its earlier state, so
        ' da.Update issues an INSERT for each row, including unchanged or modified ones.
        _tblNormeDoclib.AcceptChanges()
        For Each row As DataRow In _tblNormeDoclib.Rows
            row.SetAdded()
        Next

        ' Update runs the insert command once per row, inside the transaction carried by cmd.
        da.Update(_tblNormeDoclib)

    End Sub

    ''' <summary>
    ''' Gives every work-table row its codes, fills Pret449 and Greutate for new materials, ties
    ''' resource rows to their variant, and returns the value that ImportNorme passes to
    ''' clsGetCod.SalvareCod.
    ''' </summary>
    Private Function setCodResursa_xxxNormeDoclib(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction) As Long
        Dim codVarianta, codManopera, codMaterial, codUtilaj, codTransport, codListaResurse, codUrmator As Long
        Dim strSQL As String = ""

        ' Resources whose Simbol already exists as codEx in the table for their Tip reuse that
        ' code; rows still NULL after this become new resources. Tip 1 is matched in
        ' MaterialTehnologic, 2 in Manopera, 3 in Utilaj, 4 in Transport and 5 in ListaResurse.
        strSQL = "UPDATE xxxNormeDoclib SET codResursa = R.codMaterial" & vbCrLf & _
        "FROM xxxNormeDoclib x INNER JOIN MaterialTehnologic R ON x.Simbol=R.codEx " & vbCrLf & _
        "WHERE x.Tip = 1;" & vbCrLf & _
        "UPDATE xxxNormeDoclib SET codResursa = R.codManopera" & vbCrLf & _
        "FROM xxxNormeDoclib x INNER JOIN Manopera R ON x.Simbol=R.codEx " & vbCrLf & _
        "WHERE x.Tip = 2;" & vbCrLf & _
        "UPDATE xxxNormeDoclib SET codResursa = R.codUtilaj" & vbCrLf & _
        "FROM xxxNormeDoclib x INNER JOIN Utilaj R ON x.Simbol=R.codEx" & vbCrLf & _
        "WHERE x.Tip = 3;" & vbCrLf & _
        "UPDATE xxxNormeDoclib SET codResursa = R.codTransport" & vbCrLf & _
        "FROM xxxNormeDoclib x INNER JOIN Transport R ON x.Simbol=R.codEx" & vbCrLf & _
        "WHERE x.Tip = 4" & vbCrLf & _
        "UPDATE xxxNormeDoclib SET codResursa = R.codListaResurse" & vbCrLf & _
        "FROM xxxNormeDoclib x INNER JOIN ListaResurse R ON x.Simbol=R.codEx" & vbCrLf & _
        "WHERE x.Tip = 5"
        utilDB.executeNonQuery(strSQL, cnn, tran)

        ' Each base is one below the first free code, because the row_number used later starts at
        ' 1; if getCod gives 101, the first new variant gets 100 + 1 = 101.
        codVarianta = New clsGetCod("Variante", "codVarianta", cnn, tran).getCod - 1
        ' With one shared sequence the blocks follow one another: every Tip 0 row, then one code
        ' per distinct new Simbol for each Tip 1 to 5. Example: base 100 with 3 norms gives Tip 1
        ' base 103; 2 new material symbols give Tip 2 base 105; the Tip 5 base plus its count is
        ' the last code used.
        If clsGetCod.MergePeCodUnic = True Then
            codManopera = codVarianta + Optim.getLongValue(utilDB.executeScalar("SELECT COUNT(*) FROM xxxNormeDoclib " & _
                            " WHERE codResursa IS NULL AND Tip = 0", cnn, tran))
            codMaterial = codManopera + Optim.getLongValue(utilDB.executeScalar("SELECT COUNT(*) FROM (SELECT Simbol FROM xxxNormeDoclib " & _
                           " WHERE codResursa IS NULL AND Tip = 1 GROUP BY Simbol) AS q", cnn, tran)) ': CONSTANTELE MAT=1, MANOP=2, UTIL=3, TRANSP=4 SE REFER LA NR
            codUtilaj = codMaterial + Optim.getLongValue(utilDB.executeScalar("SELECT COUNT(*) FROM (SELECT Simbol FROM xxxNormeDoclib " & _
                           " WHERE codResursa IS NULL AND Tip =2 GROUP BY Simbol) AS q", cnn, tran)) ': CONSTANTELE MAT=1, MANOP=2, UTIL=3, TRANSP=4 SE REFER LA NR
            codTransport = codUtilaj + Optim.getLongValue(utilDB.executeScalar("SELECT COUNT(*) FROM (SELECT Simbol FROM xxxNormeDoclib " & _
                           " WHERE codResursa IS NULL AND Tip =3 GROUP BY Simbol) AS q", cnn, tran)) ': CONSTANTELE MAT=1, MANOP=2, UTIL=3, TRANSP=4 SE REFER LA NR
            codListaResurse = codTransport + Optim.getLongValue(utilDB.executeScalar("SELECT COUNT(*) FROM (SELECT Simbol FROM xxxNormeDoclib " & _
                           " WHERE codResursa IS NULL AND Tip =4 GROUP BY Simbol) AS q", cnn, tran)) ': CONSTANTELE MAT=1, MANOP=2, UTIL=3, TRANSP=4 SE REFER LA NR
            codUrmator = codListaResurse + Optim.getLongValue(utilDB.executeScalar("SELECT COUNT(*) FROM (SELECT Simbol FROM xxxNormeDoclib " & _
                           " WHERE codResursa IS NULL AND Tip =5 GROUP BY Simbol) AS q", cnn, tran))
        Else
            ' Here each Tip counts from its own table: codManopera holds the base for Tip 1 taken
            ' from MaterialTehnologic, and each following variable holds the base for the next
            ' Tip, matching how the strings below are used.
            codManopera = New clsGetCod("MaterialTehnologic", "codMaterial", cnn, tran).getCod - 1
            codMaterial = New clsGetCod("Manopera", "codManopera", cnn, tran).getCod - 1
            codUtilaj = New clsGetCod("Utilaj", "codUtilaj", cnn, tran).getCod - 1
            codTransport = New clsGetCod("Transport", "codTransport", cnn, tran).getCod - 1
            codListaResurse = New clsGetCod("ListaResurse", "codListaResurse", cnn, tran).getCod - 1
            codUrmator = 0
        End If

        ' The string names follow the same order: strCodSALA is the Tip 1 base, strCodSPOA Tip 2,
        ' strCodSCPA Tip 3, StrCodUtilaj Tip 4 and strCodTransport Tip 5.
        Dim strCodVar, strCodSALA, strCodSPOA, strCodSCPA, StrCodUtilaj, strCodTransport As String

        strCodVar = codVarianta.ToString
        strCodSALA = codManopera.ToString
        strCodSPOA = codMaterial.ToString
        strCodSCPA = codUtilaj.ToString
        StrCodUtilaj = codTransport.ToString
        strCodTransport = codListaResurse.ToString

        ' PrefixPretRef decides which period indices below take part in the coefficient.
        Dim iLuna As Integer = Optim.getIntegerValue(utilDB.executeScalar("SELECT PrefixPretRef FROM Versiune"))

        Dim v90_92, v92_97, v97_2000, v00_05, v05_10, v10_15, vLunaCur As Decimal

        ' The CAEN values for codCAEN 0 are stored as percents and divided by 100 to get factors.
        v90_92 = Optim.getDecimalValue(utilDB.executeScalar("SELECT [90-92] FROM CAEN WHERE codCAEN = 0", cnn, tran)) / 100
        v92_97 = Optim.getDecimalValue(utilDB.executeScalar("SELECT [92-97] FROM CAEN WHERE codCAEN = 0", cnn, tran)) / 100
        v97_2000 = Optim.getDecimalValue(utilDB.executeScalar("SELECT [97-2000] FROM CAEN WHERE codCAEN = 0", cnn, tran)) / 100

        ' A factor left at 1 drops out of the division, so later periods count only once
        ' PrefixPretRef reaches 21, 70 or 130.
        v00_05 = 1
        If iLuna >= 21 Then
            v00_05 = Optim.getDecimalValue(utilDB.executeScalar("SELECT [00-05] FROM CAEN WHERE codCAEN = 0", cnn, tran)) / 100
        End If

        v05_10 = 1
        If iLuna >= 70 Then
            v05_10 = Optim.getDecimalValue(utilDB.executeScalar("SELECT [05-10] FROM CAEN WHERE codCAEN = 0", cnn, tran)) / 100
        End If
        v10_15 = 1
        If iLuna >= 130 Then
            v10_15 = Optim.getDecimalValue(utilDB.executeScalar("SELECT [10-15] FROM CAEN WHERE codCAEN = 0", cnn, tran)) / 100
        End If

        ' The index for the month PrefixPretRef is read by matching PrefixData.
        vLunaCur = Optim.getDecimalValue(utilDB.executeScalar("SELECT Valoare FROM IndiceCAEN WHERE codCAEN = 0 AND PrefixData = " & iLuna, cnn, tran)) / 100

        ' Example: with v90_92 = 2, vLunaCur = 1.25 and every other factor 1, the coefficient is 1
        ' / 2 / 1.25 = 0.4; an index stored as 0 makes the Decimal division throw, and the caller
        ' rolls back.
        Dim coefLunaBaza As Decimal = 1 / v90_92 / v92_97 / v97_2000 / v00_05 / v05_10 / v10_15 / vLunaCur

        ' Each Tip 0 row gets its own variant code in PozUnica order, while rows of Tip 1 to 5
        ' sharing a Simbol share one code, numbered by the first PozUnica of each symbol. Only new
        ' Tip 1 rows get the coefficient as Pret449, and every row numbered here is marked
        ' ResursaNoua = 1.
        strSQL = "UPDATE xxxNormeDoclib SET codVarianta = " & strCodVar & " + y.IndexPoz, ResursaNoua=1 " & vbCrLf & _
        "FROM xxxNormeDoclib x INNER JOIN " & vbCrLf & _
        " (SELECT row_number() over (order by PozUnica) As IndexPoz, PozUnica  FROM xxxNormeDoclib " & _
        " WHERE codResursa IS NULL AND Tip =0) y ON x.PozUnica=y.PozUnica " & vbCrLf & _
        "WHERE x.codResursa IS NULL AND x.Tip=0;" & vbCrLf & vbCrLf & _
        "UPDATE xxxNormeDoclib SET codResursa = " & strCodSALA & " + y.IndexPoz, ResursaNoua=1, Pret449=" & _
            utilDB.VirgulaInPunctDec(coefLunaBaza) & vbCrLf & _
        "FROM xxxNormeDoclib x INNER JOIN " & vbCrLf & _
        " (SELECT row_number() over (order by MIN(PozUnica)) As IndexPoz, Simbol  FROM xxxNormeDoclib " & _
        " WHERE codResursa IS NULL AND Tip =1 GROUP BY Simbol) y ON x.Simbol=y.Simbol " & vbCrLf & _
        "WHERE x.codResursa IS NULL AND x.Tip=1;" & vbCrLf & _
        "UPDATE xxxNormeDoclib SET codResursa = " & strCodSPOA & " + y.IndexPoz, ResursaNoua=1" & vbCrLf & _
        "FROM xxxNormeDoclib x INNER JOIN " & vbCrLf & _
        " (SELECT row_number() over (order by MIN(PozUnica)) As IndexPoz, Simbol  FROM xxxNormeDoclib " & _
        " WHERE codResursa IS NULL AND Tip =2 GROUP BY Simbol) y ON x.Simbol=y.Simbol " & vbCrLf & _
        "WHERE x.codResursa IS NULL AND x.Tip=2;" & vbCrLf & _
        "UPDATE xxxNormeDoclib SET codResursa = " & strCodSCPA & " + y.IndexPoz, ResursaNoua=1" & vbCrLf & _
        "FROM xxxNormeDoclib x INNER JOIN " & vbCrLf & _
        " (SELECT row_number() over (order by MIN(PozUnica)) As IndexPoz, Simbol  FROM xxxNormeDoclib " & _
        " WHERE codResursa IS NULL AND Tip =3 GROUP BY Simbol) y ON x.Simbol=y.Simbol " & vbCrLf & _
        "WHERE x.codResursa IS NULL AND x.Tip=3;" & vbCrLf & _
        "UPDATE xxxNormeDoclib SET codResursa = " & StrCodUtilaj & " + y.IndexPoz, ResursaNoua=1" & vbCrLf & _
        "FROM xxxNormeDoclib x INNER JOIN " & vbCrLf & _
        " (SELECT row_number() over (order by MIN(PozUnica)) As IndexPoz, Simbol  FROM xxxNormeDoclib " & _
        " WHERE codResursa IS NULL AND Tip =4 GROUP BY Simbol) y ON x.Simbol=y.Simbol " & vbCrLf & _
        "WHERE x.codResursa IS NULL AND x.Tip=4;" & vbCrLf & _
        "UPDATE xxxNormeDoclib SET codResursa = " & strCodTransport & " + y.IndexPoz, ResursaNoua=1" & vbCrLf & _
        "FROM xxxNormeDoclib x INNER JOIN " & vbCrLf & _
        " (SELECT row_number() over (order by MIN(PozUnica)) As IndexPoz, Simbol  FROM xxxNormeDoclib " & _
        " WHERE codResursa IS NULL AND Tip =5 GROUP BY Simbol) y ON x.Simbol=y.Simbol " & vbCrLf & _
        "WHERE x.codResursa IS NULL AND x.Tip=5;"

        utilDB.executeNonQuery(strSQL, cnn, tran)

        ' New materials measured in kg get weight 1, those in t, to, tone or tona get 1000.
        strSQL = "UPDATE xxxNormeDoclib SET Greutate=1 WHERE ResursaNoua=1 AND Tip=1 AND UM='kg' ; " & vbCrLf & _
        "UPDATE xxxNormeDoclib SET Greutate=1000 WHERE ResursaNoua=1 AND Tip=1 AND (UM='t' OR UM='to' OR UM='tone' OR UM='tona') ; "
        utilDB.executeNonQuery(strSQL, cnn, tran)
        ' Any other new material gets weight 1, so Greutate is never NULL for new Tip 1 rows.
        strSQL = "UPDATE xxxNormeDoclib SET Greutate=1 WHERE ResursaNoua=1 AND Tip=1 AND Greutate IS NULL "
        utilDB.executeNonQuery(strSQL, cnn, tran)

        ' Copies the variant code of each Tip 0 row to the resource rows with the same PozGrup; it
        ' must run after the variant numbering above, which fills codVarianta on the Tip 0 rows.
        strSQL = "UPDATE xxxNormeDoclib SET codVarianta = y.codVarianta" & vbCrLf & _
        "FROM xxxNormeDoclib x INNER JOIN " & vbCrLf & _
        " (SELECT codVarianta, PozGrup  FROM xxxNormeDoclib " & _
        " WHERE codResursa IS NULL AND Tip =0) y ON x.PozGrup=y.PozGrup " & vbCrLf & _
        "WHERE x.Tip=1;" & vbCrLf & _
        "UPDATE xxxNormeDoclib SET codVarianta = y.codVarianta" & vbCrLf & _
        "FROM xxxNormeDoclib x INNER JOIN " & vbCrLf & _
        " (SELECT codVarianta, PozGrup  FROM xxxNormeDoclib " & _
        " WHERE codResursa IS NULL AND Tip =0) y ON x.PozGrup=y.PozGrup " & vbCrLf & _
        "WHERE x.Tip=2;" & vbCrLf & _
        "UPDATE xxxNormeDoclib SET codVarianta = y.codVarianta" & vbCrLf & _
        "FROM xxxNormeDoclib x INNER JOIN " & vbCrLf & _
        " (SELECT codVarianta, PozGrup  FROM xxxNormeDoclib " & _
        " WHERE codResursa IS NULL AND Tip =0) y ON x.PozGrup=y.PozGrup " & vbCrLf & _
        "WHERE x.Tip=3;" & vbCrLf & _
        "UPDATE xxxNormeDoclib SET codVarianta = y.codVarianta" & vbCrLf & _
        "FROM xxxNormeDoclib x INNER JOIN " & vbCrLf & _
        " (SELECT codVarianta, PozGrup  FROM xxxNormeDoclib " & _
        " WHERE codResursa IS NULL AND Tip =0) y ON x.PozGrup=y.PozGrup " & vbCrLf & _
        "WHERE x.Tip=4;" & vbCrLf & _
        "UPDATE xxxNormeDoclib SET codVarianta = y.codVarianta" & vbCrLf & _
        "FROM xxxNormeDoclib x INNER JOIN " & vbCrLf & _
        " (SELECT codVarianta, PozGrup  FROM xxxNormeDoclib " & _
        " WHERE codResursa IS NULL AND Tip =0) y ON x.PozGrup=y.PozGrup " & vbCrLf & _
        "WHERE x.Tip=5;"

        utilDB.executeNonQuery(strSQL, cnn, tran)

        ' In the per-table branch this is 0.
        Return codUrmator
    End Function

    ''' <summary>
    ''' Writes the staged rows to the real tables: one Variante row per norm, one row per new
    ''' resource in its table and one link row per variant, resource and position.
    ''' </summary>
    Private Sub inserareDatePrimare(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, ByVal param As Object)

        Dim strSQL As String = ""
        ' Element 2 of param is the chapter code given to every new variant.
        Dim capitol As Long = CLng(CType(param, ArrayList)(2))


        ' Denumire is a text column, so it is cast to VARCHAR(MAX) before MAX, which collapses
        ' each group to one value.
        strSQL = " INSERT INTO Variante (codArticol,codVarianta,Denumire,Personalizata,Simbol,UM) " & _
            " SELECT " & capitol.ToString & " As codArticol, codVarianta,MAX(CAST(Denumire AS VARCHAR(MAX))) As Denumire,CAST(0 As Bit) As Personalizata," & _
            "MAX(Simbol) As Simbol,MAX(UM) As UM FROM xxxNormeDoclib " & _
            " WHERE Tip=0 GROUP BY codVarianta "
        utilDB.executeNonQuery(strSQL, cnn, tran)
        ' Only rows with ResursaNoua = 1 are inserted; matched resources already exist. Greutate
        ' and Pret449 come from the work table.
        strSQL = " INSERT INTO MaterialTehnologic (codEx,codMaterial,Denumire,Greutate,Pret449,UM) " & _
            " SELECT MAX(Simbol) As codEx, codResursa As codMaterial,MAX(CAST(Denumire AS VARCHAR(MAX))) As Denumire,MAX(Greutate) As Greutate,MAX(Pret449) As Pret449" & _
            ",MAX(UM) As UM FROM xxxNormeDoclib " & _
            " WHERE Tip=1 AND ResursaNoua=1 GROUP BY codResursa"
        utilDB.executeNonQuery(strSQL, cnn, tran)
        ' New labour entries get a fixed Pret449 of 0.01.
        strSQL = " INSERT INTO Manopera (codEx,codManopera,Denumire,Pret449,UM) " & _
           " SELECT MAX(Simbol) As codEx, codResursa As codManopera,MAX(CAST(Denumire AS VARCHAR(MAX))) As Denumire,0.01 As Pret449" & _
           ",MAX(UM) FROM xxxNormeDoclib " & _
           " WHERE Tip=2 AND ResursaNoua=1 GROUP BY codResursa"
        utilDB.executeNonQuery(strSQL, cnn, tran)
        ' New equipment gets Pret449 1 and Tip 'termic'.
        strSQL = " INSERT INTO Utilaj (codEx,codUtilaj,Denumire,Pret449,Tip,UM) " & _
        " SELECT MAX(Simbol) As codEx, codResursa As codUtilaj,MAX(CAST(Denumire AS VARCHAR(MAX))) As Denumire,1 As Pret449,'termic' as Tip" & _
        ",MAX(UM) FROM xxxNormeDoclib " & _
        " WHERE Tip=3 AND ResursaNoua=1 GROUP BY codResursa"
        utilDB.executeNonQuery(strSQL, cnn, tran)

        ' New transport entries get a fixed Pret449 of 0.01.
        strSQL = " INSERT INTO Transport (codEx,codTransport,Denumire,Pret449,UM) " & _
          " SELECT MAX(Simbol) As codEx, codResursa As codTransport,MAX(CAST(Denumire AS VARCHAR(MAX))) As Denumire,0.01 As Pret449" & _
          ",MAX(UM) FROM xxxNormeDoclib " & _
          " WHERE Tip=4 AND ResursaNoua=1 GROUP BY codResursa"
        utilDB.executeNonQuery(strSQL, cnn, tran)

        ' New lists get their name prefixed with 'Lista: ', Tip 1 and UM 'xx'.
        strSQL = " INSERT INTO ListaResurse (codEx,codListaResurse,Denumire,Tip,UM) " & _
         " SELECT MAX(Simbol) As codEx, codResursa As codListaResurse,'Lista: ' + MAX(CAST(Denumire AS VARCHAR(MAX))) As Denumire" & _
         ",1 As Tip,'xx' As UM FROM xxxNormeDoclib " & _
         " WHERE Tip=5 AND ResursaNoua=1 GROUP BY codResursa"
        utilDB.executeNonQuery(strSQL, cnn, tran)

        ' Links cover both new and matched resources; repeats of the same resource at the same
        ' position in one variant collapse into one link holding the largest Consum.
        strSQL = " INSERT INTO Link_Variante_Material (Cantitate,codMaterial,codVarianta,Pozitie) " & _
            " SELECT MAX(Consum) As Cantitate, codResursa As codMaterial,codVarianta,PozResursa As Pozitie FROM xxxNormeDoclib " & _
            " WHERE Tip=1  GROUP BY codResursa,codVarianta, PozResursa"
        utilDB.executeNonQuery(strSQL, cnn, tran)

        strSQL = " INSERT INTO Link_Variante_Manopera (Cantitate,codManopera,codVarianta,Pozitie) " & _
             " SELECT MAX(Consum) As Cantitate, codResursa As codManopera,codVarianta,PozResursa As Pozitie FROM xxxNormeDoclib " & _
             " WHERE Tip=2 GROUP BY codResursa,codVarianta, PozResursa"
        utilDB.executeNonQuery(strSQL, cnn, tran)

        strSQL = " INSERT INTO Link_Variante_Utilaj (Cantitate,codUtilaj,codVarianta,Pozitie) " & _
             " SELECT MAX(Consum) As Cantitate, codResursa As codUtilaj,codVarianta,PozResursa As Pozitie FROM xxxNormeDoclib " & _
             " WHERE Tip=3 GROUP BY codResursa,codVarianta, PozResursa"

        utilDB.executeNonQuery(strSQL, cnn, tran)

        strSQL = " INSERT INTO Link_Variante_Transport (Cantitate,codTransport,codVarianta,Pozitie) " & _
        " SELECT MAX(Consum) As Cantitate, codResursa As codTransport,codVarianta,PozResursa As Pozitie FROM xxxNormeDoclib " & _
        " WHERE Tip=4 GROUP BY codResursa,codVarianta, PozResursa"

        utilDB.executeNonQuery(strSQL, cnn, tran)

        ' List links also keep the list name and the UM filter 'xx', the same UM given to the new
        ' lists.
        strSQL = " INSERT INTO Link_Variante_ListaResurse (Cantitate,codListaResurse,codVarianta,DenumireLista,FiltruUM,Pozitie) " & _
            " SELECT MAX(Consum) As Cantitate, codResursa As codListaResurse,codVarianta,MAX(CAST(Denumire As VARCHAR(MAX))) As DenumireLista,'xx' As FiltruUM,PozResursa As Pozitie " & _
            " FROM xxxNormeDoclib WHERE Tip=5 GROUP BY codResursa, codVarianta, PozResursa"

        utilDB.executeNonQuery(strSQL, cnn, tran)


    End Sub

    ''' <summary>
    ''' Files the new resources under default classifications so they can be reached from the
    ''' resource catalogues.
    ''' </summary>
    Private Sub inserareDateSecundare(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim strSQL As String = ""
        Dim codGrupUtilaj, codGrupTransport, nr As Integer
        ' Creates the CPSA entry 9 under codCAEN 0 only when it is missing, so a repeated import
        ' does not insert a duplicate.
        nr = Optim.getIntegerValue(utilDB.executeScalar("SELECT count(*) FROM CPSA WHERE codCAEN=0 AND codCPSA=9", cnn, tran))
        If nr = 0 Then nr = utilDB.executeNonQuery("INSERT INTO CPSA (codCAEN, codCPSA, Denumire) VALUES (0,9,'Materiale Doclib')", cnn, tran)


        'materiale
        strSQL = " INSERT INTO Link_MaterialTehnologic_CPSA (codCAEN,codCPSA,codMaterial) " & _
            " SELECT 0 As codCAEN, 9 As codCPSA, codResursa As codMaterial FROM xxxNormeDoclib WHERE Tip=1 AND ResursaNoua=1" & _
            " GROUP BY codResursa"
        ' Every new material is filed under CPSA 9 of codCAEN 0, the entry ensured above.
        utilDB.executeNonQuery(strSQL, cnn, tran)

        'manopera
        strSQL = " INSERT INTO Link_Manopera_COR (codCOR,codCOR2,codManopera) " & _
            " SELECT 0 As codCOR, 0 As codCOR2, codResursa As codManopera FROM xxxNormeDoclib WHERE Tip=2 AND ResursaNoua=1" & _
            " GROUP BY codResursa"
        ' New labour entries are linked to COR code 0 with codCOR2 0.
        utilDB.executeNonQuery(strSQL, cnn, tran)

        'utilaje
        codGrupUtilaj = Optim.getIntegerValue(utilDB.executeScalar("SELECT MIN(codGrupUtilaj) FROM GrupUtilaj", cnn, tran))
        ' New equipment goes into the group with the lowest codGrupUtilaj.
        strSQL = " INSERT INTO Link_Utilaj_GrupUtilaj (codGrupUtilaj,codUtilaj) " & _
            " SELECT " & codGrupUtilaj & " As codGrupUtilaj, codResursa As codUtilaj FROM xxxNormeDoclib WHERE Tip=3 AND ResursaNoua=1" & _
            " GROUP BY codResursa"
        utilDB.executeNonQuery(strSQL, cnn, tran)

        'transport
        codGrupTransport = Optim.getIntegerValue(utilDB.executeScalar("SELECT MIN(codGrupTransport) FROM GrupTransport", cnn, tran))
        ' New transport entries go into the group with the lowest codGrupTransport.
        strSQL = " INSERT INTO Link_Transport_GrupTransport (codGrupTransport,codTransport) " & _
            " SELECT " & codGrupTransport & " As codGrupTransport, codResursa As codTransport FROM xxxNormeDoclib WHERE Tip=4 AND ResursaNoua=1" & _
            " GROUP BY codResursa"
        utilDB.executeNonQuery(strSQL, cnn, tran)
    End Sub

    ''' <summary>
    ''' Regenerates the reference prices for the date and prefix stored in Versiune; it is called
    ''' only after the import commits.
    ''' </summary>
    Private Sub calculPretRef()
        Dim timpCal As DateTime = Optim.getDateValue(utilDB.executeScalar("SELECT DataPretRef FROM Versiune"))
        Dim prefixBaza As Long = Optim.getLongValue(utilDB.executeScalar("SELECT PrefixPretRef FROM Versiune"))
        ' The prefix passed here is the same PrefixPretRef value used to build the Pret449
        ' coefficient for the new materials.
        frmComponenteVariabile.IndexareCAEN.GenereazaPreturi(prefixBaza, timpCal, Nothing, False, False)
    End Sub


End Class
