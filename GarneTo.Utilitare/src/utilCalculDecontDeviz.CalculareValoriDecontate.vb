' Recomputes the settled values of the decont codes passed in as an SQL list. All the work runs in
' SQL Server, through statements built as strings and run on the caller's SqlCommand. For each of
' seven quantity types it sums resource links into resource-group rows by category, rolls group
' totals up the parent hierarchy from the deepest level first, derives unit values, totals groups
' per decont and deviz, removes beneficiary material, applies surcharges and recap indices, and
' writes totals into Structura. Each stage keeps its intermediate data in one physical table,
' created by SELECT INTO and dropped before the next stage reuses its name, so the order of the
' stages is fixed.
Imports System.Data.SqlClient

Partial Public Class utilCalculDecontDeviz

#Region "CALCUL DECONT DEVIZ"

    ''' <summary>
    ''' Functie ce calculeaza:
    '''            -Materiale: GreutateMateriale_Reteta,GreutateMateriale_Explicitat
    '''                        ,PretTotalMateriale_Reteta,PretTotalMateriale_Explicitat
    '''            -Greutate santier: GreutateSantier_Reteta,GreutateSantier_Explicitat
    '''            -Ore manopera: OreManopera_Reteta,OreManopera_Explicitat
    '''               Pret total manopera: PretTotalManopera_Reteta,PretTotalManopera_Explicitat
    '''            -Ore utilaj: OreUtilaj_Reteta,OreUtilaj_Explicitat
    '''               Pret total utilaj: PretTotalUtilaj_Reteta,PretTotalUtilaj_Explicitat
    '''            -Pret total transport: PretTotalTransport_Reteta,PretTotalTransport_Explicitat
    ''' </summary>
    ''' <history>
    '''         OCT 2009:
    '''            -Se calculeaza greutatile materialelor si progresiv pentru GR.
    '''            -Se calculeaza greutatile partiale pentru GR in functie de procentul realizat din deviz
    ''' </history>
    Private Shared Sub CalculareValoriDecontate(ByVal coduriDecont As String, _
                                                ByVal cmm As SqlCommand, _
                                                ByVal resetareTotaluriDeviz As Boolean, _
                                                ByVal tipPreturi As tipPreturiCalculDecont, _
                                                ByVal calculareRestDeRealizat As Boolean)
        '***Creez lista tipurilor de dimesiune pe care se calculeaza valorile
        Dim lstTipuriCantitati As New List(Of tipCantitateCalculDecont)
        ' The order of this list sets the order in which every per-type column is emitted in each
        ' generated statement. tip.ToString yields the enum member name, and that name is used as
        ' a column prefix throughout, so Realizat gives RealizatPretTotalMateriale,
        ' RealizatTotalOreManopera and so on. Adding a member here needs matching columns in
        ' GrupResursaDecont, Link_Decont_Deviz and Link_GrupResursaDecont_ResursaDecont, or the
        ' generated SQL fails when it runs.
        lstTipuriCantitati.Add(tipCantitateCalculDecont.TotalOfertat)
        lstTipuriCantitati.Add(tipCantitateCalculDecont.RenuntatAnterior)
        lstTipuriCantitati.Add(tipCantitateCalculDecont.RealizatAnterior)
        lstTipuriCantitati.Add(tipCantitateCalculDecont.Renuntat)
        lstTipuriCantitati.Add(tipCantitateCalculDecont.Realizat)
        lstTipuriCantitati.Add(tipCantitateCalculDecont.Rest)
        ' The call that follows this list runs before any sum is taken, and it is the only place
        ' calculareRestDeRealizat is used. Every later statement reads the per-type quantity
        ' columns as they stand after that call.
        lstTipuriCantitati.Add(tipCantitateCalculDecont.TotalAdaugat)

        '***Se stabilesc cantitatile de calculat pentru toata investitia (Cantitatile definitive pentru toate resursele)
        CalculeazaValoriDecont_TotalOfertat_TotalAdaugat_Rest(cmm, coduriDecont, calculareRestDeRealizat)

        ' tabelTemp_Valori holds the single staging-table name that every stage below creates and
        ' drops. aux only receives the return values of the statements.
        Dim tabelTemp_Valori As String, aux As Object

        '***Definesc numele tabelui temporar in care se vor
        '***insera valori din tabelul initial. Acesta se va lega tot 
        '***timpul procesului de calcul, sa se garanteze ca exista un 
        '***tabela care sa nu fie actualizata de doua ori. Default: PozitiiDevizTemp
        tabelTemp_Valori = utilEdDev.denumireTabelTempCalculDeviz
        ' Probes sys.tables for a user table of the candidate name and appends an x until none
        ' exists. If the base name and the base name plus x are both taken, the stages use the
        ' name ending in xx. The probe happens only once. A run that stops between a SELECT INTO
        ' and its DROP leaves that table behind, and the next run's probe then picks a longer name
        ' instead of failing.
        While CInt(utilDB.executeScalar("SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & tabelTemp_Valori & "'", cmm)) > 0
            tabelTemp_Valori = tabelTemp_Valori & "x"
        End While

        ' Derives, through two chained UtilInv lookups on the decont codes, a comma-separated code
        ' list. That list is used only in the IN clause of the P91 query below.
        Dim coduriInvestitie As String = _
            UtilInv.getCoduriInvestitiiDinSubstructura(UtilInv.getCoduriStructuriDecontDinDecont(coduriDecont, cmm), cmm)

        ' An empty code list is replaced by 0, so the query reads IN(0). That is valid SQL and
        ' matches nothing, whereas IN() would fail. The resulting flag is used only at the end of
        ' the per-type loop, where it is passed to ModificaExpresiiIncludeRecapitulatie.
        Dim aplicaSporDeEnergieElectrica As Boolean = _
            getBoolValue(utilDB.executeScalar("SELECT P91 FROM Structura WHERE codStructura IN(" & IIf(coduriInvestitie.Trim = "", 0, coduriInvestitie).ToString & ")", cmm))

        Dim strSQL As String

        '***Se calculeaza GR (cantitatea proportionala pt care s-a facut decontul) pentru fiecare grup de resurse
        '********************************************************************************************************
        '***I) - CALCUL MATERIALE***
        '********************************************************************************************************
        '***************************************************************************
        '***1.Calculare Greutate+Pret total materiale (Reteta/Explicitate) decont***
        '***    pentru intreg grupul de resurse (tip=1)                          ***
        '***************************************************************************
        '***Calculez rezultatul pe toate pozitiile unui grup de resurse
        strSQL = "   SELECT L_GR_R.codDecont, L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"

        ' Each pass adds six columns for one quantity type: price, material weight and site
        ' weight, each split into Reteta and Explicitat. With seven types the staging table holds
        ' the four key columns plus 42 value columns.
        For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
            Dim strPrPozRes As String = "ISNULL(L_GR_R." & tip.ToString & ", 0)*" & _
                                        get_sqlPrResConv(tip, tipPreturi) & _
                                        "*(1+ISNULL(L_GR_R.IndexMaterial, 0)/100)*" & _
                                        "ISNULL(R." & getPrefixDenumireColoanaPret(tip, tipPreturi).ToString & "Pret, 0)"
            'GreutateTotala=cantitate deviz/DevizResursa
            Dim strGtart As String = "ISNULL(R.Greutate, 0)*ISNULL(L_GR_R." & tip.ToString & ", 0)"
            ' Site weight counts a resource's weight only when ResursaTransportataSantier is 1.
            ' Greutate 50 with quantity 4 gives 200 when the flag is 1, and 0 for any other value
            ' or NULL. Step 4 later multiplies this total by the site transport unit price.
            Dim strGSantier As String = "ISNULL(R.Greutate, 0)*" & _
                                        "CASE WHEN R.ResursaTransportataSantier=1 THEN 1 ELSE 0 END*" & _
                                        "ISNULL(L_GR_R." & tip.ToString & ", 0)"

            ' Rows with Sursa 'L' go to the Explicitat columns and all others to Reteta. A NULL
            ' Sursa makes both comparisons unknown, so such a row adds 0 to both sides and so to
            ' every total. The grouping key is decont, deviz, group and position in the deviz.
            strSQL &= vbNewLine & _
                  "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa<>'L' THEN " & strPrPozRes & " ELSE 0 END), 0) AS " & tip.ToString & "PretResursa_Reteta  " & vbNewLine & _
                  "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa ='L' THEN " & strPrPozRes & " ELSE 0 END), 0) AS " & tip.ToString & "PretResursa_Explicitat " & vbNewLine & _
                  "       , SUM(CASE WHEN L_GR_R.Sursa<>'L' THEN " & strGtart & " ELSE 0 END) AS " & tip.ToString & "GreutateMateriale_Reteta " & vbNewLine & _
                  "       , SUM(CASE WHEN L_GR_R.Sursa ='L' THEN " & strGtart & " ELSE 0 END) AS " & tip.ToString & "GreutateMateriale_Explicitat" & vbNewLine & _
                  "       , SUM(CASE WHEN L_GR_R.Sursa<>'L' THEN " & strGSantier & " ELSE 0 END) AS " & tip.ToString & "GreutateSantier_Reteta " & vbNewLine & _
                  "       , SUM(CASE WHEN L_GR_R.Sursa ='L' THEN " & strGSantier & " ELSE 0 END) AS " & tip.ToString & "GreutateSantier_Explicitat"
        Next

        ' Only Tip 1 resources whose unit is not '%' are summed here. Percentage-unit rows are
        ' read separately in stage B, where their quantities become the small-material percentage
        ' applied to material price later.
        strSQL &= vbNewLine & _
                  "   INTO " & tabelTemp_Valori & vbNewLine & _
                  "   FROM Link_Decont_Deviz D INNER JOIN " & vbNewLine & _
                  "       (ResursaDecont R INNER JOIN Link_GrupResursaDecont_ResursaDecont AS L_GR_R " & vbNewLine & _
                  "            ON R.codResursa = L_GR_R.codResursa " & vbNewLine & _
                  "           AND R.codDeviz   = L_GR_R.codDeviz   " & vbNewLine & _
                  "           AND R.codDecont  = L_GR_R.codDecont  " & vbNewLine & _
                  "       ) ON D.codDeviz  = R.codDeviz  " & vbNewLine & _
                  "        AND D.codDecont = R.codDecont " & vbNewLine & _
                  "   WHERE R.Tip = 1 AND R.UM<>'%' AND D.codDecont IN(" & coduriDecont & ")" & vbNewLine & _
                  "   GROUP BY L_GR_R.codDecont, L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"
        ' Creates the staging table. SELECT INTO fails if a table with this name already exists,
        ' which is why every stage drops it before the next stage creates it again.
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '***Facem update la tabela principala a datelor
        'CalculamGTart
        strSQL = "   UPDATE GR" & vbNewLine & _
                 "   SET   GR.P_r_o_t_o_t_i_p = 0" 'instructiune de rezerva pt ca update-ul sa se faca o singura data

        ' The SET clause opens with a dummy assignment to P_r_o_t_o_t_i_p so that each column
        ' appended in the loop can start with a comma. The same pattern is used by every UPDATE
        ' below.
        For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
            strSQL &= vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalMateriale                  = 0 " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalMateriale_Reteta           = 0 " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalMateriale_Explicitat       = 0 " & vbNewLine & _
                  "       , GR." & tip.ToString & "TotalGreutateMateriale              = 0 " & vbNewLine & _
                  "       , GR." & tip.ToString & "TotalGreutateMateriale_Reteta       = 0 " & vbNewLine & _
                  "       , GR." & tip.ToString & "TotalGreutateMateriale_Explicitat   = 0 " & vbNewLine & _
                  "       , GR." & tip.ToString & "TotalGreutateSantier                = 0 " & vbNewLine & _
                  "       , GR." & tip.ToString & "TotalGreutateSantier_Reteta         = 0 " & vbNewLine & _
                  "       , GR." & tip.ToString & "TotalGreutateSantier_Explicitat     = 0 "
        Next

        ' Zeroing covers every group of the given deconts, including groups with no Tip 1
        ' resource. The join update that follows touches only groups found in the staging table,
        ' so without this reset those groups would keep totals from an earlier run.
        strSQL &= vbNewLine & _
                  "   FROM GrupResursaDecont GR" & vbNewLine & _
                  "   WHERE GR.codDecont IN(" & coduriDecont & ")"
        aux = utilDB.executeNonQuery(strSQL, cmm)

        ' Copies the staged sums onto the matching groups. Each combined column is Reteta plus
        ' Explicitat; for example, Reteta 300 and Explicitat 50 give PretTotalMateriale 350.
        strSQL = "   UPDATE GR" & vbNewLine & _
                 "   SET   GR.P_r_o_t_o_t_i_p = 0" 'instructiune de rezerva pt ca update-ul sa se faca o singura data

        For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
            strSQL &= vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalMateriale                  = PretGrupResurse." & tip.ToString & "PretResursa_Reteta           + PretGrupResurse." & tip.ToString & "PretResursa_Explicitat " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalMateriale_Reteta           = PretGrupResurse." & tip.ToString & "PretResursa_Reteta           " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalMateriale_Explicitat       = PretGrupResurse." & tip.ToString & "PretResursa_Explicitat       " & vbNewLine & _
                  "       , GR." & tip.ToString & "TotalGreutateMateriale              = PretGrupResurse." & tip.ToString & "GreutateMateriale_Reteta     + PretGrupResurse." & tip.ToString & "GreutateMateriale_Explicitat " & vbNewLine & _
                  "       , GR." & tip.ToString & "TotalGreutateMateriale_Reteta       = PretGrupResurse." & tip.ToString & "GreutateMateriale_Reteta     " & vbNewLine & _
                  "       , GR." & tip.ToString & "TotalGreutateMateriale_Explicitat   = PretGrupResurse." & tip.ToString & "GreutateMateriale_Explicitat " & vbNewLine & _
                  "       , GR." & tip.ToString & "TotalGreutateSantier                = PretGrupResurse." & tip.ToString & "GreutateSantier_Reteta       + PretGrupResurse." & tip.ToString & "GreutateSantier_Explicitat " & vbNewLine & _
                  "       , GR." & tip.ToString & "TotalGreutateSantier_Reteta         = PretGrupResurse." & tip.ToString & "GreutateSantier_Reteta       " & vbNewLine & _
                  "       , GR." & tip.ToString & "TotalGreutateSantier_Explicitat     = PretGrupResurse." & tip.ToString & "GreutateSantier_Explicitat   "
        Next

        ' The four-part join key is the staging query's GROUP BY key, so each group row matches at
        ' most one staged row and receives its values once.
        strSQL &= vbNewLine & _
                  "   FROM GrupResursaDecont GR INNER JOIN " & tabelTemp_Valori & " AS PretGrupResurse " & vbNewLine & _
                  "       ON  GR.codGrupResursa = PretGrupResurse.codGrupResursa " & vbNewLine & _
                  "       AND GR.PozitieInDeviz = PretGrupResurse.PozitieInDeviz " & vbNewLine & _
                  "       AND GR.codDeviz       = PretGrupResurse.codDeviz       " & vbNewLine & _
                  "       AND GR.codDecont      = PretGrupResurse.codDecont      "
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '***sterg tabela temp
        strSQL = "DROP TABLE " & tabelTemp_Valori
        ' Dropping here frees the name for the stage B SELECT INTO. Leaving the table in place
        ' would make that statement fail.
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '*****************************************************
        '***B Calculare procent material marunt(Greutate: <=5% din totalul materialelor)***
        '*****************************************************
        'Calculam procent material marunt
        strSQL = "   SELECT L_GR_R.codDecont, L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"
        ' For '%' unit materials the quantity itself is the percentage, so summing it gives the
        ' group's small-material percent. Two such resources with Ofertat 2 and 3 give
        ' ProcentMaterialMarunt 5. The base column takes the Ofertat sum, and the loop adds one
        ' percent column per quantity type.
        strSQL &= vbNewLine & "       , SUM(ISNULL(L_GR_R.Ofertat,0)) AS ProcentMaterialMarunt "
        For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
            strSQL &= vbNewLine & "       , SUM(ISNULL(L_GR_R." & tip.ToString & ",0)) AS " & tip.ToString & "ProcentMaterialMarunt "
        Next
        strSQL &= vbNewLine & _
                  "   INTO " & tabelTemp_Valori & vbNewLine & _
                  "   FROM Link_Decont_Deviz D INNER JOIN " & vbNewLine & _
                  "       (ResursaDecont R INNER JOIN Link_GrupResursaDecont_ResursaDecont AS L_GR_R" & vbNewLine & _
                  "            ON R.codResursa = L_GR_R.codResursa " & vbNewLine & _
                  "           AND R.codDeviz   = L_GR_R.codDeviz   " & vbNewLine & _
                  "           AND R.codDecont  = L_GR_R.codDecont  " & vbNewLine & _
                  "       ) ON D.codDeviz  = R.codDeviz  " & vbNewLine & _
                  "        AND D.codDecont = R.codDecont " & vbNewLine & _
                  "   WHERE R.Tip = 1 AND R.UM='%' AND D.codDecont IN(" & coduriDecont & ")" & vbNewLine & _
                  "   GROUP BY L_GR_R.codDecont, L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"
        ' Filters on UM = '%', the complement of the Tip 1 filter in step 1, so each Tip 1 link
        ' row goes either to the weights and prices or to the percentages, never both.
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '***Facem update la tabela GrupResursaDecont pe materiale marunte
        strSQL = "   UPDATE GR " & vbNewLine & _
                 "   SET   GR.ProcentMaterialMarunt = 0"

        ' All percentages are reset for the deconts first, so a group whose percentage resources
        ' were removed ends at 0 instead of keeping an old value.
        For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
            strSQL &= vbNewLine & _
                  "       , GR." & tip.ToString & "ProcentMaterialMarunt = 0"
        Next
        strSQL &= vbNewLine & _
                  "   FROM GrupResursaDecont GR " & vbNewLine & _
                  "   WHERE GR.codDecont IN(" & coduriDecont & ")"

        aux = utilDB.executeNonQuery(strSQL, cmm)

        'calculul propriu-zis
        strSQL = "   UPDATE GR " & vbNewLine & _
                 "   SET GR.ProcentMaterialMarunt = PretGrupResurse.ProcentMaterialMarunt "
        ' Writes the staged percentages onto matching groups. These columns are read later as
        ' ProcentMaterialMarunt/100 times the TotalOfertat or TotalAdaugat material price, both in
        ' the roll-up and in the per-deviz totals.
        For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
            strSQL &= vbNewLine & _
                  "       , GR." & tip.ToString & "ProcentMaterialMarunt = PretGrupResurse." & tip.ToString & "ProcentMaterialMarunt"
        Next
        strSQL &= vbNewLine & _
                  "   FROM GrupResursaDecont GR INNER JOIN " & tabelTemp_Valori & " AS PretGrupResurse" & vbNewLine & _
                  "        ON GR.codGrupResursa = PretGrupResurse.codGrupResursa " & vbNewLine & _
                  "       AND GR.PozitieInDeviz = PretGrupResurse.PozitieInDeviz " & vbNewLine & _
                  "       AND GR.codDeviz       = PretGrupResurse.codDeviz       " & vbNewLine & _
                  "       AND GR.codDecont      = PretGrupResurse.codDecont      "
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '***sterg tabela temp
        strSQL = "DROP TABLE " & tabelTemp_Valori
        ' Frees the staging name for the labour stage.
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '**************************************************************
        '***2.Calculare Preturi (Reteta/Explicitate) decont(maunoperă)***
        '*** pentru intreg grupul de resurse (tip=2)               ***
        '**************************************************************
        strSQL = "   SELECT L_GR_R.codDecont, L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"
        ' Labour price uses the same shape as materials but applies IndexManopera. Quantity 8,
        ' conversion 1, index 10 and price 30 give 8 × 1.1 × 30 = 264.
        For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
            Dim strPrPozRes As String = "ISNULL(L_GR_R." & tip.ToString & ", 0)*" & _
                                        get_sqlPrResConv(tip, tipPreturi) & _
                                        "*(1+ISNULL(L_GR_R.IndexManopera, 0)/100)*" & _
                                        "ISNULL(R." & getPrefixDenumireColoanaPret(tip, tipPreturi).ToString & "Pret, 0)"
            ' Labour hours are the link quantity itself, with no price or index applied. Summing
            ' by Sursa gives Reteta and Explicitat hours.
            Dim strOre As String = "ISNULL(L_GR_R." & tip.ToString & ", 0)"
            strSQL &= vbNewLine & _
                  "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa<>'L' THEN " & strPrPozRes & " ELSE 0 END), 0) AS " & tip.ToString & "PretResursa_Reteta" & vbNewLine & _
                  "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa ='L' THEN " & strPrPozRes & " ELSE 0 END), 0) AS " & tip.ToString & "PretResursa_Explicitat" & vbNewLine & _
                  "       , Sum(CASE WHEN L_GR_R.Sursa<>'L' THEN " & strOre & " ELSE 0 END) AS " & tip.ToString & "OreManopera_Reteta" & vbNewLine & _
                  "       , Sum(CASE WHEN L_GR_R.Sursa ='L' THEN " & strOre & " ELSE 0 END) AS " & tip.ToString & "OreManopera_Explicitat"
        Next

        ' Tip 2 rows are taken without a unit filter, unlike materials.
        strSQL &= vbNewLine & _
                  "   INTO " & tabelTemp_Valori & vbNewLine & _
                  "   FROM Link_Decont_Deviz D INNER JOIN " & vbNewLine & _
                  "       (ResursaDecont R INNER JOIN Link_GrupResursaDecont_ResursaDecont AS L_GR_R" & vbNewLine & _
                  "            ON R.codResursa = L_GR_R.codResursa " & vbNewLine & _
                  "           AND R.codDeviz   = L_GR_R.codDeviz   " & vbNewLine & _
                  "           AND R.codDecont  = L_GR_R.codDecont  " & vbNewLine & _
                  "       ) ON D.codDeviz  = R.codDeviz  " & vbNewLine & _
                  "        AND D.codDecont = R.codDecont " & vbNewLine & _
                  "   WHERE R.Tip = 2 AND D.codDecont IN(" & coduriDecont & ")" & vbNewLine & _
                  "   GROUP BY L_GR_R.codDecont, L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '***Facem update la tabela principala a datelor
        strSQL = "   UPDATE GR " & vbNewLine & _
                 "   SET   GR.P_r_o_t_o_t_i_p = 0"
        ' Resets labour totals on every group of the deconts, so groups without Tip 2 resources
        ' end at 0.
        For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
            strSQL &= vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalManopera            = 0 " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalManopera_Reteta     = 0 " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalManopera_Explicitat = 0 " & vbNewLine & _
                  "       , GR." & tip.ToString & "TotalOreManopera             = 0 " & vbNewLine & _
                  "       , GR." & tip.ToString & "TotalOreManopera_Reteta      = 0 " & vbNewLine & _
                  "       , GR." & tip.ToString & "TotalOreManopera_Explicitat  = 0 "
        Next
        strSQL &= vbNewLine & _
                  "   FROM GrupResursaDecont GR " & vbNewLine & _
                  "   WHERE GR.codDecont IN(" & coduriDecont & ")"
        aux = utilDB.executeNonQuery(strSQL, cmm)

        ' Copies staged labour price and hours onto the groups. Each combined column is Reteta
        ' plus Explicitat.
        strSQL = "   UPDATE GR " & vbNewLine & _
                 "   SET   GR.P_r_o_t_o_t_i_p = 0" 'rezerva
        For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
            strSQL &= vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalManopera            = PretGrupResurse." & tip.ToString & "PretResursa_Reteta + PretGrupResurse." & tip.ToString & "PretResursa_Explicitat" & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalManopera_Reteta     = PretGrupResurse." & tip.ToString & "PretResursa_Reteta " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalManopera_Explicitat = PretGrupResurse." & tip.ToString & "PretResursa_Explicitat" & vbNewLine & _
                  "       , GR." & tip.ToString & "TotalOreManopera             = PretGrupResurse." & tip.ToString & "OreManopera_Reteta + PretGrupResurse." & tip.ToString & "OreManopera_Explicitat" & vbNewLine & _
                  "       , GR." & tip.ToString & "TotalOreManopera_Reteta      = PretGrupResurse." & tip.ToString & "OreManopera_Reteta " & vbNewLine & _
                  "       , GR." & tip.ToString & "TotalOreManopera_Explicitat  = PretGrupResurse." & tip.ToString & "OreManopera_Explicitat"
        Next
        strSQL &= vbNewLine & _
                  "   FROM GrupResursaDecont GR INNER JOIN " & tabelTemp_Valori & " AS PretGrupResurse" & vbNewLine & _
                  "        ON GR.codGrupResursa = PretGrupResurse.codGrupResursa " & vbNewLine & _
                  "       AND GR.PozitieInDeviz = PretGrupResurse.PozitieInDeviz " & vbNewLine & _
                  "       AND GR.codDeviz       = PretGrupResurse.codDeviz       " & vbNewLine & _
                  "       AND GR.codDecont      = PretGrupResurse.codDecont      "
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '***sterg tabela temp
        strSQL = "DROP TABLE " & tabelTemp_Valori
        ' Frees the staging name for the machinery stage.
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '**************************************************************
        '***3.Calculare preturi (Reteta/Explicitate) decont FORMULA [Utilaj]***
        '*** pentru resursa                                         ***
        '**************************************************************
        strSQL = "   SELECT L_GR_R.codDecont, L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"
        ' Machinery price uses IndexUtilaj in the same formula. It also feeds the electric and
        ' thermal subtotals below, so all three share identical per-line values.
        For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
            Dim strPrPozRes As String = "ISNULL(L_GR_R." & tip.ToString & ", 0)*" & _
                                        get_sqlPrResConv(tip, tipPreturi) & _
                                        "*(1+ISNULL(L_GR_R.IndexUtilaj,0)/100)*" & _
                                        "ISNULL(R." & getPrefixDenumireColoanaPret(tip, tipPreturi).ToString & "Pret,0)"
            Dim strOre As String = "ISNULL(L_GR_R." & tip.ToString & ", 0)"
            ' Electric and thermal columns are subsets of the machinery price, chosen by
            ' TipUtilaj. A machine of any other type, or with NULL type, counts only in the
            ' overall PretResursa columns. Hours are summed by source as for labour.
            strSQL &= vbNewLine & _
                  "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa<>'L' THEN " & strPrPozRes & " ELSE 0 END),0) AS " & tip.ToString & "PretResursa_Reteta" & vbNewLine & _
                  "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa ='L' THEN " & strPrPozRes & " ELSE 0 END),0) AS " & tip.ToString & "PretResursa_Explicitat" & vbNewLine & _
                  "       , ISNULL(Sum(CASE WHEN TipUtilaj='electric' AND L_GR_R.Sursa<>'L' THEN " & strPrPozRes & " ELSE 0 END),0) AS " & tip.ToString & "PretResursaElectric_Reteta" & vbNewLine & _
                  "       , ISNULL(Sum(CASE WHEN TipUtilaj='electric' AND L_GR_R.Sursa ='L' THEN " & strPrPozRes & " ELSE 0 END),0) AS " & tip.ToString & "PretResursaElectric_Explicitat" & vbNewLine & _
                  "       , ISNULL(Sum(CASE WHEN TipUtilaj='termic'   AND L_GR_R.Sursa<>'L' THEN " & strPrPozRes & " ELSE 0 END),0) AS " & tip.ToString & "PretResursaTermic_Reteta" & vbNewLine & _
                  "       , ISNULL(Sum(CASE WHEN TipUtilaj='termic'   AND L_GR_R.Sursa ='L' THEN " & strPrPozRes & " ELSE 0 END),0) AS " & tip.ToString & "PretResursaTermic_Explicitat" & vbNewLine & _
                  "       , Sum(CASE WHEN L_GR_R.Sursa<>'L' THEN " & strOre & " ELSE 0 END) AS " & tip.ToString & "OreUtilaj_Reteta" & vbNewLine & _
                  "       , Sum(CASE WHEN L_GR_R.Sursa ='L' THEN " & strOre & " ELSE 0 END) AS " & tip.ToString & "OreUtilaj_Explicitat"
        Next

        ' Tip 3 rows only, grouped on the same four-part key as the earlier stages.
        strSQL &= vbNewLine & _
                  "   INTO " & tabelTemp_Valori & vbNewLine & _
                  "   FROM Link_Decont_Deviz D INNER JOIN " & vbNewLine & _
                  "       (ResursaDecont R INNER JOIN Link_GrupResursaDecont_ResursaDecont AS L_GR_R" & vbNewLine & _
                  "            ON R.codResursa = L_GR_R.codResursa " & vbNewLine & _
                  "           AND R.codDeviz   = L_GR_R.codDeviz   " & vbNewLine & _
                  "           AND R.codDecont  = L_GR_R.codDecont  " & vbNewLine & _
                  "       ) ON D.codDeviz  = R.codDeviz  " & vbNewLine & _
                  "        AND D.codDecont = R.codDecont " & vbNewLine & _
                  "   WHERE R.Tip = 3 AND D.codDecont IN(" & coduriDecont & ")" & vbNewLine & _
                  "   GROUP BY L_GR_R.codDecont, L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '***Facem update la tabela principala a datelor
        strSQL = "   UPDATE GR " & vbNewLine & _
                 "   SET   GR.P_r_o_t_o_t_i_p = 0"
        ' Resets all twelve machinery columns per quantity type before the join update. Groups
        ' with no Tip 3 resource keep zero totals.
        For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
            strSQL &= vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalUtilaj                    = 0" & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalUtilaj_Reteta             = 0" & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalUtilaj_Explicitat         = 0" & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalUtilajElectric            = 0" & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalUtilajElectric_Reteta     = 0" & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalUtilajElectric_Explicitat = 0" & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalUtilajTermic              = 0" & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalUtilajTermic_Reteta       = 0" & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalUtilajTermic_Explicitat   = 0" & vbNewLine & _
                  "       , GR." & tip.ToString & "TotalOreUtilaj                     = 0 " & vbNewLine & _
                  "       , GR." & tip.ToString & "TotalOreUtilaj_Reteta              = 0 " & vbNewLine & _
                  "       , GR." & tip.ToString & "TotalOreUtilaj_Explicitat          = 0 "
        Next
        strSQL &= vbNewLine & _
                  "   FROM GrupResursaDecont GR " & vbNewLine & _
                  "   WHERE GR.codDecont IN(" & coduriDecont & ")"
        aux = utilDB.executeNonQuery(strSQL, cmm)

        strSQL = "   UPDATE GR " & vbNewLine & _
                 "   SET   GR.P_r_o_t_o_t_i_p = 0" 'rezerva
        ' Copies the staged machinery values onto the groups. Electric plus thermal may be less
        ' than the overall machinery total when some machines have another type.
        For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
            strSQL &= vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalUtilaj                    = PretGrupResurse." & tip.ToString & "PretResursa_Reteta             + PretGrupResurse." & tip.ToString & "PretResursa_Explicitat " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalUtilaj_Reteta             = PretGrupResurse." & tip.ToString & "PretResursa_Reteta             " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalUtilaj_Explicitat         = PretGrupResurse." & tip.ToString & "PretResursa_Explicitat         " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalUtilajElectric            = PretGrupResurse." & tip.ToString & "PretResursaElectric_Reteta     + PretGrupResurse." & tip.ToString & "PretResursaElectric_Explicitat " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalUtilajElectric_Reteta     = PretGrupResurse." & tip.ToString & "PretResursaElectric_Reteta     " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalUtilajElectric_Explicitat = PretGrupResurse." & tip.ToString & "PretResursaElectric_Explicitat " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalUtilajTermic              = PretGrupResurse." & tip.ToString & "PretResursaTermic_Reteta       + PretGrupResurse." & tip.ToString & "PretResursaTermic_Explicitat " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalUtilajTermic_Reteta       = PretGrupResurse." & tip.ToString & "PretResursaTermic_Reteta       " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalUtilajTermic_Explicitat   = PretGrupResurse." & tip.ToString & "PretResursaTermic_Explicitat   " & vbNewLine & _
                  "       , GR." & tip.ToString & "TotalOreUtilaj                     = PretGrupResurse." & tip.ToString & "OreUtilaj_Reteta               + PretGrupResurse." & tip.ToString & "OreUtilaj_Explicitat " & vbNewLine & _
                  "       , GR." & tip.ToString & "TotalOreUtilaj_Reteta              = PretGrupResurse." & tip.ToString & "OreUtilaj_Reteta               " & vbNewLine & _
                  "       , GR." & tip.ToString & "TotalOreUtilaj_Explicitat          = PretGrupResurse." & tip.ToString & "OreUtilaj_Explicitat           "
        Next
        strSQL &= vbNewLine & _
                  "   FROM GrupResursaDecont GR INNER JOIN " & tabelTemp_Valori & " AS PretGrupResurse" & vbNewLine & _
                  "        ON GR.codGrupResursa = PretGrupResurse.codGrupResursa " & vbNewLine & _
                  "       AND GR.PozitieInDeviz = PretGrupResurse.PozitieInDeviz " & vbNewLine & _
                  "       AND GR.codDeviz       = PretGrupResurse.codDeviz       " & vbNewLine & _
                  "       AND GR.codDecont      = PretGrupResurse.codDecont      "
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '***sterg tabela temp
        strSQL = "DROP TABLE " & tabelTemp_Valori
        ' Frees the staging name for the transport stage.
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '*********************************************************************
        '***4.Calculare preturi (Reteta/Explicitate) decont FORMULA [transport]***
        '*** pentru masini                                                  ***
        '*********************************************************************
        strSQL = "   SELECT L_GR_R.codDecont, L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"
        ' Tip 4 transport resources are priced like the others but with IndexTransport.
        For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
            Dim strPrPozRes As String = "ISNULL(L_GR_R." & tip.ToString & ", 0)*" & _
                                        get_sqlPrResConv(tip, tipPreturi) & _
                                        "*(1+ISNULL(L_GR_R.IndexTransport, 0)/100)*" & _
                                        "ISNULL(R." & getPrefixDenumireColoanaPret(tip, tipPreturi).ToString & "Pret, 0)"
            strSQL &= vbNewLine & _
                  "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa<>'L' THEN " & strPrPozRes & " ELSE 0 END), 0) AS " & tip.ToString & "PretResursa_Reteta" & vbNewLine & _
                  "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa ='L' THEN " & strPrPozRes & " ELSE 0 END), 0) AS " & tip.ToString & "PretResursa_Explicitat"
        Next

        ' This join uses L_GR_R's decont and deviz columns rather than R's. The inner join already
        ' forces them equal, so it selects the same rows as the other stages.
        strSQL &= vbNewLine & _
                  "   INTO " & tabelTemp_Valori & vbNewLine & _
                  "   FROM Link_Decont_Deviz D INNER JOIN " & vbNewLine & _
                  "       (ResursaDecont R INNER JOIN Link_GrupResursaDecont_ResursaDecont L_GR_R" & vbNewLine & _
                  "            ON R.codResursa = L_GR_R.codResursa " & vbNewLine & _
                  "           AND R.codDeviz   = L_GR_R.codDeviz   " & vbNewLine & _
                  "           AND R.codDecont  = L_GR_R.codDecont  " & vbNewLine & _
                  "       ) ON D.codDeviz  = L_GR_R.codDeviz  " & vbNewLine & _
                  "        AND D.codDecont = L_GR_R.codDecont " & vbNewLine & _
                  "   WHERE R.Tip = 4 AND D.codDecont IN(" & coduriDecont & ")" & vbNewLine & _
                  "   GROUP BY L_GR_R.codDecont, L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '***Facem update la tabela principala a datelor***
        strSQL = "   UPDATE GR " & vbNewLine & _
                 "   SET   GR.P_r_o_t_o_t_i_p = 0"
        'fac update la tot
        For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
            ' Site transport is unit price × site weight × (1 + IndexSantier/100) / 1000. Unit
            ' price 40, site weight 2500 and index 0 give 40 × 2500 / 1000 = 100. The total and
            ' Reteta transport start from this value. The resource and freight columns start at 0,
            ' and steps 4 and 5 add onto them. TotalGreutateSantier must already have been written
            ' by step 1.
            strSQL &= vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalTransport                   = ISNULL(GR.PretUnitarTransportSantierGrupResursa,0)*ISNULL(GR." & tip.ToString & "TotalGreutateSantier,0)*(1+ISNULL(GR.IndexSantier,0)/100)/1000" & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalTransport_Reteta            = ISNULL(GR.PretUnitarTransportSantierGrupResursa,0)*ISNULL(GR." & tip.ToString & "TotalGreutateSantier,0)*(1+ISNULL(GR.IndexSantier,0)/100)/1000" & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalTransport_Explicitat        = 0" & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalTransportResursa            = 0" & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalTransportResursa_Reteta     = 0" & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalTransportResursa_Explicitat = 0" & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalTransportFraht              = 0" & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalTransportFraht_Reteta       = 0" & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalTransportFraht_Explicitat   = 0" & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalTransportSantier            = ISNULL(GR.PretUnitarTransportSantierGrupResursa,0)*ISNULL(GR." & tip.ToString & "TotalGreutateSantier,0)*(1+ISNULL(GR.IndexSantier,0)/100)/1000" & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalTransportSantier_Reteta     = ISNULL(GR.PretUnitarTransportSantierGrupResursa,0)*ISNULL(GR." & tip.ToString & "TotalGreutateSantier,0)*(1+ISNULL(GR.IndexSantier,0)/100)/1000" & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalTransportSantier_Explicitat = 0"
        Next
        ' This update covers every group of the deconts, so groups with no Tip 4 resource still
        ' get their site transport value.
        strSQL &= vbNewLine & _
                  "   FROM GrupResursaDecont GR " & vbNewLine & _
                  "   WHERE GR.codDecont IN(" & coduriDecont & ")"
        aux = utilDB.executeNonQuery(strSQL, cmm)

        strSQL = "   UPDATE GR " & vbNewLine & _
                 "   SET   GR.P_r_o_t_o_t_i_p = 0" 'rezerva
        'fac update la datele reale
        For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
            ' Adds Tip 4 resource prices on top of the site transport set just above, both into
            ' the transport totals and into the TransportResursa columns. Because it adds rather
            ' than assigns, it must run after that reset.
            strSQL &= vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalTransport                   = GR." & tip.ToString & "PretTotalTransport                   + PretGrupResurse." & tip.ToString & "PretResursa_Reteta     + PretGrupResurse." & tip.ToString & "PretResursa_Explicitat" & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalTransport_Reteta            = GR." & tip.ToString & "PretTotalTransport_Reteta            + PretGrupResurse." & tip.ToString & "PretResursa_Reteta     " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalTransport_Explicitat        = GR." & tip.ToString & "PretTotalTransport_Explicitat        + PretGrupResurse." & tip.ToString & "PretResursa_Explicitat " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalTransportResursa            = GR." & tip.ToString & "PretTotalTransportResursa            + PretGrupResurse." & tip.ToString & "PretResursa_Reteta     + PretGrupResurse." & tip.ToString & "PretResursa_Explicitat" & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalTransportResursa_Reteta     = GR." & tip.ToString & "PretTotalTransportResursa_Reteta     + PretGrupResurse." & tip.ToString & "PretResursa_Reteta     " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalTransportResursa_Explicitat = GR." & tip.ToString & "PretTotalTransportResursa_Explicitat + PretGrupResurse." & tip.ToString & "PretResursa_Explicitat "
        Next
        strSQL &= vbNewLine & _
                  "   FROM GrupResursaDecont GR INNER JOIN " & tabelTemp_Valori & " AS PretGrupResurse" & vbNewLine & _
                  "        ON GR.codGrupResursa = PretGrupResurse.codGrupResursa " & vbNewLine & _
                  "       AND GR.PozitieInDeviz = PretGrupResurse.PozitieInDeviz " & vbNewLine & _
                  "       AND GR.codDeviz       = PretGrupResurse.codDeviz       " & vbNewLine & _
                  "       AND GR.codDecont      = PretGrupResurse.codDecont      "
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '***sterg tabela temp
        strSQL = "DROP TABLE " & tabelTemp_Valori
        ' Frees the staging name for freight.
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '*****************************************************
        '*********5.Calculare preturi (Reteta/Explicitate) decont
        '***FORMULA [Transport si fractii] pentru intreg grupul de resurse
        '*** (tip=1)****
        '*****************************************************
        strSQL = "   SELECT L_GR_R.codDecont, L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"
        'Daca nu am cantitate pe materiale, inseamna ca am procent=>
        ' pretul de transport a materialului este 0
        For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
            ' Freight for a material is quantity × weight/1000 × DistantaAuto × conversion ×
            ' PretAuto × (1 + IndexTransport/100). The conversion fragment has each occurrence of
            ' Moneda replaced by MonedaPretAuto. Quantity 10, weight 500, distance 30, conversion
            ' 1, price 0.2 and index 0 give 10 × 0.5 × 30 × 0.2 = 30.
            Dim strPrPozRes As String = "ISNULL(L_GR_R." & tip.ToString & ", 0)*" & _
                                        "ISNULL(R.Greutate, 0)/1000*" & _
                                        "ISNULL(R.DistantaAuto, 0)*" & _
                                        get_sqlPrResConv(tip, tipPreturi).Replace("Moneda", "MonedaPretAuto") & _
                                        "*ISNULL(R." & getPrefixDenumireColoanaPret(tip, tipPreturi).ToString & "PretAuto, 0)*(1+ISNULL(L_GR_R.IndexTransport, 0)/100)"
            ' For '%' unit materials, freight is based on CantitateCuSpor scaled by this type's
            ' share of Ofertat. Ofertat 20, Realizat 5 and CantitateCuSpor 8 give 5/20 × 8 = 2
            ' units, which then go through the same freight factors. A zero or NULL Ofertat gives
            ' 0 instead of dividing by zero.
            Dim strPrPozRes1 As String = "CASE WHEN ISNULL(L_GR_R.Ofertat, 0)<>0 THEN ISNULL(L_GR_R." & tip.ToString & ", 0)/ISNULL(L_GR_R.Ofertat, 0)*ISNULL(L_GR_R.CantitateCuSpor, 0)*" & _
                                         "ISNULL(R.Greutate, 0)/1000*" & _
                                         "ISNULL(R.DistantaAuto, 0)*" & _
                                         get_sqlPrResConv(tip, tipPreturi).Replace("Moneda", "MonedaPretAuto") & _
                                         "*ISNULL(R." & getPrefixDenumireColoanaPret(tip, tipPreturi).ToString & "PretAuto, 0)*(1+ISNULL(L_GR_R.IndexTransport, 0)/100)" & _
                                         "     ELSE 0 END "
            ' On the Reteta side, non-percent rows use the plain formula and percent rows the
            ' scaled one. The Explicitat side uses the plain formula for every row with Sursa 'L',
            ' whatever its unit.
            strSQL &= vbNewLine & _
                  "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa<>'L' AND R.UM<>'%' THEN " & strPrPozRes & " ELSE " & _
                  "                    (CASE WHEN L_GR_R.Sursa<>'L' AND R.UM= '%' THEN " & strPrPozRes1 & " ELSE 0 END) END), 0) AS " & tip.ToString & "PretResursa_Reteta" & vbNewLine & _
                  "       , ISNULL(Sum(CASE WHEN L_GR_R.Sursa ='L' THEN " & strPrPozRes & " ELSE 0 END), 0) AS " & tip.ToString & "PretResursa_Explicitat"
        Next

        ' All Tip 1 rows are read here, with no unit filter, because the CASE above separates
        ' percent from non-percent rows itself.
        strSQL &= vbNewLine & _
                  "   INTO " & tabelTemp_Valori & vbNewLine & _
                  "   FROM Link_Decont_Deviz D INNER JOIN " & vbNewLine & _
                  "       (ResursaDecont R INNER JOIN Link_GrupResursaDecont_ResursaDecont AS L_GR_R" & vbNewLine & _
                  "            ON R.codResursa = L_GR_R.codResursa " & vbNewLine & _
                  "           AND R.codDeviz   = L_GR_R.codDeviz   " & vbNewLine & _
                  "           AND R.codDecont  = L_GR_R.codDecont  " & vbNewLine & _
                  "       ) ON D.codDeviz  = R.codDeviz  " & vbNewLine & _
                  "        AND D.codDecont = R.codDecont " & vbNewLine & _
                  "   WHERE R.Tip = 1 AND D.codDecont IN(" & coduriDecont & ")" & vbNewLine & _
                  "   GROUP BY L_GR_R.codDecont, L_GR_R.codDeviz, L_GR_R.codGrupResursa, L_GR_R.PozitieInDeviz"
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '***Facem update la tabela principala a datelor***
        strSQL = "   UPDATE GR " & vbNewLine & _
                 "   SET   GR.P_r_o_t_o_t_i_p = 0"
        'fac update la tot
        For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
            ' Adds freight into the transport totals and into the Fraht columns, which step 4
            ' reset to 0. Running steps 4 and 5 again without that reset would double the freight.
            strSQL &= vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalTransport                 = GR." & tip.ToString & "PretTotalTransport                 + PretGrupResurse." & tip.ToString & "PretResursa_Reteta     + PretGrupResurse." & tip.ToString & "PretResursa_Explicitat" & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalTransport_Reteta          = GR." & tip.ToString & "PretTotalTransport_Reteta          + PretGrupResurse." & tip.ToString & "PretResursa_Reteta     " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalTransport_Explicitat      = GR." & tip.ToString & "PretTotalTransport_Explicitat      + PretGrupResurse." & tip.ToString & "PretResursa_Explicitat " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalTransportFraht            = GR." & tip.ToString & "PretTotalTransportFraht            + PretGrupResurse." & tip.ToString & "PretResursa_Reteta     + PretGrupResurse." & tip.ToString & "PretResursa_Explicitat" & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalTransportFraht_Reteta     = GR." & tip.ToString & "PretTotalTransportFraht_Reteta     + PretGrupResurse." & tip.ToString & "PretResursa_Reteta     " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretTotalTransportFraht_Explicitat = GR." & tip.ToString & "PretTotalTransportFraht_Explicitat + PretGrupResurse." & tip.ToString & "PretResursa_Explicitat "
        Next
        strSQL &= vbNewLine & _
                  "   FROM GrupResursaDecont GR INNER JOIN " & tabelTemp_Valori & " AS PretGrupResurse" & vbNewLine & _
                  "        ON GR.codGrupResursa = PretGrupResurse.codGrupResursa " & vbNewLine & _
                  "       AND GR.PozitieInDeviz = PretGrupResurse.PozitieInDeviz " & vbNewLine & _
                  "       AND GR.codDeviz       = PretGrupResurse.codDeviz       " & vbNewLine & _
                  "       AND GR.codDecont      = PretGrupResurse.codDecont      "
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '***sterg tabela temp
        strSQL = "DROP TABLE " & tabelTemp_Valori
        ' Frees the staging name for the roll-up loop.
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '****************************************************
        '***6.Calcul progresiv pentru greutati**************
        '****************************************************
        '***Calculam codul maxim de grup parinte pentru care facem operatia
        strSQL = "   SELECT MAX(Nivel) " & vbNewLine & _
                 "   FROM GrupResursaDecont GR " & vbNewLine & _
                 "   WHERE GR.codDecont IN(" & coduriDecont & ")"
        ' MAX(Nivel) over the deconts' groups sets the deepest level to process. If it is below 2,
        ' the loop below does not run and no group receives child totals.
        Dim codMaxim As Long = Convert.ToInt32(getDecimalValue(utilDB.executeScalar(strSQL, cmm)))

        '***Efectuez calculul succesiv pentru fiecare grup parinte.
        'Calculul se face pornind de la grupurile cu codul cel mai mare spre grupurile cu codul mai mic.
        'Se pleaca de la randul 2(GP cu GP), se adunca randurile si se continua pana la ultimul.
        For indice As Long = codMaxim To 2 Step -1
            ' Each pass sums all groups at level indice and books them under their parent code
            ' from GrupResursaParintiDecont, aliased as codGrupResursa so the update can join on
            ' it. Going from the deepest level upward means that when a parent at level n is added
            ' to its own parent, it already contains its descendants. For levels 3, 2 and 1, level
            ' 3 flows into level 2 first, and then level 2 into level 1.
            strSQL = "   SELECT GR.codDecont, GR.codDeviz, GR.PozitieInDeviz, GRP.codParinte AS codGrupResursa "
            For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
                ' Distance and tonnage are only rolled up here; no step in this method computes
                ' them from resources, so parents receive whatever the child rows already hold.
                Dim strDist_Dec As String = "ISNULL(GR." & tip.ToString & "TotalDistantaParcursa, 0)"
                Dim strToneTransp As String = "ISNULL(GR." & tip.ToString & "TotalToneTransportate, 0)"

                'Cantitati
                Dim strGreutateMatRet As String = "ISNULL(GR." & tip.ToString & "TotalGreutateMateriale   , 0)"
                ' Every Explicitat expression in the roll-up is 0 and each Reteta expression reads
                ' the child's combined total. As a result, a parent's _Reteta columns receive the
                ' children's full amounts and its _Explicitat columns gain nothing from children.
                Dim strGreutateMatExp As String = "0"

                Dim strGreutateSantRet As String = "ISNULL(GR." & tip.ToString & "TotalGreutateSantier     , 0)"
                Dim strGreutateSantExp As String = "0"

                Dim strOreRet As String = "ISNULL(GR." & tip.ToString & "TotalOreManopera         , 0)"
                Dim strOreExp As String = "0"

                Dim strOreUtRet As String = "ISNULL(GR." & tip.ToString & "TotalOreUtilaj           , 0)"
                Dim strOreUtExp As String = "0"

                'Valori
                Dim strPretMatRet As String = "ISNULL(GR." & tip.ToString & "PretTotalMateriale       , 0)+GR." & IIf(tip.ToString <> tipCantitateCalculDecont.TotalAdaugat.ToString, tipCantitateCalculDecont.TotalOfertat.ToString, tipCantitateCalculDecont.TotalAdaugat.ToString).ToString & "PretTotalMateriale*(ISNULL(GR." & tip.ToString & "ProcentMaterialMarunt, 0)/100)"
                Dim strPretMatExp As String = "0"

                Dim strPretManoRet As String = "ISNULL(GR." & tip.ToString & "PretTotalManopera        , 0)"
                Dim strPretManoExp As String = "0"

                Dim strPretUtilRet As String = "ISNULL(GR." & tip.ToString & "PretTotalUtilaj          , 0)"
                Dim strPretUtilExp As String = "0"

                Dim strPretUtilElRet As String = "ISNULL(GR." & tip.ToString & "PretTotalUtilajElectric  , 0)"
                Dim strPretUtilElExp As String = "0"

                Dim strPretUtilTermRet As String = "ISNULL(GR." & tip.ToString & "PretTotalUtilajTermic    , 0)"
                Dim strPretUtilTermExp As String = "0"

                Dim strPretTrRet As String = "ISNULL(GR." & tip.ToString & "PretTotalTransport       , 0)"
                Dim strPretTrExp As String = "0"

                Dim strPretTrResRet As String = "ISNULL(GR." & tip.ToString & "PretTotalTransportResursa, 0)"
                Dim strPretTrResExp As String = "0"

                Dim strPretTrFraRet As String = "ISNULL(GR." & tip.ToString & "PretTotalTransportFraht  , 0)"
                Dim strPretTrFraExp As String = "0"

                Dim strPretTrSantRet As String = "ISNULL(GR." & tip.ToString & "PretTotalTransportSantier, 0)"
                Dim strPretTrSantExp As String = "0"

                ' Each column sums one child measure over all children of the same parent, decont,
                ' deviz and position, yielding 28 columns per quantity type.
                strSQL &= vbNewLine & _
                      "       , SUM(" & strDist_Dec & ") AS " & tip.ToString & "DistantaParcursa " & vbNewLine & _
                      "       , SUM(" & strToneTransp & ") AS " & tip.ToString & "ToneTransportate" & vbNewLine & _
                      "       , SUM(" & strGreutateMatRet & ") AS " & tip.ToString & "GreutateMateriale_Reteta " & vbNewLine & _
                      "       , SUM(" & strGreutateMatExp & ") AS " & tip.ToString & "GreutateMateriale_Explicitat " & vbNewLine & _
                      "       , SUM(" & strGreutateSantRet & ") AS " & tip.ToString & "GreutateSantier_Reteta " & vbNewLine & _
                      "       , SUM(" & strGreutateSantExp & ") AS " & tip.ToString & "GreutateSantier_Explicitat " & vbNewLine & _
                      "       , SUM(" & strOreRet & ") AS " & tip.ToString & "OreManopera_Reteta " & vbNewLine & _
                      "       , SUM(" & strOreExp & ") AS " & tip.ToString & "OreManopera_Explicitat " & vbNewLine & _
                      "       , SUM(" & strOreUtRet & ") AS " & tip.ToString & "Oreutilaj_Reteta " & vbNewLine & _
                      "       , SUM(" & strOreUtExp & ") AS " & tip.ToString & "Oreutilaj_Explicitat " & vbNewLine & _
                      "       , SUM(" & strPretMatRet & ") AS " & tip.ToString & "PretMateriale_Reteta " & vbNewLine & _
                      "       , SUM(" & strPretMatExp & ") AS " & tip.ToString & "PretMateriale_Explicitat " & vbNewLine & _
                      "       , SUM(" & strPretManoRet & ") AS " & tip.ToString & "PretManopera_Reteta " & vbNewLine & _
                      "       , SUM(" & strPretManoExp & ") AS " & tip.ToString & "PretManopera_Explicitat " & vbNewLine & _
                      "       , SUM(" & strPretUtilRet & ") AS " & tip.ToString & "PretUtilaj_Reteta " & vbNewLine & _
                      "       , SUM(" & strPretUtilExp & ") AS " & tip.ToString & "PretUtilaj_Explicitat " & vbNewLine & _
                      "       , SUM(" & strPretUtilElRet & ") AS " & tip.ToString & "PretUtilajElectric_Reteta " & vbNewLine & _
                      "       , SUM(" & strPretUtilElExp & ") AS " & tip.ToString & "PretUtilajElectric_Explicitat " & vbNewLine & _
                      "       , SUM(" & strPretUtilTermRet & ") AS " & tip.ToString & "PretUtilajTermic_Reteta " & vbNewLine & _
                      "       , SUM(" & strPretUtilTermExp & ") AS " & tip.ToString & "PretUtilajTermic_Explicitat " & vbNewLine & _
                      "       , SUM(" & strPretTrRet & ") AS " & tip.ToString & "PretTransport_Reteta " & vbNewLine & _
                      "       , SUM(" & strPretTrExp & ") AS " & tip.ToString & "PretTransport_Explicitat " & vbNewLine & _
                      "       , SUM(" & strPretTrResRet & ") AS " & tip.ToString & "PretTransportResursa_Reteta " & vbNewLine & _
                      "       , SUM(" & strPretTrResExp & ") AS " & tip.ToString & "PretTransportResursa_Explicitat " & vbNewLine & _
                      "       , SUM(" & strPretTrFraRet & ") AS " & tip.ToString & "PretTransportFraht_Reteta " & vbNewLine & _
                      "       , SUM(" & strPretTrFraExp & ") AS " & tip.ToString & "PretTransportFraht_Explicitat " & vbNewLine & _
                      "       , SUM(" & strPretTrSantRet & ") AS " & tip.ToString & "PretTransportSantier_Reteta " & vbNewLine & _
                      "       , SUM(" & strPretTrSantExp & ") AS " & tip.ToString & "PretTransportSantier_Explicitat "
            Next
            ' Only children at the current level are read, so each group is added to its parent
            ' exactly once across the loop.
            strSQL &= vbNewLine & _
                      "   INTO " & tabelTemp_Valori & vbNewLine & _
                      "   FROM GrupResursaDecont AS GR INNER JOIN" & vbNewLine & _
                      "       GrupResursaParintiDecont AS GRP" & vbNewLine & _
                      "        ON GR.PozitieInDeviz = GRP.PozitieInDeviz " & vbNewLine & _
                      "       AND GR.codGrupResursa = GRP.codGrupResursa " & vbNewLine & _
                      "       AND GR.codDeviz       = GRP.codDeviz       " & vbNewLine & _
                      "       AND GR.codDecont      = GRP.codDecont      " & vbNewLine & _
                      "   WHERE GR.Nivel=" & indice & " AND GR.codDecont IN(" & coduriDecont & ")" & vbNewLine & _
                      "   GROUP BY GR.codDecont, GR.codDeviz, GR.PozitieInDeviz, GRP.codParinte"
            aux = utilDB.executeNonQuery(strSQL, cmm)

            '*fac update la datele recapitulative la grupurile parinte
            '***Facem update la tabela principala a datelor
            strSQL = "   UPDATE GR" & vbNewLine & _
                     "   SET   GR.P_r_o_t_o_t_i_p = 0"

            For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
                ' Adds the children's sums onto the parent's existing totals. Parents keep their
                ' own direct values from steps 1 to 5, and the children's totals come on top.
                strSQL &= vbNewLine & _
                      "       , GR." & tip.ToString & "TotalDistantaParcursa                     = GR." & tip.ToString & "TotalDistantaParcursa                     + PU." & tip.ToString & "DistantaParcursa                     " & vbNewLine & _
                      "       , GR." & tip.ToString & "TotalToneTransportate                     = GR." & tip.ToString & "TotalToneTransportate                     + PU." & tip.ToString & "ToneTransportate                     " & vbNewLine & _
                      "       " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalMateriale                        = GR." & tip.ToString & "PretTotalMateriale                        + PU." & tip.ToString & "PretMateriale_Reteta                 + PU." & tip.ToString & "PretMateriale_Explicitat " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalMateriale_Reteta                 = GR." & tip.ToString & "PretTotalMateriale_Reteta                 + PU." & tip.ToString & "PretMateriale_Reteta                 " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalMateriale_Explicitat             = GR." & tip.ToString & "PretTotalMateriale_Explicitat             + PU." & tip.ToString & "PretMateriale_Explicitat             " & vbNewLine & _
                      "       , GR." & tip.ToString & "TotalGreutateMateriale                    = GR." & tip.ToString & "TotalGreutateMateriale                    + PU." & tip.ToString & "GreutateMateriale_Reteta             + PU." & tip.ToString & "GreutateMateriale_Explicitat " & vbNewLine & _
                      "       , GR." & tip.ToString & "TotalGreutateMateriale_Reteta             = GR." & tip.ToString & "TotalGreutateMateriale_Reteta             + PU." & tip.ToString & "GreutateMateriale_Reteta             " & vbNewLine & _
                      "       , GR." & tip.ToString & "TotalGreutateMateriale_Explicitat         = GR." & tip.ToString & "TotalGreutateMateriale_Explicitat         + PU." & tip.ToString & "GreutateMateriale_Explicitat         " & vbNewLine & _
                      "       , GR." & tip.ToString & "TotalGreutateSantier                      = GR." & tip.ToString & "TotalGreutateSantier                      + PU." & tip.ToString & "GreutateSantier_Reteta               + PU." & tip.ToString & "GreutateSantier_Explicitat " & vbNewLine & _
                      "       , GR." & tip.ToString & "TotalGreutateSantier_Reteta               = GR." & tip.ToString & "TotalGreutateSantier_Reteta               + PU." & tip.ToString & "GreutateSantier_Reteta               " & vbNewLine & _
                      "       , GR." & tip.ToString & "TotalGreutateSantier_Explicitat           = GR." & tip.ToString & "TotalGreutateSantier_Explicitat           + PU." & tip.ToString & "GreutateSantier_Explicitat           " & vbNewLine & _
                      "       " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalManopera                         = GR." & tip.ToString & "PretTotalManopera                         + PU." & tip.ToString & "PretManopera_Reteta                  + PU." & tip.ToString & "PretManopera_Explicitat " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalManopera_Reteta                  = GR." & tip.ToString & "PretTotalManopera_Reteta                  + PU." & tip.ToString & "PretManopera_Reteta                  " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalManopera_Explicitat              = GR." & tip.ToString & "PretTotalManopera_Explicitat              + PU." & tip.ToString & "PretManopera_Explicitat              " & vbNewLine & _
                      "       , GR." & tip.ToString & "TotalOreManopera                          = GR." & tip.ToString & "TotalOreManopera                          + PU." & tip.ToString & "OreManopera_Reteta                   + PU." & tip.ToString & "OreManopera_Explicitat " & vbNewLine & _
                      "       , GR." & tip.ToString & "TotalOreManopera_Reteta                   = GR." & tip.ToString & "TotalOreManopera_Reteta                   + PU." & tip.ToString & "OreManopera_Reteta                   " & vbNewLine & _
                      "       , GR." & tip.ToString & "TotalOreManopera_Explicitat               = GR." & tip.ToString & "TotalOreManopera_Explicitat               + PU." & tip.ToString & "OreManopera_Explicitat               " & vbNewLine & _
                      "       " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalUtilaj                           = GR." & tip.ToString & "PretTotalUtilaj                           + PU." & tip.ToString & "PretUtilaj_Reteta                    + PU." & tip.ToString & "PretUtilaj_Explicitat " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalUtilaj_Reteta                    = GR." & tip.ToString & "PretTotalUtilaj_Reteta                    + PU." & tip.ToString & "PretUtilaj_Reteta                    " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalUtilaj_Explicitat                = GR." & tip.ToString & "PretTotalUtilaj_Explicitat                + PU." & tip.ToString & "PretUtilaj_Explicitat                " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalUtilajElectric                   = GR." & tip.ToString & "PretTotalUtilajElectric                   + PU." & tip.ToString & "PretUtilajElectric_Reteta            + PU." & tip.ToString & "PretUtilajElectric_Explicitat " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalUtilajElectric_Reteta            = GR." & tip.ToString & "PretTotalUtilajElectric_Reteta            + PU." & tip.ToString & "PretUtilajElectric_Reteta            " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalUtilajElectric_Explicitat        = GR." & tip.ToString & "PretTotalUtilajElectric_Explicitat        + PU." & tip.ToString & "PretUtilajElectric_Explicitat        " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalUtilajTermic                     = GR." & tip.ToString & "PretTotalUtilajTermic                     + PU." & tip.ToString & "PretUtilajTermic_Reteta              + PU." & tip.ToString & "PretUtilajTermic_Explicitat " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalUtilajTermic_Reteta              = GR." & tip.ToString & "PretTotalUtilajTermic_Reteta              + PU." & tip.ToString & "PretUtilajTermic_Reteta              " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalUtilajTermic_Explicitat          = GR." & tip.ToString & "PretTotalUtilajTermic_Explicitat          + PU." & tip.ToString & "PretUtilajTermic_Explicitat          " & vbNewLine & _
                      "       , GR." & tip.ToString & "TotalOreutilaj                            = GR." & tip.ToString & "TotalOreutilaj                            + PU." & tip.ToString & "Oreutilaj_Reteta                     + PU." & tip.ToString & "Oreutilaj_Explicitat " & vbNewLine & _
                      "       , GR." & tip.ToString & "TotalOreutilaj_Reteta                     = GR." & tip.ToString & "TotalOreutilaj_Reteta                     + PU." & tip.ToString & "Oreutilaj_Reteta                     " & vbNewLine & _
                      "       , GR." & tip.ToString & "TotalOreutilaj_Explicitat                 = GR." & tip.ToString & "TotalOreutilaj_Explicitat                 + PU." & tip.ToString & "Oreutilaj_Explicitat                 " & vbNewLine & _
                      "       " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalTransport                        = GR." & tip.ToString & "PretTotalTransport                        + PU." & tip.ToString & "PretTransport_Reteta                 + PU." & tip.ToString & "PretTransport_Explicitat " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalTransport_Reteta                 = GR." & tip.ToString & "PretTotalTransport_Reteta                 + PU." & tip.ToString & "PretTransport_Reteta                 " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalTransport_Explicitat             = GR." & tip.ToString & "PretTotalTransport_Explicitat             + PU." & tip.ToString & "PretTransport_Explicitat             " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalTransportResursa                 = GR." & tip.ToString & "PretTotalTransportResursa                 + PU." & tip.ToString & "PretTransportResursa_Reteta          + PU." & tip.ToString & "PretTransportResursa_Explicitat " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalTransportResursa_Reteta          = GR." & tip.ToString & "PretTotalTransportResursa_Reteta          + PU." & tip.ToString & "PretTransportResursa_Reteta          " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalTransportResursa_Explicitat      = GR." & tip.ToString & "PretTotalTransportResursa_Explicitat      + PU." & tip.ToString & "PretTransportResursa_Explicitat      " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalTransportFraht                   = GR." & tip.ToString & "PretTotalTransportFraht                   + PU." & tip.ToString & "PretTransportFraht_Reteta            + PU." & tip.ToString & "PretTransportFraht_Explicitat   " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalTransportFraht_Reteta            = GR." & tip.ToString & "PretTotalTransportFraht_Reteta            + PU." & tip.ToString & "PretTransportFraht_Reteta            " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalTransportFraht_Explicitat        = GR." & tip.ToString & "PretTotalTransportFraht_Explicitat        + PU." & tip.ToString & "PretTransportFraht_Explicitat        " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalTransportSantier                 = GR." & tip.ToString & "PretTotalTransportSantier                 + PU." & tip.ToString & "PretTransportSantier_Reteta          + PU." & tip.ToString & "PretTransportSantier_Explicitat " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalTransportSantier_Reteta          = GR." & tip.ToString & "PretTotalTransportSantier_Reteta          + PU." & tip.ToString & "PretTransportSantier_Reteta          " & vbNewLine & _
                      "       , GR." & tip.ToString & "PretTotalTransportSantier_Explicitat      = GR." & tip.ToString & "PretTotalTransportSantier_Explicitat      + PU." & tip.ToString & "PretTransportSantier_Explicitat      "
            Next

            ' PU.codGrupResursa holds the parent code, so this join updates the parent rows, not
            ' the children that were summed.
            strSQL &= vbNewLine & _
                      "   FROM GrupResursaDecont GR INNER JOIN  " & tabelTemp_Valori & " AS PU " & vbNewLine & _
                      "        ON GR.PozitieInDeviz = PU.PozitieInDeviz " & vbNewLine & _
                      "       AND GR.codGrupResursa = PU.codGrupResursa " & vbNewLine & _
                      "       AND GR.codDeviz       = PU.codDeviz       " & vbNewLine & _
                      "       AND GR.codDecont      = PU.codDecont      "
            aux = utilDB.executeNonQuery(strSQL, cmm)

            '***sterg tabela temp
            strSQL = "DROP TABLE " & tabelTemp_Valori
            ' The drop happens inside the loop because the next level's SELECT INTO reuses the
            ' same name.
            aux = utilDB.executeNonQuery(strSQL, cmm)

        Next indice

        '********************************************************************************************
        '***7.Calculare preturi unitare (Reteta/Explicitate) decont pentru toata suma-cantitati***
        '********************************************************************************************
        '*campurile pentru ore si cantitati
        'campurile pentru pret unitar
        strSQL = vbTab & "UPDATE GR" & vbNewLine & _
                 vbTab & "SET   GR.P_r_o_t_o_t_i_p = 0"
        For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
            ' NOT(q > 0 OR q < 0) is true only for q = 0, which makes the unit value 0 instead of
            ' raising a divide-by-zero. A NULL quantity makes the condition unknown, so the ELSE
            ' branch runs and the division yields NULL.
            Dim strCond As String = "CASE WHEN NOT(" & _
                                    tip.ToString & ">0 OR " & tip.ToString & "<0) THEN 0 ELSE "
            ' Each unit value is a total divided by the group's quantity for the same type.
            ' RealizatPretTotalManopera 200 with Realizat 4 gives RealizatPretUnitarManopera 50,
            ' and RealizatTotalOreManopera 12 gives RealizatOreManopera 3.
            strSQL &= vbNewLine & _
                  "       , GR." & tip.ToString & "DistantaParcursa                      = " & strCond & tip.ToString & "TotalDistantaParcursa                / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "ToneTransportate                      = " & strCond & tip.ToString & "TotalToneTransportate                / " & tip.ToString & " END " & vbNewLine & _
                  "       " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarMateriale                   = " & strCond & tip.ToString & "PretTotalMateriale                   / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarMateriale_Reteta            = " & strCond & tip.ToString & "PretTotalMateriale_Reteta            / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarMateriale_Explicitat        = " & strCond & tip.ToString & "PretTotalMateriale_Explicitat        / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "GreutateMateriale                     = " & strCond & tip.ToString & "TotalGreutateMateriale               / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "GreutateMateriale_Reteta              = " & strCond & tip.ToString & "TotalGreutateMateriale_Reteta        / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "GreutateMateriale_Explicitat          = " & strCond & tip.ToString & "TotalGreutateMateriale_Explicitat    / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "GreutateSantier                       = " & strCond & tip.ToString & "TotalGreutateSantier                 / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "GreutateSantier_Reteta                = " & strCond & tip.ToString & "TotalGreutateSantier_Reteta          / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "GreutateSantier_Explicitat            = " & strCond & tip.ToString & "TotalGreutateSantier_Explicitat      / " & tip.ToString & " END " & vbNewLine & _
                  "       " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarManopera                    = " & strCond & tip.ToString & "PretTotalManopera                    / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarManopera_Reteta             = " & strCond & tip.ToString & "PretTotalManopera_Reteta             / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarManopera_Explicitat         = " & strCond & tip.ToString & "PretTotalManopera_Explicitat         / " & tip.ToString & " END " & vbNewLine & _
                  vbTab & vbTab & ", GR." & tip.ToString & "OreManopera                           = " & strCond & tip.ToString & "TotalOreManopera                     / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "OreManopera_Reteta                    = " & strCond & tip.ToString & "TotalOreManopera_Reteta              / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "OreManopera_Explicitat                = " & strCond & tip.ToString & "TotalOreManopera_Explicitat          / " & tip.ToString & " END " & vbNewLine & _
                  "       " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarUtilaj                      = " & strCond & tip.ToString & "PretTotalUtilaj                      / " & tip.ToString & " END " & vbNewLine & _
                  vbTab & vbTab & ", GR." & tip.ToString & "PretUnitarUtilaj_Reteta               = " & strCond & tip.ToString & "PretTotalUtilaj_Reteta               / " & tip.ToString & " END " & vbNewLine & _
                  vbTab & vbTab & ", GR." & tip.ToString & "PretUnitarUtilaj_Explicitat           = " & strCond & tip.ToString & "PretTotalUtilaj_Explicitat           / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarUtilajElectric              = " & strCond & tip.ToString & "PretTotalUtilajElectric              / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarUtilajElectric_Reteta       = " & strCond & tip.ToString & "PretTotalUtilajElectric_Reteta       / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarUtilajElectric_Explicitat   = " & strCond & tip.ToString & "PretTotalUtilajElectric_Explicitat   / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarUtilajTermic                = " & strCond & tip.ToString & "PretTotalUtilajTermic                / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarUtilajTermic_Reteta         = " & strCond & tip.ToString & "PretTotalUtilajTermic_Reteta         / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarUtilajTermic_Explicitat     = " & strCond & tip.ToString & "PretTotalUtilajTermic_Explicitat     / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "OreUtilaj                             = " & strCond & tip.ToString & "TotalOreUtilaj                       / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "OreUtilaj_Reteta                      = " & strCond & tip.ToString & "TotalOreUtilaj_Reteta                / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "OreUtilaj_Explicitat                  = " & strCond & tip.ToString & "TotalOreUtilaj_Explicitat            / " & tip.ToString & " END " & vbNewLine & _
                  "       " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarTransport                   = " & strCond & tip.ToString & "PretTotalTransport                   / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarTransport_Reteta            = " & strCond & tip.ToString & "PretTotalTransport_Reteta            / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarTransport_Explicitat        = " & strCond & tip.ToString & "PretTotalTransport_Explicitat        / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarTransportResursa            = " & strCond & tip.ToString & "PretTotalTransportResursa            / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarTransportResursa_Reteta     = " & strCond & tip.ToString & "PretTotalTransportResursa_Reteta     / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarTransportResursa_Explicitat = " & strCond & tip.ToString & "PretTotalTransportResursa_Explicitat / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarTransportFraht              = " & strCond & tip.ToString & "PretTotalTransportFraht              / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarTransportFraht_Reteta       = " & strCond & tip.ToString & "PretTotalTransportFraht_Reteta       / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarTransportFraht_Explicitat   = " & strCond & tip.ToString & "PretTotalTransportFraht_Explicitat   / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarTransportSantier            = " & strCond & tip.ToString & "PretTotalTransportSantier            / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarTransportSantier_Reteta     = " & strCond & tip.ToString & "PretTotalTransportSantier_Reteta     / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarTransportSantier_Explicitat = " & strCond & tip.ToString & "PretTotalTransportSantier_Explicitat / " & tip.ToString & " END "
        Next
        ' This pass reaches the groups listed in Link_Decont_GrupResursaDecont.
        strSQL &= vbNewLine & _
                     vbTab & "FROM GrupResursaDecont GR INNER JOIN Link_Decont_GrupResursaDecont L_D_GRD" & vbNewLine & _
                     vbTab & vbTab & " ON GR.codDecont = L_D_GRD.codDecont " & vbNewLine & _
                     vbTab & vbTab & "AND GR.codDeviz = L_D_GRD.codDeviz " & vbNewLine & _
                     vbTab & vbTab & "AND GR.codGrupResursa = L_D_GRD.codGrupResursa " & vbNewLine & _
                     vbTab & vbTab & "AND GR.PozitieInDeviz = L_D_GRD.PozitieInDeviz" & vbNewLine & _
                     vbTab & "WHERE GR.codDecont IN(" & coduriDecont & ")"
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '*campurile pentru ore si cantitati
        'campurile pentru pret unitar
        strSQL = vbTab & "UPDATE GR" & vbNewLine & _
                 vbTab & "SET    GR.P_r_o_t_o_t_i_p = 0"
        ' A second, identical SET list is built for the groups reached through
        ' GrupResursaParintiDecont, so groups of both link tables receive unit values.
        For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
            Dim strCond As String = "CASE WHEN NOT(" & _
                                    tip.ToString & ">0 OR " & tip.ToString & "<0) THEN 0 ELSE "
            strSQL &= vbNewLine & _
                  "       , GR." & tip.ToString & "DistantaParcursa                      = " & strCond & tip.ToString & "TotalDistantaParcursa                / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "ToneTransportate                      = " & strCond & tip.ToString & "TotalToneTransportate                / " & tip.ToString & " END " & vbNewLine & _
                  "       " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarMateriale                   = " & strCond & tip.ToString & "PretTotalMateriale                   / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarMateriale_Reteta            = " & strCond & tip.ToString & "PretTotalMateriale_Reteta            / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarMateriale_Explicitat        = " & strCond & tip.ToString & "PretTotalMateriale_Explicitat        / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "GreutateMateriale                     = " & strCond & tip.ToString & "TotalGreutateMateriale               / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "GreutateMateriale_Reteta              = " & strCond & tip.ToString & "TotalGreutateMateriale_Reteta        / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "GreutateMateriale_Explicitat          = " & strCond & tip.ToString & "TotalGreutateMateriale_Explicitat    / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "GreutateSantier                       = " & strCond & tip.ToString & "TotalGreutateSantier                 / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "GreutateSantier_Reteta                = " & strCond & tip.ToString & "TotalGreutateSantier_Reteta          / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "GreutateSantier_Explicitat            = " & strCond & tip.ToString & "TotalGreutateSantier_Explicitat      / " & tip.ToString & " END " & vbNewLine & _
                  "       " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarManopera                    = " & strCond & tip.ToString & "PretTotalManopera                    / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarManopera_Reteta             = " & strCond & tip.ToString & "PretTotalManopera_Reteta             / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarManopera_Explicitat         = " & strCond & tip.ToString & "PretTotalManopera_Explicitat         / " & tip.ToString & " END " & vbNewLine & _
                  vbTab & vbTab & ", GR." & tip.ToString & "OreManopera                           = " & strCond & tip.ToString & "TotalOreManopera                     / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "OreManopera_Reteta                    = " & strCond & tip.ToString & "TotalOreManopera_Reteta              / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "OreManopera_Explicitat                = " & strCond & tip.ToString & "TotalOreManopera_Explicitat          / " & tip.ToString & " END " & vbNewLine & _
                  "       " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarUtilaj                      = " & strCond & tip.ToString & "PretTotalUtilaj                      / " & tip.ToString & " END " & vbNewLine & _
                  vbTab & vbTab & ", GR." & tip.ToString & "PretUnitarUtilaj_Reteta               = " & strCond & tip.ToString & "PretTotalUtilaj_Reteta               / " & tip.ToString & " END " & vbNewLine & _
                  vbTab & vbTab & ", GR." & tip.ToString & "PretUnitarUtilaj_Explicitat           = " & strCond & tip.ToString & "PretTotalUtilaj_Explicitat           / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarUtilajElectric              = " & strCond & tip.ToString & "PretTotalUtilajElectric              / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarUtilajElectric_Reteta       = " & strCond & tip.ToString & "PretTotalUtilajElectric_Reteta       / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarUtilajElectric_Explicitat   = " & strCond & tip.ToString & "PretTotalUtilajElectric_Explicitat   / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarUtilajTermic                = " & strCond & tip.ToString & "PretTotalUtilajTermic                / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarUtilajTermic_Reteta         = " & strCond & tip.ToString & "PretTotalUtilajTermic_Reteta         / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarUtilajTermic_Explicitat     = " & strCond & tip.ToString & "PretTotalUtilajTermic_Explicitat     / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "OreUtilaj                             = " & strCond & tip.ToString & "TotalOreUtilaj                       / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "OreUtilaj_Reteta                      = " & strCond & tip.ToString & "TotalOreUtilaj_Reteta                / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "OreUtilaj_Explicitat                  = " & strCond & tip.ToString & "TotalOreUtilaj_Explicitat            / " & tip.ToString & " END " & vbNewLine & _
                  "       " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarTransport                   = " & strCond & tip.ToString & "PretTotalTransport                   / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarTransport_Reteta            = " & strCond & tip.ToString & "PretTotalTransport_Reteta            / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarTransport_Explicitat        = " & strCond & tip.ToString & "PretTotalTransport_Explicitat        / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarTransportResursa            = " & strCond & tip.ToString & "PretTotalTransportResursa            / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarTransportResursa_Reteta     = " & strCond & tip.ToString & "PretTotalTransportResursa_Reteta     / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarTransportResursa_Explicitat = " & strCond & tip.ToString & "PretTotalTransportResursa_Explicitat / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarTransportFraht              = " & strCond & tip.ToString & "PretTotalTransportFraht              / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarTransportFraht_Reteta       = " & strCond & tip.ToString & "PretTotalTransportFraht_Reteta       / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarTransportFraht_Explicitat   = " & strCond & tip.ToString & "PretTotalTransportFraht_Explicitat   / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarTransportSantier            = " & strCond & tip.ToString & "PretTotalTransportSantier            / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarTransportSantier_Reteta     = " & strCond & tip.ToString & "PretTotalTransportSantier_Reteta     / " & tip.ToString & " END " & vbNewLine & _
                  "       , GR." & tip.ToString & "PretUnitarTransportSantier_Explicitat = " & strCond & tip.ToString & "PretTotalTransportSantier_Explicitat / " & tip.ToString & " END "
        Next
        ' Joins GrupResursaParintiDecont, so the rolled-up groups get unit values computed from
        ' their totals after the roll-up.
        strSQL &= vbNewLine & _
                     vbTab & "FROM GrupResursaDecont GR INNER JOIN GrupResursaParintiDecont L_D_GRD" & vbNewLine & _
                     vbTab & vbTab & " ON GR.codDecont = L_D_GRD.codDecont " & vbNewLine & _
                     vbTab & vbTab & "AND GR.codDeviz = L_D_GRD.codDeviz " & vbNewLine & _
                     vbTab & vbTab & "AND GR.codGrupResursa = L_D_GRD.codGrupResursa " & vbNewLine & _
                     vbTab & vbTab & "AND GR.PozitieInDeviz = L_D_GRD.PozitieInDeviz" & vbNewLine & _
                     vbTab & "WHERE GR.codDecont IN(" & coduriDecont & ")"
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '********************************************************************************************
        '***8.Calculare valoare decontata pentru decont***
        '********************************************************************************************
        '***la inceput recalculez in tabel temp suma pentru fiecare decont in parte (fiind de fapt suma 
        'coloanelor prevazute mai sus).
        strSQL = "   SELECT L_D_GR.codDecont, L_D_GR.codDeviz"
        For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
            ' CheltDirMaterial repeats the markup used in the roll-up: this type's material price
            ' plus the TotalOfertat price (the TotalAdaugat price for TotalAdaugat) times this
            ' type's percent/100. CheltDirTransportArticol is taken from the site transport
            ' column.
            strSQL &= vbNewLine & _
                     "       , Sum(GR." & tip.ToString & "PretTotalMateriale        " & vbNewLine & _
                     "+GR." & IIf(tip.ToString <> tipCantitateCalculDecont.TotalAdaugat.ToString, tipCantitateCalculDecont.TotalOfertat.ToString, tipCantitateCalculDecont.TotalAdaugat.ToString).ToString & "PretTotalMateriale*(ISNULL(GR." & tip.ToString & "ProcentMaterialMarunt,0)/100) " & vbNewLine & _
                     "                                                                   ) AS " & tip.ToString & "CheltDirMaterial        " & vbNewLine & _
                     "       , Sum(GR." & tip.ToString & "PretTotalManopera           ) AS " & tip.ToString & "CheltDirManopera        " & vbNewLine & _
                     "       , Sum(GR." & tip.ToString & "PretTotalUtilaj             ) AS " & tip.ToString & "CheltDirUtilaj          " & vbNewLine & _
                     "       , Sum(GR." & tip.ToString & "PretTotalUtilajElectric     ) AS " & tip.ToString & "CheltDirUtilajElectric  " & vbNewLine & _
                     "       , Sum(GR." & tip.ToString & "PretTotalUtilajTermic       ) AS " & tip.ToString & "CheltDirUtilajTermic    " & vbNewLine & _
                     "       , Sum(GR." & tip.ToString & "PretTotalTransport          ) AS " & tip.ToString & "CheltDirTransport       " & vbNewLine & _
                     "       , Sum(GR." & tip.ToString & "PretTotalTransportResursa   ) AS " & tip.ToString & "CheltDirTransportResursa" & vbNewLine & _
                     "       , Sum(GR." & tip.ToString & "PretTotalTransportFraht     ) AS " & tip.ToString & "CheltDirTransportFraht  " & vbNewLine & _
                     "       , Sum(GR." & tip.ToString & "PretTotalTransportSantier   ) AS " & tip.ToString & "CheltDirTransportArticol" & vbNewLine & _
                     "       , Sum(GR." & tip.ToString & "TotalGreutateMateriale      ) AS " & tip.ToString & "GreutateMateriale       " & vbNewLine & _
                     "       , Sum(GR." & tip.ToString & "TotalGreutateSantier        ) AS " & tip.ToString & "GreutateSantier         " & vbNewLine & _
                     "       , Sum(GR." & tip.ToString & "TotalOreManopera            ) AS " & tip.ToString & "OreManopera             "
        Next
        ' Only groups listed in Link_Decont_GrupResursaDecont contribute, summed per decont and
        ' deviz.
        strSQL &= vbNewLine & _
                  "   INTO " & tabelTemp_Valori & vbNewLine & _
                  "   FROM GrupResursaDecont AS GR INNER JOIN Link_Decont_GrupResursaDecont AS L_D_GR" & vbNewLine & _
                  "        ON GR.codGrupResursa = L_D_GR.codGrupResursa " & vbNewLine & _
                  "       AND GR.PozitieInDeviz = L_D_GR.PozitieInDeviz " & vbNewLine & _
                  "       AND GR.codDeviz       = L_D_GR.codDeviz       " & vbNewLine & _
                  "       AND GR.codDecont      = L_D_GR.codDecont      " & vbNewLine & _
                  "   WHERE L_D_GR.codDecont IN(" & coduriDecont & ")" & vbNewLine & _
                  "   GROUP BY L_D_GR.codDecont, L_D_GR.codDeviz"
        aux = utilDB.executeNonQuery(strSQL, cmm)

        'fac update la devize
        If resetareTotaluriDeviz Then
            '***Nu adun la valori, ci pun direct valoarea curenta calculata
            strSQL = "   UPDATE D" & vbNewLine & _
                     "   SET DataCalcul = GETDATE()"
            ' With the reset flag, every per-type total on the deviz links is set to 0 first, so
            ' the additive update below produces exactly the current sums. Without it, the new
            ' sums are added onto whatever the rows already hold.
            For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
                strSQL &= vbNewLine & _
                          "       , D." & tip.ToString & "CheltDirMaterial           = 0 " & vbNewLine & _
                          "       , D." & tip.ToString & "CheltDirManopera           = 0 " & vbNewLine & _
                          "       , D." & tip.ToString & "CheltDirUtilaj             = 0 " & vbNewLine & _
                          "       , D." & tip.ToString & "CheltDirUtilajElectric     = 0 " & vbNewLine & _
                          "       , D." & tip.ToString & "CheltDirUtilajTermic       = 0 " & vbNewLine & _
                          "       , D." & tip.ToString & "CheltDirTransport          = 0 " & vbNewLine & _
                          "       , D." & tip.ToString & "CheltDirTransportResursa   = 0 " & vbNewLine & _
                          "       , D." & tip.ToString & "CheltDirTransportFraht     = 0 " & vbNewLine & _
                          "       , D." & tip.ToString & "CheltDirTransportArticol   = 0 " & vbNewLine & _
                          "       , D." & tip.ToString & "GreutateMateriale          = 0 " & vbNewLine & _
                          "       , D." & tip.ToString & "GreutateSantier            = 0 " & vbNewLine & _
                          "       , D." & tip.ToString & "OreManopera                = 0 " & vbNewLine & _
                          "       , D." & tip.ToString & "GreutateMaterialBeneficiar = 0 " & vbNewLine & _
                          "       , D." & tip.ToString & "ValoareMaterialBeneficiar  = 0 " & vbNewLine & _
                          "       , D." & tip.ToString & " = 0  "
            Next
            ' Resets every Link_Decont_Deviz row of the deconts, including ones the staging table
            ' has no row for.
            strSQL &= vbNewLine & _
                      "   FROM Link_Decont_Deviz D " & vbNewLine & _
                      "   WHERE D.codDecont IN(" & coduriDecont & ")"
            aux = utilDB.executeNonQuery(strSQL, cmm)
        End If

        '***Dar in aceasta instructiune, adun la valori, pentru a tine cont de viitoarele decontari.
        strSQL = "   UPDATE D" & vbNewLine & _
                 "   SET   DataCalcul = GETDATE()"
        For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
            ' Each deviz column is increased by the staged sum, with both sides wrapped in ISNULL.
            ' The column named after the type itself receives material + labour + machinery +
            ' transport; for example, 1000, 400, 200 and 100 add 1700.
            strSQL &= vbNewLine & _
                  "       , D." & tip.ToString & "CheltDirMaterial         = ISNULL(D." & tip.ToString & "CheltDirMaterial        ,0) + ISNULL(PretGrupResurse." & tip.ToString & "CheltDirMaterial        ,0)" & vbNewLine & _
                  "       , D." & tip.ToString & "CheltDirManopera         = ISNULL(D." & tip.ToString & "CheltDirManopera        ,0) + ISNULL(PretGrupResurse." & tip.ToString & "CheltDirManopera        ,0)" & vbNewLine & _
                  "       , D." & tip.ToString & "CheltDirUtilaj           = ISNULL(D." & tip.ToString & "CheltDirUtilaj          ,0) + ISNULL(PretGrupResurse." & tip.ToString & "CheltDirUtilaj          ,0)" & vbNewLine & _
                  "       , D." & tip.ToString & "CheltDirUtilajElectric   = ISNULL(D." & tip.ToString & "CheltDirUtilajElectric  ,0) + ISNULL(PretGrupResurse." & tip.ToString & "CheltDirUtilajElectric  ,0)" & vbNewLine & _
                  "       , D." & tip.ToString & "CheltDirUtilajTermic     = ISNULL(D." & tip.ToString & "CheltDirUtilajTermic    ,0) + ISNULL(PretGrupResurse." & tip.ToString & "CheltDirUtilajTermic    ,0)" & vbNewLine & _
                  "       , D." & tip.ToString & "CheltDirTransport        = ISNULL(D." & tip.ToString & "CheltDirTransport       ,0) + ISNULL(PretGrupResurse." & tip.ToString & "CheltDirTransport       ,0)" & vbNewLine & _
                  "       , D." & tip.ToString & "CheltDirTransportResursa = ISNULL(D." & tip.ToString & "CheltDirTransportResursa,0) + ISNULL(PretGrupResurse." & tip.ToString & "CheltDirTransportResursa,0)" & vbNewLine & _
                  "       , D." & tip.ToString & "CheltDirTransportFraht   = ISNULL(D." & tip.ToString & "CheltDirTransportFraht  ,0) + ISNULL(PretGrupResurse." & tip.ToString & "CheltDirTransportFraht  ,0)" & vbNewLine & _
                  "       , D." & tip.ToString & "CheltDirTransportArticol = ISNULL(D." & tip.ToString & "CheltDirTransportArticol,0) + ISNULL(PretGrupResurse." & tip.ToString & "CheltDirTransportArticol,0)" & vbNewLine & _
                  "       , D." & tip.ToString & "GreutateMateriale        = ISNULL(D." & tip.ToString & "GreutateMateriale       ,0) + ISNULL(PretGrupResurse." & tip.ToString & "GreutateMateriale       ,0)" & vbNewLine & _
                  "       , D." & tip.ToString & "GreutateSantier          = ISNULL(D." & tip.ToString & "GreutateSantier         ,0) + ISNULL(PretGrupResurse." & tip.ToString & "GreutateSantier         ,0)" & vbNewLine & _
                  "       , D." & tip.ToString & "OreManopera              = ISNULL(D." & tip.ToString & "OreManopera             ,0) + ISNULL(PretGrupResurse." & tip.ToString & "OreManopera             ,0)" & vbNewLine & _
                  "       , D." & tip.ToString & "                         = ISNULL(D." & tip.ToString & "                        ,0) + ISNULL(PretGrupResurse." & tip.ToString & "CheltDirMaterial        ,0)" & vbNewLine & _
                  "                                                                                                                                                                             + ISNULL(PretGrupResurse." & tip.ToString & "CheltDirManopera        ,0)" & vbNewLine & _
                  "                                                                                                                                                                             + ISNULL(PretGrupResurse." & tip.ToString & "CheltDirUtilaj          ,0)" & vbNewLine & _
                  "                                                                                                                                                                             + ISNULL(PretGrupResurse." & tip.ToString & "CheltDirTransport       ,0)"
        Next
        ' Joins on deviz and decont, matching the staging GROUP BY, so each deviz row is updated
        ' once.
        strSQL &= vbNewLine & _
                  "   FROM Link_Decont_Deviz D INNER JOIN " & tabelTemp_Valori & " AS PretGrupResurse" & vbNewLine & _
                  "        ON D.codDeviz  = PretGrupResurse.codDeviz  " & vbNewLine & _
                  "       AND D.codDecont = PretGrupResurse.codDecont "
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '***sterg tabela temp
        strSQL = "DROP TABLE " & tabelTemp_Valori
        ' Frees the staging name for the beneficiary stage.
        aux = utilDB.executeNonQuery(strSQL, cmm)


        '************************************************************************************************************************************************************************************
        '***9.Pentru materialele avand pretul beneficiar (Pret>0), punem pretul beneficiar in locul pretului calculat, pretul decontului va fi suma ce se plateste pentru materialul respectiv***
        '************************************************************************************************************************************************************************************
        'Creem un tabel temporar, in care sa se faca suma fiecarui tip de pret pe document
        Dim tabelBeneficiar As New dsDecontare.OrdonareCantitatiDecontateDataTable
        '***definesc aici tipul (ordinea se preia din enum
        tabelBeneficiar.AddOrdonareCantitatiDecontateRow(0, 0, 0, 0, 0)
        ' Each row is later found by FindByTipColoana with the quantity type. In a found row, each
        ' column named after a quantity type that holds a nonzero value marks that type's total as
        ' already-consumed beneficiary quantity. A type with no row contributes 0.
        tabelBeneficiar.AddOrdonareCantitatiDecontateRow(0, 0, 0, 0, 1)
        tabelBeneficiar.AddOrdonareCantitatiDecontateRow(1, 0, 0, 0, 3)
        tabelBeneficiar.AddOrdonareCantitatiDecontateRow(1, 1, 0, 0, 2)
        tabelBeneficiar.AddOrdonareCantitatiDecontateRow(1, 1, 1, 0, 4)
        tabelBeneficiar.AddOrdonareCantitatiDecontateRow(1, 1, 1, 1, 5)

        '***considerare beneficiar pe articole de deviz***
        strSQL = "   SELECT R.codDecont, R.codDeviz " & vbNewLine

        ' For each type, builds a per-resource expression for the quantity of beneficiary-supplied
        ' material falling in this type, after the quantities of the marked prior types.
        For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
            Dim rowTabel As dsDecontare.OrdonareCantitatiDecontateRow
            rowTabel = tabelBeneficiar.FindByTipColoana(tip)
            Dim strCondBen As String = ""
            If Not rowTabel Is Nothing Then
                'Am o coloana: Ni in StrCondBen, formula pentru alegerea cantitatii
                'cantitateBenef=0 sau cantBeneficED=0 sau cantBeneficED<sum(resp=0)
                strCondBen &= "                     CASE WHEN (0" 'sa nu fie variabile null
                'iterez peste coloanele cantitate si pun cate una: GRTot+Coloana
                For Each tipcond As tipCantitateCalculDecont In lstTipuriCantitati
                    'Daca nu se afla in structura, continua
                    If Not tabelBeneficiar.Columns.Contains(tipcond.ToString) Then Continue For
                    'Daca nu se gaseste inclus in calcul, continua
                    If getLongValue(rowTabel.Item(tipcond.ToString)) = 0 Then Continue For
                    ' Appends the totals of the marked types. This sum, P below, starts from the
                    ' literal 0 so that the expression stays valid when no type is marked.
                    strCondBen &= "+ISNULL(R." & tipcond.ToString & "Total,0)"
                Next
                ' With B = CantitateBeneficiar, the first test gives 0 when P > B or when B is 0
                ' or NULL.
                strCondBen &= ">ISNULL(R.CantitateBeneficiar,0)) OR (ISNULL(R.CantitateBeneficiar,0)=0) " & _
                              " " & vbNewLine & _
                              "                       THEN 0 " & vbNewLine & _
                              "                       ELSE " & vbNewLine & _
                              "                           CASE WHEN 0"
                'Avem in strCondBen de tipul CASE WHEN cant real+....> cant decontata - (calculam restul)
                '               -atunci facem 0; altfel calculam restul care va fi pret/cant
                For Each tipcond As tipCantitateCalculDecont In lstTipuriCantitati
                    'Daca nu se afla in structura, continua
                    If Not tabelBeneficiar.Columns.Contains(tipcond.ToString) Then Continue For
                    'Daca nu se gaseste inclus in calcul, continua
                    If getLongValue(rowTabel.Item(tipcond.ToString)) = 0 Then Continue For
                    ' The inner CASE rebuilds the same P from the same marked columns.
                    strCondBen &= "+ISNULL(R." & tipcond.ToString & "Total,0)"
                Next
                ' The second test requires P < B before this type's share is computed.
                strCondBen &= "<ISNULL(R.CantitateBeneficiar,0) " & vbNewLine & _
                    "                                   AND 0"
                For Each tipcond As tipCantitateCalculDecont In lstTipuriCantitati
                    'Daca nu se afla in structura, continua
                    If Not tabelBeneficiar.Columns.Contains(tipcond.ToString) Then Continue For
                    'Daca nu se gaseste inclus in calcul, continua
                    If getLongValue(rowTabel.Item(tipcond.ToString)) = 0 Then Continue For
                    strCondBen &= "+ISNULL(R." & tipcond.ToString & "Total,0)"
                Next
                ' It also requires P + T < B, where T is this type's total. When both hold, the
                ' whole of T is beneficiary quantity.
                strCondBen &= "+ISNULL(R." & tip.ToString & "Total,0)<ISNULL(R.CantitateBeneficiar,0) " & vbNewLine
                ' Otherwise the share is B − P, the beneficiary quantity left after the prior
                ' types. With B 100, P 30 and T 50 the share is 50. With T 90 it is 100 − 30 = 70.
                ' With P equal to B it is 0.
                strCondBen &= "                               THEN ISNULL(R." & tip.ToString & "Total,0) " & vbNewLine & _
                              "                               ELSE ISNULL(R.CantitateBeneficiar,0)"
                ' Subtracts the same marked totals from B to form the B − P branch.
                For Each tipcond As tipCantitateCalculDecont In lstTipuriCantitati
                    'Daca nu se afla in structura, continua
                    If Not tabelBeneficiar.Columns.Contains(tipcond.ToString) Then Continue For
                    'Daca nu se gaseste inclus in calcul, continua
                    If getLongValue(rowTabel.Item(tipcond.ToString)) = 0 Then Continue For
                    strCondBen &= "-ISNULL(R." & tipcond.ToString & "Total,0)"
                Next
                strCondBen &= vbNewLine & _
                              "                           END " & vbNewLine & _
                              "                   END "
            Else
                ' Types without a row in tabelBeneficiar get the literal 0, so their beneficiary
                ' value and weight sum to 0.
                strCondBen = "0"
            End If

            ' The same quantity expression is multiplied by DecontarePret for value and by
            ' Greutate for weight, then summed per decont and deviz.
            strSQL &= "      , SUM(" & vbNewLine & _
                      strCondBen & vbNewLine & _
                      "           *ISNULL(R.DecontarePret,0)) AS " & tip.ToString & "ValoareMaterialBeneficiar " & vbNewLine & _
                      "      , SUM(" & vbNewLine & _
                      strCondBen & vbNewLine & _
                      "           *ISNULL(R.Greutate     ,0)) AS " & tip.ToString & "GreutateMaterialBeneficiar " & vbNewLine
        Next

        ' The inner query first totals each Tip 1 resource's link quantities per decont, deviz and
        ' resource, producing the columns that the CASE reads as R.<type>Total. The outer query
        ' sums the per-resource results per decont and deviz.
        strSQL &= "   INTO " & tabelTemp_Valori & vbNewLine & _
                  "   FROM " & vbNewLine & _
                  vbTab & "(" & vbNewLine & _
                  vbTab & vbTab & "SELECT     L_GRD_RD.codDecont, L_GRD_RD.codDeviz, L_GRD_RD.codResursa, " & vbNewLine & _
                  vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  SUM(TotalOfertat) AS TotalOfertatTotal, " & vbNewLine & _
                  vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  SUM(RealizatAnterior) AS RealizatAnteriorTotal, " & vbNewLine & _
                  vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  SUM(RenuntatAnterior) AS RenuntatAnteriorTotal, " & vbNewLine & _
                  vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  SUM(L_GRD_RD.Realizat) AS RealizatTotal, " & vbNewLine & _
                  vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  SUM(L_GRD_RD.Renuntat) AS RenuntatTotal, " & vbNewLine & _
                  vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  SUM(L_GRD_RD.Rest) AS RestTotal, " & vbNewLine & _
                  vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  ResursaDecont.CantitateBeneficiar, " & vbNewLine & _
                  vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  ResursaDecont.DecontarePret, ResursaDecont.Greutate" & vbNewLine & _
                  vbTab & vbTab & "FROM         Link_GrupResursaDecont_ResursaDecont AS L_GRD_RD INNER JOIN" & vbNewLine & _
                  vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  ResursaDecont ON L_GRD_RD.codDeviz = ResursaDecont.codDeviz AND L_GRD_RD.codDecont = ResursaDecont.codDecont AND " & vbNewLine & _
                  vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  L_GRD_RD.codResursa = ResursaDecont.codResursa" & vbNewLine & _
                  vbTab & vbTab & "WHERE     L_GRD_RD.codDecont IN(" & coduriDecont & ") AND (ResursaDecont.Tip = 1)" & vbNewLine & _
                  vbTab & vbTab & "GROUP BY L_GRD_RD.codDeviz, L_GRD_RD.codResursa, L_GRD_RD.codDecont, ResursaDecont.CantitateBeneficiar, ResursaDecont.DecontarePret, ResursaDecont.Greutate" & vbNewLine & _
                  vbTab & vbTab & ") AS R" & vbNewLine & _
                  "   WHERE R.codDecont IN(" & coduriDecont & ")" & vbNewLine & _
                  "   GROUP BY R.codDecont, R.codDeviz"
        ' Creates the beneficiary staging table.
        aux = utilDB.executeNonQuery(strSQL, cmm)

        'fac update la devize
        strSQL = "   UPDATE D" & vbNewLine & _
                 "   SET  ValoareMaterialBeneficiar=0" & vbNewLine
        'Setez valoarea pentru fiecare coloana
        For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
            ' The base ValoareMaterialBeneficiar is set to 0, and each per-type value and weight
            ' is increased by its staged sum. Devize without a staged row are not touched by this
            ' join.
            strSQL &= "       , D." & tip.ToString & "ValoareMaterialBeneficiar  = D." & tip.ToString & "ValoareMaterialBeneficiar  + ISNULL(PretGrupResurse." & tip.ToString & "ValoareMaterialBeneficiar  ,0)" & vbNewLine & _
                      "       , D." & tip.ToString & "GreutateMaterialBeneficiar = D." & tip.ToString & "GreutateMaterialBeneficiar + ISNULL(PretGrupResurse." & tip.ToString & "GreutateMaterialBeneficiar ,0)" & vbNewLine
        Next
        strSQL &= "   FROM Link_Decont_Deviz D INNER JOIN " & tabelTemp_Valori & " AS PretGrupResurse" & vbNewLine & _
                  "        ON D.codDeviz  = PretGrupResurse.codDeviz         AND D.codDecont = PretGrupResurse.codDecont " & vbNewLine & _
                  "   WHERE D.codDecont IN(" & coduriDecont & ")"
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '***sterg tabela temp
        strSQL = "DROP TABLE " & tabelTemp_Valori
        ' Frees the staging name for the recap-index queries inside the loop below.
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '******************************************************************************************************************************************************************************************
        '***10.diferentiere la calculul inclus in final: daca materialul are pretul beneficiar, calculul va fi facut pentru tot, altfel scadem procentul din pretul de catalog (luat tot gratis)***
        '******************************************************************************************************************************************************************************************
        '***> se scad valorile de materiale cu pret beneficiat daca nu avem alta optiune
        For Each tip As tipCantitateCalculDecont In lstTipuriCantitati
            ' Beneficiary value is subtracted from material only when TipMaterialBeneficiar is 0;
            ' any other value leaves material cost whole.
            Dim strCond As String = "CASE WHEN D.TipMaterialBeneficiar=" & 0L & "" & _
                                    "   THEN ISNULL(D." & tip.ToString & "ValoareMaterialBeneficiar,0)" & _
                                    "    ELSE 0 END"
            'Material
            Dim formMateriale As String = " (D." & tip.ToString & "CheltDirMaterial-" & strCond & _
                                          ") * (1+ISNULL(D.SporMat,0)/100)".Trim
            'Manopera
            Dim formManopera As String = "  D." & tip.ToString & "CheltDirManopera                        * (1+ISNULL(D.SporMan,0)/100)".Trim
            'Utilaj
            Dim formUtilaj As String = "    D." & tip.ToString & "CheltDirUtilaj                          * (1+ISNULL(D.SporUti,0)/100)".Trim
            'Transport
            Dim formTransport As String = " D." & tip.ToString & "CheltDirTransport                       * (1+ISNULL(D.SporTra,0)/100)".Trim

            ' Values each deviz for this type as (material − beneficiary) × (1 + SporMat/100) plus
            ' labour, machinery and transport, each with its own surcharge. Material 1000,
            ' beneficiary 200 and SporMat 10 give 880 for the material part. The column named
            ' after the type is overwritten with the same amount, replacing the direct-cost sum
            ' from step 8.
            strSQL = "   UPDATE D " & vbNewLine & _
                     "   SET   D." & tip.ToString & "Valoare=(" & formMateriale & "+" & formManopera & "+" & formUtilaj & "+" & formTransport & ")" & vbNewLine & _
                     "       , D." & tip.ToString & "       =(" & formMateriale & "+" & formManopera & "+" & formUtilaj & "+" & formTransport & ")" & vbNewLine & _
                     "   FROM Link_Decont_Deviz D " & vbNewLine & _
                     "   WHERE D.codDecont IN(" & coduriDecont & ")"
            aux = utilDB.executeNonQuery(strSQL, cmm)

            '*******************************************************************************************************************************************************************************
            '***11.Update recapitulatie pentru grupurile parinte din structura (indici)***
            '*******************************************************************************************************************************************************************************
            'I.Pentru Campurile: Valoare_Material, Valoare_Manopera, Valoare_Utilaj, Valoare_Transport
            'valorile sunt culese din legaturi cu valoare>0. Apoi se fac update la datele recapitulative de la nivelul respectiv
            'formez lista de update-uri
            Dim suma As String
            ' Builds SET assignments that zero six index totals for each of levels 0 to 5, 36
            ' columns in all. The first item gets no leading comma, because it is written while
            ' suma is still empty.
            Dim cnt As Long
            suma = ""
            For cnt = 0 To 5 'citesc toate nivelurile structurii indiciilor
                suma &= "    " & IIf(suma = "", " ", ",").ToString & "         TotalIndiciMaterial_" & cnt & " = 0" & vbNewLine
                suma &= "    ,         TotalIndiciManopera_" & cnt & " = 0" & vbNewLine
                suma &= "    ,           TotalIndiciUtilaj_" & cnt & " = 0" & vbNewLine
                suma &= "    ,        TotalIndiciTransport_" & cnt & " = 0" & vbNewLine
                suma &= "    ,      TotalIndiciOreManopera_" & cnt & " = 0" & vbNewLine
                suma &= "    , TotalIndiciGreutateMaterial_" & cnt & " = 0" & vbNewLine
            Next

            'Se fac update la zero pentru guparile parinte calculate
            strSQL = "   UPDATE R" & vbNewLine & _
                     "   SET  " & vbNewLine & _
                     suma & _
                     "   FROM RecapitulatieDecont  R " & vbNewLine & _
                     "   WHERE R.codDecont IN(" & coduriDecont & ")"
            ' Clears every recap row of the deconts before refilling. Any level that has no index
            ' row stays at 0.
            aux = utilDB.executeNonQuery(strSQL, cmm)

            'Se creeaza tabel temp cu valorile pentru indici la nivel document
            strSQL = "   SELECT codDecont, codDeviz, Nivel, " & vbNewLine & _
                     "       SUM(CASE WHEN         AplicatMaterial <> 0 THEN Valoare ELSE 0 END) AS         ValoareMaterial, " & vbNewLine & _
                     "       SUM(CASE WHEN         AplicatManopera <> 0 THEN Valoare ELSE 0 END) AS         ValoareManopera, " & vbNewLine & _
                     "       SUM(CASE WHEN           AplicatUtilaj <> 0 THEN Valoare ELSE 0 END) AS           ValoareUtilaj, " & vbNewLine & _
                     "       SUM(CASE WHEN        AplicatTransport <> 0 THEN Valoare ELSE 0 END) AS        ValoareTransport, " & vbNewLine & _
                     "       SUM(CASE WHEN AplicatGreutateMaterial <> 0 THEN Valoare ELSE 0 END) AS ValoareGreutateMaterial, " & vbNewLine & _
                     "       SUM(CASE WHEN      AplicatOreManopera <> 0 THEN Valoare ELSE 0 END) AS      ValoareOreManopera " & _
                     " " & vbNewLine & _
                     "   INTO " & tabelTemp_Valori & vbNewLine & _
                     "   FROM IndiciDecont I" & vbNewLine & _
                     "   WHERE I.codDecont IN(" & coduriDecont & ")" & vbNewLine & _
                     "   GROUP BY codDecont, codDeviz, Nivel"
            ' Sums IndiciDecont values per decont, deviz and level. Each total counts only rows
            ' whose matching Aplicat flag is nonzero. This block runs inside the quantity-type
            ' loop, so it repeats once per type with the same inputs.
            aux = utilDB.executeNonQuery(strSQL, cmm)

            'Calculam valorile in recapitulatie
            Dim nivel As Long = 0
            For nivel = 0 To 5
                ' Writes each level's sums into the recap columns with that level's suffix. Index
                ' rows at levels outside 0 to 5 are never copied.
                strSQL = vbTab & "UPDATE R" & vbNewLine & _
                         vbTab & "SET" & vbNewLine & _
                         vbTab & vbTab & " R.TotalIndiciMaterial_" & nivel & "        =TotalIndici.ValoareMaterial" & vbNewLine & _
                         vbTab & "   , R.TotalIndiciManopera_" & nivel & "        =TotalIndici.ValoareManopera" & vbNewLine & _
                         vbTab & "   , R.TotalIndiciUtilaj_" & nivel & "          =TotalIndici.ValoareUtilaj" & vbNewLine & _
                         vbTab & "   , R.TotalIndiciTransport_" & nivel & "       =TotalIndici.ValoareTransport" & vbNewLine & _
                         vbTab & "   , R.TotalIndiciGreutateMaterial_" & nivel & "=TotalIndici.ValoareGreutateMaterial" & vbNewLine & _
                         vbTab & "   , R.TotalIndiciOreManopera_" & nivel & "     =TotalIndici.ValoareOreManopera" & vbNewLine & _
                         vbTab & "FROM RecapitulatieDecont R INNER JOIN " & tabelTemp_Valori & " AS TotalIndici " & vbNewLine & _
                         vbTab & "    ON R.codDeviz = TotalIndici.codDeviz AND R.codDecont = TotalIndici.codDecont" & vbNewLine & _
                         vbTab & "WHERE TotalIndici.Nivel=" & nivel
                aux = utilDB.executeNonQuery(strSQL, cmm)
            Next

            '***sterg tabela temp
            strSQL = "DROP TABLE " & tabelTemp_Valori
            ' Drops the index staging table before the next quantity type recreates it, and before
            ' stage B reuses the name.
            aux = utilDB.executeNonQuery(strSQL, cmm)

            'Completez include versurile mai sus generate cu sumele
            '***Le introduc in joinul cu tabelul recapitulativ, am facut cate un tabel temporar(un produs cartezian),
            '   situatie in care trebuie sa-i fac update diferit
            Dim strCarAux1 As String = ""
            Dim strCarAux2 As String = ""
            Dim strCarAux3 As String = ""
            Dim strCarAux4 As String = ""
            Dim strCarAux5 As String = ""
            ' The four formula strings, five empty auxiliary strings, the quantity type, the count
            ' 5 and the electric-surcharge flag are passed in. The update below then uses the same
            ' formula variables, joined with RecapitulatieDecont R, so R's columns are available
            ' to those expressions.
            ModificaExpresiiIncludeRecapitulatie(formMateriale, _
                                                 formManopera, _
                                                 formUtilaj, _
                                                 strCarAux1, _
                                                 strCarAux2, _
                                                 formTransport, _
                                                 strCarAux3, _
                                                 strCarAux4, _
                                                 strCarAux5, _
                                                 tip, 5, aplicaSporDeEnergieElectrica)
            'fac update la devize
            strSQL = "   UPDATE D " & vbNewLine & _
                     "   SET   D." & tip.ToString & "Valoare=(" & formMateriale & "+" & formManopera & "+" & formUtilaj & "+" & formTransport & ")" & vbNewLine & _
                     "       , D." & tip.ToString & "       =(" & formMateriale & "+" & formManopera & "+" & formUtilaj & "+" & formTransport & ")" & vbNewLine & _
                     "   FROM Link_Decont_Deviz D INNER JOIN RecapitulatieDecont R " & vbNewLine & _
                     "        ON D.codDeviz=R.codDeviz  " & vbNewLine & _
                     "       AND D.codDecont = R.codDecont " & vbNewLine & _
                     "   WHERE D.codDecont IN(" & coduriDecont & ")"
            ' Revalues this type on every deviz that has a recap row, overwriting both the Valoare
            ' column and the type-named column set earlier in this pass.
            aux = utilDB.executeNonQuery(strSQL, cmm)
        Next


        '********************************************************************************************
        '***B preluăm valorile decontate la nivelul structurii decontului
        '********************************************************************************************
        strSQL = vbTab & "SELECT D.codStructura" & vbNewLine & _
                 vbTab & vbTab & ", SUM(LDD.TotalOfertat) AS TotalOfertat" & vbNewLine & _
                 vbTab & vbTab & ", SUM(LDD.RenuntatAnterior) AS RenuntatAnterior" & vbNewLine & _
                 vbTab & vbTab & ", SUM(LDD.Renuntat) AS Renuntat" & vbNewLine & _
                 vbTab & vbTab & ", SUM(LDD.RealizatAnterior) AS RealizatAnterior" & vbNewLine & _
                 vbTab & vbTab & ", SUM(LDD.Realizat) AS Realizat" & vbNewLine & _
                 vbTab & vbTab & ", SUM(LDD.Rest) AS Rest" & vbNewLine & _
                 vbTab & vbTab & ", SUM(LDD.TotalAdaugat) AS TotalAdaugat" & vbNewLine & _
                 "   INTO " & tabelTemp_Valori & vbNewLine & _
                 vbTab & "FROM Decont AS D INNER JOIN Link_Decont_Deviz AS LDD" & vbNewLine & _
                 vbTab & vbTab & " ON D.codDecont = LDD.codDecont" & vbNewLine & _
                 vbTab & "WHERE   LDD.codDecont IN (" & coduriDecont & ")" & vbNewLine & _
                 vbTab & "GROUP BY D.codStructura"
        ' After step 10 the type-named columns of Link_Decont_Deviz hold the valued totals, so
        ' these sums per decont structure are amounts rather than quantities.
        aux = utilDB.executeNonQuery(strSQL, cmm)

        ' Overwrites the structure rows of the deconts with those sums. Structures not in the
        ' staging table keep their values.
        strSQL = vbTab & "UPDATE Structura" & vbNewLine & _
                 vbTab & "SET   TotalOfertat     = PretDecont.TotalOfertat" & vbNewLine & _
                 vbTab & vbTab & ", RenuntatAnterior = PretDecont.RenuntatAnterior" & vbNewLine & _
                 vbTab & vbTab & ", Renuntat         = PretDecont.Renuntat" & vbNewLine & _
                 vbTab & vbTab & ", RealizatAnterior = PretDecont.RealizatAnterior" & vbNewLine & _
                 vbTab & vbTab & ", Realizat         = PretDecont.Realizat" & vbNewLine & _
                 vbTab & vbTab & ", Rest             = PretDecont.Rest" & vbNewLine & _
                 vbTab & vbTab & ", TotalAdaugat     = PretDecont.TotalAdaugat" & vbNewLine & _
                 vbTab & "FROM Structura INNER JOIN " & tabelTemp_Valori & " AS PretDecont" & vbNewLine & _
                 vbTab & vbTab & " ON Structura.codStructura = PretDecont.codStructura"
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '***sterg tabela temp
        strSQL = "DROP TABLE " & tabelTemp_Valori
        ' Frees the staging name for the investment-level query.
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '********************************************************************************************
        '*** COTA 100: TotalOfertat, RenuntatAnterior, Renuntat, RealizatAnterior, Realizat, Rest, TotalAdaugat
        '********************************************************************************************
        strSQL = vbTab & "SELECT SSP.codStructura" & vbNewLine & _
                 vbTab & vbTab & ", SUM(SDec.TotalOfertat) AS TotalOfertat" & vbNewLine & _
                 vbTab & vbTab & ", SUM(SDec.RenuntatAnterior) AS RenuntatAnterior" & vbNewLine & _
                 vbTab & vbTab & ", SUM(SDec.Renuntat) AS Renuntat" & vbNewLine & _
                 vbTab & vbTab & ", SUM(SDec.RealizatAnterior) AS RealizatAnterior" & vbNewLine & _
                 vbTab & vbTab & ", SUM(SDec.Realizat) AS Realizat" & vbNewLine & _
                 vbTab & vbTab & ", SUM(SDec.Rest) AS Rest" & vbNewLine & _
                 vbTab & vbTab & ", SUM(SDec.TotalAdaugat) AS TotalAdaugat" & vbNewLine & _
                 "   INTO " & tabelTemp_Valori & vbNewLine & _
                 vbTab & "FROM Structura AS SInv " & vbNewLine & _
                 vbTab & vbTab & "INNER JOIN Structura AS SOb" & vbNewLine & _
                 vbTab & vbTab & vbTab & " ON SOb.codParinte = SInv.codStructura" & vbNewLine & _
                 vbTab & vbTab & "INNER JOIN Structura AS SDev" & vbNewLine & _
                 vbTab & vbTab & vbTab & " ON SOb.codStructura = SDev.codParinte " & vbNewLine & _
                 vbTab & vbTab & "INNER JOIN Structura AS SDec" & vbNewLine & _
                 vbTab & vbTab & vbTab & " ON SDev.codStructura = SDec.codParinte " & vbNewLine & _
                 vbTab & vbTab & "INNER JOIN Decont AS D" & vbNewLine & _
                 vbTab & vbTab & vbTab & " ON SDec.codStructura = D.codStructura " & vbNewLine & _
                 vbTab & vbTab & "INNER JOIN Structura AS SSP" & vbNewLine & _
                 vbTab & vbTab & vbTab & " ON SInv.codStructura = SSP.codParinte " & vbNewLine & _
                 vbTab & vbTab & "INNER JOIN Link_SituatiiPlata_Decont AS LSPD" & vbNewLine & _
                 vbTab & vbTab & vbTab & " ON LSPD.codStructuraSituatiePlata = SSP.codStructura " & vbNewLine & _
                 vbTab & vbTab & vbTab & "AND LSPD.codStructuraDecont = SDec.codStructura" & vbNewLine & _
                 vbTab & "WHERE   D.codDecont IN (" & coduriDecont & ")" & vbNewLine & _
                 vbTab & vbTab & "AND SInv.Nivel = " & 100L & vbNewLine & _
                 vbTab & vbTab & "AND (SDev.Nivel = " & enum_NivelStructuri.Deviz & " OR SDev.Nivel = " & enum_NivelStructuri.ListaEchipamente & ")" & vbNewLine & _
                 vbTab & vbTab & "AND (SDec.Nivel = " & enum_NivelStructuri.DecontDeviz & " OR SDec.Nivel = " & enum_NivelStructuri.DecontEchipament & ")" & vbNewLine & _
                 vbTab & vbTab & "AND  SSP.Nivel = " & enum_NivelStructuri.DecontInvestitie & vbNewLine & _
                 vbTab & "GROUP BY SSP.codStructura"
        ' Walks Structura from a level-100 root through its child, then deviz or equipment-list
        ' children, then their decont structures, and reaches the payment-structure child of the
        ' same root through Link_SituatiiPlata_Decont. It sums the decont structures' totals just
        ' written, grouped per payment structure.
        aux = utilDB.executeNonQuery(strSQL, cmm)

        ' Writes the sums onto each payment structure and sets InvestitieCalculata to 1.
        strSQL = vbTab & "UPDATE Structura" & vbNewLine & _
                 vbTab & "SET   TotalOfertat        = PretDecont.TotalOfertat" & vbNewLine & _
                 vbTab & vbTab & ", RenuntatAnterior    = PretDecont.RenuntatAnterior" & vbNewLine & _
                 vbTab & vbTab & ", Renuntat            = PretDecont.Renuntat" & vbNewLine & _
                 vbTab & vbTab & ", RealizatAnterior    = PretDecont.RealizatAnterior" & vbNewLine & _
                 vbTab & vbTab & ", Realizat            = PretDecont.Realizat" & vbNewLine & _
                 vbTab & vbTab & ", Rest                = PretDecont.Rest" & vbNewLine & _
                 vbTab & vbTab & ", TotalAdaugat        = PretDecont.TotalAdaugat" & vbNewLine & _
                 vbTab & vbTab & ", InvestitieCalculata = CAST(1 AS BIT)" & vbNewLine & _
                 vbTab & "FROM Structura INNER JOIN " & tabelTemp_Valori & " AS PretDecont" & vbNewLine & _
                 vbTab & vbTab & " ON Structura.codStructura = PretDecont.codStructura"
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '***sterg tabela temp
        strSQL = "DROP TABLE " & tabelTemp_Valori
        ' Frees the staging name for the final root-level query.
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '********************************************************************************************
        '*** COTA 100: Rest= Valoare-Renuntat-Realizat;  Pentru partea de lucrari noi
        '********************************************************************************************
        strSQL = vbTab & "SELECT SInv.codStructura" & vbNewLine & _
                 vbTab & vbTab & ", SUM(SDec.Renuntat) AS Renuntat" & vbNewLine & _
                 vbTab & vbTab & ", SUM(SDec.Realizat) AS Realizat" & vbNewLine & _
                 vbTab & vbTab & ", SUM(SDec.TotalAdaugat) AS TotalAdaugat" & vbNewLine & _
                 "   INTO " & tabelTemp_Valori & vbNewLine & _
                 vbTab & "FROM Structura AS SInv " & vbNewLine & _
                 vbTab & vbTab & "INNER JOIN Structura AS SOb" & vbNewLine & _
                 vbTab & vbTab & vbTab & " ON SOb.codParinte = SInv.codStructura" & vbNewLine & _
                 vbTab & vbTab & "INNER JOIN Structura AS SDev" & vbNewLine & _
                 vbTab & vbTab & vbTab & " ON SOb.codStructura = SDev.codParinte " & vbNewLine & _
                 vbTab & vbTab & "INNER JOIN Structura AS SDec" & vbNewLine & _
                 vbTab & vbTab & vbTab & " ON SDev.codStructura = SDec.codParinte " & vbNewLine & _
                 vbTab & vbTab & "INNER JOIN Decont AS D" & vbNewLine & _
                 vbTab & vbTab & vbTab & " ON SDec.codStructura = D.codStructura " & vbNewLine & _
                 vbTab & vbTab & "INNER JOIN (SELECT DISTINCT codDecont FROM Link_Decont_Deviz) AS LDD" & vbNewLine & _
                 vbTab & vbTab & vbTab & " ON D.codDecont = LDD.codDecont" & vbNewLine & _
                 vbTab & vbTab & "INNER JOIN Structura AS SSP" & vbNewLine & _
                 vbTab & vbTab & vbTab & " ON SInv.codStructura = SSP.codParinte " & vbNewLine & _
                 vbTab & vbTab & "INNER JOIN Link_SituatiiPlata_Decont AS LSPD" & vbNewLine & _
                 vbTab & vbTab & vbTab & " ON LSPD.codStructuraSituatiePlata = SSP.codStructura " & vbNewLine & _
                 vbTab & vbTab & vbTab & "AND LSPD.codStructuraDecont = SDec.codStructura" & vbNewLine & _
                 vbTab & "WHERE   LDD.codDecont IN (" & coduriDecont & ")" & vbNewLine & _
                 vbTab & vbTab & "AND SInv.Nivel = " & 100L & vbNewLine & _
                 vbTab & vbTab & "AND SDev.Nivel = " & enum_NivelStructuri.Deviz & vbNewLine & _
                 vbTab & vbTab & "AND SDec.Nivel = " & enum_NivelStructuri.DecontDeviz & vbNewLine & _
                 vbTab & vbTab & "AND  SSP.Nivel = " & enum_NivelStructuri.DecontInvestitie & vbNewLine & _
                 vbTab & "GROUP BY SInv.codStructura"
        ' Same chain, restricted to deviz and decont-deviz levels and grouped per root.
        ' Link_Decont_Deviz is reduced to distinct decont codes first, because a decont linked to
        ' several devize would otherwise repeat each structure row and inflate the sums.
        aux = utilDB.executeNonQuery(strSQL, cmm)

        ' Updates the root row itself. TotalOfertat takes the root's own Valoare, the Anterior
        ' columns are set to NULL, and Rest is Valoare − Renuntat − Realizat. For example, Valoare
        ' 10000, Renuntat 500 and Realizat 3000 give Rest 6500.
        strSQL = vbTab & "UPDATE Structura" & vbNewLine & _
                 vbTab & "SET   TotalOfertat        = Valoare" & vbNewLine & _
                 vbTab & vbTab & ", RenuntatAnterior    = NULL" & vbNewLine & _
                 vbTab & vbTab & ", Renuntat            = PretDecont.Renuntat" & vbNewLine & _
                 vbTab & vbTab & ", RealizatAnterior    = NULL" & vbNewLine & _
                 vbTab & vbTab & ", Realizat            = PretDecont.Realizat" & vbNewLine & _
                 vbTab & vbTab & ", Rest                = Valoare-PretDecont.Renuntat-PretDecont.Realizat" & vbNewLine & _
                 vbTab & vbTab & ", TotalAdaugat        = PretDecont.TotalAdaugat" & vbNewLine & _
                 vbTab & vbTab & ", InvestitieCalculata = CAST(1 AS BIT)" & vbNewLine & _
                 vbTab & "FROM Structura INNER JOIN " & tabelTemp_Valori & " AS PretDecont" & vbNewLine & _
                 vbTab & vbTab & " ON Structura.codStructura = PretDecont.codStructura"
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '***sterg tabela temp
        strSQL = "DROP TABLE " & tabelTemp_Valori
        ' After this last drop the staging name is free again. The closing call then receives the
        ' same command and decont codes, once every total above has been written.
        aux = utilDB.executeNonQuery(strSQL, cmm)

        '***La sfârsit, verificăm toate decontările investiţiei pentru a seta flagul generalpentruinvestitie***
        SeteazaFlagDecont_PrezentaCantitatiDecontate(cmm, coduriDecont)
    End Sub

#End Region

End Class
