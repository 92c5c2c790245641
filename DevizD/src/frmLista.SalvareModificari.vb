' Writes the edits held in the temporary table _denumTabelResursaTMP back into Resursa, the link
' tables and the group tables, for each deviz code in a comma-separated list, all inside one SQL
' transaction. For each code, its rows are first copied into a working table. Rows sharing a new
' code are merged, and renamed codes are applied (Deviz mode only). Resource fields and group
' captions are then refreshed for Tip 1 to 4, flagged rows are deleted, and new material offers,
' labour prices and equipment prices are recorded through stored procedures before the working
' table is dropped. One connection, one transaction and one command object carry every statement,
' and the data adapter reuses that same command, so its CommandText and CommandType change between
' steps. Without a background worker the open transaction is handed to ExecPostSalvare; otherwise
' it is committed here, and the Finally block rolls back anything not committed.
Option Compare Text
Option Explicit On
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports System.ComponentModel
Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns stergereTabelTemporar unchanged, and only when every step succeeds; an SQL or
    ''' conversion error leaves through the Finally block after the rollback, so the return value
    ''' never signals a failure. When stergereTabelTemporar is True, _denumTabelResursaTMP itself is
    ''' also dropped. A Nothing bgw selects the ExecPostSalvare path instead of a commit here.
    ''' </summary>
    Private Function salvareModificari(ByVal stergereTabelTemporar As Boolean, ByRef bgw As BackgroundWorker) As Boolean
        ' The codes come joined by commas, and each one is pasted into SQL text as "codDeviz=" &
        ' value, so every piece must be a bare numeric literal. Example: "12,15" runs the whole
        ' per-code pass twice, first with 12 and then with 15.
        Dim codDeviz As String = getCoduriDeviz()
        Dim t1 As DateTime = Now
        Dim myConn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim myCommand As SqlClient.SqlCommand = myConn.CreateCommand()
        ' This call runs before the connection is opened, so it sits outside the transaction and
        ' is not undone by the rollback below.
        If _formularDeviz IsNot Nothing Then
            _formularDeviz.SetCurrentRowLiniiSelectateGridPunctUndo()
        End If
        ' start and oFin bound the Tip values 1 to 4 visited by both per-type loops; rows with any
        ' other Tip are never refreshed by those loops.
        Dim start As Integer = 1 : Dim oFin As Integer = 4
        myConn.Open()
        ' Every statement below runs on this single transaction. The shared command must carry it,
        ' because SqlClient refuses to execute a command on a connection with a pending local
        ' transaction unless Transaction is set.
        Dim myTrans As SqlClient.SqlTransaction = myConn.BeginTransaction("Update")
        myCommand.Transaction = myTrans
        Try
            Dim tipLista As String = ""
            ' tipLista is the column prefix spliced into the refresh UPDATE. It is empty in Deviz
            ' mode, giving R.Pret and R.Moneda, and "Ofertare" in Oferta mode, giving
            ' R.OfertarePret and R.OfertareMoneda.
            If _tipLista = enum_TipEditor.Oferta Then tipLista = "Ofertare"
            Dim coeficientProgresMare As Integer = IIf(_tipLista = enum_TipEditor.Oferta, 3, 2)
            Dim n As Integer = 0
            ' The working-table name comes from utilListePreturi using the command, so any lookup
            ' it makes runs inside the transaction. The table is filled per code and dropped at
            ' the end of each pass.
            Dim denumTabelTMPBP As String = utilListePreturi.getDenumireTabelResursaTMP("tempXXXXXXXXSalvareBP", myCommand)
            ' The first report announces the total number of progress units. Example: codes
            ' "12,15" in Deviz mode give 3 + 2 * 2 = 7, and in Oferta mode 3 + 2 * 3 = 9.
            RaporteazaProgresSalvare(bgw, "1", 3 + codDeviz.Split(",").Length * coeficientProgresMare)
            ' Each pass isolates one code, because every statement in it filters on codDeviz =
            ' valCodDeviz.
            For Each valCodDeviz As String In codDeviz.Split(",")
                n = n + 1 'se adauga 1 pentru copierea tabelului temporar principal, unde se salveaza modificarile
                RaporteazaProgresSalvare(bgw, 2, n)
                ' SELECT INTO creates the working table from this code's rows. It fails if a table
                ' of that name still exists, which is why each pass ends by dropping it.
                myCommand.CommandText = _
                "   SELECT * " & vbCrLf & _
                "   INTO " & denumTabelTMPBP & vbCrLf & _
                "   FROM " & _denumTabelResursaTMP & _
                "   WHERE codDeviz=" & valCodDeviz
                ' CommandTimeout is a property of the shared command, so the 480 seconds also
                ' stays in force for later statements, including the adapter Fill calls.
                myCommand.CommandTimeout = 480
                Dim rez As Long = myCommand.ExecuteNonQuery()

                'adaugarea codurilor noi si update
                Dim dt As New DataTable : Dim da As New SqlClient.SqlDataAdapter(myCommand)
                ' The adapter's SelectCommand is myCommand itself, so this assignment replaces the
                ' command's text. The query finds new codes claimed by more than one row and
                ' ignores NULL new codes. Example: rows 10, 12 and 15, all with codResursaNou 7,
                ' produce one result row for 7.
                da.SelectCommand.CommandText = _
                "   SELECT codDeviz, codResursaNou " & vbCrLf & _
                "   FROM " & denumTabelTMPBP & vbCrLf & _
                "   WHERE codDeviz=" & valCodDeviz & vbCrLf & _
                "       AND NOT codResursaNou IS NULL" & vbCrLf & _
                "   GROUP BY codDeviz, codResursaNou" & vbCrLf & _
                "   HAVING COUNT(*) <> 1"
                da.Fill(dt)
                ' For each shared new code, the first row returned keeps its codResursa as the
                ' survivor and every later row is folded into it. No ORDER BY is given, so the
                ' server decides which row comes first.
                For Each r As DataRow In dt.Select
                    ' A value of 0 means no survivor has been chosen yet; it is reset for each
                    ' shared new code.
                    Dim codResursa As Long = 0
                    Dim dtResurse As New DataTable
                    ' dtResurse is created fresh for each shared code, so rows from one group
                    ' never carry over into the next.
                    da.SelectCommand.CommandText = _
                    "   SELECT codDeviz, codResursa, codResursaNou" & vbCrLf & _
                    "   FROM  " & denumTabelTMPBP & vbCrLf & _
                    "   WHERE codDeviz=" & valCodDeviz & vbCrLf & _
                    "       AND codResursaNou=" & r("codResursaNou").ToString
                    da.Fill(dtResurse)
                    For Each rr As DataRow In dtResurse.Select
                        If codResursa = 0 Then
                            codResursa = Optim.getLongValue(rr("codResursa"))
                        Else
                            ' The links are repointed before the Resursa row is deleted, so no
                            ' link is left pointing at a removed code. Example: links on 12 and 15
                            ' move to 10.
                            myCommand.CommandText = _
                            "   UPDATE Link_GrupResursa_Resursa" & vbCrLf & _
                            "   SET codResursa = " & codResursa & vbCrLf & _
                            "   WHERE codDeviz=" & valCodDeviz & vbCrLf & _
                            "       AND codResursa=" & Optim.getLongValue(rr("codResursa"))
                            myCommand.CommandTimeout = 480
                            rez = myCommand.ExecuteNonQuery()
                            ' Deletes the folded row from Resursa. The survivor keeps its own
                            ' codResursa here, not the shared new code.
                            myCommand.CommandText = _
                            "   DELETE FROM Resursa " & vbCrLf & _
                            "   WHERE codDeviz=" & valCodDeviz & vbCrLf & _
                            "       AND codResursa=" & Optim.getLongValue(rr("codResursa"))
                            myCommand.CommandTimeout = 480
                            rez = myCommand.ExecuteNonQuery()
                        End If
                    Next
                Next
                ' Deviz-only renaming. The first UPDATE sets codResursa to codResursaNou only
                ' where no Resursa row with that new code exists yet, skipping duplicates and
                ' unchanged codes. The subquery groups by new code, deviz and Tip and takes
                ' MAX(codResursa), so within such a group only the highest old code is renamed.
                ' Example: old 20 and 21 both map to a free new code 30, so Resursa 21 becomes 30
                ' and 20 keeps its code.
                If _tipLista = enum_TipEditor.Deviz Then
                    'modificare coduri resursa ce sunt duplicat resursa
                    myCommand.CommandText = _
