/*
 * Builds T-SQL text for the investment comparison screens and runs a few small queries itself to
 * decide how that text is shaped. Each fill method first counts rows in an equivalence table for
 * the given comparison, then emits one of two query shapes. With no saved links it reads the
 * source tables directly and numbers rows with ROW_NUMBER. With links it right-joins the saved
 * link rows and takes the display position and Flag from them. Parameters are concatenated
 * straight into the SQL text, and the caller receives a complete query string to execute.
 */
using System;

using System.Windows.Forms;

using Garneto.ComparativInvestitii;
using GarneTo.Utilitare;

namespace Garneto.ComparativInvestitii
{
    /// <summary>
    /// Stateless static helpers: apart from the two constants, nothing is shared between calls, so
    /// the methods can be called in any order.
    /// </summary>
    class clsUtilitareComparativ
    {
        #region variabile constante

        /// <summary>
        /// Node code of the root row in the column-settings tree; every configuration row uses it
        /// as its codParinte, which hangs them all directly under the root.
        /// </summary>
        public const long _codConfiguratieComparativNodTop = 0;

        /// <summary>
        /// Parent code given to the root row; -1 marks a node with no parent above it.
        /// </summary>
        public const long _codParinteConfiguratieComparativNodTop = -1;

        #endregion

        #region functionalitati generale

        /// <summary>
        /// Returns extra select-list lines for a structure table, each starting with spatii and a
        /// comma, so the fragment must follow at least one column already in the list. Cost and
        /// weight columns are cast to float, with NULL turned into 0, and renamed to short aliases.
        /// For example, ("S", "  ") starts with "  ,             S.Nivel" followed by a newline.
        /// </summary>
        public static string getColoaneStructura( string NumeTabelStructura, 
                                                  string spatii )
        { 
            return  spatii + ",             " + NumeTabelStructura + ".Nivel\n" 
            +    spatii + ",             " + NumeTabelStructura + ".codStructura\n" 
            +    spatii + ",             " + NumeTabelStructura + ".Denumire\n" 
            +    spatii + ", CAST(ISNULL(" + NumeTabelStructura + ".CheltDirMaterial          , 0) AS float) AS Material          \n" 
            +    spatii + ", CAST(ISNULL(" + NumeTabelStructura + ".CheltDirManopera          , 0) AS float) AS Manopera          \n" 
            +    spatii + ", CAST(ISNULL(" + NumeTabelStructura + ".CheltDirUtilaj            , 0) AS float) AS Utilaj            \n" 
            +    spatii + ", CAST(ISNULL(" + NumeTabelStructura + ".CheltDirTransport         , 0) AS float) AS Transport         \n" 
            +    spatii + ", CAST(ISNULL(" + NumeTabelStructura + ".GreutateMateriale         , 0) AS float) AS Greutate          \n" 
            +    spatii + ", CAST(ISNULL(" + NumeTabelStructura + ".OreManopera               , 0) AS float) AS OreManopera       \n" 
            +    spatii + ", CAST(ISNULL(" + NumeTabelStructura + ".ValoareMaterialBeneficiar , 0) AS float) AS ValoareBeneficiar \n" 
            +    spatii + ", CAST(ISNULL(" + NumeTabelStructura + ".GreutateMaterialBeneficiar, 0) AS float) AS GreutateBeneficiar\n" 
            +    spatii + ", CAST(ISNULL(" + NumeTabelStructura + ".Valoare                   , 0) AS float) AS Total             \n"
			;
        }

