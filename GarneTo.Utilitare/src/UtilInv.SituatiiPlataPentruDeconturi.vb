' Copies rows from Echipament and two link tables into their Decont counterparts. It creates the
' missing Nivel 1011 structures, one for each day on which Decont structures exist under a
' codInvestitie, and links each Decont to one of them. It also copies prices from a price base
' onto Resursa rows and copies DenumireAlternativa values into the alias tables. The Nivel 1011
' structures must be created before the link insert runs, because that insert only finds
' structures that already carry the Decont's Data. The alias import runs a create, filter, insert
' and drop cycle on a freshly named scratch table, once for GrupResursa and once for each Resursa
' Tip from 1 to 5.
Option Strict On

Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.AccessControl
Imports System.Text.RegularExpressions

Partial Public Class UtilInv

    ''' <summary>
    ''' Copies the equipment rows of the codInvestitie that owns the given Decont, and of all its
    ''' sub-structures, into the Decont tables inside the caller's transaction. The codInvestitie is
    ''' the parent (codParinte) of the structure the Decont row points to. When that lookup yields
    ''' 0, the method returns without writing anything.
    ''' </summary>
    Private Shared Sub AducEchipamenteLaDecont(ByVal codDecont As Long, ByVal cnn As SqlConnection, ByVal tran As SqlTransaction)
        Dim da As SqlDataAdapter
        Dim cmd As SqlCommand
        Dim codInvestitie As Long
        Dim coduriStructuri As String
        Dim dt As DataTable
        Dim strSQL As String
        Dim lstTabele As List(Of String)
        Dim coloane As String
        Dim valori As String
        Dim col As DataColumn

        strSQL = "   SELECT InvestitieStructura.codStructura " & vbCrLf &
                 "   FROM Structura as InvestitieStructura INNER JOIN Structura as DecontStructura " & vbCrLf &
                 "           ON DecontStructura.codParinte=InvestitieStructura.codStructura" & vbCrLf &
                 "       INNER JOIN Decont " & vbCrLf &
                 "           ON Decont.codStructura=DecontStructura.codStructura" & vbCrLf &
                 "   WHERE codDecont=" & CStr(codDecont)
        codInvestitie = Optim.getLongValue(utilDB.executeScalar(strSQL, cnn, tran))
        If codInvestitie = 0 Then
            Exit Sub
        End If

        ' The list always starts with codInvestitie itself, and sub-structure codes follow after a
        ' comma only when there are any. For example, codInvestitie 7 with sub-structures "8, 9"
        ' gives "7, 8, 9", and with none it gives just "7".
        coduriStructuri = getCoduriSubStructuri(codInvestitie.ToString, cnn, tran, False, False, "")
        If coduriStructuri.Length > 0 Then
            coduriStructuri = ", " & coduriStructuri
        End If
        coduriStructuri = CStr(codInvestitie) & coduriStructuri

        ' Each entry is "source;target". Rows are read from the first table and inserted into the
        ' second, so the target must hold every column of the source plus codDecont, and also
        ' Ofertat for Link_Structura_Echipament.
        lstTabele = New List(Of String)
        lstTabele.Add("Echipament;EchipamentDecont")
        lstTabele.Add("Link_Structura_Echipament;Link_Decont_EchipamentDecont")
        lstTabele.Add("Link_DevizGeneralStructura_Echipament;Link_DevizGeneralStructura_EchipamentDecont")

        ' The command is created with the lookup text only to bind the connection and transaction,
        ' and its CommandText is replaced for each table below. The timeout is taken from the
        ' connection's own timeout.
        cmd = New SqlCommand(strSQL, cnn, tran)
        cmd.CommandTimeout = cnn.ConnectionTimeout
        da = New SqlDataAdapter(cmd)
        dt = New DataTable

        For Each tabele As String In lstTabele
            ' The column list always begins with codDecont, filled with the literal Decont code.
            ' For Link_Structura_Echipament, the source's Cantitate is also copied into the
            ' target's Ofertat column.
            coloane = "codDecont" & IIf(tabele.Split(";"c)(0) = "Link_Structura_Echipament", ", Ofertat", "").ToString
            valori = codDecont.ToString & IIf(tabele.Split(";"c)(0) = "Link_Structura_Echipament", ", Cantitate", "").ToString
            ' TOP 1 is only used to learn the source's column names. Fill builds the DataTable's
            ' columns even when no row comes back, and every column found is then copied by name.
            da.SelectCommand.CommandText = "SELECT Top 1 * FROM " & tabele.Split(";"c)(0)
            dt = New DataTable
            da.Fill(dt)
            For Each col In dt.Columns
                coloane = coloane & ", " & col.ColumnName
                valori = valori & ", " & col.ColumnName
            Next
            ' Copies only rows whose codStructura is in the list built above, so each source table
            ' needs a codStructura column. For codDecont 42 and Echipament the statement reads
            ' INSERT INTO EchipamentDecont (codDecont, c1, ...) SELECT 42, c1, ... FROM Echipament
            ' WHERE codStructura IN(7, 8, 9).
            strSQL = "   INSERT INTO " & tabele.Split(";"c)(1) & vbCrLf &
                     "       (" & coloane & ")" & vbCrLf &
                     "   SELECT " & valori & vbCrLf &
                     "   FROM " & tabele.Split(";"c)(0) & vbCrLf &
                     "   WHERE codStructura IN(" & coduriStructuri & ")"
            utilDB.executeNonQuery(strSQL, cnn, tran)
        Next
    End Sub

    ''' <summary>
    ''' Creates a ListaEchipamente structure under codNod, dated Today, with the collection type
    ''' passed as its integer value. It always passes True in the position where the overload below
    ''' forwards cuCodUnic.
    ''' </summary>
    Public Shared Function addListaEchipamenteNoua(ByVal codNod As Long, ByVal denumire As String, ByVal tipColectie As enum_tipuriColectii, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction) As Long
        Return AddStructuraNoua(codNod, enum_NivelStructuri.ListaEchipamente, denumire, True, cnn, tran, CInt(tipColectie), True, Today)
    End Function

    ''' <summary>
    ''' Same as addListaEchipamenteNoua, except that the caller chooses the flag forwarded as
    ''' cuCodUnic.
    ''' </summary>
    Public Shared Function addListaEchipamenteNouaCodStructura(ByVal codNod As Long, ByVal denumire As String, ByVal tipColectie As enum_tipuriColectii, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, ByVal cuCodUnic As Boolean) As Long
        Return AddStructuraNoua(codNod, enum_NivelStructuri.ListaEchipamente, denumire, True, cnn, tran, CInt(tipColectie), cuCodUnic, Today)
    End Function

    ''' <summary>
    ''' Returns True when making codStructura_ParinteNou the parent of codStructura_FiuNou would
    ''' create a cycle, that is, when the child already appears among the codes returned for the new
    ''' parent's ancestry. The lookup runs with Nothing as its second argument, and an empty result
    ''' means no cycle.
    ''' </summary>
    Public Shared Function relatieCirculara(ByVal codStructura_FiuNou As Long, ByVal codStructura_ParinteNou As Long) As Boolean
        Dim strIerarhie As String
        Dim TxtSplit() As String
        Dim intIndex As Integer
        Dim codStructura As Integer

        strIerarhie = getCoduriStructuriParinte(codStructura_ParinteNou.ToString, Nothing)
        If strIerarhie = "" Then
            Return False
        End If
        TxtSplit = strIerarhie.Split(","c)
        For intIndex = 0 To TxtSplit.GetUpperBound(0)
            ' Each element is converted to Integer, so a code outside the Integer range makes
            ' CType throw an OverflowException instead of returning False.
            codStructura = CType(TxtSplit(intIndex), Integer)
            If codStructura = codStructura_FiuNou Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Runs the two steps in the order the data needs. It first creates the missing Nivel 1011
    ''' structures for every codInvestitie (an empty list means no filter), then links Decont
    ''' structures to them, since the link insert joins on those structures.
    ''' </summary>
    Public Shared Sub AdaugareSituatiiPlataLipsaPentruDeconturi(ByRef cmm As SqlCommand)
        AdaugareSituatiiPlataLipsaPentruDeconturi(cmm, String.Empty)
        AdaugareLinkSituatiiPlataPentruDeconturi(cmm)
    End Sub

    ''' <summary>
    ''' Public entry that limits creation to the given comma-separated codInvestitie list. It does
    ''' not run the link step.
    ''' </summary>
    Public Shared Sub AdaugareSituatiiPlataLipsaPentruDeconturi(ByRef cmm As SqlCommand, ByVal coduriStructuriInvestitii As String)
        AdaugareSituatiiPlataLipsaPentruDeconturiEfectiv(cmm, coduriStructuriInvestitii)
    End Sub

    ''' <summary>
    ''' Finds each pair of codInvestitie and calendar day where a Decont structure sits three levels
    ''' below the codInvestitie, but no Nivel 1011 child of that codInvestitie has the same day. It
    ''' creates one such child per pair, using cmm's connection and transaction.
    ''' </summary>
    Private Shared Sub AdaugareSituatiiPlataLipsaPentruDeconturiEfectiv(ByRef cmm As SqlCommand, ByVal coduriStructuriInvestitii As String)
        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        da = New SqlDataAdapter(cmm)
        Dim codInvestitie As Long
        Dim codSituatie As Long
        Dim dataSituatie As DateTime
        Dim strSQL As String

        ' An empty or whitespace list stays as it is and leaves out both IN filters below, so
        ' every codInvestitie is scanned.
        coduriStructuriInvestitii = ListaCoduri(coduriStructuriInvestitii)
        ' Days are compared as YYYYMMDD integers (year*10000 + month*100 + day), so the time of
        ' day is ignored and several Decont rows on the same day collapse into one group. The LEFT
        ' JOIN together with the IS NULL test keeps only the groups that have no matching Nivel
        ' 1011 row.
        da.SelectCommand.CommandText = vbTab & "SELECT DeconturiDevize.*" & vbCrLf &
            vbTab & "FROM " & vbCrLf &
            vbTab & "(" & vbCrLf &
            vbTab & vbTab & "SELECT SInv.codStructura AS codInvestitie, YEAR(SDecDev.Data)*100*100+MONTH(SDecDev.Data)*100+DAY(SDecDev.Data) AS DataNumeric" & vbCrLf &
            vbTab & vbTab & "FROM Decont" & vbCrLf &
            vbTab & vbTab & vbTab & "INNER JOIN Structura AS SDecDev" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & " ON Decont.codStructura = SDecDev.codStructura" & vbCrLf &
            vbTab & vbTab & vbTab & "INNER JOIN Structura AS SDev" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & " ON SDecDev.codParinte = SDev.codStructura" & vbCrLf &
            vbTab & vbTab & vbTab & "INNER JOIN Structura AS SOb" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & " ON SDev.codParinte = SOb.codStructura" & vbCrLf &
            vbTab & vbTab & vbTab & "INNER JOIN Structura AS SInv" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & " ON SOb.codParinte = SInv.codStructura" & vbCrLf &
            "       " &
            IIf(String.IsNullOrEmpty(coduriStructuriInvestitii), String.Empty, " WHERE SInv.codStructura IN (" & coduriStructuriInvestitii & ")" & vbCrLf).ToString &
            vbTab & vbTab & "GROUP BY SInv.codStructura, YEAR(SDecDev.Data)*100*100+MONTH(SDecDev.Data)*100+DAY(SDecDev.Data)" & vbCrLf &
            vbTab & ") AS DeconturiDevize LEFT JOIN " & vbCrLf &
            vbTab & "(" & vbCrLf &
            vbTab & vbTab & "SELECT codParinte AS codInvestitie, YEAR(Data)*100*100+MONTH(Data)*100+DAY(Data) AS DataNumeric " & vbCrLf &
            vbTab & vbTab & "FROM Structura " & vbCrLf &
            vbTab & vbTab & "WHERE Nivel=" & CStr(1011L) & vbCrLf &
            CStr(IIf(String.IsNullOrEmpty(coduriStructuriInvestitii), String.Empty, " AND codParinte IN (" & coduriStructuriInvestitii & ")" & vbCrLf)) &
            vbTab & ") AS DeconturiInvestitie" & vbCrLf &
            vbTab & vbTab & " ON DeconturiInvestitie.codInvestitie = DeconturiDevize.codInvestitie" & vbCrLf &
            vbTab & vbTab & "AND DeconturiInvestitie.DataNumeric   = DeconturiDevize.DataNumeric  " & vbCrLf &
            vbTab & "WHERE DeconturiInvestitie.codInvestitie IS NULL"
        da.Fill(dt)

        ' dt.Select() with no filter returns every row, in table order.
        For Each row As DataRow In dt.Select()
            codInvestitie = Optim.getLongValue(row("codInvestitie"))
            ' DataNumeric is read back as text and cut at positions 0-4, 4-2 and 6-2, which relies
            ' on a four-digit year producing exactly eight digits.
            dataSituatie = New DateTime(Optim.getIntegerValue(row("DataNumeric").ToString.Substring(0, 4)),
                                        Optim.getIntegerValue(row("DataNumeric").ToString.Substring(4, 2)),
                                        Optim.getIntegerValue(row("DataNumeric").ToString.Substring(6, 2)))
            ' The name embeds CStr(dataSituatie), which formats the date with the current culture.
            ' The returned code belongs to the new structure and is used by the update below.
            codSituatie = AddStructuraNoua(codInvestitie, enum_NivelStructuri.DecontInvestitie, "Situatie de plata - " & CStr(dataSituatie), False, cmm.Connection, cmm.Transaction, 0L, True, dataSituatie)
            ' Sets Data to the day at midnight. The link step joins on SSit.Data = SDec.Data, so
            ' this column is what Decont structures are matched against.
            strSQL = "UPDATE Structura SET Data=" & Optim.DataInString(dataSituatie) & " WHERE codStructura=" & CStr(codSituatie)
            utilDB.executeNonQuery(strSQL, cmm)
        Next
        ' Called once, after every structure in the loop has been added, and also when the loop
        ' created none.
        clsGetCod.SalvareCod()
    End Sub

    ''' <summary>
    ''' Inserts one Link_SituatiiPlata_Decont row for each Decont structure that has no link yet and
    ''' whose Data equals the Data of a Nivel 1011 child of its codInvestitie. The path is SInv
    ''' (Nivel 100), then SOb (Nivel strictly between 100 and 1000), then SDev (1001 or 1008), then
    ''' SDec (1002 or 1009). Grouping by SDec gives one row per Decont, and when several Nivel 1011
    ''' structures match, MAX picks the highest codStructura. The insert is not limited by any code
    ''' list.
    ''' </summary>
    Private Shared Sub AdaugareLinkSituatiiPlataPentruDeconturi(ByRef cmm As SqlCommand)
        Dim rezultat As Object
        Dim strSQL As String = vbTab & "INSERT INTO Link_SituatiiPlata_Decont" & vbCrLf &
            vbTab & "    (codStructuraSituatiePlata, codStructuraDecont)" & vbCrLf &
            vbTab & "SELECT StructInv.codSit, StructInv.codDec" & vbCrLf &
            vbTab & "FROM " & vbCrLf &
            vbTab & vbTab & "(" & vbCrLf &
            vbTab & vbTab & vbTab & "SELECT MAX(SInv.codParinte) as codCol, MAX(SInv.codStructura) AS codInv, MAX(SSit.codStructura) AS codSit, " & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & "   MAX(SOb.codStructura) AS codOb, MAX(SDev.codStructura) AS codDev, SDec.codStructura AS codDec" & vbCrLf &
            vbTab & vbTab & vbTab & "FROM Structura AS SInv " & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & "INNER JOIN Structura AS SOb" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & " ON SInv.codStructura = SOb.codParinte " & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & "INNER JOIN Structura AS SDev" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & " ON SOb.codStructura = SDev.codParinte " & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & "INNER JOIN Structura AS SDec" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & " ON SDev.codStructura = SDec.codParinte" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & "INNER JOIN Structura AS SSit" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & " ON SInv.codStructura = SSit.codParinte " & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & "AND SSit.Data=SDec.Data" & vbCrLf &
            vbTab & vbTab & vbTab & "WHERE (SInv.Nivel = 100)" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & "AND (SOb.Nivel > 100) " & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & "AND (SOb.Nivel < 1000) " & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & "AND (SDev.Nivel = 1001 OR SDev.Nivel=1008) " & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & "AND (SDec.Nivel = 1002 OR SDec.Nivel=1009) " & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & "AND (SSit.Nivel = 1011)" & vbCrLf &
            "           GROUP BY SDec.codStructura " & vbCrLf &
            vbTab & vbTab & ") AS StructInv " & vbCrLf &
            vbTab & vbTab & "LEFT OUTER JOIN Link_SituatiiPlata_Decont" & vbCrLf &
            vbTab & vbTab & vbTab & " ON StructInv.codDec = Link_SituatiiPlata_Decont.codStructuraDecont" & vbCrLf &
            vbTab & "WHERE Link_SituatiiPlata_Decont.codStructuraDecont  IS NULL"
        rezultat = utilDB.executeNonQuery(strSQL, cmm)
    End Sub

    ''' <summary>
    ''' Copies prices from price base codBP onto the Resursa rows of every deviz under the given
    ''' codInvestitie list and its sub-structures. It runs one UPDATE for each Resursa Tip from 1 to
    ''' 4, all in one transaction on a connection it opens itself. Any failure rolls back all four
    ''' updates and rethrows, and the connection is closed in every case.
    ''' </summary>
    Public Shared Sub sincronizareBPInvestitie(ByVal coduriInvestitii As String, ByVal codBP As Long)
        Dim cmd As SqlCommand
        Dim cnn As SqlConnection
        Dim coduriStructuri As String
        Dim coduriDevize As String
        Dim strSQL As String
        Dim tran As SqlTransaction
        Dim nrRanduri As Long

        coduriInvestitii = ListaCoduri(coduriInvestitii)
        ' Uses the overload without a connection, because this method has not opened its own yet.
        ' The codInvestitie codes are appended after the sub-structure codes, so the deviz lookup
        ' covers both.
        coduriStructuri = getCoduriSubStructuri(coduriInvestitii, False, False, "")
        coduriStructuri = coduriStructuri & IIf(coduriStructuri = "", "", ", ").ToString & coduriInvestitii
        coduriDevize = getCoduriDeviz(coduriStructuri)

        cnn = New SqlConnection(utilDB.dataBaseConnectionString)
        cmd = cnn.CreateCommand
        Try
            cnn.Open()
            tran = cnn.BeginTransaction
            cmd.Transaction = tran
            Try
                ' For Tip 1, besides the price it copies the offer and partner fields and the CAEN
                ' and CPSA codes and names. All joins are inner, so a Resursa whose material has
                ' no CPSA link, or no price in codBP, keeps its current values. Rows with UM '%'
                ' or codSursa 0 are skipped.
                strSQL = "UPDATE Resursa SET Pret = PMO.Pret, Moneda = PMO.Moneda, SursaPret = '" & utilListePreturi.SursaPret.Pret_BazaPret_Investitii.ToString &
                    "', DataSetarePret = LBPM.DataSetarePret, " & vbCrLf &
                    "   DataPret = PMO.Data, SimbolOferta = MO.codEx, DenumireOferta = MO.Denumire, UMOferta = MO.UM, codPartener = P.codPartener, " & vbCrLf &
                    "   DenumirePartener = P.Denumire, codGrup1Oferta = CAEN.codCAEN, codGrup2Oferta = CPSA.codCPSA, DenumireGrup1Oferta = CAEN.Denumire, " & vbCrLf &
                    "   DenumireGrup2Oferta = CPSA.Denumire " & vbCrLf &
                    "FROM Resursa INNER JOIN MaterialTehnologic MT ON Resursa.codSursa = MT.codMaterial INNER JOIN Link_BazaPret_Material LBPM ON " & vbCrLf &
                    "   MT.codMaterial = LBPM.codMaterial INNER JOIN PretMaterialOferta PMO ON LBPM.codPretMaterialOferta = PMO.codPretMaterialOferta INNER JOIN " & vbCrLf &
                    "   MaterialOferta MO ON PMO.codMaterialOferta = MO.codMaterialOferta INNER JOIN Parteneri P ON MO.codPartener = P.codPartener INNER JOIN " & vbCrLf &
                    "   Link_MaterialOferta_CPSA LMOC ON MO.codMaterialOferta = LMOC.codMaterialOferta INNER JOIN CPSA ON LMOC.codCAEN = CPSA.codCAEN AND LMOC.codCPSA = CPSA.codCPSA " & vbCrLf &
                    "   INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN " & vbCrLf &
                    "WHERE Resursa.codDeviz IN (" & coduriDevize &
                    " ) AND Resursa.Tip = 1 AND Resursa.UM <> '%' AND Resursa.codSursa <> 0 AND LBPM.codBazaPret = " & CStr(codBP)
                cmd.CommandText = strSQL
                nrRanduri = cmd.ExecuteNonQuery()

                ' Tip 2, 3 and 4 follow the same pattern with only price, currency, SursaPret and
                ' the two dates. Each joins the source table, its price table and its
                ' Link_BazaPret table, and the link row must belong to codBP.
                strSQL = "UPDATE Resursa SET Pret = PM.Pret, Moneda = PM.Moneda, SursaPret = '" & utilListePreturi.SursaPret.Pret_BazaPret_Investitii.ToString &
                    "', DataSetarePret = LBPM.DataSetarePret, DataPret = PM.Data " & vbCrLf &
                    "FROM Resursa INNER JOIN Manopera M ON Resursa.codSursa = M.codManopera INNER JOIN PretManopera PM ON M.codManopera = PM.codManopera " & vbCrLf &
                    "   INNER JOIN Link_BazaPret_Manopera LBPM ON PM.codPretManopera = LBPM.codPretManopera " & vbCrLf &
                    "WHERE Resursa.codDeviz IN (" & coduriDevize &
                    " ) AND Resursa.Tip = 2 AND Resursa.codSursa <> 0 AND LBPM.codBazaPret = " & CStr(codBP)
                cmd.CommandText = strSQL
                nrRanduri = cmd.ExecuteNonQuery()

                strSQL = "UPDATE Resursa SET Pret = PU.Pret, Moneda = PU.Moneda, SursaPret = '" & utilListePreturi.SursaPret.Pret_BazaPret_Investitii.ToString &
                    "', DataSetarePret = LBPU.DataSetarePret, DataPret = PU.Data " & vbCrLf &
                    "FROM Resursa INNER JOIN Utilaj U ON Resursa.codSursa = U.codUtilaj INNER JOIN PretUtilaj PU ON U.codUtilaj = PU.codUtilaj " & vbCrLf &
                    "   INNER JOIN Link_BazaPret_Utilaj LBPU ON PU.codPretUtilaj = LBPU.codPretUtilaj " & vbCrLf &
                    "WHERE Resursa.codDeviz IN (" & coduriDevize &
                    " ) AND Resursa.Tip = 3 AND Resursa.codSursa <> 0 AND LBPU.codBazaPret = " & CStr(codBP)
                cmd.CommandText = strSQL
                nrRanduri = cmd.ExecuteNonQuery()

                strSQL = "UPDATE Resursa SET Pret = PT.Pret, Moneda = PT.Moneda, SursaPret = '" & utilListePreturi.SursaPret.Pret_BazaPret_Investitii.ToString &
                    "', DataSetarePret = LBPT.DataSetarePret, DataPret = PT.Data " & vbCrLf &
                    "FROM Resursa INNER JOIN Transport T ON Resursa.codSursa = T.codTransport INNER JOIN PretTransport PT ON T.codTransport = PT.codTransport " & vbCrLf &
                    "   INNER JOIN Link_BazaPret_Transport LBPT ON PT.codPretTransport = LBPT.codPretTransport " & vbCrLf &
                    "WHERE Resursa.codDeviz IN (" & coduriDevize &
                    " ) AND Resursa.Tip = 4 AND Resursa.codSursa <> 0 AND LBPT.codBazaPret = " & CStr(codBP)
                cmd.CommandText = strSQL
                nrRanduri = cmd.ExecuteNonQuery()

                ' Reached, and committed, only after all four updates succeed.
                tran.Commit()
            Catch ex As Exception
                tran.Rollback()
                Throw ex
            End Try
        Finally
            cnn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Copies the alternative names used in the codInvestitie devizes into alias tables.
    ''' GrupResursa rows of Tip 'A' go into AliasVariante first, then AliasResurse handles each
    ''' Resursa Tip. Only names not already present as Alias are added, and only for sources that
    ''' exist in the target table.
    ''' </summary>
    Public Shared Sub PreluareAliasuriDevize(ByVal coduriInvestitii As String)
        Dim numeTabelTemp As String
        Dim codMax As Long
        Dim nrTabel As Integer
        Dim getCod As clsGetCod
        Dim strSQL As String = ""

        coduriInvestitii = ListaCoduri(coduriInvestitii)
        numeTabelTemp = "AliasVarianteTemp"
        ' Probes sys.tables for AliasVarianteTemp0, 1, 2 and so on, and takes the first suffix
        ' with no table of that name. This way an existing table of that name does not make the
        ' SELECT INTO below fail.
        nrTabel = -1
        Do
            nrTabel += 1
            strSQL = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & numeTabelTemp & nrTabel.ToString & "'"
        Loop While CInt(utilDB.executeScalar(strSQL)) <> 0
        numeTabelTemp &= nrTabel.ToString

        ' Builds the scratch table with one row per (DenumireAlternativa, codSursa) pair, keeping
        ' the highest codGrupResursa. The Deviz's structure must sit two levels below a listed
        ' codInvestitie, as the child of one of its children.
        strSQL = "SELECT MAX(G.codGrupResursa) AS codGrupResursa, G.DenumireAlternativa, G.codSursa                                          " & vbCrLf &
            "INTO " & numeTabelTemp &
            " " & vbTab & "                                                                                                " & vbCrLf &
            "FROM GrupResursa AS G                                                                                                      " & vbCrLf &
            vbTab & vbTab & "INNER JOIN Deviz AS D ON D.codDeviz=G.codDeviz                                                                      " & vbCrLf &
            vbTab & vbTab & "INNER JOIN Structura AS S1 ON S1.codStructura=D.codStructura                                                        " & vbCrLf &
            vbTab & vbTab & "INNER JOIN Structura AS S2 ON S2.codStructura=S1.codParinte                                                         " & vbCrLf &
            "WHERE G.codSursa>0 AND G.Tip='A' AND S2.codParinte IN(" & coduriInvestitii &
            ") GROUP BY G.DenumireAlternativa, G.codSursa "
        utilDB.executeScalar(strSQL)

        ' Removes from the scratch table every name that already exists as an Alias, so a rerun
        ' does not add the same alias twice.
        strSQL = "DELETE FROM " & numeTabelTemp & vbCrLf &
            "FROM         AliasVariante AS A INNER JOIN                                         " & vbCrLf &
            "                      " & numeTabelTemp & " AS AI ON A.Alias = AI.DenumireAlternativa  "
        utilDB.executeScalar(strSQL)

        ' New codAliasVarianta values are getCodMax's result plus ROW_NUMBER ordered by
        ' codGrupResursa. If getCodMax returns 120 and three rows remain, the codes are 121, 122
        ' and 123.
        getCod = New clsGetCod("AliasVariante", "codAliasVarianta")
        codMax = getCod.getCodMax()

        ' The inner join with Variante drops names whose codSursa has no Variante row. Numbering
        ' is applied after that join, so the new codes stay contiguous.
        strSQL = "INSERT INTO AliasVariante(Alias, codAliasVarianta, codVarianta) SELECT " & vbCrLf &
            "A.DenumireAlternativa, (ROW_NUMBER() OVER (ORDER BY codGrupResursa)) + " & CStr(codMax) &
            " AS codAliasVarianta, A.codSursa " & vbCrLf &
            "FROM " & numeTabelTemp & " AS A INNER JOIN Variante AS V ON V.codVarianta=A.codSursa"
        utilDB.executeScalar(strSQL)

        ' Dropping the scratch table frees its name for the next run.
        strSQL = "DROP TABLE " & numeTabelTemp
        utilDB.executeScalar(strSQL)

        ' Tip values 1 to 5 select the Resursa rows whose names go to the matching alias table,
        ' each checked against its own source table.
        AliasResurse(1, coduriInvestitii, "AliasMaterialeTemp", "AliasMateriale", "codAliasMaterial", "MaterialTehnologic", "codMaterial")
        AliasResurse(2, coduriInvestitii, "AliasManoperaTemp", "AliasManopera", "codAliasManopera", "Manopera", "codManopera")
        AliasResurse(3, coduriInvestitii, "AliasUtilajTemp", "AliasUtilaj", "codAliasUtilaj", "Utilaj", "codUtilaj")
        AliasResurse(4, coduriInvestitii, "AliasTransportTemp", "AliasTransport", "codAliasTransport", "Transport", "codTransport")
        AliasResurse(5, coduriInvestitii, "AliasListeResurseTemp", "AliasListeResurse", "codAliasListaResurse", "ListaResurse", "codListaResurse")
    End Sub

    ''' <summary>
    ''' Runs the same cycle as the GrupResursa step, on Resursa rows of the given Tip. It finds a
    ''' free scratch-table name, fills the table, prunes known aliases, copies the rest into
    ''' tabelAliasOriginal with codes above getCodMax, and drops the table. The table and column
    ''' names are concatenated into the SQL as given.
    ''' </summary>
    Private Shared Sub AliasResurse(ByVal tip As Integer, ByVal coduriInvestitii As String, ByVal tabelaliasTemp As String, ByVal tabelAliasOriginal As String, ByVal coloanaCodAlias As String, ByVal tabelFaraAlias As String, ByVal ColoanaCodTabelFaraAlias As String)
        Dim numeTabelTemp As String
        Dim codMax As Long
        Dim nrTabel As Integer
        Dim getCod As clsGetCod
        Dim strSQL As String = ""

        numeTabelTemp = tabelaliasTemp
        nrTabel = -1
        Do
            nrTabel += 1
            strSQL = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & numeTabelTemp & nrTabel.ToString & "'"
        Loop While CInt(utilDB.executeScalar(strSQL)) <> 0
        numeTabelTemp &= nrTabel.ToString

        ' Keeps one row per (DenumireAlternativa, codSursa), with the highest codResursa; that
        ' value orders the new alias codes.
        strSQL = "SELECT MAX(codResursa) AS codResursa, DenumireAlternativa, codSursa " & vbCrLf &
            vbTab & "INTO  " & numeTabelTemp & vbCrLf &
            "FROM Resursa AS R" & vbCrLf &
            vbTab & vbTab & "INNER JOIN Deviz AS D ON D.codDeviz=R.codDeviz   " & vbCrLf &
            vbTab & vbTab & "INNER JOIN Structura AS S1 ON S1.codStructura=D.codStructura " & vbCrLf &
            vbTab & vbTab & "INNER JOIN Structura AS S2 ON S2.codStructura=S1.codParinte " & vbCrLf &
            "WHERE R.codSursa>0 AND R.Tip=" & CStr(tip) &
            " AND S2.codParinte IN(" & coduriInvestitii &
            ") GROUP BY R.DenumireAlternativa, R.codSursa"
        utilDB.executeScalar(strSQL)

        strSQL = "DELETE FROM " & numeTabelTemp & vbCrLf &
            "FROM         " & tabelAliasOriginal & " AS A INNER JOIN" & vbCrLf &
            "                     " & numeTabelTemp & " AS AI ON A.Alias = AI.DenumireAlternativa"
        utilDB.executeScalar(strSQL)

        getCod = New clsGetCod(tabelAliasOriginal, coloanaCodAlias)
        codMax = getCod.getCodMax()

        ' Fills Alias, the alias code column and ColoanaCodTabelFaraAlias. The join with
        ' tabelFaraAlias on that column keeps only codSursa values that exist there.
        strSQL = "INSERT INTO " & tabelAliasOriginal & "(Alias, " & coloanaCodAlias & ", " & ColoanaCodTabelFaraAlias & ") " & vbCrLf &
            vbTab & "SELECT " & vbCrLf &
            vbTab & vbTab & "A.DenumireAlternativa, " & vbCrLf &
            vbTab & vbTab & "(ROW_NUMBER() OVER (ORDER BY codResursa)) + " & CStr(codMax) & " AS " & coloanaCodAlias & "," & vbCrLf &
            vbTab & vbTab & "A.codSursa " & vbCrLf &
            vbTab & "FROM " & numeTabelTemp & " AS A " & vbCrLf &
            vbTab & vbTab & "INNER JOIN " & tabelFaraAlias & " AS V " & vbCrLf &
            vbTab & vbTab & vbTab & "ON V." & ColoanaCodTabelFaraAlias & "=A.codSursa"
        utilDB.executeScalar(strSQL)

        strSQL = "DROP TABLE " & numeTabelTemp
        utilDB.executeScalar(strSQL)
    End Sub

    ''' <summary>
    ''' Replaces each [name] token in expresie with its value from dic_params followed by a space,
    ''' and each unknown name with 0, then reports unknown names through a message box. For example,
    ''' "[a]*[b]" with a = "5" and no b gives "5 *0". Tokens made only of digits, such as [3], are
    ''' left unchanged.
    ''' </summary>
    Public Shared Function ParseExpresieNumaiVal(ByVal expresie As String, ByVal dic_params As Dictionary(Of String, String)) As String
        Dim lst_nedefiniti As New List(Of String)
        Dim semn As String

        ' Only letters and digits may appear between the brackets, so [a_b] and [a b] are not
        ' taken as parameters.
        Dim rgxParam As New Regex("\[[A-Za-z0-9]+]")
        Dim lst_potential_params As New List(Of Match)
        Dim matches As MatchCollection
        matches = rgxParam.Matches(expresie)
        If matches.Count <> 0 Then
            For Each itemMatch As Match In matches
                If Not lst_potential_params.Contains(itemMatch) Then
                    lst_potential_params.Add(itemMatch)
                End If
            Next

            Dim idxMatch As Integer = 0
            Dim rgx_Num As New Regex("\[[0-9]+]")
            ' Iterates over a copy so that entries can be removed from the list itself.
            For Each itemMatch As Match In lst_potential_params.ToList
                If rgx_Num.Match(itemMatch.Value).Success Then
                    lst_potential_params.Remove(itemMatch)
                End If
                idxMatch += 1
            Next
        End If
        If lst_potential_params.Count = 1 AndAlso lst_potential_params(0) Is Nothing Then
        Else
            For idxPotential As Integer = 0 To lst_potential_params.Count - 1
                Dim actualParam As String = lst_potential_params(idxPotential).Value.Replace("[", "").Replace("]", "")
                semn = ""
                If dic_params.Keys.Contains(actualParam) Then
                    semn = String.Empty
                    semn = semn & dic_params(actualParam) & " "
                    ' Replace substitutes every occurrence of the token at once, so a repeated
                    ' token is fully handled on its first match.
                    expresie = expresie.Replace(lst_potential_params(idxPotential).Value, semn)
                Else
                    expresie = expresie.Replace(lst_potential_params(idxPotential).Value, "0")
                    lst_nedefiniti.Add(actualParam)
                End If
            Next
            ' The message appears once, however many names were unknown.
            If lst_nedefiniti.Count > 0 Then
                MsgBox("Parametri nedefiniti detectati, valoarea a fost initializata cu '0'")
            End If
        End If
        Return expresie
    End Function

    ''' <summary>
    ''' Adds a rule granting or denying rights to account on the file, then writes the ACL back. Any
    ''' exception from reading or writing the ACL is caught and discarded, so the method returns
    ''' normally either way.
    ''' </summary>
    Public Shared Sub AddFileSecurity(ByVal filename As String, ByVal account As String, ByVal rights As FileSystemRights, ByVal controlType As AccessControlType)
        Try
            Dim fSecurity As FileSecurity = File.GetAccessControl(filename)
            fSecurity.AddAccessRule(New FileSystemAccessRule(account, rights, controlType))
            File.SetAccessControl(filename, fSecurity)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites a comma-separated code list in canonical form: each part is trimmed, parsed as a
    ''' Long with the invariant culture, and the parts are joined with ", ". For example, " 12 ,+7"
    ''' becomes "12, 7". Null, empty or whitespace input is returned unchanged. An empty part, as in
    ''' "1,,2", or a non-numeric one makes Long.Parse throw a FormatException.
    ''' </summary>
    Private Shared Function ListaCoduri(ByVal coduri As String) As String
        If String.IsNullOrWhiteSpace(coduri) Then
            Return coduri
        End If
        Dim parti As New List(Of String)
        For Each parte As String In coduri.Split(","c)
            parti.Add(Long.Parse(parte.Trim(), System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.InvariantCulture).ToString(System.Globalization.CultureInfo.InvariantCulture))
        Next
        Return String.Join(", ", parti)
    End Function

End Class