"UPDATE R " & vbCrLf & _
"   SET " & vbCrLf & _
"         R.codResursa = RTT.codResursaNou " & vbCrLf & _
"   FROM Resursa R   INNER JOIN " & vbCrLf & _
"         (SELECT MAX(RT.codResursa) as codResursa, RT.codResursaNou, RT.codDeviz, RT.Tip " & vbCrLf & _
"          FROM " & denumTabelTMPBP & " RT" & vbCrLf & _
"          LEFT JOIN Resursa R2                 ON R2.codResursa = RT.codResursanou" & vbCrLf & _
"                   AND R2.codDeviz   = RT.codDeviz " & vbCrLf & _
"          WHERE  RT.codDeviz = " & valCodDeviz & vbCrLf & _
"              AND NOT RT.codResursaNou IS NULL " & vbCrLf & _
"              AND RT.codResursa<>RT.codResursaNou " & vbCrLf & _
"              AND R2.codResursa IS NULL" & vbCrLf & _
"              AND RT.DuplicatResursa <> 1 " & vbCrLf & _
"          GROUP BY RT.codResursaNou, RT.codDeviz, RT.Tip " & vbCrLf & _
"         ) AS RTT   " & vbCrLf & _
"   ON R.codResursa = RTT.codResursa" & vbCrLf & _
"      AND R.codDeviz   = RTT.codDeviz " & vbCrLf & _
"      AND R.Tip   = RTT.Tip " & vbCrLf & _
"   WHERE R.codDeviz = " & valCodDeviz
                    myCommand.CommandTimeout = 480
                    rez = myCommand.ExecuteNonQuery()

                    ' Moves the links of non-duplicate rows with StergereResursa = 0 to the new
                    ' code. It requires a Resursa row carrying codResursaNou, which the rename
                    ' above provides; run before the rename, this join would miss the renamed
                    ' rows.
                    myCommand.CommandText = _
