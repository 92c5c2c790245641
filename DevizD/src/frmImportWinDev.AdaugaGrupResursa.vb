' Adds one imported group line (an article or a composite norm) to an estimate, with every
' statement run on the caller's connection and transaction. It first inserts the GrupResursaDecont
' row. It then links that row either directly to the decont or, for a composite-norm component,
' under its parent norm. For articles, composite norms and list-sourced lines there are two paths.
' If the source code names a stored variant, the variant's recipe is copied, the estimate is
' recalculated and per-type price indexes are written on the copied resource links. Otherwise a
' placeholder resource is created and attached for each nonzero unit price, using
' I1_AdaugaResursaFictiva and I1_SeteazaSporPretResursa_ValoareTotala.
Option Compare Text

Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports ExcelBase
Imports ExcelBase.excel
Imports DevizD.clsCopiere
Imports Utils

Partial Public Class frmImportWinDev
    Inherits System.Windows.Forms.Form

    'valori constante
    'fin valori constante

    Private Shared Sub I1_AdaugaGrupResursa(ByRef codDecont As Long, ByVal codDeviz As Long, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction, ByRef linie As DevizD.dsImportWinDev.FisierRow)
        Dim sql As String = ""
        Dim nrRanduri
        ' Numeric keys and the alternative name are written into the SQL text, while Denumire,
        ' Simbol, Tip and UM are passed as parameters. The Tip column receives the line's Sursa,
        ' not its Tip, and Nivel is always 1.
        sql = "	INSERT INTO GrupResursaDecont
		(
			  codDeviz
           , codDecont
           , codGrupResursa
           , codSursa
           , Denumire
           , DenumireAlternativa
           , Nivel
           , PozitieInDeviz
           , Simbol
           , Tip
           , UM
		)
    VALUES
		(
 			  " & codDeviz & "
           , " & codDecont & "
           , " & linie.codResursa & "
           , " & linie.codSursa & "
           , @Denumire
           , '" & utilDB.OptimizareStrForSql(linie.Denumire, True) & "'
           ,  1 
           , " & linie.Pozitie & "
           , @Simbol
           , @Tip
           , @UM
		)"
        Dim cmdGrupResursa As New SqlClient.SqlCommand(sql, cnn, tran)
        ' The connection's timeout, in seconds, is reused as the command timeout.
        cmdGrupResursa.CommandTimeout = cnn.ConnectionTimeout
        ' Nothing is replaced by an empty string, because a SqlParameter whose Value is Nothing is
        ' treated as not supplied.
        cmdGrupResursa.Parameters.AddWithValue("@Denumire", If(utilDB.OptimizareStrForFile(linie.Denumire), String.Empty))
        cmdGrupResursa.Parameters.AddWithValue("@Simbol", If(linie.Simbol, String.Empty))
        cmdGrupResursa.Parameters.AddWithValue("@Tip", If(linie.Sursa, String.Empty))
        cmdGrupResursa.Parameters.AddWithValue("@UM", If(linie.UM, String.Empty))
        nrRanduri = cmdGrupResursa.ExecuteNonQuery()

        ' Option Compare Text makes this string comparison case-insensitive. Composite-norm
        ' components are linked under their parent, and every other line is linked straight to the
        ' decont.
        If linie.Tip <> _tipNormaCompusa Then
            ' Adaugat holds the line's quantity, with the decimal comma turned into a point for
            ' SQL. Poz_SF stores the same Pozitie as text.
            sql = "	INSERT INTO Link_Decont_GrupResursaDecont
        (
			  Adaugat
			, codDecont
           , codDeviz
			, codGrupResursa
			, Explicitat
			, PozitieInDeviz
			, Expandat
			, InaltimeLinie
			, InaltimeLinieSirCalcul
			, Poz_SF
			, PastreazaPozitia
		)
    VALUES
       (
			  " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(linie("Cantitate"))) & "
			, " & codDecont & "
			, " & codDeviz & "
			, " & linie.codResursa & "
			, CAST(0 AS BIT)
			, " & linie.Pozitie & "
			, CAST(0 AS BIT)
			, " & SetariFormatare.getDefaultRowHeightArtRes & "
			, " & SetariFormatare.getDefaultRowHeightSirCalcul & "
			, '" & linie.Pozitie & "'
			, CAST(0 AS BIT)
		)"
            nrRanduri = utilDB.executeNonQuery(sql, cnn, tran)

        Else
            ' codParinte is the owning composite norm and PozitieInParinte is the component's
            ' number within it, so the component appears under that norm rather than at decont
            ' level.
            sql = "	INSERT INTO GrupResursaParintiDecont
		(
			  Adaugat
			, codDecont
			, codDeviz
			, codGrupResursa
			, codParinte
			, Explicitat
			, PozitieInDeviz
			, PozitieInParinte
			, Expandat
			, InaltimeLinie
			, InaltimeLinieSirCalcul
		)
	VALUES
		(
			  " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(linie("Cantitate"))) & "
			, " & codDecont & "
			, " & codDeviz & "
			, " & linie.codResursa & "
			, " & linie.codNormaCompusa & "
			, CAST(0 AS BIT)
			, " & linie.Pozitie & "
			, " & linie.NrComponenta & "
			, CAST(0 AS BIT)
			, " & SetariFormatare.getDefaultRowHeightArtRes & "
			, " & SetariFormatare.getDefaultRowHeightSirCalcul & "
		)"
            nrRanduri = utilDB.executeNonQuery(sql, cnn, tran)

        End If

        ' Only these three kinds of line get recipe or price content. Any other line ends with
        ' just the two rows inserted above.
        If linie.TipResursa = tipLinie.Articol OrElse linie.TipResursa = tipLinie.NormaCompusa OrElse
            linie.Sursa = "L" Then
            ' A Variante row whose codVarianta equals the line's codSursa marks the source as a
            ' stored variant whose recipe can be copied.
            If Optim.getLongValue(utilDB.executeScalar("SELECT COUNT(codVarianta) FROM Variante WHERE codVarianta=" & linie.codSursa, cnn, tran)) > 0 Then
                Dim cmdInsert As New SqlClient.SqlCommand("", cnn, tran)
                cmdInsert.CommandTimeout = cnn.ConnectionTimeout
                ' The recipe is copied under this group at the same PozitieInDeviz, so the link
                ' rows updated further down are the ones created here.
                clsAddInDeviz.AdaugareRetetaVariantaInDeviz(cmdInsert, codDecont, codDeviz, linie.codSursa, linie.codResursa, linie.Pozitie, False, 0)
                utilEdDev.ModifPrDec(cnn, tran, codDecont.ToString, codDeviz.ToString, "", "Ofertare")
                utilEdDev.ModifPrDec(cnn, tran, codDecont.ToString, codDeviz.ToString, "", "Decontare")
                ' Recalculation has to run before the price reads below, because they take the
                ' unit prices that CalculareDeconturi just computed on GrupResursaDecont.
                utilCalculDecontDeviz.CalculareDeconturi(cnn, tran, codDecont.ToString, utilCalculDecontDeviz.tipPreturiCalculDecont.FaraVariante, True)
                Dim iMaterial As Decimal = 0
                Dim iManopera As Decimal = 0
                Dim iUtilaj As Decimal = 0
                Dim iTransport As Decimal = 0
                Dim pretStandardMaterial As Decimal = 0
                Dim pretStandardManopera As Decimal = 0
                Dim pretStandardUtilaj As Decimal = 0
                Dim pretStandardTransport As Decimal = 0
                ' The material standard price includes the small-material surcharge. Example: a
                ' unit price of 100 with ProcentMaterialMarunt 5 gives 100 * 1.05 = 105.
                sql = "   SELECT ISNULL(PretUnitarMateriale, 0)*(1+ISNULL(ProcentMaterialMarunt, 0)/100) AS Pret
   FROM GrupResursaDecont
   WHERE   codDeviz = " & codDeviz & "
       AND codDecont = " & codDecont & "
       AND codGrupResursa = " & linie.codResursa & "
       AND PozitieInDeviz = " & linie.Pozitie
                pretStandardMaterial = Optim.getDecimalValue(utilDB.executeScalar(sql, cnn, tran))
                ' The index is the percentage gap between the imported price and the recipe price.
                ' Example: 126 against 105 gives ((126 / 105) - 1) * 100 = 20. A missing or zero
                ' imported price gives -100, which cancels that type. A zero standard price leaves
                ' 0 and avoids dividing by zero.
                If pretStandardMaterial <> 0 AndAlso Not linie.IsPUMaterialeNull AndAlso linie.PUMateriale <> 0 Then
                    iMaterial = ((linie.PUMateriale / pretStandardMaterial) - 1) * 100
                Else
                    If pretStandardMaterial <> 0 Then
                        iMaterial = -100
                    Else
                        iMaterial = 0
                    End If
                End If
                sql = "   SELECT ISNULL(PretUnitarManopera, 0) AS Pret
   FROM GrupResursaDecont
   WHERE   codDeviz = " & codDeviz & "
       AND codDecont = " & codDecont & "
       AND codGrupResursa = " & linie.codResursa & "
       AND PozitieInDeviz = " & linie.Pozitie
                pretStandardManopera = Optim.getDecimalValue(utilDB.executeScalar(sql, cnn, tran))
                ' There is no explicit 0 branch here, but iManopera starts at 0, so the outcome
                ' matches the other three types.
                If pretStandardManopera <> 0 AndAlso Not linie.IsPUManoperaNull AndAlso linie.PUManopera <> 0 Then
                    iManopera = ((linie.PUManopera / pretStandardManopera) - 1) * 100
                Else
                    If pretStandardManopera <> 0 Then
                        iManopera = -100
                    End If
                End If
                sql = "   SELECT ISNULL(PretUnitarUtilaj, 0) AS Pret
   FROM GrupResursaDecont
   WHERE   codDeviz = " & codDeviz & "
       AND codDecont = " & codDecont & "
       AND codGrupResursa = " & linie.codResursa & "
       AND PozitieInDeviz = " & linie.Pozitie
                pretStandardUtilaj = Optim.getDecimalValue(utilDB.executeScalar(sql, cnn, tran))
                If pretStandardUtilaj <> 0 AndAlso Not linie.IsPUUtilajeNull AndAlso linie.PUUtilaje <> 0 Then
                    iUtilaj = ((linie.PUUtilaje / pretStandardUtilaj) - 1) * 100
                Else
                    If pretStandardUtilaj <> 0 Then
                        iUtilaj = -100
                    Else
                        iUtilaj = 0
                    End If
                End If
                sql = "   SELECT ISNULL(PretUnitarTransport, 0) AS Pret
   FROM GrupResursaDecont
   WHERE   codDeviz = " & codDeviz & "
       AND codDecont = " & codDecont & "
       AND codGrupResursa = " & linie.codResursa & "
       AND PozitieInDeviz = " & linie.Pozitie
                pretStandardTransport = Optim.getDecimalValue(utilDB.executeScalar(sql, cnn, tran))
                ' After this block, one UPDATE writes all four indexes onto the recipe's resource
                ' links (Sursa 'R') at this group and position, without recalculating.
                If pretStandardTransport <> 0 AndAlso Not linie.IsPUTransportNull AndAlso linie.PUTransport <> 0 Then
                    iTransport = ((linie.PUTransport / pretStandardTransport) - 1) * 100
                Else
                    If pretStandardTransport <> 0 Then
                        iTransport = -100
                    Else
                        iTransport = 0
                    End If
                End If
                'propagarea procentului pentru fiecare tip de pret
                sql = "   UPDATE Link_GrupResursaDecont_ResursaDecont 
   SET   IndexMaterial =" & utilDB.VirgulaInPunctDec(iMaterial) & "
       , IndexManopera =" & utilDB.VirgulaInPunctDec(iManopera) & "
       , IndexUtilaj   =" & utilDB.VirgulaInPunctDec(iUtilaj) & "
       , IndexTransport=" & utilDB.VirgulaInPunctDec(iTransport) & "
   FROM Link_GrupResursaDecont_ResursaDecont
   WHERE   codDeviz = " & codDeviz & "
       AND codDecont = " & codDecont & "
       AND codGrupResursa = " & linie.codResursa & "
       AND PozitieInDeviz = " & linie.Pozitie & "
       AND          Sursa = 'R'"
                'executa fara reCalculare
                nrRanduri = utilDB.executeNonQuery(sql, cnn, tran)
            Else
                ' No stored variant matches, so one placeholder resource is built for each nonzero
                ' unit price.
                Dim linkCount As Integer = 0
                Dim tag_link As Long = 0
                ' linkCount numbers only the prices actually present, and tag_link becomes the
                ' placeholder's PozitieInArticol. Example: with only material and transport prices
                ' set, they get positions 1 and 2.
                If Not linie.IsPUMaterialeNull AndAlso linie.PUMateriale <> 0 Then
                    linkCount += 1
                    tag_link = linkCount
                    ' Each type adds a different offset to codSursa, keeping the four placeholders
                    ' of one source apart. Example: codSursa 57 gives 100000057 for material and
                    ' 200000057 for labour.
                    Dim codResurseFictive As Long = linie.codSursa + 100000000
                    ' The placeholder is inserted only if missing. A later line with the same
                    ' codSursa therefore keeps the first line's stored price, and the index set
                    ' below adjusts for the difference.
                    I1_AdaugaResursaFictiva(cnn,
                                            tran,
                                            codDeviz,
                                            codDecont,
                                            codResurseFictive,
                                            linie.codSursa,
                                            linie.Simbol,
                                            "Material norma: " & linie.Denumire,
                                            linie.UM,
                                            linie.PUMateriale,
                                            tipLinie.Material)
                    Dim cmdInsert As New SqlClient.SqlCommand("", cnn, tran)
                    cmdInsert.CommandTimeout = cnn.ConnectionTimeout
                    ' The attachment must come before the index call, which updates the link row
                    ' matched by group, position, PozitieInArticol and resource.
                    utilEdDev.AtasareResursaLaGrupResursa(cmdInsert, codDecont, codDeviz, linie.codResursa, linie.Pozitie, codResurseFictive, tag_link, 1, "R", "", 0)
                    ' The index is set so that the placeholder's stored price reaches this line's
                    ' material price. Example: stored 80 and imported 100 give an index of 25.
                    I1_SeteazaSporPretResursa_ValoareTotala(cnn, tran, codDeviz, codDecont, codResurseFictive, linie.codResursa, linie.Pozitie, tag_link, linie.PUMateriale)
                End If
                If Not linie.IsPUManoperaNull AndAlso linie.PUManopera <> 0 Then
                    linkCount += 1
                    tag_link = linkCount
                    ' The labour placeholder follows the same steps as the material one, using the
                    ' 200000000 offset.
                    Dim codResurseFictive As Long = linie.codSursa + 200000000
                    I1_AdaugaResursaFictiva(cnn,
                                            tran,
                                            codDeviz,
                                            codDecont,
                                            codResurseFictive,
                                            linie.codSursa,
                                            linie.Simbol,
                                            "Manopera norma: " & linie.Denumire,
                                            linie.UM,
                                            linie.PUManopera,
                                            tipLinie.Manopera)
                    Dim cmdInsert As New SqlClient.SqlCommand("", cnn, tran)
                    cmdInsert.CommandTimeout = cnn.ConnectionTimeout
                    utilEdDev.AtasareResursaLaGrupResursa(cmdInsert, codDecont, codDeviz, linie.codResursa, linie.Pozitie, codResurseFictive, tag_link, 1, "R", "", 0)
                    I1_SeteazaSporPretResursa_ValoareTotala(cnn, tran, codDeviz, codDecont, codResurseFictive, linie.codResursa, linie.Pozitie, tag_link, linie.PUManopera)
                End If
                If Not linie.IsPUUtilajeNull AndAlso linie.PUUtilaje <> 0 Then
                    linkCount += 1
                    tag_link = linkCount
                    ' The equipment placeholder uses the 300000000 offset.
                    Dim codResurseFictive As Long = linie.codSursa + 300000000
                    I1_AdaugaResursaFictiva(cnn,
                                            tran,
                                            codDeviz,
                                            codDecont,
                                            codResurseFictive,
                                            linie.codSursa,
                                            linie.Simbol,
                                            "Utilaj norma: " & linie.Denumire,
                                            linie.UM,
                                            linie.PUUtilaje,
                                            tipLinie.Utilaj)
                    Dim cmdInsert As New SqlClient.SqlCommand("", cnn, tran)
                    cmdInsert.CommandTimeout = cnn.ConnectionTimeout
                    utilEdDev.AtasareResursaLaGrupResursa(cmdInsert, codDecont, codDeviz, linie.codResursa, linie.Pozitie, codResurseFictive, tag_link, 1, "R", "", 0)
                    I1_SeteazaSporPretResursa_ValoareTotala(cnn, tran, codDeviz, codDecont, codResurseFictive, linie.codResursa, linie.Pozitie, tag_link, linie.PUUtilaje)
                End If
                If Not linie.IsPUTransportNull AndAlso linie.PUTransport <> 0 Then
                    linkCount += 1
                    tag_link = linkCount
                    ' The transport placeholder uses the 400000000 offset. Its position is the
                    ' count of prices present so far.
                    Dim codResurseFictive As Long = linie.codSursa + 400000000
                    I1_AdaugaResursaFictiva(cnn,
                                            tran,
                                            codDeviz,
                                            codDecont,
                                            codResurseFictive,
                                            linie.codSursa,
                                            linie.Simbol,
                                            "Transport norma: " & linie.Denumire,
                                            linie.UM,
                                            linie.PUTransport,
                                            tipLinie.Transport)
                    Dim cmdInsert As New SqlClient.SqlCommand("", cnn, tran)
                    cmdInsert.CommandTimeout = cnn.ConnectionTimeout
                    utilEdDev.AtasareResursaLaGrupResursa(cmdInsert, codDecont, codDeviz, linie.codResursa, linie.Pozitie, codResurseFictive, tag_link, 1, "R", "", 0)
                    I1_SeteazaSporPretResursa_ValoareTotala(cnn, tran, codDeviz, codDecont, codResurseFictive, linie.codResursa, linie.Pozitie, tag_link, linie.PUTransport)
                End If
                'actualizeaza minuta de materiale in modificate pentru ofertare si decontare
                utilEdDev.ModifPrDec(cnn, tran, codDecont.ToString, codDeviz.ToString, "", "Ofertare")
                ' Both the Ofertare and the Decontare modes are marked, matching the variant path
                ' above. No recalculation runs on this path.
                utilEdDev.ModifPrDec(cnn, tran, codDecont.ToString, codDeviz.ToString, "", "Decontare")
            End If
        End If
    End Sub

End Class
