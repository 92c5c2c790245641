' Recomputes stored cost, weight, hour, share and value columns for a set of estimates. It does
' this by building T-SQL text and running each statement on the caller's SqlCommand, so every
' statement shares one connection and transaction. Most steps have the same shape: aggregate into
' a scratch table with SELECT INTO, zero the target columns, add the scratch totals back through
' an inner join, then drop the scratch table. Per-group resource sums feed a deepest-first roll-up
' over the parent table. Its results feed the estimate totals, the percentage shares and the final
' values. The helpers updateMaterialeVagonabile, ModificaExpresiiIncludeRecapitulatie,
' CalculareValoriStructuraInvOb and SetareCantitateCuSpor are called at fixed points in that
' sequence.
Imports System.Data.SqlClient

Imports GarneTo.DataSourceComponents
Imports GarneTo.Optimizari.utilStr
Imports GarneTo.PMClase

Partial Public Class utilCalculDecontDeviz
    ''' <summary>
    ''' Recalculates the offered values for the estimates whose codes are in coduriDeviz. That text
    ''' is pasted into every IN(...) clause, so it must be a non-empty, comma-separated list of
    ''' codes. Order: resource costs per group, roll-up through the levels, estimate totals, shares,
    ''' index recaps, values, then the copy to Structura. Each step reads what the steps before it
    ''' wrote.
    ''' </summary>
    Private Shared Sub CalculareValoriOfertate(ByVal coduriDeviz As String, ByRef cmm As SqlClient.SqlCommand _
                                             , ByVal resetareTotaluriDeviz As Boolean, ByVal CalculeazaMaterialBeneficiar As Boolean _
                                             , ByVal updatareSumare As Boolean)

        'DOAR pt fix. persist. tempor.
        Dim codDecont As String = ""

        'cu ajut. lui codDecont si f. t. frte. putine row-uri vom face asa:
        '         codDecont=""  - daca se calculeaza fara a tine seama de deconturi, PE CODURI DEVIZ, caci codDecont  coloana ramane necompletata
        '         codDecont<>"" - daca se calculeaza ptr. fiecare decont;          si f. iimp.daca IN care decont

        '-----------------------------------
        ' Determinare tabela temporara libera
        '-----------------------------------
        Dim denumireTabelTempCalculDeviz As String = utilEdDev.denumireTabelTempCalculDeviz
        ' Appends "x" until no user table of this name exists. Every step below creates this name
        ' with SELECT INTO and drops it before the next step, since SELECT INTO fails when the
        ' table already exists. If a table of this name is left behind, the next call simply picks
        ' a longer name.
        While (CInt(utilDB.executeScalar("SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" + denumireTabelTempCalculDeviz + "'", cmm)) > 0)
            ' The probe counts user tables whose name equals the candidate, and the loop stops at
            ' the first count of 0. The name chosen here is then reused by every scratch table in
            ' the method; only one scratch table exists at a time, because each step drops it
            ' before the next SELECT INTO.
            denumireTabelTempCalculDeviz = (denumireTabelTempCalculDeviz + "x")
        End While

        ' Table names are kept in variables so the same SQL text can target either the estimate
        ' tables or their Decont counterparts, which are swapped in below. These defaults are the
        ' estimate-side names.
        Dim GrupResursa As String = "GrupResursa"
        ' Each row of this parent table ties a child codGrupResursa to its codParinte within one
        ' estimate and position, with a Cantitate. The level roll-up and the child-share step both
        ' read it.
        Dim GrupParinte As String = "GrupResursaParinti"
        ' This table is joined in every resource step to restrict rows to the requested codes and
        ' to supply D.CursEuro to the currency expression.
        Dim Deviz As String = "Deviz"

        ' This link table carries the Cantitate of each group in an estimate. The estimate totals
        ' and the estimate-level shares are computed through it.
        Dim LinkDev_GR As String = "Link_Deviz_GrupResursa"
        ' This link table carries the quantity, spor and index columns that every resource cost
        ' expression reads, one row per group, position and resource.
        Dim LinkGR_R As String = "Link_GrupResursa_Resursa"

        ' Resource rows supply Tip, UM, Pret, Moneda, Greutate and the road-freight fields. They
        ' are joined on both codResursa and codDeviz, so a resource code is matched only within
        ' its own estimate.
        Dim resursa As String = "Resursa"

        ' Recap rows have their level columns reset and refilled from the index sums. Whether an
        ' estimate has a row here also decides if the second value pass updates it.
        Dim Recapitulatie As String = "Recapitulatie"
        ' Index rows hold a Valoare per estimate and Nivel, plus one Aplicat flag for each kind of
        ' cost they apply to.
        Dim Indici As String = "Indici"

        ' This one column name is used for every quantity read, in resource links, parent links
        ' and estimate links alike, so changing it here changes all the expressions at once.
        Dim Cantitate As String = "Cantitate"

        ' codDecont is set to empty above, so in this method the estimate tables are used and
        ' every codDecont clause below adds nothing.
        If codDecont.Length > 0 Then
            ' With a non-empty codDecont every table name is swapped for its Decont variant. Each
            ' IIf below then adds the matching codDecont column to the joins, the WHERE clauses
            ' and the GROUP BY lists.
            GrupResursa = "GrupResursaDecont"
            LinkDev_GR = "Link_Decont_GrupResursaDecont"
            ' The parent table is swapped too, so the level roll-up and the child shares walk the
            ' Decont tree instead of the estimate tree.
            GrupParinte = "GrupResursaParintiDecont"
            LinkGR_R = "Link_GrupResursaDecont_ResursaDecont"
            resursa = "ResursaDecont"

            ' The recap and index tables switch as well, so the index totals and the recap value
            ' pass read and write the Decont copies.
            Recapitulatie = "RecapitulatieDecont"
            Indici = "IndiciDecont"

            ' In this branch the alias D points at the estimate-to-Decont link instead of Deviz,
            ' so every D column read below would have to exist on that link table.
            Deviz = "Link_Decont_Deviz"
        End If


        ' Investments are found in two hops: first the structures of the given estimates, then the
        ' investment codes of those structures. The result is pasted into IN(...) lists and later
        ' split on commas, so it is handled as a comma-separated list of codes.
        Dim coduriInvestitie As String = UtilInv.getCoduriInvestitiiDinSubstructura( _
                                            UtilInv.getCoduriStructuriDevizDinDeviz(coduriDeviz, cmm), cmm)
        ' "-1" keeps the IN(...) lists valid SQL when no investment is found; an empty IN() is a
        ' syntax error.
        If String.IsNullOrEmpty(coduriInvestitie) Then coduriInvestitie = "-1"

        ' This one flag drives both the update right below and the recap expressions built later,
        ' so both use the same setting.
        Dim CalculMaterialeVagonabile As Boolean = Optim.getBoolValue(utilDB.executeScalar("SELECT P91 FROM Structura WHERE codStructura IN(" + coduriInvestitie + ")", cmm))

        ' Holds the CASE expression that picks out beneficiary material. It is built twice: first
        ' for TipMaterialBeneficiar 0, used inside StrMaterial, and then for type 1, which is
        ' subtracted in the recap pass.
        Dim Criteriu As String

        ' Holds each SQL statement in turn and is overwritten before every execution. Near the end
        ' it is cleared and reused to collect the Structura SET list.
        Dim Str As String

        'UPDATAM LUNGIMILE RECOMANDATE/TONAJELE MX. TRANSP.
        updateMaterialeVagonabile(cmm, coduriDeviz, CalculMaterialeVagonabile)

        '-----------------------------------
        ' CALCUL Material DIN RESURSE
        '-----------------------------------

        Dim cursValutar As String = Trim("                      (CASE WHEN R.Moneda='lei'") + " " + _
                                    Trim("                           THEN 1              ") + " " + _
                                    Trim("                           ELSE D.CursEuro     ") + " " + _
                                    Trim("                       END)                    ")

        ' Cost per resource link: the quantity with spor, times 1 for 'lei' or D.CursEuro for any
        ' other currency, then the index and the price. Example: Cantitate 2, SporMaterial 10,
        ' CursEuro 5, IndexMaterial 20 and Pret 100 give 2*1.1*5*1.2*100 = 1320. A null quantity
        ' or price gives 0; a null spor or index adds nothing.
        Dim pretResursaMaterial As String = "ISNULL(L_GR_R." + Cantitate + ",0)*(1+ISNULL(L_GR_R.SporMaterial,0)/100)*" + cursValutar + "*(1+ISNULL(L_GR_R.IndexMaterial,0)/100)*ISNULL(R.Pret,0)"
        ' Weight with spor, but without index or currency. Example: Greutate 500, Cantitate 2 and
        ' SporMaterial 10 give 1100.
        Dim greutateMateriale As String = "ISNULL(R.Greutate,0)*ISNULL(L_GR_R." + Cantitate + ",0)*(1+ISNULL(L_GR_R.SporMaterial,0)/100)"
        ' The same weight, counted only where ResursaTransportataSantier is 1. This feeds the
        ' on-site transport seeded further down.
        Dim greutateMaterialeSantier As String = "ISNULL(R.Greutate,0)*" + _
                                                 "CASE WHEN R.ResursaTransportataSantier=1 THEN 1 ELSE 0 END" + _
                                                 "*ISNULL(L_GR_R." + Cantitate + ",0)*(1+ISNULL(L_GR_R.SporMaterial,0)/100)"

        ' Materials are Tip 1, except those with UM '%'. Rows with Sursa 'L' go to _Explicitat and
        ' all others to _Reteta. A row with null Sursa fails both tests and lands in neither.
        ' Grouping by estimate, group and position puts each sum on exactly one group row.
        Str = "   SELECT " + IIf(codDecont.Length > 0, "L_GR_R.codDecont, ", "").ToString + "L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz" + vbCrLf + _
              "       , ISNULL(SUM(CASE WHEN L_GR_R.Sursa<>'L' THEN " + pretResursaMaterial + " ELSE 0 END), 0) AS PretResursa_Reteta " + vbCrLf + _
              "       , ISNULL(SUM(CASE WHEN L_GR_R.Sursa ='L' THEN " + pretResursaMaterial + " ELSE 0 END), 0) AS PretResursa_Explicitat " + vbCrLf + _
              "       , SUM(CASE WHEN L_GR_R.Sursa<>'L' THEN " + greutateMateriale + " ELSE 0 END) AS GreutateMateriale_Reteta" + vbCrLf + _
              "       , SUM(CASE WHEN L_GR_R.Sursa ='L' THEN " + greutateMateriale + " ELSE 0 END) AS GreutateMateriale_Explicitat" + vbCrLf + _
              "       , SUM(CASE WHEN L_GR_R.Sursa<>'L' THEN " + greutateMaterialeSantier + " ELSE 0 END) AS GreutateSantier_Reteta" + vbCrLf + _
              "       , SUM(CASE WHEN L_GR_R.Sursa ='L' THEN " + greutateMaterialeSantier + " ELSE 0 END) AS GreutateSantier_Explicitat" + vbCrLf + _
              "   INTO " + denumireTabelTempCalculDeviz + vbCrLf + _
              "   FROM " + Deviz + " D INNER JOIN " + vbCrLf + _
              "       (" + resursa + " R INNER JOIN " + LinkGR_R + " AS L_GR_R " + vbCrLf + _
              "            ON R.codResursa = L_GR_R.codResursa " + vbCrLf + _
              "           AND R.codDeviz   = L_GR_R.codDeviz   " + vbCrLf + _
              IIf(codDecont.Length > 0, "           AND R.codDecont  = L_GR_R.codDecont  " + vbCrLf, "").ToString + _
              "       ) ON D.codDeviz  = R.codDeviz  " + vbCrLf + _
              IIf(codDecont.Length > 0, "        AND D.codDecont = R.codDecont " + vbCrLf, "").ToString + _
              "   WHERE R.Tip = 1 AND R.UM<>'%' AND D.codDeviz IN(" + coduriDeviz + ")" + _
              IIf(codDecont.Length > 0, " AND D.codDecont IN(" + codDecont + ")", "").ToString + vbCrLf + _
              "   GROUP BY " + IIf(codDecont.Length > 0, "L_GR_R.codDecont, ", "").ToString + "L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"

        ' Creates the scratch table with one row per estimate, group and position that has at
        ' least one matching material link. The later join update relies on those three key
        ' columns being present under these names.
        utilDB.executeNonQuery(Str, cmm)


        ' Zeroing first matters. A group with no matching resources has no row in the temporary
        ' table, so the inner-join update below would leave its old values in place. Every block
        ' below repeats this reset-then-join pattern.
        Str = "   UPDATE GR" + vbCrLf + _
              "   SET GR.PretUnitarMateriale            = 0 " + vbCrLf + _
              "     , GR.PretUnitarMateriale_Reteta     = 0 " + vbCrLf + _
              "     , GR.PretUnitarMateriale_Explicitat = 0 " + vbCrLf + _
              "     , GR.GreutateMateriale              = 0 " + vbCrLf + _
              "     , GR.GreutateMateriale_Reteta       = 0 " + vbCrLf + _
              "     , GR.GreutateMateriale_Explicitat   = 0 " + vbCrLf + _
              "     , GR.GreutateSantier                = 0 " + vbCrLf + _
              "     , GR.GreutateSantier_Reteta         = 0 " + vbCrLf + _
              "     , GR.GreutateSantier_Explicitat     = 0 " + vbCrLf + _
              "   FROM " + GrupResursa + " GR" + vbCrLf + _
              "   WHERE GR.codDeviz IN (" + coduriDeviz + ")" + _
              IIf(codDecont.Length > 0, " AND GR.codDecont IN(" + codDecont + ")", "").ToString

        ' The reset covers every group of the requested estimates, parent groups included. Their
        ' own material sums come from the update below, and the level loop then adds their
        ' children's sums on top.
        utilDB.executeNonQuery(Str, cmm)

        ' Each total is its recipe part plus its explicit part, so after this update every
        ' material, weight and on-site weight total equals the sum of its two parts. Example:
        ' recipe 1320 and explicit 200 give PretUnitarMateriale 1520.
        Str = "   UPDATE GR" + vbCrLf + _
              "   SET GR.PretUnitarMateriale            = PretGrupResurse.PretResursa_Reteta + PretGrupResurse.PretResursa_Explicitat" + vbCrLf + _
              "     , GR.PretUnitarMateriale_Reteta     = PretGrupResurse.PretResursa_Reteta           " + vbCrLf + _
              "     , GR.PretUnitarMateriale_Explicitat = PretGrupResurse.PretResursa_Explicitat       " + vbCrLf + _
              "     , GR.GreutateMateriale              = PretGrupResurse.GreutateMateriale_Reteta + PretGrupResurse.GreutateMateriale_Explicitat " + vbCrLf + _
              "     , GR.GreutateMateriale_Reteta       = PretGrupResurse.GreutateMateriale_Reteta     " + vbCrLf + _
              "     , GR.GreutateMateriale_Explicitat   = PretGrupResurse.GreutateMateriale_Explicitat " + vbCrLf + _
              "     , GR.GreutateSantier                = PretGrupResurse.GreutateSantier_Reteta + PretGrupResurse.GreutateSantier_Explicitat " + vbCrLf + _
              "     , GR.GreutateSantier_Reteta         = PretGrupResurse.GreutateSantier_Reteta       " + vbCrLf + _
              "     , GR.GreutateSantier_Explicitat     = PretGrupResurse.GreutateSantier_Explicitat   " + vbCrLf + _
              "   FROM " + GrupResursa + " GR INNER JOIN " + denumireTabelTempCalculDeviz + " AS PretGrupResurse " + vbCrLf + _
              "       ON  GR.codGrupResursa = PretGrupResurse.codGrupResursa " + vbCrLf + _
              "       AND GR.PozitieInDeviz = PretGrupResurse.PozitieInDeviz " + vbCrLf + _
              "       AND GR.codDeviz       = PretGrupResurse.codDeviz       " + _
              IIf(codDecont.Length > 0, vbCrLf + "       AND GR.codDecont      = PretGrupResurse.codDecont      ", "").ToString

        ' The join keys match the GROUP BY of the scratch table, so each group row receives at
        ' most one scratch row and no value is counted twice.
        utilDB.executeNonQuery(Str, cmm)

        ' Dropped so the same name can be created again by the next SELECT INTO.
        Str = "DROP TABLE " + denumireTabelTempCalculDeviz
        utilDB.executeNonQuery(Str, cmm)

        'CALCUL % Materiale Marunte 
        Str = "   SELECT " + IIf(codDecont.Length > 0, "L_GR_R.codDecont, ", "").ToString + "L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz," + vbCrLf + _
              "        SUM(ISNULL(L_GR_R." + Cantitate + ",0)) AS ProcentMaterialMarunt " + vbCrLf + _
              "   INTO " + denumireTabelTempCalculDeviz + vbCrLf + _
              "   FROM " + Deviz + " D INNER JOIN " + vbCrLf + _
              "       (" + resursa + " R INNER JOIN " + LinkGR_R + " AS L_GR_R" + vbCrLf + _
              "            ON R.codResursa = L_GR_R.codResursa " + vbCrLf + _
              "           AND R.codDeviz   = L_GR_R.codDeviz   " + vbCrLf + _
              IIf(codDecont.Length > 0, "           AND R.codDecont  = L_GR_R.codDecont  " + vbCrLf, "").ToString + _
              "       ) ON D.codDeviz  = R.codDeviz  " + vbCrLf + _
              IIf(codDecont.Length > 0, "        AND D.codDecont = R.codDecont " + vbCrLf, "").ToString + _
              "   WHERE R.Tip = 1 AND R.UM='%' AND D.codDeviz IN(" + coduriDeviz + ")" + _
              IIf(codDecont.Length > 0, " AND D.codDecont IN(" + codDecont + ")", "").ToString + vbCrLf + _
              "   GROUP BY " + IIf(codDecont.Length > 0, "L_GR_R.codDecont, ", "").ToString + "L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"

        ' Percentage-unit materials are not priced. Their quantities are summed as the group's
        ' small-materials percentage, which is applied when group prices are rolled up and summed
        ' into the estimate. Example: rows of 2 and 3 give 5, so 100 of materials counts as 105.
        utilDB.executeNonQuery(Str, cmm)

        ' Only the percentage column is reset here. The material price columns were already
        ' written by the previous step and must keep their values.
        Str = "   UPDATE GR " + vbCrLf + _
              "   SET GR.ProcentMaterialMarunt = 0" + vbCrLf + _
              "   FROM " + GrupResursa + " GR " + vbCrLf + _
              "   WHERE GR.codDeviz IN (" + coduriDeviz + ")" + _
              IIf(codDecont.Length > 0, " AND GR.codDecont IN(" + codDecont + ")", "").ToString

        utilDB.executeNonQuery(Str, cmm)

        ' Groups without '%' rows keep the 0 written just above, so they add no markup when their
        ' prices are rolled up or summed into the estimate.
        Str = "   UPDATE GR " + vbCrLf + _
              "   SET GR.ProcentMaterialMarunt = PretGrupResurse.ProcentMaterialMarunt" + vbCrLf + _
              "   FROM " + GrupResursa + " GR INNER JOIN " + denumireTabelTempCalculDeviz + " AS PretGrupResurse" + vbCrLf + _
              "        ON GR.codGrupResursa = PretGrupResurse.codGrupResursa " + vbCrLf + _
              "       AND GR.PozitieInDeviz = PretGrupResurse.PozitieInDeviz " + vbCrLf + _
              "       AND GR.codDeviz       = PretGrupResurse.codDeviz       " + _
              IIf(codDecont.Length > 0, vbCrLf + "       AND GR.codDecont      = PretGrupResurse.codDecont      ", "").ToString

        utilDB.executeNonQuery(Str, cmm)

        Str = "DROP TABLE " + denumireTabelTempCalculDeviz
        utilDB.executeNonQuery(Str, cmm)

        'CALCUL Manoperă
        Dim pretResursaManopera As String = "ISNULL(L_GR_R." + Cantitate + ",0)*(1+ISNULL(L_GR_R.SporManopera,0)/100)*" + cursValutar + "*(1+ISNULL(L_GR_R.IndexManopera,0)/100)*ISNULL(R.Pret,0)"
        ' The hours expression has no ISNULL. A null quantity or spor makes that row's hours null,
        ' and SUM skips it.
        Dim oreManopera As String = "L_GR_R." + Cantitate + "*(1+L_GR_R.SporManopera/100)"

        ' Labour is Tip 2. Unlike materials there is no UM filter here, so a '%' row of this type
        ' is priced like any other labour row.
        Str = "   SELECT " + IIf(codDecont.Length > 0, "L_GR_R.codDecont, ", "").ToString + "L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz" + vbCrLf + _
              "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa<>'L' THEN " + pretResursaManopera + " ELSE 0 END), 0) AS PretResursa_Reteta " + vbCrLf + _
              "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa ='L' THEN " + pretResursaManopera + " ELSE 0 END), 0) AS PretResursa_Explicitat" + vbCrLf + _
              "       , Sum(CASE WHEN L_GR_R.Sursa<>'L' THEN " + oreManopera + " ELSE 0 END) AS OreManopera_Reteta" + vbCrLf + _
              "       , Sum(CASE WHEN L_GR_R.Sursa ='L' THEN " + oreManopera + " ELSE 0 END) AS OreManopera_Explicitat" + vbCrLf + _
              "   INTO " + denumireTabelTempCalculDeviz + vbCrLf + _
              "   FROM " + Deviz + " D INNER JOIN " + vbCrLf + _
              "       (" + resursa + " R INNER JOIN " + LinkGR_R + " AS L_GR_R" + vbCrLf + _
              "            ON R.codResursa = L_GR_R.codResursa " + vbCrLf + _
              "           AND R.codDeviz   = L_GR_R.codDeviz   " + vbCrLf + _
              IIf(codDecont.Length > 0, "           AND R.codDecont  = L_GR_R.codDecont  " + vbCrLf, "").ToString + _
              "       ) ON D.codDeviz  = R.codDeviz  " + vbCrLf + _
              IIf(codDecont.Length > 0, "        AND D.codDecont = R.codDecont " + vbCrLf, "").ToString + _
              "   WHERE R.Tip = 2 AND D.codDeviz IN(" + coduriDeviz + ")" + _
              IIf(codDecont.Length > 0, " AND D.codDecont IN(" + codDecont + ")", "").ToString + vbCrLf + _
              "   GROUP BY " + IIf(codDecont.Length > 0, "L_GR_R.codDecont, ", "").ToString + "L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"

        utilDB.executeNonQuery(Str, cmm)

        ' Prices and hours are reset together, so a group that no longer has labour resources ends
        ' with 0 for both instead of keeping old values.
        Str = "   UPDATE GR " + vbCrLf + _
              "   SET GR.PretUnitarManopera            = 0" + vbCrLf + _
              "     , GR.PretUnitarManopera_Reteta     = 0" + vbCrLf + _
              "     , GR.PretUnitarManopera_Explicitat = 0" + vbCrLf + _
              "     , GR.OreManopera                   = 0" + vbCrLf + _
              "     , GR.OreManopera_Reteta            = 0" + vbCrLf + _
              "     , GR.OreManopera_Explicitat        = 0  " + vbCrLf + _
              "   FROM " + GrupResursa + " GR " + vbCrLf + _
              "   WHERE GR.codDeviz IN (" + coduriDeviz + ")" + _
              IIf(codDecont.Length > 0, " AND GR.codDecont IN(" + codDecont + ")", "").ToString

        utilDB.executeNonQuery(Str, cmm)

        ' Example: recipe 300 and explicit 50 give PretUnitarManopera 350. OreManopera is the sum
        ' of its two parts in the same way.
        Str = "   UPDATE GR " + vbCrLf + _
              "   SET   GR.PretUnitarManopera            = PretGrupResurse.PretResursa_Reteta + PretGrupResurse.PretResursa_Explicitat" + vbCrLf + _
              "       , GR.PretUnitarManopera_Reteta     = PretGrupResurse.PretResursa_Reteta    " + vbCrLf + _
              "       , GR.PretUnitarManopera_Explicitat = PretGrupResurse.PretResursa_Explicitat" + vbCrLf + _
              "       , GR.OreManopera            = PretGrupResurse.OreManopera_Reteta + PretGrupResurse.OreManopera_Explicitat" + vbCrLf + _
              "       , GR.OreManopera_Reteta     = PretGrupResurse.OreManopera_Reteta" + vbCrLf + _
              "       , GR.OreManopera_Explicitat = PretGrupResurse.OreManopera_Explicitat" + vbCrLf + _
              "   FROM " + GrupResursa + " GR INNER JOIN " + denumireTabelTempCalculDeviz + " AS PretGrupResurse" + vbCrLf + _
              "        ON GR.codGrupResursa = PretGrupResurse.codGrupResursa " + vbCrLf + _
              "       AND GR.PozitieInDeviz = PretGrupResurse.PozitieInDeviz " + vbCrLf + _
              "       AND GR.codDeviz       = PretGrupResurse.codDeviz       " + _
              IIf(codDecont.Length > 0, vbCrLf + "       AND GR.codDecont      = PretGrupResurse.codDecont      ", "").ToString

        utilDB.executeNonQuery(Str, cmm)

        Str = "DROP TABLE " + denumireTabelTempCalculDeviz
        utilDB.executeNonQuery(Str, cmm)


        'CALCUL Utilaj
        Dim pretResursaUtilaj As String = "ISNULL(L_GR_R." + Cantitate + ",0)*(1+ISNULL(L_GR_R.SporUtilaj,0)/100)*" + cursValutar + "*(1+ISNULL(L_GR_R.IndexUtilaj,0)/100)*ISNULL(R.Pret,0)"
        ' This hours expression has the same shape as the labour one but uses SporUtilaj, so a
        ' null quantity or spor likewise leaves that row out of the hour sums.
        Dim oreUtilaj As String = "L_GR_R." + Cantitate + "*(1+L_GR_R.SporUtilaj/100)"

        ' Equipment is Tip 3. Electric and thermal are subsets picked by TipUtilaj, so
        ' PretUnitarUtilaj is the full amount and not their sum. Any other TipUtilaj counts only
        ' in the total.
        Str = "   SELECT " + IIf(codDecont.Length > 0, "L_GR_R.codDecont, ", "").ToString + "L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz" + vbCrLf + _
              "      , ISNULL(Sum(CASE WHEN L_GR_R.Sursa<>'L'                          THEN " + pretResursaUtilaj + " ELSE 0 END),0) AS PretResursa_Reteta" + vbCrLf + _
              "      , ISNULL(Sum(CASE WHEN L_GR_R.Sursa ='L'                          THEN " + pretResursaUtilaj + " ELSE 0 END),0) AS PretResursa_Explicitat" + vbCrLf + _
              "      , ISNULL(Sum(CASE WHEN L_GR_R.Sursa<>'L' AND TipUtilaj='electric' THEN " + pretResursaUtilaj + " ELSE 0 END),0) AS PretResursaElectric_Reteta " + vbCrLf + _
              "      , ISNULL(Sum(CASE WHEN L_GR_R.Sursa ='L' AND TipUtilaj='electric' THEN " + pretResursaUtilaj + " ELSE 0 END),0) AS PretResursaElectric_Explicitat " + vbCrLf + _
              "      , ISNULL(Sum(CASE WHEN L_GR_R.Sursa<>'L' AND TipUtilaj='termic'   THEN " + pretResursaUtilaj + " ELSE 0 END),0) AS PretResursaTermic_Reteta  " + vbCrLf + _
              "      , ISNULL(Sum(CASE WHEN L_GR_R.Sursa ='L' AND TipUtilaj='termic'   THEN " + pretResursaUtilaj + " ELSE 0 END),0) AS PretResursaTermic_Explicitat  " + vbCrLf + _
              "      , Sum(CASE WHEN L_GR_R.Sursa<>'L' THEN " + oreUtilaj + " ELSE 0 END) AS OreUtilaj_Reteta" + vbCrLf + _
              "      , Sum(CASE WHEN L_GR_R.Sursa ='L' THEN " + oreUtilaj + " ELSE 0 END) AS OreUtilaj_Explicitat" + vbCrLf + _
              "   INTO " + denumireTabelTempCalculDeviz + vbCrLf + _
              "   FROM " + Deviz + " D INNER JOIN " + vbCrLf + _
              "       (" + resursa + " R INNER JOIN " + LinkGR_R + " AS L_GR_R" + vbCrLf + _
              "            ON R.codResursa = L_GR_R.codResursa " + vbCrLf + _
              "           AND R.codDeviz   = L_GR_R.codDeviz   " + vbCrLf + _
              IIf(codDecont.Length > 0, "           AND R.codDecont  = L_GR_R.codDecont  " + vbCrLf, "").ToString + _
              "       ) ON D.codDeviz  = R.codDeviz  " + vbCrLf + _
              IIf(codDecont.Length > 0, "        AND D.codDecont = R.codDecont " + vbCrLf, "").ToString + _
              "   WHERE R.Tip = 3 AND D.codDeviz IN(" + coduriDeviz + ")" + _
              IIf(codDecont.Length > 0, " AND D.codDecont IN(" + codDecont + ")", "").ToString + vbCrLf + _
              "   GROUP BY " + IIf(codDecont.Length > 0, "L_GR_R.codDecont, ", "").ToString + "L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"

        utilDB.executeNonQuery(Str, cmm)


        ' All twelve equipment columns are cleared, the electric and thermal subsets included. A
        ' group whose equipment changed TipUtilaj therefore loses the old subset amount.
        Str = "   UPDATE GR " + vbCrLf + _
              "   SET  GR.PretUnitarUtilaj                    = 0" + vbCrLf + _
              "      , GR.PretUnitarUtilaj_Reteta             = 0" + vbCrLf + _
              "      , GR.PretUnitarUtilaj_Explicitat         = 0" + vbCrLf + _
              "      , GR.PretUnitarUtilajElectric            = 0" + vbCrLf + _
              "      , GR.PretUnitarUtilajElectric_Reteta     = 0" + vbCrLf + _
              "      , GR.PretUnitarUtilajElectric_Explicitat = 0" + vbCrLf + _
              "      , GR.PretUnitarUtilajTermic              = 0" + vbCrLf + _
              "      , GR.PretUnitarUtilajTermic_Reteta       = 0" + vbCrLf + _
              "      , GR.PretUnitarUtilajTermic_Explicitat   = 0" + vbCrLf + _
              "      , GR.OreUtilaj                = 0" + vbCrLf + _
              "      , GR.OreUtilaj_Reteta         = 0" + vbCrLf + _
              "      , GR.OreUtilaj_Explicitat     = 0" + vbCrLf + _
              "   FROM " + GrupResursa + " GR " + vbCrLf + _
              "   WHERE GR.codDeviz IN (" + coduriDeviz + ")" + _
              IIf(codDecont.Length > 0, " AND GR.codDecont IN(" + codDecont + ")", "").ToString

        utilDB.executeNonQuery(Str, cmm)

        ' Example: a recipe electric row worth 80 and a recipe row of another TipUtilaj worth 20
        ' give PretUnitarUtilaj 100, PretUnitarUtilajElectric 80 and PretUnitarUtilajTermic 0.
        Str = "   UPDATE GR " + vbCrLf + _
              "   SET   GR.PretUnitarUtilaj                    = PretGrupResurse.PretResursa_Reteta + PretGrupResurse.PretResursa_Explicitat " + vbCrLf + _
              "       , GR.PretUnitarUtilaj_Reteta             = PretGrupResurse.PretResursa_Reteta             " + vbCrLf + _
              "       , GR.PretUnitarUtilaj_Explicitat         = PretGrupResurse.PretResursa_Explicitat         " + vbCrLf + _
              "       , GR.PretUnitarUtilajElectric            = PretGrupResurse.PretResursaElectric_Reteta + PretGrupResurse.PretResursaElectric_Explicitat " + vbCrLf + _
              "       , GR.PretUnitarUtilajElectric_Reteta     = PretGrupResurse.PretResursaElectric_Reteta     " + vbCrLf + _
              "       , GR.PretUnitarUtilajElectric_Explicitat = PretGrupResurse.PretResursaElectric_Explicitat " + vbCrLf + _
              "       , GR.PretUnitarUtilajTermic              = PretGrupResurse.PretResursaTermic_Reteta + PretGrupResurse.PretResursaTermic_Explicitat " + vbCrLf + _
              "       , GR.PretUnitarUtilajTermic_Reteta       = PretGrupResurse.PretResursaTermic_Reteta       " + vbCrLf + _
              "       , GR.PretUnitarUtilajTermic_Explicitat   = PretGrupResurse.PretResursaTermic_Explicitat   " + vbCrLf + _
              "       , GR.OreUtilaj                           = PretGrupResurse.OreUtilaj_Reteta + PretGrupResurse.OreUtilaj_Explicitat " + vbCrLf + _
              "       , GR.OreUtilaj_Reteta                    = PretGrupResurse.OreUtilaj_Reteta     " + vbCrLf + _
              "       , GR.OreUtilaj_Explicitat                = PretGrupResurse.OreUtilaj_Explicitat " + vbCrLf + _
              "   FROM " + GrupResursa + " GR INNER JOIN " + denumireTabelTempCalculDeviz + " AS PretGrupResurse" + vbCrLf + _
              "        ON GR.codGrupResursa = PretGrupResurse.codGrupResursa " + vbCrLf + _
              "       AND GR.PozitieInDeviz = PretGrupResurse.PozitieInDeviz " + vbCrLf + _
              "       AND GR.codDeviz       = PretGrupResurse.codDeviz       " + _
              IIf(codDecont.Length > 0, vbCrLf + "       AND GR.codDecont      = PretGrupResurse.codDecont      ", "").ToString

        utilDB.executeNonQuery(Str, cmm)

        Str = "DROP TABLE " + denumireTabelTempCalculDeviz
        utilDB.executeNonQuery(Str, cmm)


        'CALCUL Transport 
        Dim pretResursaTransport As String = "ISNULL(L_GR_R." + Cantitate + ",0)*(1+ISNULL(L_GR_R.SporTransport,0)/100)*" + cursValutar + "*(1+ISNULL(L_GR_R.IndexTransport,0)/100)*ISNULL(R.Pret,0)"

        ' Transport resources are Tip 4. Deviz is joined on L_GR_R.codDeviz here instead of
        ' R.codDeviz; this matches the same rows, because the inner join already equates the two.
        Str = "   SELECT " + IIf(codDecont.Length > 0, "L_GR_R.codDecont, ", "").ToString + "L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz" + vbCrLf + _
              "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa<>'L' THEN " + pretResursaTransport + " ELSE 0 END), 0) AS PretResursa_Reteta    " + vbCrLf + _
              "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa ='L' THEN " + pretResursaTransport + " ELSE 0 END), 0) AS PretResursa_Explicitat" + vbCrLf + _
              "   INTO " + denumireTabelTempCalculDeviz + vbCrLf + _
              "   FROM " + Deviz + " D INNER JOIN " + vbCrLf + _
              "       (" + resursa + " R INNER JOIN " + LinkGR_R + " L_GR_R" + vbCrLf + _
              "            ON R.codResursa = L_GR_R.codResursa " + vbCrLf + _
              "           AND R.codDeviz   = L_GR_R.codDeviz   " + vbCrLf + _
              IIf(codDecont.Length > 0, "           AND R.codDecont  = L_GR_R.codDecont  " + vbCrLf, "").ToString + _
              "       ) ON D.codDeviz  = L_GR_R.codDeviz  " + vbCrLf + _
              IIf(codDecont.Length > 0, "        AND D.codDecont = L_GR_R.codDecont " + vbCrLf, "").ToString + _
              "   WHERE R.Tip = 4 AND D.codDeviz IN(" + coduriDeviz + ")" + _
              IIf(codDecont.Length > 0, " AND D.codDecont IN(" + codDecont + ")", "").ToString + vbCrLf + _
              "   GROUP BY " + IIf(codDecont.Length > 0, "L_GR_R.codDecont, ", "").ToString + "L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"

        utilDB.executeNonQuery(Str, cmm)


        ' Transport is not zeroed like the other blocks. It is seeded with the on-site cost, and
        ' the next two steps add to it, so this statement must stay before them. It reads
        ' GreutateSantier, which the material step writes, so that step must run first. Example:
        ' PretUnitarTransportSantierGrupResursa 50, GreutateSantier 2000 and IndexSantier 10 give
        ' 50*2000*1.1/1000 = 110, all of it on the recipe side. For a parent group,
        ' GreutateSantier here is still only its own weight; the children's transport comes in
        ' through the level loop.
        Str = "   UPDATE GR " + vbCrLf + _
              "   SET   GR.PretUnitarTransport                   = ISNULL(GR.PretUnitarTransportSantierGrupResursa,0)*ISNULL(GR.GreutateSantier,0)*(1+ISNULL(GR.IndexSantier,0)/100)/1000" + vbCrLf + _
              "       , GR.PretUnitarTransport_Reteta            = ISNULL(GR.PretUnitarTransportSantierGrupResursa,0)*ISNULL(GR.GreutateSantier,0)*(1+ISNULL(GR.IndexSantier,0)/100)/1000" + vbCrLf + _
              "       , GR.PretUnitarTransport_Explicitat        = 0" + vbCrLf + _
              "       , GR.PretUnitarTransportResursa            = 0" + vbCrLf + _
              "       , GR.PretUnitarTransportResursa_Reteta     = 0" + vbCrLf + _
              "       , GR.PretUnitarTransportResursa_Explicitat = 0" + vbCrLf + _
              "       , GR.PretUnitarTransportFraht              = 0" + vbCrLf + _
              "       , GR.PretUnitarTransportFraht_Reteta       = 0" + vbCrLf + _
              "       , GR.PretUnitarTransportFraht_Explicitat   = 0" + vbCrLf + _
              "       , GR.PretUnitarTransportSantier            = ISNULL(GR.PretUnitarTransportSantierGrupResursa,0)*ISNULL(GR.GreutateSantier,0)*(1+ISNULL(GR.IndexSantier,0)/100)/1000" + vbCrLf + _
              "       , GR.PretUnitarTransportSantier_Reteta     = ISNULL(GR.PretUnitarTransportSantierGrupResursa,0)*ISNULL(GR.GreutateSantier,0)*(1+ISNULL(GR.IndexSantier,0)/100)/1000" + vbCrLf + _
              "       , GR.PretUnitarTransportSantier_Explicitat = 0" + vbCrLf + _
              "   FROM " + GrupResursa + " GR " + vbCrLf + _
              "   WHERE GR.codDeviz IN (" + coduriDeviz + ")" + _
              IIf(codDecont.Length > 0, " AND GR.codDecont IN(" + codDecont + ")", "").ToString


        ' This seed also clears the Resursa and Fraht parts, so the three transport statements
        ' from here on must run together and in this order. Running only this one would leave just
        ' the on-site amount.
        utilDB.executeNonQuery(Str, cmm)

        ' Adds the Tip 4 transport resources on top of the seeded on-site cost. The seed set the
        ' _Resursa columns to 0, so they hold only this step's amount.
        Str = "   UPDATE GR " + vbCrLf + _
              "   SET   GR.PretUnitarTransport                   = GR.PretUnitarTransport                   + PretGrupResurse.PretResursa_Reteta + PretGrupResurse.PretResursa_Explicitat" + vbCrLf + _
              "       , GR.PretUnitarTransport_Reteta            = GR.PretUnitarTransport_Reteta            + PretGrupResurse.PretResursa_Reteta" + vbCrLf + _
              "       , GR.PretUnitarTransport_Explicitat        = GR.PretUnitarTransport_Explicitat        + PretGrupResurse.PretResursa_Explicitat" + vbCrLf + _
              "       , GR.PretUnitarTransportResursa            = GR.PretUnitarTransportResursa            + PretGrupResurse.PretResursa_Reteta + PretGrupResurse.PretResursa_Explicitat" + vbCrLf + _
              "       , GR.PretUnitarTransportResursa_Reteta     = GR.PretUnitarTransportResursa_Reteta     + PretGrupResurse.PretResursa_Reteta" + vbCrLf + _
              "       , GR.PretUnitarTransportResursa_Explicitat = GR.PretUnitarTransportResursa_Explicitat + PretGrupResurse.PretResursa_Explicitat" + vbCrLf + _
              "   FROM " + GrupResursa + " GR INNER JOIN " + denumireTabelTempCalculDeviz + " AS PretGrupResurse" + vbCrLf + _
              "        ON GR.codGrupResursa = PretGrupResurse.codGrupResursa " + vbCrLf + _
              "       AND GR.PozitieInDeviz = PretGrupResurse.PozitieInDeviz " + vbCrLf + _
              "       AND GR.codDeviz       = PretGrupResurse.codDeviz       " + _
              IIf(codDecont.Length > 0, vbCrLf + "       AND GR.codDecont      = PretGrupResurse.codDecont      ", "").ToString

        ' Example: a seed of 110 plus Tip 4 amounts of recipe 40 and explicit 10 gives
        ' PretUnitarTransport 160, _Reteta 150, _Explicitat 10 and PretUnitarTransportResursa 50.
        utilDB.executeNonQuery(Str, cmm)

        Str = "DROP TABLE " + denumireTabelTempCalculDeviz
        utilDB.executeNonQuery(Str, cmm)


        '--------------------------
        ' TRANSPORT MATERIALE 
        '--------------------------
        Dim pretTransportAuto As String = "ISNULL(L_GR_R." + Cantitate + ",0)*(1+ISNULL(L_GR_R.SporMaterial,0)/100)*ISNULL(R.Greutate,0)/1000*ISNULL(R.DistantaAuto,0)*" + _
                                          cursValutar.Replace("Moneda", "MonedaPretAuto") + "*ISNULL(R.PretAuto,0)*(1+ISNULL(L_GR_R.IndexTransport,0)/100)"

        ' Road freight for Tip 1 resources; unlike the material price step, '%' rows are not
        ' excluded. The currency factor reads MonedaPretAuto instead of Moneda. Example: Cantitate
        ' 10, no spor, Greutate 500, DistantaAuto 30, MonedaPretAuto 'lei', PretAuto 0.2 and no
        ' index give 10*500/1000*30*0.2 = 30.
        Str = "   SELECT " + IIf(codDecont.Length > 0, "L_GR_R.codDecont, ", "").ToString + "L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz " + vbCrLf + _
              "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa<>'L' THEN " + pretTransportAuto + " ELSE 0 END), 0) AS PretResursa_Reteta    " + vbCrLf + _
              "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa ='L' THEN " + pretTransportAuto + " ELSE 0 END), 0) AS PretResursa_Explicitat" + vbCrLf + _
              "   INTO " + denumireTabelTempCalculDeviz + vbCrLf + _
              "   FROM " + Deviz + " D INNER JOIN " + vbCrLf + _
              "       (" + resursa + " R INNER JOIN " + LinkGR_R + " AS L_GR_R" + vbCrLf + _
              "            ON R.codResursa = L_GR_R.codResursa " + vbCrLf + _
              "           AND R.codDeviz   = L_GR_R.codDeviz   " + vbCrLf + _
              IIf(codDecont.Length > 0, "           AND R.codDecont  = L_GR_R.codDecont  " + vbCrLf, "").ToString + _
              "       ) ON D.codDeviz  = R.codDeviz  " + vbCrLf + _
              IIf(codDecont.Length > 0, "        AND D.codDecont = R.codDecont " + vbCrLf, "").ToString + _
              "   WHERE R.Tip = 1 AND D.codDeviz IN(" + coduriDeviz + ")" + _
              IIf(codDecont.Length > 0, " AND D.codDecont IN(" + codDecont + ")", "").ToString + vbCrLf + _
              "   GROUP BY " + IIf(codDecont.Length > 0, "L_GR_R.codDecont, ", "").ToString + "L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"

        ' Groups with no Tip 1 links get no scratch row, so their transport keeps the seed and the
        ' Tip 4 amount.
        utilDB.executeNonQuery(Str, cmm)

        ' Freight is added to the overall transport and to the Fraht columns only; the _Resursa
        ' columns keep just the Tip 4 amount.
        Str = "   UPDATE GR " + vbCrLf + _
              "   SET   GR.PretUnitarTransport                 = GR.PretUnitarTransport                 + PretGrupResurse.PretResursa_Reteta + PretGrupResurse.PretResursa_Explicitat" + vbCrLf + _
              "       , GR.PretUnitarTransport_Reteta          = GR.PretUnitarTransport_Reteta          + PretGrupResurse.PretResursa_Reteta  " + vbCrLf + _
              "       , GR.PretUnitarTransport_Explicitat      = GR.PretUnitarTransport_Explicitat      + PretGrupResurse.PretResursa_Explicitat" + vbCrLf + _
              "       , GR.PretUnitarTransportFraht            = GR.PretUnitarTransportFraht            + PretGrupResurse.PretResursa_Reteta + PretGrupResurse.PretResursa_Explicitat" + vbCrLf + _
              "       , GR.PretUnitarTransportFraht_Reteta     = GR.PretUnitarTransportFraht_Reteta     + PretGrupResurse.PretResursa_Reteta  " + vbCrLf + _
              "       , GR.PretUnitarTransportFraht_Explicitat = GR.PretUnitarTransportFraht_Explicitat + PretGrupResurse.PretResursa_Explicitat" + vbCrLf + _
              "   FROM " + GrupResursa + " GR INNER JOIN " + denumireTabelTempCalculDeviz + " AS PretGrupResurse" + vbCrLf + _
              "        ON GR.codGrupResursa = PretGrupResurse.codGrupResursa " + vbCrLf + _
              "       AND GR.PozitieInDeviz = PretGrupResurse.PozitieInDeviz " + vbCrLf + _
              "       AND GR.codDeviz       = PretGrupResurse.codDeviz       " + _
              IIf(codDecont.Length > 0, vbCrLf + "       AND GR.codDecont      = PretGrupResurse.codDecont      ", "").ToString

        ' Continuing the example, recipe freight of 30 raises PretUnitarTransport to 190 and
        ' _Reteta to 180, and sets PretUnitarTransportFraht to 30. For a group's own resources the
        ' total then equals Santier 110 plus Resursa 50 plus Fraht 30.
        utilDB.executeNonQuery(Str, cmm)

        Str = "DROP TABLE " + denumireTabelTempCalculDeviz
        utilDB.executeNonQuery(Str, cmm)

        'CALCULAM SUMELE PE NIVELE, PORNIND DE LA CEL MAI MARE (FRUNZE)
        '--------------------------------------------------------------
        Str = "   SELECT MAX(Nivel) " + vbCrLf + _
              "   FROM " + GrupResursa + " GR " + vbCrLf + _
              "   WHERE GR.codDeviz IN (" + coduriDeviz + ")" + _
              IIf(codDecont.Length > 0, " AND GR.codDecont IN(" + codDecont + ")", "").ToString
        ' Highest level among these estimates' groups; the loop below starts there.
        Dim nivelMaxim As Int32 = Optim.getDecimalValue(utilDB.executeScalar(Str, cmm))

        ' The counter is pasted into the WHERE as a literal through CStr. When nivelMaxim is below
        ' 2 the body does not run, and groups keep only the sums of their own resources.
        Dim nivel As Int64
        ' Walks the levels from the deepest up to 2, adding each group's totals into its parent
        ' through the parent table. Going deepest first means that when level n is pushed up, the
        ' level-n groups already hold everything their own children added, so one pass per level
        ' carries the values to the top. Level-1 groups are never added into a parent; they reach
        ' the estimate only through the estimate-to-group link summed further down.
        For nivel = nivelMaxim To 2 Step -1

            ' DistantaParcursa and ToneTransportate are not among the columns reset in this
            ' method. The parent's stored values are the base these weighted child sums are added
            ' to.
            Dim distantaParcursa As String = "ISNULL(GRP." + Cantitate + "*GR.DistantaParcursa,0)"
            ' ISNULL wraps the whole product, so a child with a null quantity or null tonnage
            ' contributes 0 instead of making the parent's sum null.
            Dim toneTransportate As String = "ISNULL(GRP." + Cantitate + "*GR.ToneTransportate,0)"

            ' Each child's whole weight total is scaled by how many units of it the parent uses.
            ' Example: GRP.Cantitate 2 and a child GreutateMateriale of 300 add 600 to the parent.
            Dim greutateMaterialeReteta As String = "ISNULL(GRP." + Cantitate + "*GR.GreutateMateriale         ,0)"
            ' Every explicit part goes up as 0, while the recipe expressions carry the child's
            ' full total. So a parent's _Explicitat columns only ever hold its own 'L' resources,
            ' and everything inherited from children lands in _Reteta.
            Dim greutateMaterialeExpl As String = "0"
            ' Example: GRP.Cantitate 2 and a child GreutateSantier of 150 add 300 to the parent's
            ' GreutateSantier and to its _Reteta part.
            Dim greutateSantierReteta As String = "ISNULL(GRP." + Cantitate + "*GR.GreutateSantier           ,0)"
            ' These literal zeros are summed as SUM(0), which gives 0 for every parent row. This
            ' keeps the scratch table's column list the same shape as on the recipe side.
            Dim greutateSantierExpl As String = "0"

            ' Hours are weighted by the parent's quantity like prices. A child whose hours are
            ' null contributes 0 through ISNULL.
            Dim oreManoperaReteta As String = "ISNULL(GRP." + Cantitate + "*GR.OreManopera               ,0)"
            Dim oreManoperaExpl As String = "0"
            Dim oreUtilajReteta As String = "ISNULL(GRP." + Cantitate + "*GR.OreUtilaj                 ,0)"
            Dim oreUtilajExpl As String = "0"

            ' The child's small-materials percentage is built into what the parent receives.
            ' Example: GRP.Cantitate 3, child PretUnitarMateriale 40 and child
            ' ProcentMaterialMarunt 5 give the parent 3*40*1.05 = 126. The parent's own percentage
            ' is applied later, to its whole unit price including that 126.
            Dim pretMaterialeReteta As String = "ISNULL(GRP." + Cantitate + "*GR.PretUnitarMateriale       ,0)*(1+ISNULL(GR.ProcentMaterialMarunt,0)/100)"
            Dim pretMaterialeExpl As String = "0"
            ' Unlike materials, labour goes up with no percentage applied, so a child's
            ' small-materials markup affects only the material column.
            Dim pretManoperaReteta As String = "ISNULL(GRP." + Cantitate + "*GR.PretUnitarManopera        ,0)"
            Dim pretManoperaExpl As String = "0"

            ' The equipment total and, on the next lines, its electric and thermal subsets go up
            ' separately. The subsets therefore stay parts of the total at every level.
            Dim pretUtilajReteta As String = "ISNULL(GRP." + Cantitate + "*GR.PretUnitarUtilaj          ,0)"
            Dim pretUtilajExpl As String = "0"

            Dim pretUtilajElectricReteta As String = "ISNULL(GRP." + Cantitate + "*GR.PretUnitarUtilajElectric  ,0)"
            Dim pretUtilajElectricExpl As String = "0"
            Dim pretUtilajTermicReteta As String = "ISNULL(GRP." + Cantitate + "*GR.PretUnitarUtilajTermic    ,0)"
            Dim pretUtilajTermicExpl As String = "0"

            ' The child's whole transport total goes up, including its on-site seed, and the next
            ' lines carry its Resursa, Fraht and Santier parts separately. A parent's total
            ' therefore still equals the sum of those three parts.
            Dim pretTransportReteta As String = "ISNULL(GRP." + Cantitate + "*GR.PretUnitarTransport       ,0)"
            Dim pretTransportExpl As String = "0"
            Dim pretTransportResursaReteta As String = "ISNULL(GRP." + Cantitate + "*GR.PretUnitarTransportResursa,0)"
            Dim pretTransportResursaExpl As String = "0"
            Dim pretTransportFrahtReteta As String = "ISNULL(GRP." + Cantitate + "*GR.PretUnitarTransportFraht  ,0)"
            Dim pretTransportFrahtExpl As String = "0"
            ' Children's on-site transport reaches the parent only through this column. The
            ' parent's own seed, priced from its own weight, is not recomputed after its weight
            ' grows.
            Dim pretTransportSantierReteta As String = "ISNULL(GRP." + Cantitate + "*GR.PretUnitarTransportSantier,0)"
            Dim pretTransportSantierExpl As String = "0"

            ' One row per estimate, position and parent, summing the Cantitate-weighted values of
            ' the children at the current level only. A child reaches its parent only when both
            ' share the same PozitieInDeviz.
            Str = "   SELECT " + IIf(codDecont.Length > 0, "GR.codDecont, ", "").ToString + "GR.codDeviz, GR.PozitieInDeviz, GRP.codParinte AS codGrupResursa " + vbCrLf + _
                  "       , SUM(" + distantaParcursa + ") AS DistantaParcursa " + vbCrLf + _
                  "       , SUM(" + toneTransportate + ") AS ToneTransportate " + vbCrLf + _
                  "       , SUM(" + greutateMaterialeReteta + ") AS GreutateMateriale_Reteta " + vbCrLf + _
                  "       , SUM(" + greutateMaterialeExpl + ") AS GreutateMateriale_Explicitat " + vbCrLf + _
                  "       , SUM(" + greutateSantierReteta + ") AS GreutateSantier_Reteta " + vbCrLf + _
                  "       , SUM(" + greutateSantierExpl + ") AS GreutateSantier_Explicitat " + vbCrLf + _
                  "       , SUM(" + oreManoperaReteta + ") AS OreManopera_Reteta " + vbCrLf + _
                  "       , SUM(" + oreManoperaExpl + ") AS OreManopera_Explicitat " + vbCrLf + _
                  "       , SUM(" + oreUtilajReteta + ") AS Oreutilaj_Reteta " + vbCrLf + _
                  "       , SUM(" + oreUtilajExpl + ") AS Oreutilaj_Explicitat " + vbCrLf + _
                  "       , SUM(" + pretMaterialeReteta + ") AS PretUnitarMateriale_Reteta " + vbCrLf + _
                  "       , SUM(" + pretMaterialeExpl + ") AS PretUnitarMateriale_Explicitat " + vbCrLf + _
                  "       , SUM(" + pretManoperaReteta + ") AS PretUnitarManopera_Reteta " + vbCrLf + _
                  "       , SUM(" + pretManoperaExpl + ") AS PretUnitarManopera_Explicitat " + vbCrLf + _
                  "       , SUM(" + pretUtilajReteta + ") AS PretUnitarUtilaj_Reteta " + vbCrLf + _
                  "       , SUM(" + pretUtilajExpl + ") AS PretUnitarUtilaj_Explicitat " + vbCrLf + _
                  "       , SUM(" + pretUtilajElectricReteta + ") AS PretUnitarUtilajElectric_Reteta " + vbCrLf + _
                  "       , SUM(" + pretUtilajElectricExpl + ") AS PretUnitarUtilajElectric_Explicitat " + vbCrLf + _
                  "       , SUM(" + pretUtilajTermicReteta + ") AS PretUnitarUtilajTermic_Reteta " + vbCrLf + _
                  "       , SUM(" + pretUtilajTermicExpl + ") AS PretUnitarUtilajTermic_Explicitat " + vbCrLf + _
                  "       , SUM(" + pretTransportReteta + ") AS PretUnitarTransport_Reteta " + vbCrLf + _
                  "       , SUM(" + pretTransportExpl + ") AS PretUnitarTransport_Explicitat " + vbCrLf + _
                  "       , SUM(" + pretTransportResursaReteta + ") AS PretUnitarTransportResursa_Reteta " + vbCrLf + _
                  "       , SUM(" + pretTransportResursaExpl + ") AS PretUnitarTransportResursa_Explicitat " + vbCrLf + _
                  "       , SUM(" + pretTransportFrahtReteta + ") AS PretUnitarTransportFraht_Reteta " + vbCrLf + _
                  "       , SUM(" + pretTransportFrahtExpl + ") AS PretUnitarTransportFraht_Explicitat " + vbCrLf + _
                  "       , SUM(" + pretTransportSantierReteta + ") AS PretUnitarTransportSantier_Reteta " + vbCrLf + _
                  "       , SUM(" + pretTransportSantierExpl + ") AS PretUnitarTransportSantier_Explicitat " + vbCrLf + _
                  "   INTO " + denumireTabelTempCalculDeviz + vbCrLf + _
                  "   FROM " + GrupResursa + " AS GR INNER JOIN" + vbCrLf + _
                  "       " + GrupParinte + " AS GRP" + vbCrLf + _
                  "        ON GR.PozitieInDeviz = GRP.PozitieInDeviz " + vbCrLf + _
                  "       AND GR.codGrupResursa = GRP.codGrupResursa " + vbCrLf + _
                  "       AND GR.codDeviz       = GRP.codDeviz       " + vbCrLf + _
                  IIf(codDecont.Length > 0, "       AND GR.codDecont      = GRP.codDecont      " + vbCrLf, "").ToString + _
                  "   WHERE GR.Nivel=" + CStr(nivel) + " AND GR.codDeviz IN(" + coduriDeviz + ")" + _
                  IIf(codDecont.Length > 0, " AND GR.codDecont IN(" + codDecont + ")", "").ToString + vbCrLf + _
                  "   GROUP BY " + IIf(codDecont.Length > 0, "GR.codDecont, ", "").ToString + "GR.codDeviz, GR.PozitieInDeviz, GRP.codParinte"

            ' The rows are grouped per parent within a single level. A parent with children at
            ' levels 3 and 4 is therefore added to twice, once in each of those passes, and the
            ' two contributions accumulate.
            utilDB.executeNonQuery(Str, cmm)


            ' This update adds on purpose. Each parent already holds the sums of its own resources
            ' from the steps above, plus whatever deeper levels added in earlier passes, so
            ' nothing may be cleared between levels. The price, weight and hour columns are zeroed
            ' earlier in this method, so those start again from the group's own resources on each
            ' call.
            Str = "   UPDATE GR" + vbCrLf + _
                  "   SET   GR.DistantaParcursa                      = GR.DistantaParcursa                      + PU.DistantaParcursa                                                                 " + vbCrLf + _
                  "       , GR.GreutateMateriale                     = GR.GreutateMateriale                     + PU.GreutateMateriale_Reteta              + PU.GreutateMateriale_Explicitat          " + vbCrLf + _
                  "       , GR.GreutateMateriale_Reteta              = GR.GreutateMateriale_Reteta              + PU.GreutateMateriale_Reteta                                                         " + vbCrLf + _
                  "       , GR.GreutateMateriale_Explicitat          = GR.GreutateMateriale_Explicitat          + PU.GreutateMateriale_Explicitat                                                     " + vbCrLf + _
                  "       , GR.GreutateSantier                       = GR.GreutateSantier                       + PU.GreutateSantier_Reteta                + PU.GreutateSantier_Explicitat            " + vbCrLf + _
                  "       , GR.GreutateSantier_Reteta                = GR.GreutateSantier_Reteta                + PU.GreutateSantier_Reteta                                                           " + vbCrLf + _
                  "       , GR.GreutateSantier_Explicitat            = GR.GreutateSantier_Explicitat            + PU.GreutateSantier_Explicitat                                                       " + vbCrLf + _
                  "       , GR.OreManopera                           = GR.OreManopera                           + PU.OreManopera_Reteta                    + PU.OreManopera_Explicitat                " + vbCrLf + _
                  "       , GR.OreManopera_Reteta                    = GR.OreManopera_Reteta                    + PU.OreManopera_Reteta                                                               " + vbCrLf + _
                  "       , GR.OreManopera_Explicitat                = GR.OreManopera_Explicitat                + PU.OreManopera_Explicitat                                                           " + vbCrLf + _
                  "       , GR.Oreutilaj                             = GR.Oreutilaj                             + PU.Oreutilaj_Reteta                      + PU.Oreutilaj_Explicitat                  " + vbCrLf + _
                  "       , GR.Oreutilaj_Reteta                      = GR.Oreutilaj_Reteta                      + PU.Oreutilaj_Reteta                                                                 " + vbCrLf + _
                  "       , GR.Oreutilaj_Explicitat                  = GR.Oreutilaj_Explicitat                  + PU.Oreutilaj_Explicitat                                                             " + vbCrLf + _
                  "       , GR.PretUnitarMateriale                   = GR.PretUnitarMateriale                   + PU.PretUnitarMateriale_Reteta            + PU.PretUnitarMateriale_Explicitat        " + vbCrLf + _
                  "       , GR.PretUnitarMateriale_Reteta            = GR.PretUnitarMateriale_Reteta            + PU.PretUnitarMateriale_Reteta                                                       " + vbCrLf + _
                  "       , GR.PretUnitarMateriale_Explicitat        = GR.PretUnitarMateriale_Explicitat        + PU.PretUnitarMateriale_Explicitat                                                   " + vbCrLf + _
                  "       , GR.PretUnitarManopera                    = GR.PretUnitarManopera                    + PU.PretUnitarManopera_Reteta             + PU.PretUnitarManopera_Explicitat         " + vbCrLf + _
                  "       , GR.PretUnitarManopera_Reteta             = GR.PretUnitarManopera_Reteta             + PU.PretUnitarManopera_Reteta                                                        " + vbCrLf + _
                  "       , GR.PretUnitarManopera_Explicitat         = GR.PretUnitarManopera_Explicitat         + PU.PretUnitarManopera_Explicitat                                                    " + vbCrLf + _
                  "       , GR.PretUnitarUtilaj                      = GR.PretUnitarUtilaj                      + PU.PretUnitarUtilaj_Reteta               + PU.PretUnitarUtilaj_Explicitat           " + vbCrLf + _
                  "       , GR.PretUnitarUtilaj_Reteta               = GR.PretUnitarUtilaj_Reteta               + PU.PretUnitarUtilaj_Reteta                                                          " + vbCrLf + _
                  "       , GR.PretUnitarUtilaj_Explicitat           = GR.PretUnitarUtilaj_Explicitat           + PU.PretUnitarUtilaj_Explicitat                                                      " + vbCrLf + _
                  "       , GR.PretUnitarUtilajElectric              = GR.PretUnitarUtilajElectric              + PU.PretUnitarUtilajElectric_Reteta       + PU.PretUnitarUtilajElectric_Explicitat   " + vbCrLf + _
                  "       , GR.PretUnitarUtilajElectric_Reteta       = GR.PretUnitarUtilajElectric_Reteta       + PU.PretUnitarUtilajElectric_Reteta                                                  " + vbCrLf + _
                  "       , GR.PretUnitarUtilajElectric_Explicitat   = GR.PretUnitarUtilajElectric_Explicitat   + PU.PretUnitarUtilajElectric_Explicitat                                              " + vbCrLf + _
                  "       , GR.PretUnitarUtilajTermic                = GR.PretUnitarUtilajTermic                + PU.PretUnitarUtilajTermic_Reteta         + PU.PretUnitarUtilajTermic_Explicitat     " + vbCrLf + _
                  "       , GR.PretUnitarUtilajTermic_Reteta         = GR.PretUnitarUtilajTermic_Reteta         + PU.PretUnitarUtilajTermic_Reteta                                                    " + vbCrLf + _
                  "       , GR.PretUnitarUtilajTermic_Explicitat     = GR.PretUnitarUtilajTermic_Explicitat     + PU.PretUnitarUtilajTermic_Explicitat                                                " + vbCrLf + _
                  "       , GR.PretUnitarTransport                   = GR.PretUnitarTransport                   + PU.PretUnitarTransport_Reteta            + PU.PretUnitarTransport_Explicitat        " + vbCrLf + _
                  "       , GR.PretUnitarTransport_Reteta            = GR.PretUnitarTransport_Reteta            + PU.PretUnitarTransport_Reteta                                                       " + vbCrLf + _
                  "       , GR.PretUnitarTransport_Explicitat        = GR.PretUnitarTransport_Explicitat        + PU.PretUnitarTransport_Explicitat                                                   " + vbCrLf + _
                  "       , GR.PretUnitarTransportResursa            = GR.PretUnitarTransportResursa            + PU.PretUnitarTransportResursa_Reteta     + PU.PretUnitarTransportResursa_Explicitat " + vbCrLf + _
                  "       , GR.PretUnitarTransportResursa_Reteta     = GR.PretUnitarTransportResursa_Reteta     + PU.PretUnitarTransportResursa_Reteta                                                " + vbCrLf + _
                  "       , GR.PretUnitarTransportResursa_Explicitat = GR.PretUnitarTransportResursa_Explicitat + PU.PretUnitarTransportResursa_Explicitat                                            " + vbCrLf + _
                  "       , GR.PretUnitarTransportFraht              = GR.PretUnitarTransportFraht              + PU.PretUnitarTransportFraht_Reteta       + PU.PretUnitarTransportFraht_Explicitat   " + vbCrLf + _
                  "       , GR.PretUnitarTransportFraht_Reteta       = GR.PretUnitarTransportFraht_Reteta       + PU.PretUnitarTransportFraht_Reteta                                                  " + vbCrLf + _
                  "       , GR.PretUnitarTransportFraht_Explicitat   = GR.PretUnitarTransportFraht_Explicitat   + PU.PretUnitarTransportFraht_Explicitat                                              " + vbCrLf + _
                  "       , GR.PretUnitarTransportSantier            = GR.PretUnitarTransportSantier            + PU.PretUnitarTransportSantier_Reteta     + PU.PretUnitarTransportSantier_Explicitat " + vbCrLf + _
                  "       , GR.PretUnitarTransportSantier_Reteta     = GR.PretUnitarTransportSantier_Reteta     + PU.PretUnitarTransportSantier_Reteta                                                " + vbCrLf + _
                  "       , GR.PretUnitarTransportSantier_Explicitat = GR.PretUnitarTransportSantier_Explicitat + PU.PretUnitarTransportSantier_Explicitat                                            " + vbCrLf + _
                  "       , GR.ToneTransportate                      = GR.ToneTransportate                      + PU.ToneTransportate                                                                 " + vbCrLf + _
                  "   FROM " + GrupResursa + " GR INNER JOIN  " + denumireTabelTempCalculDeviz + " AS PU " + vbCrLf + _
                  "        ON GR.PozitieInDeviz = PU.PozitieInDeviz " + vbCrLf + _
                  "       AND GR.codGrupResursa = PU.codGrupResursa " + vbCrLf + _
                  "       AND GR.codDeviz       = PU.codDeviz       " + _
                  IIf(codDecont.Length > 0, vbCrLf + "       AND GR.codDecont      = PU.codDecont      ", "").ToString

            ' Example: a parent with its own PretUnitarMateriale of 100 and a scratch row of 126
            ' ends at 226; its _Reteta part grows by 126 and _Explicitat is unchanged.
            utilDB.executeNonQuery(Str, cmm)

            Str = "DROP TABLE " + denumireTabelTempCalculDeviz

            ' The drop happens inside the loop so that the next level's SELECT INTO can create the
            ' same name again.
            utilDB.executeNonQuery(Str, cmm)
        Next
        '--------------------------------------------------------------

        If resetareTotaluriDeviz Then
            ' When this is false, the totals below are added to whatever the estimate already
            ' holds, including ValoareMaterialBeneficiar when it is recomputed.
            Str = "   UPDATE D" + vbCrLf + _
                  "   SET D.CheltDirMaterial           = 0, " + vbCrLf + _
                  "       D.CheltDirManopera           = 0, " + vbCrLf + _
                  "       D.CheltDirUtilaj             = 0, " + vbCrLf + _
                  "       D.CheltDirUtilajElectric     = 0, " + vbCrLf + _
                  "       D.CheltDirUtilajTermic       = 0, " + vbCrLf + _
                  "       D.CheltDirTransport          = 0, " + vbCrLf + _
                  "       D.CheltDirTransportResursa   = 0, " + vbCrLf + _
                  "       D.CheltDirTransportFraht     = 0, " + vbCrLf + _
                  "       D.CheltDirTransportArticol   = 0, " + vbCrLf + _
                  "       D.GreutateMateriale          = 0, " + vbCrLf + _
                  "       D.GreutateSantier            = 0, " + vbCrLf + _
                  "       D.OreManopera                = 0, " + vbCrLf + _
                  "       D.GreutateMaterialBeneficiar = 0, " + vbCrLf + _
                  "       D.ValoareMaterialBeneficiar  = 0, " + vbCrLf + _
                  "       D.NrArticoleDeviz            = 0  " + vbCrLf + _
                  "   FROM " + Deviz + " D " + vbCrLf + _
                  "   WHERE D.codDeviz IN (" + coduriDeviz + ")" + _
                  IIf(codDecont.Length > 0, " AND D.codDecont IN(" + codDecont + ")", "").ToString

            ' Fifteen columns are reset, the beneficiary value and weight included. If
            ' CalculeazaMaterialBeneficiar is false, those two then stay 0 for this call.
            utilDB.executeNonQuery(Str, cmm)
        End If

        ' Estimate direct costs are the link quantity times each linked group's unit values.
        ' Materials are raised by the group's small-materials percentage, as in the roll-up. Any
        ' group linked to the estimate counts, whatever its level. NrArticoleDeviz is the number
        ' of link rows.
        Str = "   SELECT " + IIf(codDecont.Length > 0, "L_D_GR.codDecont, ", "").ToString + "L_D_GR.codDeviz, " + vbCrLf + _
              "       Sum(ISNULL(L_D_GR." + Cantitate + "*GR.PretUnitarMateriale       ,0)*(1+ISNULL(GR.ProcentMaterialMarunt,0)/100)) AS CheltDirMaterial, " + vbCrLf + _
              "       Sum(ISNULL(L_D_GR." + Cantitate + "*GR.PretUnitarManopera        ,0)) AS CheltDirManopera, " + vbCrLf + _
              "       Sum(ISNULL(L_D_GR." + Cantitate + "*GR.PretUnitarUtilaj          ,0)) AS CheltDirUtilaj, " + vbCrLf + _
              "       Sum(ISNULL(L_D_GR." + Cantitate + "*GR.PretUnitarUtilajElectric  ,0)) AS CheltDirUtilajElectric, " + vbCrLf + _
              "       Sum(ISNULL(L_D_GR." + Cantitate + "*GR.PretUnitarUtilajTermic    ,0)) AS CheltDirUtilajTermic, " + vbCrLf + _
              "       Sum(ISNULL(L_D_GR." + Cantitate + "*GR.PretUnitarTransport       ,0)) AS CheltDirTransport, " + vbCrLf + _
              "       Sum(ISNULL(L_D_GR." + Cantitate + "*GR.PretUnitarTransportResursa,0)) AS CheltDirTransportResursa, " + vbCrLf + _
              "       Sum(ISNULL(L_D_GR." + Cantitate + "*GR.PretUnitarTransportFraht  ,0)) AS CheltDirTransportFraht, " + vbCrLf + _
              "       Sum(ISNULL(L_D_GR." + Cantitate + "*GR.PretUnitarTransportSantier,0)) AS CheltDirTransportArticol, " + vbCrLf + _
              "       Sum(ISNULL(L_D_GR." + Cantitate + "*GR.GreutateMateriale         ,0)) AS GreutateMateriale, " + vbCrLf + _
              "       Sum(ISNULL(L_D_GR." + Cantitate + "*GR.GreutateSantier           ,0)) AS GreutateSantier, " + vbCrLf + _
              "       Sum(ISNULL(L_D_GR." + Cantitate + "*GR.OreManopera               ,0)) AS OreManopera, " + vbCrLf + _
              "       COUNT(L_D_GR.codDeviz                                               ) AS NrArticoleDeviz" + vbCrLf + _
              "   INTO " + denumireTabelTempCalculDeviz + vbCrLf + _
              "   FROM " + GrupResursa + " AS GR INNER JOIN " + LinkDev_GR + " AS L_D_GR" + vbCrLf + _
              "        ON GR.codGrupResursa = L_D_GR.codGrupResursa " + vbCrLf + _
              "       AND GR.PozitieInDeviz = L_D_GR.PozitieInDeviz " + vbCrLf + _
              "       AND GR.codDeviz       = L_D_GR.codDeviz       " + vbCrLf + _
              IIf(codDecont.Length > 0, "       AND GR.codDecont      = L_D_GR.codDecont      " + vbCrLf, "").ToString + _
              "   WHERE L_D_GR.codDeviz IN(" + coduriDeviz + ")" + _
              IIf(codDecont.Length > 0, " AND L_D_GR.codDecont IN(" + codDecont + ")", "").ToString + vbCrLf + _
              "   GROUP BY " + IIf(codDecont.Length > 0, "L_D_GR.codDecont, ", "").ToString + "L_D_GR.codDeviz"

        ' Example: a link with Cantitate 4 to a group with PretUnitarMateriale 100 and
        ' ProcentMaterialMarunt 5 adds 420 to CheltDirMaterial. Labour, equipment and transport
        ' are added with no percentage.
        utilDB.executeNonQuery(Str, cmm)

        ' Estimates with no linked group get no row in the temporary table and keep the values
        ' they had. Those values are zero when resetareTotaluriDeviz is set.
        Str = "   UPDATE D" + vbCrLf + _
              "   SET D.CheltDirMaterial         = D.CheltDirMaterial         + ISNULL(PretGrupResurse.CheltDirMaterial        ,0), " + vbCrLf + _
              "       D.CheltDirManopera         = D.CheltDirManopera         + ISNULL(PretGrupResurse.CheltDirManopera        ,0), " + vbCrLf + _
              "       D.CheltDirUtilaj           = D.CheltDirUtilaj           + ISNULL(PretGrupResurse.CheltDirUtilaj          ,0), " + vbCrLf + _
              "       D.CheltDirUtilajElectric   = D.CheltDirUtilajElectric   + ISNULL(PretGrupResurse.CheltDirUtilajElectric  ,0), " + vbCrLf + _
              "       D.CheltDirUtilajTermic     = D.CheltDirUtilajTermic     + ISNULL(PretGrupResurse.CheltDirUtilajTermic    ,0), " + vbCrLf + _
              "       D.CheltDirTransport        = D.CheltDirTransport        + ISNULL(PretGrupResurse.CheltDirTransport       ,0), " + vbCrLf + _
              "       D.CheltDirTransportResursa = D.CheltDirTransportResursa + ISNULL(PretGrupResurse.CheltDirTransportResursa,0), " + vbCrLf + _
              "       D.CheltDirTransportFraht   = D.CheltDirTransportFraht   + ISNULL(PretGrupResurse.CheltDirTransportFraht  ,0), " + vbCrLf + _
              "       D.CheltDirTransportArticol = D.CheltDirTransportArticol + ISNULL(PretGrupResurse.CheltDirTransportArticol,0), " + vbCrLf + _
              "       D.GreutateMateriale        = D.GreutateMateriale        + ISNULL(PretGrupResurse.GreutateMateriale       ,0), " + vbCrLf + _
              "       D.GreutateSantier          = D.GreutateSantier          + ISNULL(PretGrupResurse.GreutateSantier         ,0), " + vbCrLf + _
              "       D.OreManopera              = D.OreManopera              + ISNULL(PretGrupResurse.OreManopera             ,0), " + vbCrLf + _
              "       D.NrArticoleDeviz          = D.NrArticoleDeviz          + ISNULL(PretGrupResurse.NrArticoleDeviz         ,0)  " + vbCrLf + _
              "   FROM " + Deviz + " D INNER JOIN " + denumireTabelTempCalculDeviz + " AS PretGrupResurse" + vbCrLf + _
              "        ON D.codDeviz  = PretGrupResurse.codDeviz  " + _
              IIf(codDecont.Length > 0, vbCrLf + "       AND D.codDecont = PretGrupResurse.codDecont ", "").ToString + vbCrLf + _
              "   WHERE D.codDeviz IN (" + coduriDeviz + ")" + _
              IIf(codDecont.Length > 0, " AND D.codDecont IN(" + codDecont + ")", "").ToString

        ' The scratch table holds one row per estimate, so each estimate is matched once and each
        ' total grows by exactly one sum.
        utilDB.executeNonQuery(Str, cmm)

        Str = "DROP TABLE " + denumireTabelTempCalculDeviz
        utilDB.executeNonQuery(Str, cmm)

        ' Pondere for each resource link is its value as a percentage of its group's unit price.
        ' The group price is materials with the small-materials percentage, plus labour, equipment
        ' and transport. A zero group price gives 0 instead of a division by zero. Example: a
        ' resource worth 1320 in a group priced 2640 gets 50. Deviz is joined so the currency
        ' expression can read D.CursEuro. The numerator adds the PretAuto freight for every type,
        ' with the transport index applied only for Tip 1.
        Str = "	UPDATE LGRR" + vbCrLf + _
              "	SET Pondere =   CASE WHEN (ISNULL(GR.PretUnitarMateriale,0)*(1+ISNULL(GR.ProcentMaterialMarunt,0)/100)+ISNULL(GR.PretUnitarManopera,0)+ISNULL(GR.PretUnitarUtilaj,0)+ISNULL(GR.PretUnitarTransport,0))=0" + vbCrLf + _
              "					    THEN 0" + vbCrLf + _
              "					    ELSE (" + vbCrLf + _
              "					             (  ISNULL(LGRR." + Cantitate + ",0)*(1+ISNULL(CASE R.Tip WHEN 1 THEN  LGRR.SporMaterial  WHEN 2 THEN  LGRR.SporManopera WHEN 3 THEN  LGRR.SporUtilaj WHEN 4 THEN  LGRR.SporTransport ELSE 0 END,0)/100)" + vbCrLf + _
              "					            *(" + vbCrLf + _
              "					                ISNULL(   R.Pret             ,0)*(1+ISNULL(CASE R.Tip WHEN 1 THEN LGRR.IndexMaterial  WHEN 2 THEN LGRR.IndexManopera WHEN 3 THEN LGRR.IndexUtilaj WHEN 4 THEN LGRR.IndexTransport ELSE 0 END,0)/100)*" + cursValutar + vbCrLf + _
              "					               +ISNULL(   R.PretAuto         ,0)*(1+ISNULL(CASE R.Tip WHEN 1 THEN LGRR.IndexTransport ELSE 0 END,0)/100)*ISNULL(R.Greutate,0)/1000*ISNULL(R.DistantaAuto,0)*" + cursValutar.Replace("Moneda", "MonedaPretAuto") + ")" + vbCrLf + _
              "						        /(ISNULL(GR.PretUnitarMateriale,0)*(1+ISNULL(GR.ProcentMaterialMarunt,0)/100)+ISNULL(GR.PretUnitarManopera,0)+ISNULL(GR.PretUnitarUtilaj,0)+ISNULL(GR.PretUnitarTransport,0)))" + vbCrLf + _
              "					            )*100" + vbCrLf + _
              "				    END" + vbCrLf + _
              "	FROM " + Deviz + " D  " + vbCrLf + _
              "		INNER JOIN " + GrupResursa + " AS GR " + vbCrLf + _
              "			 ON D.codDeviz  = GR.codDeviz  " + vbCrLf + _
              IIf(codDecont.Length > 0, "			AND D.codDecont = GR.codDecont " + vbCrLf, "").ToString + _
              "		INNER JOIN " + LinkGR_R + " AS LGRR" + vbCrLf + _
              "			 ON GR.codDeviz  = LGRR.codDeviz  " + vbCrLf + _
              IIf(codDecont.Length > 0, "			AND GR.codDecont = LGRR.codDecont " + vbCrLf, "").ToString + _
              "			AND GR.codGrupResursa = LGRR.codGrupResursa " + vbCrLf + _
              "			AND GR.PozitieInDeviz = LGRR.PozitieInDeviz " + vbCrLf + _
              "		INNER JOIN " + resursa + " AS R " + vbCrLf + _
              "			 ON LGRR.codDeviz   = R.codDeviz   " + vbCrLf + _
              IIf(codDecont.Length > 0, "			AND LGRR.codDecont  = R.codDecont  " + vbCrLf, "").ToString + _
              "			AND LGRR.codResursa = R.codResursa " + vbCrLf + _
              "	WHERE D.codDeviz IN(" + coduriDeviz + ")" + _
              IIf(codDecont.Length > 0, vbCrLf + "       AND D.codDecont IN (" + codDecont + ")", "").ToString


        ' No Tip filter is applied, so every resource link of the requested estimates gets a new
        ' Pondere, the '%' material rows included.
        utilDB.executeNonQuery(Str, cmm)


        ' Pondere for each child link is the child quantity times the child unit price, over the
        ' parent unit price, times 100, with the same zero guard. GR is the parent, matched on
        ' codParinte, and GRC is the child. This runs after the roll-up, so both prices include
        ' everything below them.
        Str = "	UPDATE GRP" + vbCrLf + _
              "	SET Pondere =   CASE WHEN (ISNULL(GR.PretUnitarMateriale,0)*(1+ISNULL(GR.ProcentMaterialMarunt,0)/100)+ISNULL(GR.PretUnitarManopera,0)+ISNULL(GR.PretUnitarUtilaj,0)+ISNULL(GR.PretUnitarTransport,0))=0" + vbCrLf + _
              "                       THEN 0" + vbCrLf + _
              "                       ELSE ((ISNULL(GRP." + Cantitate + ",0)*(ISNULL(GRC.PretUnitarMateriale,0)*(1+ISNULL(GRC.ProcentMaterialMarunt,0)/100)+ISNULL(GRC.PretUnitarManopera,0)+ISNULL(GRC.PretUnitarUtilaj,0)+ISNULL(GRC.PretUnitarTransport,0))" + vbCrLf + _
              "						        /(ISNULL(GR.PretUnitarMateriale,0)*(1+ISNULL(GR.ProcentMaterialMarunt,0)/100)+ISNULL(GR.PretUnitarManopera,0)+ISNULL(GR.PretUnitarUtilaj,0)+ISNULL(GR.PretUnitarTransport,0)))" + vbCrLf + _
              "					            )*100" + vbCrLf + _
              "				    END" + vbCrLf + _
              "	FROM " + Deviz + " D  " + vbCrLf + _
              "		INNER JOIN " + GrupResursa + " AS GR " + vbCrLf + _
              "			 ON D.codDeviz  = GR.codDeviz  " + vbCrLf + _
              IIf(codDecont.Length > 0, "			AND D.codDecont = GR.codDecont " + vbCrLf, "").ToString + _
              "		INNER JOIN " + GrupParinte + " AS GRP" + vbCrLf + _
              "			 ON GR.codDeviz       = GRP.codDeviz  " + vbCrLf + _
              IIf(codDecont.Length > 0, "			AND GR.codDecont      = GRP.codDecont " + vbCrLf, "").ToString + _
              "			AND GR.codGrupResursa = GRP.codParinte " + vbCrLf + _
              "			AND GR.PozitieInDeviz = GRP.PozitieInDeviz " + vbCrLf + _
              "		INNER JOIN " + GrupResursa + " AS GRC " + vbCrLf + _
              "			 ON GRP.codDeviz       = GRC.codDeviz   " + vbCrLf + _
              IIf(codDecont.Length > 0, "			AND GRP.codDecont      = GRC.codDecont  " + vbCrLf, "").ToString + _
              "			AND GRP.codGrupResursa = GRC.codGrupResursa " + vbCrLf + _
              "			AND GRP.PozitieInDeviz = GRC.PozitieInDeviz " + vbCrLf + _
              "	WHERE D.codDeviz IN(" + coduriDeviz + ")" + _
              IIf(codDecont.Length > 0, vbCrLf + "       AND D.codDecont IN (" + codDecont + ")", "").ToString

        ' Example: a parent priced 500 that uses 2 units of a child priced 100 gets Pondere 40 on
        ' that parent-link row. A link whose child has no GrupResursa row is not joined and keeps
        ' its old Pondere.
        utilDB.executeNonQuery(Str, cmm)


        ' Pondere for each estimate link is the group's cost in the estimate as a percentage of
        ' the estimate's direct cost. It reads the D.CheltDir totals written above, so it must
        ' stay after them. Example: 4 units of a group priced 250, in an estimate with direct cost
        ' 10000, give 10.
        Str = "	UPDATE LDGR" + vbCrLf + _
              "	SET Pondere =   CASE WHEN (ISNULL(D.CheltDirMaterial,0)+ISNULL(D.CheltDirManopera,0)+ISNULL(D.CheltDirUtilaj,0)+ISNULL(D.CheltDirTransport,0))=0" + vbCrLf + _
              "	                    THEN 0 " + vbCrLf + _
              "	                    ELSE(ISNULL(LDGR." + Cantitate + ",0)*(ISNULL(GR.PretUnitarMateriale,0)*(1+ISNULL(GR.ProcentMaterialMarunt,0)/100)+ISNULL(GR.PretUnitarManopera,0)+ISNULL(GR.PretUnitarUtilaj,0)+ISNULL(GR.PretUnitarTransport,0))" + vbCrLf + _
              "						        /((ISNULL(D.CheltDirMaterial,0)+ISNULL(D.CheltDirManopera,0)+ISNULL(D.CheltDirUtilaj,0)+ISNULL(D.CheltDirTransport,0)))" + vbCrLf + _
              "					            )*100" + vbCrLf + _
              "	                END" + vbCrLf + _
              "	FROM " + Deviz + " D  " + vbCrLf + _
              "		INNER JOIN " + LinkDev_GR + " AS LDGR" + vbCrLf + _
              "			 ON D.codDeviz  = LDGR.codDeviz  " + vbCrLf + _
              IIf(codDecont.Length > 0, "			AND D.codDecont = LDGR.codDecont " + vbCrLf, "").ToString + _
              "		INNER JOIN " + GrupResursa + " AS GR " + vbCrLf + _
              "			 ON LDGR.codDeviz       = GR.codDeviz  " + vbCrLf + _
              IIf(codDecont.Length > 0, "			AND LDGR.codDecont      = GR.codDecont " + vbCrLf, "").ToString + _
              "			AND LDGR.codGrupResursa = GR.codGrupResursa " + vbCrLf + _
              "			AND LDGR.PozitieInDeviz = GR.PozitieInDeviz " + vbCrLf + _
              "	WHERE D.codDeviz IN(" + coduriDeviz + ")" + _
              IIf(codDecont.Length > 0, vbCrLf + "       AND D.codDecont IN (" + codDecont + ")", "").ToString

        ' The denominator leaves out the electric, thermal and transport-part totals, because
        ' those amounts are already inside CheltDirUtilaj and CheltDirTransport.
        utilDB.executeNonQuery(Str, cmm)

        ' Without this flag, the stored beneficiary value and weight are left as they are; after a
        ' reset that means 0.
        If CalculeazaMaterialBeneficiar Then

            ' The inner query collapses rows that share estimate, Simbol, DenumireAlternativa, UM
            ' and Moneda. It keeps the largest price, beneficiary quantity and weight, so a
            ' material used by several groups counts once.
            Str = "   SELECT " + IIf(codDecont.Length > 0, "R.codDecont, ", "").ToString + "R.codDeviz, " + vbCrLf + _
                  "       Sum(ISNULL(R.CantitateBeneficiar*R.Pret,0)) AS ValoareMaterialBeneficiar, " + vbCrLf + _
                  "       Sum(ISNULL(R.CantitateBeneficiar*R.Greutate                        ,0)) AS GreutateMaterialBeneficiar " + vbCrLf + _
                  "   INTO " + denumireTabelTempCalculDeviz + vbCrLf + _
                  "   FROM (SELECT codDeviz,             " + IIf(codDecont.Length > 0, "codDecont, ", "").ToString + _
                  "                Simbol, DenumireAlternativa, " + vbCrLf + _
                  "				 UM, Moneda, " + vbCrLf + _
                  "                MAX(Pret) as Pret, " + vbCrLf + _
                  "                MAX(CantitateBeneficiar) as CantitateBeneficiar," + vbCrLf + _
                  "                MAX(Greutate) as Greutate " + vbCrLf + _
                  "         FROM " + resursa + vbCrLf + _
                  "         WHERE Tip = 1 And UM<>'%' " + vbCrLf + _
                  "		  GROUP BY   codDeviz," + vbCrLf + _
                  "                " + IIf(codDecont.Length > 0, "codDecont, ", "").ToString + vbCrLf + _
                  "		             Simbol, " + vbCrLf + _
                  "                    DenumireAlternativa, " + vbCrLf + _
                  "					 UM, " + vbCrLf + _
                  "					 Moneda" + vbCrLf + _
                  "					 )  AS R" + vbCrLf + _
                  "   WHERE R.codDeviz IN(" + coduriDeviz + ")" + _
                  IIf(codDecont.Length > 0, " AND R.codDecont IN(" + codDecont + ")", "").ToString + vbCrLf + _
                  "   GROUP BY " + IIf(codDecont.Length > 0, "R.codDecont, ", "").ToString + "R.codDeviz"

            ' Example: a Simbol used in two groups with prices 10 and 12, beneficiary quantity 5
            ' and weight 2 counts once, as 12*5 = 60 in value and 5*2 = 10 in weight. Pret is used
            ' as stored, with no currency factor or index. The estimate filter is applied after
            ' the inner grouping.
            utilDB.executeNonQuery(Str, cmm)

            ' Adds to the stored value, which starts from 0 only when resetareTotaluriDeviz is
            ' set.
            Str = "   UPDATE D" + vbCrLf + _
                  "   SET D.ValoareMaterialBeneficiar       = D.ValoareMaterialBeneficiar       + ISNULL(PretGrupResurse.ValoareMaterialBeneficiar      ,0), " + vbCrLf + _
                  "       D.GreutateMaterialBeneficiar      = D.GreutateMaterialBeneficiar      + ISNULL(PretGrupResurse.GreutateMaterialBeneficiar      ,0) " + vbCrLf + _
                  "   FROM " + Deviz + " D INNER JOIN " + denumireTabelTempCalculDeviz + " AS PretGrupResurse" + vbCrLf + _
                  "        ON D.codDeviz  = PretGrupResurse.codDeviz  " + _
                  IIf(codDecont.Length > 0, vbCrLf + "       AND D.codDecont = PretGrupResurse.codDecont ", "").ToString + vbCrLf + _
                  "   WHERE D.codDeviz IN (" + coduriDeviz + ")" + _
                  IIf(codDecont.Length > 0, " AND D.codDecont IN(" + codDecont + ")", "").ToString

            ' Estimates with no qualifying material get no scratch row and keep their stored
            ' beneficiary values.
            utilDB.executeNonQuery(Str, cmm)

            Str = "DROP TABLE " + denumireTabelTempCalculDeviz
            utilDB.executeNonQuery(Str, cmm)

        End If

        ' Type 0 beneficiary material is taken off the material cost before the material spor is
        ' applied. Example: CheltDirMaterial 10000, ValoareMaterialBeneficiar 2000 and SporMat 5
        ' give (10000-2000)*1.05 = 8400.
        Criteriu = "CASE WHEN D.TipMaterialBeneficiar=" + CStr(0) + _
                   "   THEN ISNULL(D.ValoareMaterialBeneficiar,0)" + _
                   "    ELSE 0 END"

        ' For any TipMaterialBeneficiar other than 0, Criteriu gives 0; a CheltDirMaterial of
        ' 10000 with SporMat 5 then becomes 10500. Trim applies only to the last literal, and SQL
        ' ignores the leading space that remains.
        Dim StrMaterial As String = " (D.CheltDirMaterial-" + Criteriu + ") *(1+ISNULL(D.SporMat,0)/100)".Trim
        ' Labour, equipment and transport each have their own spor column, and a null spor leaves
        ' the cost unchanged. Example: CheltDirManopera 2000 with SporMan 10 gives 2200.
        Dim StrManopera As String = " D.CheltDirManopera *(1+ISNULL(D.SporMan,0)/100)".Trim
        Dim StrUtilaj As String = "   D.CheltDirUtilaj   *(1+ISNULL(D.SporUti,0)/100)".Trim
        Dim StrTransport As String = "D.CheltDirTransport*(1+ISNULL(D.SporTra,0)/100)".Trim
        ' All three transport parts use SporTra, the spor of the transport total. The scaled parts
        ' therefore still add up to the scaled total.
        Dim StrTransportFraht As String = "D.CheltDirTransportFraht*(1+ISNULL(D.SporTra,0)/100)".Trim
        Dim StrTransportTRA As String = "D.CheltDirTransportResursa*(1+ISNULL(D.SporTra,0)/100)".Trim
        Dim StrTransportSantier As String = "D.CheltDirTransportArticol*(1+ISNULL(D.SporTra,0)/100)".Trim

        ' First pass, without the recap. Estimates with no Recapitulatie row keep these values,
        ' because the second pass below updates only through an inner join on Recapitulatie.
        Str = "   UPDATE D " + vbCrLf + _
              "   SET   D.Valoare           =(" + StrMaterial + "+" + StrManopera + "+" + StrUtilaj + "+" + StrTransport + ")" + vbCrLf + _
              "       , D.ValoareEchipamente=0" + vbCrLf + _
              "       , D.ValoareDevize     =(" + StrMaterial + "+" + StrManopera + "+" + StrUtilaj + "+" + StrTransport + ")" + vbCrLf + _
              "       , D.NumarDevize  =1" + vbCrLf + _
              "   FROM " + Deviz + " D " + vbCrLf + _
              "   WHERE D.codDeviz IN (" + coduriDeviz + ")" + _
              IIf(codDecont.Length > 0, " AND D.codDecont IN(" + codDecont + ")", "").ToString

        ' NumarDevize is set to 1 and ValoareEchipamente to 0 for every requested estimate.
        ' Valoare and ValoareDevize get the same expression here.
        utilDB.executeNonQuery(Str, cmm)

        Dim StrUpdate As String = ""
        ' The counter walks the six recap levels, 0 to 5. It is used by both loops below and reset
        ' to 0 between them.
        Dim nr_indici As Long = 0
        ' Builds one SET list zeroing the level columns 0 to 5. Only the first assignment has no
        ' leading comma.
        While nr_indici <= 5
            ' On the first pass StrUpdate is empty, so the line starts with a space; later passes
            ' start with a comma. The result is one SET list of 36 assignments, six columns for
            ' each of six levels.
            StrUpdate = StrUpdate + "    " + _
                        IIf(StrUpdate = "", " ", ",").ToString + "         TotalIndiciMaterial_" + CStr(nr_indici) + " = 0" + vbCrLf + _
                        "    ,         TotalIndiciManopera_" + CStr(nr_indici) + " = 0" + vbCrLf + _
                        "    ,           TotalIndiciUtilaj_" + CStr(nr_indici) + " = 0" + vbCrLf + _
                        "    ,        TotalIndiciTransport_" + CStr(nr_indici) + " = 0" + vbCrLf + _
                        "    ,      TotalIndiciOreManopera_" + CStr(nr_indici) + " = 0" + vbCrLf + _
                        "    , TotalIndiciGreutateMaterial_" + CStr(nr_indici) + " = 0" + vbCrLf

            nr_indici = nr_indici + 1
        End While
        ' All level columns of every recap row of the requested estimates are zeroed. Levels with
        ' no index rows then read 0 after the copy below.
        Str = "   UPDATE R" + vbCrLf + _
              "   SET  " + vbCrLf + StrUpdate + _
              "   FROM " + Recapitulatie + " R " + vbCrLf + _
              "   WHERE R.codDeviz IN (" + coduriDeviz + ")" + _
              IIf(codDecont.Length > 0, " AND R.codDecont IN(" + codDecont + ")", "").ToString

        utilDB.executeNonQuery(Str, cmm)

        ' Sums the index values per estimate and level, once for each kind of cost. An index
        ' counts in every sum whose Aplicat flag is non-zero.
        Str = "   SELECT " + IIf(codDecont.Length > 0, "codDecont, ", "").ToString + "codDeviz, Nivel, " + vbCrLf + _
              "       SUM(CASE WHEN         AplicatMaterial <> 0 THEN ISNULL(Valoare,0) ELSE 0 END) AS         ValoareMaterial, " + vbCrLf + _
              "       SUM(CASE WHEN         AplicatManopera <> 0 THEN ISNULL(Valoare,0) ELSE 0 END) AS         ValoareManopera, " + vbCrLf + _
              "       SUM(CASE WHEN           AplicatUtilaj <> 0 THEN ISNULL(Valoare,0) ELSE 0 END) AS           ValoareUtilaj, " + vbCrLf + _
              "       SUM(CASE WHEN        AplicatTransport <> 0 THEN ISNULL(Valoare,0) ELSE 0 END) AS        ValoareTransport, " + vbCrLf + _
              "       SUM(CASE WHEN AplicatGreutateMaterial <> 0 THEN ISNULL(Valoare,0) ELSE 0 END) AS ValoareGreutateMaterial, " + vbCrLf + _
              "       SUM(CASE WHEN      AplicatOreManopera <> 0 THEN ISNULL(Valoare,0) ELSE 0 END) AS      ValoareOreManopera  " + vbCrLf + _
              "   INTO " + denumireTabelTempCalculDeviz + vbCrLf + _
              "   FROM " + Indici + " I" + vbCrLf + _
              "   WHERE I.codDeviz IN(" + coduriDeviz + ")" + _
              IIf(codDecont.Length > 0, " AND I.codDecont IN(" + codDecont + ")", "").ToString + vbCrLf + _
              "   GROUP BY " + IIf(codDecont.Length > 0, "codDecont, ", "").ToString + "codDeviz, Nivel"

        ' Example: two level-1 indices of 3 and 2, the first applied to material and labour and
        ' the second to material only, give ValoareMaterial 5 and ValoareManopera 3 at Nivel 1.
        utilDB.executeNonQuery(Str, cmm)

        nr_indici = 0
        ' Copies level n into the _n columns. Levels outside 0 to 5 are not copied, and estimates
        ' with no indices at a level keep the zeros set above.
        While nr_indici <= 5

            ' Each pass takes the scratch rows of one level only. An estimate therefore matches at
            ' most one scratch row per pass, and each _n column is written once.
            Str = "	UPDATE R" + vbCrLf + _
                  "	SET" + vbCrLf + _
                  "		 R.TotalIndiciMaterial_" + CStr(nr_indici) + "        =TotalIndici.ValoareMaterial" + vbCrLf + _
                  "	   , R.TotalIndiciManopera_" + CStr(nr_indici) + "        =TotalIndici.ValoareManopera" + vbCrLf + _
                  "	   , R.TotalIndiciUtilaj_" + CStr(nr_indici) + "          =TotalIndici.ValoareUtilaj" + vbCrLf + _
                  "	   , R.TotalIndiciTransport_" + CStr(nr_indici) + "       =TotalIndici.ValoareTransport" + vbCrLf + _
                  "	   , R.TotalIndiciGreutateMaterial_" + CStr(nr_indici) + "=TotalIndici.ValoareGreutateMaterial" + vbCrLf + _
                  "	   , R.TotalIndiciOreManopera_" + CStr(nr_indici) + "     =TotalIndici.ValoareOreManopera" + vbCrLf + _
                  "	FROM " + Recapitulatie + " R INNER JOIN " + denumireTabelTempCalculDeviz + " AS TotalIndici " + vbCrLf + _
                  "	    ON R.codDeviz = TotalIndici.codDeviz" + _
                  IIf(codDecont.Length > 0, " AND R.codDecont = TotalIndici.codDecont", "").ToString + vbCrLf + _
                  "	WHERE TotalIndici.Nivel=" + CStr(nr_indici)

            utilDB.executeNonQuery(Str, cmm)

            nr_indici = nr_indici + 1
        End While

        Str = "DROP TABLE " + denumireTabelTempCalculDeviz
        utilDB.executeNonQuery(Str, cmm)


        Dim StrValoare As String = ""
        Dim StrPondere As String = ""
        ' Runs after the index totals are stored, and before the statement below, which uses the
        ' same StrMaterial, StrManopera, StrUtilaj and transport expressions.
        ModificaExpresiiIncludeRecapitulatie(StrMaterial, StrManopera, StrUtilaj, StrValoare, StrPondere, StrTransport, StrTransportFraht, StrTransportTRA, StrTransportSantier _
                                             , tipCantitateCalculDecont.Ofertat, 5, CalculMaterialeVagonabile)

        ' Am luat cu " + "-" + " ca si cum nu s-ar lua in calcul material beneficiar.

        Criteriu = "CASE WHEN D.TipMaterialBeneficiar=" + CStr(1) + _
                   "   THEN ISNULL(D.ValoareMaterialBeneficiar,0)" + _
                   "    ELSE 0 END"

        ' Type 1 beneficiary material is subtracted from the total and from the material recap;
        ' type 0 was already taken out inside StrMaterial. Each ValoareRecapitulatie column is its
        ' expression minus the matching direct cost, so it holds only the difference from that
        ' cost. Only estimates with a Recapitulatie row are updated.
        Str = "   UPDATE D " + vbCrLf + _
              "   SET   D.Valoare                             =(" + StrMaterial + "+" + StrManopera + "+" + StrUtilaj + "+" + StrTransport + "-" + Criteriu + ")" + vbCrLf + _
              "       , D.ValoareRecapitulatieMaterial        =(" + StrMaterial + "-" + Criteriu + ")-CheltDirMaterial         " + vbCrLf + _
              "       , D.ValoareRecapitulatieManopera        =(" + StrManopera + "                      )-CheltDirManopera         " + vbCrLf + _
              "       , D.ValoareRecapitulatieUtilaj          =(" + StrUtilaj + "                        )-CheltDirUtilaj           " + vbCrLf + _
              "       , D.ValoareRecapitulatieTransport       =(" + StrTransport + "                     )-CheltDirTransport        " + vbCrLf + _
              "       , D.ValoareRecapitulatieTransportTRA    =(" + StrTransportTRA + "                  )-CheltDirTransportResursa " + vbCrLf + _
              "       , D.ValoareRecapitulatieTransportSantier=(" + StrTransportSantier + "              )-CheltDirTransportArticol " + vbCrLf + _
              "       , D.ValoareRecapitulatieTransportFraht  =(" + StrTransportFraht + "                )-CheltDirTransportFraht   " + vbCrLf + _
              "       , D.ValoareEchipamente                  =0" + vbCrLf + _
              "       , D.ValoareDevize                       =(" + StrMaterial + "+" + StrManopera + "+" + StrUtilaj + "+" + StrTransport + "-" + Criteriu + ")" + vbCrLf + _
              "   FROM " + Deviz + " D INNER JOIN " + Recapitulatie + " R " + vbCrLf + _
              "        ON D.codDeviz=R.codDeviz  " + _
              IIf(codDecont.Length > 0, vbCrLf + "       AND D.codDecont = R.codDecont ", "").ToString + vbCrLf + _
              "   WHERE D.codDeviz IN (" + coduriDeviz + ")" + _
              IIf(codDecont.Length > 0, " AND D.codDecont IN(" + codDecont + ")", "").ToString

        ' Example: if StrMaterial evaluates to 10500, the type 1 beneficiary value is 2000 and
        ' CheltDirMaterial is 10000, then ValoareRecapitulatieMaterial is 10500-2000-10000 =
        ' -1500.
        utilDB.executeNonQuery(Str, cmm)

        '--------------------------------------
        ' Actualizam si campurile echivalente din STRUCTURA
        '--------------------------------------
        If Not (codDecont.Length > 0) Then

            ' Str still holds the last statement, so it is cleared before it starts collecting the
            ' SET assignments.
            Str = ""

            ' Pentruca aceste campuri sunt la fel in DEVIZ si in STRUCTURA
            Dim aux As DataRow
            ' Copies only the listed columns that exist in Structura. Names are compared
            ' case-insensitively and written as the schema returns them. If none matches, Str
            ' stays empty and the Substring below throws.
            For Each aux In utileAplicatie.Information__schema.columns.Selecteaza("table_name='Structura'")
                ' Lower-casing both sides makes the match independent of how each column name is
                ' cased in the schema table.
                Select Case aux("column_name").ToString.ToLower
                    Case _
                        "CheltDirMaterial".ToLower, _
                        "CheltDirManopera".ToLower, _
                        "CheltDirUtilaj".ToLower, _
                        "CheltDirUtilajElectric".ToLower, _
                        "CheltDirUtilajTermic".ToLower, _
                        "CheltDirTransport".ToLower, _
                        "CheltDirTransportResursa".ToLower, _
                        "CheltDirTransportFraht".ToLower, _
                        "CheltDirTransportArticol".ToLower, _
                        "TipMaterialBeneficiar".ToLower, _
                        "GreutateMaterialBeneficiar".ToLower, _
                        "ValoareMaterialBeneficiar".ToLower, _
                        "Valoare".ToLower, _
                        "ValoareRecapitulatieMaterial".ToLower, _
                        "ValoareRecapitulatieManopera".ToLower, _
                        "ValoareRecapitulatieUtilaj".ToLower, _
                        "ValoareRecapitulatieTransport".ToLower, _
                        "ValoareRecapitulatieTransportTRA".ToLower, _
                        "ValoareRecapitulatieTransportSantier".ToLower, _
                        "ValoareRecapitulatieTransportFraht".ToLower, _
                        "ValoareDevize".ToLower, _
                        "ValoareEchipamente".ToLower, _
                        "NumarDevize".ToLower, _
                        "NrArticoleDeviz".ToLower, _
                        "GreutateMateriale".ToLower, _
                        "GreutateSantier".ToLower, _
                        "OreManopera".ToLower
                    ' Structura columns that are not in the list are skipped. A listed name that
                    ' Structura lacks is simply left out of the update.
                    Case Else
                        Continue For
                End Select

                ' Each match adds an assignment that copies the Deviz column of the same name, so
                ' the copy also needs that column in Deviz.
                Str = Str + vbCrLf + "       S." + aux("column_name").ToString + _
                          " = D." + aux("column_name").ToString + ", "
            Next

            ' Substring drops the trailing ", " left by the last assignment. Only structures
            ' linked to these estimates are updated.
            Str = "   UPDATE S " + vbCrLf + _
                  "   SET " + Str.Substring(0, Str.Length - 2) + vbCrLf + _
                  "   FROM Structura S INNER JOIN Deviz D ON D.codStructura=S.codStructura" + vbCrLf + _
                  "   WHERE D.codDeviz IN(" + coduriDeviz + ")"
            ' Passes the command's connection and transaction, the same ones used by the
            ' statements above.
            utilDB.executeNonQuery(Str, cmm.Connection, cmm.Transaction)

        End If


        ' Runs only when requested. coduriInvestitie is "-1" here when no investment was found.
        If updatareSumare Then
            ' The list is split on commas and each part is trimmed and converted before the call,
            ' so the "-1" placeholder is passed on like any other code.
            For Each codInvestitie As String In coduriInvestitie.Split(","c)
                ' Runs once for each investment, in the order the codes appear in the list, on the
                ' same command as every statement above.
                CalculareValoriStructuraInvOb( _
                Optim.getLongValue(codInvestitie.Trim), cmm)
            Next
        End If

        ' Runs last on every call, after all the values above are written.
        SetareCantitateCuSpor(cmm, coduriDeviz)

    End Sub

End Class