"UPDATE L " & vbCrLf & _
"   SET " & vbCrLf & _
"         L.codResursa = RT.codResursaNou " & vbCrLf & _
"   FROM Link_GrupResursa_Resursa L       INNER JOIN " & denumTabelTMPBP & " RT" & vbCrLf & _
"            ON L.codResursa = RT.codResursa" & vbCrLf & _
"           AND L.codDeviz   = RT.codDeviz " & vbCrLf & _
"       INNER JOIN Resursa R " & vbCrLf & _
"           ON R.codDeviz   = RT.codDeviz " & vbCrLf & _
"          AND R.codResursa = RT.codResursaNou " & vbCrLf & vbCrLf & _
"   WHERE L.codDeviz = " & valCodDeviz & vbCrLf & _
"           AND RT.codDeviz = " & valCodDeviz & vbCrLf & _
"           AND RT.StergereResursa = 0 " & vbCrLf & _
"           AND RT.DuplicatResursa <> 1 " & vbCrLf & _
"           AND NOT RT.codResursaNou IS NULL " & vbCrLf & _
"           AND RT.codResursa<>RT.codResursaNou"
                    myCommand.CommandTimeout = 480
                    rez = myCommand.ExecuteNonQuery()

                    ' Rows with DuplicatResursa = 1 have their links moved without the Resursa
                    ' existence join, so the links move even when no Resursa row carries
                    ' codResursaNou.
                    myCommand.CommandText = _
"UPDATE L " & vbCrLf & _
"   SET " & vbCrLf & _
"         L.codResursa = RT.codResursaNou " & vbCrLf & _
"   FROM Link_GrupResursa_Resursa L       INNER JOIN " & denumTabelTMPBP & " RT" & vbCrLf & _
"            ON L.codResursa = RT.codResursa" & vbCrLf & _
"           AND L.codDeviz   = RT.codDeviz " & vbCrLf & _
"   WHERE L.codDeviz = " & valCodDeviz & vbCrLf & _
"           AND RT.codDeviz = " & valCodDeviz & vbCrLf & _
"           AND RT.StergereResursa = 0 " & vbCrLf & _
"           AND RT.DuplicatResursa = 1 " & vbCrLf & _
"           AND NOT RT.codResursaNou IS NULL " & vbCrLf & _
"           AND RT.codResursa<>RT.codResursaNou"
                    myCommand.CommandTimeout = 480
                    rez = myCommand.ExecuteNonQuery()
                    ' The DuplicatResursa = 1 rows are deleted only after their links have moved.
                    ' A NULL codResursaNou makes "codResursa <> codResursaNou" unknown, so such
                    ' rows are kept.
                    myCommand.CommandText = _
"   DELETE FROM Resursa" & vbCrLf & _
"   FROM Resursa INNER JOIN " & denumTabelTMPBP & " AS ResursaTMP " & vbCrLf & _
"        ON Resursa.codDeviz = ResursaTMP.codDeviz " & vbCrLf & _
"       AND Resursa.codResursa = ResursaTMP.codResursa" & vbCrLf & _
"   WHERE Resursa.codDeviz = " & valCodDeviz & vbCrLf & _
"           AND ResursaTMP.codDeviz = " & valCodDeviz & vbCrLf & _
"           AND ResursaTMP.DuplicatResursa = 1" & vbCrLf & _
"           AND ResursaTMP.codResursa <> ResursaTMP.codResursaNou "
                    myCommand.CommandTimeout = 480
                    rez = myCommand.ExecuteNonQuery()
                End If

                ' Copies the edited fields from the working table into the resource table one Tip
                ' at a time, touching only rows with StergereResursa = 0 whose Tip matches on both
                ' sides.
                For tip As Integer = start To oFin
                    ' In Oferta mode the target is ResursaDecont, the join also matches codDecont,
                    ' and the Decontare columns are added to the SET list. In Deviz mode those
                    ' lines are omitted entirely. Example: with tipLista "Ofertare", "R." &
                    ' tipLista & "Pret" becomes R.OfertarePret.
                    myCommand.CommandText = _