        /// <summary>
        /// Builds the column-settings tree query: one fixed red root row, then UNION ALL with one
        /// black leaf row per ConfiguratiiColoane row of the given Tip. The leaf rows are children
        /// of node 0 and have no subfolders.
        /// </summary>
        public static string getSQLFillSetariColoane(frmSelectSetariColoane.tipSetariColoane tip)
        {
            string sql = "";
            sql += "   SELECT " + _codParinteConfiguratieComparativNodTop 
                  + " AS codParinte\n"
                  + "        , " + _codConfiguratieComparativNodTop
                  + " AS codNod\n"
                  + "        , '' AS Simbol\n"
                  + "        , 0 AS Pozitie \n"
                  + "        , 'Colectii setari coloane comparativ' AS Denumire\n"
                  + "        , 'f' AS ToolTip\n"
                  + "        , 'Red' AS CuloareFont\n"
                  + "        , -1 AS ImageIndex\n"
                  + "        , -1 AS SelectedImageIndex\n"
                  + "        , CAST(1 AS BIT) AS Expanded\n"
                  + "        , CAST(1 AS BIT) AS IsFolder\n"
                  + "        , CAST(1 AS BIT) AS HasSubFolders\n"
                  + "        , 0 AS Nivel\n"
                  ;
                // Column names and order must match the root SELECT for UNION ALL to line up. In
                // Pozitie, the row whose code equals the tip value gets 1 and the others get 10
                // plus their rank by Denumire. For example, the default row plus "A" and "B" give
                // 1, 11 and 12, so the default sorts first. The default row is the one
                // AdaugareDefaultConfiguratiiColoane inserts with code equal to Tip.
                sql += "UNION ALL \n"
                  + "   SELECT " + _codConfiguratieComparativNodTop 
                  + " AS codParinte\n"
                  + "        , codConfiguratieColoane AS codNod\n"
                  + "        , '' AS Simbol\n"
                  + "        , CASE WHEN codConfiguratieColoane=" + (int)tip + " THEN 1 ELSE 10+ROW_NUMBER() OVER(ORDER BY Denumire) END AS Pozitie \n"
                  + "        , Denumire\n"
                  + "        , 'f' AS ToolTip\n"
                  + "        , 'Black' AS CuloareFont\n"
                  + "        , -1 AS ImageIndex\n"
                  + "        , -1 AS SelectedImageIndex\n"
                  + "        , CAST(1 AS BIT) AS Expanded\n"
                  + "        , CAST(1 AS BIT) AS IsFolder\n"
                  + "        , CAST(0 AS BIT) AS HasSubFolders\n"
                  + "        , 0 AS Nivel\n"
                  + "   FROM ConfiguratiiColoane\n"
                  + "   WHERE Tip=" + (int)tip
                  ;
            return sql;
        }

        #endregion

        #region comparativ investitii

