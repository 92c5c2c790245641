' Recomputes, in SQL Server, the stored money, weight and hour totals of settlements against their
' estimates, for seven quantity categories at once. Resource link rows are aggregated per resource
' group into one scratch table by SELECT ... INTO. The result is copied onto GrupResursaDecont
' rows after a reset, and the table is dropped. This repeats for materials, the small-material
' percentage, labour, machinery, transport resources and freight. Group totals are then rolled up
' the group hierarchy, divided into unit values and summed into Link_Decont_Deviz rows.
' Beneficiary material, surcharges, per-level index totals and structure totals follow, each
' reading what earlier steps wrote.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.utilEdDev.Resurse
Imports GarneTo.Utilitare.utilCalculDevizeConstrMontaj.formulePtrCalcule
Imports GarneTo.Utilitare.utilCalculDecontDeviz.tipPreturiCalculDecont

Partial Public Class utilCalculDecontDeviz_0
    '_____________________________________________
#Region "Calcul decont dupa deviz"

    ''' <summary>
    ''' Recalculates every stored settlement value for the settlements in coduriDecont, which is
    ''' pasted as-is into each IN(...) clause. It must be a non-empty, comma-separated list of
    ''' codes, because an empty string produces IN() and the statement fails. All statements run on
    ''' cmm, so they share its connection and any transaction it carries. The section order matters:
    ''' the transport section reads site weights written by the material section, the hierarchy
    ''' roll-up reads every per-group total, and the settlement totals read the rolled-up groups.
    ''' </summary>
    Private Shared Sub CalculareValoriDecontate(ByVal coduriDecont As String, ByVal cmm As SqlClient.SqlCommand, ByVal resetareTotaluriDeviz As Boolean, _
                                                ByVal tipPreturi As tipPreturiCalculDecont)
        ' strSQL is rebuilt before each statement. Every block starts with a plain assignment and
        ' then appends with &=, so a block that began with &= would carry the previous statement's
        ' text into the next command.
        Dim strSQL As String
        ' The filtered investment codes are pasted into an IN(...) clause, just like coduriDecont,
        ' so they must come back as a comma-separated list that SQL can parse.
        Dim coduriInvestitiiFiltrate As String

        ' Each member both selects the quantity column read in the link rows and names the prefix
        ' of every derived column. The list order only sets the column order in the generated SQL.
        Dim lstTipuriCantitati As New List(Of tipCantitateCalculDecont)
        ' Every statement built below loops over this same list. Each member must therefore have
        ' its quantity column in the link rows and its prefixed columns in GrupResursaDecont and
        ' Link_Decont_Deviz. Leaving a member out skips all of its columns in every reset and
        ' every update, so they keep whatever value they last held.
        lstTipuriCantitati.Add(tipCantitateCalculDecont.TotalOfertat)
        lstTipuriCantitati.Add(tipCantitateCalculDecont.RenuntatAnterior)
        lstTipuriCantitati.Add(tipCantitateCalculDecont.Renuntat)
        lstTipuriCantitati.Add(tipCantitateCalculDecont.RealizatAnterior)
        lstTipuriCantitati.Add(tipCantitateCalculDecont.Realizat)
        lstTipuriCantitati.Add(tipCantitateCalculDecont.Rest)
        lstTipuriCantitati.Add(tipCantitateCalculDecont.TotalAdaugat)

        ' This runs before the scratch name is chosen and before any group or settlement column of
        ' these settlements is reset. It uses the same command and the same code list, so anything
        ' it writes to those rows is in place before the passes below read them.
        CalculeazaValoriDecont_TotalOfertat_TotalAdaugat_Rest(cmm, coduriDecont)


        'Creare tabela temporara
        Dim denTempTable As String = utilEdDev.denumireTabelTempCalculDeviz
        ' All temporary results share this one table name. A name already taken in sys.tables gets
        ' "x" appended until it is free. Every SELECT ... INTO below must be followed by its DROP
        ' TABLE before the next one, otherwise the next INTO fails because the table already
        ' exists. If an error escapes between an INTO and its DROP, the table remains, and the
        ' next run picks a longer name.
        While CInt(utilDB.executeScalar("SELECT COUNT(*) FROM sys.tables" & _
                                        " WHERE type_desc='USER_TABLE'" & _
                                        " AND Name='" & denTempTable & "'", cmm)) > 0
            ' The scratch table is created by SELECT ... INTO as an ordinary table of the current
            ' database, which is why the name is looked up in sys.tables. Example: if the base
            ' name and the base name plus one x both exist, the loop stops at the base name plus
            ' two x, and every statement below uses that longer name.
            denTempTable &= "x"
        End While

        '*******************************************************************
        'CALCUL VALORI DECONTATE
        '*******************************************************************
        '_____________________________________________
        'RESURSE MATERIALE
        Dim sTmpDecont As String = Trim("                      (CASE WHEN R.Moneda='lei'       ") & _
                                   " " & _
                                   Trim("                           THEN 1                     ") & _
                                   " " & _
                                   Trim("                           ELSE ISNULL(D.CursEuro, 1) ") & _
                                   " " & _
                                   Trim("                       END)                           ")
        ' The filtered investment codes are used only to read P91. An empty list is replaced with
        ' 0, so the IN clause stays valid and simply matches no row. When several structures
        ' match, executeScalar returns the value from the first row.
        coduriInvestitiiFiltrate = UtilInv.getCoduriInvestitiiDinSubstructura(UtilInv.getCoduriStructuriDecontDinDecont(coduriDecont, cmm), cmm)
        ' flgP91 is read once, before any category loop, and only the
        ' ModificaExpresiiIncludeRecapitulatie call near the end consumes it. Optim.getBoolValue
        ' turns the scalar read here into the flag.
        Dim flgP91 As Boolean = Optim.getBoolValue(utilDB.executeScalar("SELECT P91 FROM Structura WHERE codStructura IN(" & _
                                                                        IIf(coduriInvestitiiFiltrate.Trim = "", 0, coduriInvestitiiFiltrate).ToString & _
                                                                        ")", cmm))

        Dim sTmp As Object
        ' Each quantity category adds six columns whose names are prefixed with the enum member's
        ' name. Renaming a tipCantitateCalculDecont member therefore renames the database columns
        ' this SQL expects.
        strSQL = "   SELECT L_GR_R.codDecont, L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"

        ' sTmpDecont, built above by trimming each padded piece and joining them with single
        ' spaces, becomes (CASE WHEN R.Moneda='lei' THEN 1 ELSE ISNULL(D.CursEuro, 1) END). It
        ' names the aliases R and D, so every query that embeds it must use those aliases.
        ' Example: quantity 3 on a resource that is not in lei, with CursEuro 5, IndexMaterial 10
        ' and price 12, gives 3 × 5 × 1.1 × 12 = 198. With CursEuro NULL the same row gives 39.6.
        For Each tipCant As tipCantitateCalculDecont In lstTipuriCantitati
            ' Price per row = quantity × currency factor × (1 + IndexMaterial/100) × the price
            ' column chosen by getPrefixDenumireColoanaPret for this category and tipPreturi. NULL
            ' factors count as 0, except the currency factor, which defaults to 1.
            Dim strPret As String = _
                    "ISNULL(L_GR_R." & tipCant.ToString & _
                     ", 0)*" & sTmpDecont & _
                     "*(1+ISNULL(L_GR_R.IndexMaterial, 0)/100)*ISNULL(R." & _
                     getPrefixDenumireColoanaPret(tipCant, tipPreturi).ToString & "Pret, 0)"
            ' Material weight is Greutate × quantity. The site weight in the next line counts only
            ' resources flagged ResursaTransportataSantier = 1, so it never exceeds the material
            ' weight.
            Dim strTmp As String = "ISNULL(R.Greutate, 0)*ISNULL(L_GR_R." & tipCant.ToString & ", 0)"
            ' Example: Greutate 2 and quantity 100 give a material weight of 200. The site weight
            ' is also 200 when ResursaTransportataSantier is 1. When the flag is any other value
            ' or NULL, the CASE yields 0 and so does the site weight. Every factor is wrapped in
            ' ISNULL, so a weight SUM over at least one row is never NULL.
            Dim strTmpSantier As String = "ISNULL(R.Greutate, 0)*CASE WHEN R.ResursaTransportataSantier=1 THEN 1 ELSE 0 END*ISNULL(L_GR_R." & tipCant.ToString & ", 0)"

            ' Rows with Sursa = 'L' are totalled as explicit, and every other Sursa value as
            ' recipe. The plain total is always the sum of the two.
            strSQL &= vbCrLf & "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa<>'L' THEN " & strPret & " ELSE 0 END), 0) AS " & tipCant.ToString & "PretResursa_Reteta  " & _
                      vbCrLf & "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa ='L' THEN " & strPret & " ELSE 0 END), 0) AS " & tipCant.ToString & "PretResursa_Explicitat" & _
                      " " & vbCrLf & "       , SUM(CASE WHEN L_GR_R.Sursa<>'L' THEN " & strTmp & " ELSE 0 END) AS " & tipCant.ToString & "GreutateMateriale_Reteta" & _
                      " " & vbCrLf & "       , SUM(CASE WHEN L_GR_R.Sursa ='L' THEN " & strTmp & " ELSE 0 END) AS " & tipCant.ToString & "GreutateMateriale_Explicitat" & _
                      vbCrLf & "       , SUM(CASE WHEN L_GR_R.Sursa<>'L' THEN " & strTmpSantier & " ELSE 0 END) AS " & tipCant.ToString & "GreutateSantier_Reteta" & _
                      " " & vbCrLf & "       , SUM(CASE WHEN L_GR_R.Sursa ='L' THEN " & strTmpSantier & " ELSE 0 END) AS " & tipCant.ToString & "GreutateSantier_Explicitat"
        Next
        ' Only Tip = 1 rows with a unit other than '%' are priced here. The '%' rows are
        ' percentages, handled separately as ProcentMaterialMarunt.
        strSQL &= vbCrLf & "   INTO " & denTempTable & _
                vbCrLf & "   FROM Link_Decont_Deviz D INNER JOIN " & _
                vbCrLf & "       (ResursaDecont R INNER JOIN Link_GrupResursaDecont_ResursaDecont AS L_GR_R " & _
                vbCrLf & "            ON R.codResursa = L_GR_R.codResursa " & _
                vbCrLf & "           AND R.codDeviz   = L_GR_R.codDeviz   " & _
                vbCrLf & "           AND R.codDecont  = L_GR_R.codDecont  " & _
                vbCrLf & "       ) ON D.codDeviz  = R.codDeviz  " & _
                vbCrLf & "        AND D.codDecont = R.codDecont " & _
                vbCrLf & "   WHERE R.Tip = 1 " & _
                vbCrLf & "        AND R.UM<>'%' " & _
                vbCrLf & "        AND D.codDecont IN(" & coduriDecont & ")" & _
                vbCrLf & "   GROUP BY L_GR_R.codDecont, L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"
        ' This creates one scratch row per group key that has at least one priced material row: 4
        ' key columns plus 6 × 7 = 42 value columns. Example: in one category, a group with recipe
        ' rows worth 198 and 52 and one explicit row worth 30 gets PretResursa_Reteta 250 and
        ' PretResursa_Explicitat 30.
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        ' The SET list opens with P_r_o_t_o_t_i_p = 0, so that every generated item can start with
        ' a comma. The same opening is used by every update built in a loop below.
        strSQL = "   UPDATE GR" & vbCrLf & _
                 "   SET   GR.P_r_o_t_o_t_i_p = 0"
        ' The reset covers nine material columns per category, 63 in all. It applies to every
        ' group of these settlements, whether or not the group has material rows.
        For Each tipCant As tipCantitateCalculDecont In lstTipuriCantitati
            strSQL &= vbCrLf & "       , GR." & tipCant.ToString & "PretTotalMateriale                  = 0 " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalMateriale_Reteta           = 0 " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalMateriale_Explicitat       = 0 " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "TotalGreutateMateriale              = 0 " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "TotalGreutateMateriale_Reteta       = 0 " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "TotalGreutateMateriale_Explicitat   = 0 " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "TotalGreutateSantier                = 0 " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "TotalGreutateSantier_Reteta         = 0 " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "TotalGreutateSantier_Explicitat     = 0 "
        Next
        strSQL &= vbCrLf & "   FROM GrupResursaDecont GR" & vbCrLf & _
                  "   WHERE GR.codDecont IN(" & coduriDecont & ")"
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        ' This update joins the temp table with an INNER JOIN, so groups with no matching material
        ' rows are not touched. The reset just before is what brings those groups to 0 instead of
        ' leaving a previous run's values. The same reset-then-set pair is repeated for every
        ' section below.
        strSQL = "   UPDATE GR" & vbCrLf & _
                 "   SET   GR.P_r_o_t_o_t_i_p = 0"
        For Each tipCant As tipCantitateCalculDecont In lstTipuriCantitati
            ' Example for one category: recipe price 300 and explicit 200 give PretTotalMateriale
            ' 500, with 300 and 200 in the two split columns. The weight totals follow the same
            ' rule, so each plain total equals the sum of its two split columns.
            strSQL &= vbCrLf & "       , GR." & tipCant.ToString & "PretTotalMateriale                  = PretGrupResurse." & tipCant.ToString & "PretResursa_Reteta           + PretGrupResurse." & tipCant.ToString & "PretResursa_Explicitat " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalMateriale_Reteta           = PretGrupResurse." & tipCant.ToString & "PretResursa_Reteta           " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalMateriale_Explicitat       = PretGrupResurse." & tipCant.ToString & "PretResursa_Explicitat       " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "TotalGreutateMateriale              = PretGrupResurse." & tipCant.ToString & "GreutateMateriale_Reteta     + PretGrupResurse." & tipCant.ToString & "GreutateMateriale_Explicitat " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "TotalGreutateMateriale_Reteta       = PretGrupResurse." & tipCant.ToString & "GreutateMateriale_Reteta     " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "TotalGreutateMateriale_Explicitat   = PretGrupResurse." & tipCant.ToString & "GreutateMateriale_Explicitat " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "TotalGreutateSantier                = PretGrupResurse." & tipCant.ToString & "GreutateSantier_Reteta       + PretGrupResurse." & tipCant.ToString & "GreutateSantier_Explicitat " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "TotalGreutateSantier_Reteta         = PretGrupResurse." & tipCant.ToString & "GreutateSantier_Reteta       " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "TotalGreutateSantier_Explicitat     = PretGrupResurse." & tipCant.ToString & "GreutateSantier_Explicitat   "
        Next
        ' The join keys are exactly the scratch table's GROUP BY columns. Each group row therefore
        ' matches at most one scratch row, and no total is counted twice.
        strSQL &= vbCrLf & "   FROM GrupResursaDecont GR INNER JOIN " & denTempTable & " AS PretGrupResurse " & _
                  vbCrLf & "       ON  GR.codGrupResursa = PretGrupResurse.codGrupResursa " & _
                  vbCrLf & "       AND GR.PozitieInDeviz = PretGrupResurse.PozitieInDeviz " & _
                  vbCrLf & "       AND GR.codDeviz       = PretGrupResurse.codDeviz       " & _
                  vbCrLf & "       AND GR.codDecont      = PretGrupResurse.codDecont      "
        sTmp = utilDB.executeNonQuery(strSQL, cmm)
        ' The temp name must be free again before the next SELECT ... INTO.
        strSQL = "DROP TABLE " & denTempTable
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        'Procentul de material marunt aplicat
        strSQL = "   SELECT L_GR_R.codDecont, L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz" & _
                 vbCrLf & "       , SUM(ISNULL(L_GR_R.Ofertat,0)) AS ProcentMaterialMarunt " & _
                 vbCrLf & "   INTO " & denTempTable & _
                 vbCrLf & "   FROM Link_Decont_Deviz D INNER JOIN " & _
                 vbCrLf & "       (ResursaDecont R INNER JOIN Link_GrupResursaDecont_ResursaDecont AS L_GR_R" & _
                 vbCrLf & "            ON R.codResursa = L_GR_R.codResursa " & _
                 vbCrLf & "           AND R.codDeviz   = L_GR_R.codDeviz   " & _
                 vbCrLf & "           AND R.codDecont  = L_GR_R.codDecont  " & _
                 vbCrLf & "       ) ON D.codDeviz  = R.codDeviz  " & _
                 vbCrLf & "        AND D.codDecont = R.codDecont " & _
                 vbCrLf & "   WHERE R.Tip = 1 AND R.UM='%' AND D.codDecont IN(" & coduriDecont & ")" & _
                 vbCrLf & "   GROUP BY L_GR_R.codDecont, L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"
        ' The percentage is the sum of the Ofertat column of the '%' rows, whatever the category.
        ' A group therefore has one ProcentMaterialMarunt shared by all seven categories. Example:
        ' two '%' rows with Ofertat 2 and 1.5 give 3.5. It is stored here and applied to material
        ' prices later, in the roll-up and in the settlement totals.
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        ' This reset is needed because the next update joins only groups that have '%' rows.
        ' Groups without such rows keep 0 instead of a previous run's percentage.
        strSQL = "   UPDATE GR " & vbCrLf & _
                 "   SET GR.ProcentMaterialMarunt = 0" & vbCrLf & _
                 "   FROM GrupResursaDecont GR " & vbCrLf & _
                 "   WHERE GR.codDecont IN(" & coduriDecont & ")"
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        ' Only groups that have '%' rows are present in the scratch table, so only they are
        ' matched. Each Ofertat is wrapped in ISNULL before summing, so the copied percentage is a
        ' number and not NULL.
        strSQL = "   UPDATE GR " & vbCrLf & _
                 "   SET GR.ProcentMaterialMarunt = PretGrupResurse.ProcentMaterialMarunt" & vbCrLf & _
                 "   FROM GrupResursaDecont GR INNER JOIN " & denTempTable & " AS PretGrupResurse" & vbCrLf & _
                 "        ON GR.codGrupResursa = PretGrupResurse.codGrupResursa " & _
                 vbCrLf & "       AND GR.PozitieInDeviz = PretGrupResurse.PozitieInDeviz " & _
                 vbCrLf & "       AND GR.codDeviz       = PretGrupResurse.codDeviz       " & _
                 vbCrLf & "       AND GR.codDecont      = PretGrupResurse.codDecont      "
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        strSQL = "DROP TABLE " & denTempTable
        ' Dropping here frees the scratch name for the labour pass.
        sTmp = utilDB.executeNonQuery(strSQL, cmm)


        '_____________________________________________
        'MANOPERA
        strSQL = "   SELECT L_GR_R.codDecont, L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"
        ' The labour pass has the same shape as the material pass, but reads Tip = 2 rows and has
        ' no site-weight columns.
        For Each tipCant As tipCantitateCalculDecont In lstTipuriCantitati
            ' Labour is priced like materials, but with IndexManopera.
            Dim strPret As String = _
                    "ISNULL(L_GR_R." & tipCant.ToString & _
                     ", 0)*" & sTmpDecont & _
                     "*(1+ISNULL(L_GR_R.IndexManopera, 0)/100)*ISNULL(R." & _
                     getPrefixDenumireColoanaPret(tipCant, tipPreturi).ToString & "Pret, 0)"
            ' Labour hours are the summed quantities themselves, with no price applied.
            Dim strTmp As String = "ISNULL(L_GR_R." & tipCant.ToString & ", 0)"
            ' Each category adds four columns, 32 in all with the keys. Example: a recipe row in
            ' lei with quantity 8, price 25 and IndexManopera 0 adds 200 to PretResursa_Reteta and
            ' 8 to OreManopera_Reteta.
            strSQL &= vbCrLf & "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa<>'L' THEN " & strPret & " ELSE 0 END), 0) AS " & tipCant.ToString & "PretResursa_Reteta" & _
                      vbCrLf & "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa ='L' THEN " & strPret & " ELSE 0 END), 0) AS " & tipCant.ToString & "PretResursa_Explicitat" & _
                      vbCrLf & "       , Sum(CASE WHEN L_GR_R.Sursa<>'L' THEN " & strTmp & " ELSE 0 END) AS " & tipCant.ToString & "OreManopera_Reteta" & _
                      vbCrLf & "       , Sum(CASE WHEN L_GR_R.Sursa ='L' THEN " & strTmp & " ELSE 0 END) AS " & tipCant.ToString & "OreManopera_Explicitat"
        Next
        ' Unlike the material pass, labour rows are not filtered on UM. A '%' labour row is
        ' therefore priced, and its quantity is counted as hours.
        strSQL &= vbCrLf & "   INTO " & denTempTable & _
                vbCrLf & "   FROM Link_Decont_Deviz D INNER JOIN " & _
                vbCrLf & "       (ResursaDecont R INNER JOIN Link_GrupResursaDecont_ResursaDecont AS L_GR_R" & _
                vbCrLf & "            ON R.codResursa = L_GR_R.codResursa " & _
                vbCrLf & "           AND R.codDeviz   = L_GR_R.codDeviz   " & _
                vbCrLf & "           AND R.codDecont  = L_GR_R.codDecont  " & _
                vbCrLf & "       ) ON D.codDeviz  = R.codDeviz  " & _
                vbCrLf & "        AND D.codDecont = R.codDecont " & _
                vbCrLf & "   WHERE R.Tip = 2 AND D.codDecont IN(" & coduriDecont & ")" & _
                vbCrLf & "   GROUP BY L_GR_R.codDecont, L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        strSQL = "   UPDATE GR " & vbCrLf & _
                 "   SET   GR.P_r_o_t_o_t_i_p = 0"
        ' This reset is needed because the update below joins only groups that have labour rows.
        For Each tipCant As tipCantitateCalculDecont In lstTipuriCantitati
            ' Six labour columns per category are cleared, 42 in all, for every group of these
            ' settlements.
            strSQL &= vbCrLf & "       , GR." & tipCant.ToString & "PretTotalManopera            = 0 " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalManopera_Reteta     = 0 " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalManopera_Explicitat = 0 " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "TotalOreManopera             = 0 " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "TotalOreManopera_Reteta      = 0 " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "TotalOreManopera_Explicitat  = 0 "
        Next
        strSQL &= vbCrLf & "   FROM GrupResursaDecont GR " & _
                  vbCrLf & "   WHERE GR.codDecont IN(" & coduriDecont & ")"
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        strSQL = "   UPDATE GR " & vbCrLf & _
                 "   SET   GR.P_r_o_t_o_t_i_p = 0"
        For Each tipCant As tipCantitateCalculDecont In lstTipuriCantitati
            ' Example: recipe hours 8 and explicit hours 2 give TotalOreManopera 10, with 8 and 2
            ' in the split columns. Prices combine the same way.
            strSQL &= vbCrLf & "       , GR." & tipCant.ToString & "PretTotalManopera            = PretGrupResurse." & tipCant.ToString & "PretResursa_Reteta + PretGrupResurse." & tipCant.ToString & "PretResursa_Explicitat" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalManopera_Reteta     = PretGrupResurse." & tipCant.ToString & "PretResursa_Reteta " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalManopera_Explicitat = PretGrupResurse." & tipCant.ToString & "PretResursa_Explicitat" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "TotalOreManopera             = PretGrupResurse." & tipCant.ToString & "OreManopera_Reteta + PretGrupResurse." & tipCant.ToString & "OreManopera_Explicitat" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "TotalOreManopera_Reteta      = PretGrupResurse." & tipCant.ToString & "OreManopera_Reteta " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "TotalOreManopera_Explicitat  = PretGrupResurse." & tipCant.ToString & "OreManopera_Explicitat"
        Next
        strSQL &= vbCrLf & "   FROM GrupResursaDecont GR INNER JOIN " & denTempTable & " AS PretGrupResurse" & vbCrLf & _
                  "        ON GR.codGrupResursa = PretGrupResurse.codGrupResursa " & _
                  vbCrLf & "       AND GR.PozitieInDeviz = PretGrupResurse.PozitieInDeviz " & _
                  vbCrLf & "       AND GR.codDeviz       = PretGrupResurse.codDeviz       " & _
                  vbCrLf & "       AND GR.codDecont      = PretGrupResurse.codDecont      "
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        strSQL = "DROP TABLE " & denTempTable
        ' Dropping here frees the scratch name for the machinery pass.
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        '_____________________________________________
        'UTILAJE
        strSQL = "   SELECT L_GR_R.codDecont, L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"
        ' The machinery pass reads Tip = 3 rows priced with IndexUtilaj. Besides the
        ' recipe/explicit split, it keeps electric and thermal subtotals, each with its own split.
        For Each tipCant As tipCantitateCalculDecont In lstTipuriCantitati
            ' Machinery is priced like materials, but with IndexUtilaj.
            Dim strPret As String = _
                    "ISNULL(L_GR_R." & tipCant.ToString & _
                     ", 0)*" & sTmpDecont & _
                     "*(1+ISNULL(L_GR_R.IndexUtilaj,0)/100)*ISNULL(R." & _
                     getPrefixDenumireColoanaPret(tipCant, tipPreturi).ToString & "Pret,0)"
            ' Machinery hours are the summed quantities with no price applied, as for labour.
            Dim strTmp As String = "ISNULL(L_GR_R." & tipCant.ToString & ", 0)"
            ' Machinery rows with TipUtilaj 'electric' or 'termic' are also totalled separately.
            ' Other machinery types appear only in the overall machinery totals.
            strSQL &= vbCrLf & "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa<>'L' THEN " & strPret & " ELSE 0 END),0) AS " & tipCant.ToString & "PretResursa_Reteta" & _
                      vbCrLf & "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa ='L' THEN " & strPret & " ELSE 0 END),0) AS " & tipCant.ToString & "PretResursa_Explicitat" & _
                      vbCrLf & "       , ISNULL(Sum(CASE WHEN TipUtilaj='electric' AND L_GR_R.Sursa<>'L' THEN " & strPret & " ELSE 0 END),0) AS " & tipCant.ToString & "PretResursaElectric_Reteta" & _
                      vbCrLf & "       , ISNULL(Sum(CASE WHEN TipUtilaj='electric' AND L_GR_R.Sursa ='L' THEN " & strPret & " ELSE 0 END),0) AS " & tipCant.ToString & "PretResursaElectric_Explicitat" & _
                      vbCrLf & "       , ISNULL(Sum(CASE WHEN TipUtilaj='termic'   AND L_GR_R.Sursa<>'L' THEN " & strPret & " ELSE 0 END),0) AS " & tipCant.ToString & "PretResursaTermic_Reteta" & _
                      vbCrLf & "       , ISNULL(Sum(CASE WHEN TipUtilaj='termic'   AND L_GR_R.Sursa ='L' THEN " & strPret & " ELSE 0 END),0) AS " & tipCant.ToString & "PretResursaTermic_Explicitat" & _
                      vbCrLf & "       , Sum(CASE WHEN L_GR_R.Sursa<>'L' THEN " & strTmp & " ELSE 0 END) AS " & tipCant.ToString & "OreUtilaj_Reteta" & _
                      vbCrLf & "       , Sum(CASE WHEN L_GR_R.Sursa ='L' THEN " & strTmp & " ELSE 0 END) AS " & tipCant.ToString & "OreUtilaj_Explicitat"
        Next
        ' Each category adds eight columns, 60 in all with the four keys.
        strSQL &= vbCrLf & "   INTO " & denTempTable & _
                vbCrLf & "   FROM Link_Decont_Deviz D INNER JOIN " & _
                vbCrLf & "       (ResursaDecont R INNER JOIN Link_GrupResursaDecont_ResursaDecont AS L_GR_R" & _
                vbCrLf & "            ON R.codResursa = L_GR_R.codResursa " & _
                vbCrLf & "           AND R.codDeviz   = L_GR_R.codDeviz   " & _
                vbCrLf & "           AND R.codDecont  = L_GR_R.codDecont  " & _
                vbCrLf & "       ) ON D.codDeviz  = R.codDeviz  " & _
                vbCrLf & "        AND D.codDecont = R.codDecont " & _
                vbCrLf & "   WHERE R.Tip = 3 AND D.codDecont IN(" & coduriDecont & ")" & _
                vbCrLf & "   GROUP BY L_GR_R.codDecont, L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        strSQL = "   UPDATE GR " & vbCrLf & _
                 "   SET   GR.P_r_o_t_o_t_i_p = 0"
        ' This reset is needed because the update below joins only groups that have machinery
        ' rows.
        For Each tipCant As tipCantitateCalculDecont In lstTipuriCantitati
            ' Twelve machinery columns per category are cleared, 84 in all.
            strSQL &= vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilaj                    = 0" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilaj_Reteta             = 0" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilaj_Explicitat         = 0" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilajElectric            = 0" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilajElectric_Reteta     = 0" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilajElectric_Explicitat = 0" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilajTermic              = 0" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilajTermic_Reteta       = 0" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilajTermic_Explicitat   = 0" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "TotalOreUtilaj                     = 0 " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "TotalOreUtilaj_Reteta              = 0 " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "TotalOreUtilaj_Explicitat          = 0 "
        Next
        strSQL &= vbCrLf & "   FROM GrupResursaDecont GR " & _
                  vbCrLf & "   WHERE GR.codDecont IN(" & coduriDecont & ")"
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        strSQL = "   UPDATE GR " & vbCrLf & _
                 "   SET   GR.P_r_o_t_o_t_i_p = 0"
        For Each tipCant As tipCantitateCalculDecont In lstTipuriCantitati
            ' Example for one category: recipe rows worth 100 electric and 60 of another type,
            ' plus thermal explicit rows worth 40, give PretTotalUtilaj 200, split as 160 recipe
            ' and 40 explicit. The same rows give PretTotalUtilajElectric 100 and
            ' PretTotalUtilajTermic 40. The electric and thermal figures are parts of
            ' PretTotalUtilaj, not additions to it.
            strSQL &= vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilaj                    = PretGrupResurse." & tipCant.ToString & "PretResursa_Reteta             + PretGrupResurse." & tipCant.ToString & "PretResursa_Explicitat " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilaj_Reteta             = PretGrupResurse." & tipCant.ToString & "PretResursa_Reteta             " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilaj_Explicitat         = PretGrupResurse." & tipCant.ToString & "PretResursa_Explicitat         " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilajElectric            = PretGrupResurse." & tipCant.ToString & "PretResursaElectric_Reteta     + PretGrupResurse." & tipCant.ToString & "PretResursaElectric_Explicitat " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilajElectric_Reteta     = PretGrupResurse." & tipCant.ToString & "PretResursaElectric_Reteta     " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilajElectric_Explicitat = PretGrupResurse." & tipCant.ToString & "PretResursaElectric_Explicitat " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilajTermic              = PretGrupResurse." & tipCant.ToString & "PretResursaTermic_Reteta       + PretGrupResurse." & tipCant.ToString & "PretResursaTermic_Explicitat " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilajTermic_Reteta       = PretGrupResurse." & tipCant.ToString & "PretResursaTermic_Reteta       " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilajTermic_Explicitat   = PretGrupResurse." & tipCant.ToString & "PretResursaTermic_Explicitat   " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "TotalOreUtilaj                     = PretGrupResurse." & tipCant.ToString & "OreUtilaj_Reteta               + PretGrupResurse." & tipCant.ToString & "OreUtilaj_Explicitat " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "TotalOreUtilaj_Reteta              = PretGrupResurse." & tipCant.ToString & "OreUtilaj_Reteta               " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "TotalOreUtilaj_Explicitat          = PretGrupResurse." & tipCant.ToString & "OreUtilaj_Explicitat           "
        Next
        strSQL &= vbCrLf & "   FROM GrupResursaDecont GR INNER JOIN " & denTempTable & " AS PretGrupResurse" & vbCrLf & _
                  "        ON GR.codGrupResursa = PretGrupResurse.codGrupResursa " & _
                  vbCrLf & "       AND GR.PozitieInDeviz = PretGrupResurse.PozitieInDeviz " & _
                  vbCrLf & "       AND GR.codDeviz       = PretGrupResurse.codDeviz       " & _
                  vbCrLf & "       AND GR.codDecont      = PretGrupResurse.codDecont      "
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        strSQL = "DROP TABLE " & denTempTable
        ' Dropping here frees the scratch name for the transport pass.
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        '_____________________________________________
        'TRANSPORT
        strSQL = "   SELECT L_GR_R.codDecont, L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"
        ' The transport-resource pass reads Tip = 4 rows priced with IndexTransport. Only prices
        ' are aggregated: there are no weight or hour columns.
        For Each tipCant As tipCantitateCalculDecont In lstTipuriCantitati
            ' Transport resources are priced like materials, but with IndexTransport.
            Dim strPret As String = _
                    "ISNULL(L_GR_R." & tipCant.ToString & _
                     ", 0)*" & sTmpDecont & _
                     "*(1+ISNULL(L_GR_R.IndexTransport, 0)/100)*ISNULL(R." & _
                     getPrefixDenumireColoanaPret(tipCant, tipPreturi).ToString & "Pret, 0)"

            strSQL &= vbCrLf & "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa<>'L' THEN " & strPret & " ELSE 0 END), 0) AS " & tipCant.ToString & "PretResursa_Reteta" & _
                      vbCrLf & "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa ='L' THEN " & strPret & " ELSE 0 END), 0) AS " & tipCant.ToString & "PretResursa_Explicitat"
        Next
        ' Transport resources are aggregated per group, like the other sections, and feed the
        ' transport totals on top of the site share computed below.
        strSQL &= vbCrLf & "   INTO " & denTempTable & _
                vbCrLf & "   FROM Link_Decont_Deviz D INNER JOIN " & _
                vbCrLf & "       (ResursaDecont R INNER JOIN Link_GrupResursaDecont_ResursaDecont L_GR_R" & _
                vbCrLf & "            ON R.codResursa = L_GR_R.codResursa " & _
                vbCrLf & "           AND R.codDeviz   = L_GR_R.codDeviz   " & _
                vbCrLf & "           AND R.codDecont  = L_GR_R.codDecont  " & _
                vbCrLf & "       ) ON D.codDeviz  = L_GR_R.codDeviz  " & _
                vbCrLf & "        AND D.codDecont = L_GR_R.codDecont " & _
                vbCrLf & "   WHERE R.Tip = 4 AND D.codDecont IN(" & coduriDecont & ")" & _
                vbCrLf & "   GROUP BY L_GR_R.codDecont, L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"
        ' This pass joins Link_Decont_Deviz on L_GR_R's keys instead of R's. R and L_GR_R are
        ' joined on the same codDeviz and codDecont, so the selected rows are the same as with R's
        ' keys.
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        ' This statement is not a plain reset. PretTotalTransport, PretTotalTransportSantier and
        ' their _Reteta columns start at the site share, while their _Explicitat columns and every
        ' Resursa and Fraht column start at 0. The site share goes only into the recipe split.
        ' Every group of these settlements gets this base, whether or not it has transport rows.
        strSQL = "   UPDATE GR " & vbCrLf & _
                 "   SET   GR.P_r_o_t_o_t_i_p = 0"
        For Each tipCant As tipCantitateCalculDecont In lstTipuriCantitati
            ' The transport totals start from the site share rather than from 0. Site share =
            ' PretUnitarTransportSantierGrupResursa × TotalGreutateSantier × (1 +
            ' IndexSantier/100) / 1000. For example, 40 × 2500 × 1 / 1000 = 100.
            ' TotalGreutateSantier comes from the material section, so that section must run
            ' first.
            strSQL &= vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransport                   = ISNULL(GR.PretUnitarTransportSantierGrupResursa,0)*ISNULL(GR." & tipCant.ToString & "TotalGreutateSantier,0)*(1+ISNULL(GR.IndexSantier,0)/100)/1000" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransport_Reteta            = ISNULL(GR.PretUnitarTransportSantierGrupResursa,0)*ISNULL(GR." & tipCant.ToString & "TotalGreutateSantier,0)*(1+ISNULL(GR.IndexSantier,0)/100)/1000" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransport_Explicitat        = 0" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransportResursa            = 0" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransportResursa_Reteta     = 0" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransportResursa_Explicitat = 0" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransportFraht              = 0" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransportFraht_Reteta       = 0" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransportFraht_Explicitat   = 0" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransportSantier            = ISNULL(GR.PretUnitarTransportSantierGrupResursa,0)*ISNULL(GR." & tipCant.ToString & "TotalGreutateSantier,0)*(1+ISNULL(GR.IndexSantier,0)/100)/1000" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransportSantier_Reteta     = ISNULL(GR.PretUnitarTransportSantierGrupResursa,0)*ISNULL(GR." & tipCant.ToString & "TotalGreutateSantier,0)*(1+ISNULL(GR.IndexSantier,0)/100)/1000" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransportSantier_Explicitat = 0"
        Next
        strSQL &= vbCrLf & "   FROM GrupResursaDecont GR " & _
                  vbCrLf & "   WHERE GR.codDecont IN(" & coduriDecont & ")"
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        ' Example for one category: a site base of 100 plus transport rows worth 30 recipe and 20
        ' explicit give PretTotalTransport 150, split as 130 recipe and 20 explicit. The same rows
        ' give PretTotalTransportResursa 50, while PretTotalTransportSantier stays 100.
        strSQL = "   UPDATE GR " & vbCrLf & _
                 "   SET   GR.P_r_o_t_o_t_i_p = 0"
        For Each tipCant As tipCantitateCalculDecont In lstTipuriCantitati
            ' Transport resources are added on top of the site base. The INNER JOIN leaves groups
            ' without such resources at the base value set just before.
            strSQL &= vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransport                   = GR." & tipCant.ToString & "PretTotalTransport                   + PretGrupResurse." & tipCant.ToString & "PretResursa_Reteta     + PretGrupResurse." & tipCant.ToString & "PretResursa_Explicitat" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransport_Reteta            = GR." & tipCant.ToString & "PretTotalTransport_Reteta            + PretGrupResurse." & tipCant.ToString & "PretResursa_Reteta     " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransport_Explicitat        = GR." & tipCant.ToString & "PretTotalTransport_Explicitat        + PretGrupResurse." & tipCant.ToString & "PretResursa_Explicitat " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransportResursa            = GR." & tipCant.ToString & "PretTotalTransportResursa            + PretGrupResurse." & tipCant.ToString & "PretResursa_Reteta     + PretGrupResurse." & tipCant.ToString & "PretResursa_Explicitat" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransportResursa_Reteta     = GR." & tipCant.ToString & "PretTotalTransportResursa_Reteta     + PretGrupResurse." & tipCant.ToString & "PretResursa_Reteta     " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransportResursa_Explicitat = GR." & tipCant.ToString & "PretTotalTransportResursa_Explicitat + PretGrupResurse." & tipCant.ToString & "PretResursa_Explicitat "
        Next
        strSQL &= vbCrLf & "   FROM GrupResursaDecont GR INNER JOIN " & denTempTable & " AS PretGrupResurse" & vbCrLf & _
                  "        ON GR.codGrupResursa = PretGrupResurse.codGrupResursa " & _
                  vbCrLf & "       AND GR.PozitieInDeviz = PretGrupResurse.PozitieInDeviz " & _
                  vbCrLf & "       AND GR.codDeviz       = PretGrupResurse.codDeviz       " & _
                  vbCrLf & "       AND GR.codDecont      = PretGrupResurse.codDecont      "

        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        strSQL = "DROP TABLE " & denTempTable
        ' After this drop, PretTotalTransport holds the site base plus transport resources. The
        ' freight pass adds the last part.
        sTmp = utilDB.executeNonQuery(strSQL, cmm)


        '_____________________________________________
        'MATERIALE MARUNTE
        strSQL = "   SELECT L_GR_R.codDecont, L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"
        ' The freight pass turns material rows (Tip = 1), including '%' rows, into freight costs
        ' added to the transport totals. It neither reads nor writes the material totals set
        ' earlier.
        For Each tipCant As tipCantitateCalculDecont In lstTipuriCantitati
            ' Freight per material row = quantity × Greutate / 1000 × DistantaAuto × currency
            ' factor × PretAuto × (1 + IndexTransport/100). Example: 10 × 500 / 1000 = 5, then ×
            ' 30 = 150, then × 0.2 in lei = 30. The Replace turns R.Moneda into R.MonedaPretAuto.
            ' It relies on "Moneda" appearing only once in sTmpDecont; any other occurrence would
            ' be renamed as well.
            Dim strPret As String = _
                    "ISNULL(L_GR_R." & tipCant.ToString & _
                     ", 0)*ISNULL(R.Greutate, 0)/1000*ISNULL(R.DistantaAuto, 0)*" & sTmpDecont.Replace("Moneda", "MonedaPretAuto") & _
                     "*ISNULL(R." & _
                     getPrefixDenumireColoanaPret(tipCant, tipPreturi).ToString & "PretAuto, 0)*(1+ISNULL(L_GR_R.IndexTransport, 0)/100)"
            ' Percentage materials carry freight in proportion to the share of the offered
            ' quantity settled, scaled by CantitateCuSpor. Example: 4/8 × 50 = 25, then ×
            ' 1000/1000 × 10 × 0.5 = 125. When Ofertat is 0 the row contributes 0 instead of
            ' dividing by zero.
            Dim sTmp1 As String = _
                    "CASE WHEN ISNULL(L_GR_R.Ofertat, 0)<>0 THEN ISNULL(L_GR_R." & tipCant.ToString & _
                     ", 0)/ISNULL(L_GR_R.Ofertat, 0)*ISNULL(L_GR_R.CantitateCuSpor, 0)*ISNULL(R.Greutate, 0)/1000*ISNULL(R.DistantaAuto, 0)*" & sTmpDecont.Replace("Moneda", "MonedaPretAuto") & _
                     "*ISNULL(R." & _
                     getPrefixDenumireColoanaPret(tipCant, tipPreturi).ToString & "PretAuto, 0)*(1+ISNULL(L_GR_R.IndexTransport, 0)/100)     " & _
                     "ELSE 0 END "

            ' Recipe rows use the plain formula when UM is not '%' and the proportional formula
            ' when it is. Explicit rows (Sursa = 'L') always use the plain formula, whatever their
            ' UM.
            strSQL &= vbCrLf & "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa<>'L' AND R.UM<>'%' THEN " & strPret & " ELSE                    " & _
                      "(CASE WHEN L_GR_R.Sursa<>'L' AND R.UM= '%' THEN " & sTmp1 & " ELSE 0 END) END), 0) AS " & tipCant.ToString & "PretResursa_Reteta" & _
                      vbCrLf & "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa ='L' THEN " & strPret & " ELSE 0 END), 0) AS " & tipCant.ToString & "PretResursa_Explicitat"
        Next
        ' Here the material rows are not filtered on UM, so '%' rows reach the CASE above. A '%'
        ' row from a recipe uses the proportional formula.
        strSQL &= vbCrLf & "   INTO " & denTempTable & _
                vbCrLf & "   FROM Link_Decont_Deviz D INNER JOIN " & _
                vbCrLf & "       (ResursaDecont R INNER JOIN Link_GrupResursaDecont_ResursaDecont AS L_GR_R" & _
                vbCrLf & "            ON R.codResursa = L_GR_R.codResursa " & _
                vbCrLf & "           AND R.codDeviz   = L_GR_R.codDeviz   " & _
                vbCrLf & "           AND R.codDecont  = L_GR_R.codDecont  " & _
                vbCrLf & "       ) ON D.codDeviz  = R.codDeviz  " & _
                vbCrLf & "        AND D.codDecont = R.codDecont " & _
                vbCrLf & "   WHERE R.Tip = 1 AND D.codDecont IN(" & coduriDecont & ")" & _
                vbCrLf & "   GROUP BY L_GR_R.codDecont, L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        ' This update only adds to what is already stored, so it depends on the transport pass
        ' having just set the base. The Fraht columns were set to 0 by the transport reset and
        ' left unchanged by the transport resources, so afterwards they hold only material
        ' freight. Example: transport total 150 plus recipe freight 30 gives 180, with
        ' PretTotalTransportFraht 30.
        strSQL = "   UPDATE GR " & vbCrLf & _
                 "   SET   GR.P_r_o_t_o_t_i_p = 0"
        For Each tipCant As tipCantitateCalculDecont In lstTipuriCantitati
            ' Freight for material resources is added to the transport total and to the freight
            ' columns. It is the third and last contribution to PretTotalTransport, after the site
            ' base and the transport resources.
            strSQL &= vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransport                 = GR." & tipCant.ToString & "PretTotalTransport                 + PretGrupResurse." & tipCant.ToString & "PretResursa_Reteta     + PretGrupResurse." & tipCant.ToString & "PretResursa_Explicitat" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransport_Reteta          = GR." & tipCant.ToString & "PretTotalTransport_Reteta          + PretGrupResurse." & tipCant.ToString & "PretResursa_Reteta     " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransport_Explicitat      = GR." & tipCant.ToString & "PretTotalTransport_Explicitat      + PretGrupResurse." & tipCant.ToString & "PretResursa_Explicitat " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransportFraht            = GR." & tipCant.ToString & "PretTotalTransportFraht            + PretGrupResurse." & tipCant.ToString & "PretResursa_Reteta     + PretGrupResurse." & tipCant.ToString & "PretResursa_Explicitat" & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransportFraht_Reteta     = GR." & tipCant.ToString & "PretTotalTransportFraht_Reteta     + PretGrupResurse." & tipCant.ToString & "PretResursa_Reteta     " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransportFraht_Explicitat = GR." & tipCant.ToString & "PretTotalTransportFraht_Explicitat + PretGrupResurse." & tipCant.ToString & "PretResursa_Explicitat "
        Next
        strSQL &= vbCrLf & "   FROM GrupResursaDecont GR INNER JOIN " & denTempTable & " AS PretGrupResurse" & vbCrLf & _
                  "        ON GR.codGrupResursa = PretGrupResurse.codGrupResursa " & _
                  vbCrLf & "       AND GR.PozitieInDeviz = PretGrupResurse.PozitieInDeviz " & _
                  vbCrLf & "       AND GR.codDeviz       = PretGrupResurse.codDeviz       " & _
                  vbCrLf & "       AND GR.codDecont      = PretGrupResurse.codDecont      "
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        strSQL = "DROP TABLE " & denTempTable
        ' At this point every group of these settlements holds its own resources' totals, and the
        ' scratch name is free for the roll-up.
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        '----------------------
        strSQL = "   SELECT MAX(Nivel) " & _
                 vbCrLf & "   FROM GrupResursaDecont GR " & _
                 vbCrLf & "   WHERE GR.codDecont IN(" & coduriDecont & ")"
        ' MAX(Nivel) over the groups of these settlements gives the depth where the roll-up
        ' starts.
        Dim i As Long = Convert.ToInt32(Optim.getDecimalValue(utilDB.executeScalar(strSQL, cmm)))
        ' j is the level whose groups pass their totals up in the current pass. Each pass builds,
        ' applies and drops its own scratch table.
        Dim j As Long
        ' Walks the group hierarchy bottom-up, from the deepest Nivel to level 2, adding each
        ' level's totals into its parents. Deeper levels must go first, so that a level-3 parent
        ' already holds its level-4 children's totals before it is itself added to level 2. Level
        ' 1 only receives totals and never passes them on. If the deepest level is below 2 the
        ' loop does not run. The additions land on top of the group's own resource totals written
        ' above, so running this loop without those resets would add the children twice.
        For j = i To 2 Step -1
            ' codParinte is aliased as codGrupResursa, so the temp table is keyed by the parent
            ' group and the update below joins it to the parent's row.
            strSQL = "   SELECT GR.codDecont, GR.codDeviz, GR.PozitieInDeviz, GRP.codParinte AS codGrupResursa "

            ' These strings hold per-category SQL fragments. Every name ending in Cls0, and
            ' strPretTransp, holds the literal 0, so the matching _Explicitat columns in the
            ' scratch table are sums of zeros.
            Dim strTotalDistPrc As String
            Dim strTotalToneTransp As String
            Dim strTotalGrMat As String
            Dim strTotalGrMatCls0 As String
            Dim strTotalGrSantier As String
            Dim strTotalGrSantierCls0 As String
            Dim strTotalManopera As String
            Dim strTotalOreManCls0 As String
            Dim strTotalOre As String
            Dim strTotalOreCls0 As String
            Dim strPretTotMat As String
            Dim strPretTotMatCls0 As String
            Dim strPretTotMan As String
            Dim strPretTotManCls0 As String
            Dim strPretUtil As String
            Dim strPretUtilCls0 As String
            Dim strPretUtilElectr As String
            Dim strPretUtilElectrCls0 As String
            Dim strPretUtilTerm As String
            Dim strPretUtilTermCls0 As String
            Dim strPretTotTransp As String
            Dim strPretTransp As String
            Dim strPretTranspCls0 As String
            Dim strPretTotTranspResurse As String
            Dim strPretTotTranspFraht As String
            Dim strPretTotTranspFrahtCls0 As String
            Dim strPretTotTranspSantier As String
            Dim strPretTotTranspSantierCls0 As String

            For Each tipCant As tipCantitateCalculDecont In lstTipuriCantitati
                ' Distance and tonnage are summed from the child's stored totals without a
                ' recipe/explicit split. Nothing else in this method computes them, so they carry
                ' whatever the child rows already hold.
                strTotalDistPrc = "ISNULL(GR." & tipCant.ToString & "TotalDistantaParcursa, 0)"
                strTotalToneTransp = "ISNULL(GR." & tipCant.ToString & "TotalToneTransportate, 0)"
                ' In the parent's contribution, a child's full total (recipe plus explicit) is
                ' summed into the *_Reteta column and the *_Explicitat column is always 0. After
                ' the roll-up, a parent's *_Explicitat totals therefore hold only its own
                ' explicitly listed resources.
                strTotalGrMat = "ISNULL(GR." & tipCant.ToString & "TotalGreutateMateriale   , 0)"
                strTotalGrMatCls0 = "0"
                strTotalGrSantier = "ISNULL(GR." & tipCant.ToString & "TotalGreutateSantier     , 0)"
                strTotalGrSantierCls0 = "0"
                strTotalManopera = "ISNULL(GR." & tipCant.ToString & "TotalOreManopera         , 0)"
                strTotalOreManCls0 = "0"
                strTotalOre = "ISNULL(GR." & tipCant.ToString & "TotalOreUtilaj           , 0)"
                strTotalOreCls0 = "0"
                ' A child's material total enters its parent already raised by the child's own
                ' small-material percentage. For example, 1000 with ProcentMaterialMarunt 3 adds
                ' 1030 to the parent.
                strPretTotMat = "ISNULL(GR." & tipCant.ToString & "PretTotalMateriale       , 0)*(1+ISNULL(GR.ProcentMaterialMarunt, 0)/100)"
                strPretTotMatCls0 = "0"
                strPretTotMan = "ISNULL(GR." & tipCant.ToString & "PretTotalManopera        , 0)"
                strPretTotManCls0 = "0"
                strPretUtil = "ISNULL(GR." & tipCant.ToString & "PretTotalUtilaj          , 0)"
                strPretUtilCls0 = "0"
                strPretUtilElectr = "ISNULL(GR." & tipCant.ToString & "PretTotalUtilajElectric  , 0)"
                strPretUtilElectrCls0 = "0"
                strPretUtilTerm = "ISNULL(GR." & tipCant.ToString & "PretTotalUtilajTermic    , 0)"
                strPretUtilTermCls0 = "0"
                ' A child's whole transport total goes into PretTransport_Reteta. Its resource,
                ' freight and site transport parts each go into their own _Reteta column.
                strPretTotTransp = "ISNULL(GR." & tipCant.ToString & "PretTotalTransport       , 0)"
                strPretTotTranspResurse = "ISNULL(GR." & tipCant.ToString & "PretTotalTransportResursa, 0)"
                strPretTransp = "0"
                strPretTranspCls0 = "0"
                strPretTotTranspFraht = "ISNULL(GR." & tipCant.ToString & "PretTotalTransportFraht  , 0)"
                strPretTotTranspFrahtCls0 = "0"
                strPretTotTranspSantier = "ISNULL(GR." & tipCant.ToString & "PretTotalTransportSantier, 0)"
                strPretTotTranspSantierCls0 = "0"
                ' Each category adds 28 columns, so with the four keys the scratch table has 200
                ' columns.
                strSQL &= vbCrLf & "       , SUM(" & strTotalDistPrc & ") AS " & tipCant.ToString & "DistantaParcursa " & _
                          vbCrLf & "       , SUM(" & strTotalToneTransp & ") AS " & tipCant.ToString & "ToneTransportate" & _
                          vbCrLf & "       , SUM(" & strTotalGrMat & ") AS " & tipCant.ToString & "GreutateMateriale_Reteta " & _
                          vbCrLf & "       , SUM(" & strTotalGrMatCls0 & ") AS " & tipCant.ToString & "GreutateMateriale_Explicitat " & _
                          vbCrLf & "       , SUM(" & strTotalGrSantier & ") AS " & tipCant.ToString & "GreutateSantier_Reteta " & _
                          vbCrLf & "       , SUM(" & strTotalGrSantierCls0 & ") AS " & tipCant.ToString & "GreutateSantier_Explicitat " & _
                          vbCrLf & "       , SUM(" & strTotalManopera & ") AS " & tipCant.ToString & "OreManopera_Reteta " & _
                          vbCrLf & "       , SUM(" & strTotalOreManCls0 & ") AS " & tipCant.ToString & "OreManopera_Explicitat " & _
                          vbCrLf & "       , SUM(" & strTotalOre & ") AS " & tipCant.ToString & "Oreutilaj_Reteta " & _
                          vbCrLf & "       , SUM(" & strTotalOreCls0 & ") AS " & tipCant.ToString & "Oreutilaj_Explicitat " & _
                          vbCrLf & "       , SUM(" & strPretTotMat & ") AS " & tipCant.ToString & "PretMateriale_Reteta " & _
                          vbCrLf & "       , SUM(" & strPretTotMatCls0 & ") AS " & tipCant.ToString & "PretMateriale_Explicitat " & _
                          vbCrLf & "       , SUM(" & strPretTotMan & ") AS " & tipCant.ToString & "PretManopera_Reteta " & _
                          vbCrLf & "       , SUM(" & strPretTotManCls0 & ") AS " & tipCant.ToString & "PretManopera_Explicitat " & _
                          vbCrLf & "       , SUM(" & strPretUtil & ") AS " & tipCant.ToString & "PretUtilaj_Reteta " & _
                          vbCrLf & "       , SUM(" & strPretUtilCls0 & ") AS " & tipCant.ToString & "PretUtilaj_Explicitat " & _
                          vbCrLf & "       , SUM(" & strPretUtilElectr & ") AS " & tipCant.ToString & "PretUtilajElectric_Reteta " & _
                          vbCrLf & "       , SUM(" & strPretUtilElectrCls0 & ") AS " & tipCant.ToString & "PretUtilajElectric_Explicitat " & _
                          vbCrLf & "       , SUM(" & strPretUtilTerm & ") AS " & tipCant.ToString & "PretUtilajTermic_Reteta " & _
                          vbCrLf & "       , SUM(" & strPretUtilTermCls0 & ") AS " & tipCant.ToString & "PretUtilajTermic_Explicitat " & _
                          vbCrLf & "       , SUM(" & strPretTotTransp & ") AS " & tipCant.ToString & "PretTransport_Reteta " & _
                          vbCrLf & "       , SUM(" & strPretTransp & ") AS " & tipCant.ToString & "PretTransport_Explicitat " & _
                          vbCrLf & "       , SUM(" & strPretTotTranspResurse & ") AS " & tipCant.ToString & "PretTransportResursa_Reteta " & _
                          vbCrLf & "       , SUM(" & strPretTranspCls0 & ") AS " & tipCant.ToString & "PretTransportResursa_Explicitat " & _
                          vbCrLf & "       , SUM(" & strPretTotTranspFraht & ") AS " & tipCant.ToString & "PretTransportFraht_Reteta " & _
                          vbCrLf & "       , SUM(" & strPretTotTranspFrahtCls0 & ") AS " & tipCant.ToString & "PretTransportFraht_Explicitat " & _
                          vbCrLf & "       , SUM(" & strPretTotTranspSantier & ") AS " & tipCant.ToString & "PretTransportSantier_Reteta " & _
                          vbCrLf & "       , SUM(" & strPretTotTranspSantierCls0 & ") AS " & tipCant.ToString & "PretTransportSantier_Explicitat "
            Next
            ' GrupResursaParintiDecont maps each group at level j to its codParinte. Children at
            ' the same position, estimate and settlement are summed into one row per parent.
            strSQL &= vbCrLf & "   INTO " & denTempTable & _
                    vbCrLf & "   FROM GrupResursaDecont AS GR INNER JOIN" & _
                    vbCrLf & "       GrupResursaParintiDecont AS GRP" & _
                    vbCrLf & "        ON GR.PozitieInDeviz = GRP.PozitieInDeviz " & _
                    vbCrLf & "       AND GR.codGrupResursa = GRP.codGrupResursa " & _
                    vbCrLf & "       AND GR.codDeviz       = GRP.codDeviz       " & _
                    vbCrLf & "       AND GR.codDecont      = GRP.codDecont      " & _
                    vbCrLf & "   WHERE GR.Nivel=" & j & " AND GR.codDecont IN(" & coduriDecont & ")" & _
                    vbCrLf & "   GROUP BY GR.codDecont, GR.codDeviz, GR.PozitieInDeviz, GRP.codParinte"
            ' Example: two level-3 children of one parent have material totals 1000
            ' (ProcentMaterialMarunt 3) and 500 (percentage 0). They form one scratch row keyed by
            ' the parent, with PretMateriale_Reteta 1030 + 500 = 1530 and PretMateriale_Explicitat
            ' 0.
            sTmp = utilDB.executeNonQuery(strSQL, cmm)

            strSQL = "   UPDATE GR" & vbCrLf & "   SET   GR.P_r_o_t_o_t_i_p = 0"
            For Each tipCant As tipCantitateCalculDecont In lstTipuriCantitati
                ' The child totals are added to the parent's current values. These columns were
                ' reset earlier in this method, except TotalDistantaParcursa and
                ' TotalToneTransportate, which this method does not reset.
                strSQL &= vbCrLf & "       , GR." & tipCant.ToString & "TotalDistantaParcursa                     = GR." & tipCant.ToString & "TotalDistantaParcursa                     + PU." & tipCant.ToString & "DistantaParcursa                     " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "TotalToneTransportate                     = GR." & tipCant.ToString & "TotalToneTransportate                     + PU." & tipCant.ToString & "ToneTransportate                     " & _
                          vbCrLf & "       " & _
                vbCrLf & "       , GR." & tipCant.ToString & "PretTotalMateriale                        = GR." & tipCant.ToString & "PretTotalMateriale                        + PU." & tipCant.ToString & "PretMateriale_Reteta                 + PU." & tipCant.ToString & "PretMateriale_Explicitat " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalMateriale_Reteta                 = GR." & tipCant.ToString & "PretTotalMateriale_Reteta                 + PU." & tipCant.ToString & "PretMateriale_Reteta                 " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalMateriale_Explicitat             = GR." & tipCant.ToString & "PretTotalMateriale_Explicitat             + PU." & tipCant.ToString & "PretMateriale_Explicitat             " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "TotalGreutateMateriale                    = GR." & tipCant.ToString & "TotalGreutateMateriale                    + PU." & tipCant.ToString & "GreutateMateriale_Reteta             + PU." & tipCant.ToString & "GreutateMateriale_Explicitat " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "TotalGreutateMateriale_Reteta             = GR." & tipCant.ToString & "TotalGreutateMateriale_Reteta             + PU." & tipCant.ToString & "GreutateMateriale_Reteta             " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "TotalGreutateMateriale_Explicitat         = GR." & tipCant.ToString & "TotalGreutateMateriale_Explicitat         + PU." & tipCant.ToString & "GreutateMateriale_Explicitat         " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "TotalGreutateSantier                      = GR." & tipCant.ToString & "TotalGreutateSantier                      + PU." & tipCant.ToString & "GreutateSantier_Reteta               + PU." & tipCant.ToString & "GreutateSantier_Explicitat " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "TotalGreutateSantier_Reteta               = GR." & tipCant.ToString & "TotalGreutateSantier_Reteta               + PU." & tipCant.ToString & "GreutateSantier_Reteta               " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "TotalGreutateSantier_Explicitat           = GR." & tipCant.ToString & "TotalGreutateSantier_Explicitat           + PU." & tipCant.ToString & "GreutateSantier_Explicitat           " & _
                          vbCrLf & "       " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalManopera                         = GR." & tipCant.ToString & "PretTotalManopera                         + PU." & tipCant.ToString & "PretManopera_Reteta                  + PU." & tipCant.ToString & "PretManopera_Explicitat " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalManopera_Reteta                  = GR." & tipCant.ToString & "PretTotalManopera_Reteta                  + PU." & tipCant.ToString & "PretManopera_Reteta                  " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalManopera_Explicitat              = GR." & tipCant.ToString & "PretTotalManopera_Explicitat              + PU." & tipCant.ToString & "PretManopera_Explicitat              " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "TotalOreManopera                          = GR." & tipCant.ToString & "TotalOreManopera                          + PU." & tipCant.ToString & "OreManopera_Reteta                   + PU." & tipCant.ToString & "OreManopera_Explicitat " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "TotalOreManopera_Reteta                   = GR." & tipCant.ToString & "TotalOreManopera_Reteta                   + PU." & tipCant.ToString & "OreManopera_Reteta                   " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "TotalOreManopera_Explicitat               = GR." & tipCant.ToString & "TotalOreManopera_Explicitat               + PU." & tipCant.ToString & "OreManopera_Explicitat               " & _
                          vbCrLf & "       " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilaj                           = GR." & tipCant.ToString & "PretTotalUtilaj                           + PU." & tipCant.ToString & "PretUtilaj_Reteta                    + PU." & tipCant.ToString & "PretUtilaj_Explicitat " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilaj_Reteta                    = GR." & tipCant.ToString & "PretTotalUtilaj_Reteta                    + PU." & tipCant.ToString & "PretUtilaj_Reteta                    " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilaj_Explicitat                = GR." & tipCant.ToString & "PretTotalUtilaj_Explicitat                + PU." & tipCant.ToString & "PretUtilaj_Explicitat                " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilajElectric                   = GR." & tipCant.ToString & "PretTotalUtilajElectric                   + PU." & tipCant.ToString & "PretUtilajElectric_Reteta            + PU." & tipCant.ToString & "PretUtilajElectric_Explicitat " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilajElectric_Reteta            = GR." & tipCant.ToString & "PretTotalUtilajElectric_Reteta            + PU." & tipCant.ToString & "PretUtilajElectric_Reteta            " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilajElectric_Explicitat        = GR." & tipCant.ToString & "PretTotalUtilajElectric_Explicitat        + PU." & tipCant.ToString & "PretUtilajElectric_Explicitat        " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilajTermic                     = GR." & tipCant.ToString & "PretTotalUtilajTermic                     + PU." & tipCant.ToString & "PretUtilajTermic_Reteta              + PU." & tipCant.ToString & "PretUtilajTermic_Explicitat " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilajTermic_Reteta              = GR." & tipCant.ToString & "PretTotalUtilajTermic_Reteta              + PU." & tipCant.ToString & "PretUtilajTermic_Reteta              " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalUtilajTermic_Explicitat          = GR." & tipCant.ToString & "PretTotalUtilajTermic_Explicitat          + PU." & tipCant.ToString & "PretUtilajTermic_Explicitat          " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "TotalOreutilaj                            = GR." & tipCant.ToString & "TotalOreutilaj                            + PU." & tipCant.ToString & "Oreutilaj_Reteta                     + PU." & tipCant.ToString & "Oreutilaj_Explicitat " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "TotalOreutilaj_Reteta                     = GR." & tipCant.ToString & "TotalOreutilaj_Reteta                     + PU." & tipCant.ToString & "Oreutilaj_Reteta                     " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "TotalOreutilaj_Explicitat                 = GR." & tipCant.ToString & "TotalOreutilaj_Explicitat                 + PU." & tipCant.ToString & "Oreutilaj_Explicitat                 " & _
                          vbCrLf & "       " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransport                        = GR." & tipCant.ToString & "PretTotalTransport                        + PU." & tipCant.ToString & "PretTransport_Reteta                 + PU." & tipCant.ToString & "PretTransport_Explicitat " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransport_Reteta                 = GR." & tipCant.ToString & "PretTotalTransport_Reteta                 + PU." & tipCant.ToString & "PretTransport_Reteta                 " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransport_Explicitat             = GR." & tipCant.ToString & "PretTotalTransport_Explicitat             + PU." & tipCant.ToString & "PretTransport_Explicitat             " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransportResursa                 = GR." & tipCant.ToString & "PretTotalTransportResursa                 + PU." & tipCant.ToString & "PretTransportResursa_Reteta          + PU." & tipCant.ToString & "PretTransportResursa_Explicitat " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransportResursa_Reteta          = GR." & tipCant.ToString & "PretTotalTransportResursa_Reteta          + PU." & tipCant.ToString & "PretTransportResursa_Reteta          " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransportResursa_Explicitat      = GR." & tipCant.ToString & "PretTotalTransportResursa_Explicitat      + PU." & tipCant.ToString & "PretTransportResursa_Explicitat      " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransportFraht                   = GR." & tipCant.ToString & "PretTotalTransportFraht                   + PU." & tipCant.ToString & "PretTransportFraht_Reteta            + PU." & tipCant.ToString & "PretTransportFraht_Explicitat   " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransportFraht_Reteta            = GR." & tipCant.ToString & "PretTotalTransportFraht_Reteta            + PU." & tipCant.ToString & "PretTransportFraht_Reteta            " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransportFraht_Explicitat        = GR." & tipCant.ToString & "PretTotalTransportFraht_Explicitat        + PU." & tipCant.ToString & "PretTransportFraht_Explicitat        " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransportSantier                 = GR." & tipCant.ToString & "PretTotalTransportSantier                 + PU." & tipCant.ToString & "PretTransportSantier_Reteta          + PU." & tipCant.ToString & "PretTransportSantier_Explicitat " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransportSantier_Reteta          = GR." & tipCant.ToString & "PretTotalTransportSantier_Reteta          + PU." & tipCant.ToString & "PretTransportSantier_Reteta          " & _
                          vbCrLf & "       , GR." & tipCant.ToString & "PretTotalTransportSantier_Explicitat      = GR." & tipCant.ToString & "PretTotalTransportSantier_Explicitat      + PU." & tipCant.ToString & "PretTransportSantier_Explicitat      "
            Next
            ' The join uses the parent's code with the child's position, estimate and settlement.
            ' A parent receives nothing unless it shares those three keys with its children.
            ' Groups with no child at level j are not touched in this pass.
            strSQL &= vbCrLf & "   FROM GrupResursaDecont GR INNER JOIN  " & denTempTable & " AS PU " & _
                      vbCrLf & "        ON GR.PozitieInDeviz = PU.PozitieInDeviz " & _
                      vbCrLf & "       AND GR.codGrupResursa = PU.codGrupResursa " & _
                      vbCrLf & "       AND GR.codDeviz       = PU.codDeviz       " & _
                      vbCrLf & "       AND GR.codDecont      = PU.codDecont      "
            ' Continuing the example: a parent whose own material totals were 200 recipe and 100
            ' explicit ends with PretTotalMateriale 1830. Its split is 1730 recipe and 100
            ' explicit.
            sTmp = utilDB.executeNonQuery(strSQL, cmm)

            strSQL = "DROP TABLE " & denTempTable
            ' Dropping inside the loop frees the name for the next, shallower level.
            sTmp = utilDB.executeNonQuery(strSQL, cmm)
        Next
        '----------------------

        '_____________________________________________
        strSQL = "	UPDATE GR" & vbCrLf & _
                 "	SET   GR.P_r_o_t_o_t_i_p = 0"
        For Each tipCant As tipCantitateCalculDecont In lstTipuriCantitati
            ' The guard yields 0 when the category quantity is exactly 0, avoiding a
            ' divide-by-zero error. A NULL quantity makes the condition unknown, which falls to
            ' ELSE, so the unit value becomes NULL. Example: PretTotalMateriale 1029 with Realizat
            ' 10 gives PretUnitarMateriale 102.9.
            Dim sTmpCondPret As String = "CASE WHEN NOT(" & tipCant.ToString & ">0 OR " & tipCant.ToString & "<0) THEN 0 ELSE "

            ' The unqualified category name is GR's own quantity column for that category, so
            ' every value is a per-unit figure of that group. Example: TotalOreManopera 40 with a
            ' category quantity of 8 gives OreManopera 5. The same total with quantity 0 gives 0.
            strSQL &= vbCrLf & "       , GR." & tipCant.ToString & "DistantaParcursa                      = " & sTmpCondPret & tipCant.ToString & "TotalDistantaParcursa                / " & tipCant.ToString & " END " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "ToneTransportate                      = " & sTmpCondPret & tipCant.ToString & "TotalToneTransportate                / " & tipCant.ToString & " END " & _
                    vbCrLf & "       " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarMateriale                   = " & sTmpCondPret & tipCant.ToString & "PretTotalMateriale                   / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarMateriale_Reteta            = " & sTmpCondPret & tipCant.ToString & "PretTotalMateriale_Reteta            / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarMateriale_Explicitat        = " & sTmpCondPret & tipCant.ToString & "PretTotalMateriale_Explicitat        / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "GreutateMateriale                     = " & sTmpCondPret & tipCant.ToString & "TotalGreutateMateriale               / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "GreutateMateriale_Reteta              = " & sTmpCondPret & tipCant.ToString & "TotalGreutateMateriale_Reteta        / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "GreutateMateriale_Explicitat          = " & sTmpCondPret & tipCant.ToString & "TotalGreutateMateriale_Explicitat    / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "GreutateSantier                       = " & sTmpCondPret & tipCant.ToString & "TotalGreutateSantier                 / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "GreutateSantier_Reteta                = " & sTmpCondPret & tipCant.ToString & "TotalGreutateSantier_Reteta          / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "GreutateSantier_Explicitat            = " & sTmpCondPret & tipCant.ToString & "TotalGreutateSantier_Explicitat      / " & tipCant.ToString & " END " & _
                    vbCrLf & "       " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarManopera                    = " & sTmpCondPret & tipCant.ToString & "PretTotalManopera                    / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarManopera_Reteta             = " & sTmpCondPret & tipCant.ToString & "PretTotalManopera_Reteta             / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarManopera_Explicitat         = " & sTmpCondPret & tipCant.ToString & "PretTotalManopera_Explicitat         / " & tipCant.ToString & " END " & _
                    vbCrLf & "		, GR." & tipCant.ToString & "OreManopera                           = " & sTmpCondPret & tipCant.ToString & "TotalOreManopera                     / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "OreManopera_Reteta                    = " & sTmpCondPret & tipCant.ToString & "TotalOreManopera_Reteta              / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "OreManopera_Explicitat                = " & sTmpCondPret & tipCant.ToString & "TotalOreManopera_Explicitat          / " & tipCant.ToString & " END " & _
                    vbCrLf & "       " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarUtilaj                      = " & sTmpCondPret & tipCant.ToString & "PretTotalUtilaj                      / " & tipCant.ToString & " END " & _
                    vbCrLf & "		, GR." & tipCant.ToString & "PretUnitarUtilaj_Reteta               = " & sTmpCondPret & tipCant.ToString & "PretTotalUtilaj_Reteta               / " & tipCant.ToString & " END " & _
                    vbCrLf & "		, GR." & tipCant.ToString & "PretUnitarUtilaj_Explicitat           = " & sTmpCondPret & tipCant.ToString & "PretTotalUtilaj_Explicitat           / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarUtilajElectric              = " & sTmpCondPret & tipCant.ToString & "PretTotalUtilajElectric              / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarUtilajElectric_Reteta       = " & sTmpCondPret & tipCant.ToString & "PretTotalUtilajElectric_Reteta       / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarUtilajElectric_Explicitat   = " & sTmpCondPret & tipCant.ToString & "PretTotalUtilajElectric_Explicitat   / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarUtilajTermic                = " & sTmpCondPret & tipCant.ToString & "PretTotalUtilajTermic                / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarUtilajTermic_Reteta         = " & sTmpCondPret & tipCant.ToString & "PretTotalUtilajTermic_Reteta         / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarUtilajTermic_Explicitat     = " & sTmpCondPret & tipCant.ToString & "PretTotalUtilajTermic_Explicitat     / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "OreUtilaj                             = " & sTmpCondPret & tipCant.ToString & "TotalOreUtilaj                       / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "OreUtilaj_Reteta                      = " & sTmpCondPret & tipCant.ToString & "TotalOreUtilaj_Reteta                / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "OreUtilaj_Explicitat                  = " & sTmpCondPret & tipCant.ToString & "TotalOreUtilaj_Explicitat            / " & tipCant.ToString & " END " & _
                    vbCrLf & "       " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarTransport                   = " & sTmpCondPret & tipCant.ToString & "PretTotalTransport                   / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarTransport_Reteta            = " & sTmpCondPret & tipCant.ToString & "PretTotalTransport_Reteta            / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarTransport_Explicitat        = " & sTmpCondPret & tipCant.ToString & "PretTotalTransport_Explicitat        / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarTransportResursa            = " & sTmpCondPret & tipCant.ToString & "PretTotalTransportResursa            / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarTransportResursa_Reteta     = " & sTmpCondPret & tipCant.ToString & "PretTotalTransportResursa_Reteta     / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarTransportResursa_Explicitat = " & sTmpCondPret & tipCant.ToString & "PretTotalTransportResursa_Explicitat / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarTransportFraht              = " & sTmpCondPret & tipCant.ToString & "PretTotalTransportFraht              / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarTransportFraht_Reteta       = " & sTmpCondPret & tipCant.ToString & "PretTotalTransportFraht_Reteta       / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarTransportFraht_Explicitat   = " & sTmpCondPret & tipCant.ToString & "PretTotalTransportFraht_Explicitat   / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarTransportSantier            = " & sTmpCondPret & tipCant.ToString & "PretTotalTransportSantier            / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarTransportSantier_Reteta     = " & sTmpCondPret & tipCant.ToString & "PretTotalTransportSantier_Reteta     / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarTransportSantier_Explicitat = " & sTmpCondPret & tipCant.ToString & "PretTotalTransportSantier_Explicitat / " & tipCant.ToString & " END "
        Next
        ' Unit values are derived only for groups listed in Link_Decont_GrupResursaDecont. The
        ' next statement repeats the same SET list for groups listed in GrupResursaParintiDecont.
        ' The two SET lists must be kept identical.
        strSQL &= vbCrLf & "	FROM GrupResursaDecont GR INNER JOIN Link_Decont_GrupResursaDecont L_D_GRD" & _
                    vbCrLf & "		 ON GR.codDecont = L_D_GRD.codDecont " & _
                    vbCrLf & "		AND GR.codDeviz = L_D_GRD.codDeviz " & _
                    vbCrLf & "		AND GR.codGrupResursa = L_D_GRD.codGrupResursa " & _
                    vbCrLf & "		AND GR.PozitieInDeviz = L_D_GRD.PozitieInDeviz" & _
                    vbCrLf & "	WHERE GR.codDecont IN(" & coduriDecont & ")"
        ' A group present both here and in GrupResursaParintiDecont is written twice. Both
        ' statements read totals that do not change between them, so it receives the same values
        ' both times.
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        strSQL = "	UPDATE GR" & vbCrLf & _
                 "	SET    GR.P_r_o_t_o_t_i_p = 0"
        For Each tipCant As tipCantitateCalculDecont In lstTipuriCantitati
            ' The guard is the same as in the statement above, so a zero or NULL quantity gives
            ' the same result for both kinds of group.
            Dim sTmpCondPret As String = "CASE WHEN NOT(" & tipCant.ToString & ">0 OR " & tipCant.ToString & "<0) THEN 0 ELSE "

            strSQL &= vbCrLf & "       , GR." & tipCant.ToString & "DistantaParcursa                      = " & sTmpCondPret & tipCant.ToString & "TotalDistantaParcursa                / " & tipCant.ToString & " END " & _
                      vbCrLf & "       , GR." & tipCant.ToString & "ToneTransportate                      = " & sTmpCondPret & tipCant.ToString & "TotalToneTransportate                / " & tipCant.ToString & " END " & _
                    vbCrLf & "       " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarMateriale                   = " & sTmpCondPret & tipCant.ToString & "PretTotalMateriale                   / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarMateriale_Reteta            = " & sTmpCondPret & tipCant.ToString & "PretTotalMateriale_Reteta            / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarMateriale_Explicitat        = " & sTmpCondPret & tipCant.ToString & "PretTotalMateriale_Explicitat        / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "GreutateMateriale                     = " & sTmpCondPret & tipCant.ToString & "TotalGreutateMateriale               / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "GreutateMateriale_Reteta              = " & sTmpCondPret & tipCant.ToString & "TotalGreutateMateriale_Reteta        / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "GreutateMateriale_Explicitat          = " & sTmpCondPret & tipCant.ToString & "TotalGreutateMateriale_Explicitat    / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "GreutateSantier                       = " & sTmpCondPret & tipCant.ToString & "TotalGreutateSantier                 / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "GreutateSantier_Reteta                = " & sTmpCondPret & tipCant.ToString & "TotalGreutateSantier_Reteta          / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "GreutateSantier_Explicitat            = " & sTmpCondPret & tipCant.ToString & "TotalGreutateSantier_Explicitat      / " & tipCant.ToString & " END " & _
                    vbCrLf & "       " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarManopera                    = " & sTmpCondPret & tipCant.ToString & "PretTotalManopera                    / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarManopera_Reteta             = " & sTmpCondPret & tipCant.ToString & "PretTotalManopera_Reteta             / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarManopera_Explicitat         = " & sTmpCondPret & tipCant.ToString & "PretTotalManopera_Explicitat         / " & tipCant.ToString & " END " & _
                    vbCrLf & "		, GR." & tipCant.ToString & "OreManopera                           = " & sTmpCondPret & tipCant.ToString & "TotalOreManopera                     / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "OreManopera_Reteta                    = " & sTmpCondPret & tipCant.ToString & "TotalOreManopera_Reteta              / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "OreManopera_Explicitat                = " & sTmpCondPret & tipCant.ToString & "TotalOreManopera_Explicitat          / " & tipCant.ToString & " END " & _
                    vbCrLf & "       " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarUtilaj                      = " & sTmpCondPret & tipCant.ToString & "PretTotalUtilaj                      / " & tipCant.ToString & " END " & _
                    vbCrLf & "		, GR." & tipCant.ToString & "PretUnitarUtilaj_Reteta               = " & sTmpCondPret & tipCant.ToString & "PretTotalUtilaj_Reteta               / " & tipCant.ToString & " END " & _
                    vbCrLf & "		, GR." & tipCant.ToString & "PretUnitarUtilaj_Explicitat           = " & sTmpCondPret & tipCant.ToString & "PretTotalUtilaj_Explicitat           / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarUtilajElectric              = " & sTmpCondPret & tipCant.ToString & "PretTotalUtilajElectric              / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarUtilajElectric_Reteta       = " & sTmpCondPret & tipCant.ToString & "PretTotalUtilajElectric_Reteta       / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarUtilajElectric_Explicitat   = " & sTmpCondPret & tipCant.ToString & "PretTotalUtilajElectric_Explicitat   / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarUtilajTermic                = " & sTmpCondPret & tipCant.ToString & "PretTotalUtilajTermic                / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarUtilajTermic_Reteta         = " & sTmpCondPret & tipCant.ToString & "PretTotalUtilajTermic_Reteta         / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarUtilajTermic_Explicitat     = " & sTmpCondPret & tipCant.ToString & "PretTotalUtilajTermic_Explicitat     / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "OreUtilaj                             = " & sTmpCondPret & tipCant.ToString & "TotalOreUtilaj                       / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "OreUtilaj_Reteta                      = " & sTmpCondPret & tipCant.ToString & "TotalOreUtilaj_Reteta                / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "OreUtilaj_Explicitat                  = " & sTmpCondPret & tipCant.ToString & "TotalOreUtilaj_Explicitat            / " & tipCant.ToString & " END " & _
                    vbCrLf & "       " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarTransport                   = " & sTmpCondPret & tipCant.ToString & "PretTotalTransport                   / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarTransport_Reteta            = " & sTmpCondPret & tipCant.ToString & "PretTotalTransport_Reteta            / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarTransport_Explicitat        = " & sTmpCondPret & tipCant.ToString & "PretTotalTransport_Explicitat        / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarTransportResursa            = " & sTmpCondPret & tipCant.ToString & "PretTotalTransportResursa            / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarTransportResursa_Reteta     = " & sTmpCondPret & tipCant.ToString & "PretTotalTransportResursa_Reteta     / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarTransportResursa_Explicitat = " & sTmpCondPret & tipCant.ToString & "PretTotalTransportResursa_Explicitat / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarTransportFraht              = " & sTmpCondPret & tipCant.ToString & "PretTotalTransportFraht              / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarTransportFraht_Reteta       = " & sTmpCondPret & tipCant.ToString & "PretTotalTransportFraht_Reteta       / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarTransportFraht_Explicitat   = " & sTmpCondPret & tipCant.ToString & "PretTotalTransportFraht_Explicitat   / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarTransportSantier            = " & sTmpCondPret & tipCant.ToString & "PretTotalTransportSantier            / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarTransportSantier_Reteta     = " & sTmpCondPret & tipCant.ToString & "PretTotalTransportSantier_Reteta     / " & tipCant.ToString & " END " & _
                    vbCrLf & "       , GR." & tipCant.ToString & "PretUnitarTransportSantier_Explicitat = " & sTmpCondPret & tipCant.ToString & "PretTotalTransportSantier_Explicitat / " & tipCant.ToString & " END "
        Next
        ' Same unit-value derivation as above, applied to groups that appear in
        ' GrupResursaParintiDecont.
        strSQL &= vbCrLf & "	FROM GrupResursaDecont GR INNER JOIN GrupResursaParintiDecont L_D_GRD" & _
                    vbCrLf & "		 ON GR.codDecont = L_D_GRD.codDecont " & _
                    vbCrLf & "		AND GR.codDeviz = L_D_GRD.codDeviz " & _
                    vbCrLf & "		AND GR.codGrupResursa = L_D_GRD.codGrupResursa " & _
                    vbCrLf & "		AND GR.PozitieInDeviz = L_D_GRD.PozitieInDeviz" & _
                    vbCrLf & "	WHERE GR.codDecont IN(" & coduriDecont & ")"
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        '_____________________________________________
        'DECONT
        strSQL = "   SELECT L_D_GR.codDecont, L_D_GR.codDeviz"
        ' For a parent group linked here, PretTotalMateriale already contains its children raised
        ' by their own percentages. The parent's own percentage is then applied on top. With the
        ' roll-up example's 1830 and a parent percentage of 2, CheltDirMaterial receives 1866.6.
        For Each tipCant As tipCantitateCalculDecont In lstTipuriCantitati
            ' Only groups linked in Link_Decont_GrupResursaDecont are summed per settlement and
            ' estimate. Material is raised by that group's ProcentMaterialMarunt. Example: 2000
            ' with 5 gives CheltDirMaterial 2100.
            strSQL &= vbCrLf & "       , Sum(GR." & tipCant.ToString & "PretTotalMateriale        *(1+ISNULL(GR.ProcentMaterialMarunt,0)/100)) AS " & tipCant.ToString & "CheltDirMaterial        " & _
                      vbCrLf & "       , Sum(GR." & tipCant.ToString & "PretTotalManopera                                                    ) AS " & tipCant.ToString & "CheltDirManopera        " & _
                      vbCrLf & "       , Sum(GR." & tipCant.ToString & "PretTotalUtilaj                                                      ) AS " & tipCant.ToString & "CheltDirUtilaj          " & _
                      vbCrLf & "       , Sum(GR." & tipCant.ToString & "PretTotalUtilajElectric                                              ) AS " & tipCant.ToString & "CheltDirUtilajElectric  " & _
                      vbCrLf & "       , Sum(GR." & tipCant.ToString & "PretTotalUtilajTermic                                                ) AS " & tipCant.ToString & "CheltDirUtilajTermic    " & _
                      vbCrLf & "       , Sum(GR." & tipCant.ToString & "PretTotalTransport                                                   ) AS " & tipCant.ToString & "CheltDirTransport       " & _
                      vbCrLf & "       , Sum(GR." & tipCant.ToString & "PretTotalTransportResursa                                            ) AS " & tipCant.ToString & "CheltDirTransportResursa" & _
                      vbCrLf & "       , Sum(GR." & tipCant.ToString & "PretTotalTransportFraht                                              ) AS " & tipCant.ToString & "CheltDirTransportFraht  " & _
                      vbCrLf & "       , Sum(GR." & tipCant.ToString & "PretTotalTransportSantier                                            ) AS " & tipCant.ToString & "CheltDirTransportArticol" & _
                      vbCrLf & "       , Sum(GR." & tipCant.ToString & "TotalGreutateMateriale                                               ) AS " & tipCant.ToString & "GreutateMateriale       " & _
                      vbCrLf & "       , Sum(GR." & tipCant.ToString & "TotalGreutateSantier                                                 ) AS " & tipCant.ToString & "GreutateSantier         " & _
                      vbCrLf & "       , Sum(GR." & tipCant.ToString & "TotalOreManopera                                                     ) AS " & tipCant.ToString & "OreManopera             "
        Next
        ' This builds one row per settlement–estimate pair that has linked groups: 2 key columns
        ' plus 12 × 7 = 84 value columns.
        strSQL &= vbCrLf & "   INTO " & denTempTable & _
                vbCrLf & "   FROM GrupResursaDecont AS GR INNER JOIN Link_Decont_GrupResursaDecont AS L_D_GR" & _
                vbCrLf & "        ON GR.codGrupResursa = L_D_GR.codGrupResursa " & _
                vbCrLf & "       AND GR.PozitieInDeviz = L_D_GR.PozitieInDeviz " & _
                vbCrLf & "       AND GR.codDeviz       = L_D_GR.codDeviz       " & _
                vbCrLf & "       AND GR.codDecont      = L_D_GR.codDecont      " & _
                vbCrLf & "   WHERE L_D_GR.codDecont IN(" & coduriDecont & ")" & _
                vbCrLf & "   GROUP BY L_D_GR.codDecont, L_D_GR.codDeviz"
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        ' When resetareTotaluriDeviz is False, the totals are not cleared, and the update below
        ' adds this run's sums on top of whatever the settlement rows already hold.
        If resetareTotaluriDeviz = True Then
            ' Besides the twelve totals, this reset also clears the beneficiary columns and the
            ' plain category column, and stamps DataCalcul. It covers every settlement–estimate
            ' row of these settlements, including those without linked groups.
            strSQL = "   UPDATE D" & vbCrLf & "   SET DataCalcul = GETDATE()"
            For Each tipCant As tipCantitateCalculDecont In lstTipuriCantitati
                strSQL &= vbCrLf & "       , D." & tipCant.ToString & "CheltDirMaterial           = 0 " & _
                          vbCrLf & "       , D." & tipCant.ToString & "CheltDirManopera           = 0 " & _
                          vbCrLf & "       , D." & tipCant.ToString & "CheltDirUtilaj             = 0 " & _
                          vbCrLf & "       , D." & tipCant.ToString & "CheltDirUtilajElectric     = 0 " & _
                          vbCrLf & "       , D." & tipCant.ToString & "CheltDirUtilajTermic       = 0 " & _
                          vbCrLf & "       , D." & tipCant.ToString & "CheltDirTransport          = 0 " & _
                          vbCrLf & "       , D." & tipCant.ToString & "CheltDirTransportResursa   = 0 " & _
                          vbCrLf & "       , D." & tipCant.ToString & "CheltDirTransportFraht     = 0 " & _
                          vbCrLf & "       , D." & tipCant.ToString & "CheltDirTransportArticol   = 0 " & _
                          vbCrLf & "       , D." & tipCant.ToString & "GreutateMateriale          = 0 " & _
                          vbCrLf & "       , D." & tipCant.ToString & "GreutateSantier            = 0 " & _
                          vbCrLf & "       , D." & tipCant.ToString & "OreManopera                = 0 " & _
                          vbCrLf & "       , D." & tipCant.ToString & "GreutateMaterialBeneficiar = 0 " & _
                          vbCrLf & "       , D." & tipCant.ToString & "ValoareMaterialBeneficiar  = 0 " & _
                          vbCrLf & "       , D." & tipCant.ToString & " = 0  "
            Next
            strSQL &= vbCrLf & "   FROM Link_Decont_Deviz D " & _
                      vbCrLf & "   WHERE D.codDecont IN(" & coduriDecont & ")"
            sTmp = utilDB.executeNonQuery(strSQL, cmm)
        End If

        ' Only rows that match the scratch table are updated. A pair with no linked groups
        ' therefore keeps its prior totals and DataCalcul unless the reset above ran. Example
        ' without the reset: a stored CheltDirManopera of 400 plus this run's 150 gives 550.
        strSQL = "   UPDATE D" & vbCrLf & _
                 "   SET   DataCalcul = GETDATE()"

        For Each tipCant As tipCantitateCalculDecont In lstTipuriCantitati
            ' Each total is the stored value plus this run's sum, with NULL read as 0. The plain
            ' category column D.<category> receives material + labour + machinery + transport. The
            ' electric, thermal, resource, freight and site figures are not added again, because
            ' they are already contained in the machinery and transport totals.
            strSQL &= vbCrLf & "       , D." & tipCant.ToString & "CheltDirMaterial         = ISNULL(D." & tipCant.ToString & "CheltDirMaterial        ,0) + ISNULL(PretGrupResurse." & tipCant.ToString & "CheltDirMaterial        ,0)" & _
                      vbCrLf & "       , D." & tipCant.ToString & "CheltDirManopera         = ISNULL(D." & tipCant.ToString & "CheltDirManopera        ,0) + ISNULL(PretGrupResurse." & tipCant.ToString & "CheltDirManopera        ,0)" & _
                      vbCrLf & "       , D." & tipCant.ToString & "CheltDirUtilaj           = ISNULL(D." & tipCant.ToString & "CheltDirUtilaj          ,0) + ISNULL(PretGrupResurse." & tipCant.ToString & "CheltDirUtilaj          ,0)" & _
                      vbCrLf & "       , D." & tipCant.ToString & "CheltDirUtilajElectric   = ISNULL(D." & tipCant.ToString & "CheltDirUtilajElectric  ,0) + ISNULL(PretGrupResurse." & tipCant.ToString & "CheltDirUtilajElectric  ,0)" & _
                      vbCrLf & "       , D." & tipCant.ToString & "CheltDirUtilajTermic     = ISNULL(D." & tipCant.ToString & "CheltDirUtilajTermic    ,0) + ISNULL(PretGrupResurse." & tipCant.ToString & "CheltDirUtilajTermic    ,0)" & _
                      vbCrLf & "       , D." & tipCant.ToString & "CheltDirTransport        = ISNULL(D." & tipCant.ToString & "CheltDirTransport       ,0) + ISNULL(PretGrupResurse." & tipCant.ToString & "CheltDirTransport       ,0)" & _
                      vbCrLf & "       , D." & tipCant.ToString & "CheltDirTransportResursa = ISNULL(D." & tipCant.ToString & "CheltDirTransportResursa,0) + ISNULL(PretGrupResurse." & tipCant.ToString & "CheltDirTransportResursa,0)" & _
                      vbCrLf & "       , D." & tipCant.ToString & "CheltDirTransportFraht   = ISNULL(D." & tipCant.ToString & "CheltDirTransportFraht  ,0) + ISNULL(PretGrupResurse." & tipCant.ToString & "CheltDirTransportFraht  ,0)" & _
                      vbCrLf & "       , D." & tipCant.ToString & "CheltDirTransportArticol = ISNULL(D." & tipCant.ToString & "CheltDirTransportArticol,0) + ISNULL(PretGrupResurse." & tipCant.ToString & "CheltDirTransportArticol,0)" & _
                      vbCrLf & "       , D." & tipCant.ToString & "GreutateMateriale        = ISNULL(D." & tipCant.ToString & "GreutateMateriale       ,0) + ISNULL(PretGrupResurse." & tipCant.ToString & "GreutateMateriale       ,0)" & _
                      vbCrLf & "       , D." & tipCant.ToString & "GreutateSantier          = ISNULL(D." & tipCant.ToString & "GreutateSantier         ,0) + ISNULL(PretGrupResurse." & tipCant.ToString & "GreutateSantier         ,0)" & _
                      vbCrLf & "       , D." & tipCant.ToString & "OreManopera              = ISNULL(D." & tipCant.ToString & "OreManopera             ,0) + ISNULL(PretGrupResurse." & tipCant.ToString & "OreManopera             ,0)" & _
                      vbCrLf & "       , D." & tipCant.ToString & "                         = ISNULL(D." & tipCant.ToString & "                        ,0) + ISNULL(PretGrupResurse." & tipCant.ToString & "CheltDirMaterial        ,0)" & _
                      vbCrLf & "                                                                                                                                                                             + ISNULL(PretGrupResurse." & tipCant.ToString & "CheltDirManopera        ,0)" & _
                      vbCrLf & "                                                                                                                                                                             + ISNULL(PretGrupResurse." & tipCant.ToString & "CheltDirUtilaj          ,0)" & _
                      vbCrLf & "                                                                                                                                                                             + ISNULL(PretGrupResurse." & tipCant.ToString & "CheltDirTransport       ,0)"
        Next
        strSQL &= vbCrLf & "   FROM Link_Decont_Deviz D INNER JOIN " & denTempTable & " AS PretGrupResurse" & _
                  vbCrLf & "        ON D.codDeviz  = PretGrupResurse.codDeviz  " & _
                  vbCrLf & "       AND D.codDecont = PretGrupResurse.codDecont "
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        strSQL = "DROP TABLE " & denTempTable
        ' Dropping here frees the scratch name for the beneficiary-material step.
        sTmp = utilDB.executeNonQuery(strSQL, cmm)
        '*******************************************************************
        'END CALCUL VALORI DECONTATE
        '*******************************************************************

        '*******************************************************************
        'CALCUL VALOARE MATERIAL BENEFICIAR ---  *** REALIZAT *** 
        '*******************************************************************
        Dim tipTot As tipCantitateCalculDecont = tipCantitateCalculDecont.Realizat

        ' This reset runs on every call, whatever resetareTotaluriDeviz says, so the beneficiary
        ' columns are rebuilt from scratch. Only the Realizat columns receive a value below; the
        ' other six categories stay at 0.
        strSQL = "   UPDATE D" & vbCrLf & _
                 "   SET   DataCalcul = GETDATE()"
        For Each tipCant As tipCantitateCalculDecont In lstTipuriCantitati
            strSQL &= vbCrLf & "       , D." & tipCant.ToString & "ValoareMaterialBeneficiar       = 0 " & _
                      vbCrLf & "       , D." & tipCant.ToString & "GreutateMaterialBeneficiar      = 0 "
        Next
        strSQL &= vbCrLf & "   FROM Link_Decont_Deviz D " & _
                  vbCrLf & "   WHERE D.codDecont IN(" & coduriDecont & ")"
        sTmp = utilDB.executeNonQuery(strSQL, cmm)
        '_____________________________________________
        'MATERIAL BENEFICIAR = REALIZAT
        Dim strTmp1 As String = _
                     "                     CASE WHEN ISNULL(R.RealizatAnteriorTotal,0)+ISNULL(R.RenuntatAnteriorTotal,0)>ISNULL(R.CantitateBeneficiar,0) " & _
                     vbCrLf & "                     THEN 0 " & _
                     vbCrLf & "                     ELSE " & _
                     vbCrLf & "                         CASE WHEN (ISNULL(R.RealizatAnteriorTotal,0)+ISNULL(R.RenuntatAnteriorTotal,0))<ISNULL(R.CantitateBeneficiar,0) AND (ISNULL(R.RealizatAnteriorTotal,0)+ISNULL(R.RenuntatAnteriorTotal,0))+ISNULL(R.RealizatTotal,0)<ISNULL(R.CantitateBeneficiar,0) " & _
                     vbCrLf & "                         THEN ISNULL(R.RealizatTotal,0) " & _
                     vbCrLf & "                         ELSE ISNULL(R.CantitateBeneficiar,0)-(ISNULL(R.RealizatAnteriorTotal,0)+ISNULL(R.RenuntatAnteriorTotal,0)) " & _
                     vbCrLf & "                         END " & _
                     vbCrLf & "                     END "
        ' The inner query first sums each resource's quantities over all its group links. The cap
        ' above therefore applies to the resource's total quantity, not to each group separately.
        strSQL = "   SELECT R.codDecont, R.codDeviz, " & vbCrLf & _
                 "       Sum(" & strTmp1 & "*ISNULL(R.DecontarePret,0)) AS ValoareMaterialBeneficiar, " & vbCrLf & _
                 "       Sum(" & strTmp1 & "*ISNULL(R.Greutate     ,0)) AS GreutateMaterialBeneficiar ," & vbCrLf & _
                 "		SUM(ISNULL(R.RealizatTotal,0)*ISNULL(R.DecontarePret,0)) AS RealizatTotal, " & vbCrLf & _
                 "		SUM(ISNULL(R.RealizatTotal,0)*ISNULL(R.Greutate,0)) AS GreutateTotal" & vbCrLf & _
                 "   INTO " & denTempTable & vbCrLf & _
                 "   FROM " & vbCrLf & _
                 "	(" & vbCrLf & _
                 "		SELECT     L_GRD_RD.codDecont, L_GRD_RD.codDeviz, L_GRD_RD.codResursa, SUM(RealizatAnterior) AS RealizatAnteriorTotal, SUM(RenuntatAnterior) AS RenuntatAnteriorTotal, SUM(L_GRD_RD." & tipTot.ToString & ") AS RealizatTotal, ResursaDecont.CantitateBeneficiar, " & vbCrLf & _
                 "							  ResursaDecont.DecontarePret, ResursaDecont.Greutate" & vbCrLf & _
                 "		FROM         Link_GrupResursaDecont_ResursaDecont AS L_GRD_RD INNER JOIN" & vbCrLf & _
                 "							  ResursaDecont ON L_GRD_RD.codDeviz = ResursaDecont.codDeviz AND L_GRD_RD.codDecont = ResursaDecont.codDecont AND " & vbCrLf & _
                 "							  L_GRD_RD.codResursa = ResursaDecont.codResursa" & vbCrLf & _
                 "		WHERE     L_GRD_RD.codDecont IN(" & coduriDecont & ") AND (ResursaDecont.Tip = 1)" & vbCrLf & _
                 "		GROUP BY L_GRD_RD.codDeviz, L_GRD_RD.codResursa, L_GRD_RD.codDecont, ResursaDecont.CantitateBeneficiar, ResursaDecont.DecontarePret, ResursaDecont.Greutate" & vbCrLf & _
                 "		) AS R" & vbCrLf & _
                 "   WHERE R.codDecont IN(" & coduriDecont & ")" & vbCrLf & _
                 "   GROUP BY R.codDecont, R.codDeviz"
        ' strTmp1 counts each resource's realised quantity only up to what CantitateBeneficiar
        ' still allows after earlier realised and abandoned quantities. Example with
        ' CantitateBeneficiar 100: earlier 70 and current 20 count 20, earlier 70 and current 50
        ' count 30, earlier 110 counts 0, and earlier exactly 100 counts 0. The counted quantity
        ' times DecontarePret gives the value, and times Greutate gives the weight.
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        ' The Realizat beneficiary value and weight are added to what the settlement row already
        ' holds for that category.
        strSQL = "   UPDATE D" & vbCrLf & _
                 "   SET   D." & tipTot.ToString & "ValoareMaterialBeneficiar       = D." & tipTot.ToString & "ValoareMaterialBeneficiar       + ISNULL(PretGrupResurse.ValoareMaterialBeneficiar       ,0) " & vbCrLf & _
                 "       , D." & tipTot.ToString & "GreutateMaterialBeneficiar      = D." & tipTot.ToString & "GreutateMaterialBeneficiar      + ISNULL(PretGrupResurse.GreutateMaterialBeneficiar      ,0) " & vbCrLf & _
                 "   FROM Link_Decont_Deviz D INNER JOIN " & denTempTable & " AS PretGrupResurse" & _
                  vbCrLf & "        ON D.codDeviz  = PretGrupResurse.codDeviz         AND D.codDecont = PretGrupResurse.codDecont " & vbCrLf & _
                 "   WHERE D.codDecont IN(" & coduriDecont & ")"
        ' The reset above zeroed these columns, so after this update they equal this run's capped
        ' sums. Settlement–estimate pairs with no Tip = 1 link rows are not matched and stay 0.
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        strSQL = "DROP TABLE " & denTempTable
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        ' For each category, in order: the surcharged value is written, the per-level index totals
        ' are rebuilt, the cost expressions pass through ModificaExpresiiIncludeRecapitulatie, and
        ' the value is written again for settlements with a RecapitulatieDecont row. Only Realizat
        ' receives beneficiary values, so valMB is non-zero only for that category.
        For Each tipCant As tipCantitateCalculDecont In lstTipuriCantitati
            ' Beneficiary material is subtracted from the material cost only when the estimate's
            ' TipMaterialBeneficiar is 0. For any other type it counts as 0.
            Dim valMB As String = "CASE WHEN D.TipMaterialBeneficiar=" & 0L & _
                                                "   THEN ISNULL(D." & tipCant.ToString & _
                                                "ValoareMaterialBeneficiar,0)    ELSE 0 END"
            ' Example: material 1000, beneficiary material 200 and SporMat 10 give (1000 - 200) ×
            ' 1.1 = 880. Labour, machinery and transport below each get their own Spor surcharge
            ' the same way.
            Dim valMaterialInsp As String = " (D." & tipCant.ToString & "CheltDirMaterial-" & valMB & ") * (1+ISNULL(D.SporMat,0)/100)".Trim

            ' Trim binds to the final literal only, so each expression keeps its leading spaces,
            ' which SQL ignores. Example: labour 500 with SporMan 20 gives 600, machinery 100 with
            ' SporUti NULL gives 100, and transport 50 with SporTra 10 gives 55. Together with the
            ' 880 material example, Valoare becomes 1635.
            Dim valManoperaInsp As String = "  D." & tipCant.ToString & "CheltDirManopera                        * (1+ISNULL(D.SporMan,0)/100)".Trim
            Dim valUtilajInsp As String = "    D." & tipCant.ToString & "CheltDirUtilaj                          * (1+ISNULL(D.SporUti,0)/100)".Trim
            Dim valTransportInsp As String = " D." & tipCant.ToString & "CheltDirTransport                       * (1+ISNULL(D.SporTra,0)/100)".Trim

            ' Both the category's Valoare column and the plain category column are overwritten
            ' with the sum of the four surcharged costs. This replaces the plain sum written to
            ' the plain category column during the settlement totals above.
            strSQL = "   UPDATE D " & vbCrLf & _
                    "   SET   D." & tipCant.ToString & "Valoare=(" & valMaterialInsp & "+" & valManoperaInsp & "+" & valUtilajInsp & "+" & valTransportInsp & ")" & _
                    vbCrLf & "       , D." & tipCant.ToString & "       =(" & valMaterialInsp & "+" & valManoperaInsp & "+" & valUtilajInsp & "+" & valTransportInsp & ")" & _
                    vbCrLf & "   FROM Link_Decont_Deviz D " & _
                    vbCrLf & "   WHERE D.codDecont IN(" & coduriDecont & ")"
            ' This first value pass covers every settlement–estimate row of these settlements.
            ' Rows without a RecapitulatieDecont row therefore still get the surcharged value.
            sTmp = utilDB.executeNonQuery(strSQL, cmm)

            Dim strSet1 As String = ""
            Dim imat As Long = 0

            ' Builds the reset list for levels 0 to 5. The loop body runs six times because the
            ' condition is checked after it. Only the very first item is written without a leading
            ' comma.
            Do
                ' Each pass appends six assignments for level imat, 36 in all. imat is
                ' concatenated as its number, which gives column names such as
                ' TotalIndiciMaterial_0.
                strSet1 &= "    " & IIf(strSet1 = "", " ", ",").ToString & "         TotalIndiciMaterial_" & imat & " = 0" & vbCrLf
                strSet1 &= "    ,         TotalIndiciManopera_" & imat & " = 0" & vbCrLf
                strSet1 &= "    ,           TotalIndiciUtilaj_" & imat & " = 0" & vbCrLf
                strSet1 &= "    ,        TotalIndiciTransport_" & imat & " = 0" & vbCrLf
                strSet1 &= "    ,      TotalIndiciOreManopera_" & imat & " = 0" & vbCrLf
                strSet1 &= "    , TotalIndiciGreutateMaterial_" & imat & " = 0" & vbCrLf
                imat = imat + 1
            Loop While imat <= 5
            ' The index totals are cleared before the per-level copy, so levels whose indices were
            ' removed end at 0.
            strSQL = "   UPDATE R" & vbCrLf & "   SET  " & vbCrLf & strSet1 & _
                     "   FROM RecapitulatieDecont  R " & vbCrLf & _
                     "   WHERE R.codDecont IN(" & coduriDecont & ")"
            ' Neither this reset nor the index copy below depends on tipCant. Both repeat with the
            ' same result in each of the seven iterations, and each iteration creates and drops
            ' its own scratch table.
            sTmp = utilDB.executeNonQuery(strSQL, cmm)


            'Update RecapitulatieDecont se va face separat pe Nivel
            strSQL = "   SELECT codDecont, codDeviz, Nivel, " & vbCrLf & _
                                "       SUM(CASE WHEN         AplicatMaterial <> 0 THEN Valoare ELSE 0 END) AS         ValoareMaterial, " & vbCrLf & _
                                "       SUM(CASE WHEN         AplicatManopera <> 0 THEN Valoare ELSE 0 END) AS         ValoareManopera, " & vbCrLf & _
                                "       SUM(CASE WHEN           AplicatUtilaj <> 0 THEN Valoare ELSE 0 END) AS           ValoareUtilaj, " & vbCrLf & _
                                "       SUM(CASE WHEN        AplicatTransport <> 0 THEN Valoare ELSE 0 END) AS        ValoareTransport, " & vbCrLf & _
                                "       SUM(CASE WHEN AplicatGreutateMaterial <> 0 THEN Valoare ELSE 0 END) AS ValoareGreutateMaterial, " & vbCrLf & _
                                "       SUM(CASE WHEN      AplicatOreManopera <> 0 THEN Valoare ELSE 0 END) AS      ValoareOreManopera  " & vbCrLf & _
                                "   INTO " & denTempTable & vbCrLf & _
                                "   FROM IndiciDecont I" & vbCrLf & _
                                "   WHERE I.codDecont IN(" & coduriDecont & ")" & vbCrLf & _
                                "   GROUP BY codDecont, codDeviz, Nivel"
            ' An index's Valoare is added to every column whose Aplicat flag is non-zero, so one
            ' index can count toward several columns. Example: an index at Nivel 2 with Valoare 4,
            ' AplicatMaterial 1 and AplicatManopera 1 adds 4 to both ValoareMaterial and
            ' ValoareManopera for level 2, and 0 to the rest.
            sTmp = utilDB.executeNonQuery(strSQL, cmm)

            Dim nivel As Long = 0
            Do
                ' One update per level from 0 to 5. Indices with a Nivel outside that range are
                ' never copied. Levels with no index rows keep the 0 written by the reset above.
                strSQL = "	UPDATE R" & vbCrLf & _
                         "	SET" & vbCrLf & _
                         "		 R.TotalIndiciMaterial_" & nivel & "        =TotalIndici.ValoareMaterial" & vbCrLf & _
                         "	   , R.TotalIndiciManopera_" & nivel & "        =TotalIndici.ValoareManopera" & vbCrLf & _
                         "	   , R.TotalIndiciUtilaj_" & nivel & "          =TotalIndici.ValoareUtilaj" & vbCrLf & _
                         "	   , R.TotalIndiciTransport_" & nivel & "       =TotalIndici.ValoareTransport" & vbCrLf & _
                         "	   , R.TotalIndiciGreutateMaterial_" & nivel & "=TotalIndici.ValoareGreutateMaterial" & vbCrLf & _
                         "	   , R.TotalIndiciOreManopera_" & nivel & "     =TotalIndici.ValoareOreManopera" & vbCrLf & _
                         "	FROM RecapitulatieDecont R INNER JOIN " & denTempTable & " AS TotalIndici " & vbCrLf & _
                         "	    ON R.codDeviz = TotalIndici.codDeviz AND R.codDecont = TotalIndici.codDecont" & vbCrLf & _
                         "	WHERE TotalIndici.Nivel=" & nivel
                sTmp = utilDB.executeNonQuery(strSQL, cmm)
                ' The loop copies levels 0 through 5, one UPDATE each, all read from the same
                ' scratch table.
                nivel = nivel + 1
            Loop While nivel <= 5
            strSQL = "DROP TABLE " & denTempTable
            ' The second value pass below joins RecapitulatieDecont itself, not the scratch table,
            ' so the name can be freed here.
            sTmp = utilDB.executeNonQuery(strSQL, cmm)

            Dim valMaterialRecap As String = ""
            Dim valManoperaRecap As String = ""
            ' valMaterialRecap and valManoperaRecap start empty, and the call receives the four
            ' cost expressions, the category, the value 5 and flgP91.
            ModificaExpresiiIncludeRecapitulatie(valMaterialInsp, valManoperaInsp, valUtilajInsp, valMaterialRecap, valManoperaRecap, valTransportInsp, tipCant, 5, flgP91)

            ' The settlement values are recomputed with the cost expressions as they stand after
            ' the call above. The INNER JOIN puts RecapitulatieDecont columns in scope for those
            ' expressions. Settlements without a RecapitulatieDecont row keep the value written
            ' earlier in this pass.
            strSQL = "   UPDATE D " & vbCrLf & _
                    "   SET   D." & tipCant.ToString & "Valoare=(" & valMaterialInsp & "+" & valManoperaInsp & "+" & valUtilajInsp & "+" & valTransportInsp & ")" & _
                    vbCrLf & "       , D." & tipCant.ToString & "       =(" & valMaterialInsp & "+" & valManoperaInsp & "+" & valUtilajInsp & "+" & valTransportInsp & ")" & _
                    vbCrLf & "   FROM Link_Decont_Deviz D INNER JOIN RecapitulatieDecont R " & vbCrLf & _
                    "        ON D.codDeviz=R.codDeviz  " & vbCrLf & _
                    "       AND D.codDecont = R.codDecont " & vbCrLf & _
                    "   WHERE D.codDecont IN(" & coduriDecont & ")"
            ' This runs after all six index levels have been copied, so any RecapitulatieDecont
            ' column the expressions refer to already holds this run's values.
            sTmp = utilDB.executeNonQuery(strSQL, cmm)
        Next
        '*******************************************************************
        'END CALCUL VALOARE MATERIAL BENEFICIAR ---  *** REALIZAT *** 
        '*******************************************************************

        'Structura update
        strSQL = "	SELECT D.codStructura" & vbCrLf & _
                 "		, SUM(LDD.TotalOfertat) AS TotalOfertat" & vbCrLf & _
                 "		, SUM(LDD.RenuntatAnterior) AS RenuntatAnterior" & vbCrLf & _
                 "		, SUM(LDD.Renuntat) AS Renuntat" & vbCrLf & _
                 "		, SUM(LDD.RealizatAnterior) AS RealizatAnterior" & vbCrLf & _
                 "		, SUM(LDD.Realizat) AS Realizat" & vbCrLf & _
                 "		, SUM(LDD.Rest) AS Rest" & vbCrLf & _
                 "		, SUM(LDD.TotalAdaugat) AS TotalAdaugat" & vbCrLf & _
                 "   INTO " & denTempTable & vbCrLf & _
                 "	FROM Decont AS D INNER JOIN Link_Decont_Deviz AS LDD" & vbCrLf & _
                 "		 ON D.codDecont = LDD.codDecont" & vbCrLf & _
                 "	WHERE   LDD.codDecont IN (" & coduriDecont & ")" & vbCrLf & _
                 "	GROUP BY D.codStructura"
        ' The plain category columns of every settlement–estimate row of these settlements are
        ' summed into one row per structure node that Decont points to. Those plain columns were
        ' last written by the value passes above.
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        ' Structure totals are replaced, not added to. Structures absent from the scratch table
        ' keep their values.
        strSQL = "	UPDATE Structura" & vbCrLf & _
                 "	SET   TotalOfertat     = PretDecont.TotalOfertat" & vbCrLf & _
                 "		, RenuntatAnterior = PretDecont.RenuntatAnterior" & vbCrLf & _
                 "		, Renuntat         = PretDecont.Renuntat" & vbCrLf & _
                 "		, RealizatAnterior = PretDecont.RealizatAnterior" & vbCrLf & _
                 "		, Realizat         = PretDecont.Realizat" & vbCrLf & _
                 "		, Rest             = PretDecont.Rest" & vbCrLf & _
                 "		, TotalAdaugat     = PretDecont.TotalAdaugat" & vbCrLf & _
                 "	FROM Structura INNER JOIN " & denTempTable & " AS PretDecont" & vbCrLf & _
                 "		 ON Structura.codStructura = PretDecont.codStructura"
        sTmp = utilDB.executeNonQuery(strSQL, cmm)
        strSQL = "DROP TABLE " & denTempTable
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        ' This rolls up to subproject nodes: investment → object → estimate → settlement. A
        ' subproject under the same investment is matched when its Data falls on the same calendar
        ' day as the settlement node, ignoring the time of day. Only the settlements passed in are
        ' summed, and the result replaces the subproject's totals.
        strSQL = "	SELECT SSP.codStructura" & vbCrLf & _
                 "		, SUM(SDec.TotalOfertat) AS TotalOfertat" & vbCrLf & _
                 "		, SUM(SDec.RenuntatAnterior) AS RenuntatAnterior" & vbCrLf & _
                 "		, SUM(SDec.Renuntat) AS Renuntat" & vbCrLf & _
                 "		, SUM(SDec.RealizatAnterior) AS RealizatAnterior" & vbCrLf & _
                 "		, SUM(SDec.Realizat) AS Realizat" & vbCrLf & _
                 "		, SUM(SDec.Rest) AS Rest" & vbCrLf & _
                 "		, SUM(SDec.TotalAdaugat) AS TotalAdaugat" & vbCrLf & _
                 "   INTO " & denTempTable & vbCrLf & _
                 "	FROM Structura AS SInv " & vbCrLf & _
                 "		INNER JOIN Structura AS SOb" & vbCrLf & _
                 "			 ON SOb.codParinte = SInv.codStructura" & vbCrLf & _
                 "		INNER JOIN Structura AS SDev" & vbCrLf & _
                 "			 ON SOb.codStructura = SDev.codParinte " & vbCrLf & _
                 "		INNER JOIN Structura AS SDec" & vbCrLf & _
                 "			 ON SDev.codStructura = SDec.codParinte " & vbCrLf & _
                 "		INNER JOIN Decont AS D" & vbCrLf & _
                 "			 ON SDec.codStructura = D.codStructura " & vbCrLf & _
                 "		INNER JOIN Link_Decont_Deviz AS LDD" & vbCrLf & _
                 "			 ON D.codDecont = LDD.codDecont" & vbCrLf & _
                 "		INNER JOIN Structura AS SSP" & vbCrLf & _
                 "			 ON SInv.codStructura = SSP.codParinte " & vbCrLf & _
                 "			AND YEAR( SSP.Data) = YEAR( SDec.Data)" & vbCrLf & _
                 "			AND MONTH(SSP.Data) = MONTH(SDec.Data)" & vbCrLf & _
                 "			AND DAY(  SSP.Data) = DAY(  SDec.Data)" & vbCrLf & _
                 "	WHERE   LDD.codDecont IN (" & coduriDecont & ")" & vbCrLf & _
                 "		AND SInv.Nivel = " & enum_NivelStructuri.investitie & vbCrLf & _
                 "		AND SDev.Nivel = " & enum_NivelStructuri.DevizLucrari & vbCrLf & _
                 "		AND SDec.Nivel = " & enum_NivelStructuri.DecontDeviz & vbCrLf & _
                 "		AND  SSP.Nivel = " & enum_NivelStructuri.DecontInvestitie & vbCrLf & _
                 "	GROUP BY SSP.codStructura"
        ' The level enum values are joined with &, which in Visual Basic yields their numbers,
        ' whereas ToString gives tipCant its name. Example: settlement nodes worth 1000 and 500
        ' under one investment, dated on the same day as a subproject node, give that subproject
        ' 1500 in the matching column.
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        ' As with the settlement nodes, subproject totals are overwritten with this run's sums,
        ' and subprojects that no settlement matched keep their values.
        strSQL = "	UPDATE Structura" & vbCrLf & _
                 "	SET   TotalOfertat     = PretDecont.TotalOfertat" & vbCrLf & _
                 "		, RenuntatAnterior = PretDecont.RenuntatAnterior" & vbCrLf & _
                 "		, Renuntat         = PretDecont.Renuntat" & vbCrLf & _
                 "		, RealizatAnterior = PretDecont.RealizatAnterior" & vbCrLf & _
                 "		, Realizat         = PretDecont.Realizat" & vbCrLf & _
                 "		, Rest             = PretDecont.Rest" & vbCrLf & _
                 "		, TotalAdaugat     = PretDecont.TotalAdaugat" & vbCrLf & _
                 "	FROM Structura INNER JOIN " & denTempTable & " AS PretDecont" & vbCrLf & _
                 "		 ON Structura.codStructura = PretDecont.codStructura"
        sTmp = utilDB.executeNonQuery(strSQL, cmm)
        strSQL = "DROP TABLE " & denTempTable
        ' This is the last drop. When every statement succeeds, no scratch table of this method
        ' remains afterwards.
        sTmp = utilDB.executeNonQuery(strSQL, cmm)

        ' This runs last, once every settlement, index and structure value has been written.
        SeteazaFlagDecont_PrezentaCantitatiDecontate(cmm, coduriDecont)
    End Sub
#End Region

End Class