"   UPDATE R" & vbCrLf & _
"   SET " & vbCrLf & _
"         R.Simbol = RT.Cod " & vbCrLf & _
"       , R.Denumire = RT.Denumire " & vbCrLf & _
"       , R.DenumireAlternativa = RT.DenumireAlternativa " & vbCrLf & _
"       , R.UM = RT.UM " & vbCrLf & _
"       , R.Greutate = RT.GreutateUnitar " & vbCrLf & _
"       , R.Semnificativ = RT.Semnificativ " & vbCrLf & _
"       , R.ResursaTransportataSantier = RT.ResursaTransportataSantier " & vbCrLf & _
"       , R." & tipLista & "Pret = RT.PretUnitar" & vbCrLf & _
"       , R." & tipLista & "Moneda = RT.Moneda" & vbCrLf & _
"       , R." & tipLista & "SursaPret = RT.SursaPret" & vbCrLf & _
"       , R." & tipLista & "DataPret = RT.Data" & vbCrLf & _
"       , R." & tipLista & "DataSetarePret = RT.DataSetarePret" & vbCrLf & _
"       , R." & tipLista & "SimbolOferta = RT.SimbolOferta" & vbCrLf & _
"       , R." & tipLista & "DenumireOferta = RT.DenumireOferta" & vbCrLf & _
"       , R." & tipLista & "UMOferta = RT.UMOferta" & vbCrLf & _
"       , R." & tipLista & "codPartener = RT.codPartener" & vbCrLf & _
"       , R." & tipLista & "DenumirePartener = RT.Furnizor" & vbCrLf & _
"       , R." & tipLista & "codGrup1Oferta = RT.codGrup1Oferta" & vbCrLf & _
"       , R." & tipLista & "codGrup2Oferta = RT.codGrup2Oferta" & vbCrLf & _
"       , R." & tipLista & "DenumireGrup1Oferta = RT.DenumireGrup1Oferta" & vbCrLf & _
"       , R." & tipLista & "DenumireGrup2Oferta = RT.DenumireGrup2Oferta" & vbCrLf & _
"       , R." & tipLista & "DenumireAuto = RT.MijlocTransport" & vbCrLf & _
"       , R." & tipLista & "TipAuto = RT.TipFraht" & vbCrLf & _
"       , R." & tipLista & "DistantaAuto = RT.DistantaFraht" & vbCrLf & _
"       , R." & tipLista & "PretAuto = RT.PretFraht" & vbCrLf & _
"       , R." & tipLista & "MonedaPretAuto = RT.MonedaFraht" & vbCrLf & _
"       , R." & tipLista & "DataPretAuto = RT.DataFraht" & vbCrLf & _
"       , R." & tipLista & "VitezaAuto = RT.VitezaMedieFraht " & vbCrLf & _
"       , R." & tipLista & "ProprietateAuto = RT.ProprietateFraht " & vbCrLf & _
"       , R." & tipLista & "CapacitateAuto = RT.CapacitateFraht " & vbCrLf & _
"       , R.IndiceTotalOferta = RT.ICTP " & vbCrLf & _
"       , R.IndiceCAENOferta = RT.ICPCAEN" & IIf(_tipLista = enum_TipEditor.Oferta, "" & vbCrLf & _
"       , R.IndiceTotalDecont = RT.ICTPDecontare" & vbCrLf & _
"       , R.IndiceCAENDecont = RT.ICPCAENDecontare" & vbCrLf & _
"       , R.DecontareAlteCheltuieli = RT.AlteCheltuieli " & vbCrLf & _
"       , R.DecontareMonedaAlteCheltuieli = RT.MonedaAlteCheltuieli " & vbCrLf & _
"       , R.DecontareConsumCarburant = RT.ConsumCarburant " & vbCrLf & _
"       , R.DecontarePretcarburant = RT.Pretcarburant " & vbCrLf & _
"       , R.DecontareMonedaCarburant = RT.MonedaCarburant " & vbCrLf & _
"       , R.DecontarePretManopera = RT.PretManopera " & vbCrLf & _
"       , R.DecontareMonedaPretManopera = RT.MonedaPretManopera " & vbCrLf & _
"       , R.DecontareStringCalcul = RT.StringCalculDecontare " & vbCrLf & _
"       , R.DecontarePret = RT.PretUnitarDecontare " & vbCrLf & _
"       , R.DecontareMoneda = RT.MonedaDecontare" & vbCrLf & _
"       , R.DecontareDataPret = RT.DataDecontare " & vbCrLf & _
"       , R.DecontareDenumirePartener = RT.FurnizorDecontare " & vbCrLf & _
"       , R.DecontarecodPartener = RT.codPartenerDecontare " & vbCrLf & _
"       , R.DecontareDataSetarePret = RT.DataSetarePretDecontare" & vbCrLf & _
"	    , R.DecontarecodGrup1Oferta = RT.codGrup1OfertaDecontare" & vbCrLf & _
"	    , R.DecontareDenumireGrup1Oferta = RT.DenumireGrup1OfertaDecontare" & vbCrLf & _
"	    , R.DecontarecodGrup2Oferta = RT.codGrup2OfertaDecontare" & vbCrLf & _
"	    , R.DecontareDenumireGrup2Oferta = RT.DenumireGrup2OfertaDecontare" & vbCrLf & _
"       , R.DecontareDenumireOferta = RT.DenumireOfertaDecontare" & vbCrLf & _
"	    , R.DecontareSimbolOferta = RT.SimbolOfertaDecontare" & vbCrLf & _
"	    , R.DecontareSursaPret = RT.SursaPretDecontare" & vbCrLf & _
"	    , R.DecontareIndexPretReferinta = RT.IndexPretReferintaDecontare" & vbCrLf & _
"	    , R.DecontarecodPretSursa = RT.codPretSursaDecontare" & vbCrLf & _
"	    , R.DecontareUMOferta = RT.UMOfertaDecontare" & vbCrLf & _
"       , R.DecontarePretAuto = RT.PretFrahtDecontare" & vbCrLf & _
"       , R.DecontareMonedaPretAuto = RT.MonedaFrahtDecontare" & vbCrLf & _
"       , R.DecontareDataPretAuto = RT.DataFrahtDecontare", "").ToString & vbCrLf & _
"       , R.IndexPretReferinta = RT.IndexPretReferinta " & vbCrLf & _
"       , R.codPretSursa = RT.codPretSursa " & vbCrLf & _
"       , R.CantitateBeneficiar = RT.CantitateBeneficiar " & vbCrLf & _
"       , R.DenumireTransport = RT.DenumireTransport " & vbCrLf & _
"       , R.codGrupaMateriale = RT.codGrupaMateriale " & vbCrLf & _
"       , R.DenumireGrupaMateriale = RT.DenumireGrupaMateriale " & vbCrLf & _
"       , R." & tipLista & "AlteCheltuieli = RT.AlteCheltuieli " & vbCrLf & _
"       , R." & tipLista & "MonedaAlteCheltuieli = RT.MonedaAlteCheltuieli " & vbCrLf & _
"       , R." & tipLista & "ConsumCarburant = RT.ConsumCarburant " & vbCrLf & _
"       , R." & tipLista & "Pretcarburant = RT.Pretcarburant " & vbCrLf & _
"       , R." & tipLista & "MonedaCarburant = RT.MonedaCarburant " & vbCrLf & _
"       , R." & tipLista & "PretManopera = RT.PretManopera " & vbCrLf & _
"       , R." & tipLista & "MonedaPretManopera = RT.MonedaPretManopera " & vbCrLf & _
"       , R." & tipLista & "StringCalcul = RT.StringCalcul " & vbCrLf & _
"   FROM Resursa" & IIf(_tipLista = enum_TipEditor.Oferta, "Decont", "").ToString & " R       INNER JOIN " & denumTabelTMPBP & " RT" & vbCrLf & _
"            ON R.codResursa = RT.codResursa" & vbCrLf & _
"           AND R.codDeviz   = RT.codDeviz " & IIf(_tipLista = enum_TipEditor.Oferta, vbCrLf & _
"           AND R.codDecont  = RT.codDecont ", "").ToString & vbCrLf & _
"   WHERE R.codDeviz = " & valCodDeviz & vbCrLf & _
"           AND RT.codDeviz = " & valCodDeviz & vbCrLf & _
"           AND StergereResursa = 0 AND RT.Tip=" & tip.ToString & " AND R.Tip=" & tip.ToString
                    myCommand.CommandTimeout = 480
                    myCommand.ExecuteNonQuery()
                Next

                Dim denumTabelResursa As String = "Resursa" : Dim denumTabelLinkGrupResursa As String = "GrupResursa"
                Dim denumTabelLinkGrupResursaResursa As String = "Link_GrupResursa_Resursa"
                ' Oferta mode switches all three table names to their Decont counterparts for the
                ' group-caption refresh below. Otherwise Resursa, GrupResursa and
                ' Link_GrupResursa_Resursa are used.
                If _tipLista = enum_TipEditor.Oferta Then denumTabelResursa = "ResursaDecont" : denumTabelLinkGrupResursa = "GrupResursaDecont" : denumTabelLinkGrupResursaResursa = "Link_GrupResursaDecont_ResursaDecont"
                ' For each Tip, copies Simbol, Denumire, DenumireAlternativa and UM from each
                ' linked resource onto its group row, using the scratch table xxxResurseDirecte.
                For tip As Integer = start To oFin
                    Try
                        ' xxxResurseDirecte has a fixed name, so any leftover copy is dropped
                        ' first. The empty Catch lets the DROP fail silently when the table does
                        ' not exist.
                        myCommand.CommandText = "DROP TABLE xxxResurseDirecte"
                        myCommand.ExecuteNonQuery()
                    Catch ex As Exception
                    End Try
                    ' Collects the link position (codDeviz, codDecont in Oferta mode,
                    ' PozitieInDeviz, codGrupResursa) together with the resource's text fields.
                    ' Only resources of this Tip that appear in the working table are included.
                    myCommand.CommandText = _