        /// <summary>
        /// Returns the query for the investment and its sub-structures in a comparison. It counts
        /// the saved structure links for this comparison and investment. It then gathers the
        /// sub-structure codes and selects those Structura rows, adding the saved Flag when links
        /// exist.
        /// </summary>
        public static string getSQLFillComparativInvOb( long codComparativ, long codInvestitie )
        {
            string sql = "";

            // A zero count selects the unlinked shape: no join, and Flag fixed at 0.
            sql += "   SELECT COUNT(*) AS nr \n"
            + "   FROM ComparativInvestitiiEchivalenteDevize \n"
            + "   WHERE codComparativ = "  + codComparativ 
            + "\n       AND codInvestitie = " + codInvestitie
            ;
            int nrLegaturi = 
                Optim.getIntegerValue(utilDB.executeScalar(sql))
            ;

            // The filter keeps levels strictly above the investment's own (its objects and what
            // lies under them) up to CHELTUIELI_AN, plus the BALANTA and ETAPA_CU_DEVIZ levels,
            // whatever their numeric position. It is passed by ref, so the callee may change it.
            string filtruNivel =
              " (Nivel>"  + Optim.getLongValue( enum_NivelStructuri.Investitie ) + "\n"
            + "       AND Nivel<=" + Optim.getLongValue( enum_NivelStructuri.CHELTUIELI_AN ) + ")\n"
            + " OR Nivel IN(" + Optim.getLongValue( enum_NivelStructuri.BALANTA ) + ", " 
                              + Optim.getLongValue( enum_NivelStructuri.ETAPA_CU_DEVIZ ) + ")"
            ;
            // The result is used as a comma-separated code list inside IN(...) and may be empty.
            string sqlCodSubStructuri =
                    UtilInv.getCoduriSubStructuri(codInvestitie.ToString(), false, true, ref filtruNivel)
            ;
            // The investment's own code is always put first, so the IN list is never empty. For
            // example, investment 5 with sub-codes "8, 9" gives "5, 8, 9", and with no sub-codes
            // just "5".
            if (sqlCodSubStructuri.Length>0){
                sqlCodSubStructuri = ", "+sqlCodSubStructuri;
            }
            sqlCodSubStructuri = codInvestitie + sqlCodSubStructuri;
              
            // codStructuraBaza is NULL in every row, and the investment code is emitted as a
            // BIGINT constant rather than read from the table.
            sql  = "   SELECT NULL AS codStructuraBaza\n"
            + "       , CAST("+codInvestitie+" AS BIGINT) AS codInvestitie\n"
            + "       , S.codParinte\n"
            + "       , S.Pozitie\n"
            + getColoaneStructura("S","       ")
            + "       , "+(nrLegaturi==0 ? "0" : "CIED.Flag")+" AS Flag\n"
            + "   FROM Structura S\n"
            ;
            // The right join brings in the link rows of this comparison. The later WHERE on
            // S.codStructura keeps only those whose structure is in the code list.
            if (nrLegaturi!=0){
            sql += "        RIGHT JOIN \n"
            +  "           (\n"
            +  "               SELECT * \n"
            +  "               FROM ComparativInvestitiiEchivalenteDevize \n"
            +  "               WHERE codComparativ = "+codComparativ+"\n"
            +  "           ) AS CIED \n"
            +  "            ON S.codStructura = CIED.codStructura \n"
            ;
            }
            sql += "   WHERE S.codStructura IN(" + sqlCodSubStructuri + ")";
            // The derived table filters by comparison only, so this condition limits the link rows
            // to the current investment.
            if (nrLegaturi!=0){
                sql += "\n       AND CIED.codInvestitie="+codInvestitie;
            }

            return sql;
        }

        #endregion

        #region devize

