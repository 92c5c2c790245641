' Builds SQL Server statements as text and, except for the resource query, runs them on the
' caller's SqlCommand through utilDB.executeNonQuery. getSqlsUnionResurse returns a SELECT for one
' kind of resource, optionally limited to variants. The other public methods copy calculation rows
' between estimate groups, delete groups recursively, remove recipe links, re-key resources and
' set a line-height column, each summing the counts it gets back into its Long result. A codDecont
' of 0 picks the plain tables; any other value picks the *Decont tables and adds a codDecont
' filter. ListaCoduri normalises code lists and NumeColoana quotes column names before either is
' spliced into the text.
Imports TipDeviz
Imports System.Data.SqlClient

Partial Public Class utilEdDev
    ''' <summary>
    ''' Returns an empty string for a tip value that no Case handles. Every branch emits the same
    ''' column layout in the same order, with constants or NULL where a kind has no such data.
    ''' codResursa is the source code plus tip times 100000000, so labour code 42 becomes 200000042
    ''' and material 42 becomes 100000042. The kinds stay apart only while source codes are below
    ''' 100000000.
    ''' </summary>
    Public Shared Function getSqlsUnionResurse(ByVal coduriVarianta As String, ByVal codBazaPret As Long, ByVal tip As enum_TipResursaSelectat) As String
        Dim sqlUnionResurse As String = ""
        ' Runs only when codes were passed. A blank or non-numeric entry makes ListaCoduri throw
        ' here, before any SQL is built. An empty string skips the variant join and WHERE, so
        ' every row of the kind is returned.
        If coduriVarianta.Length > 0 Then coduriVarianta = ListaCoduri(coduriVarianta)
        Select Case tip
            Case enum_TipResursaSelectat.Material
                ' The inner query puts each material together with its CAEN/CPSA groups, its
                ' transport group and the price whose IndexPretReferinta matches
                ' Versiune.PrefixPretRef. PretAuto is Fraht per unit weight times 1000: Fraht 50
                ' and Greutate 200 give 250. A null or zero weight gives NULL, so there is no
                ' division by zero. SursaPret is 'Fara Pret' when no matching price row joined,
                ' and Vagonabil defaults to 1 when null.
                sqlUnionResurse += _
                "			SELECT NULL AS codDeviz, MatTeh.codMaterial + 1*" & 100000000 & " AS codResursa, MatTeh.codMaterial AS codSursa, " & vbCrLf & _
                "				1 AS Tip, MatTeh.Simbol, MatTeh.Denumire, MatTeh.UM, MatTeh.Greutate, " & vbCrLf & _
                "				MatTeh.codGrup1, MatTeh.DenumireGrup1, MatTeh.codGrup2, MatTeh.DenumireGrup2, " & vbCrLf & _
                "				MatTeh.Pret449, 0 AS ConsumCarburant, '' AS TipUtilaj, " & vbCrLf & _
                "				MatTeh.Simbol AS SimbolOferta, MatTeh.Denumire AS DenumireOferta, MatTeh.UM AS UMOferta, " & vbCrLf & _
                "				MatTeh.codGrup1 AS codGrup1Oferta, MatTeh.DenumireGrup1 AS DenumireGrup1Oferta, MatTeh.codGrup2 AS codGrup2Oferta, MatTeh.DenumireGrup2 AS DenumireGrup2Oferta, " & vbCrLf & _
                "				MatTeh.Pret, MatTeh.Moneda, MatTeh.DataPretReferinta AS DataPret, 0 AS codPartener, 'Pret de referinta' AS DenumirePartener, " & vbCrLf & _
                "				" & Optim.DataInString(Today) & " AS DataSetarePret, CASE WHEN MatTeh.Pret IS NULL THEN 'Fara Pret' ELSE 'Pret de Referinta' END AS SursaPret, " & vbCrLf & _
                "				MatTeh.IndexPretReferinta, 0 AS codPretSursa, MatTeh.PretAuto, MatTeh.MonedaPretAuto, " & vbCrLf & _
                "               MatTeh.codGrupaMateriale, MatTeh.DenumireTransport, MatTeh.DenumireGrupaMateriale, " & vbCrLf & _
                "               MatTeh.SimbolGrupaMateriale, MatTeh.DenumireTransportArticulat, MatTeh.DenumireGrupaArticulat, ISNULL(MatTeh.Vagonabil,CAST(1 As BIT)) As Vagonabil" & vbCrLf & _
                "			FROM " & vbCrLf & _
                "				(" & vbCrLf & _
                "                   SELECT     MT.codMaterial, MT.codEx AS Simbol, MT.Denumire, MT.UM, MT.Greutate, CAEN.codCAEN AS codGrup1, CAEN.Denumire AS DenumireGrup1, " & vbCrLf & _
                "                      CPSA.codCPSA AS codGrup2, CPSA.Denumire AS DenumireGrup2, MT.Pret449, PMT.Pret, PMT.Moneda, PMT.IndexPretReferinta, IR.DataPretReferinta, " & vbCrLf & _
                "                      CASE WHEN MT.Greutate IS NULL OR" & vbCrLf & _
                "                      MT.Greutate = 0 THEN NULL ELSE CASE WHEN MT.Fraht IS NULL THEN NULL ELSE (MT.Fraht / MT.Greutate) * 1000 END END AS PretAuto, " & vbCrLf & _
                "                      MT.MonedaFraht AS MonedaPretAuto, " & vbCrLf & _
                "                      GM.codGrupaMateriale, GM.DenumireTransport, GM.DenumireGrupa AS DenumireGrupaMateriale, " & vbCrLf & _
                "                      GM.codEx AS SimbolGrupaMateriale, GM.DenumireTransportArticulat, GM.DenumireGrupaArticulat, ISNULL(MT.Vagonabil,CAST(1 As BIT)) As Vagonabil" & vbCrLf & _
                "                   FROM         MaterialTehnologic AS MT LEFT OUTER JOIN" & vbCrLf & _
                "                      Link_MaterialTehnologic_GrupeMateriale AS L_MT_GM INNER JOIN" & vbCrLf & _
                "                      GrupeMateriale AS GM ON L_MT_GM.codGrupaMateriale = GM.codGrupaMateriale ON MT.codMaterial = L_MT_GM.codMaterial LEFT OUTER JOIN" & vbCrLf & _
                "                      CPSA LEFT OUTER JOIN" & vbCrLf & _
                "                      CAEN ON CPSA.codCAEN = CAEN.codCAEN RIGHT OUTER JOIN" & vbCrLf & _
                "                      Link_MaterialTehnologic_CPSA AS L_MT_CPSA ON CPSA.codCAEN = L_MT_CPSA.codCAEN AND CPSA.codCPSA = L_MT_CPSA.codCPSA ON " & vbCrLf & _
                "                      MT.codMaterial = L_MT_CPSA.codMaterial LEFT OUTER JOIN" & vbCrLf & _
                "                      IndexReferinta AS IR INNER JOIN" & vbCrLf & _
                "                      PretMaterialTehnologic AS PMT ON IR.IndexPretReferinta = PMT.IndexPretReferinta INNER JOIN" & vbCrLf & _
                "                      Versiune AS V ON IR.IndexPretReferinta = V.PrefixPretRef ON MT.codMaterial = PMT.codMaterial" & vbCrLf & _
                "				) AS MatTeh"

                ' The variant join is attached to the derived table MatTeh. A material linked to
                ' several of the listed variants therefore comes back once per matching link.
                If coduriVarianta.Length > 0 Then
                    sqlUnionResurse += _
                        " INNER JOIN" & vbCrLf & _
                        "				Link_Variante_Material AS L_V_M ON MatTeh.codMaterial = L_V_M.CodMaterial"
                    ' Goes last, after the join, because it filters on the L_V_M alias that the
                    ' join introduces.
                    sqlUnionResurse += vbCrLf & "			WHERE L_V_M.codVarianta IN(" & coduriVarianta & ")"
                End If

            Case enum_TipResursaSelectat.Manopera
                ' Labour prices are joined to Versiune, and the RIGHT OUTER JOIN keeps every
                ' Manopera row, including ones without a price for that version. Those rows get
                ' NULL price fields and 'Fara Pret'.
                sqlUnionResurse = _
                "	        SELECT NULL AS codDeviz, M.codManopera + 2*" & 100000000 & " AS codResursa, M.codManopera AS codSursa, " & vbCrLf & _
                "		        2 AS Tip, M.codEx AS Simbol, M.Denumire, M.UM, 0 AS Greutate, " & vbCrLf & _
                "		        COR.codCOR AS codGrup1, COR.Denumire AS DenumireGrup1, COR2.codCOR2 AS codGrup2, COR2.Denumire AS DenumireGrup2, " & vbCrLf & _
                "		        M.Pret449, 0 AS ConsumCarburant, '' AS TipUtilaj, " & vbCrLf & _
                "		        '' AS SimbolOferta, '' AS DenumireOferta, '' AS UMOferta, " & vbCrLf & _
                "		        0 AS codGrup1Oferta, '' AS DenumireGrup1Oferta, 0 AS codGrup2Oferta, '' AS DenumireGrup2Oferta, " & vbCrLf & _
                "		        PM.Pret, PM.Moneda, PM.Data AS DataPret, 0 AS codPartener, '' AS DenumirePartener, " & vbCrLf & _
                "		        " & Optim.DataInString(Today) & " AS DataSetarePret, " & vbCrLf & _
                "		        CASE WHEN PM.codManopera IS NULL THEN 'Fara Pret' ELSE 'Pret de Referinta' END AS SursaPret, " & vbCrLf & _
                "		        PM.IndexPretReferinta, PM.codPretManopera AS codPretSursa, NULL AS PretAuto, NULL AS MonedaPretAuto, " & vbCrLf & _
                "               NULL AS codGrupaMateriale, NULL AS DenumireTransport, NULL AS DenumireGrupaMateriale, " & vbCrLf & _
                "               NULL AS SimbolGrupaMateriale, NULL AS DenumireTransportArticulat, NULL AS DenumireGrupaArticulat, CAST(0 As BIT) As Vagonabil" & vbCrLf & _
                "	        FROM PretManopera AS PM INNER JOIN" & vbCrLf & _
                "		        Versiune AS V ON PM.IndexPretReferinta = V.PrefixPretRef RIGHT OUTER JOIN" & vbCrLf & _
                "		        Manopera AS M"
                ' The optional variant join is placed between "Manopera AS M" and the ON of the
                ' right outer join. The filter therefore nests with M inside that outer join, and
                ' the ON text must be appended after it.
                If coduriVarianta.Length > 0 Then
                    sqlUnionResurse += " INNER JOIN" & vbCrLf & _
                        "		        Link_Variante_Manopera AS L_V_M ON M.codManopera = L_V_M.codManopera"
                End If
                ' Closes the right outer join and then adds the COR/COR2 occupation groups as a
                ' LEFT OUTER JOIN. Labour without a COR link keeps NULL group columns.
                sqlUnionResurse += " ON PM.codManopera = M.codManopera LEFT OUTER JOIN" & vbCrLf & _
                    "		        COR INNER JOIN" & vbCrLf & _
                    "		        COR2 INNER JOIN" & vbCrLf & _
                    "		        Link_Manopera_COR AS L_M_COR ON COR2.codCOR = L_M_COR.codCOR AND COR2.codCOR2 = L_M_COR.codCOR2 ON " & vbCrLf & _
                    "		        COR.codCOR = COR2.codCOR ON M.codManopera = L_M_COR.codManopera"
                ' Appended after the COR joins so the WHERE ends the statement. It reuses the
                ' L_V_M alias declared in the join above.
                If coduriVarianta.Length > 0 Then _
                 sqlUnionResurse += vbCrLf & "	        WHERE L_V_M.codVarianta IN(" & coduriVarianta & ")"

            Case enum_TipResursaSelectat.Utilaj
                ' Equipment rows have no groups, so those columns are constants. ConsumCarburant
                ' and U.Tip come straight from Utilaj, and the price comes from PretUtilaj under
                ' the current Versiune prefix.
                sqlUnionResurse = _
                "		SELECT NULL AS codDeviz, U.codUtilaj + 3*" & 100000000 & " AS codResursa, U.codUtilaj AS codSursa, " & vbCrLf & _
                "			3 AS Tip, U.codEx AS Simbol, U.Denumire, U.UM, 0 AS Greutate, " & vbCrLf & _
                "			0 AS codGrup1, '' AS DenumireGrup1, 0 AS codGrup2, '' AS DenumireGrup2, " & vbCrLf & _
                "			U.Pret449, U.ConsumCarburant, U.Tip AS TipUtilaj, " & vbCrLf & _
                "			'' AS SimbolOferta, '' AS DenumireOferta, '' AS UMOferta, " & vbCrLf & _
                "			0 AS codGrup1Oferta, '' AS DenumireGrup1Oferta, 0 AS codGrup2Oferta, '' AS DenumireGrup2Oferta, " & vbCrLf & _
                "			PU.Pret, PU.Moneda, PU.Data AS DataPret, 0 AS codPartener, '' AS DenumirePartener, " & vbCrLf & _
                "			" & Optim.DataInString(Today) & " AS DataSetarePret, " & vbCrLf & _
                "			CASE WHEN Pu.codUtilaj IS NULL THEN 'Fara Pret' ELSE 'Pret de Referinta' END AS SursaPret, " & vbCrLf & _
                "			PU.IndexPretReferinta, PU.codPretUtilaj AS codPretSursa, NULL AS PretAuto, NULL AS MonedaPretAuto, " & vbCrLf & _
                "           NULL AS codGrupaMateriale, NULL AS DenumireTransport, NULL AS DenumireGrupaMateriale, " & vbCrLf & _
                "           NULL AS SimbolGrupaMateriale, NULL AS DenumireTransportArticulat, NULL AS DenumireGrupaArticulat, CAST(0 As BIT) As Vagonabil" & vbCrLf & _
                "		FROM PretUtilaj AS PU INNER JOIN" & vbCrLf & _
                "			Versiune AS V ON PU.IndexPretReferinta = V.PrefixPretRef RIGHT OUTER JOIN" & vbCrLf & _
                "			Utilaj AS U"
                ' As in the labour branch, the variant join nests with Utilaj before the right
                ' outer join's ON clause, which is appended next.
                If coduriVarianta.Length > 0 Then
                    sqlUnionResurse += " INNER JOIN" & vbCrLf & _
                        "			Link_Variante_Utilaj AS L_V_U ON U.codUtilaj = L_V_U.codUtilaj"
                End If
                ' Without a variant filter this ON immediately follows "Utilaj AS U".
                sqlUnionResurse += " ON PU.codUtilaj = U.codUtilaj"
                If coduriVarianta.Length > 0 Then
                    sqlUnionResurse += vbCrLf & _
                       "		WHERE L_V_U.codVarianta IN(" & coduriVarianta & ")"
                End If

            Case enum_TipResursaSelectat.Transport
                ' Transport uses the same layout as equipment. ConsumCarburant is 0 and TipUtilaj
                ' is empty, and the price comes from PretTransport under the current Versiune
                ' prefix.
                sqlUnionResurse = _
                "		SELECT NULL AS codDeviz, T.codTransport + 4*" & 100000000 & " AS codResursa, T.codTransport AS codSursa, " & vbCrLf & _
                "			4 AS Tip, T.codEx AS Simbol, T.Denumire, T.UM, 0 AS Greutate, " & vbCrLf & _
                "			0 AS codGrup1, '' AS DenumireGrup1, 0 AS codGrup2, '' AS DenumireGrup2, " & vbCrLf & _
                "			T.Pret449, 0 AS ConsumCarburant, '' AS TipUtilaj, " & vbCrLf & _
                "			'' AS SimbolOferta, '' AS DenumireOferta, '' AS UMOferta, " & vbCrLf & _
                "			0 AS codGrup1Oferta, '' AS DenumireGrup1Oferta, 0 AS codGrup2Oferta, '' AS DenumireGrup2Oferta, " & vbCrLf & _
                "			PT.Pret, PT.Moneda, PT.Data AS DataPret, 0 AS codPartener, '' AS DenumirePartener, " & vbCrLf & _
                "			" & Optim.DataInString(Today) & " AS DataSetarePret, CASE WHEN PT.codTransport IS NULL THEN 'Fara Pret' ELSE 'Pret de Referinta' END AS SursaPret, " & vbCrLf & _
                "			PT.IndexPretReferinta, PT.codPretTransport AS codPretSursa, NULL AS PretAuto, NULL AS MonedaPretAuto, " & vbCrLf & _
                "           NULL AS codGrupaMateriale, NULL AS DenumireTransport, NULL AS DenumireGrupaMateriale, " & vbCrLf & _
                "           NULL AS SimbolGrupaMateriale, NULL AS DenumireTransportArticulat, NULL AS DenumireGrupaArticulat, CAST(0 As BIT) As Vagonabil" & vbCrLf & _
                "		FROM PretTransport AS PT INNER JOIN" & vbCrLf & _
                "			Versiune AS V ON PT.IndexPretReferinta = V.PrefixPretRef RIGHT OUTER JOIN" & vbCrLf & _
                "			Transport AS T"
                ' Nested in the same way as the other priced kinds, so the ON clause below closes
                ' the right outer join.
                If coduriVarianta.Length > 0 Then
                    sqlUnionResurse += " INNER JOIN" & vbCrLf & _
                        "			Link_Variante_Transport AS L_V_T ON L_V_T.codTransport = T.codTransport"
                End If
                sqlUnionResurse += " ON PT.codTransport = T.codTransport"
                If coduriVarianta.Length > 0 Then
                    sqlUnionResurse += vbCrLf & _
                    "		WHERE L_V_T.codVarianta IN(" & coduriVarianta & ")"
                End If

            Case enum_TipResursaSelectat.ListaResurse
                ' Resource lists have no price tables. Every price field is a constant, SursaPret
                ' is 'NONE', and every ListaResurse row is returned unless a variant filter
                ' follows.
                sqlUnionResurse = _
                "   SELECT NULL AS codBazaPret, LR.codListaResurse + 5*" & 100000000 & " AS codResursa, LR.codListaResurse AS codSursa, 5 AS Tip, " & vbCrLf & _
                "      LR.codEx AS Simbol, LR.Denumire, LR.UM, 0 AS Greutate, " & vbCrLf & _
                "      0 AS codGrup1, '' AS DenumireGrup1, " & vbCrLf & _
                "      0 AS codGrup2, '' AS DenumireGrup2, " & vbCrLf & _
                "      0 AS Pret449, 0 AS ConsumCarburant, '' AS TipUtilaj, " & vbCrLf & _
                "      '' AS SimbolOferta, '' AS DenumireOferta, '' AS UMOferta, " & vbCrLf & _
                "      0 AS codGrup1Oferta, '' AS DenumireGrup1Oferta, 0 AS codGrup2Oferta, '' AS DenumireGrup2Oferta, " & vbCrLf & _
                "      0 AS Pret, '' AS Moneda, NULL AS DataPret, 0 AS codPartener, '' AS DenumirePartener, " & vbCrLf & _
                "      " & Optim.DataInString(Today) & " AS DataSetarePret, 'NONE' AS SursaPret, 0 AS IndexPretReferinta, 0 AS codPretSursa, NULL AS PretAuto, NULL AS MonedaPretAuto, " & vbCrLf & _
                "      NULL AS codGrupaMateriale, NULL AS DenumireTransport, NULL AS DenumireGrupaMateriale, " & vbCrLf & _
                "      NULL AS SimbolGrupaMateriale, NULL AS DenumireTransportArticulat, NULL AS DenumireGrupaArticulat, CAST(0 As BIT) As Vagonabil" & vbCrLf & _
                "   FROM ListaResurse AS LR"
                ' The join and the WHERE are added together because no later joins follow in this
                ' branch.
                If coduriVarianta.Length > 0 Then
                    sqlUnionResurse += " INNER JOIN " & vbCrLf & _
                        "   Link_Variante_ListaResurse AS L_V_LR ON LR.codListaResurse=L_V_LR.codListaResurse" & vbCrLf & _
                        "   WHERE L_V_LR.codVarianta IN(" & coduriVarianta & ")"
                End If
        End Select

        Return sqlUnionResurse
    End Function

    ''' <summary>
    ''' Splits on commas, trims each part, parses it as a Long and writes it back in invariant form,
    ''' then joins the parts with ", ". For example, " 7,12 " becomes "7, 12". An empty part, as in
    ''' "7,,12", or a non-numeric part throws from Long.Parse.
    ''' </summary>
    Private Shared Function ListaCoduri(ByVal coduri As String) As String
        Dim parti As New List(Of String)
        For Each cod As String In coduri.Split(","c)
            parti.Add(Long.Parse(cod.Trim(), Globalization.CultureInfo.InvariantCulture).ToString(Globalization.CultureInfo.InvariantCulture))
        Next
        Return String.Join(", ", parti)
    End Function

    ''' <summary>
    ''' Brackets a column name for SQL Server and doubles any closing bracket inside it: "Inaltime"
    ''' becomes "[Inaltime]" and "a]b" becomes "[a]]b]".
    ''' </summary>
    Private Shared Function NumeColoana(ByVal nume As String) As String
        Return "[" & nume.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Copies the calculation rows of one source group to the groups at the given positions of the
    ''' destination estimate, then copies the source's sirCalcul value onto those groups.
    ''' Destination groups with the same codGrupResursa as the source are skipped. The result is the
    ''' sum of rows inserted and rows updated, or 0 when the position list is empty.
    ''' </summary>
    Public Shared Function CopiereSirCalculCantitate(ByRef cmm As SqlCommand, ByVal codDevizSursa As Long, ByVal pozitieInDevizSursa As Long, ByVal codGrupResursaSursa As Long, _
                                               ByVal codDevizDestinatie As Long, ByVal pozitiiDestinatie As List(Of Long)) As Long
        Dim result As Long = 0
        Dim strPozitii As String = ""
        Dim sqlNonQuery As String
        ' Each position is prefixed with ", ", so positions 3 and 8 give ", 3, 8". The
        ' Substring(2) below drops the leading separator and leaves "3, 8".
        For Each pozitie As Long In pozitiiDestinatie
            strPozitii += ", " & pozitie.ToString
        Next
        ' An empty list would produce "IN()", which is invalid SQL, so nothing is run and 0 is
        ' returned.
        If strPozitii <> "" Then
            strPozitii = strPozitii.Substring(2)
            ' The CROSS JOIN pairs every matching destination group with every calculation row of
            ' the source. Two destination groups and three source rows insert six rows, each
            ' carrying the destination's keys and the source's codSir, Pozitie, denumire, sirul
            ' and Tip.
            sqlNonQuery = "" &
                "   INSERT INTO sirCalculCantitate" & vbCrLf &
                "       (     codDeviz,    codGrupResursa,    PozitieInDeviz,     codSir,     Pozitie,     denumire,     sirul,     Tip)" & vbCrLf &
                "   SELECT GR.codDeviz, GR.codGrupResursa, GR.PozitieInDeviz, SCC.codSir, SCC.Pozitie, SCC.denumire, SCC.sirul, SCC.Tip" & vbCrLf &
                "   FROM GrupResursa AS GR CROSS JOIN " & vbCrLf &
                "       sirCalculCantitate AS SCC" & vbCrLf &
                "   WHERE " & vbCrLf &
                "       (" & vbCrLf &
                "               GR.codDeviz = " & codDevizDestinatie & vbCrLf &
                "           AND GR.PozitieInDeviz IN(" & strPozitii & ") " & vbCrLf &
                "           AND GR.codGrupResursa<>" & codGrupResursaSursa & vbCrLf &
                "       ) AND " & vbCrLf &
                "       (" & vbCrLf &
                "               SCC.codDeviz = " & codDevizSursa & vbCrLf &
                "           AND SCC.PozitieInDeviz=" & pozitieInDevizSursa & vbCrLf &
                "           AND SCC.codGrupResursa=" & codGrupResursaSursa & vbCrLf &
                "       )"
            result += utilDB.executeNonQuery(sqlNonQuery, cmm)

            ' Uses the same destination and source filters as the insert, with GrupResursa aliased
            ' twice. Each destination group receives the sirCalcul of the single source group row.
            sqlNonQuery = "" &
                "   UPDATE GR SET sirCalcul=SCC.SirCalcul" & vbCrLf &
                "   FROM GrupResursa AS GR CROSS JOIN " & vbCrLf &
                "       GrupResursa AS SCC" & vbCrLf &
                "   WHERE " & vbCrLf &
                "       (" & vbCrLf &
                "               GR.codDeviz = " & codDevizDestinatie & vbCrLf &
                "           AND GR.PozitieInDeviz IN(" & strPozitii & ") " & vbCrLf &
                "           AND GR.codGrupResursa<>" & codGrupResursaSursa & vbCrLf &
                "       ) AND " & vbCrLf &
                "       (" & vbCrLf &
                "               SCC.codDeviz = " & codDevizSursa & vbCrLf &
                "           AND SCC.PozitieInDeviz=" & pozitieInDevizSursa & vbCrLf &
                "           AND SCC.codGrupResursa=" & codGrupResursaSursa & vbCrLf &
                "       )"
            result += utilDB.executeNonQuery(sqlNonQuery, cmm)
        End If
        Return result
    End Function

    ''' <summary>
    ''' Deletes a group and, depth-first, every group that lists it as codParinte in the parent
    ''' table at the same position and estimate. Each level zeroes its resources' quantities before
    ''' its own row is deleted. The result sums the counts from every level. The recursion ends only
    ''' if the parent links form no cycle.
    ''' </summary>
    Public Shared Function StergereGrupResursaDinDeviz(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, _
                                                ByVal pozitieInDeviz As Long, ByVal codGrupResursa As Long) As Long
        Dim result As Long = 0
        Dim tabelGRP, tabelRes, tabelGR, tabelLinkGRR As String
        ' Only the table names change; the query shapes stay the same. The *Decont statements also
        ' filter on codDecont through the IIf pieces below.
        If codDecont = 0 Then
            tabelGRP = "GrupResursaParinti"
            tabelGR = "GrupResursa"
            tabelRes = "Resursa"
            tabelLinkGRR = "Link_GrupResursa_Resursa"
        Else
            tabelGRP = "GrupResursaParintiDecont"
            tabelGR = "GrupResursaDecont"
            tabelRes = "ResursaDecont"
            tabelLinkGRR = "Link_GrupResursaDecont_ResursaDecont"
        End If

        ' Lists the direct children of this group. IIf returns Object, so ToString turns the
        ' chosen piece back into text.
        Dim sqlSelect As String = "" & _
            "   SELECT codGrupResursa " & vbCrLf & _
            "   FROM " & tabelGRP & vbCrLf & _
            "   WHERE codParinte=" & codGrupResursa & vbCrLf & _
            "       AND PozitieInDeviz=" & pozitieInDeviz & vbCrLf & _
            "       AND codDeviz = " & codDeviz & _
                IIf(codDecont <> 0, vbCrLf & "       AND codDecont=" & codDecont, "").ToString


        Dim dt As DataTable
        Dim da As SqlDataAdapter
        ' The adapter is built on the caller's command, so setting CommandText replaces the text
        ' on that same SqlCommand, which the later statements reuse.
        da = New SqlDataAdapter(cmm)
        da.SelectCommand.CommandText = sqlSelect

        dt = New DataTable
        da.Fill(dt)

        ' Fill has already read all children into dt, so the recursive calls can reuse cmm.
        ' Children are removed before the parent's own rows are touched.
        For Each row As DataRow In dt.Select
            result += StergereGrupResursaDinDeviz(cmm, codDecont, codDeviz, pozitieInDeviz, CLng(row!codGrupResursa))
        Next

        Dim sqlNonQuery As String
        'reseteaza cantitatile materialelelor componente la sters
        sqlNonQuery = "" &
            "	UPDATE R" & vbCrLf &
            "	SET CantitateBeneficiar = 0" & vbCrLf &
            "	FROM " & tabelLinkGRR & " AS LGRR" & vbCrLf &
            "		INNER JOIN " & tabelRes & " AS R" & vbCrLf &
            "			 ON LGRR.codResursa = R.codResursa " & vbCrLf &
            "			AND LGRR.codDeviz   = R.codDeviz " & IIf(codDecont <> 0, vbCrLf &
            "			AND LGRR.codDecont  = R.codDecont ", "").ToString & vbCrLf &
            "   WHERE   LGRR.codGrupResursa = " & codGrupResursa & vbCrLf &
            "       AND LGRR.PozitieInDeviz = " & pozitieInDeviz & vbCrLf &
            "       AND LGRR.codDeviz = " & codDeviz & IIf(codDecont <> 0, vbCrLf &
            "       AND LGRR.codDecont = " & codDecont, "").ToString
        ' Matches link rows to resources on codResursa and codDeviz, plus codDecont for
        ' settlements. A resource linked from several groups is zeroed for all of them.
        result += utilDB.executeNonQuery(sqlNonQuery, cmm)

        ' The group row is deleted only after the quantities of its component resources are
        ' zeroed. An estimate line's link, recipe, parent and parameter rows go with it by the
        ' database's keys (ON DELETE CASCADE); the resource rows stay.
        sqlNonQuery = "" & _
            "   DELETE FROM " & tabelGR & vbCrLf & _
            "   WHERE codGrupResursa = " & codGrupResursa & vbCrLf & _
            "       AND PozitieInDeviz = " & pozitieInDeviz & vbCrLf & _
            "       AND codDeviz = " & codDeviz & IIf(codDecont <> 0, vbCrLf & _
            "       AND codDecont = " & codDecont, "").ToString
        ' Counts only the group rows deleted at this level; rows removed by the database as a
        ' consequence are not added to the result.
        result += utilDB.executeNonQuery(sqlNonQuery, cmm)

        Return result
    End Function

    ''' <summary>
    ''' Removes one resource from one recipe line. The link row is identified by resource, position
    ''' in the estimate, group and position in the article. The Resursa row itself is left in place,
    ''' and the result is the number of link rows deleted.
    ''' </summary>
    Public Shared Function StergereResursaDinArticol(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal pozitieInDeviz As Long, _
                                                        ByVal codGrupResursa As Long, ByVal codResursa As Long, ByVal PozitieInArticol As Long) As Long
        Dim result As Long = 0
        Dim tabelLinkGRR As String
        If codDecont = 0 Then
            tabelLinkGRR = "Link_GrupResursa_Resursa"
        Else
            tabelLinkGRR = "Link_GrupResursaDecont_ResursaDecont"
        End If

        Dim sqlNonQuery As String
        '   sterge linkul
        sqlNonQuery = "" & _
            "   DELETE FROM " & tabelLinkGRR & vbCrLf & _
            "   WHERE  codResursa=" & codResursa & vbCrLf & _
            "       AND PozitieInDeviz=" & pozitieInDeviz & vbCrLf & _
            "       AND codGrupResursa=" & codGrupResursa & vbCrLf & _
            "       AND PozitieInArticol=" & PozitieInArticol & vbCrLf & _
            "       AND codDeviz=" & codDeviz & _
                        IIf(codDecont <> 0, vbCrLf & _
                        "       AND codDecont = " & codDecont, "").ToString

        result += utilDB.executeNonQuery(sqlNonQuery, cmm)

        Return result
    End Function

    ''' <summary>
    ''' Changes codResursa from the initial code to the new one on every resource row of the
    ''' estimate, or of the estimate and settlement. The result is the number of rows changed.
    ''' </summary>
    Public Shared Function ModificareCodResursaResursaReteta(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, _
                                                     ByVal codResursaInitial As Long, ByVal codResursaNou As Long) As Long
        Dim result As Long = 0
        Dim tabelRES As String, dec As String = ""
        If codDecont = 0 Then
            tabelRES = "Resursa"
        Else
            tabelRES = "ResursaDecont"
            dec = " AND codDecont=" & codDecont
        End If

        ' dec is empty for estimates, so the WHERE ends after the codResursa test.
        Dim sqlNonQuery As String = "" & _
            "   UPDATE " & tabelRES & vbCrLf & _
            "   SET codResursa=" & codResursaNou & vbCrLf & _
            "   WHERE codDeviz=" & codDeviz & " AND codResursa=" & codResursaInitial & _
                dec
        result += utilDB.executeNonQuery(sqlNonQuery, cmm)

        Return result
    End Function

    ''' <summary>
    ''' Writes one line-height value for a group at a given position, first in the parent table and
    ''' then in the estimate or settlement link table. A height of 0 is stored as NULL. The result
    ''' is the sum of rows changed in both tables.
    ''' </summary>
    Public Shared Function ModificareInaltimeLinieGrupResursa(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codGrupResursa As Long, _
                                                ByVal pozitieInDeviz As Long, ByVal InaltimeLinie As Decimal, ByVal coloanaInaltimeLinie As String) As Long
        Dim result As Long = 0

        Dim tabelGrupResursa, tabelLinkGrupResursa As String, dec As String = ""
        If codDecont = 0 Then
            tabelGrupResursa = "GrupResursaParinti"
            tabelLinkGrupResursa = "Link_Deviz_GrupResursa"
        Else
            tabelGrupResursa = "GrupResursaParintiDecont"
            tabelLinkGrupResursa = "Link_Decont_GrupResursaDecont"
            dec = " AND codDecont=" & codDecont
        End If

        ' The invariant culture makes 12.5 always render as "12.5" and never as "12,5", which SQL
        ' would misread. The column name passes through NumeColoana.
        Dim sqlNonQuery As String = "" & _
            "   UPDATE " & tabelGrupResursa & vbCrLf & _
            "   SET " & NumeColoana(coloanaInaltimeLinie) & "=" & IIf(InaltimeLinie = 0, "NULL", InaltimeLinie.ToString(Globalization.CultureInfo.InvariantCulture)).ToString & vbCrLf & _
            "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & " AND codGrupResursa=" & codGrupResursa & dec

        result += utilDB.executeNonQuery(sqlNonQuery, cmm)
        ' The second statement is the first with the table name replaced. Both tables therefore
        ' get the same column, value and keys, so the link table must have that column and those
        ' key columns.
        result += utilDB.executeNonQuery(sqlNonQuery.Replace(tabelGrupResursa, tabelLinkGrupResursa), cmm)

        Return result
    End Function

    ''' <summary>
    ''' Same as the group variant, but it targets the single recipe link row of one resource at a
    ''' given position in the article. A height of 0 is stored as NULL.
    ''' </summary>
    Public Shared Function ModificareInaltimeLinieResursaReteta(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, _
                                                            ByVal codGrupResursa As Long, ByVal pozitieInDeviz As Long, ByVal codResursa As Long, ByVal pozitieInArticol As Long, _
                                                            ByVal InaltimeLinie As Decimal, ByVal coloanaInaltimeLinie As String) As Long
        Dim result As Long = 0

        Dim tabelLinkGrupResursa As String, dec As String = ""
        If codDecont = 0 Then
            tabelLinkGrupResursa = "Link_GrupResursa_Resursa"
        Else
            tabelLinkGrupResursa = "Link_GrupResursaDecont_ResursaDecont"
            dec = " AND codDecont=" & codDecont
        End If

        ' The key adds pozitieInArticol and codResursa to the group key, so only one resource line
        ' of the recipe changes.
        Dim sqlNonQuery As String = "" & _
            "   UPDATE " & tabelLinkGrupResursa & vbCrLf & _
            "   SET " & NumeColoana(coloanaInaltimeLinie) & "=" & IIf(InaltimeLinie = 0, "NULL", InaltimeLinie.ToString(Globalization.CultureInfo.InvariantCulture)).ToString & vbCrLf & _
            "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & " AND codGrupResursa=" & codGrupResursa & _
            "       AND pozitieInArticol=" & pozitieInArticol & " AND codResursa=" & codResursa & dec

        result += utilDB.executeNonQuery(sqlNonQuery, cmm)

        Return result
    End Function
End Class
