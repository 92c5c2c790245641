' Computes the recap index values of a cost-estimate report. Direct costs, weights and labour
' hours are summed from tmpCorpDeviz onto each Deviz row and onto the index rows of dtIndiciRecap.
' Each level's base values and surcharge amounts are then derived level by level. Each estimate
' also gets a new code above all existing ones, and its rows in Recapitulatie, tmpCorpDeviz,
' ParametriDecont and the index table move to that code so they stay linked. With CalculRotunjit
' off the values become DataColumn expressions; with it on they are computed once in code, with
' each surcharge rounded to the configured decimals.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.utilDB

Partial Public Class utilsRapoarte
    ''' <summary>
    ''' dtIndiciRecap's rows are cast to tmpJoinLinkRecapitulatiiIndiciRow, so it must be that typed
    ''' table and hold the Nivel, Valoare, Aplicat*, Spor* and TotalIndici*_n columns named in the
    ''' expressions below. raportConversie is passed by value, so setting it to 1 later does not
    ''' reach the caller.
    ''' </summary>
    Public Shared Sub setExpression_IndiciRecapitulatie( _
        ByRef dsRap As DSRapoarte, _
        ByRef dtIndiciRecap As DataTable, _
        ByVal moneda As String, _
        ByVal raportConversie As Decimal, _
        ByVal P91 As Boolean, _
        ByVal CalculRotunjit As Boolean, _
        ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow)

        Dim raportConversieGeneric As Decimal
        Dim ExpressionConversie As String

        raportConversieGeneric = raportConversie
        ' This first call passes the caller's conversion rate for both rate arguments; the closing
        ' call passes 1 instead.
        utilsRapoarte.SetareDateTabelDeviz(dsRap, moneda, raportConversie, raportConversieGeneric)
        Dim codMax As Long = 0
        ' Adding both maxima gives a start at least as large as every code in either table, so
        ' each new code (start plus a multiple of 100) lies above every old code. Example: maxima
        ' 5 and 7 give 12, so estimates become 112, 212 and so on, and a renumbered row can never
        ' match a later estimate's old-code filter.
        codMax = codMax + getLongValue(dsRap.Deviz.Compute("MAX(codDeviz)", ""), 0)
        codMax = codMax + getLongValue(dtIndiciRecap.Compute("MAX(codDeviz)", ""), 0)

        Dim Nivel12tmpJoinLinkRecapitulatielor As Long

        Dim link As DSRapoarte.tmpJoinLinkRecapitulatiiIndiciRow
        Dim dr_TEMP As DataRow
        ' The accumulators are cleared because the loop below adds into them; without this, a
        ' table that already holds totals would end up counting them twice.
        For Each dr_TEMP In dtIndiciRecap.Select()
            dr_TEMP("CheltDirMaterial") = 0
            dr_TEMP("CheltDirManopera") = 0
            dr_TEMP("CheltDirUtilaj") = 0
            dr_TEMP("CheltDirTransport") = 0
            dr_TEMP("GreutateMaterial") = 0
            dr_TEMP("GreutateSantier") = 0
            dr_TEMP("OreManopera") = 0
            dr_TEMP("ValoareMaterialBeneficiar") = 0
        Next

        Dim drDeviz As DSRapoarte.DevizRow
        Dim drRecap As DSRapoarte.RecapitulatieRow
        Dim drCorpDeviz As DSRapoarte.tmpCorpDevizRow
        Dim drParamDecont As DSRapoarte.ParametriDecontRow
        Dim drIndiciRecap As DataRow
        Dim FiltruRecapDeviz As String
        Dim CheltDirMaterial As Decimal
        Dim CheltDirManopera As Decimal
        Dim CheltDirTransport As Decimal
        Dim CheltDirUtilaj As Decimal
        Dim GreutateMaterial As Decimal
        Dim OreManopera As Decimal
        Dim GreutateSantier As Decimal
        ' Estimates are visited in PozInv, PozOb, PozDev order, so NumarOrdine and the new codes
        ' rise in that order.
        For Each drDeviz In dsRap.Deviz.Select("", "PozInv, PozOb, PozDev")
            codMax = codMax + 100
            drDeviz.NumarOrdine = codMax
            ' In rounded mode the sum also takes rows with Sursa='L' and Nivel below 3 whose Tip
            ' matches the cost kind (1 material, 2 labour, 3 equipment); otherwise only the
            ' estimate's Nivel=1 rows count.
            CheltDirMaterial = getDecimalValue(dsRap.tmpCorpDeviz.Compute("SUM(PretTotal1)", IIf(CalculRotunjit, "(Nivel=1 OR (Sursa='L' AND Nivel<3 AND (Tip=1 OR FALSE))) AND codDeviz=" & drDeviz.codDeviz, "Nivel=1 AND codDeviz=" & drDeviz.codDeviz).ToString)) ' PT ROTUNJIRE s-a inlocuit: Tip=1 OR Tip=4 -> FALSE
            CheltDirManopera = getDecimalValue(dsRap.tmpCorpDeviz.Compute("SUM(PretTotal2)", IIf(CalculRotunjit, "(Nivel=1 OR (Sursa='L' AND Nivel<3 AND (Tip=2 OR FALSE))) AND codDeviz=" & drDeviz.codDeviz, "Nivel=1 AND codDeviz=" & drDeviz.codDeviz).ToString))
            CheltDirUtilaj = getDecimalValue(dsRap.tmpCorpDeviz.Compute("SUM(PretTotal3)", IIf(CalculRotunjit, "(Nivel=1 OR (Sursa='L' AND Nivel<3 AND (Tip=3 OR FALSE))) AND codDeviz=" & drDeviz.codDeviz, "Nivel=1 AND codDeviz=" & drDeviz.codDeviz).ToString))
            ' Transport is the one kind whose rounded-mode filter accepts two Tip values, 1 and 4.
            CheltDirTransport = getDecimalValue(dsRap.tmpCorpDeviz.Compute("SUM(PretTotal4)", IIf(CalculRotunjit, "(Nivel=1 OR (Sursa='L' AND Nivel<3 AND (Tip=1 OR Tip=4))) AND codDeviz=" & drDeviz.codDeviz, "Nivel=1 AND codDeviz=" & drDeviz.codDeviz).ToString))
            ' The weight and hour sums use only Nivel=1 rows in both modes.
            GreutateMaterial = getDecimalValue(dsRap.tmpCorpDeviz.Compute("SUM(TotalGreutateMaterialeArticol)", "Nivel=1 AND codDeviz=" & drDeviz.codDeviz))
            GreutateSantier = getDecimalValue(dsRap.tmpCorpDeviz.Compute("SUM(TotalGreutateMaterialeVagonabileArticol)", "Nivel=1 AND codDeviz=" & drDeviz.codDeviz))
            OreManopera = getDecimalValue(dsRap.tmpCorpDeviz.Compute("SUM(TotalOreManoperaArticol)", "Nivel=1 AND codDeviz=" & drDeviz.codDeviz))

            drDeviz.CheltDirMaterial = CheltDirMaterial
            drDeviz.CheltDirManopera = CheltDirManopera
            drDeviz.CheltDirUtilaj = CheltDirUtilaj
            drDeviz.CheltDirTransport = CheltDirTransport
            ' Weights are stored multiplied by 1000 here and on the index rows; the formulas below
            ' divide by 1000 again before applying a per-weight index.
            drDeviz.GreutateMateriale = GreutateMaterial * 1000
            drDeviz.GreutateSantier = GreutateSantier * 1000
            drDeviz.OreManopera = OreManopera

            FiltruRecapDeviz = ""  'Cumulat pe nivel 3 valuta deviz
            ' With RecapitulatieCumulataC5 set, the empty filter selects every index row, so each
            ' row sums the totals of all estimates and its code is set to 0. Otherwise only rows
            ' with this estimate's old code are touched and moved to the new code.
            If linieOptiuni.RecapitulatieCumulataC5 = False Then FiltruRecapDeviz = "codDeviz=" & drDeviz.codDeviz

            For Each drIndiciRecap In dtIndiciRecap.Select(FiltruRecapDeviz)
                If linieOptiuni.RecapitulatieCumulataC5 Then
                    drIndiciRecap("codDeviz") = 0   ' Reset
                Else
                    drIndiciRecap("codDeviz") = codMax
                End If
                ' The padded column-name literals are trimmed, so the lookups use the exact names.
                drIndiciRecap("CheltDirMaterial ".Trim) = getDecimalValue(drIndiciRecap("CheltDirMaterial ".Trim)) + CheltDirMaterial
                drIndiciRecap("CheltDirManopera ".Trim) = getDecimalValue(drIndiciRecap("CheltDirManopera ".Trim)) + CheltDirManopera
                drIndiciRecap("CheltDirUtilaj   ".Trim) = getDecimalValue(drIndiciRecap("CheltDirUtilaj   ".Trim)) + CheltDirUtilaj
                drIndiciRecap("CheltDirTransport".Trim) = getDecimalValue(drIndiciRecap("CheltDirTransport".Trim)) + CheltDirTransport
                drIndiciRecap("GreutateMaterial ".Trim) = getDecimalValue(drIndiciRecap("GreutateMaterial ".Trim)) + GreutateMaterial * 1000
                drIndiciRecap("GreutateSantier  ".Trim) = getDecimalValue(drIndiciRecap("GreutateSantier  ".Trim)) + GreutateSantier * 1000
                drIndiciRecap("OreManopera      ".Trim) = getDecimalValue(drIndiciRecap("OreManopera      ".Trim)) + OreManopera
                ' This is added like the totals above. A row shared by several estimates collects
                ' the values of all of them.
                drIndiciRecap("ValoareMaterialBeneficiar".Trim) = getDecimalValue(drIndiciRecap("ValoareMaterialBeneficiar".Trim)) + getDecimalValue(drDeviz("ValoareMaterialBeneficiarInainteRecapSpor"))
            Next

            ' Linked rows are found by the still-unchanged old code, which is why the Deviz row
            ' itself is renumbered last; changing drDeviz.codDeviz first would make these filters
            ' match nothing.
            For Each drRecap In dsRap.Recapitulatie.Select("codDeviz=" & drDeviz.codDeviz)
                drRecap.codDeviz = codMax
            Next
            For Each drCorpDeviz In dsRap.tmpCorpDeviz.Select("codDeviz=" & drDeviz.codDeviz)
                drCorpDeviz.CodDeviz = codMax
            Next
            For Each drParamDecont In dsRap.ParametriDecont.Select("codDeviz=" & drDeviz.codDeviz)
                drParamDecont.codDeviz = codMax
            Next
            drDeviz.codDeviz = codMax
        Next

        ' From here on the factor is 1, so ExpressionConversie and the rounded-mode factor both
        ' give 1 whatever moneda holds.
        raportConversie = 1
        ExpressionConversie = "IIF('lei'='" & moneda & "', 1, " & VirgulaInPunctDec(raportConversie) & ")"
        ' Tip becomes a computed copy of Nivel.
        dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.TipColumn.ColumnName).Expression = "Nivel"
        ' The highest level decides how many index layers are built below.
        Nivel12tmpJoinLinkRecapitulatielor = getLongValue(dtIndiciRecap.Compute("MAX(Nivel)", ""))

        ' Calculul liniei de baza (nivelul 1)
        Dim iNivel As Long
        ' Base values apply the Spor percentages to the direct costs, subtracting the beneficiary
        ' material value only when TipMaterialBeneficiar is 0.
        If CalculRotunjit = False Then
            'ValoareMateriale = C6
            dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareMaterialeColumn.ColumnName).Expression = _
            ExpressionConversie & "*(CheltDirMaterial-IIF(TipMaterialBeneficiar=0, ValoareMaterialBeneficiar, 0))*(1+SporMat/100)"

            'ValoareManopera = E6
            dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareManoperaColumn.ColumnName).Expression = _
            ExpressionConversie & "*CheltDirManopera*(1+SporMan/100)"

            'ValoareUtilaj = G6
            dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareUtilajColumn.ColumnName).Expression = _
            ExpressionConversie & "*CheltDirUtilaj*(1+SporUti/100)"

            'ValoareTransport = H6
            dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareTransportColumn.ColumnName).Expression = _
            ExpressionConversie & "*CheltDirTransport*(1+SporTra/100)"

            ' Each pass wraps the previous expression in one more layer. A row at level n thus has
            ' the percentage indices of levels 0 to n-1 compounded in order, plus those levels'
            ' per-weight and per-hour amounts; layers at or above its level add factor 1 and 0.
            ' Example: base 1000 at Nivel=2 with TotalIndiciMaterial_0=10 and _1=5 and no weight
            ' index gives 1000*1.10=1100, then 1100*1.05=1155.
            For iNivel = 0 To Nivel12tmpJoinLinkRecapitulatielor - 1
                'ValoareMateriale = C6
                Dim valMat As String = "(" & dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareMaterialeColumn.ColumnName).Expression _
                & "   *(1+IIF(Nivel>" & iNivel & ", TotalIndiciMaterial_" & iNivel.ToString & ", 0)/100)"
                ' P91 switches the per-weight index to the site weight instead of the material
                ' weight; the same switch applies to ValoareRecapMaterialeGr later.
                If Not P91 Then
                    valMat &= "   +GreutateMateriale/1000*IIF(Nivel>" & iNivel & ", TotalIndiciGreutateMaterial_" & iNivel.ToString & ", 0)"
                Else
                    valMat &= "   +GreutateSantier/1000*IIF(Nivel>" & iNivel & ", TotalIndiciGreutateMaterial_" & iNivel.ToString & ", 0)"
                End If
                valMat &= ")"
                dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareMaterialeColumn.ColumnName).Expression = valMat

                'ValoareManopera = E6
                dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareManoperaColumn.ColumnName).Expression = _
                "(" & dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareManoperaColumn.ColumnName).Expression _
                & "   *(1+IIF(Nivel>" & iNivel & ", TotalIndiciManopera_" & iNivel.ToString & ", 0)/100)" _
                & "   +      OreManopera*IIF(Nivel>" & iNivel & ",      TotalIndiciOreManopera_" & iNivel.ToString & ", 0))"

                'ValoareUtilaj = G6
                With dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareUtilajColumn.ColumnName)
                    ' Equipment and transport get only the percentage layer, with no added
                    ' per-unit amount.
                    .Expression = .Expression _
                    & "*(1+IIF(Nivel>" & iNivel & ",    TotalIndiciUtilaj_" & iNivel.ToString & ", 0)/100)"
                End With

                'ValoareTransport = H6
                With dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareTransportColumn.ColumnName)
                    .Expression = .Expression _
                    & "*(1+IIF(Nivel>" & iNivel & ", TotalIndiciTransport_" & iNivel.ToString & ", 0)/100)"
                End With
            Next
        End If

        ' Rounded mode writes the values directly, which works only while these columns carry no
        ' Expression; this method sets those expressions only in the other branch.
        If CalculRotunjit = True Then
            ' This pass gives every row, whatever its level, the base value; rows above level 1
            ' are overwritten in the level loop below.
            For Each link In dtIndiciRecap.Rows
                link.ValoareMateriale = getDecimalValue(IIf(getBoolValue("lei=" & moneda), 1, raportConversie)) _
                                         * (getDecimalValue(link("CheltDirMaterial")) _
                                            - getDecimalValue(IIf(getLongValue(link("TipMaterialBeneficiar")) = 0, getDecimalValue(link("ValoareMaterialBeneficiar")), 0))) _
                                         * (1 + getDecimalValue(link("SporMat")) / 100)

                link.ValoareManopera = getDecimalValue(IIf(getBoolValue("lei=" & moneda), 1, raportConversie)) _
                                                      * getDecimalValue(link("CheltDirManopera")) _
                                                      * (1 + getDecimalValue(link("SporMan")) / 100)

                link.ValoareUtilaj = getDecimalValue(IIf(getBoolValue("lei=" & moneda), 1, raportConversie)) _
                                                     * getDecimalValue(link("CheltDirUtilaj")) _
                                                     * (1 + getDecimalValue(link("SporUti")) / 100)

                link.ValoareTransport = getDecimalValue(IIf(getBoolValue("lei=" & moneda), 1, raportConversie)) _
                                                        * getDecimalValue(link("CheltDirTransport")) _
                                                        * (1 + getDecimalValue(link("SporTra")) / 100)
            Next

            Dim iNivel2 As Long
            For iNivel2 = 1 To Nivel12tmpJoinLinkRecapitulatielor
                ' Level 1 keeps its base values. Each higher level starts from the previous
                ' level's row with the same code, plus the surcharges computed on that level.
                ' Levels must therefore go in ascending order, each finishing its surcharges
                ' before the next reads them. Example: level 1 ValoareMateriale 1000 with a 3%
                ' material index gives ValoareRecapMateriale 30, so level 2 starts at 1030 plus
                ' any weight surcharge.
                If iNivel2 > 1 Then
                    Dim linkNivel2 As DSRapoarte.tmpJoinLinkRecapitulatiiIndiciRow
                    For Each linkNivel2 In dtIndiciRecap.Select("Nivel=" & iNivel2.ToString)
                        ' Select(...)(0) takes the first previous-level row with the same code and
                        ' throws if there is none, so every code needs a row on each lower level.
                        ' In cumulative mode all codes are 0 and the level's first row is used.
                        linkNivel2.ValoareMateriale = getDecimalValue(dtIndiciRecap.Select("Nivel=" & CStr(CInt(iNivel2 - 1)) & " AND codDeviz=" & linkNivel2.codDeviz.ToString)(0)("ValoareMateriale")) + getDecimalValue(dtIndiciRecap.Compute("SUM(ValoareRecapMateriale)", "Nivel=" & CStr(CInt(iNivel2 - 1)) & " AND codDeviz=" & linkNivel2.codDeviz.ToString)) + getDecimalValue(dtIndiciRecap.Compute("SUM(ValoareRecapMaterialeGr)", "Nivel=" & CStr(CInt(iNivel2 - 1)) & " AND codDeviz=" & linkNivel2.codDeviz.ToString))
                        linkNivel2.ValoareManopera = getDecimalValue(dtIndiciRecap.Select("Nivel=" & CStr(CInt(iNivel2 - 1)) & " AND codDeviz=" & linkNivel2.codDeviz.ToString)(0)("ValoareManopera")) + getDecimalValue(dtIndiciRecap.Compute("SUM(ValoareRecapManopera)", "Nivel=" & CStr(CInt(iNivel2 - 1)) & " AND codDeviz=" & linkNivel2.codDeviz.ToString)) + getDecimalValue(dtIndiciRecap.Compute("SUM(ValoareRecapManoperaOre)", "Nivel=" & CStr(CInt(iNivel2 - 1)) & " AND codDeviz=" & linkNivel2.codDeviz.ToString))
                        ' Equipment and transport carry forward only their percentage surcharge,
                        ' with no weight or hour amounts.
                        linkNivel2.ValoareUtilaj = getDecimalValue(dtIndiciRecap.Select("Nivel=" & CStr(CInt(iNivel2 - 1)) & " AND codDeviz=" & linkNivel2.codDeviz.ToString)(0)("ValoareUtilaj")) + getDecimalValue(dtIndiciRecap.Compute("SUM(ValoareRecapUtilaje)", "Nivel=" & CStr(CInt(iNivel2 - 1)) & " AND codDeviz=" & linkNivel2.codDeviz.ToString))
                        linkNivel2.ValoareTransport = getDecimalValue(dtIndiciRecap.Select("Nivel=" & CStr(CInt(iNivel2 - 1)) & " AND codDeviz=" & linkNivel2.codDeviz.ToString)(0)("ValoareTransport")) + getDecimalValue(dtIndiciRecap.Compute("SUM(ValoareRecapTransport)", "Nivel=" & CStr(CInt(iNivel2 - 1)) & " AND codDeviz=" & linkNivel2.codDeviz.ToString))
                    Next
                End If

                Dim linkNivel3 As DSRapoarte.tmpJoinLinkRecapitulatiiIndiciRow
                For Each linkNivel3 In dtIndiciRecap.Select("Nivel=" & iNivel2.ToString)
                    ' Each surcharge is rounded to Numar_zecimale_afisat_Pret_total decimals with
                    ' halves away from zero (2.345 at 2 decimals gives 2.35), and is 0 when its
                    ' Aplicat flag is off. Percentage kinds divide Valoare by 100; the weight and
                    ' hour kinds use Valoare as a per-unit amount.
                    linkNivel3.ValoareRecapMateriale = getDecimalValue(IIf(getBoolValue(linkNivel3("AplicatMaterial")), Math.Round(getDecimalValue(linkNivel3.ValoareMateriale * linkNivel3.Valoare / 100), getIntegerValue(linieOptiuni.Numar_zecimale_afisat_Pret_total), MidpointRounding.AwayFromZero), 0))
                    If P91 = False Then
                        ' The stored weight is divided back by 1000 before being multiplied by
                        ' Valoare.
                        linkNivel3.ValoareRecapMaterialeGr = getDecimalValue(IIf(getBoolValue(linkNivel3("AplicatGreutateMaterial")), Math.Round(getDecimalValue(getDecimalValue(linkNivel3("GreutateMateriale")) / 1000 * linkNivel3.Valoare), getIntegerValue(linieOptiuni.Numar_zecimale_afisat_Pret_total), MidpointRounding.AwayFromZero), 0))
                    Else
                        linkNivel3.ValoareRecapMaterialeGr = getDecimalValue(IIf(getBoolValue(linkNivel3("AplicatGreutateMaterial")), Math.Round(getDecimalValue(getDecimalValue(linkNivel3("GreutateSantier")) / 1000 * linkNivel3.Valoare), getIntegerValue(linieOptiuni.Numar_zecimale_afisat_Pret_total), MidpointRounding.AwayFromZero), 0))
                    End If
                    linkNivel3.ValoareRecapManopera = getDecimalValue(IIf(getBoolValue(linkNivel3("AplicatManopera")), Math.Round(getDecimalValue(linkNivel3.ValoareManopera * linkNivel3.Valoare / 100), getIntegerValue(linieOptiuni.Numar_zecimale_afisat_Pret_total), MidpointRounding.AwayFromZero), 0))
                    ' Hours are multiplied by Valoare directly, with no division by 100 or 1000.
                    linkNivel3.ValoareRecapManoperaOre = getDecimalValue(IIf(getBoolValue(linkNivel3("AplicatOreManopera")), Math.Round(getDecimalValue(linkNivel3.OreManopera * linkNivel3.Valoare), getIntegerValue(linieOptiuni.Numar_zecimale_afisat_Pret_total), MidpointRounding.AwayFromZero), 0))
                    linkNivel3.ValoareRecapUtilaje = getDecimalValue(IIf(getBoolValue(linkNivel3("AplicatUtilaj")), Math.Round(getDecimalValue(linkNivel3.ValoareUtilaj * linkNivel3.Valoare / 100), getIntegerValue(linieOptiuni.Numar_zecimale_afisat_Pret_total), MidpointRounding.AwayFromZero), 0))
                    linkNivel3.ValoareRecapTransport = getDecimalValue(IIf(getBoolValue(linkNivel3("AplicatTransport")), Math.Round(getDecimalValue(linkNivel3.ValoareTransport * linkNivel3.Valoare / 100), getIntegerValue(linieOptiuni.Numar_zecimale_afisat_Pret_total), MidpointRounding.AwayFromZero), 0))
                Next
            Next

            ' The total stays an expression summing the six stored surcharges, so it follows them
            ' if they change.
            dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareRecapColumn.ColumnName).Expression = "ValoareRecapMateriale+ValoareRecapMaterialeGr+ValoareRecapManopera+ValoareRecapManoperaOre+ValoareRecapUtilaje+ValoareRecapTransport"
        Else
            ' Non-rounded surcharges use the same formulas as the rounded ones but without
            ' rounding, and as expressions they follow the level expressions built above.
            If CalculRotunjit = False Then

                dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareMaterialeColumn.ColumnName).Expression = dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareMaterialeColumn.ColumnName).Expression
                dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareManoperaColumn.ColumnName).Expression = dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareManoperaColumn.ColumnName).Expression
                dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareUtilajColumn.ColumnName).Expression = dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareUtilajColumn.ColumnName).Expression
                dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareTransportColumn.ColumnName).Expression = dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareTransportColumn.ColumnName).Expression
                dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareRecapMaterialeColumn.ColumnName).Expression = _
                "     IIF(AplicatMaterial,         ValoareMateriale*        Valoare/100, 0)"
                If Not P91 Then
                    dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareRecapMaterialeGrColumn.ColumnName).Expression = _
                    "   IIF(AplicatGreutateMaterial, GreutateMateriale/1000*  Valoare    , 0)"
                Else
                    ' P91 switches the weight base to GreutateSantier, matching the choice made in
                    ' the level expressions.
                    dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareRecapMaterialeGrColumn.ColumnName).Expression = _
                    "   IIF(AplicatGreutateMaterial, GreutateSantier/1000*  Valoare    , 0)"
                End If
                dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareRecapManoperaColumn.ColumnName).Expression = _
                "      IIF(AplicatManopera,         ValoareManopera*         Valoare/100, 0)"
                dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareRecapManoperaOreColumn.ColumnName).Expression = _
                "   IIF(AplicatOreManopera,      OreManopera*             Valoare    , 0)"
                dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareRecapUtilajeColumn.ColumnName).Expression = _
                "       IIF(AplicatUtilaj,           ValoareUtilaj*           Valoare/100, 0)"
                dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareRecapTransportColumn.ColumnName).Expression = _
                "     IIF(AplicatTransport,        ValoareTransport*        Valoare/100, 0)"
                dtIndiciRecap.Columns(dsRap.tmpJoinLinkRecapitulatiiIndici.ValoareRecapColumn.ColumnName).Expression = "ValoareRecapMateriale+ValoareRecapMaterialeGr+ValoareRecapManopera+ValoareRecapManoperaOre+ValoareRecapUtilaje+ValoareRecapTransport"

            End If
        End If
        ' Called again with raportConversie, now 1, for both rate arguments.
        SetareDateTabelDeviz(dsRap, moneda, raportConversie, raportConversie)
    End Sub


End Class