        /// <summary>
        /// Returns the query for the articles (resource groups) of every deviz under a structure.
        /// Whether saved article links exist for this comparison, investment and structure decides
        /// the numbering and the Flag source.
        /// </summary>
        public static string getSQLFILLComparativArticole( long   codComparativ,
                                                            long   codStructuraDeviz,
                                                            long   codInvestitie 
                                                          )
        {
            string sql = "";
            
            // The join to Deviz restricts the count to links whose deviz belongs to
            // codStructuraDeviz.
            sql += "   SELECT COUNT(*) AS nr "
            + "   FROM ComparativInvestitiiEchivalenteArticoleDeviz AS CIEAD INNER JOIN \n"
            + "             Deviz AS D ON CIEAD.codDeviz = D.codDeviz \n"
            + "   WHERE CIEAD.codComparativ="+codComparativ
            + "\n       AND CIEAD.codInvestitie="+codInvestitie
            + "\n       AND D.codStructura="+codStructuraDeviz
            ;
            int nrLegaturi = 
                Optim.getIntegerValue(utilDB.executeScalar(sql))
            ;

            sql  = "   SELECT " + codInvestitie + " AS codInvestitie\n";
            sql += "       , AD.codStructura\n";
            // Without links, display positions are numbered by position in the deviz and then by
            // group code. With links, the saved PozitieAfisare is shown as it was stored.
            if (nrLegaturi==0){
                sql += "       , ROW_NUMBER() OVER(ORDER BY AD.PozitieInDeviz, AD.codGrupResursa) AS PozitieAfisare \n";
            } else {
                sql += "       , CIEAD.PozitieAfisare AS PozitieAfisare \n";
            }
            // Resource-level columns are zeroed because each row is a whole article. In AD,
            // PretUnitar is the material price raised by the small-material percentage plus
            // labour, equipment and transport. For example, material 100 at 5%, plus 20, 10 and 5,
            // gives 105 + 35 = 140.
            sql += "       , AD.codDeviz\n"
                 + "       , AD.PozitieInDeviz\n"
                 + "       , AD.codGrupResursa\n"
                 + "       , 0 AS PozitieInArticol\n"
                 + "       , 0 AS codResursa\n"
                 + "       , 0 AS TipResursa\n"
                 + "       , ISNULL(AD.Poz_SF             , '') AS PozSF\n"
                 + "       , ISNULL(AD.Simbol             , '') AS Simbol\n"
                 + "       , ISNULL(AD.DenumireAlternativa, '') AS Denumire\n"
                 + "       , ISNULL(AD.UM                 , '') AS UM\n"
                 + "       , AD.Cantitate\n" 
                 + "        , AD.PretUnitar\n"
                 + "       , " + (nrLegaturi==0 ? "0" : "Flag")+" AS Flag\n"
                 + "   FROM \n"
                 + "   (\n"
                 + "       SELECT \n" 
                 + "                 D.codStructura\n"
                 + "               , D.codDeviz\n" 
                 + "               , GR.PozitieInDeviz\n"
                 + "               , GR.codGrupResursa\n"
                 + "               , LDGR.Poz_SF\n"
                 + "               , GR.Simbol\n"
                 + "               , GR.DenumireAlternativa\n"
                 + "               , GR.UM\n"
                 + "               , LDGR.Cantitate\n"
  + "               , GR.PretUnitarMateriale * (1 + GR.ProcentMaterialMarunt / 100) + GR.PretUnitarManopera + GR.PretUnitarUtilaj + GR.PretUnitarTransport AS PretUnitar\n"
                 + "       FROM Deviz AS D\n" 
                 + "        INNER JOIN Link_Deviz_GrupResursa AS LDGR \n"
                 + "            ON D.codDeviz = LDGR.codDeviz\n"
                 + "        INNER JOIN GrupResursa AS GR \n"
                 + "            ON    D.codDeviz       = GR.codDeviz       \n"
                 + "           AND LDGR.codDeviz       = GR.codDeviz       \n"
                 + "           AND LDGR.PozitieInDeviz = GR.PozitieInDeviz \n"
                 + "           AND LDGR.codGrupResursa = GR.codGrupResursa\n"
                 + "   ) AS AD \n"
            ;
            // In the linked shape the filter uses link-table columns, so link rows without a
            // matching article survive the right join with NULL article columns. The deviz set is
            // matched through a subquery on Deviz.
            if (nrLegaturi!=0){
                sql += "        RIGHT JOIN \n"
                    +  "           (\n"
                    +  "               SELECT * \n"
                    +  "               FROM ComparativInvestitiiEchivalenteArticoleDeviz \n"
                    +  "               WHERE codComparativ = "+codComparativ+"\n"
                    +  "           ) AS CIEAD \n"
                    +  "            ON AD.codDeviz       = CIEAD.codDeviz       \n"
                    +  "           AND AD.codGrupResursa = CIEAD.codGrupResursa \n"
                    +  "           AND AD.PozitieInDeviz = CIEAD.PozitieInDeviz \n"
                ;
                sql +=   "   WHERE CIEAD.codDeviz IN (SELECT codDeviz FROM Deviz WHERE codStructura="+codStructuraDeviz+")"
                    + "\n       AND CIEAD.codInvestitie="+codInvestitie;
            }else{
                // Unlinked shape: every article of every deviz of the structure is listed.
                sql +=   "   WHERE    AD.codStructura = " + codStructuraDeviz;
            }

            return sql;
        }

