' Copies data from the in-memory import dataset DsStructImport into the database, with every
' statement running on the caller's connection and transaction. The first group of methods creates
' an investment, an object under it and a deviz under that, each returning the new database code
' for the next call to use as its parent. importaRecapitulatie then writes one recap header per
' deviz and one Indici row per source recap line. The payment-statement methods open a single
' transaction and create or reuse objects and devize for each selected row. For each row they
' populate the deviz if needed, generate a decont and copy its quantities, then build the payment
' statement at the end.
Option Compare Text
Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Partial Public Class frmImportDocLib
    Inherits System.Windows.Forms.Form

#Region "Metode import devize"
    Private Sub importaRecapitulatie(ByVal codDevizDS As Integer, ByVal codDevizBD As Int64, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)

        ' Select returns an array, so indexing (0) throws when no Devize row has this codDeviz;
        ' the same holds for every Select(...)(0) in this file.
        Dim denumireDeviz As String = DsStructImport.Devize.Select("codDeviz=" & codDevizDS)(0).Item("Denumire").ToString

        'adaug o inregistrare in Recapitulatie
        Dim codRecap As Int64 = (0 - codDevizBD)
        ' The recap key is the negated deviz code, so deviz 57 gets codRecapitulatie -57; the
        ' Indici rows below reuse it to point back to this header.
        Dim txtCmd As String = "INSERT INTO Recapitulatie(codRecapitulatie, codDeviz, Denumire)" & vbCrLf & _
            "VALUES (" & codRecap & ", " & _
            codDevizBD & ", '" & utilDB.OptimizareStrForSql("Recapitulatie DL " & denumireDeviz, True) & "')"
        Dim cmd As New SqlClient.SqlCommand(txtCmd, cnn, tran)
        cmd.ExecuteNonQuery()

        ' nrCrt numbers lines within a run of equal Nivel, and nivelLinieRecap starts at -1 so the
        ' first row always resets it. Nivel values 0,0,1,1,0 give positions "1. 1", "1. 2", "2.
        ' 1", "2. 2", "1. 1".
        Dim nrCrt As Integer = 0
        Dim nivelLinieRecap As Int64 = -1

        ' Numbering depends on the order of the rows returned for this deviz, because a change of
        ' Nivel between consecutive rows restarts the counter.
        For Each rowRecap As dsStructuraImportDocLib.RecapitulatiiRow In DsStructImport.Recapitulatii.Select("codDeviz=" & codDevizDS)
            If nivelLinieRecap <> rowRecap.Nivel Then nrCrt = 0
            nrCrt += 1

            ' These prefix checks change the flags on the dataset row itself, so the values
            ' written below and any later reader of DsStructImport see them.
            If rowRecap.Denumire.StartsWith("Cota aprovizionare") Then rowRecap.AplicatMaterial = True
            If rowRecap.Denumire.StartsWith("MANIPULARE MANUALA") Then
                rowRecap.AplicatGreutateMaterial = True
            End If
            If rowRecap.Denumire.StartsWith("MANIPULARE MECANICA") Then
                rowRecap.AplicatGreutateMaterial = True
            End If

            nivelLinieRecap = rowRecap.Nivel

            'incerc sa determin nivelul
            Dim nivel As Int64 = 0
            ' Only Nivel 0 to 3 are mapped, to 1 to 4. Any other Nivel leaves nivel at 0, so a
            ' Nivel of 5 would produce positions such as "0. 1".
            Select Case nivelLinieRecap

                Case 0
                    nivel = 1
                Case 1
                    nivel = 2
                Case 2
                    nivel = 3
                Case 3
                    nivel = 4
            End Select

            ' The text is built from the mapped level and the counter, for example Nivel 1 with
            ' nrCrt 3 gives "2. 3".
            Dim pozitieLinieRecap As String = nivel.ToString & ". " & nrCrt.ToString

            'generez cod: 
            Dim cod As Int64 = New clsGetCod("Indici", "codIndice", cnn, tran).getCodMax

            'adaug o inregistrare in Indici
            txtCmd = "INSERT INTO Indici (" & _
            "codRecapitulatie, " & _
            "codDeviz, " & _
            "codIndice, " & _
            "Nivel, " & _
            "Pozitie, " & _
            "Denumire, " & _
            "Valoare, " & _
            "TipValoare, " & _
            "AplicatMaterial, " & _
            "AplicatManopera, " & _
            "AplicatUtilaj, " & _
            "AplicatTransport, " & _
            "AplicatGreutateMaterial, " & _
            "AplicatOreManopera" & _
            ")VALUES (" & _
            codRecap & ", " & _
            codDevizBD & ", " & _
            cod & ", " & _
            rowRecap.Nivel & "+1, '" & _
            pozitieLinieRecap & "', '" & _
            utilDB.OptimizareStrForSql(rowRecap.Denumire, True) & "', " & _
            utilDB.VirgulaInPunctDec(rowRecap.Procent) & ", '" & _
            IIf(rowRecap.AplicatGreutateMaterial, "lei/tona", IIf(rowRecap.AplicatOreManopera, "lei/ora", "%")).ToString & "', " & _
            CInt(rowRecap.AplicatMaterial) & ", " & _
            CInt(rowRecap.AplicatManopera) & ", " & _
            CInt(rowRecap.AplicatUtilaj) & ", " & _
            CInt(rowRecap.AplicatTransport) & ", " & _
            CInt(rowRecap.AplicatGreutateMaterial) & ", " & _
            CInt(rowRecap.AplicatOreManopera) & ")"
            ' Nivel is sent as the expression "<Nivel>+1", which SQL Server evaluates, so Nivel 2
            ' is stored as 3. TipValoare is "lei/tona" when the weight flag is set, otherwise
            ' "lei/ora" when the hours flag is set, otherwise "%". CInt turns each Boolean flag
            ' into -1 or 0 in the text.
            cmd = New SqlClient.SqlCommand(txtCmd, cnn, tran)
            cmd.ExecuteNonQuery()

        Next

    End Sub
    ''' <summary>
    ''' Importa o investitie si intoarce codul ei
    ''' </summary>
    ''' <param name="codInvestitie"></param>
    ''' <param name="cnn"></param>
    ''' <param name="tran"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function importaInvestitie(ByVal codInvestitie As Integer, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction) As Int64
        ' Stays 0 only if AddStructuraNoua itself returns 0; the value is otherwise replaced
        ' before it is returned.
        Dim codInvestitieBD As Int64 = 0

        ' The name comes from the Investitii row with this code and throws if there is none.
        Dim denumire As String = DsStructImport.Investitii.Select("codInvestitie=" & codInvestitie)(0).Item("Denumire").ToString

        ' The investment is added under the form's _codStructura with the argument 100L, while
        ' objects pass 101L; the returned code is the parent for importaObiect.
        codInvestitieBD = UtilInv.AddStructuraNoua(_codStructura, 100L, denumire, False, cnn, tran, 0, True, Today)
        Dim cmdtext As String = ""

        ' Select("") returns every deviz row, so the spor names are always taken from the first
        ' deviz in the table and applied to the whole investment.
        Dim rowDev As dsStructuraImportDocLib.DevizeRow = DsStructImport.Devize.Select("")(0)
        ' An empty name writes nothing. Otherwise one option row with codOptiune 121 is inserted
        ' for each codFisier 4, 5 and 33, with single quotes doubled so the name stays inside the
        ' SQL literal.
        If rowDev.DenumireSporManopera <> "" Then
            Dim sporManoperaSql As String = rowDev.DenumireSporManopera.Replace("'", "''")
            cmdtext = "INSERT INTO Link_OptiuniRaportare_Structura (codFisier, codOptiune, codStructura, Valoare) VALUES (4, 121," & codInvestitieBD & ",'" & sporManoperaSql & "');" & _
            "INSERT INTO Link_OptiuniRaportare_Structura (codFisier, codOptiune, codStructura, Valoare) VALUES (5, 121," & codInvestitieBD & ",'" & sporManoperaSql & "');" & _
            "INSERT INTO Link_OptiuniRaportare_Structura (codFisier, codOptiune, codStructura, Valoare) VALUES (33,121," & codInvestitieBD & ",'" & sporManoperaSql & "');"
            utilDB.executeNonQuery(cmdtext, cnn, tran)
        End If
        ' Same pattern as the manopera block, using codOptiune 122 and the utilaj name.
        If rowDev.DenumireSporUtilaj <> "" Then
            Dim sporUtilajSql As String = rowDev.DenumireSporUtilaj.Replace("'", "''")
            cmdtext = "INSERT INTO Link_OptiuniRaportare_Structura (codFisier, codOptiune, codStructura, Valoare) VALUES (4, 122," & codInvestitieBD & ",'" & sporUtilajSql & "');" & _
            "INSERT INTO Link_OptiuniRaportare_Structura (codFisier, codOptiune, codStructura, Valoare) VALUES (5, 122," & codInvestitieBD & ",'" & sporUtilajSql & "');" & _
            "INSERT INTO Link_OptiuniRaportare_Structura (codFisier, codOptiune, codStructura, Valoare) VALUES (33,122," & codInvestitieBD & ",'" & sporUtilajSql & "');"
            utilDB.executeNonQuery(cmdtext, cnn, tran)
        End If
        Return codInvestitieBD
    End Function
    ''' <summary>
    ''' Importa un obiect si intoarce codul lui
    ''' </summary>
    ''' <param name="codObiect"></param>
    ''' <param name="codInvestitieBD"></param>
    ''' <param name="cnn"></param>
    ''' <param name="tran"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function importaObiect(ByVal codObiect As Integer, ByVal codInvestitieBD As Int64, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction) As Int64
        ' Mirrors importaInvestitie one level down: the object is created under codInvestitieBD
        ' with 101L, and its code becomes the parent passed to importaDeviz.
        Dim codObiectBD As Int64 = 0
        Dim denumire As String = DsStructImport.Obiecte.Select("codObiect=" & codObiect)(0).Item("Denumire").ToString
        codObiectBD = UtilInv.AddStructuraNoua(codInvestitieBD, 101L, denumire, False, cnn, tran, 0, True, Today)

        Return codObiectBD
    End Function
    ''' <summary>
    ''' Creates the deviz under codParinte, taking its name by codDeviz even though rowdeviz is also
    ''' passed, then copies the spor percentages when either one is positive.
    ''' </summary>
    Private Function importaDeviz(ByVal codDeviz As Integer, ByVal codParinte As Int64, ByVal rowdeviz As dsStructuraImportDocLib.DevizeRow, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction) As Int64
        Dim codDevizBD As Int64 = 0
        Dim denumire As String = DsStructImport.Devize.Select("codDeviz=" & codDeviz)(0).Item("Denumire").ToString
        codDevizBD = UtilInv.addDevizNou(codParinte, denumire, cnn, tran, True, True, True)
        ' Zero or negative values for both spor fields skip all three statements, leaving whatever
        ' defaults addDevizNou stored.
        If rowdeviz.SporManopera > 0 OrElse rowdeviz.SporUtilaj > 0 Then
            Dim cmdText As String = " UPDATE Deviz SET SporMan=" & utilDB.VirgulaInPunctDec(rowdeviz.SporManopera) & ", SporUti=" & utilDB.VirgulaInPunctDec(rowdeviz.SporUtilaj) & " WHERE codDeviz=" & codDevizBD
            utilDB.executeNonQuery(cmdText, cnn, tran)
            ' The Structura row linked to the new deviz is found through Deviz.codStructura so
            ' that both tables carry the same SporMan and SporUti.
            cmdText = " SELECT codStructura FROM Deviz WHERE codDeviz=" & codDevizBD
            Dim codStructura As Long = Optim.getLongValue(utilDB.executeScalar(cmdText, cnn, tran))
            cmdText = " UPDATE Structura SET SporMan=" & utilDB.VirgulaInPunctDec(rowdeviz.SporManopera) & ", SporUti=" & utilDB.VirgulaInPunctDec(rowdeviz.SporUtilaj) & " WHERE codStructura=" & codStructura
            utilDB.executeNonQuery(cmdText, cnn, tran)
        End If
        Return codDevizBD
    End Function

#End Region

#Region "Metode import situatii de plata"

    Private Sub importaSituatiiPlataDocLib()
        ' Every step of the payment-statement import shares this one connection and transaction,
        ' so a failure anywhere undoes all inserts.
        Dim cnn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        cnn.Open()
        Dim tran As SqlClient.SqlTransaction = cnn.BeginTransaction()
        Try

            Dim codSituatiePlata As Int64 = transferSituatiiPlataSelectate(cnn, tran)
            ' SalvareCod runs before Commit, inside the same Try, so an exception from it also
            ' leads to a rollback.
            clsGetCod.SalvareCod()
            tran.Commit()

        Catch ex As Exception
            ' The full exception text is shown, and Throw then passes the same exception on to the
            ' caller.
            MessageBox.Show(ex.ToString)
            Throw
        Finally
            ' Rollback always runs. After a successful Commit it throws InvalidOperationException,
            ' which the empty Catch swallows; after a failure it undoes the work.
            Try
                tran.Rollback()
            Catch

            End Try
            cnn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Handles TipSituatiePlata 1 rows first and TipSituatiePlata 2 rows second, then builds the
    ''' statement. It always returns 0.
    ''' </summary>
    Private Function transferSituatiiPlataSelectate(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction) As Int64
        ' Both lists and codDecontBD are shared by every populeazaDeviz_inclusivCodSursa call in
        ' both loops, so they accumulate across devize.
        Dim listPrepCodEx As New List(Of cls_CodSursa_CodEx)
        Dim listPrepCodExSP As New List(Of cls_CodSursa_CodEx)

        Dim codDecontBD As Int64 = 0

        ' Takes rows at NivelISDP 1002 that already have a mapped codStructuraISDP (greater than
        ' -1).
        For Each rowDLSP As DataRow In DsStructImport.SituatiiPlataDoclib.Select("NivelISDP=" & 1002 & " AND codStructuraISDP>-1 AND TipSituatiePlata=1")
            ' The object code is read from the NivelISDP 1001 row with the same
            ' codStructuraDoclib, with -1 as the default value.
            Dim codObiectISDP As Int64 = Optim.getLongValue(DsStructImport.SituatiiPlataDoclib.Select("NivelISDP=" & 1001L & " AND codStructuraDoclib=" & rowDLSP.Item("codStructuraDoclib").ToString)(0)("codStructuraISDP"), -1L)
            Dim codDevizDoclib As Int64 = CLng(rowDLSP("codStructuraDoclib"))
            ' arrDevize is indexed by the source deviz code minus one, so codDeviz 3 reads
            ' arrDevize(2). dsImportDL is switched to that deviz before populating or generating.
            dsImportDL = CType(arrDevize(codDevizDoclib - 1), dsImportDocLib)
            Dim rowDevizDL As DevizD.dsStructuraImportDocLib.DevizeRow = CType(DsStructImport.Devize.Select("codDeviz=" & codDevizDoclib.ToString)(0), DevizD.dsStructuraImportDocLib.DevizeRow)

            bwImportSitPlataDocLib.ReportProgress(1, New Class_Param_Progress(4, 1, "Transfer situatia de plata aferent devizului " & rowDevizDL.Denumire & "..."))

            ' A deviz already flagged Populat is not populated again.
            If Not rowDevizDL.Populat Then
                bwImportSitPlataDocLib.ReportProgress(2, New Class_Param_Progress(4, 1, "Populare situatia de plata " & rowDevizDL.Denumire & "..."))
                populeazaDeviz_inclusivCodSursa(rowDevizDL.codDeviz, cnn, tran, listPrepCodEx, listPrepCodExSP, codDecontBD)
            End If

            bwImportSitPlataDocLib.ReportProgress(2, New Class_Param_Progress(4, 2, "Generez situatia de plata " & rowDevizDL.Denumire & "..."))
            ' Both codes start at -1 and are handed to generareDecont; the quantity steps below
            ' use the values they hold after that call.
            Dim codDecontSursa As Int64 = -1
            Dim codDecontNou As Int64 = -1

            generareDecont(codDecontSursa, codDecontNou, codDevizDoclib, rowDLSP("DenumireISDP").ToString(), dtpDataSitPlata.Value, codObiectISDP, cnn, tran)

            bwImportSitPlataDocLib.ReportProgress(2, New Class_Param_Progress(4, 3, "Setare cantitati anterioare " & rowDevizDL.Denumire & "..."))
            ' The command has an empty text but carries the transaction, which ADO.NET requires
            ' for commands on a connection with a pending local transaction. Its timeout is copied
            ' from the connection.
            Dim cmd As New SqlClient.SqlCommand("", cnn)
            cmd.CommandTimeout = cnn.ConnectionTimeout
            cmd.Transaction = tran
            utilEdDev.SetareCantitatiAnterioare(codDecontSursa, cmd)

            bwImportSitPlataDocLib.ReportProgress(2, New Class_Param_Progress(4, 4, "Setare cantitati realizate " & rowDevizDL.Denumire & "..."))
            preluareCantitatiArticoleDeviz(rowDevizDL.codDeviz, codDecontSursa, codDecontNou, cnn, tran)
        Next

        ' For TipSituatiePlata 2 rows, a new deviz is always created, and the object above it is
        ' created only if it has not been imported yet.
        For Each rowDLSup As DataRow In DsStructImport.SituatiiPlataDoclib.Select("NivelISDP=" & 1002 & " AND codStructuraISDP>-1 AND TipSituatiePlata=2")
            Dim codDevizDL As Int64 = CLng(rowDLSup("codStructuraDoclib"))
            Dim codObiectDL As Int64 = CLng(DsStructImport.Devize.Select("codDeviz=" & codDevizDL)(0)("codObiect"))
            Dim denumireDevizDL As String = DsStructImport.Devize.Select("codDeviz=" & codDevizDL)(0)("Denumire")
            Dim denumireObiectDL As String = DsStructImport.Obiecte.Select("codObiect=" & codObiectDL)(0)("Denumire")
            bwImportSitPlataDocLib.ReportProgress(1, New Class_Param_Progress(4, 1, "Transfer situatia de plata aferent devizului " & denumireDevizDL & "..."))
            'verific daca obiectul a fost importat
            Dim codObiectBD As Int64 = -1

            ' Exactly one matching row with Importat False leads to creating the object. Zero or
            ' several matches fall through to reading the code already stored.
            If DsStructImport.Obiecte.Select("codObiect=" & codObiectDL & " AND Importat=False").Length = 1 Then
                codObiectBD = UtilInv.AddStructuraNoua(_codStructura, 101L, denumireObiectDL, False, cnn, tran, 4, True, Today)
                ' Marking the object Importat and storing its new code in the SituatiiPlataDoclib
                ' row at a NivelISDP between 100 and 1001 lets a second deviz under the same
                ' object take the Else branch and reuse the object instead of creating a
                ' duplicate.
                DsStructImport.Obiecte.Select("codObiect=" & codObiectDL)(0)("Importat") = True
                DsStructImport.SituatiiPlataDoclib.Select("NivelISDP>" & 100L & " AND NivelISDP<" & 1001L & " AND codStructuraDoclib=" & codObiectDL)(0)("codStructuraISDP") = codObiectBD
            Else
                codObiectBD = Optim.getLongValue(DsStructImport.SituatiiPlataDoclib.Select("NivelISDP>" & 100L & " AND NivelISDP<" & 1001L & " AND codStructuraDoclib=" & codObiectDL)(0)("codStructuraISDP"))
            End If

            ' The new deviz is added under the object, and its codStructura is read next because
            ' generareDecont receives the structure code in this loop.
            Dim codDevizBD As Int64 = UtilInv.addDevizNou(codObiectBD, denumireDevizDL, cnn, tran, True, True, True)
            'codStructuraBD
            Dim codStructuraBD As Int64 = Optim.getLongValue(utilDB.executeScalar("SELECT codStructura FROM Deviz WHERE codDeviz=" & codDevizBD, cnn, tran))

            ' dsImportDL is set to this deviz's dataset, indexed as codDeviz minus one, before
            ' population and generation, as in the first loop.
            dsImportDL = CType(arrDevize(codDevizDL - 1), dsImportDocLib)

            Dim rowDevizDL As DevizD.dsStructuraImportDocLib.DevizeRow = CType(DsStructImport.Devize.Select("codDeviz=" & codDevizDL.ToString)(0), DevizD.dsStructuraImportDocLib.DevizeRow)

            If Not rowDevizDL.Populat Then
                bwImportSitPlataDocLib.ReportProgress(2, New Class_Param_Progress(4, 1, "Populare situatia de plata " & rowDevizDL.Denumire & "..."))
                populeazaDeviz_inclusivCodSursa(rowDevizDL.codDeviz, cnn, tran, listPrepCodEx, listPrepCodExSP, codDecontBD)
            End If

            bwImportSitPlataDocLib.ReportProgress(2, New Class_Param_Progress(4, 2, "Generez situatia de plata " & rowDevizDL.Denumire & "..."))

            Dim codDecontSursa As Int64 = -1

            ' Unlike the first loop, the newly created codDevizBD and codStructuraBD are passed
            ' where the first loop passes codDecontNou and the object code.
            generareDecont(codDecontSursa, codDevizBD, codDevizDL, rowDLSup("DenumireISDP").ToString(), dtpDataSitPlata.Value, codStructuraBD, cnn, tran)

            bwImportSitPlataDocLib.ReportProgress(2, New Class_Param_Progress(4, 3, "Import recapitulatia devizului " & rowDevizDL.Denumire & "..."))

            ' The recap is written against the decont code left in codDecontSursa.
            importaRecapitulatieDecont(codDevizDL, codDevizBD, codDecontSursa, cnn, tran)

            bwImportSitPlataDocLib.ReportProgress(2, New Class_Param_Progress(4, 4, "Setare cantitati suplimentare " & rowDevizDL.Denumire & "..."))
            preluareCantitatiSuplimentate(rowDevizDL.codDeviz, codDecontSursa, codDevizBD, cnn, tran)
        Next

        ' The payment statement is created once, after both loops, with the date chosen in
        ' dtpDataSitPlata.
        creezSituatiePlata(dtpDataSitPlata.Value, cnn, tran)

        Return 0
    End Function

    ''' <summary>
    ''' Same recap logic as importaRecapitulatie, but it writes to RecapitulatieDecont and
    ''' IndiciDecont and adds codDecont to every row.
    ''' </summary>
    Private Sub importaRecapitulatieDecont(ByVal codDevizDS As Integer, ByVal codDevizBD As Int64, ByVal codDecontBD As Int64, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        Dim denumireDeviz As String = DsStructImport.Devize.Select("codDeviz=" & codDevizDS)(0).Item("Denumire").ToString

        'adaug o inregistrare in Recapitulatie
        Dim codRecap As Int64 = (0 - codDevizBD)
        ' Counts existing recap headers for this deviz and decont pair.
        Dim txtCmd As String = "SELECT COUNT(codDecont) As c FROM RecapitulatieDecont WHERE codDeviz=" & codDevizBD.ToString & " AND codDecont=" & codDecontBD.ToString

        ' When a header already exists the method returns before inserting anything, so calling it
        ' twice for the same pair adds no duplicate header or IndiciDecont rows.
        If Optim.getIntegerValue(utilDB.executeScalar(txtCmd, cnn, tran)) > 0 Then Return

        ' The header key is again the negated deviz code, for example -57 for deviz 57, and
        ' codDecont is what distinguishes recaps of different deconts.
        txtCmd = "INSERT INTO RecapitulatieDecont(codRecapitulatie, codDeviz, codDecont, Denumire)" & vbCrLf & _
            "VALUES (" & codRecap & ", " & _
            codDevizBD & ", " & codDecontBD & ", '" & utilDB.OptimizareStrForSql("Recapitulatie DL " & denumireDeviz, True) & "')"
        Dim cmd As New SqlClient.SqlCommand(txtCmd, cnn, tran)
        cmd.ExecuteNonQuery()

        Dim nrCrt As Integer = 0
        Dim nivelLinieRecap As Int64 = -1

        For Each rowRecap As dsStructuraImportDocLib.RecapitulatiiRow In DsStructImport.Recapitulatii.Select("codDeviz=" & codDevizDS)
            ' The counter restarts whenever Nivel differs from the previous row, exactly as in
            ' importaRecapitulatie.
            If nivelLinieRecap <> rowRecap.Nivel Then nrCrt = 0
            nrCrt += 1

            ' These prefix checks set the flags on the shared dataset row, so a deviz already
            ' handled by importaRecapitulatie already has them set.
            If rowRecap.Denumire.StartsWith("Cota aprovizionare") Then rowRecap.AplicatMaterial = True
            If rowRecap.Denumire.StartsWith("MANIPULARE MANUALA") Then
                rowRecap.AplicatGreutateMaterial = True
            End If
            If rowRecap.Denumire.StartsWith("MANIPULARE MECANICA") Then
                rowRecap.AplicatGreutateMaterial = True
            End If

            nivelLinieRecap = rowRecap.Nivel

            'incerc sa determin nivelul
            Dim nivel As Int64 = 0
            ' Nivel 0 to 3 become 1 to 4, and anything else gives 0 as the leading part of
            ' Pozitie.
            Select Case nivelLinieRecap

                Case 0
                    nivel = 1
                Case 1
                    nivel = 2
                Case 2
                    nivel = 3
                Case 3
                    nivel = 4
            End Select

            ' Nivel 0 with nrCrt 2 gives "1. 2".
            Dim pozitieLinieRecap As String = nivel.ToString & ". " & nrCrt.ToString

            'generez cod: 
            Dim cod As Int64 = New clsGetCod("IndiciDecont", "codIndice", cnn, tran).getCodMax

            'adaug o inregistrare in Indici
            txtCmd = "INSERT INTO IndiciDecont (" & _
            "codRecapitulatie, " & _
            "codDeviz, " & _
            "codDecont, " & _
            "codIndice, " & _
            "Nivel, " & _
            "Pozitie, " & _
            "Denumire, " & _
            "Valoare, " & _
            "TipValoare, " & _
            "AplicatMaterial, " & _
            "AplicatManopera, " & _
            "AplicatUtilaj, " & _
            "AplicatTransport, " & _
            "AplicatGreutateMaterial, " & _
            "AplicatOreManopera" & _
            ")VALUES (" & _
            codRecap & ", " & _
            codDevizBD & ", " & _
            codDecontBD & ", " & _
            cod & ", " & _
            rowRecap.Nivel & "+1, '" & _
            pozitieLinieRecap & "', '" & _
            utilDB.OptimizareStrForSql(rowRecap.Denumire, True) & "', " & _
            utilDB.VirgulaInPunctDec(rowRecap.Procent) & ", '" & _
            IIf(rowRecap.AplicatGreutateMaterial, "lei/tona", IIf(rowRecap.AplicatOreManopera, "lei/ora", "%")).ToString & "', " & _
            CInt(rowRecap.AplicatMaterial) & ", " & _
            CInt(rowRecap.AplicatManopera) & ", " & _
            CInt(rowRecap.AplicatUtilaj) & ", " & _
            CInt(rowRecap.AplicatTransport) & ", " & _
            CInt(rowRecap.AplicatGreutateMaterial) & ", " & _
            CInt(rowRecap.AplicatOreManopera) & ")"
            ' The IndiciDecont code comes from clsGetCod for that table and column, and the row
            ' gets the same unit rule and flag values as in Indici.
            cmd = New SqlClient.SqlCommand(txtCmd, cnn, tran)
            cmd.ExecuteNonQuery()
        Next
    End Sub

#End Region

End Class