"       SELECT R.Simbol, R.Denumire, R.DenumireAlternativa, R.UM," & vbCrLf & _
"              L_GR_R.codDeviz, " & IIf(_tipLista = enum_TipEditor.Oferta, "L_GR_R.codDecont,", "").ToString & " L_GR_R.PozitieInDeviz, L_GR_R.codGrupResursa " & vbCrLf & _
"       INTO xxxResurseDirecte " & vbCrLf & _
"       FROM  " & denumTabelLinkGrupResursaResursa & " AS L_GR_R" & vbCrLf & _
"       INNER JOIN " & denumTabelResursa & " AS R" & vbCrLf & _
"            ON L_GR_R.codDeviz   = R.codDeviz " & vbCrLf & _
            IIf(_tipLista = enum_TipEditor.Oferta, "           AND L_GR_R.codDecont  = R.codDecont " & vbCrLf, "").ToString & _
"           AND L_GR_R.codResursa = R.codResursa" & vbCrLf & _
"	    INNER JOIN " & denumTabelTMPBP & " AS RT" & vbCrLf & _
"            ON R.codResursa = RT.codResursa" & vbCrLf & _
"           AND R.codDeviz   = RT.codDeviz " & IIf(_tipLista = enum_TipEditor.Oferta, vbCrLf & _
"           AND R.codDecont  = RT.codDecont ", "").ToString & vbCrLf & _
"   WHERE   R.codDeviz = " & valCodDeviz & vbCrLf & _
"           AND RT.codDeviz = " & valCodDeviz & vbCrLf & _
"           AND R.Tip = " & tip.ToString & vbCrLf & _
"           AND RT.Tip = " & tip.ToString
                    myCommand.CommandTimeout = 480
                    myCommand.ExecuteNonQuery()
                    ' Overwrites each group row matched by deviz, decont (Oferta mode), position
                    ' and group code. Only group rows with Tip 'D' are changed; all others keep
                    ' their captions.
                    myCommand.CommandText = _