        /// <summary>
        /// Returns the query for the resources (recipe) of one article, identified by deviz,
        /// position in the deviz and group code. Its two shapes follow the same link count as the
        /// other fill methods.
        /// </summary>
        public static string getSQLFILLComparativRetetaArticole(   long   codComparativ,
                                                                    long   codDeviz,
                                                                    long   pozitieInDeviz,  
                                                                    long   codGrupResursa,
                                                                    long   codInvestitie
                                                                 )
        {
            string sql = "";
            // The links are counted only for this exact article within this comparison and
            // investment.
            sql += "   SELECT COUNT(*) AS nr "
            + "   FROM ComparativInvestitiiEchivalenteReteta AS CIER \n"
            + "   WHERE   CIER.codComparativ =" + codComparativ
            + "\n       AND CIER.codInvestitie =" + codInvestitie
            + "\n       AND CIER.PozitieInDeviz="+pozitieInDeviz
            + "\n       AND CIER.codGrupResursa="+codGrupResursa
            + "\n       AND CIER.codDeviz      ="+codDeviz
            ;
            int nrLegaturi = 
                Optim.getIntegerValue(utilDB.executeScalar(sql))
            ;

            // Unit price depends on resource type 1 to 4, each raised by its matching Spor
            // percentage from the link row, with a missing percentage treated as 0. Any other type
            // yields 0. For example, type 2, price 50 and SporManopera 10 give 55.
            string exprPret =
               "   CASE R.Tip\n"
             + "       WHEN 1 THEN R.Pret * (1 + ISNULL(LGRR.SporMaterial , 0)/100)\n"
             + "       WHEN 2 THEN R.Pret * (1 + ISNULL(LGRR.SporManopera , 0)/100)\n"
             + "       WHEN 3 THEN R.Pret * (1 + ISNULL(LGRR.SporUtilaj   , 0)/100)\n"
             + "       WHEN 4 THEN R.Pret * (1 + ISNULL(LGRR.SporTransport, 0)/100)\n"
             + "       ELSE 0\n"
             + "   END"
            ;

            // Quantity is raised by the Index percentage of the resource's type in the same way.
            // For example, type 1, quantity 8 and IndexMaterial 25 give 10, and other types give
            // 0.
            string exprCantitate =
               "   CASE R.Tip\n"
             + "       WHEN 1 THEN LGRR.Cantitate * (1 + ISNULL(LGRR.IndexMaterial , 0)/100)\n"
             + "       WHEN 2 THEN LGRR.Cantitate * (1 + ISNULL(LGRR.IndexManopera , 0)/100)\n"
             + "       WHEN 3 THEN LGRR.Cantitate * (1 + ISNULL(LGRR.IndexUtilaj   , 0)/100)\n"
             + "       WHEN 4 THEN LGRR.Cantitate * (1 + ISNULL(LGRR.IndexTransport, 0)/100)\n"
             + "       ELSE 0\n"
             + "   END"
            ;

            sql  = "   SELECT " + codInvestitie + " AS codInvestitie\n";
            sql += "       , D.codStructura\n";
            // Unlinked numbering follows position in the deviz, group, position in the article and
            // resource code, which keeps the order stable within one article.
            if (nrLegaturi==0){
                sql += "       , ROW_NUMBER() OVER(ORDER BY LGRR.PozitieInDeviz, LGRR.codGrupResursa, LGRR.PozitieInArticol, LGRR.codResursa) AS PozitieAfisare\n";
            } else {
                sql += "       , CIER.PozitieAfisare AS PozitieAfisare \n";
            }
            // PozSF reuses the article-level position number rather than a separate column.
            sql += "       , D.codDeviz\n"
                 + "       , LGRR.PozitieInDeviz\n"
                 + "       , LGRR.codGrupResursa\n"
                 + "       , LGRR.PozitieInArticol\n"
                 + "       , LGRR.codResursa\n"
                 + "       , R.Tip AS TipResursa\n"
                 + "       , LGRR.PozitieInArticol AS PozSF\n"
                 + "       , ISNULL(R.Simbol             , '') AS Simbol\n"
                 + "       , ISNULL(R.DenumireAlternativa, '') AS Denumire\n"
                 + "       , ISNULL(R.UM                 , '') AS UM\n"
                 + "       , "+exprCantitate + " AS Cantitate\n"
                 + "       , "+exprPret     + " AS PretUnitar\n"
                 + "       , "+(nrLegaturi==0 ? "0" : "Flag")+" AS Flag\n"
                 + "   FROM Deviz AS D INNER JOIN\n"
                 + "        Link_GrupResursa_Resursa AS LGRR \n"
                 + "            ON D.codDeviz = LGRR.codDeviz INNER JOIN\n"
                 + "        Resursa AS R\n"
                 + "         ON LGRR.codDeviz = R.codDeviz \n"
                 + "        AND LGRR.codResursa = R.codResursa \n"
            ;
            // Link rows of the comparison are right-joined on deviz, group, position and resource.
            if (nrLegaturi!=0){
                sql += "        RIGHT JOIN \n"
                    +  "           (\n"
                    +  "               SELECT * \n"
                    +  "               FROM ComparativInvestitiiEchivalenteReteta \n"
                    +  "               WHERE codComparativ = "+codComparativ+"\n"
                    +  "           ) AS CIER \n"
                    +  "            ON LGRR.codDeviz       = CIER.codDeviz   \n"
                    +  "           AND LGRR.codResursa     = CIER.codResursa " 
                    +  "           AND LGRR.codGrupResursa = CIER.codGrupResursa \n"
                    +  "           AND LGRR.PozitieInDeviz = CIER.PozitieInDeviz \n"
                    +  "           AND LGRR.codResursa     = CIER.codResursa "
                ;
            }
            // This filter applies to both shapes and uses Deviz and link-resource columns. In the
            // linked shape, link rows with no matching resource are therefore dropped, because
            // those columns are NULL.
            sql +=
                   "   WHERE    D.codDeviz = " + codDeviz
                 + "\n        AND LGRR.codGrupResursa = " + codGrupResursa
                 + "\n        AND LGRR.PozitieInDeviz = " + pozitieInDeviz
            ;

            return sql;
        }

