Option Compare Text
Imports System.Data.SqlClient
Imports GarneTo.Utilitare

''' <summary>
''' Holds only shared methods and no state. A group is identified throughout by the triple codDeviz,
''' PozitieInDeviz, codGrupResursa, and each of these numeric values is concatenated straight into
''' the SQL text.
''' </summary>
Public Class clsPropagareRetetaNormeDeviz
    ''' <summary>
    ''' Propaga and Propaga_Original accept only DevizulCurent and ToataInvestitia. FaraInlocuire
    ''' and PePozitiaCurenta reach the Case Else and throw before any data is touched.
    ''' </summary>
    Public Enum enum_nivelInlocuireArticol
        FaraInlocuire = 0
        PePozitiaCurenta
        DevizulCurent
        ToataInvestitia

    End Enum
    ''' <summary>
    ''' Owns the connection and the transaction for one propagation. There is no Catch, so any
    ''' exception from the work reaches the caller after the Finally block has rolled back.
    ''' </summary>
    Public Shared Sub Propaga(ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal PozitieInDeviz As Long, ByVal codDevizOriginal As Long, ByVal inf As Structura.StructuraInfo, ByVal nivel As enum_nivelInlocuireArticol)
        Dim cmm As New SqlCommand
        cmm.Connection = New SqlConnection(utilDB.dataBaseConnectionString)
        ' Each statement is allowed as many seconds as the connection string allows for
        ' connecting.
        cmm.CommandTimeout = cmm.Connection.ConnectionTimeout
        Try
            cmm.Connection.Open()

            ' The overload runs every statement through cmm. SqlClient requires a command on a
            ' connection with a pending local transaction to carry that transaction, so this
            ' assignment must come before the call.
            cmm.Transaction = cmm.Connection.BeginTransaction

            ' sterg ceea ce nu am nevoie
            Propaga(codDeviz, codGrupResursa, PozitieInDeviz, codDevizOriginal, inf, nivel, cmm)
            ' Reached only when the overload returned without throwing, so a partial propagation
            ' is never committed.
            cmm.Transaction.Commit()
        Finally
            ' Rollback is always attempted. After a successful commit it throws, and the empty
            ' Catch swallows that error; if Open failed, Transaction is Nothing and that error is
            ' swallowed too. In both cases the original exception, if any, is the one that
            ' propagates.
            Try
                cmm.Transaction.Rollback()
            Catch
            End Try
            ' Close errors are ignored so they cannot mask an exception already in flight.
            Try
                cmm.Connection.Close()
            Catch

            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Does the actual work inside the caller's connection and transaction, so cmm must arrive open
    ''' with its Transaction set. The method changes cmm.CommandText on every step, and on return it
    ''' holds the final DROP statement. inf may be Nothing, which makes candidates match the source
    ''' on name, symbol and unit.
    ''' </summary>
    Public Shared Sub Propaga(ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal PozitieInDeviz As Long, ByVal codDevizOriginal As Long, ByVal inf As Structura.StructuraInfo, ByVal nivel As enum_nivelInlocuireArticol, ByRef cmm As SqlCommand)
        Dim sqlAdp As New SqlDataAdapter
        Dim codGRVechiParinte As String
        Select Case nivel
            Case enum_nivelInlocuireArticol.DevizulCurent
                codGRVechiParinte = codDevizOriginal.ToString
            Case enum_nivelInlocuireArticol.ToataInvestitia
                ' trebuie sa iau toate siruri de deviz din investitia curenta
                Dim str As String = "SELECT     D2.codDeviz" & vbCrLf & _
                "FROM         Deviz AS D INNER JOIN" & vbCrLf & _
                "                      Structura AS SD ON D.codStructura = SD.codStructura INNER JOIN" & vbCrLf & _
                "                      Structura AS SO ON SD.codParinte = SO.codStructura INNER JOIN" & vbCrLf & _
                "                      Structura AS SO2 ON SO.codParinte = SO2.codParinte INNER JOIN" & vbCrLf & _
                "                      Structura AS SD2 ON SO2.codStructura = SD2.codParinte INNER JOIN" & vbCrLf & _
                "                      Deviz AS D2 ON SD2.codStructura = D2.codStructura" & vbCrLf & _
                "WHERE     (D.codDeviz = " & codDevizOriginal & ")"
                ' The query walks from the original deviz's structure SD up to its parent SO, then
                ' across to every SO2 that shares SO's parent (SO itself included), then down to
                ' their child structures SD2 and the devize attached to them. The original deviz
                ' therefore appears in the result.
                cmm.CommandText = str
                sqlAdp.SelectCommand = cmm
                Dim tblSibiling As New DataTable
                sqlAdp.Fill(tblSibiling)
                sqlAdp.Dispose()
                codGRVechiParinte = String.Empty
                Dim rws As DataRow
                ' Each code is prefixed with ", ". Example: rows 10, 11 and 15 give ", 10, 11, 15"
                ' before stergeVirgulaInitiala receives the string.
                For Each rws In tblSibiling.Select
                    codGRVechiParinte &= ", " & rws.Item("codDeviz").ToString
                Next
                stergeVirgulaInitiala(codGRVechiParinte)
            ' Because this throws before the DROP and the SELECT INTO, no table is changed; the
            ' public Propaga then rolls back its empty transaction.
            Case Else
                Throw New Exception("Valoare necunoscuta pentru nivel: " & nivel.ToString)
        End Select
        ' The source's own deviz is always added, so other groups and positions inside it become
        ' targets too. A code listed twice in IN is harmless.
        codGRVechiParinte &= ", " & codDeviz
        Dim rez As Integer
        ' Removes a tmpGR left behind by an earlier call, and ignores the SqlException raised when
        ' no such table exists. It must run before the SELECT INTO below, which fails if tmpGR
        ' already exists.
        Try
            Dim sql As String = "DROP TABLE tmpGR"
            rez = utilDB.executeNonQuery(sql, cmm)
        Catch ex As SqlException

        End Try
        Dim FiltraDupaDenumire As String
        FiltraDupaDenumire = IIf(Not IsNothing(inf) AndAlso Not String.IsNullOrEmpty(inf.Denumire), String.Empty, "GRS.DenumireAlternativa = GRD.DenumireAlternativa AND ")

        FiltraDupaDenumire &= IIf(Not IsNothing(inf) AndAlso Not String.IsNullOrEmpty(inf.Simbol), String.Empty, "GRS.Simbol = GRD.Simbol AND ")
        FiltraDupaDenumire &= IIf(Not IsNothing(inf) AndAlso Not String.IsNullOrEmpty(inf.UM), String.Empty, "GRS.UM = GRD.UM AND ")
        Dim FiltreNoiInserate As String

        ' Example: if inf.Simbol is "X" and the other two fields are empty, FiltraDupaDenumire
        ' keeps the DenumireAlternativa and UM equalities. FiltreNoiInserate then becomes " AND
        ' GRD.Simbol = '…'", holding what utilDB.OptimizareStrForSql returns for "X", and it is
        ' appended after the closing parenthesis of the WHERE.
        If Not IsNothing(inf) AndAlso Not String.IsNullOrEmpty(inf.Denumire) Then
            FiltreNoiInserate = " AND GRD.DenumireAlternativa = '" & utilDB.OptimizareStrForSql(inf.Denumire, True) & "'"
        Else
            FiltreNoiInserate = String.Empty
        End If

        If Not IsNothing(inf) AndAlso Not String.IsNullOrEmpty(inf.Simbol) Then
            FiltreNoiInserate &= " AND GRD.Simbol = '" & utilDB.OptimizareStrForSql(inf.Simbol, True) & "'"
        Else
            FiltreNoiInserate &= String.Empty
        End If


        If Not IsNothing(inf) AndAlso Not String.IsNullOrEmpty(inf.UM) Then
            FiltreNoiInserate &= " AND GRD.UM = '" & utilDB.OptimizareStrForSql(inf.UM, True) & "'"
        Else
            FiltreNoiInserate &= String.Empty
        End If


        ' trebuie sa identific GrupResursa ce trebuie stearsa
        ' stearsa tot continutul inafara de parintel celui parinte
        Dim sqlStr As String = "SELECT     GRD.codDeviz, GRD.codGrupResursa, GRD.PozitieInDeviz" & vbCrLf & _
            "INTO            tmpGR" & vbCrLf & _
            "FROM         GrupResursa AS GRS INNER JOIN" & vbCrLf & _
            "                      GrupResursa AS GRD ON " & FiltraDupaDenumire & vbCrLf & _
            "                      GRS.Tip = GRD.Tip LEFT OUTER JOIN" & vbCrLf & _
            "                      GrupResursaParinti AS GRPS ON GRS.codDeviz = GRPS.codDeviz AND GRS.codDeviz = GRPS.codDeviz AND GRS.PozitieInDeviz = GRPS.PozitieInDeviz AND " & vbCrLf & _
            "                      GRS.PozitieInDeviz = GRPS.PozitieInDeviz AND GRS.codGrupResursa = GRPS.codGrupResursa" & vbCrLf & _
            "WHERE" & vbTab & vbTab & vbTab & vbTab & "(GRPS.codDeviz IS NULL) AND " & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & "(GRD.codDeviz IN (" & codGRVechiParinte & ")) AND " & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & "(GRS.codDeviz = " & codDeviz & " AND GRS.codGrupResursa = " & codGrupResursa & " AND GRS.PozitieInDeviz = " & PozitieInDeviz & ") AND " & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & "(" & vbTab & "(GRD.codDeviz <> " & codDeviz & ") OR " & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "(GRD.codGrupResursa <> " & codGrupResursa & ") OR " & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "(GRD.PozitieInDeviz <> " & PozitieInDeviz & ")" & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & ")" & FiltreNoiInserate & vbCrLf & _
            "GROUP BY GRD.codDeviz, GRD.codGrupResursa, GRD.PozitieInDeviz"
        ' SELECT INTO creates tmpGR with one row per distinct target group, deduplicated by GROUP
        ' BY. The LEFT JOIN combined with GRPS.codDeviz IS NULL keeps the source only if no
        ' GrupResursaParinti row lists it as a child. A child source therefore yields an empty
        ' tmpGR, and every later statement, since each joins or cross-joins tmpGR, then changes
        ' nothing. A candidate must lie in the listed devize, share Tip, pass the filters, and
        ' differ from the source in at least one of the three keys.
        rez = utilDB.executeNonQuery(sqlStr, cmm)

        ' sterg toata informatia
        sqlStr = "DELETE FROM GrupResursa" & vbCrLf & _
        "FROM         GrupResursaParinti AS GRP INNER JOIN" & vbCrLf & _
        "                      tmpGR ON GRP.codDeviz = tmpGR.codDeviz AND GRP.codDeviz = tmpGR.codDeviz AND GRP.PozitieInDeviz = tmpGR.PozitieInDeviz AND " & vbCrLf & _
        "                      GRP.PozitieInDeviz = tmpGR.PozitieInDeviz AND GRP.codParinte = tmpGR.codGrupResursa INNER JOIN" & vbCrLf & _
        "                      GrupResursa ON GRP.codDeviz = GrupResursa.codDeviz AND GRP.codDeviz = GrupResursa.codDeviz AND GRP.PozitieInDeviz = GrupResursa.PozitieInDeviz AND " & vbCrLf & _
        "                      GRP.PozitieInDeviz = GrupResursa.PozitieInDeviz AND GRP.codGrupResursa = GrupResursa.codGrupResursa"
        ' Deletes the direct children of each target group, meaning the GrupResursa rows that
        ' GrupResursaParinti lists under a tmpGR group in the same deviz and position. The target
        ' rows themselves stay and are overwritten by the UPDATE at the end. This statement does
        ' not touch the GrupResursaParinti rows.
        rez = utilDB.executeNonQuery(sqlStr, cmm)

        sqlStr = "DELETE FROM Link_GrupResursa_Resursa" & vbCrLf & _
        "FROM         tmpGR INNER JOIN" & vbCrLf & _
        "                      Link_GrupResursa_Resursa ON tmpGR.codDeviz = Link_GrupResursa_Resursa.codDeviz AND " & vbCrLf & _
        "                      tmpGR.PozitieInDeviz = Link_GrupResursa_Resursa.PozitieInDeviz AND tmpGR.codGrupResursa = Link_GrupResursa_Resursa.codGrupResursa "
        ' Removes every link of the target groups themselves, whatever their Sursa, before the
        ' source's links are copied in.
        rez = utilDB.executeNonQuery(sqlStr, cmm)

        sqlStr = "DELETE FROM ParametriiNC_GrupResursa" & vbCrLf & _
        "FROM         tmpGR INNER JOIN" & vbCrLf & _
        "                      ParametriiNC_GrupResursa ON tmpGR.codDeviz = ParametriiNC_GrupResursa.codDeviz AND tmpGR.PozitieInDeviz = ParametriiNC_GrupResursa.PozitieInDeviz AND" & vbCrLf & _
        "                       tmpGR.codGrupResursa = ParametriiNC_GrupResursa.codGrupResursa"
        ' Removes the target groups' NC parameters so the source's parameters can be inserted
        ' under the same keys.
        rez = utilDB.executeNonQuery(sqlStr, cmm)

        ' trebuie sa adaug grupurile de resurse
        Dim lstFldGrupResursa As String
        Dim lstFldGrupResursaParinti As String
        Dim lstFldLink_GrupResursa_Resursa As String
        Dim lstFldResursa As String
        Dim lstFldParametriiNC_GrupResursa As String
        Dim lstFldValori_ParametriNC As String

        ' Column names come from the catalog, so a column added to any of these tables is copied
        ' without changing this code. Each insert uses one list both as its INSERT column list
        ' and, once aliased, as its SELECT list. The two lists therefore stay aligned whatever
        ' order the catalog returns.
        lstFldGrupResursa = getListaColoane("GrupResursa", cmm)
        lstFldGrupResursaParinti = getListaColoane("GrupResursaParinti", cmm)
        lstFldLink_GrupResursa_Resursa = getListaColoane("Link_GrupResursa_Resursa", cmm)
        lstFldResursa = getListaColoane("Resursa", cmm)
        lstFldParametriiNC_GrupResursa = getListaColoane("ParametriiNC_GrupResursa", cmm)
        lstFldValori_ParametriNC = getListaColoane("Valori_ParametriNC", cmm)

        ' The leading ", " lets the Replace of ", " alias the first name too. Example: "codDeviz,
        ' codGrupResursa, PozitieInDeviz, Denumire" becomes ", tmpGR.codDeviz,
        ' GRSA.codGrupResursa, tmpGR.PozitieInDeviz, GRSA.Denumire". String.Replace matches
        ' substrings case-sensitively, so any column whose name merely starts with codDeviz or
        ' PozitieInDeviz is rewritten as well.
        Dim FldGrupResursaParinti As String = (", " & lstFldGrupResursa).Replace(", ", ", GRSA.").Replace("GRSA.codDeviz", "tmpGR.codDeviz").Replace("GRSA.PozitieInDeviz", "tmpGR.PozitieInDeviz")
        stergeVirgulaInitiala(FldGrupResursaParinti)
        sqlStr = "INSERT INTO GrupResursa" & vbCrLf & _
                  "                      (" & lstFldGrupResursa & ")" & vbCrLf & _
                  "SELECT     " & FldGrupResursaParinti & vbCrLf & _
                  "FROM         tmpGR CROSS JOIN" & vbCrLf & _
                  "                      GrupResursa AS GRSNC INNER JOIN" & vbCrLf & _
                  "                      GrupResursaParinti AS GRPS ON GRSNC.codDeviz = GRPS.codDeviz AND GRSNC.codDeviz = GRPS.codDeviz AND GRSNC.PozitieInDeviz = GRPS.PozitieInDeviz AND" & vbCrLf & _
                  "                       GRSNC.PozitieInDeviz = GRPS.PozitieInDeviz AND GRSNC.codGrupResursa = GRPS.codParinte INNER JOIN" & vbCrLf & _
                  "                      GrupResursa AS GRSA ON GRPS.codDeviz = GRSA.codDeviz AND GRPS.codDeviz = GRSA.codDeviz AND GRPS.PozitieInDeviz = GRSA.PozitieInDeviz AND " & vbCrLf & _
                  "                      GRPS.PozitieInDeviz = GRSA.PozitieInDeviz AND GRPS.codGrupResursa = GRSA.codGrupResursa" & vbCrLf & _
                  "WHERE     (GRSNC.codDeviz = " & codDeviz & ") AND (GRSNC.codGrupResursa = " & codGrupResursa & ") AND (GRSNC.PozitieInDeviz = " & PozitieInDeviz & ")"
        ' For every target crossed with every direct child of the source, this inserts a copy of
        ' the child under the target's deviz and position and keeps the child's own
        ' codGrupResursa. Example: source 3 has children 5 and 6, and there are two targets, so
        ' four rows are inserted.
        rez = utilDB.executeNonQuery(sqlStr, cmm)

        ' grupu padure
        Dim FldGrupResursaParinti_Padure As String = (", " & lstFldGrupResursaParinti).Replace(", ", ", GRPS.").Replace("GRPS.codDeviz", "tmpGR.codDeviz").Replace("GRPS.PozitieInDeviz", "tmpGR.PozitieInDeviz").Replace("GRPS.codParinte", "tmpGR.codGrupResursa")
        stergeVirgulaInitiala(FldGrupResursaParinti_Padure)
        sqlStr = "INSERT INTO GrupResursaParinti" & vbCrLf & _
                  "                      (" & lstFldGrupResursaParinti & ")" & vbCrLf & _
                  "SELECT     " & FldGrupResursaParinti_Padure & vbCrLf & _
                  "FROM         tmpGR CROSS JOIN" & vbCrLf & _
                  "                      GrupResursa AS GRSNC INNER JOIN" & vbCrLf & _
                  "                      GrupResursaParinti AS GRPS ON GRSNC.codDeviz = GRPS.codDeviz AND GRSNC.codDeviz = GRPS.codDeviz AND GRSNC.PozitieInDeviz = GRPS.PozitieInDeviz AND" & vbCrLf & _
                  "                       GRSNC.PozitieInDeviz = GRPS.PozitieInDeviz AND GRSNC.codGrupResursa = GRPS.codParinte" & vbCrLf & _
                  "WHERE     (GRSNC.codDeviz = " & codDeviz & ") AND (GRSNC.codGrupResursa = " & codGrupResursa & ") AND (GRSNC.PozitieInDeviz = " & PozitieInDeviz & ")"
        rez = utilDB.executeNonQuery(sqlStr, cmm)


        ' Aliases every Resursa column to the derived table ResurseNecesare, which the outer
        ' SELECT of the resource insert reads from.
        Dim FldResurse As String = (", " & lstFldResursa).Replace(", ", ", ResurseNecesare.")
        stergeVirgulaInitiala(FldResurse)


        Dim codGRExceptie As String = String.Empty
        ' vad daca am grupuri copii doar daca grupul
        ' daca am copii nu adaug resursele decet pentru copii si toate grupurile parinte


        ' identific codurile de grup resursa copii
        sqlStr = "SELECT     codGrupResursa" & vbCrLf & _
        "FROM         GrupResursaParinti" & vbCrLf & _
        "WHERE     (codParinte = " & codGrupResursa & ") AND (codDeviz = " & codDeviz & ") AND (PozitieInDeviz = " & PozitieInDeviz & ")"
        ' Reads the direct children of the source group through the shared command; their codes
        ' limit which resources and links are copied below.
        cmm.CommandText = sqlStr
        sqlAdp.SelectCommand = cmm
        Dim TblCodGrupResursaCopiiIns As New DataTable
        sqlAdp.Fill(TblCodGrupResursaCopiiIns)
        sqlAdp.Dispose()
        Dim rwGR As DataRow
        ' Each child code is prefixed with ", " so that it can follow codGrupResursa inside IN.
        ' Example: source 3 with children 5 and 6 gives "IN (3, 5, 6)", and with no children it
        ' gives "IN (3)".
        For Each rwGR In TblCodGrupResursaCopiiIns.Select
            codGRExceptie &= ", " & rwGR.Item("codGrupResursa").ToString
        Next

        ' Resource columns come from RS, except codDeviz, which is taken from each target row so
        ' that resources are retargeted. The same list also forms the GROUP BY, so a resource
        ' linked from several groups, or needed by several targets in one deviz, yields a single
        ' row per deviz.
        Dim FldResurse_DS As String = ", " & lstFldResursa
        FldResurse_DS = FldResurse_DS.Replace(", ", ", RS.").Replace("RS.codDeviz", "tmpGR_1.codDeviz")
        stergeVirgulaInitiala(FldResurse_DS)


        ' Inserts the resources linked to the source or to its children into each target deviz. It
        ' skips any codResursa that deviz already has, found through the LEFT JOIN to
        ' ResurseExistene followed by IS NULL. Example: the source links 100 and 101, and deviz 10
        ' already holds 100, so only 101 is inserted for deviz 10, and the existing row keeps its
        ' own values.
        sqlStr = "INSERT INTO Resursa" & vbCrLf & _
               "                      (" & lstFldResursa & ")" & vbCrLf & _
               "SELECT     " & FldResurse & vbCrLf & _
               "FROM         (SELECT     " & FldResurse_DS & vbCrLf & _
               "                       FROM          GrupResursa AS GRS INNER JOIN" & vbCrLf & _
               "                                              Link_GrupResursa_Resursa AS LGRRS ON GRS.codDeviz = LGRRS.codDeviz AND GRS.PozitieInDeviz = LGRRS.PozitieInDeviz AND " & vbCrLf & _
               "                                              GRS.codGrupResursa = LGRRS.codGrupResursa INNER JOIN" & vbCrLf & _
               "                                              Resursa AS RS ON LGRRS.codDeviz = RS.codDeviz AND LGRRS.codResursa = RS.codResursa CROSS JOIN" & vbCrLf & _
               "                                              tmpGR AS tmpGR_1" & vbCrLf & _
               "                       WHERE      (GRS.codDeviz = " & codDeviz & ") AND (GRS.codGrupResursa IN (" & codGrupResursa & codGRExceptie & ")) AND (GRS.PozitieInDeviz = " & PozitieInDeviz & ")" & vbCrLf & _
               "                       GROUP BY " & FldResurse_DS & ") " & vbCrLf & _
               "                      AS ResurseNecesare LEFT OUTER JOIN" & vbCrLf & _
               "                          (SELECT     Resursa.codResursa, tmpGR.codDeviz" & vbCrLf & _
               "                            FROM          Resursa INNER JOIN" & vbCrLf & _
               "                                                   tmpGR ON Resursa.codDeviz = tmpGR.codDeviz) AS ResurseExistene ON ResurseNecesare.codDeviz = ResurseExistene.codDeviz AND " & vbCrLf & _
               "                      ResurseNecesare.codResursa = ResurseExistene.codResursa" & vbCrLf & _
               "WHERE     (ResurseExistene.codResursa IS NULL)"
        rez = utilDB.executeNonQuery(sqlStr, cmm)

        Dim FldLink_GrupResursa_Resursa As String = (", " & lstFldLink_GrupResursa_Resursa).Replace(", ", ", LGRRS.").Replace("LGRRS.codDeviz", "tmpGR.codDeviz").Replace("LGRRS.PozitieInDeviz", "tmpGR.PozitieInDeviz").Replace("LGRRS.codGrupResursa", "CASE WHEN GRPS.codDeviz IS NULL THEN tmpGR.codGrupResursa ELSE LGRRS.codGrupResursa END AS codGrupResursa")
        stergeVirgulaInitiala(FldLink_GrupResursa_Resursa)

        sqlStr = "INSERT INTO Link_GrupResursa_Resursa" & vbCrLf & _
                 "                      (" & lstFldLink_GrupResursa_Resursa & ")" & vbCrLf & _
                 "SELECT     " & FldLink_GrupResursa_Resursa & vbCrLf & _
                 "FROM         GrupResursa AS GRS INNER JOIN" & vbCrLf & _
                 "                      Link_GrupResursa_Resursa AS LGRRS ON GRS.codDeviz = LGRRS.codDeviz AND GRS.PozitieInDeviz = LGRRS.PozitieInDeviz AND " & vbCrLf & _
                 "                      GRS.codGrupResursa = LGRRS.codGrupResursa LEFT OUTER JOIN" & vbCrLf & _
                 "                      GrupResursaParinti AS GRPS ON GRS.codDeviz = GRPS.codDeviz AND GRS.codDeviz = GRPS.codDeviz AND GRS.PozitieInDeviz = GRPS.PozitieInDeviz AND " & vbCrLf & _
                 "                      GRS.PozitieInDeviz = GRPS.PozitieInDeviz AND GRS.codGrupResursa = GRPS.codGrupResursa CROSS JOIN" & vbCrLf & _
                 "                      tmpGR" & vbCrLf & _
                 "WHERE     (GRS.codDeviz = " & codDeviz & ") AND (GRS.codGrupResursa IN (" & codGrupResursa & codGRExceptie & ")) AND (GRS.PozitieInDeviz = " & PozitieInDeviz & ")"
        ' The CROSS JOIN with tmpGR repeats every selected link once per target, so the insert
        ' adds links times targets rows.
        rez = utilDB.executeNonQuery(sqlStr, cmm)


        ' Only the source group's own parameters are copied, not its children's. All three keys
        ' are replaced by the target's.
        Dim FldParametriiNC_GrupResursa As String = (", " & lstFldParametriiNC_GrupResursa).Replace(", ", ", PNCGRS.").Replace("PNCGRS.codDeviz", "tmpGR.codDeviz").Replace("PNCGRS.PozitieInDeviz", "tmpGR.PozitieInDeviz").Replace("PNCGRS.codGrupResursa", "tmpGR.codGrupResursa")
        stergeVirgulaInitiala(FldParametriiNC_GrupResursa)

        sqlStr = "INSERT INTO ParametriiNC_GrupResursa" & vbCrLf & _
                 "                      (" & lstFldParametriiNC_GrupResursa & ")" & vbCrLf & _
                 "SELECT     " & FldParametriiNC_GrupResursa & vbCrLf & _
                 "FROM         GrupResursa AS GRS INNER JOIN" & vbCrLf & _
                 "                      ParametriiNC_GrupResursa AS PNCGRS ON GRS.codDeviz = PNCGRS.codDeviz AND GRS.PozitieInDeviz = PNCGRS.PozitieInDeviz AND " & vbCrLf & _
                 "                      GRS.codGrupResursa = PNCGRS.codGrupResursa CROSS JOIN" & vbCrLf & _
                 "                      tmpGR" & vbCrLf & _
                 "WHERE     (GRS.codDeviz = " & codDeviz & ") AND (GRS.codGrupResursa = " & codGrupResursa & ") AND (GRS.PozitieInDeviz = " & PozitieInDeviz & ")"
        rez = utilDB.executeNonQuery(sqlStr, cmm)

        ' Parameter values are reached through codParametruNC on the source's parameters and
        ' receive the same three-key substitution, so they line up with the parameters inserted
        ' just before.
        Dim FldValori_ParametriNC As String = (", " & lstFldValori_ParametriNC).Replace(", ", ", VPNCS.").Replace("VPNCS.codDeviz", "tmpGR.codDeviz").Replace("VPNCS.PozitieInDeviz", "tmpGR.PozitieInDeviz").Replace("VPNCS.codGrupResursa", "tmpGR.codGrupResursa")
        stergeVirgulaInitiala(FldValori_ParametriNC)

        sqlStr = "INSERT INTO Valori_ParametriNC" & vbCrLf & _
                 "                      (" & lstFldValori_ParametriNC & ")" & vbCrLf & _
                 "SELECT     " & FldValori_ParametriNC & vbCrLf & _
                 "FROM         GrupResursa AS GRS INNER JOIN" & vbCrLf & _
                 "                      ParametriiNC_GrupResursa AS PNCGRS ON GRS.codDeviz = PNCGRS.codDeviz AND GRS.PozitieInDeviz = PNCGRS.PozitieInDeviz AND " & vbCrLf & _
                 "                      GRS.codGrupResursa = PNCGRS.codGrupResursa INNER JOIN" & vbCrLf & _
                 "                      Valori_ParametriNC AS VPNCS ON PNCGRS.codParametruNC = VPNCS.codParametruNC AND PNCGRS.codDeviz = VPNCS.codDeviz AND " & vbCrLf & _
                 "                      PNCGRS.PozitieInDeviz = VPNCS.PozitieInDeviz AND PNCGRS.codGrupResursa = VPNCS.codGrupResursa CROSS JOIN" & vbCrLf & _
                 "                      tmpGR" & vbCrLf & _
                 "WHERE     (GRS.codDeviz = " & codDeviz & ") AND (GRS.codGrupResursa = " & codGrupResursa & ") AND (GRS.PozitieInDeviz = " & PozitieInDeviz & ")"
        rez = utilDB.executeNonQuery(sqlStr, cmm)

        ' Finally, the target groups take the source's sirCalcul, Simbol, Denumire,
        ' DenumireAlternativa and UM. The CROSS JOIN with GRS, filtered to the single source row,
        ' supplies these values. Because this runs after tmpGR was filled, the renaming does not
        ' affect which groups were chosen.
        sqlStr = "UPDATE    GrupResursa" & vbCrLf & _
         "SET              sirCalcul = GRS.sirCalcul, Simbol = GRS.Simbol, Denumire = GRS.Denumire, DenumireAlternativa = GRS.DenumireAlternativa, UM = GRS.UM" & vbCrLf & _
         "FROM         GrupResursa INNER JOIN" & vbCrLf & _
         "                      tmpGR ON GrupResursa.codDeviz = tmpGR.codDeviz AND GrupResursa.codGrupResursa = tmpGR.codGrupResursa AND " & vbCrLf & _
         "                      GrupResursa.PozitieInDeviz = tmpGR.PozitieInDeviz CROSS JOIN" & vbCrLf & _
         "                      GrupResursa AS GRS" & vbCrLf & _
         "WHERE     (GRS.codDeviz = " & codDeviz & ") AND (GRS.codGrupResursa = " & codGrupResursa & ") AND (GRS.PozitieInDeviz = " & PozitieInDeviz & ")"
        rez = utilDB.executeNonQuery(sqlStr, cmm)


        ' This drop is not wrapped in a Try, so a failure here propagates. If an earlier step
        ' throws, tmpGR remains until the transaction rolls back or the next call's leading DROP
        ' removes it.
        sqlStr = "DROP TABLE tmpGR"
        rez = utilDB.executeNonQuery(sqlStr, cmm)
    End Sub
    ''' <summary>
    ''' Runs the same sequence without inf and under the caller's open command and transaction.
    ''' Candidates must always equal the source on DenumireAlternativa, Simbol, UM and Tip. Links
    ''' with Sursa 'L' are neither deleted from the targets nor copied from the source, and the
    ''' final UPDATE copies only sirCalcul.
    ''' </summary>
    Public Shared Sub Propaga_Original(ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal PozitieInDeviz As Long, ByVal codDevizOriginal As Long, ByVal nivel As enum_nivelInlocuireArticol, ByRef cmm As SqlCommand)
        Dim sqlAdp As New SqlDataAdapter
        Dim codGRVechiParinte As String
        Select Case nivel
            Case enum_nivelInlocuireArticol.DevizulCurent
                codGRVechiParinte = codDevizOriginal.ToString
            Case enum_nivelInlocuireArticol.ToataInvestitia
                ' trebuie sa iau toate siruri de deviz din investitia curenta
                Dim str As String = "SELECT     D2.codDeviz" & vbCrLf & _
                "FROM         Deviz AS D INNER JOIN" & vbCrLf & _
                "                      Structura AS SD ON D.codStructura = SD.codStructura INNER JOIN" & vbCrLf & _
                "                      Structura AS SO ON SD.codParinte = SO.codStructura INNER JOIN" & vbCrLf & _
                "                      Structura AS SO2 ON SO.codParinte = SO2.codParinte INNER JOIN" & vbCrLf & _
                "                      Structura AS SD2 ON SO2.codStructura = SD2.codParinte INNER JOIN" & vbCrLf & _
                "                      Deviz AS D2 ON SD2.codStructura = D2.codStructura" & vbCrLf & _
                "WHERE     (D.codDeviz = " & codDevizOriginal & ")"
                cmm.CommandText = str
                sqlAdp.SelectCommand = cmm
                Dim tblSibiling As New DataTable
                sqlAdp.Fill(tblSibiling)
                sqlAdp.Dispose()
                codGRVechiParinte = String.Empty
                Dim rws As DataRow
                For Each rws In tblSibiling.Select
                    codGRVechiParinte &= ", " & rws.Item("codDeviz").ToString
                Next
                stergeVirgulaInitiala(codGRVechiParinte)
            Case Else
                Throw New Exception("Valoare necunoscuta pentru nivel: " & nivel.ToString)
        End Select
        codGRVechiParinte &= ", " & codDeviz
        Dim rez As Integer
        Try
            Dim sql As String = "DROP TABLE tmpGR"
            rez = utilDB.executeNonQuery(sql, cmm)
        Catch ex As SqlException

        End Try
        ' trebuie sa identific GrupResursa ce trebuie stearsa
        ' stearsa tot continutul inafara de parintel celui parinte
        Dim sqlStr As String = "SELECT     GRD.codDeviz, GRD.codGrupResursa, GRD.PozitieInDeviz" & vbCrLf & _
            "INTO            tmpGR" & vbCrLf & _
            "FROM         GrupResursa AS GRS INNER JOIN" & vbCrLf & _
            "                      GrupResursa AS GRD ON GRS.DenumireAlternativa = GRD.DenumireAlternativa AND GRS.Simbol = GRD.Simbol AND GRS.UM = GRD.UM AND " & vbCrLf & _
            "                      GRS.Tip = GRD.Tip LEFT OUTER JOIN" & vbCrLf & _
            "                      GrupResursaParinti AS GRPS ON GRS.codDeviz = GRPS.codDeviz AND GRS.codDeviz = GRPS.codDeviz AND GRS.PozitieInDeviz = GRPS.PozitieInDeviz AND " & vbCrLf & _
            "                      GRS.PozitieInDeviz = GRPS.PozitieInDeviz AND GRS.codGrupResursa = GRPS.codGrupResursa" & vbCrLf & _
            "WHERE" & vbTab & vbTab & vbTab & vbTab & "(GRPS.codDeviz IS NULL) AND " & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & "(GRD.codDeviz IN (" & codGRVechiParinte & ")) AND " & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & "(GRS.codDeviz = " & codDeviz & " AND GRS.codGrupResursa = " & codGrupResursa & " AND GRS.PozitieInDeviz = " & PozitieInDeviz & ") AND " & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & "(" & vbTab & "(GRD.codDeviz <> " & codDeviz & ") OR " & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "(GRD.codGrupResursa <> " & codGrupResursa & ") OR " & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "(GRD.PozitieInDeviz <> " & PozitieInDeviz & ")" & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & ")" & vbCrLf & _
            "GROUP BY GRD.codDeviz, GRD.codGrupResursa, GRD.PozitieInDeviz"
        ' Because all three equalities are fixed in the join, a group becomes a target only when
        ' its alternative name, symbol, unit and type are all identical to the source's.
        rez = utilDB.executeNonQuery(sqlStr, cmm)

        ' sterg toata informatia
        sqlStr = "DELETE FROM GrupResursa" & vbCrLf & _
        "FROM         GrupResursaParinti AS GRP INNER JOIN" & vbCrLf & _
        "                      tmpGR ON GRP.codDeviz = tmpGR.codDeviz AND GRP.codDeviz = tmpGR.codDeviz AND GRP.PozitieInDeviz = tmpGR.PozitieInDeviz AND " & vbCrLf & _
        "                      GRP.PozitieInDeviz = tmpGR.PozitieInDeviz AND GRP.codParinte = tmpGR.codGrupResursa INNER JOIN" & vbCrLf & _
        "                      GrupResursa ON GRP.codDeviz = GrupResursa.codDeviz AND GRP.codDeviz = GrupResursa.codDeviz AND GRP.PozitieInDeviz = GrupResursa.PozitieInDeviz AND " & vbCrLf & _
        "                      GRP.PozitieInDeviz = GrupResursa.PozitieInDeviz AND GRP.codGrupResursa = GrupResursa.codGrupResursa"
        rez = utilDB.executeNonQuery(sqlStr, cmm)

        sqlStr = "DELETE FROM Link_GrupResursa_Resursa" & vbCrLf & _
        "FROM         tmpGR INNER JOIN" & vbCrLf & _
        "                      Link_GrupResursa_Resursa ON tmpGR.codDeviz = Link_GrupResursa_Resursa.codDeviz AND " & vbCrLf & _
        "                      tmpGR.PozitieInDeviz = Link_GrupResursa_Resursa.PozitieInDeviz AND tmpGR.codGrupResursa = Link_GrupResursa_Resursa.codGrupResursa " & vbCrLf & _
        "WHERE Link_GrupResursa_Resursa.Sursa <> 'L'"
        ' Target links marked 'L' survive this delete. Under standard SQL, links with a NULL Sursa
        ' survive as well, because NULL <> 'L' is not true.
        rez = utilDB.executeNonQuery(sqlStr, cmm)

        sqlStr = "DELETE FROM ParametriiNC_GrupResursa" & vbCrLf & _
        "FROM         tmpGR INNER JOIN" & vbCrLf & _
        "                      ParametriiNC_GrupResursa ON tmpGR.codDeviz = ParametriiNC_GrupResursa.codDeviz AND tmpGR.PozitieInDeviz = ParametriiNC_GrupResursa.PozitieInDeviz AND" & vbCrLf & _
        "                       tmpGR.codGrupResursa = ParametriiNC_GrupResursa.codGrupResursa"
        rez = utilDB.executeNonQuery(sqlStr, cmm)


        ' trebuie sa adaug grupurile de resurse
        Dim lstFldGrupResursa As String
        Dim lstFldGrupResursaParinti As String
        Dim lstFldLink_GrupResursa_Resursa As String
        Dim lstFldResursa As String
        Dim lstFldParametriiNC_GrupResursa As String
        Dim lstFldValori_ParametriNC As String

        lstFldGrupResursa = getListaColoane("GrupResursa", cmm)
        lstFldGrupResursaParinti = getListaColoane("GrupResursaParinti", cmm)
        lstFldLink_GrupResursa_Resursa = getListaColoane("Link_GrupResursa_Resursa", cmm)
        lstFldResursa = getListaColoane("Resursa", cmm)
        lstFldParametriiNC_GrupResursa = getListaColoane("ParametriiNC_GrupResursa", cmm)
        lstFldValori_ParametriNC = getListaColoane("Valori_ParametriNC", cmm)

        Dim FldGrupResursaParinti As String = (", " & lstFldGrupResursa).Replace(", ", ", GRSA.").Replace("GRSA.codDeviz", "tmpGR.codDeviz").Replace("GRSA.PozitieInDeviz", "tmpGR.PozitieInDeviz")
        stergeVirgulaInitiala(FldGrupResursaParinti)
        sqlStr = "INSERT INTO GrupResursa" & vbCrLf & _
                  "                      (" & lstFldGrupResursa & ")" & vbCrLf & _
                  "SELECT     " & FldGrupResursaParinti & vbCrLf & _
                  "FROM         tmpGR CROSS JOIN" & vbCrLf & _
                  "                      GrupResursa AS GRSNC INNER JOIN" & vbCrLf & _
                  "                      GrupResursaParinti AS GRPS ON GRSNC.codDeviz = GRPS.codDeviz AND GRSNC.codDeviz = GRPS.codDeviz AND GRSNC.PozitieInDeviz = GRPS.PozitieInDeviz AND" & vbCrLf & _
                  "                       GRSNC.PozitieInDeviz = GRPS.PozitieInDeviz AND GRSNC.codGrupResursa = GRPS.codParinte INNER JOIN" & vbCrLf & _
                  "                      GrupResursa AS GRSA ON GRPS.codDeviz = GRSA.codDeviz AND GRPS.codDeviz = GRSA.codDeviz AND GRPS.PozitieInDeviz = GRSA.PozitieInDeviz AND " & vbCrLf & _
                  "                      GRPS.PozitieInDeviz = GRSA.PozitieInDeviz AND GRPS.codGrupResursa = GRSA.codGrupResursa" & vbCrLf & _
                  "WHERE     (GRSNC.codDeviz = " & codDeviz & ") AND (GRSNC.codGrupResursa = " & codGrupResursa & ") AND (GRSNC.PozitieInDeviz = " & PozitieInDeviz & ")"
        rez = utilDB.executeNonQuery(sqlStr, cmm)

        ' grupu padure
        Dim FldGrupResursaParinti_Padure As String = (", " & lstFldGrupResursaParinti).Replace(", ", ", GRPS.").Replace("GRPS.codDeviz", "tmpGR.codDeviz").Replace("GRPS.PozitieInDeviz", "tmpGR.PozitieInDeviz").Replace("GRPS.codParinte", "tmpGR.codGrupResursa")
        stergeVirgulaInitiala(FldGrupResursaParinti_Padure)
        sqlStr = "INSERT INTO GrupResursaParinti" & vbCrLf & _
                  "                      (" & lstFldGrupResursaParinti & ")" & vbCrLf & _
                  "SELECT     " & FldGrupResursaParinti_Padure & vbCrLf & _
                  "FROM         tmpGR CROSS JOIN" & vbCrLf & _
                  "                      GrupResursa AS GRSNC INNER JOIN" & vbCrLf & _
                  "                      GrupResursaParinti AS GRPS ON GRSNC.codDeviz = GRPS.codDeviz AND GRSNC.codDeviz = GRPS.codDeviz AND GRSNC.PozitieInDeviz = GRPS.PozitieInDeviz AND" & vbCrLf & _
                  "                       GRSNC.PozitieInDeviz = GRPS.PozitieInDeviz AND GRSNC.codGrupResursa = GRPS.codParinte" & vbCrLf & _
                  "WHERE     (GRSNC.codDeviz = " & codDeviz & ") AND (GRSNC.codGrupResursa = " & codGrupResursa & ") AND (GRSNC.PozitieInDeviz = " & PozitieInDeviz & ")"
        rez = utilDB.executeNonQuery(sqlStr, cmm)


        Dim FldResurse As String = (", " & lstFldResursa).Replace(", ", ", ResurseNecesare.")
        stergeVirgulaInitiala(FldResurse)


        Dim codGRExceptie As String = String.Empty
        ' vad daca am grupuri copii doar daca grupul
        ' daca am copii nu adaug resursele decet pentru copii si toate grupurile parinte


        ' identific codurile de grup resursa copii
        sqlStr = "SELECT     codGrupResursa" & vbCrLf & _
        "FROM         GrupResursaParinti" & vbCrLf & _
        "WHERE     (codParinte = " & codGrupResursa & ") AND (codDeviz = " & codDeviz & ") AND (PozitieInDeviz = " & PozitieInDeviz & ")"
        cmm.CommandText = sqlStr
        sqlAdp.SelectCommand = cmm
        Dim TblCodGrupResursaCopiiIns As New DataTable
        sqlAdp.Fill(TblCodGrupResursaCopiiIns)
        sqlAdp.Dispose()
        Dim rwGR As DataRow
        For Each rwGR In TblCodGrupResursaCopiiIns.Select
            codGRExceptie &= ", " & rwGR.Item("codGrupResursa").ToString
        Next

        Dim FldResurse_DS As String = ", " & lstFldResursa
        FldResurse_DS = FldResurse_DS.Replace(", ", ", RS.").Replace("RS.codDeviz", "tmpGR_1.codDeviz")
        stergeVirgulaInitiala(FldResurse_DS)


        sqlStr = "INSERT INTO Resursa" & vbCrLf & _
               "                      (" & lstFldResursa & ")" & vbCrLf & _
               "SELECT     " & FldResurse & vbCrLf & _
               "FROM         (SELECT     " & FldResurse_DS & vbCrLf & _
               "                       FROM          GrupResursa AS GRS INNER JOIN" & vbCrLf & _
               "                                              Link_GrupResursa_Resursa AS LGRRS ON GRS.codDeviz = LGRRS.codDeviz AND GRS.PozitieInDeviz = LGRRS.PozitieInDeviz AND " & vbCrLf & _
               "                                              GRS.codGrupResursa = LGRRS.codGrupResursa INNER JOIN" & vbCrLf & _
               "                                              Resursa AS RS ON LGRRS.codDeviz = RS.codDeviz AND LGRRS.codResursa = RS.codResursa CROSS JOIN" & vbCrLf & _
               "                                              tmpGR AS tmpGR_1" & vbCrLf & _
               "                       WHERE      (GRS.codDeviz = " & codDeviz & ") AND (GRS.codGrupResursa IN (" & codGrupResursa & codGRExceptie & ")) AND (GRS.PozitieInDeviz = " & PozitieInDeviz & ")" & vbCrLf & _
               "                       GROUP BY " & FldResurse_DS & ") " & vbCrLf & _
               "                      AS ResurseNecesare LEFT OUTER JOIN" & vbCrLf & _
               "                          (SELECT     Resursa.codResursa, tmpGR.codDeviz" & vbCrLf & _
               "                            FROM          Resursa INNER JOIN" & vbCrLf & _
               "                                                   tmpGR ON Resursa.codDeviz = tmpGR.codDeviz) AS ResurseExistene ON ResurseNecesare.codDeviz = ResurseExistene.codDeviz AND " & vbCrLf & _
               "                      ResurseNecesare.codResursa = ResurseExistene.codResursa" & vbCrLf & _
               "WHERE     (ResurseExistene.codResursa IS NULL)"
        rez = utilDB.executeNonQuery(sqlStr, cmm)

        Dim FldLink_GrupResursa_Resursa As String = (", " & lstFldLink_GrupResursa_Resursa).Replace(", ", ", LGRRS.").Replace("LGRRS.codDeviz", "tmpGR.codDeviz").Replace("LGRRS.PozitieInDeviz", "tmpGR.PozitieInDeviz").Replace("LGRRS.codGrupResursa", "CASE WHEN GRPS.codDeviz IS NULL THEN tmpGR.codGrupResursa ELSE LGRRS.codGrupResursa END AS codGrupResursa")
        stergeVirgulaInitiala(FldLink_GrupResursa_Resursa)

        sqlStr = "INSERT INTO Link_GrupResursa_Resursa" & vbCrLf & _
                 "                      (" & lstFldLink_GrupResursa_Resursa & ")" & vbCrLf & _
                 "SELECT     " & FldLink_GrupResursa_Resursa & vbCrLf & _
                 "FROM         GrupResursa AS GRS INNER JOIN" & vbCrLf & _
                 "                      Link_GrupResursa_Resursa AS LGRRS ON GRS.codDeviz = LGRRS.codDeviz AND GRS.PozitieInDeviz = LGRRS.PozitieInDeviz AND " & vbCrLf & _
                 "                      GRS.codGrupResursa = LGRRS.codGrupResursa LEFT OUTER JOIN" & vbCrLf & _
                 "                      GrupResursaParinti AS GRPS ON GRS.codDeviz = GRPS.codDeviz AND GRS.codDeviz = GRPS.codDeviz AND GRS.PozitieInDeviz = GRPS.PozitieInDeviz AND " & vbCrLf & _
                 "                      GRS.PozitieInDeviz = GRPS.PozitieInDeviz AND GRS.codGrupResursa = GRPS.codGrupResursa CROSS JOIN" & vbCrLf & _
                 "                      tmpGR" & vbCrLf & _
                 "WHERE     (GRS.codDeviz = " & codDeviz & ") AND (GRS.codGrupResursa IN (" & codGrupResursa & codGRExceptie & ")) AND (GRS.PozitieInDeviz = " & PozitieInDeviz & ") AND " & vbCrLf & _
                 "                       LGRRS.Sursa <> 'L'"
        ' The matching filter on the copy side means the source's 'L' links, and any with NULL
        ' Sursa, are not copied. Each target therefore keeps its own such links and receives none
        ' from the source.
        rez = utilDB.executeNonQuery(sqlStr, cmm)


        Dim FldParametriiNC_GrupResursa As String = (", " & lstFldParametriiNC_GrupResursa).Replace(", ", ", PNCGRS.").Replace("PNCGRS.codDeviz", "tmpGR.codDeviz").Replace("PNCGRS.PozitieInDeviz", "tmpGR.PozitieInDeviz").Replace("PNCGRS.codGrupResursa", "tmpGR.codGrupResursa")
        stergeVirgulaInitiala(FldParametriiNC_GrupResursa)

        sqlStr = "INSERT INTO ParametriiNC_GrupResursa" & vbCrLf & _
                 "                      (" & lstFldParametriiNC_GrupResursa & ")" & vbCrLf & _
                 "SELECT     " & FldParametriiNC_GrupResursa & vbCrLf & _
                 "FROM         GrupResursa AS GRS INNER JOIN" & vbCrLf & _
                 "                      ParametriiNC_GrupResursa AS PNCGRS ON GRS.codDeviz = PNCGRS.codDeviz AND GRS.PozitieInDeviz = PNCGRS.PozitieInDeviz AND " & vbCrLf & _
                 "                      GRS.codGrupResursa = PNCGRS.codGrupResursa CROSS JOIN" & vbCrLf & _
                 "                      tmpGR" & vbCrLf & _
                 "WHERE     (GRS.codDeviz = " & codDeviz & ") AND (GRS.codGrupResursa = " & codGrupResursa & ") AND (GRS.PozitieInDeviz = " & PozitieInDeviz & ")"
        rez = utilDB.executeNonQuery(sqlStr, cmm)

        Dim FldValori_ParametriNC As String = (", " & lstFldValori_ParametriNC).Replace(", ", ", VPNCS.").Replace("VPNCS.codDeviz", "tmpGR.codDeviz").Replace("VPNCS.PozitieInDeviz", "tmpGR.PozitieInDeviz").Replace("VPNCS.codGrupResursa", "tmpGR.codGrupResursa")
        stergeVirgulaInitiala(FldValori_ParametriNC)

        sqlStr = "INSERT INTO Valori_ParametriNC" & vbCrLf & _
                 "                      (" & lstFldValori_ParametriNC & ")" & vbCrLf & _
                 "SELECT     " & FldValori_ParametriNC & vbCrLf & _
                 "FROM         GrupResursa AS GRS INNER JOIN" & vbCrLf & _
                 "                      ParametriiNC_GrupResursa AS PNCGRS ON GRS.codDeviz = PNCGRS.codDeviz AND GRS.PozitieInDeviz = PNCGRS.PozitieInDeviz AND " & vbCrLf & _
                 "                      GRS.codGrupResursa = PNCGRS.codGrupResursa INNER JOIN" & vbCrLf & _
                 "                      Valori_ParametriNC AS VPNCS ON PNCGRS.codParametruNC = VPNCS.codParametruNC AND PNCGRS.codDeviz = VPNCS.codDeviz AND " & vbCrLf & _
                 "                      PNCGRS.PozitieInDeviz = VPNCS.PozitieInDeviz AND PNCGRS.codGrupResursa = VPNCS.codGrupResursa CROSS JOIN" & vbCrLf & _
                 "                      tmpGR" & vbCrLf & _
                 "WHERE     (GRS.codDeviz = " & codDeviz & ") AND (GRS.codGrupResursa = " & codGrupResursa & ") AND (GRS.PozitieInDeviz = " & PozitieInDeviz & ")"
        rez = utilDB.executeNonQuery(sqlStr, cmm)

        ' Only the calculation string is overwritten here. Target names, symbol and unit stay as
        ' they were, which is consistent with the targets having been required to match them
        ' already.
        sqlStr = "UPDATE    GrupResursa" & vbCrLf & _
         "SET              sirCalcul = GRS.sirCalcul" & vbCrLf & _
         "FROM         GrupResursa INNER JOIN" & vbCrLf & _
         "                      tmpGR ON GrupResursa.codDeviz = tmpGR.codDeviz AND GrupResursa.codGrupResursa = tmpGR.codGrupResursa AND " & vbCrLf & _
         "                      GrupResursa.PozitieInDeviz = tmpGR.PozitieInDeviz CROSS JOIN" & vbCrLf & _
         "                      GrupResursa AS GRS" & vbCrLf & _
         "WHERE     (GRS.codDeviz = " & codDeviz & ") AND (GRS.codGrupResursa = " & codGrupResursa & ") AND (GRS.PozitieInDeviz = " & PozitieInDeviz & ")"
        rez = utilDB.executeNonQuery(sqlStr, cmm)


        sqlStr = "DROP TABLE tmpGR"
        rez = utilDB.executeNonQuery(sqlStr, cmm)
    End Sub

    ''' <summary>
    ''' Reads the column names of numeTabel from sys.tables and sys.all_columns through the shared
    ''' command. It therefore runs inside the caller's transaction and overwrites cmm.CommandText.
    ''' The table is matched on its name alone, and the result has the form "a, b, c" in whatever
    ''' order the server returns.
    ''' </summary>
    Private Shared Function getListaColoane(ByVal numeTabel As String, ByRef cmm As SqlCommand) As String
        Dim sqlStr As String = "SELECT     sys.all_columns.name" & vbCrLf & _
        "FROM         sys.tables INNER JOIN" & vbCrLf & _
        "                      sys.all_columns ON sys.tables.object_id = sys.all_columns.object_id" & vbCrLf & _
        "WHERE     (sys.tables.name = '" & numeTabel & "')"
        cmm.CommandText = sqlStr
        Dim sqlAdp As New SqlDataAdapter(cmm)
        Dim tblCol As New DataTable
        ' The connection is already open, so Fill uses it as it is and leaves it open for the
        ' caller's next statements.
        sqlAdp.Fill(tblCol)
        sqlAdp.Dispose()
        Dim rwCol As DataRow
        Dim sirColoane As String = String.Empty
        For Each rwCol In tblCol.Select
            sirColoane &= ", " & rwCol.Item("name").ToString
        Next
        stergeVirgulaInitiala(sirColoane)
        ' An empty column list only raises a warning dialog; execution continues, and an empty
        ' string is returned to the caller.
        If String.IsNullOrEmpty(sirColoane) Then
            MessageBox.Show("Ceva nu e in regula, tabelul nu are nicio coloana. Nume tabel: " & numeTabel, "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        Return sirColoane
    End Function

End Class