"	UPDATE GR" & vbCrLf & _
"	SET   GR.Simbol=xRD.Simbol" & vbCrLf & _
"		, GR.Denumire=xRD.Denumire" & vbCrLf & _
"		, GR.DenumireAlternativa=xRD.DenumireAlternativa" & vbCrLf & _
"		, GR.UM=xRD.UM" & vbCrLf & _
"	FROM " & denumTabelLinkGrupResursa & " AS GR" & vbCrLf & _
"       INNER JOIN xxxResurseDirecte AS xRD" & vbCrLf & _
"            ON GR.codDeviz       = xRD.codDeviz " & vbCrLf & _
            IIf(_tipLista = enum_TipEditor.Oferta, "           AND GR.codDecont      = xRD.codDecont " & vbCrLf, "").ToString & _
"           AND GR.PozitieInDeviz = xRD.PozitieInDeviz" & vbCrLf & _
"           AND GR.codGrupResursa = xRD.codGrupResursa" & vbCrLf & _
"   WHERE     GR.codDeviz = " & valCodDeviz & vbCrLf & _
"           AND xRD.codDeviz = " & valCodDeviz & vbCrLf & _
"           AND (GR.Tip = 'D')"
                    myCommand.CommandTimeout = 480
                    myCommand.ExecuteNonQuery()

                    Try
                        ' Dropped again so the next Tip's SELECT INTO can recreate the table.
                        myCommand.CommandText = "DROP TABLE xxxResurseDirecte"
                        myCommand.ExecuteNonQuery()
                    Catch ex As Exception
                    End Try
                Next

                ' In Situatie mode a row is deleted when its ProvenientaResursa equals the member
                ' name given by enumLista_TipuriPret.Piata.ToString; StergereResursa is not
                ' consulted there. Both branches delete from Resursa, even in Oferta mode.
                If _tipLista = enum_TipEditor.Situatie Then
                    myCommand.CommandText = _
"   DELETE FROM Resursa" & vbCrLf & _
"   FROM Resursa INNER JOIN " & denumTabelTMPBP & " AS ResursaTMP" & vbCrLf & _
"        ON Resursa.codDeviz = ResursaTMP.codDeviz " & vbCrLf & _
"       AND Resursa.codResursa = ResursaTMP.codResursa" & vbCrLf & _
"   WHERE Resursa.codDeviz = " & valCodDeviz & vbCrLf & _
"       AND (ResursaTMP.ProvenientaResursa = '" & enumLista_TipuriPret.Piata.ToString & "')"
                    myCommand.CommandTimeout = 480
                    myCommand.ExecuteNonQuery()
                Else
                    ' In every other mode, the StergereResursa = 1 flag in the working table
                    ' decides which Resursa rows are removed.
                    myCommand.CommandText = _
"   DELETE FROM Resursa" & vbCrLf & _
"   FROM Resursa INNER JOIN " & denumTabelTMPBP & " AS ResursaTMP " & vbCrLf & _
"        ON Resursa.codDeviz = ResursaTMP.codDeviz " & vbCrLf & _
"       AND Resursa.codResursa = ResursaTMP.codResursa" & vbCrLf & _
"   WHERE Resursa.codDeviz = " & valCodDeviz & vbCrLf & _
"           AND ResursaTMP.codDeviz = " & valCodDeviz & vbCrLf & _
"           AND (ResursaTMP.StergereResursa = 1)"
                    myCommand.CommandTimeout = 480
                    myCommand.ExecuteNonQuery()
                End If

                'Se adauga in oferte exact acelasi material ce se afla pe deviz si este de tipul material cu pret nou
                da.SelectCommand = myCommand
                'se adauga in oferta ce exista in deviz si nu exista in oferta
                myCommand.CommandText = _