        /// <summary>
        /// Returns an aggregated resource list for a deviz structure: one row per resource and
        /// computed price, with quantities summed. It reads the resources of the newest deviz of
        /// the structure through a body subquery built by utilEdDev.
        /// </summary>
        public static string getSQLFILLComparativListeResurseDeviz( long   codComparativ,
                                                                     long   codStructuraDeviz,
                                                                     long   codInvestitie 
                                                                   )
        {
            string sql = "";

            // The count joins Deviz so that only links belonging to devize of this structure
            // count.
            sql += "   SELECT COUNT(*) AS nr "
            + "   FROM ComparativInvestitiiEchivalenteResurse AS CIER INNER JOIN \n"
            + "             Deviz AS D ON CIER.codDeviz = D.codDeviz \n"
            + "   WHERE CIER.codComparativ="+codComparativ
            + "\n       AND CIER.codInvestitie="+codInvestitie
            + "\n       AND D.codStructura="+codStructuraDeviz
            ;
            int nrLegaturi = 
                Optim.getIntegerValue(utilDB.executeScalar(sql))
            ;

            // se vor lua resursele doar pentru ultimul deviz
            long codDeviz = 
                Optim.getLongValue(
                    utilDB.executeScalar(
                        "SELECT MAX(codDeviz) FROM Deviz WHERE codStructura="
                        +codStructuraDeviz
                        )
                    )
            ;
            // The returned SQL is wrapped as derived table CD. It must expose the columns used
            // below, including Tip, Cantitate, SporDB1 to SporDB4, Pret1 to Pret4, IdxDB1 to
            // IdxDB4, codResursa, Simbol, DenumireAlternativa and UM.
            string sqlSCorp = 
                utilEdDev.getSQLSCorpDeviz( codDeviz.ToString()
                                          , ""
                                          , "0"
                                          , "")
            ;
            
            // Quantity is raised by the Spor of the resource's own type, and NULLs count as 0. For
            // example, quantity 10, type 1 and SporDB1 20 give 12.
            string exprCantitate =
                "(" + "ISNULL(CD.Cantitate, 0) * (1 + ISNULL(" +
                    "CASE CD.Tip " +
                        "WHEN 1 THEN CD.SporDB1 " +
                        "WHEN 2 THEN CD.SporDB2 " +
                        "WHEN 3 THEN CD.SporDB3 " +
                        "WHEN 4 THEN CD.SporDB4 " +
                        "ELSE 0 " +
                    "END, 0) / 100)" + ")"
                ;

            // Price is the sum of four components, each raised by its own index, with NULLs as 0.
            // For example, Pret1 100 with IdxDB1 10 and the rest empty give 110.
            string exprPret =
                "(" + "ISNULL(CD.Pret1, 0) * " +
                        "(1 + ISNULL(CD.IdxDB1, 0) / 100) + " +
                        "ISNULL(CD.Pret2, 0) * " +
                        "(1 + ISNULL(CD.IdxDB2, 0) / 100) + " +
                        "ISNULL(CD.Pret3, 0) * " +
                        "(1 + ISNULL(CD.IdxDB3, 0) / 100) + " +
                        "ISNULL(CD.Pret4, 0) * " +
                        "(1 + ISNULL(CD.IdxDB4, 0) / 100)" +
                   ")" 
                ;

            // The investment and structure codes are emitted as constants on every row.
            sql =
	            "\tSELECT " + codInvestitie + " AS codInvestitie\n"
              + "       , " + codStructuraDeviz + " AS codStructura\n";
            // With links, MIN is needed because the query groups rows, and each group takes the
            // lowest saved position of its link rows.
            if (nrLegaturi==0){
                sql += "       , ROW_NUMBER() OVER(ORDER BY ISNULL(Simbol, ''), ISNULL(DenumireAlternativa, ''), ISNULL(UM, ''), ISNULL(Tip, '')) AS PozitieAfisare\n";
            } else {
                sql += "       , MIN(CIER.PozitieAfisare) AS PozitieAfisare \n";
            }
            // These window functions run after grouping. PozitieInArticol therefore numbers the
            // grouped rows by resource code, and Flag becomes the largest flag in each group.
            sql += 
	               "\t\t, CD.codDeviz\n"
                 + "       , 0 AS PozitieInDeviz\n"
                 + "       , 0 AS codGrupResursa\n"
                 + "       , ROW_NUMBER() OVER(ORDER BY CD.codResursa)  AS PozitieInArticol\n"
                 + "       , CD.codResursa\n"
                 + "       , CD.Tip AS TipResursa\n"
                 + "       , '' AS PozSF\n"
                 + "       , ISNULL(CD.Simbol             , '') AS Simbol\n"
                 + "       , ISNULL(CD.DenumireAlternativa, '') AS Denumire\n"
                 + "       , ISNULL(CD.UM                 , '') AS UM\n"
                 + "       , ISNULL(CD.Tip                , '') AS Tip\n"
	             + "\t\t, SUM("+exprCantitate+") AS Cantitate\n"
	             + "\t\t, "+exprPret+" AS PretUnitar\n"
                 + "       , MAX("+(nrLegaturi==0 ? "0" : "CIER.Flag")+") AS Flag\n"
                 + "\tFROM    (\n"
                 + "       "+sqlSCorp+"\n"
                 +"   ) AS CD\n"
            ;
            if (nrLegaturi!=0){
                sql += "        RIGHT JOIN \n"
                    +  "           (\n"
                    +  "               SELECT * \n"
                    +  "               FROM ComparativInvestitiiEchivalenteResurse \n"
                    +  "               WHERE codComparativ = "+codComparativ+"\n"
                    +  "           ) AS CIER \n"
                    +  "            ON CD.codDeviz   = CIER.codDeviz   \n"
                    +  "           AND CD.codResursa = CIER.codResursa \n"
                ;
                // Both shapes keep only types 1 to 4. The linked shape also limits link rows to
                // the chosen deviz and investment.
                sql += "   WHERE  (CD.Tip IN (1, 2, 3, 4)) \n"
                    +  "       AND CIER.codDeviz = "+codDeviz
                    +  "\n       AND CIER.codInvestitie="+codInvestitie;
            
            } else{
                sql += "\tWHERE (CD.Tip IN (1, 2, 3, 4))\n";
            }
            
            // The price expression is grouped on so it can be selected without aggregating. As a
            // result, the same resource at two computed prices stays as two rows, each with its
            // own summed quantity.
            sql +=
	                 "\tGROUP BY CD.codDeviz, CD.codResursa, CD.Tip, CD.Simbol, CD.DenumireAlternativa, CD.UM, " + exprPret + "\n"
            ;

            // Rows are sorted by type, then symbol, name and unit, regardless of PozitieAfisare.
            sql +=
                 "\tORDER BY CD.Tip, CD.Simbol, CD.DenumireAlternativa, CD.UM"
            ;

            return sql;
        }

