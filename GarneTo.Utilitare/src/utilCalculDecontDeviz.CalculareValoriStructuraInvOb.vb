' Rolls up cost, weight and count columns of the Structura tree and builds SQL for settlement
' (decont) quantities and values. CalculareValoriStructuraInvOb sums the rows two levels below
' each investment into their objects and into the investment itself, using a temporary table for
' each pass. It then sets child shares (Pondere) and marks the investments as calculated.
' ModificCantitateDecont rewrites quantities in three settlement link tables.
' getValoareTotalaDecont builds one SQL expression per cost category, wrapped by
' ModificaExpresiiIncludeRecapitulatie when summary indices exist, and converts the resulting row
' to the chosen currency.
Imports System.Data.SqlClient
Imports FormatareControale

Partial Public Class utilCalculDecontDeviz

#Region "Functii specifice inventar"

#Region "Calcul Inventar"
    ''' <summary>
    ''' Recomputes totals for the investments found from codStructura, running every statement on
    ''' the caller's cmm. Pass one writes sums of estimate rows into object rows. Pass two writes
    ''' sums of the same estimate rows into investment rows. Pondere is then derived from those
    ''' fresh totals, so that step must stay after the loop.
    ''' </summary>
    Public Shared Sub CalculareValoriStructuraInvOb(ByVal codStructura As Long, ByRef cmm As SqlCommand)
        'generam numele temporare unic, in cazul in care in alta sesiune mai exista deja 
        Dim denumireTemporara As String = utilEdDev.denumireTabelTempCalculDeviz
        ' Appends "x" until no user table of that name exists. For example, if the base name and
        ' the base name plus "x" are both taken, the name plus "xx" is used. A table left behind
        ' by a failed run therefore never blocks the SELECT INTO below.
        While CInt(utilDB.executeScalar("SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & denumireTemporara & "'", cmm)) > 0
            denumireTemporara &= "x"
        End While

        'alegem toti investitia ceruta
        Dim coduriInv As String = UtilInv.getCoduriInvestitiiDinSubstructura(codStructura.ToString, cmm)
        ' An empty list becomes "-1", so every IN(...) clause below stays valid SQL instead of
        ' IN().
        If String.IsNullOrEmpty(coduriInv) Then coduriInv = "-1"

        ' Each name is used as a column of the estimate row in the inner SELECT and as the target
        ' column in the UPDATE, so any name added here must exist in Structura under that exact
        ' name.
        Dim groupByName As New List(Of String)
        groupByName.Add("CheltDirMaterial")
        groupByName.Add("CheltDirManopera")
        groupByName.Add("CheltDirUtilaj")
        groupByName.Add("CheltDirTransport")
        groupByName.Add("CheltDirTransportResursa")
        groupByName.Add("CheltDirTransportFraht")
        groupByName.Add("CheltDirTransportArticol")
        groupByName.Add("GreutateMateriale")
        groupByName.Add("GreutateSantier")
        groupByName.Add("OreManopera")
        groupByName.Add("ValoareMaterialBeneficiar")
        groupByName.Add("GreutateMaterialBeneficiar")
        groupByName.Add("NumarDevize")
        groupByName.Add("NrArticoleDeviz")
        groupByName.Add("ValoareEchipamente")
        groupByName.Add("ValoareEstimata")
        groupByName.Add("Valoare")
        groupByName.Add("ValoareRecapitulatieMaterial")
        groupByName.Add("ValoareRecapitulatieManopera")
        groupByName.Add("ValoareRecapitulatieUtilaj")
        groupByName.Add("ValoareRecapitulatieTransport")
        groupByName.Add("ValoareRecapitulatieTransportTRA")
        groupByName.Add("ValoareRecapitulatieTransportSantier")
        groupByName.Add("ValoareRecapitulatieTransportFraht")
        groupByName.Add("ValoareDevize")

        'scriem textul definition Select
        Dim selectSelect As String = "              SELECT StrInv.codStructura AS codStrInv" & vbCrLf &
                                     "                   , StrObe.codStructura AS codStrObe" & vbCrLf &
                                     "                   , StrDev.codStructura AS codStrDev"
        ' Values are always read from StrDev, the grandchild of the investment. Both the object
        ' totals and the investment totals therefore come from estimate rows, never from already
        ' updated object rows.
        For Each t As String In groupByName
            selectSelect &= vbCrLf & "                   , StrDev." & t
        Next
        ' The LEFT JOINs keep investments without objects and objects without estimates; their
        ' NULL values become 0 through the ISNULL inside each SUM.
        selectSelect &= vbCrLf & "               FROM Structura AS StrInv LEFT JOIN" & vbCrLf &
                        "                   Structura AS StrObe ON StrInv.codStructura = StrObe.codParinte LEFT JOIN" & vbCrLf &
                        "                   Structura AS StrDev ON StrObe.codStructura = StrDev.codParinte" & vbCrLf &
                        "               WHERE StrInv.codStructura IN(" & coduriInv & ")"

        ' StrObe groups by object and StrInv groups by investment. Rows with no object produce a
        ' NULL codStrObe group, which the INNER JOIN in the UPDATE matches to no Structura row.
        Dim denumireColoane As New List(Of String)
        denumireColoane.Add("StrObe")
        denumireColoane.Add("StrInv")

        Dim definitionSel As String
        Dim result As Object
        For Each denumireColoana As String In denumireColoane

            '/**************************** INTOARCEM VALORILE IN LINIA CORESPUNZATOATARE DE DEVIZ ********************************/
            definitionSel = "   SELECT    xxxx.cod" & denumireColoana
            For Each s As String In groupByName
                definitionSel &= vbCrLf & "           , SUM(ISNULL(xxxx." & s & ", 0)) AS " & s
            Next
            ' SELECT INTO creates the table, so it must not exist yet. This is why each iteration
            ' drops it before the next one reuses the name.
            definitionSel &= vbCrLf & "   INTO " & denumireTemporara & vbCrLf &
                              "   FROM " & vbCrLf &
                              "       (" & vbCrLf &
                              selectSelect & vbCrLf &
                              "       ) AS xxxx" & vbCrLf &
                              "   GROUP BY xxxx.cod" & denumireColoana

            ' The temporary table holds one row per object or investment, with a summed value for
            ' each column in groupByName.
            result = utilDB.executeNonQuery(definitionSel, cmm)

            '/***************************/ SCRIEM VALORILE REZULTATE IN STRUCTURA /***************************/'
            definitionSel = "   UPDATE Structura" & vbCrLf &
                            "   SET "


            ' ok is False only for the first assignment, so no comma precedes it. IIf returns
            ' Object, hence the ToString.
            Dim ok As Boolean = False
            For Each s As String In groupByName
                definitionSel &= vbCrLf & "       " & IIf(ok, ",", " ").ToString & s & " = " & denumireTemporara & "." & s
                ok = True
            Next

            ' Only Structura rows whose codStructura equals a group key receive the sums; all
            ' other rows are left untouched.
            definitionSel &= vbCrLf & "   FROM Structura" & vbCrLf &
                              "       INNER JOIN " & denumireTemporara & vbCrLf &
                              "            ON Structura.codStructura = " & denumireTemporara & ".cod" & denumireColoana
            result = utilDB.executeNonQuery(definitionSel, cmm)

            ' Dropping the table here frees the name for the second pass of the loop.
            definitionSel = "DROP TABLE " & denumireTemporara
            result = utilDB.executeNonQuery(definitionSel, cmm)
        Next

        '/***************************/ CALCULARE PONDERI /***************************'
        definitionSel = "	UPDATE S_Copil" & vbCrLf &
                        "	SET S_Copil.Pondere = " & vbCrLf &
                        "		CASE WHEN  ISNULL(S_Parinte.CheltDirMaterial,0.0) + ISNULL(S_Parinte.CheltDirManopera,0)+ ISNULL(S_Parinte.CheltDirUtilaj,0.0)+ ISNULL(S_Parinte.CheltDirTransport,0.0)=0.0 " & vbCrLf &
                        "			THEN 0.0 " & vbCrLf &
                        "			ELSE " & vbCrLf &
                        "				(ISNULL(  S_Copil.CheltDirMaterial,0.0)+ISNULL(  S_Copil.CheltDirManopera,0.0)+ISNULL(  S_Copil.CheltDirUtilaj,0.0)+ISNULL(  S_Copil.CheltDirTransport,0.0))" & vbCrLf &
                        "				/" & vbCrLf &
                        "				(ISNULL(S_Parinte.CheltDirMaterial,0.0)+ISNULL(S_Parinte.CheltDirManopera,0.0)+ISNULL(S_Parinte.CheltDirUtilaj,0.0)+ISNULL(S_Parinte.CheltDirTransport,0.0)) * 100.0 " & vbCrLf &
                        "			END" & vbCrLf &
                        "	FROM Structura AS S_Copil " & vbCrLf &
                        "		INNER JOIN Structura AS S_Parinte" & vbCrLf &
                        "			 ON S_Copil.codParinte = S_Parinte.codStructura " & vbCrLf &
                        "	WHERE S_Parinte.codStructura IN(" & coduriInv & ") OR S_Parinte.codParinte IN(" & coduriInv & ")"
        ' Pondere is the child's sum of the four direct costs as a percentage of the parent's sum
        ' of the same four costs, and 0 when the parent's sum is 0. For example, a child costing
        ' 250 under a parent costing 1000 gets 25. The WHERE clause covers objects under an
        ' investment and estimates under those objects.
        result = utilDB.executeNonQuery(definitionSel, cmm)

        ' Flags every investment processed by this call, including when coduriInv was replaced by
        ' -1.
        definitionSel = "UPDATE Structura SET InvestitieCalculata=CAST(1 AS BIT) WHERE codStructura IN(" & coduriInv & ")"
        result = utilDB.executeNonQuery(definitionSel, cmm)

    End Sub

#End Region

#End Region

#Region "Functii specifice devize"

    ''' <summary>
    ''' Wraps each ByRef expression once per level from 0 to nivelMaximRecapitulatie inclusive, so 5
    ''' gives six nested layers. Each layer multiplies by (1 + level index/100). Material and labour
    ''' also get an additive term: weight in tonnes times TotalIndiciGreutateMaterial_n, or
    ''' OreManopera times TotalIndiciOreManopera_n. For example, material 1000 with index 10 at
    ''' level 0 and 5 at level 1, and no weight term, gives 1100 and then 1155. The R. columns must
    ''' be available in the query that uses these strings.
    ''' </summary>
    Private Shared Sub ModificaExpresiiIncludeRecapitulatie(ByRef valoareMaterial As String, ByRef valoareManopera As String, ByRef valoareUtulaj As String, ByRef valoareUtulajElectric As String, ByRef valoareUtulajTermic As String, ByRef valoareTransport As String, ByRef valoareTransportFraht As String,
                                                            ByRef valoareTransportTRA As String, ByRef valoareTransportSantier As String, ByVal denumireColoanaCantitate As tipCantitateCalculDecont, ByVal nivelMaximRecapitulatie As Integer, ByVal P91 As Boolean)

        ' The prefix chooses which set of quantity columns (D.<prefix>GreutateSantier and so on)
        ' the weight and hours terms read.
        Dim denumireColoanaCant As String = getPrefixDenumireColoanaCantitate(denumireColoanaCantitate)

        For nivel As Long = 0 To nivelMaximRecapitulatie
            ' P91 is written as the constant condition 1=1 or 1=0. True uses GreutateSantier and
            ' false uses GreutateMateriale; the weight is divided by 1000 before applying its
            ' index.
            valoareMaterial = "(" & valoareMaterial & "*(1+ISNULL(R.TotalIndiciMaterial_" & nivel & ",0)/100)+ISNULL((CASE WHEN " & IIf(P91, "1=1", "1=0").ToString & " THEN D." & denumireColoanaCant & "GreutateSantier ELSE D." & denumireColoanaCant & "GreutateMateriale END)/1000*TotalIndiciGreutateMaterial_" & nivel & ",0))"
            valoareManopera = "(" & valoareManopera & "*(1+ISNULL(R.TotalIndiciManopera_" & nivel & ",0)/100)+ISNULL(D." & denumireColoanaCant & "OreManopera*TotalIndiciOreManopera_" & nivel & ",0))"
            ' Machinery, electric and thermal machinery all use the same TotalIndiciUtilaj_n index
            ' at each level.
            valoareUtulaj = "(" & valoareUtulaj & "*(1+ISNULL(R.TotalIndiciUtilaj_" & nivel & ",0)/100))"
            valoareUtulajElectric = "(" & valoareUtulajElectric & "*(1+ISNULL(R.TotalIndiciUtilaj_" & nivel & ",0)/100))"
            valoareUtulajTermic = "(" & valoareUtulajTermic & "*(1+ISNULL(R.TotalIndiciUtilaj_" & nivel & ",0)/100))"
            ' All four transport expressions use TotalIndiciTransport_n at each level.
            valoareTransport = "(" & valoareTransport & "*(1+ISNULL(R.TotalIndiciTransport_" & nivel & ",0)/100))"
            valoareTransportFraht = "(" & valoareTransportFraht & "*(1+ISNULL(R.TotalIndiciTransport_" & nivel & ",0)/100))"
            valoareTransportTRA = "(" & valoareTransportTRA & "*(1+ISNULL(R.TotalIndiciTransport_" & nivel & ",0)/100))"
            valoareTransportSantier = "(" & valoareTransportSantier & "*(1+ISNULL(R.TotalIndiciTransport_" & nivel & ",0)/100))"
        Next
    End Sub

    ''' <summary>
    ''' Updates quantity columns for the given settlement and estimate code lists. These lists are
    ''' inserted as text into IN(...) clauses. When coloanaSursa equals the Rest name, remaining
    ''' quantities are recomputed; otherwise a column is copied into the column named by
    ''' coloanaDestinatie.
    ''' </summary>
    Public Shared Sub ModificCantitateDecont(ByVal coduriDecont As String, ByVal coduriDeviz As String, ByVal coloanaSursa As String, ByVal coloanaDestinatie As tipCantitateCalculDecont, ByVal cnn As SqlConnection, ByVal tran As SqlTransaction)

        '/************************** DECONT AL PREVIZIONARII DIN DEVIZ ***************************/
        Dim retVal As Object = 0

        Dim defSelect As String
        ' Three statements run as a single batch. The first updates resources directly in a group,
        ' the second updates the parent groups, and the third updates resources of nested groups.
        ' The third multiplies three Ofertat factors: settlement, parent group and resource.
        If coloanaSursa = tipCantitateCalculDecont.Rest.ToString Then
            ' Remaining quantity equals the offered product times (1 + spor/100) minus previous
            ' and current abandoned amounts and previous and current realised amounts. The spor
            ' column is chosen by ResursaDecont.Tip from 1 to 4, and any other type uses 0. For
            ' example, group Ofertat 2, resource Ofertat 3, Tip 2 with SporManopera 10 and
            ' Realizat 1 give 2*3*1.1-1=5.6.
            defSelect = "	UPDATE  L_RD_GRD " & vbCrLf &
                        "	SET   L_RD_GRD.Cantitate = L_D_GRD.Ofertat * L_RD_GRD.Ofertat * (1+CASE ResursaDecont.Tip WHEN 1 THEN L_RD_GRD.SporMaterial WHEN 2 THEN L_RD_GRD.SporManopera WHEN 3 THEN L_RD_GRD.SporUtilaj WHEN 4 THEN L_RD_GRD.SporTransport ELSE 0 END/100)-ISNULL(L_RD_GRD.RenuntatAnterior,0)-ISNULL(L_RD_GRD.Renuntat,0)-ISNULL(L_RD_GRD.RealizatAnterior,0)-ISNULL(L_RD_GRD.Realizat,0) " & vbCrLf &
                        "	FROM Link_GrupResursaDecont_ResursaDecont AS L_RD_GRD " & vbCrLf &
                        "		INNER JOIN Link_Decont_GrupResursaDecont AS L_D_GRD" & vbCrLf &
                        "		     ON L_RD_GRD.codDecont = L_D_GRD.codDecont " & vbCrLf &
                        "		    AND L_RD_GRD.codDeviz = L_D_GRD.codDeviz " & vbCrLf &
                        "		    AND L_RD_GRD.codGrupResursa = L_D_GRD.codGrupResursa " & vbCrLf &
                        "		    AND L_RD_GRD.PozitieInDeviz = L_D_GRD.PozitieInDeviz " & vbCrLf &
                        "		INNER JOIN ResursaDecont" & vbCrLf &
                        "		     ON L_RD_GRD.codDeviz = ResursaDecont.codDeviz " & vbCrLf &
                        "		    AND L_RD_GRD.codDecont = ResursaDecont.codDecont " & vbCrLf &
                        "		    AND L_RD_GRD.codResursa = ResursaDecont.codResursa" & vbCrLf &
                        "	WHERE L_D_GRD.CodDeviz IN(" & coduriDeviz & ") AND L_D_GRD.codDecont IN(" & coduriDecont & ")" & vbCrLf &
                        "   " & vbCrLf &
                        "	UPDATE GRPD" & vbCrLf &
                        "	SET GRPD.cantitate = L_D_GRD.Ofertat * GRPD.Ofertat - ISNULL(GRPD.RenuntatAnterior, 0) - ISNULL(GRPD.Renuntat, 0) - ISNULL(GRPD.RealizatAnterior, 0) - ISNULL(GRPD.Realizat, 0)" & vbCrLf &
                        "	FROM GrupResursaParintiDecont AS GRPD " & vbCrLf &
                        "		INNER JOIN Link_Decont_GrupResursaDecont AS L_D_GRD" & vbCrLf &
                        "		     ON L_D_GRD.codDecont = GRPD.codDecont " & vbCrLf &
                        "		    AND L_D_GRD.codDeviz = GRPD.codDeviz " & vbCrLf &
                        "		    AND L_D_GRD.PozitieInDeviz = GRPD.PozitieInDeviz " & vbCrLf &
                        "		    AND L_D_GRD.codGrupResursa = GRPD.codParinte" & vbCrLf &
                        "	WHERE L_D_GRD.CodDeviz IN(" & coduriDeviz & ") AND L_D_GRD.codDecont IN(" & coduriDecont & ")" & vbCrLf &
                        "   " & vbCrLf &
                        "	UPDATE L_RD_GRD" & vbCrLf &
                        "	SET L_RD_GRD.Cantitate = (L_D_GRD.Ofertat * GRPD.Ofertat * L_RD_GRD.Ofertat) * (1 + CASE RD.Tip WHEN 1 THEN L_RD_GRD.SporMaterial WHEN 2 THEN L_RD_GRD.SporManopera WHEN 3 THEN L_RD_GRD.SporUtilaj WHEN 4 THEN L_RD_GRD.SporTransport ELSE 0 END / 100) - ISNULL(L_RD_GRD.RenuntatAnterior, 0) - ISNULL(L_RD_GRD.Renuntat, 0) - ISNULL(L_RD_GRD.RealizatAnterior, 0) - ISNULL(L_RD_GRD.Realizat, 0) " & vbCrLf &
                        "	FROM Link_GrupResursaDecont_ResursaDecont AS L_RD_GRD " & vbCrLf &
                        "		INNER JOIN ResursaDecont AS RD" & vbCrLf &
                        "			 ON L_RD_GRD.codDeviz = RD.codDeviz " & vbCrLf &
                        "			AND L_RD_GRD.codDecont = RD.codDecont " & vbCrLf &
                        "			AND L_RD_GRD.codResursa = RD.codResursa " & vbCrLf &
                        "		INNER JOIN GrupResursaParintiDecont AS GRPD" & vbCrLf &
                        "			 ON L_RD_GRD.codDecont = GRPD.codDecont " & vbCrLf &
                        "			AND L_RD_GRD.codDeviz = GRPD.codDeviz " & vbCrLf &
                        "			AND L_RD_GRD.PozitieInDeviz = GRPD.PozitieInDeviz " & vbCrLf &
                        "			AND L_RD_GRD.codGrupResursa = GRPD.codGrupResursa " & vbCrLf &
                        "		INNER JOIN Link_Decont_GrupResursaDecont AS L_D_GRD" & vbCrLf &
                        "			 ON GRPD.codDecont = L_D_GRD.codDecont " & vbCrLf &
                        "			AND GRPD.codDeviz = L_D_GRD.codDeviz " & vbCrLf &
                        "			AND GRPD.PozitieInDeviz = L_D_GRD.PozitieInDeviz " & vbCrLf &
                        "			AND GRPD.codParinte = L_D_GRD.codGrupResursa " & vbCrLf &
                        "	WHERE L_D_GRD.CodDeviz IN(" & coduriDeviz & ") AND L_D_GRD.codDecont IN(" & coduriDecont & ")"
        Else
            ' coloanaSursa is placed into the SQL as written, so it must be a column or expression
            ' valid in all three tables. The destination is the enum member's name.
            defSelect = "   UPDATE Link_Decont_GrupResursaDecont " & vbCrLf &
                        "   SET " & coloanaDestinatie.ToString & "=" & coloanaSursa & vbCrLf &
                        "   WHERE CodDeviz IN(" & coduriDeviz & ") AND codDecont IN(" & coduriDecont & ")" & vbCrLf &
                        "   " & vbCrLf &
                        "   UPDATE Link_GrupResursaDecont_ResursaDecont " & vbCrLf &
                        "   SET " & coloanaDestinatie.ToString & "=" & coloanaSursa & vbCrLf &
                        "   WHERE CodDeviz IN(" & coduriDeviz & ") AND codDecont IN(" & coduriDecont & ")" & vbCrLf &
                        "   " & vbCrLf &
                        "   UPDATE GrupResursaParintiDecont " & vbCrLf &
                        "   SET " & coloanaDestinatie.ToString & "=" & coloanaSursa & vbCrLf &
                        "   WHERE CodDeviz IN(" & coduriDeviz & ") AND codDecont IN(" & coduriDecont & ")"
        End If

        ' Nothing runs when coduriDeviz is empty, which avoids an IN() clause.
        If coduriDeviz.Length > 0 Then retVal = utilDB.executeNonQuery(defSelect, cnn, tran)
    End Sub

    ''' <summary>
    ''' Returns the values of one settlement/estimate row as a clsPreturiResurse. Each cost column
    ''' passes through these steps in order: optional beneficiary material adjustment, estimate
    ''' spor, summary indices, VAT, and finally division by curs unless monedaCalculare is "lei".
    ''' </summary>
    Public Shared Function getValoareTotalaDecont(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal tipCantitate As tipCantitateCalculDecont, ByVal cuSporuriDeviz As Boolean,
                                                  ByVal tipRecapitulatie As utilCalculDecontDeviz.tipRecapitulatie, ByVal procentTVA As Decimal, ByVal monedaCalculare As String, ByVal curs As Decimal) As clsPreturiResurse

        Dim adpt As SqlDataAdapter
        Dim cmm As SqlCommand
        ' With a transaction, the command must be enlisted in it so that it can run on that
        ' connection.
        If IsNothing(tran) Then
            cmm = New SqlCommand("", cnn)
        Else
            cmm = New SqlCommand("", cnn, tran)
        End If
        ' The command timeout is set to the connection timeout value, in seconds.
        cmm.CommandTimeout = cnn.ConnectionTimeout

        Dim prefixDenumireColoanaCantitate As String = utilCalculDecontDeviz.getPrefixDenumireColoanaCantitate(tipCantitate)
        Dim denumireColoanaCant As String = utilCalculDecontDeviz.getPrefixDenumireColoanaCantitate(tipCantitate)

        Dim textRecapitulatieValoare As String = ""
        Dim textRecapitulatieGreutateManopera As String = ""
        Dim defColMaterial As String = "D." & denumireColoanaCant & "CheltDirMaterial"
        Dim defColMaterialBeneficiar As String = "D." & denumireColoanaCant & "ValoareMaterialBeneficiar"

        'recupereaza valoarile devizului
        Dim coloanaValori As String
        Dim selectCost As String

        Dim defColManopera, defColUtilaj, defColUtilajElectric, defColUtilajTermic, defColTransport, emptyStr, emptyStr2, emptyStr3 As String
        Dim valoareRecapitulatie As Decimal
        Dim valoareRecapitulatieManopera As Decimal
        Dim dataRow As DataRow
        Dim data As DataTable
        Dim cls As clsPreturiResurse

        ' For these summary types, material of TipMaterialBeneficiar 0 excludes the beneficiary
        ' value, and type 1 reports a beneficiary value of 0. For example, material 5000 with
        ' beneficiary 800 gives 4200/800 for type 0 and 5000/0 for type 1.
        If tipRecapitulatie = utilCalculDecontDeviz.tipRecapitulatie.inclusivProfit OrElse tipRecapitulatie = utilCalculDecontDeviz.tipRecapitulatie.inclusivCheltuieliDirecte Then

            defColMaterial = "(" & defColMaterial & "-CASE WHEN D.TipMaterialBeneficiar=" & 0L & "   THEN ISNULL(D." & denumireColoanaCant & "ValoareMaterialBeneficiar,0)    ELSE 0 END)"
            defColMaterialBeneficiar = "CASE WHEN D.TipMaterialBeneficiar=" & 1L & "   THEN  0   ELSE ISNULL(D." & denumireColoanaCant & "ValoareMaterialBeneficiar,0) END"

        End If
        ' The alias is appended after the optional CASE so that the column can be read back by
        ' name.
        defColMaterialBeneficiar &= " AS ValoareMaterialBeneficiar"
        defColManopera = "D." & denumireColoanaCant & "CheltDirManopera"
        defColUtilaj = "D." & denumireColoanaCant & "CheltDirUtilaj" : defColUtilajElectric = "D." & denumireColoanaCant & "CheltDirUtilajElectric" : defColUtilajTermic = "D." & denumireColoanaCant & "CheltDirUtilajTermic"
        defColTransport = "D." & denumireColoanaCant & "CheltDirTransport"

        ' Electric and thermal machinery share SporUti with general machinery.
        If cuSporuriDeviz Then
            defColMaterial &= "*(1+ISNULL(D.SporMat, 0)/100)"
            defColManopera &= "*(1+ISNULL(D.SporMan, 0)/100)"
            defColUtilaj &= "*(1+ISNULL(D.SporUti, 0)/100)"
            defColUtilajElectric &= "*(1+ISNULL(D.SporUti, 0)/100)"
            defColUtilajTermic &= "*(1+ISNULL(D.SporUti, 0)/100)"
            defColTransport &= "*(1+ISNULL(D.SporTra, 0)/100)"
        End If

        ' The connection is opened only when closed and closed in Finally only if opened here, so
        ' a caller's open connection stays open.
        Dim sterge As Boolean = False
        Dim deviz_P91 As Boolean
        Try
            If cmm.Connection.State = ConnectionState.Closed Then
                cmm.Connection.Open()
                sterge = True
            End If

            Dim codStructuraDeviz As Long = UtilInv.getCodStructuraDeviz(codDeviz, cmm)
            Dim coduriInv As String = UtilInv.getCoduriInvestitiiDinSubstructura(codStructuraDeviz.ToString, cmm)
            If String.IsNullOrEmpty(coduriInv) Then coduriInv = "-1"
            ' P91 of the owning investment decides which weight column
            ' ModificaExpresiiIncludeRecapitulatie uses below.
            deviz_P91 = Optim.getBoolValue(utilDB.executeScalar("SELECT P91 FROM Structura WHERE codStructura IN(" & coduriInv & ")", cmm))
        Finally
            If sterge Then cmm.Connection.Close()
        End Try


        '/************************** Includem sporurile la valoarea recapitulatiei ***************************/
        If tipRecapitulatie = utilCalculDecontDeviz.tipRecapitulatie.inclusivProfit Then
            ' Counts the summary rows for this settlement and estimate. The index wrapping is
            ' applied only when at least one exists; inclusivProfit wraps levels 0 to 5.
            selectCost = "   SELECT COUNT(R.codRecapitulatie) " & vbCrLf &
                         "   FROM RecapitulatieDecont AS R " & vbCrLf &
                         "   WHERE (R.codDecont = " & codDecont.ToString & " AND R.codDeviz = " & codDeviz.ToString & ")"
            If IsNothing(tran) Then
                valoareRecapitulatie = Optim.getDecimalValue(utilDB.executeScalar(selectCost, cnn))
            Else
                valoareRecapitulatie = Optim.getDecimalValue(utilDB.executeScalar(selectCost, cnn, tran))
            End If
            If valoareRecapitulatie > 0 Then
                'aici e cazul general pentru decont
                emptyStr = ""
                emptyStr2 = ""
                emptyStr3 = ""
                ' The three empty strings take the fraht, TRA and site transport expressions,
                ' which this method does not use.
                ModificaExpresiiIncludeRecapitulatie(defColMaterial, defColManopera, defColUtilaj, defColUtilajElectric, defColUtilajTermic, defColTransport, emptyStr, emptyStr2, emptyStr3, tipCantitate, 5, deviz_P91)
            End If
        ElseIf tipRecapitulatie = utilCalculDecontDeviz.tipRecapitulatie.inclusivCheltuieliDirecte Then
            ' Same count as above, but inclusivCheltuieliDirecte wraps only levels 0 and 1.
            selectCost = "   SELECT COUNT(R.codRecapitulatie) " & vbCrLf &
                         "   FROM RecapitulatieDecont AS R " & vbCrLf &
                         "   WHERE (R.codDecont = " & codDecont.ToString & " AND R.codDeviz = " & codDeviz.ToString & ")"
            If IsNothing(tran) Then
                valoareRecapitulatieManopera = Optim.getDecimalValue(utilDB.executeScalar(selectCost, cnn))
            Else
                valoareRecapitulatieManopera = Optim.getDecimalValue(utilDB.executeScalar(selectCost, cnn, tran))
            End If
            If valoareRecapitulatieManopera > 0 Then
                emptyStr3 = ""
                emptyStr2 = ""
                emptyStr = ""
                ModificaExpresiiIncludeRecapitulatie(defColMaterial, defColManopera, defColUtilaj, defColUtilajElectric, defColUtilajTermic, defColTransport, emptyStr3, emptyStr2, emptyStr, tipCantitate, 1, deviz_P91)
            End If
        End If

        ' VAT multiplies every cost column except beneficiary material. For example, procentTVA 19
        ' turns 1000 into 1000*(1+19/100.0)=1190.
        defColMaterial = defColMaterial & "*(1+" & utilDB.VirgulaInPunctDec(procentTVA) & "/100.0) AS valoareMaterial"
        defColManopera = defColManopera & "*(1+" & utilDB.VirgulaInPunctDec(procentTVA) & "/100.0) AS valoareManopera"
        defColUtilaj = defColUtilaj & "*(1+" & utilDB.VirgulaInPunctDec(procentTVA) & "/100.0) AS valoareUtilaj"
        defColUtilajElectric = defColUtilajElectric & "*(1+" & utilDB.VirgulaInPunctDec(procentTVA) & "/100.0) AS valoareUtilajElectric"
        defColUtilajTermic = defColUtilajTermic & "*(1+" & utilDB.VirgulaInPunctDec(procentTVA) & "/100.0) AS valoareUtilajTermic"
        defColTransport = defColTransport & "*(1+" & utilDB.VirgulaInPunctDec(procentTVA) & "/100.0) AS valoareTransport"

        ' The aliases assigned above (valoareMaterial and the others) are the names read back from
        ' each DataRow.
        coloanaValori = defColMaterial & ", " & defColMaterialBeneficiar & ", " & defColManopera & ", " & defColUtilaj & ", " & defColUtilajElectric & ", " & defColUtilajTermic & ", " & defColTransport

        ' The LEFT JOIN supplies the R. columns used by the index expressions while still
        ' returning the estimate row when no summary exists. Weight and hours keep their prefixed
        ' column names.
        selectCost = "   SELECT " & coloanaValori & ", " & denumireColoanaCant & "GreutateMateriale, " & denumireColoanaCant & "OreManopera " & vbCrLf &
                     "   FROM Link_Decont_Deviz AS D LEFT JOIN RecapitulatieDecont AS R ON D.codDeviz=R.codDeviz AND D.codDecont=R.codDecont " & vbCrLf &
                     "   WHERE (D.codDecont=" & codDecont.ToString & " AND D.codDeviz=" & codDeviz.ToString & ")"

        cmm.CommandText = selectCost
        data = New DataTable
        adpt = New SqlDataAdapter(cmm)
        adpt.Fill(data)

        cls = New clsPreturiResurse
        ' If several rows match, the last one wins; if none match, a new clsPreturiResurse with
        ' its default values is returned. A curs of 0 with a currency other than "lei" causes a
        ' division by zero.
        For Each dataRow In data.Select
            cls.Material = Optim.getDecimalValue(dataRow("valoareMaterial")) / Optim.getDecimalValue(IIf(monedaCalculare = "lei", 1, curs))
            cls.MaterialBeneficiar = Optim.getDecimalValue(dataRow("ValoareMaterialBeneficiar")) / Optim.getDecimalValue(IIf(monedaCalculare = "lei", 1, curs))
            cls.Manopera = Optim.getDecimalValue(dataRow("valoareManopera")) / Optim.getDecimalValue(IIf(monedaCalculare = "lei", 1, curs))
            cls.Utilaj = Optim.getDecimalValue(dataRow("valoareUtilaj")) / Optim.getDecimalValue(IIf(monedaCalculare = "lei", 1, curs))
            cls.UtilajElectric = Optim.getDecimalValue(dataRow("valoareUtilajElectric")) / Optim.getDecimalValue(IIf(monedaCalculare = "lei", 1, curs))
            cls.UtilajTermic = Optim.getDecimalValue(dataRow("valoareUtilajTermic")) / Optim.getDecimalValue(IIf(monedaCalculare = "lei", 1, curs))
            cls.Transport = Optim.getDecimalValue(dataRow("valoareTransport")) / Optim.getDecimalValue(IIf(monedaCalculare = "lei", 1, curs))

            ' Weight and labour hours are returned as stored, with no VAT or currency conversion.
            cls.GreutateMateriale = Optim.getDecimalValue(dataRow(denumireColoanaCant & "GreutateMateriale"))
            cls.OreManopera = Optim.getDecimalValue(dataRow(denumireColoanaCant & "OreManopera"))
        Next

        Return cls

    End Function

#End Region

End Class
