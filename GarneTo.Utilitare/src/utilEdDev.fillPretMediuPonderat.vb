' Merges duplicate resources of chosen estimates in a working resource table so that each group of
' duplicates ends up with one set of attributes and one price. UnificareResurseDeviz builds SQL
' fragments from the grouping mode and the pricing rule. It calls getInnerJoinDeviz to limit every
' statement to the requested estimates through a numbered code table, snapshots one winning row
' per group into xxxResursaValabila, and then copies that row's columns onto the other rows of the
' group. The three fillPretMediuPonderat routines each build a summary table of quantity and value
' per merged resource for one resource Tip (1, 2 or 3). All fragments are written against the
' placeholder alias ALIASRESURSA, and Replace swaps in the real alias where each fragment is used.
Imports System.Data.SqlClient

Imports ADODB
Imports ADOX

Imports SpreadsheetGear
Imports SpreadsheetGear.Advanced.Cells

Partial Public Class utilEdDev

    ''' <summary>
    ''' denumireResursaTmp is concatenated into the SQL as a table name and must have every column
    ''' named in the queries below, including Tip, Cantitate, DuplicatResursa and codResursaNou.
    ''' With tipUniformizarePreturi equal to Nu, nothing runs and no message is shown. Otherwise the
    ''' steps run in this order: drop any old snapshot, optionally average prices, snapshot the
    ''' winners, copy the winners onto duplicates, then drop the temporary tables.
    ''' </summary>
    Public Shared Sub UnificareResurseDeviz(ByVal coduriDevize As String, ByVal denumireResursaTmp As String, ByVal tipUniformizarePreturi As frmTipUniformizare.enum_TipUniformizare _
                                                    , ByVal tipComasareResurse As frmTipUniformizare.enum_TipComasareResurse)
        Dim coloanaSelectComasare As String
        Dim query As String

        Dim ColoanaGroup As String
        Dim queryExecute As Integer
        Dim conditieJoin As String
        Dim conditieJoinInterogareComasare As String
        Dim coloanaComasare As String
        Dim coloanaComasareTipUniformizarePreturi As String
        Dim conditieCoduriGrupePreturiMediiPonderate As String
        Dim conditieJoinTipUniformizarePreturi As String
        Dim queryUpdate As String
        Dim queryFiltruGrupe As String
        Dim innerJoin As String
        Dim numeTabelTmpCoduri As String

        If tipUniformizarePreturi <> frmTipUniformizare.enum_TipUniformizare.Nu Then
            Dim connection As SqlConnection

            coloanaComasare = ""
            coloanaSelectComasare = ""
            conditieCoduriGrupePreturiMediiPonderate = ""
            conditieJoinInterogareComasare = ""
            ColoanaGroup = ""
            conditieJoin = ""

            ' Every key includes codDeviz, so rows are merged only within one estimate, never
            ' across estimates. SimbolDenumireUM keeps different DenumireAlternativa values in
            ' separate groups. SimbolUM groups across names, takes MAX of the name and later
            ' copies that name onto the duplicates. Any other enum value leaves every fragment
            ' empty, and the SQL built below then has no select or group columns.
            Select Case tipComasareResurse
                Case frmTipUniformizare.enum_TipComasareResurse.SimbolDenumireUM

                    ' MIN(codResursaNou) gives a group a single target code. If a group's rows
                    ' carry 7, 3 and 9, the group gets 3, and the later update touches only the
                    ' rows whose code differs from 3.
                    coloanaSelectComasare = "ALIASRESURSA.Cod, ALIASRESURSA.DenumireAlternativa, ALIASRESURSA.UM, ALIASRESURSA.codDeviz, MIN(ALIASRESURSA.codResursaNou) As codResursaNou"
                    coloanaComasare = "ALIASRESURSA.Cod, ALIASRESURSA.DenumireAlternativa, ALIASRESURSA.UM, ALIASRESURSA.codDeviz"
                    conditieCoduriGrupePreturiMediiPonderate = " p_stanga.Cod = p_dreapta.Cod AND " & _
                                                 " p_stanga.DenumireAlternativa = p_dreapta.DenumireAlternativa AND " & _
                                                 " p_stanga.UM = p_dreapta.UM AND " & _
                                                 " p_stanga.codDeviz = p_dreapta.codDeviz "

                    ColoanaGroup = "ALIASRESURSA.Cod, MAX(ALIASRESURSA.DenumireAlternativa) As DenumireAlternativa, ALIASRESURSA.UM"
                    conditieJoinInterogareComasare = "ALIASRESURSA.Cod, ALIASRESURSA.UM"
                    conditieJoin = " p_stanga.Cod = p_dreapta.Cod AND " & _
                                    " p_stanga.UM = p_dreapta.UM "
                Case frmTipUniformizare.enum_TipComasareResurse.SimbolUM
                    coloanaSelectComasare = "ALIASRESURSA.Cod, MAX(ALIASRESURSA.DenumireAlternativa) As DenumireAlternativa, ALIASRESURSA.UM, ALIASRESURSA.codDeviz, MIN(ALIASRESURSA.codResursaNou) As codResursaNou"
                    coloanaComasare = "ALIASRESURSA.Cod, ALIASRESURSA.UM, ALIASRESURSA.codDeviz"
                    conditieCoduriGrupePreturiMediiPonderate = " p_stanga.Cod = p_dreapta.Cod AND " & _
                                                 " p_stanga.UM = p_dreapta.UM AND " & _
                                                 " p_stanga.codDeviz = p_dreapta.codDeviz "
                    ColoanaGroup = "ALIASRESURSA.Cod, MAX(ALIASRESURSA.DenumireAlternativa) As DenumireAlternativa, ALIASRESURSA.UM"
                    conditieJoinInterogareComasare = "ALIASRESURSA.Cod, ALIASRESURSA.UM"
                    conditieJoin = " p_stanga.Cod = p_dreapta.Cod AND " & _
                                    " p_stanga.UM = p_dreapta.UM "
            End Select

            ' The chosen rule fixes which row of a group wins. PretActual and PretMediuPonderat
            ' take the row with the latest Data. PretMaxim and PretMinim take the row whose
            ' PretUnitar equals the group's extreme. If two rows tie on that value, both enter the
            ' snapshot.
            Select Case tipUniformizarePreturi
                Case frmTipUniformizare.enum_TipUniformizare.PretActual
                    coloanaComasareTipUniformizarePreturi = "MAX(Data) AS DataRecenta"
                    conditieJoinTipUniformizarePreturi = "ResurseCorecte.Data = qGrupe.DataRecenta "
                Case frmTipUniformizare.enum_TipUniformizare.PretMaxim
                    coloanaComasareTipUniformizarePreturi = "MAX(PretUnitar) AS PretUnitar"
                    conditieJoinTipUniformizarePreturi = "ResurseCorecte.PretUnitar = qGrupe.PretUnitar "
                Case frmTipUniformizare.enum_TipUniformizare.PretMinim
                    coloanaComasareTipUniformizarePreturi = "MIN(PretUnitar) AS PretUnitar"
                    conditieJoinTipUniformizarePreturi = "ResurseCorecte.PretUnitar = qGrupe.PretUnitar "
                Case frmTipUniformizare.enum_TipUniformizare.PretMediuPonderat
                    coloanaComasareTipUniformizarePreturi = "MAX(Data) AS DataRecenta"
                    conditieJoinTipUniformizarePreturi = "ResurseCorecte.Data = qGrupe.DataRecenta "
                Case Else
                    Throw New NotImplementedException("Caz necunoscut si neimplementat: " & tipUniformizarePreturi.ToString)
            End Select


            numeTabelTmpCoduri = ""

            ' numeTabelTmpCoduri receives the name of the table that getInnerJoinDeviz creates.
            ' The Finally block below drops that table, so it must be set before the Try starts.
            innerJoin = getInnerJoinDeviz(coduriDevize, numeTabelTmpCoduri)

            connection = New SqlConnection(utilDB.dataBaseConnectionString(utilDB.denumireBazaDate, 200))

            ' SELECT INTO fails when the target table already exists, so an xxxResursaValabila
            ' left over from an earlier run is dropped first. The error raised when the table is
            ' absent is ignored.
            Try
                queryExecute = utilDB.executeNonQuery("DROP TABLE xxxResursaValabila", connection)
            Catch ex As Exception

            End Try


            ' For each group key plus Tip, this returns the group's MIN codResursaNou and the
            ' aggregate that picks the winner, either the latest date or the extreme price. It is
            ' used only as the derived table qGrupe below.
            query = "SELECT   " & Replace(coloanaSelectComasare, "ALIASRESURSA", "Resursa_1") & _
                                ", Resursa_1.Tip, " & _
                                coloanaComasareTipUniformizarePreturi & vbCrLf & _
                              "                              FROM     " & denumireResursaTmp & " AS Resursa_1" & vbCrLf & _
                              "                                       " & Replace(innerJoin, "ALIASRESURSA", "Resursa_1") & vbCrLf & _
                              "                              GROUP BY " & Replace(coloanaComasare, "ALIASRESURSA", "Resursa_1") & ", Resursa_1.Tip"



            ' Full rows are joined back to their group so that every column of the winning row
            ' lands in xxxResursaValabila. The key columns (codDeviz, codResursaNou, Cod, UM,
            ' DenumireAlternativa) are read from qGrupe, so the snapshot carries the group's
            ' values, not the row's own. For PretMediuPonderat the winner condition is left out,
            ' so every row of the group joins and is copied.
            queryFiltruGrupe = " SELECT " & _
                        "             ResurseCorecte.AlteCheltuieli, ResurseCorecte.CantitateBeneficiar, ResurseCorecte.CapacitateFraht, qGrupe.codDeviz, ResurseCorecte.codGrup1, " & vbCrLf & _
                        "                       ResurseCorecte.codGrup1Oferta, ResurseCorecte.codGrup2, ResurseCorecte.codGrup2Oferta, ResurseCorecte.codPartener, ResurseCorecte.codPretSursa, " & vbCrLf & _
                        "           qGrupe.codResursaNou, ResurseCorecte.codResursa, ResurseCorecte.codSursa, ResurseCorecte.ConsumCarburant, ResurseCorecte.Data, ResurseCorecte.DataFraht, " & vbCrLf & _
                        "                       ResurseCorecte.DataSetarePret, ResurseCorecte.Denumire, qGrupe.DenumireAlternativa, ResurseCorecte.MijlocTransport, ResurseCorecte.DenumireGrup1, " & vbCrLf & _
                        "                       ResurseCorecte.DenumireGrup1Oferta, ResurseCorecte.DenumireGrup2, ResurseCorecte.DenumireGrup2Oferta, ResurseCorecte.DenumireOferta, " & vbCrLf & _
                        "                       ResurseCorecte.Furnizor, ResurseCorecte.DistantaFraht, ResurseCorecte.GreutateUnitar, ResurseCorecte.IndexPretReferinta, ResurseCorecte.ICPCAEN, " & vbCrLf & _
                        "                       ResurseCorecte.ICTP, ResurseCorecte.Moneda, ResurseCorecte.MonedaAlteCheltuieli, ResurseCorecte.MonedaCarburant, " & vbCrLf & _
                        "                       ResurseCorecte.MonedaFraht, ResurseCorecte.MonedaPretManopera, ResurseCorecte.NotaSubsol, ResurseCorecte.PretUnitar, ResurseCorecte.Pret449, " & vbCrLf & _
                        "                       ResurseCorecte.PretFraht, ResurseCorecte.PretCarburant, ResurseCorecte.PretManopera, ResurseCorecte.ProprietateFraht, ResurseCorecte.Semnificativ, " & vbCrLf & _
                        "                       qGrupe.Cod, ResurseCorecte.SimbolOferta, ResurseCorecte.StringCalcul, ResurseCorecte.SursaPret, ResurseCorecte.Tip, ResurseCorecte.TipFraht, " & vbCrLf & _
                        "                       ResurseCorecte.TipUtilaj, qGrupe.UM, ResurseCorecte.UMOferta, ResurseCorecte.VitezaMedieFraht, ResurseCorecte.codBazaPret" & vbCrLf & _
                        " INTO xxxResursaValabila" & vbCrLf & _
                        " FROM    " & denumireResursaTmp & " AS ResurseCorecte INNER JOIN " & vbCrLf & _
                        "                       (" & query & ") AS qGrupe ON ResurseCorecte.Tip = qGrupe.Tip AND " & vbCrLf & _
                        "                  " & Replace(conditieCoduriGrupePreturiMediiPonderate, "p_stanga", "ResurseCorecte").Replace("p_dreapta", "qGrupe") & IIf(tipUniformizarePreturi = frmTipUniformizare.enum_TipUniformizare.PretMediuPonderat, "", " AND " & conditieJoinTipUniformizarePreturi).ToString & vbCrLf & _
                        "                  " & Replace(innerJoin, "ALIASRESURSA", "ResurseCorecte")


            ' The Try/Finally makes sure the numbered code table is dropped even when one of the
            ' statements fails. The exception still reaches the caller, so the success message is
            ' skipped.
            Try
            ' A weighted average has no winning row: each group's rows first take the group's
            ' price weighted by quantity (10 at 5 and 30 at 7 give 6.5), so the copy below keeps it.
            If tipUniformizarePreturi = frmTipUniformizare.enum_TipUniformizare.PretMediuPonderat Then
                ' This step writes into denumireResursaTmp before the snapshot is taken, so the
                ' snapshot already holds the averaged price. Groups whose total quantity is 0 are
                ' left out by HAVING, which avoids dividing by zero, and their prices stay as they
                ' were.
                queryExecute = utilDB.executeNonQuery("UPDATE " & denumireResursaTmp & " SET PretUnitar = qMedii.PretMediu" & vbCrLf & _
                        " FROM " & denumireResursaTmp & " INNER JOIN " & vbCrLf & _
                        "      (SELECT " & Replace(coloanaComasare, "ALIASRESURSA", "Resursa_1") & ", Resursa_1.Tip, SUM(Resursa_1.Cantitate * Resursa_1.PretUnitar) / SUM(Resursa_1.Cantitate) AS PretMediu" & vbCrLf & _
                        "       FROM " & denumireResursaTmp & " AS Resursa_1 " & Replace(innerJoin, "ALIASRESURSA", "Resursa_1") & vbCrLf & _
                        "       GROUP BY " & Replace(coloanaComasare, "ALIASRESURSA", "Resursa_1") & ", Resursa_1.Tip HAVING SUM(Resursa_1.Cantitate) <> 0) AS qMedii" & vbCrLf & _
                        "   ON " & denumireResursaTmp & ".Tip = qMedii.Tip AND " & Replace(conditieCoduriGrupePreturiMediiPonderate, "p_stanga", denumireResursaTmp).Replace("p_dreapta", "qMedii"), connection)
            End If
            ' The SELECT INTO creates xxxResursaValabila here. The table must not exist yet, which
            ' is why the drop at the start runs first.
            queryExecute = utilDB.executeNonQuery(queryFiltruGrupe, connection)


            ' Each row whose codResursaNou differs from its group's minimum receives the
            ' snapshot's columns, the minimum code and DuplicatResursa=1. Rows that already hold
            ' the minimum are not updated. Example: with PretMaxim, a group with code 3 at price 5
            ' and code 7 at price 9 sets the second row to code 3 and price 9, and the first row
            ' keeps price 5. When the snapshot has several rows for one group, SQL Server applies
            ' just one of them to each target row.
            queryUpdate = "UPDATE  " & denumireResursaTmp & " " & vbCrLf & _
                        "SET DuplicatResursa=1, codResursaNou = RS.codResursaNou, AlteCheltuieli = RS.AlteCheltuieli, CantitateBeneficiar = RS.CantitateBeneficiar, CapacitateFraht = RS.CapacitateFraht, codGrup1 = RS.codGrup1, " & vbCrLf & _
                         IIf(tipComasareResurse = frmTipUniformizare.enum_TipComasareResurse.SimbolUM, "DenumireAlternativa=RS.DenumireAlternativa, ", "").ToString & vbCrLf & _
                        "                      codGrup1Oferta = RS.codGrup1Oferta, codGrup2 = RS.codGrup2, codGrup2Oferta = RS.codGrup2Oferta, codPartener = RS.codPartener, " & vbCrLf & _
                        "                      codPretSursa = RS.codPretSursa, codSursa = RS.codSursa, ConsumCarburant = RS.ConsumCarburant, Data = RS.Data, DataFraht = RS.DataFraht, " & vbCrLf & _
                        "                      DataSetarePret = RS.DataSetarePret, Denumire = RS.Denumire, MijlocTransport = RS.MijlocTransport, DenumireGrup1 = RS.DenumireGrup1, " & vbCrLf & _
                        "                      DenumireGrup1Oferta = RS.DenumireGrup1Oferta, DenumireGrup2 = RS.DenumireGrup2, DenumireGrup2Oferta = RS.DenumireGrup2Oferta, " & vbCrLf & _
                        "                      DenumireOferta = RS.DenumireOferta, Furnizor = RS.Furnizor, DistantaFraht = RS.DistantaFraht, GreutateUnitar = RS.GreutateUnitar, " & vbCrLf & _
                        "                      IndexPretReferinta = RS.IndexPretReferinta, ICPCAEN = RS.ICPCAEN, ICTP = RS.ICTP, Moneda = RS.Moneda, " & vbCrLf & _
                        "                      MonedaAlteCheltuieli = RS.MonedaAlteCheltuieli, MonedaCarburant = RS.MonedaCarburant, MonedaFraht = RS.MonedaFraht, " & vbCrLf & _
                        "                      MonedaPretManopera = RS.MonedaPretManopera, NotaSubsol = RS.NotaSubsol, PretUnitar = RS.PretUnitar, Pret449 = RS.Pret449, PretFraht = RS.PretFraht, " & vbCrLf & _
                        "                      PretCarburant = RS.PretCarburant, PretManopera = RS.PretManopera, ProprietateFraht = RS.ProprietateFraht, Semnificativ = RS.Semnificativ, " & vbCrLf & _
                        "                      SimbolOferta = RS.SimbolOferta, StringCalcul = RS.StringCalcul, SursaPret = RS.SursaPret, TipFraht = RS.TipFraht, TipUtilaj = RS.TipUtilaj, UMOferta = RS.UMOferta, " & vbCrLf & _
                        "                      VitezaMedieFraht = RS.VitezaMedieFraht, codBazaPret = RS.codBazaPret" & vbCrLf & _
                        "FROM " & denumireResursaTmp & " " & vbCrLf & _
                        "                      INNER JOIN  xxxResursaValabila AS RS ON " & vbCrLf & _
                        "                      " & denumireResursaTmp & ".Tip = RS.Tip AND " & vbCrLf & _
                        "                      " & Replace(conditieCoduriGrupePreturiMediiPonderate, "p_stanga", denumireResursaTmp).Replace("p_dreapta", "RS") & " AND " & vbCrLf & _
                        "                      " & denumireResursaTmp & ".codResursaNou <> RS.codResursaNou " & vbCrLf & _
                        "                  " & Replace(innerJoin, "ALIASRESURSA", denumireResursaTmp)


            queryExecute = utilDB.executeNonQuery(queryUpdate, connection)
            Finally
                ' This drops the numbered code table on the same connection, whether or not the
                ' statements above succeeded.
                utilDB.executeNonQuery("DROP TABLE " & numeTabelTmpCoduri, connection)
            End Try

            ' The snapshot is only needed by the update above. A failure to drop it is ignored.
            Try
                queryExecute = utilDB.executeNonQuery("DROP TABLE xxxResursaValabila", connection)
            Catch ex As Exception

            End Try

            ' This message is reached only when every statement above succeeded.
            MsgBox("Unificare terminata cu succes")


        End If

    End Sub
    ''' <summary>
    ''' Probes the names xxxcodurideviz1, xxxcodurideviz2 and so on until it finds one with no
    ''' columns in information_schema, which means no such table exists, and then creates that table
    ''' with the requested codes that exist in Deviz. If tables 1 and 2 already exist, it creates
    ''' xxxcodurideviz3. The chosen name goes back through numeTabelTMPcoduri, and the caller must
    ''' drop the table. coduriDevize is placed inside IN(), so it must be a non-empty
    ''' comma-separated list. Both statements here run through utilDB's default connection, not the
    ''' caller's.
    ''' </summary>
    Public Shared Function getInnerJoinDeviz(ByVal coduriDevize As String, ByRef numeTabelTMPcoduri As String) As String
        Dim innerJoin As String

        Dim sqlQuery As String
        Dim i As Integer
        Dim continuaCautareTabelTmp As Boolean

        innerJoin = ""


        continuaCautareTabelTmp = True
        i = 0

        While continuaCautareTabelTmp
            i = i + 1
            sqlQuery = "SELECT Count(*) as N FROM information_schema.columns WHERE table_name='xxxcodurideviz" & i.ToString & "'"

            If utilDB.executeScalar(sqlQuery) = 0 Then
                Exit While
            End If
        End While
        numeTabelTMPcoduri = "xxxcodurideviz" & i.ToString

        sqlQuery = "SELECT codDeviz INTO " & numeTabelTMPcoduri & " FROM Deviz WHERE codDeviz IN (" & coduriDevize & ")"
        utilDB.executeNonQuery(sqlQuery)
        ' The fragment uses the fixed alias D and the placeholder ALIASRESURSA. The caller
        ' replaces ALIASRESURSA, and the surrounding query must not use D for anything else.
        innerJoin = " INNER JOIN " & numeTabelTMPcoduri & " D ON ALIASRESURSA.codDeviz=D.codDeviz "

        Return innerJoin
    End Function