"   SELECT * " & vbCrLf & _
"   FROM " & denumTabelTMPBP & " " & vbCrLf & _
"   WHERE codDeviz = " & valCodDeviz & vbCrLf & _
"       AND Tip=1 " & vbCrLf & _
"       AND UM <>'%' " & vbCrLf & _
"       AND OfertaNoua = 1 " & vbCrLf & _
"       AND codSursa<>" & _valoareCodSursa_ResursaStearsa
                ' Selects Tip 1 rows flagged OfertaNoua, excluding UM '%' and any codSursa equal
                ' to _valoareCodSursa_ResursaStearsa; each one becomes a call to
                ' addOfertaMaterialListaResurse. The adapter still shares myCommand, so this Fill
                ' runs the text just assigned.
                Dim dtMateriale As New DataTable : da.Fill(dtMateriale)
                For Each rMat As DataRow In dtMateriale.Rows
                    ' CommandType switches to StoredProcedure for the loop, and Parameters.Clear
                    ' drops the previous row's values, so each call sees only its own parameters.
                    myCommand.CommandType = CommandType.StoredProcedure
                    myCommand.CommandText = "addOfertaMaterialListaResurse"
                    myCommand.CommandType = CommandType.StoredProcedure
                    myCommand.Parameters.Clear()
                    ' A codPartener of -1 triggers the new-partner path. A fresh code is drawn
                    ' from clsGetCod and sent with the partner name, Judet, Atribute "F" and
                    ' @partenerExistent 0. Otherwise only the existing code is sent, with
                    ' @partenerExistent 1.
                    If CLng(rMat("codPartener")) <> -1 Then
                        myCommand.Parameters.Add("@partenerExistent", SqlDbType.Bit).Value = 1
                        myCommand.Parameters.Add("@CodPartener", SqlDbType.BigInt).Value = CLng(rMat("codPartener"))
                    Else
                        myCommand.Parameters.Add("@partenerExistent", SqlDbType.Bit).Value = 0
                        myCommand.Parameters.Add("@CodPartener", SqlDbType.BigInt).Value = New clsGetCod("Parteneri", "codPartener", myCommand).getCod
                        myCommand.Parameters.AddWithValue("@DenumirePartener", rMat("DenumirePartener").ToString)
                        myCommand.Parameters.AddWithValue("@Atribute", "F")
                        myCommand.Parameters.AddWithValue("@Judet", rMat("Judet").ToString)
                    End If
                    ' Fresh codes for the material offer and its price are drawn from clsGetCod
                    ' for each row. The CLng, CDec and CDate conversions go through ToString, so a
                    ' DBNull or malformed cell throws and the whole save rolls back.
                    myCommand.Parameters.Add("@CodMaterialOferta", SqlDbType.BigInt).Value = New clsGetCod("MaterialOferta", "codMaterialOferta", myCommand).getCod
                    myCommand.Parameters.AddWithValue("@CodCAEN", CLng(rMat("codGrup1Oferta").ToString))
                    myCommand.Parameters.AddWithValue("@CodCPSA", CLng(rMat("codGrup2Oferta").ToString))
                    myCommand.Parameters.AddWithValue("@DenumireOferta", rMat("DenumireOferta").ToString)
                    myCommand.Parameters.AddWithValue("@UM", rMat("UMOferta").ToString)
                    myCommand.Parameters.AddWithValue("@CodEx", rMat("SimbolOferta").ToString)
                    myCommand.Parameters.Add("@CodPretMaterialOferta", SqlDbType.BigInt).Value = New clsGetCod("PretMaterialOferta", "codPretMaterialOferta", myConn).getCod
                    myCommand.Parameters.AddWithValue("@Pret", CDec(rMat("Pret").ToString))
                    myCommand.Parameters.AddWithValue("@Moneda", rMat("Moneda").ToString)
                    myCommand.Parameters.AddWithValue("@DataPret", CDate(rMat("DataPret").ToString))
                    myCommand.Parameters.AddWithValue("@codMaterial", CLng(rMat("codSursa").ToString))
                    myCommand.Parameters.AddWithValue("@Raport", CDec(rMat("Raport").ToString))
                    myCommand.ExecuteNonQuery()
                Next
                ' Resetting to Text is required before the next Fill; left as StoredProcedure, the
                ' SELECT text would be sent as a procedure name.
                myCommand.CommandType = CommandType.Text

                'SA ADAUGI IN TABELUL PRETMANOPERA MANOPERELE CU PRET NOU
                Dim dtManopera As New DataTable
                ' Tip 2 rows flagged PretManoperaNou, again excluding codSursa equal to
                ' _valoareCodSursa_ResursaStearsa, each get a price through addPretManopera. The
                ' call uses a clsGetCod code and the row's Data, PretUnitar and Moneda.
                myCommand.CommandText = _