        #endregion

        #region general

        /// <summary>
        /// Ensures a ConfiguratiiColoane row exists with code and Tip both equal to the tip's
        /// integer value. That row is the one getSQLFillSetariColoane places first. The existence
        /// check and the insert run as two separate statements.
        /// </summary>
        public static void AdaugareDefaultConfiguratiiColoane(frmSelectSetariColoane.tipSetariColoane tip,
                                                              string DenumireDefault)
        {
            string sql = "   SELECT COUNT(codConfiguratieColoane)\n" +
                         "   FROM ConfiguratiiColoane\n" +
                         "   WHERE codConfiguratieColoane=" + (long)(int)tip;

            if (Optim.getLongValue( utilDB.executeScalar( sql ) ) == 0 ){
                // A null DenumireDefault is stored as an empty string, and single quotes are
                // doubled so the name fits inside the SQL literal.
                sql = "   INSERT INTO ConfiguratiiColoane" +
                      "       (             codConfiguratieColoane" +
                      "           , Tip" +
                      "           , Denumire" +
                      "       )" +
                      "   VALUES" +
                      "       (             " + (long)(int)tip +
                      "           , " + (long)(int)tip +
                      "           , '" + (DenumireDefault ?? "").Replace("'", "''") + "'" +
                      "       )";
                utilDB.executeNonQuery(sql);
            }
        }