#Region "Interogari comasari cu pret mediu ponderat"


    ''' <summary>
    ''' Builds xxxPretMediuPonderatMateriale from Tip 1 rows of the estimate body, leaving out rows
    ''' whose unit is '%'. An inner query adds up quantities per symbol and computed unit price. An
    ''' outer query then groups by the merge columns passed in and stores the total quantity and
    ''' total value, from which a weighted price can be derived.
    ''' </summary>
    Private Shared Sub fillPretMediuPonderatMaterial(ByVal coduriDeviz As String, ByVal coloanaSelectComasare As String, _
                                                     ByVal coloanaComasare As String, ByVal conditieJoinInterogareComasare As String)


        Dim sSQL As String
        Dim valoare As String
        Dim valoareCurent As String
        Dim cantitate As String
        Dim decontare As String
        Dim cmd As SqlCommand

        Dim conectie As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim tranzactie As SqlTransaction
        Dim areIdxDb1 As Boolean
        Dim areSporDB1 As Boolean
        Dim includeCheltuieliIndirecte As Boolean
        Dim bazaJoinSelect As String
        Dim tabelResursa As String
        Dim tabelDeviz As String
        Dim tabelRecapitulatie As String
        Dim tabelGrResursa As String
        Dim numeTabelSelectInnerJoinTotalPonderat As String


        ' With decontare empty, every IIf that tests its length picks the estimate columns (Pret
        ' and Moneda, not their Decontare forms) and adds no codDecont join.
        decontare = ""
        cantitate = "ISNULL(CD.Cantitate,0)"


        bazaJoinSelect = getSQLSCorpDeviz(coduriDeviz, decontare, "NULL", "")

        includeCheltuieliIndirecte = True
        areIdxDb1 = True
        areSporDB1 = False

        ' Unit price is Pret raised by IdxDB1 percent and, for any currency other than 'lei',
        ' divided by D.cursEuro, with a missing rate counted as 1. For a decimal IdxDB1 of 10 and
        ' Moneda 'lei', a Pret of 100 gives 110. When areIdxDb1 is False, the IIf yields "0" and
        ' the factor is 1.
        valoare = "(ISNULL(R." & IIf(decontare.Length > 0, "Decontare", "").ToString & _
                        "Pret, 0)*(1+" & _
                        IIf(areIdxDb1, "ISNULL(CD.IdxDB1,0)", 0).ToString & _
                        "/100)*(CASE WHEN R." & IIf(decontare.Length > 0, "Decontare", "").ToString & _
                        "Moneda='lei' THEN 1 ELSE 1/ISNULL(D.cursEuro, 1) END))"

        ' Because includeCheltuieliIndirecte is True, the quantity is raised by SporDB1 percent.
        ' For example, 20 units with a decimal SporDB1 of 5 gives 21.
        cantitate = "(ISNULL(" & cantitate & ",0))*(1+" & _
                        IIf(includeCheltuieliIndirecte, "ISNULL(" & _
                                IIf(decontare.Length = 0, "CD.SporDB1", "0").ToString & ",0)", 0).ToString & _
                            "/100)"


        tabelResursa = "Resursa"
        tabelDeviz = "Deviz"
        tabelRecapitulatie = "Recapitulatie"
        tabelGrResursa = "GrupResursa"

        valoareCurent = valoare
        numeTabelSelectInnerJoinTotalPonderat = "xxxPretMediuPonderatMateriale"

        ' The inner query merges rows that share a symbol, computed price and descriptive columns,
        ' summing quantity and keeping MAX codResursa. The outer query sums quantity and quantity
        ' times price per merge key. Inner rows with 10 units at 5 and 30 units at 7 give
        ' Cantitate 40 and Valoare 260, which is 6.5 per unit. The GROUP BY repeats the price
        ' expression so that it can appear in the SELECT.
        sSQL = "   SELECT MAX(RM.codResursa) As codResursa, " & _
                Replace(coloanaSelectComasare, "ALIASRESURSA", "RM") & _
                ",         SUM(RM.Cantitate) As Cantitate, SUM(RM.Cantitate*RM.PretUnitar) As Valoare" & vbCrLf & _
                "   INTO " & numeTabelSelectInnerJoinTotalPonderat & vbCrLf & _
                "   FROM " & vbCrLf & _
                "   ( " & vbCrLf & _
                "       SELECT MAX(R.codResursa) AS codResursa, R.Simbol As Cod, " & vbCrLf & _
                "           SUM(" & cantitate & ") AS Cantitate, " & vbCrLf & _
                "           " & valoareCurent & " AS PretUnitar, " & vbCrLf & _
                "           R.DenumireAlternativa , " & vbCrLf & _
                "           R.Greutate, " & vbCrLf & _
                "           R.UM , " & vbCrLf & _
                "           R.Moneda " & vbCrLf & _
                "       FROM (" & bazaJoinSelect & ") AS CD" & vbCrLf & _
                vbTab & "        INNER JOIN " & tabelResursa & " R" & vbCrLf & _
                vbTab & "             ON CD.Tip=R.Tip" & vbCrLf & _
                vbTab & "            AND CD.codResursa=R.codResursa " & vbCrLf & _
                vbTab & "            AND CD.codDeviz=R.codDeviz " & _
                IIf(decontare.Length > 0, vbCrLf & vbTab & "            AND CD.codDecont=R.codDecont ", "").ToString & vbCrLf & _
                "           INNER JOIN " & tabelDeviz & " D" & vbCrLf & _
                vbTab & "             ON R.codDeviz=D.codDeviz" & _
                IIf(decontare.Length > 0, vbCrLf & vbTab & "            AND R.codDecont=D.codDecont ", "").ToString & vbCrLf & _
                "       WHERE CD.Tip=1 AND R.UM<>'%'" & vbCrLf & _
                "       GROUP BY R.Simbol, " & vbCrLf & _
                "           " & valoare & ", " & vbCrLf & _
                "           R.codGrup1, " & vbCrLf & _
                "           R.codGrup2, " & vbCrLf & _
                "           R.DenumireAlternativa, " & vbCrLf & _
                "           R.DenumirePartener, " & vbCrLf & _
                "           R.DenumireOferta, " & vbCrLf & _
                "           R.Greutate, " & vbCrLf & _
                "           R.UM, " & vbCrLf & _
                "           R.Moneda " & vbCrLf & _
                "   ) As RM " & vbCrLf & _
                "   GROUP BY " & Replace(coloanaComasare, "ALIASRESURSA", "RM")

        ' SELECT INTO needs the target to be absent, so the old table is dropped first through the
        ' default connection, outside the transaction. The error raised when the table is missing
        ' is ignored.
        Try
            utilDB.executeNonQuery("DROP TABLE " & numeTabelSelectInnerJoinTotalPonderat)
        Catch
        End Try

        ' The single SELECT INTO runs inside a transaction. The Rollback in Finally runs on both
        ' paths, and after a successful Commit it throws and is absorbed. In effect, only a failed
        ' ExecuteNonQuery is rolled back.
        conectie.Open()
        tranzactie = conectie.BeginTransaction()
        cmd = New SqlCommand(sSQL, conectie, tranzactie)
        ' ConnectionTimeout is in seconds and comes from the connection string, so that same value
        ' also limits how long the command may run.
        cmd.CommandTimeout = conectie.ConnectionTimeout

        Try
            cmd.ExecuteNonQuery()
            tranzactie.Commit()
        Finally
            Try
                tranzactie.Rollback()
            Catch
                'asigura ca connection-ul va fi pus sub Close() chiar daca apare o eroare la rollback (de ex. daca conectia se pierde)
            End Try
            conectie.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Builds xxxPretMediuPonderatManopera the same way for Tip 2 rows, using IdxDB2 for the price
    ''' and SporDB2 for the quantity. No unit filter is applied. Inside the inner query, missing
    ''' group codes become 0, and the name is also projected as Termen.
    ''' </summary>
    Private Shared Sub fillPretMediuPonderatManopera(ByVal coduriDeviz As String, ByVal coloanaSelectComasare As String, _
    ByVal coloanaComasare As String, ByVal conditieJoinInterogareComasare As String)
        Dim cantitate As String
        Dim decontare As String
        Dim cmd As SqlCommand

        Dim conectie As New SqlConnection(utilDB.dataBaseConnectionString)


        'si calculeaza pretul mediu in lei pentru forta de munca.
        decontare = ""

        Dim bazaJoinSelect As String
        Dim areIdxDb2 As Boolean
        Dim areSporDB2 As Boolean

        Dim includeCheltuieliIndirecte As Boolean
        Dim valoare As String
        Dim valoareCurent As String

        bazaJoinSelect = getSQLSCorpDeviz(coduriDeviz, decontare, "NULL", "")
        areIdxDb2 = True
        areSporDB2 = True

        includeCheltuieliIndirecte = False


        cantitate = "ISNULL(CD.Cantitate,0)"

        Dim tabelResursa As String
        Dim tabelDeviz As String
        Dim tabelRecapitulatie As String

        tabelResursa = "Resursa"
        tabelDeviz = "Deviz"
        tabelRecapitulatie = "Recapitulatie"

        ' This is the same price formula as for materials, but with IdxDB2. For a decimal IdxDB2
        ' of 20 and Moneda 'lei', a Pret of 50 gives 60.
        valoare = "(ISNULL(R." & IIf(decontare.Length > 0, "Decontare", "").ToString & _
                        "Pret,0)*(1+" & _
                        IIf(areIdxDb2, "ISNULL(CD.IdxDB2,0)", 0).ToString & _
                        "/100)*(CASE WHEN R." & IIf(decontare.Length > 0, "Decontare", "").ToString & _
                        "Moneda='lei' THEN 1 ELSE 1/ISNULL(D.cursEuro, 1) END))"


        Dim denumireAfisataResursa As String
        Dim denumireAfisataResursaTermen As String


        denumireAfisataResursa = "R.DenumireAlternativa"
        denumireAfisataResursaTermen = "R.DenumireAlternativa"


        ' The quantity raise here depends on areSporDB2, not on includeCheltuieliIndirecte. Since
        ' areSporDB2 is True, 10 units with a decimal SporDB2 of 10 count as 11.
        cantitate = "(" & cantitate & ")*(1+" & _
                        IIf(areSporDB2, "ISNULL(" & _
                                    IIf(decontare.Length = 0, "CD.SporDB2", "0").ToString & ",0)", 0).ToString & _
                     "/100)"

        Dim numeTabelSelectInnerJoinTotalPonderat As String
        Dim query As String
        Dim tranzactie As SqlTransaction

        valoareCurent = valoare
        numeTabelSelectInnerJoinTotalPonderat = "xxxPretMediuPonderatManopera"
        ' The inner grouping keeps group codes and unit separate. The outer grouping then
        ' collapses rows by the merge key passed in, and MAX(codResursa) represents each merged
        ' row.
        query = "  SELECT MAX(RM.codResursa) As codResursa," & _
                Replace(coloanaSelectComasare, "ALIASRESURSA", "RM") & _
                ",         SUM(RM.Cantitate) As Cantitate, SUM(RM.Cantitate*RM.PretUnitar) As Valoare" & vbCrLf & _
                "  INTO " & numeTabelSelectInnerJoinTotalPonderat & vbCrLf & _
                "  FROM ( " & vbCrLf & _
                "   SELECT MAX(R.codResursa) AS codResursa, R.Simbol AS Cod, " & vbCrLf & _
                "       SUM(" & cantitate & ") AS Cantitate, " & vbCrLf & _
                "       " & valoareCurent & " AS PretUnitar, " & vbCrLf & _
                "       ISNULL(R.codGrup1,0) AS codGrup1, " & vbCrLf & _
                "       ISNULL(R.codGrup2,0) AS codGrup2, " & vbCrLf & _
                "       R.DenumireAlternativa AS DenumireAlternativa, " & vbCrLf & _
                "       R.DenumireAlternativa AS Termen, " & vbCrLf & _
                "       R.UM, " & vbCrLf & _
                "       R.Moneda" & vbCrLf & _
                "   FROM (" & bazaJoinSelect & ") AS CD" & vbCrLf & _
                vbTab & "    INNER JOIN " & tabelResursa & " R" & vbCrLf & _
                vbTab & "         ON CD.Tip=R.Tip" & vbCrLf & _
                vbTab & "        AND CD.codResursa=R.codResursa " & vbCrLf & _
                vbTab & "        AND CD.codDeviz=R.codDeviz " & _
                IIf(decontare.Length > 0, vbCrLf & vbTab & "        AND CD.codDecont=R.codDecont ", "").ToString & vbCrLf & _
                "       INNER JOIN " & tabelDeviz & " D" & vbCrLf & _
                vbTab & "         ON R.codDeviz=D.codDeviz" & _
                IIf(decontare.Length > 0, vbCrLf & vbTab & "        AND R.codDecont=D.codDecont ", "").ToString & vbCrLf & _
                "   WHERE CD.Tip=2" & vbCrLf & _
                "   GROUP BY R.Simbol," & vbCrLf & _
                "       " & valoare & ", " & vbCrLf & _
                "       R.codGrup1, " & vbCrLf & _
                "       R.codGrup2, " & vbCrLf & _
                "       R.DenumireAlternativa, " & vbCrLf & _
                "       R.UM, " & vbCrLf & _
                "       R.Moneda ) As RM " & vbCrLf & _
                " GROUP BY " & Replace(coloanaComasare, "ALIASRESURSA", "RM")

        ' This clears the previous Tip 2 summary table before SELECT INTO recreates it. A missing
        ' table is not an error here.
        Try
            utilDB.executeNonQuery("DROP TABLE " & numeTabelSelectInnerJoinTotalPonderat)
        Catch
        End Try

        ' The transaction and cleanup follow the same pattern as the materials routine: commit on
        ' success, and a Rollback attempt whose failure is absorbed before the connection is
        ' closed.
        conectie.Open()
        tranzactie = conectie.BeginTransaction()
        cmd = New SqlCommand(query, conectie, tranzactie)
        cmd.CommandTimeout = conectie.ConnectionTimeout

        Try


            cmd.ExecuteNonQuery()
            tranzactie.Commit()
        Finally
            Try
                tranzactie.Rollback()
            Catch
                'asigura ca connection-ul va fi pus sub Close() chiar daca apare o eroare la rollback (de ex. daca conectia se pierde)
            End Try
            conectie.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Builds xxxPretMediuPonderatUtilaj for Tip 3 rows, using IdxDB3 for the price and SporDB3 for
    ''' the quantity. Fuel consumption, fuel currency, fuel price and TipUtilaj are part of the
    ''' inner grouping, so rows that differ in those values stay apart until the outer merge.
    ''' </summary>
    Private Shared Sub fillPretMediuPonderatUtilaj(ByVal coduriDeviz As String, ByVal coloanaSelectComasare As String, _
                                              ByVal coloanaComasare As String, ByVal conditieJoinInterogareComasare As String)

        Dim bazaJoinSelect As String
        Dim includeCheltuieliIndirecte As Boolean
        Dim cantitate As String
        Dim decontare As String


        decontare = ""

        cantitate = "ISNULL(CD.Cantitate,0)"

        bazaJoinSelect = getSQLSCorpDeviz(coduriDeviz, decontare, "NULL", "")
        includeCheltuieliIndirecte = False
        Dim valoare As String
        Dim valoareCurent As String

        Dim areIdxDb3 As Boolean
        Dim areSporDB3 As Boolean

        areIdxDb3 = True
        areSporDB3 = True
        ' This is the same price formula with IdxDB3. For a Moneda other than 'lei', the indexed
        ' price is divided by the estimate's cursEuro, or by 1 when that rate is NULL.
        valoare = "(ISNULL(R." & IIf(decontare.Length > 0, "Decontare", "").ToString & _
                        "Pret,0)*(1+" & _
                        IIf(areIdxDb3, "ISNULL(CD.IdxDB3,0)", 0).ToString & _
                        "/100)*(CASE WHEN R." & IIf(decontare.Length > 0, "Decontare", "").ToString & _
                        "Moneda='lei' THEN 1 ELSE 1/ISNULL(D.cursEuro, 1) END))"

        ' The quantity is raised by SporDB3 percent whenever areSporDB3 is True, and a NULL
        ' percentage counts as 0.
        cantitate = "(" & cantitate & ")*(1+" & _
                        IIf(areSporDB3, "ISNULL(" & _
                                        IIf(decontare.Length = 0, "CD.SporDB3", "0").ToString & ",0)", 0).ToString & _
                            "/100)"


        Dim tabelResursa As String
        Dim tabelDeviz As String
        Dim tabelRecapitulatie As String

        tabelResursa = "Resursa"
        tabelDeviz = "Deviz"
        tabelRecapitulatie = "Recapitulatie"


        Dim denumireAfisataResursa As String
        Dim denumireAfisataResursaTermen As String


        denumireAfisataResursa = "R.Denumire "
        denumireAfisataResursaTermen = "R.DenumireAlternativa".ToLower()


        Dim numeTabelSelectInnerJoinTotalPonderat As String
        Dim query As String
        Dim cmd As SqlCommand
        Dim conectie As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim tranzactie As SqlTransaction

        valoareCurent = valoare
        numeTabelSelectInnerJoinTotalPonderat = "xxxPretMediuPonderatUtilaj"
        ' The LEFT JOIN to Recapitulatie keeps rows whose estimate has no recapitulation row. When
        ' an estimate has several such rows, its body rows repeat before SUM adds them up.
        query = "  SELECT MAX(RM.codResursa) As codResursa," & _
                Replace(coloanaSelectComasare, "ALIASRESURSA", "RM") & _
                ",         SUM(RM.Cantitate) As Cantitate, SUM(RM.Cantitate*RM.PretUnitar) As Valoare" & vbCrLf & _
                "  INTO " & numeTabelSelectInnerJoinTotalPonderat & vbCrLf & _
                "  FROM ( " & vbCrLf & _
                "   SELECT MAX(R.codResursa) AS codResursa,R.Simbol AS Cod, " & vbCrLf & _
                "       SUM(" & cantitate & ") AS Cantitate, " & vbCrLf & _
                "       " & valoareCurent & " AS PretUnitar, " & vbCrLf & _
                "       R.DenumireAlternativa AS DenumireAlternativa, " & vbCrLf & _
                "       R.DenumireAlternativa AS Termen, " & vbCrLf & _
                "       R.UM, " & vbCrLf & _
                "       R.Moneda, " & vbCrLf & _
                "       R.ConsumCarburant, " & vbCrLf & _
                "       R.MonedaCarburant, " & vbCrLf & _
                "       R.PretCarburant, " & vbCrLf & _
                "       R.TipUtilaj" & vbCrLf & _
                "   FROM (" & bazaJoinSelect & ") AS CD" & vbCrLf & _
                vbTab & "    INNER JOIN " & tabelResursa & " R" & vbCrLf & _
                vbTab & "         ON CD.Tip=R.Tip" & vbCrLf & _
                vbTab & "        AND CD.codResursa=R.codResursa " & vbCrLf & _
                vbTab & "        AND CD.codDeviz=R.codDeviz " & _
                IIf(decontare.Length > 0, vbCrLf & vbTab & "        AND CD.codDecont=R.codDecont ", "").ToString & vbCrLf & _
                "       INNER JOIN " & tabelDeviz & " D" & vbCrLf & _
                vbTab & "         ON R.codDeviz=D.codDeviz" & _
                IIf(decontare.Length > 0, vbCrLf & vbTab & "        AND R.codDecont=D.codDecont ", "").ToString & vbCrLf & _
                "       LEFT JOIN " & tabelRecapitulatie & " RC" & vbCrLf & _
                vbTab & "         ON RC.codDeviz=CD.codDeviz" & _
                IIf(decontare.Length > 0, vbCrLf & vbTab & "        AND RC.codDecont=CD.codDecont ", "").ToString & vbCrLf & _
                "   WHERE CD.Tip=3" & vbCrLf & _
                "   GROUP BY R.Simbol," & vbCrLf & _
                "       " & valoare & ", " & vbCrLf & _
                "       R.DenumireAlternativa, " & vbCrLf & _
                "       R.UM, " & vbCrLf & _
                "       R.Moneda, " & vbCrLf & _
                "       R.ConsumCarburant, " & vbCrLf & _
                "       R.MonedaCarburant, " & vbCrLf & _
                "       R.PretCarburant, " & vbCrLf & _
                "       R.TipUtilaj ) As RM " & vbCrLf & _
                " GROUP BY " & Replace(coloanaComasare, "ALIASRESURSA", "RM")

        ' This drops the previous Tip 3 summary table. The error raised when it does not exist is
        ' ignored.
        Try
            utilDB.executeNonQuery("DROP TABLE " & numeTabelSelectInnerJoinTotalPonderat)
        Catch
        End Try

        ' The SELECT INTO runs in its own transaction, using the same commit, rollback and close
        ' sequence as the other two summary builders.
        conectie.Open()
        tranzactie = conectie.BeginTransaction()
        cmd = New SqlCommand(query, conectie, tranzactie)
        cmd.CommandTimeout = conectie.ConnectionTimeout

        Try


            cmd.ExecuteNonQuery()
            tranzactie.Commit()
        Finally
            Try
                tranzactie.Rollback()
            Catch
                'asigura ca connection-ul va fi pus sub Close() chiar daca apare o eroare la rollback (de ex. daca conectia se pierde)
            End Try
            conectie.Close()
        End Try

    End Sub


#End Region


End Class