"   SELECT * " & vbCrLf & _
"   FROM " & denumTabelTMPBP & " " & vbCrLf & _
"   WHERE codDeviz=" & valCodDeviz & vbCrLf & _
"       AND Tip = 2 " & vbCrLf & _
"       AND PretManoperaNou = 1 " & vbCrLf & _
"       AND codSursa <> " & _valoareCodSursa_ResursaStearsa
                da.Fill(dtManopera)
                For Each rManopera As DataRow In dtManopera.Rows
                    myCommand.CommandType = CommandType.StoredProcedure
                    myCommand.Parameters.Clear()
                    myCommand.CommandText = "addPretManopera"
                    myCommand.Parameters.AddWithValue("@codManopera", CLng(rManopera("codSursa").ToString))
                    myCommand.Parameters.AddWithValue("@codPretManopera", New clsGetCod("PretManopera", "codPretManopera", myCommand).getCod)
                    myCommand.Parameters.AddWithValue("@Data", CDate(rManopera("Data").ToString))
                    myCommand.Parameters.AddWithValue("@Pret", CDec(rManopera("PretUnitar").ToString))
                    myCommand.Parameters.AddWithValue("@Moneda", rManopera("Moneda").ToString)
                    myCommand.ExecuteNonQuery()
                Next
                myCommand.CommandType = CommandType.Text

                'SA ADAUGI IN TABELUL PRETUTILAJ UTILAJELE CU PRET NOU
                myCommand.CommandText = _
"   SELECT * " & vbCrLf & _
"   FROM " & denumTabelTMPBP & " " & vbCrLf & _
"   WHERE codDeviz=" & valCodDeviz & vbCrLf & _
"       AND Tip = 3 " & vbCrLf & _
"       AND PretUtilajNou = 1 " & vbCrLf & _
"       AND codSursa <> " & _valoareCodSursa_ResursaStearsa
                ' Tip 3 rows flagged PretUtilajNou go through addPretUtilaj the same way, but read
                ' DataPret and Pret instead of Data and PretUnitar.
                Dim dtUtilaje As New DataTable : da.Fill(dtUtilaje)
                For Each rUtilaj As DataRow In dtUtilaje.Rows
                    myCommand.CommandType = CommandType.StoredProcedure
                    myCommand.Parameters.Clear()
                    myCommand.CommandText = "addPretUtilaj"
                    myCommand.Parameters.AddWithValue("@codUtilaj", CLng(rUtilaj("codSursa").ToString))
                    myCommand.Parameters.AddWithValue("@codPretUtilaj", New clsGetCod("PretUtilaj", "PretUtilaj", myCommand).getCod)
                    myCommand.Parameters.AddWithValue("@Data", CDate(rUtilaj("DataPret").ToString))
                    myCommand.Parameters.AddWithValue("@Pret", CDec(rUtilaj("Pret").ToString))
                    myCommand.Parameters.AddWithValue("@Moneda", rUtilaj("Moneda").ToString)
                    myCommand.ExecuteNonQuery()
                Next
                ' The same reset is needed before the text DROP below.
                myCommand.CommandType = CommandType.Text
                ' Drops the working table only if it exists as a user table (type 'U'). This ends
                ' the pass, and the next code's SELECT INTO depends on it.
                myCommand.CommandText = _
"IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[" & denumTabelTMPBP & "]') AND type in (N'U'))" & vbCrLf & _
"DROP TABLE [dbo].[" & denumTabelTMPBP & "]"
                myCommand.ExecuteNonQuery()
            Next

            'stergerea din ResursaTMP atunci cand salvarea se face automat si se intrerupe () este pentru a stii ca s-a ajuns
            'la final programatic
            If stergereTabelTemporar Then
                ' Uses the same existence check for _denumTabelResursaTMP. The drop is inside the
                ' transaction, so a failure before the commit restores the table as well.
                myCommand.CommandText = _
"IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[" & _denumTabelResursaTMP & "]') AND type in (N'U'))" & vbCrLf & _
"DROP TABLE [dbo].[" & _denumTabelResursaTMP & "]"
                myCommand.ExecuteNonQuery()
            End If
            ' Runs once, after every code has been drawn from clsGetCod for all deviz codes, and
            ' before the transaction is committed or handed on.
            clsGetCod.SalvareCod()
            ' Without a background worker, ExecPostSalvare receives the still-open connection and
            ' transaction along with the code list and the flag. With a worker, the transaction is
            ' committed here.
            If bgw Is Nothing Then ExecPostSalvare(myConn, myTrans, codDeviz, stergereTabelTemporar) Else myTrans.Commit()
        Finally
            ' Rollback runs on every exit. After a commit it throws, and the empty Catch hides
            ' that. After an exception it undoes every statement for every code, since they all
            ' share myTrans, and the exception then continues to the caller once the connection is
            ' closed.
            Try
                myTrans.Rollback()
            Catch
            End Try
            myConn.Close()
        End Try

        Dim t2 As DateTime = Now
        Dim deltat As TimeSpan = t2.Subtract(t1)
        ' The final report, step 3 with value 0, is sent only after a successful save, because a
        ' failure leaves the method through Finally.
        RaporteazaProgresSalvare(bgw, 3, 0)
        Return stergereTabelTemporar

    End Function
End Class