        /// <summary>
        /// Expresie must not be null, since Split is called on it directly. Only + and - act as
        /// separators, so any other character stays inside its operand.
        /// </summary>
        public static string getExpresieColoanaCodSturctura(   string Expresie,
                                                               long   codStructura
                                                           )
        {
            string newExpresie = "";
            int poz = 0;

            // Each operand between + and - gets the structure code appended; e.g. "A+B" with code
            // 7 gives "A_7+B_7". Operands are suffixed one by one in place, and an empty operand,
            // as before a leading minus, is left as it is.
            foreach(string s in Expresie.Split("+-".ToCharArray())){
                // poz always points at the character just after the current operand, which is the
                // separator that split it off. At the end of the string no separator is appended.
                // For example, "A-B+C" with code 2 gives poz values 0, 2 and 4 and the result
                // "A_2-B_2+C_2".
                newExpresie += (s.Length > 0 ? s+"_"+codStructura : s)
                             + (poz + s.Length < Expresie.Length ? Expresie[poz + s.Length].ToString() : "");
                poz += s.Length + 1;
            }

            return newExpresie;
        }

        #endregion
    }

    /// <summary>
    /// Holds a row index and a column index for a grid cell; both are plain integers with no link
    /// to a live grid.
    /// </summary>
    class CeluleGrid
    {
        public int IndexColoana;
        public int IndexLinie;

        /// <summary>
        /// -1 in both indexes stands for no cell selected.
        /// </summary>
        public CeluleGrid()
        {
            IndexLinie   = -1;
            IndexColoana = -1;
        }

        public CeluleGrid(int indexLinie, int indexColoana)
        {
            IndexLinie    = indexLinie;
            IndexColoana  = indexColoana;
        }

        /// <summary>
        /// Only the two indexes are copied; the cell itself is not kept, so later changes to the
        /// grid do not update this object.
        /// </summary>
        public CeluleGrid(ref DataGridViewCell celula)
        {
            IndexLinie      = celula.RowIndex;
            IndexColoana    = celula.ColumnIndex;
        }
    }
}
