' Writes one imported file row into the database as a resource group of a given deviz and decont,
' using the caller's open connection and transaction throughout. I1_AdaugaGrupResursa first
' inserts the group row, then links it either straight to the decont or under its parent compound
' norm. For rows with TipResursa 30 or 40, or Sursa L, it also fills in the group's content. That
' content comes either from an existing variant, whose recalculated prices are then compared with
' the imported unit prices to set percentage indexes, or from one generated resource per nonzero
' imported price component. Every SQL command is built by I1_ComandaLinie, which binds the row's
' Pozitie as @Pozitie, so all steps address the same group position. Option Compare Text makes the
' string comparisons here, such as Sursa = "L", case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports System.Data.SqlClient

Partial Public Class frmImportDocLib
    Inherits System.Windows.Forms.Form

#Region "Coloane"

#End Region

#Region "Metode private"

#Region "Resurse"

    ''' <summary>
    ''' No step catches exceptions, so a failure in any insert or helper call propagates to the
    ''' caller with the transaction still open; nothing here commits or rolls back. The order
    ''' matters: the group row must exist before its link row, its content and the index update that
    ''' targets it by codGrupResursa and PozitieInDeviz.
    ''' </summary>
    Private Shared Sub I1_AdaugaGrupResursa(ByRef codDecont As Long, codDeviz As Long, ByRef cnn As System.Data.SqlClient.SqlConnection, ByRef tran As System.Data.SqlClient.SqlTransaction, ByRef linie As dsImportDocLib.FisierRow)
        Dim i As Object

        ' The group insert sets Nivel to 1 and stores the row's Sursa in the Tip column. Denumire
        ' is bound as @Denumire, while DenumireAlternativa, Simbol, Sursa and UM are spliced into
        ' the text. The last three have their single quotes doubled so that a name like O'Neil
        ' stays one literal.
        Dim sSQL As String = ""

        'Întîi se inserează resursa (Normă compusă / Normă de deviz / Normă neoficială)
        sSQL = "	INSERT INTO GrupResursaDecont" & vbNewLine & _
               "		(" & vbNewLine & _
               "			  codDeviz" & vbNewLine & _
               "           , codDecont" & vbNewLine & _
               "           , codGrupResursa" & vbNewLine & _
               "           , codSursa" & vbNewLine & _
               "           , Denumire" & vbNewLine & _
               "           , DenumireAlternativa" & vbNewLine & _
               "           , Nivel" & vbNewLine & _
               "           , PozitieInDeviz" & vbNewLine & _
               "           , Simbol" & vbNewLine & _
               "           , Tip" & vbNewLine & _
               "           , UM" & vbNewLine & _
               "		)" & vbNewLine & _
               "    VALUES" & vbNewLine & _
               "		(" & vbNewLine & _
               " 			  " & codDeviz & vbNewLine & _
               "           , " & codDecont & vbNewLine & _
               "           , " & linie.codResursa & vbNewLine & _
               "           , " & linie.codSursa & vbNewLine & _
               "           , @Denumire" & vbNewLine & _
               "           , '" & utilDB.OptimizareStrForSql(linie.Denumire, True) & "'" & vbNewLine & _
               "           ,  1 " & vbNewLine & _
               "           , @Pozitie" & vbNewLine & _
               "           , '" & Replace(linie.Simbol, "'", "''") & "'" & vbNewLine & _
               "           , '" & Replace(linie.Sursa, "'", "''") & "'" & vbNewLine & _
               "           , '" & Replace(linie.UM, "'", "''") & "'" & vbNewLine & _
               "		)"

        Using cmdLinie As SqlCommand = I1_ComandaLinie(sSQL, cnn, tran, linie)
            ' @Pozitie is already on the command from I1_ComandaLinie, so only @Denumire is added.
            ' It is passed through OptimizareStrForFile, while the spliced DenumireAlternativa
            ' goes through OptimizareStrForSql, so the two columns may hold differently processed
            ' text.
            cmdLinie.Parameters.AddWithValue("@Denumire", utilDB.OptimizareStrForFile(linie.Denumire))
            i = cmdLinie.ExecuteNonQuery()
        End Using

        'Resursele:
        If linie.Tip <> _tipNormaCompusa Then
            'NE / ND:
            sSQL = "	INSERT INTO Link_Decont_GrupResursaDecont" & vbNewLine & _
                   "        (" & vbNewLine & _
                   "			  Adaugat" & vbNewLine & _
                   "			, codDecont" & vbNewLine & _
                   "           , codDeviz" & vbNewLine & _
                   "			, codGrupResursa" & vbNewLine & _
                   "			, Explicitat" & vbNewLine & _
                   "			, PozitieInDeviz" & vbNewLine & _
                   "			, Expandat" & vbNewLine & _
                   "			, InaltimeLinie" & vbNewLine & _
                   "			, InaltimeLinieSirCalcul" & vbNewLine & _
                   "			, Poz_SF" & vbNewLine & _
                   "			, PastreazaPozitia" & vbNewLine & _
                   "		)" & vbNewLine & _
                   "    VALUES" & vbNewLine & _
                   "       (" & vbNewLine & _
                   "			  " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(linie.Item("Cantitate"))) & vbNewLine & _
                   "			, " & codDecont & vbNewLine & _
                   "			, " & codDeviz & vbNewLine & _
                   "			, " & linie.codResursa & vbNewLine & _
                   "			, CAST(0 AS BIT)" & vbNewLine & _
                   "			, @Pozitie" & vbNewLine & _
                   "			, CAST(0 AS BIT)" & vbNewLine & _
                   "			, " & SetariFormatare.getDefaultRowHeightArtRes & vbNewLine & _
                   "			, " & SetariFormatare.getDefaultRowHeightSirCalcul & vbNewLine & _
                   "			, @PozSF" & vbNewLine & _
                   "			, CAST(0 AS BIT)" & vbNewLine & _
                   "		)"
            ' Direct link for a row that is not part of a compound norm. Adaugat takes the row's
            ' Cantitate, turned into a numeric literal by VirgulaInPunctDec. The Explicitat,
            ' Expandat and PastreazaPozitia flags start at 0, and both row heights come from the
            ' SetariFormatare defaults.
            Using cmdLinie As SqlCommand = I1_ComandaLinie(sSQL, cnn, tran, linie)
                ' Poz_SF gets the same position as PozitieInDeviz, but bound as a string through
                ' its own parameter, so a position of 7 is stored as the text "7".
                cmdLinie.Parameters.AddWithValue("@PozSF", CStr(linie.Pozitie))
                i = cmdLinie.ExecuteNonQuery()
            End Using
        Else
            'NC:
            sSQL = "	INSERT INTO GrupResursaParintiDecont" & vbNewLine & _
                   "		(" & vbNewLine & _
                   "			  Adaugat" & vbNewLine & _
                   "			, codDecont" & vbNewLine & _
                   "			, codDeviz" & vbNewLine & _
                   "			, codGrupResursa" & vbNewLine & _
                   "			, codParinte" & vbNewLine & _
                   "			, Explicitat" & vbNewLine & _
                   "			, PozitieInDeviz" & vbNewLine & _
                   "			, PozitieInParinte" & vbNewLine & _
                   "			, Expandat" & vbNewLine & _
                   "			, InaltimeLinie" & vbNewLine & _
                   "			, InaltimeLinieSirCalcul" & vbNewLine & _
                   "		)" & vbNewLine & _
                   "	VALUES" & vbNewLine & _
                   "		(" & vbNewLine & _
                   "			  " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(linie.Item("Cantitate"))) & vbNewLine & _
                   "			, " & codDecont & vbNewLine & _
                   "			, " & codDeviz & vbNewLine & _
                   "			, " & linie.codResursa & vbNewLine & _
                   "			, " & linie.codNormaCompusa & vbNewLine & _
                   "			, CAST(0 AS BIT)" & vbNewLine & _
                   "			, @Pozitie" & vbNewLine & _
                   "			, " & linie.NrComponenta & vbNewLine & _
                   "			, CAST(0 AS BIT)" & vbNewLine & _
                   "			, " & SetariFormatare.getDefaultRowHeightArtRes & vbNewLine & _
                   "			, " & SetariFormatare.getDefaultRowHeightSirCalcul & vbNewLine & _
                   "		)"
            ' Component of a compound norm: the group is placed under its parent codNormaCompusa,
            ' with PozitieInParinte set to NrComponenta and Cantitate again as Adaugat. No
            ' Link_Decont_GrupResursaDecont row is written in this case, and only @Pozitie is
            ' bound.
            Using cmdLinie As SqlCommand = I1_ComandaLinie(sSQL, cnn, tran, linie)
                i = cmdLinie.ExecuteNonQuery()
            End Using
        End If

        'Dacă resursa e compusă din alte resurse (destompunere manuală sau deja pre-decompusă): - vezi şi aplicaţia Deviz::(frmHelperITTSGC22) F4 + I4:
        If linie.TipResursa = 30 OrElse linie.TipResursa = 40 OrElse linie.Sursa = "L" Then
            ' Only rows with TipResursa 30 or 40, or Sursa L in either case, get content here. If
            ' codSursa matches at least one codVarianta in Variante, the variant path runs; any
            ' other codSursa, including one with no match, takes the generated-resource path
            ' below.
            If Optim.getLongValue(utilDB.executeScalar("SELECT COUNT(codVarianta) FROM Variante WHERE codVarianta=" & linie.codSursa, cnn, tran)) > 0 Then
                'Variantă: e tratată separat, ştiind A4 şi nu existînd la noi variante care să aibă mai mult de 1 centralizator:
                Dim cmd As New System.Data.SqlClient.SqlCommand("", cnn, tran)
                ' CommandTimeout is in seconds and is copied from the connection's timeout, the
                ' same way I1_ComandaLinie sets it, so the variant copy gets the same time limit
                ' as the other statements.
                cmd.CommandTimeout = cnn.ConnectionTimeout

                ' Copies the variant's content under the new group at linie.Pozitie on the same
                ' transaction. The existing comment above notes that this call also performs a
                ' recalculation of its own.
                clsAddInDeviz.AdaugareRetetaVariantaInDeviz(cmd, codDecont, codDeviz, linie.codSursa, linie.codResursa, linie.Pozitie, False, 0)

                'Din păcate trebuie refacut tot, după modifdec:
                '(refacere efectuată de clsAddInDeviz.AdaugareRetetaVariantaInDeviz)

                '2008.12.19: Să vedem dacă acum, după modificarea lui frmPrincipal::AdaugaVariantaSauRezultantaInDeviz şi clsAddInDeviz.AdaugareRetetaVariantaInDeviz
                'nu mai trebuie ieşit cu modifdec în afara acestei metode:
                utilEdDev.ModifPrDec(cnn, tran, codDecont.ToString, codDeviz.ToString, "", "Ofertare")
                ' Both price modes, Ofertare and Decontare, are recalculated for the whole decont
                ' and deviz before the group's prices are read back.
                utilEdDev.ModifPrDec(cnn, tran, codDecont.ToString, codDeviz.ToString, "", "Decontare")
                ' The GrupResursaDecont price columns read below must reflect the copied variant,
                ' so this offer-price calculation has to finish before the four price queries, or
                ' the indexes would be derived from stale values.
                GarneTo.Utilitare.utilCalculDecontDeviz.CalculareDeconturi(cnn, tran, codDecont.ToString, GarneTo.Utilitare.utilCalculDecontDeviz.tipPreturiCalculDecont.PreturiOferta, True)

                ' Each pair holds the group's computed unit price for one component and the index
                ' derived from it. All start at 0, so an index no branch assigns stays 0.
                Dim pretMaterialOriginal As Decimal = 0, _
                    indexM As Decimal = 0, _
                    pretManoperaOriginal As Decimal = 0, _
                    indexO As Decimal = 0, _
                    pretUtilajOriginal As Decimal = 0, _
                    indexU As Decimal = 0, _
                    pretTransportOriginal As Decimal = 0, _
                    indexT As Decimal = 0

                ' The column name is built from the enum member's name, so it reads
                ' consumPretUnitarMateriale. The material price is raised by
                ' ProcentMaterialMarunt: a price of 40 with 5 percent gives 40 × 1.05 = 42. ISNULL
                ' turns NULL price or percentage columns into 0.
                sSQL = "   SELECT ISNULL(" & GarneTo.Utilitare.utilCalculDecontDeviz.tipCantitateCalculDecont.consum.ToString & "PretUnitarMateriale, 0)*(1+ISNULL(ProcentMaterialMarunt, 0)/100) AS Pret" & vbNewLine & _
                       "   FROM GrupResursaDecont" & vbNewLine & _
                       "   WHERE   codDeviz = " & codDeviz & vbNewLine & _
                       "       AND codDecont = " & codDecont & vbNewLine & _
                       "       AND codGrupResursa = " & linie.codResursa & vbNewLine & _
                       "       AND PozitieInDeviz = @Pozitie"
                Using cmdLinie As SqlCommand = I1_ComandaLinie(sSQL, cnn, tran, linie)
                    pretMaterialOriginal = Optim.getDecimalValue(cmdLinie.ExecuteScalar())
                End Using
                ' The index is the percent change from the computed price to the imported one. An
                ' original of 42 and an imported 50.4 give 100 × (50.4 / 42 − 1) = 20, and an
                ' imported 21 gives −50. A null or zero imported price against a nonzero original
                ' gives −100. A zero original gives 0, which also avoids dividing by zero.
                If pretMaterialOriginal <> 0 AndAlso Not linie.IsPUMaterialeNull AndAlso linie.PUMateriale <> 0 Then
                    indexM = 100 * (linie.PUMateriale / pretMaterialOriginal - 1)
                ElseIf pretMaterialOriginal <> 0 Then
                    indexM = -100
                Else
                    indexM = 0
                End If

                sSQL = "   SELECT ISNULL(" & GarneTo.Utilitare.utilCalculDecontDeviz.tipCantitateCalculDecont.consum.ToString & "PretUnitarManopera, 0) AS Pret" & vbNewLine & _
                       "   FROM GrupResursaDecont" & vbNewLine & _
                       "   WHERE   codDeviz = " & codDeviz & vbNewLine & _
                       "       AND codDecont = " & codDecont & vbNewLine & _
                       "       AND codGrupResursa = " & linie.codResursa & vbNewLine & _
                       "       AND PozitieInDeviz = @Pozitie"
                Using cmdLinie As SqlCommand = I1_ComandaLinie(sSQL, cnn, tran, linie)
                    pretManoperaOriginal = Optim.getDecimalValue(cmdLinie.ExecuteScalar())
                End Using
                ' Same rule for manopera. Having no Else branch here changes nothing, because
                ' indexO keeps its initial 0 when the original price is 0.
                If pretManoperaOriginal <> 0 AndAlso Not linie.IsPUManoperaNull AndAlso linie.PUManopera <> 0 Then
                    indexO = 100 * (linie.PUManopera / pretManoperaOriginal - 1)
                ElseIf pretManoperaOriginal <> 0 Then
                    indexO = -100
                End If

                sSQL = "   SELECT ISNULL(" & GarneTo.Utilitare.utilCalculDecontDeviz.tipCantitateCalculDecont.consum.ToString & "PretUnitarUtilaj, 0) AS Pret" & vbNewLine & _
                       "   FROM GrupResursaDecont" & vbNewLine & _
                       "   WHERE   codDeviz = " & codDeviz & vbNewLine & _
                       "       AND codDecont = " & codDecont & vbNewLine & _
                       "       AND codGrupResursa = " & linie.codResursa & vbNewLine & _
                       "       AND PozitieInDeviz = @Pozitie"
                Using cmdLinie As SqlCommand = I1_ComandaLinie(sSQL, cnn, tran, linie)
                    pretUtilajOriginal = Optim.getDecimalValue(cmdLinie.ExecuteScalar())
                End Using
                ' Same three cases for utilaj, and below for transport, each against its own
                ' unit-price column, which gets no ProcentMaterialMarunt markup.
                If pretUtilajOriginal <> 0 AndAlso Not linie.IsPUUtilajeNull AndAlso linie.PUUtilaje <> 0 Then
                    indexU = 100 * (linie.PUUtilaje / pretUtilajOriginal - 1)
                ElseIf pretUtilajOriginal <> 0 Then
                    indexU = -100
                Else
                    indexU = 0
                End If

                sSQL = "   SELECT ISNULL(" & GarneTo.Utilitare.utilCalculDecontDeviz.tipCantitateCalculDecont.consum.ToString & "PretUnitarTransport, 0) AS Pret" & vbNewLine & _
                       "   FROM GrupResursaDecont" & vbNewLine & _
                       "   WHERE   codDeviz = " & codDeviz & vbNewLine & _
                       "       AND codDecont = " & codDecont & vbNewLine & _
                       "       AND codGrupResursa = " & linie.codResursa & vbNewLine & _
                       "       AND PozitieInDeviz = @Pozitie"
                Using cmdLinie As SqlCommand = I1_ComandaLinie(sSQL, cnn, tran, linie)
                    pretTransportOriginal = Optim.getDecimalValue(cmdLinie.ExecuteScalar())
                End Using
                If pretTransportOriginal <> 0 AndAlso Not linie.IsPUTransportNull AndAlso linie.PUTransport <> 0 Then
                    indexT = 100 * (linie.PUTransport / pretTransportOriginal - 1)
                ElseIf pretTransportOriginal <> 0 Then
                    indexT = -100
                Else
                    indexT = 0
                End If

                ' Writes the four indexes onto every link row of this group at this position whose
                ' Sursa is 'R'. Link rows with any other Sursa keep their indexes. The numeric
                ' values go through VirgulaInPunctDec before being spliced in.
                sSQL = "   UPDATE Link_GrupResursaDecont_ResursaDecont " & vbNewLine & _
                       "   SET   IndexMaterial =" & utilDB.VirgulaInPunctDec(indexM) & vbNewLine & _
                       "       , IndexManopera =" & utilDB.VirgulaInPunctDec(indexO) & vbNewLine & _
                       "       , IndexUtilaj   =" & utilDB.VirgulaInPunctDec(indexU) & vbNewLine & _
                       "       , IndexTransport=" & utilDB.VirgulaInPunctDec(indexT) & vbNewLine & _
                       "   FROM Link_GrupResursaDecont_ResursaDecont" & vbNewLine & _
                       "   WHERE   codDeviz = " & codDeviz & vbNewLine & _
                       "       AND codDecont = " & codDecont & vbNewLine & _
                       "       AND codGrupResursa = " & linie.codResursa & vbNewLine & _
                       "       AND PozitieInDeviz = @Pozitie" & vbNewLine & _
                       "       AND          Sursa = 'R'"
                Using cmdLinie As SqlCommand = I1_ComandaLinie(sSQL, cnn, tran, linie)
                    i = cmdLinie.ExecuteNonQuery()
                End Using
            Else
                'Neoficială: ca sub-linii:
                Dim nrLinieGR As Integer = 0 'număr secvenţial (1, 2, 3...) numai pentru liniile de sub GR NC compusă, care trebuie salvat în DB, pentru ordonare ulterioară
                ' nrSpor takes the current nrLinieGR value for each component and is passed both
                ' to the attachment call and to the spor-price setter, so the two calls address
                ' the same attached line.
                Dim nrSpor As Long = 0

                ' One generated resource is made for each nonzero imported price component,
                ' numbered only among those present. With material absent and manopera and
                ' transport set, manopera gets 1 and transport gets 2.
                If Not linie.IsPUMaterialeNull AndAlso linie.PUMateriale <> 0 Then
                    nrLinieGR += 1
                    nrSpor = nrLinieGR
                    ' The generated code is codSursa offset by 100000000 for material, 200000000
                    ' for manopera, 300000000 for utilaj and 400000000 for transport. For example,
                    ' codSursa 1234 gives 100001234 here and 200001234 for manopera. The four
                    ' codes stay distinct while codSursa is below 100000000.
                    Dim codResFict As Long = linie.codSursa + 100000000L
                    ' The generated resource is named after its component followed by the row's
                    ' Denumire. It carries the row's Simbol and UM, and the imported unit price
                    ' with the matching tipLinie.
                    I1_AdaugaResursaFictiva(cnn, tran, codDeviz, codDecont, _
                                            codResFict, linie.codSursa, linie.Simbol, _
                                            "Material norma: " & linie.Denumire, linie.UM, _
                                            linie.PUMateriale, tipLinie.Material)

                    Dim cmd As New System.Data.SqlClient.SqlCommand("", cnn, tran)
                    cmd.CommandTimeout = cnn.ConnectionTimeout

                    ' Attaches the generated resource under the group at linie.Pozitie with order
                    ' nrSpor and source "R", the same Sursa value the variant path's index update
                    ' filters on.
                    utilEdDev.AtasareResursaLaGrupResursa(cmd, codDecont, codDeviz, _
                                                          linie.codResursa, linie.Pozitie, _
                                                          codResFict, nrSpor, 1, "R", "", 0)

                    ' Sets the spor price of that attached line to the imported unit price. The
                    ' line is identified by group code, position and nrSpor, so it must run after
                    ' the attachment above.
                    I1_SeteazaSporPretResursa_ValoareTotala(cnn, tran, codDeviz, codDecont, codResFict, _
                                                            linie.codResursa, linie.Pozitie, nrSpor, linie.PUMateriale)
                End If

                ' Manopera repeats the material steps with its own code offset and tipLinie, and
                ' advances nrLinieGR only when its price is present and nonzero.
                If Not linie.IsPUManoperaNull AndAlso linie.PUManopera <> 0 Then
                    nrLinieGR += 1
                    nrSpor = nrLinieGR
                    Dim codResFict As Long = linie.codSursa + 200000000L
                    I1_AdaugaResursaFictiva(cnn, tran, codDeviz, codDecont, _
                                            codResFict, linie.codSursa, linie.Simbol, _
                                            "Manopera norma: " & linie.Denumire, linie.UM, _
                                            linie.PUManopera, tipLinie.Manopera)

                    Dim cmd As New System.Data.SqlClient.SqlCommand("", cnn, tran)
                    cmd.CommandTimeout = cnn.ConnectionTimeout

                    utilEdDev.AtasareResursaLaGrupResursa(cmd, codDecont, codDeviz, _
                                                          linie.codResursa, linie.Pozitie, _
                                                          codResFict, nrSpor, 1, "R", "", 0)

                    I1_SeteazaSporPretResursa_ValoareTotala(cnn, tran, codDeviz, codDecont, _
                                                            codResFict, linie.codResursa, _
                                                            linie.Pozitie, nrSpor, linie.PUManopera)
                End If

                ' Utilaj follows the same steps, taking the next number after any material or
                ' manopera line added above.
                If Not linie.IsPUUtilajeNull AndAlso linie.PUUtilaje <> 0 Then
                    nrLinieGR += 1
                    nrSpor = nrLinieGR
                    Dim codResFict As Long = linie.codSursa + 300000000L
                    I1_AdaugaResursaFictiva(cnn, tran, codDeviz, codDecont, _
                                            codResFict, linie.codSursa, linie.Simbol, _
                                            "Utilaj norma: " & linie.Denumire, linie.UM, _
                                            linie.PUUtilaje, tipLinie.Utilaj)

                    Dim cmd As New System.Data.SqlClient.SqlCommand("", cnn, tran)
                    cmd.CommandTimeout = cnn.ConnectionTimeout

                    utilEdDev.AtasareResursaLaGrupResursa(cmd, codDecont, codDeviz, _
                                                          linie.codResursa, linie.Pozitie, _
                                                          codResFict, nrSpor, 1, "R", "", 0)

                    I1_SeteazaSporPretResursa_ValoareTotala(cnn, tran, codDeviz, codDecont, _
                                                            codResFict, linie.codResursa, _
                                                            linie.Pozitie, nrSpor, linie.PUUtilaje)
                End If

                ' Transport follows the same steps and, when all four prices are set, always
                ' receives number 4.
                If Not linie.IsPUTransportNull AndAlso linie.PUTransport <> 0 Then
                    nrLinieGR += 1
                    nrSpor = nrLinieGR
                    Dim codResFict As Long = linie.codSursa + 400000000L
                    I1_AdaugaResursaFictiva(cnn, tran, codDeviz, codDecont, _
                                            codResFict, linie.codSursa, linie.Simbol, _
                                            "Transport norma: " & linie.Denumire, linie.UM, _
                                            linie.PUTransport, tipLinie.Transport)

                    Dim cmd As New System.Data.SqlClient.SqlCommand("", cnn, tran)
                    cmd.CommandTimeout = cnn.ConnectionTimeout

                    utilEdDev.AtasareResursaLaGrupResursa(cmd, codDecont, codDeviz, _
                                                          linie.codResursa, linie.Pozitie, _
                                                          codResFict, nrSpor, 1, "R", "", 0)

                    I1_SeteazaSporPretResursa_ValoareTotala(cnn, tran, codDeviz, codDecont, _
                                                            codResFict, linie.codResursa, _
                                                            linie.Pozitie, nrSpor, linie.PUTransport)
                End If

                ' Recalculates both price modes after the generated resources are attached. Unlike
                ' the variant path, no CalculareDeconturi call follows. If no price component was
                ' set, the recalculation still runs, over a group with no content.
                GarneTo.Utilitare.utilEdDev.ModifPrDec(cnn, tran, codDecont.ToString, codDeviz.ToString, "", "Ofertare")
                GarneTo.Utilitare.utilEdDev.ModifPrDec(cnn, tran, codDecont.ToString, codDeviz.ToString, "", "Decontare")

            End If
        End If

    End Sub

    Private Shared Function I1_ComandaLinie(ByVal sSQL As String, ByVal cnn As SqlConnection, ByVal tran As SqlTransaction, ByVal linie As dsImportDocLib.FisierRow) As SqlCommand
        Dim cmd As New SqlCommand(sSQL, cnn, tran)
        cmd.CommandTimeout = cnn.ConnectionTimeout
        ' Binding the position once here keeps the insert, link, price reads and index update all
        ' matched on the same PozitieInDeviz value without repeating the parameter code.
        cmd.Parameters.AddWithValue("@Pozitie", linie.Pozitie)
        Return cmd
    End Function
#End Region

#End Region


End Class
