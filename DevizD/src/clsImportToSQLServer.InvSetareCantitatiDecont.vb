' Copies executed quantities and current prices into the decont tables of an Access database
' through the OleDb connection that each method receives, using joined Access SQL UPDATE
' statements. InvSetareCantitatiDecont writes the Realizat and Renuntat columns of
' Link_Decont_GrupResursaDecont from the execution-report tables. InvSetareSubCantitatiDecontate
' then spreads those group values down to Link_GrupResursaDecont_ResursaDecont and
' GrupResursaParintiDecont, so it only has data to spread after the first has run.
' InvSetarePreturiActualizateDecont fills the Decontare price columns of ResursaDecont. All three
' share the _sqls and _rezultatAccess fields and the _PrfLkTbMainInv table prefix, and bracket
' their steps with RaporteazaProgres, stopping with Cancelled when a report returns it.
Option Compare Text

Imports System
Imports System.Linq
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO.Stream

Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Imports clsCriptare = GarneTo.Utilitare.Criptare

Partial Public Class clsImportToSQLServer

    ''' <summary>
    ''' For each of the two column names, runs four UPDATEs. The first handles article groups
    ''' (GrupResursaDecont.Tip 'A') from LinkRaportExecutieArticol. The other three handle detailed
    ''' groups (Tip 'D') from the material, labour and equipment report tables, reaching
    ''' ResursaDecont by resource type. Tables named with the _PrfLkTbMainInv prefix come from that
    ''' prefixed source, while unprefixed tables such as GrupResursaDecont are addressed directly on
    ''' the connection. The connection is only passed through to ExecuteNonQuery.
    ''' </summary>
    Private Function InvSetareCantitatiDecont(ByRef cnnDBInvestitii As OleDbConnection) As tipRaportareProgres
        ' The cancellation check comes before any SQL, so a cancel here leaves this step's tables
        ' untouched.
        If RaporteazaProgres("Import Cantitati decontate...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        ' Each name is used twice in the SQL: as the target column in SET and as the literal
        ' matched against the report table's Tip column. With "Realizat", rows whose Tip is
        ' 'Realizat' fill the column Realizat.
        Dim str As String = " Realizat Renuntat"
        ' Trim drops the leading space before Split, giving exactly {"Realizat", "Renuntat"}.
        ' Without it, Split would also yield an empty first element, and that would build "SET
        ' Link_Decont_GrupResursaDecont. = ...".
        Dim s() As String = str.Trim.Split(" "c)
        Dim s1 As String
        For Each s1 In s
            ' Article-level quantities. The RIGHT JOIN keeps every report article row even when
            ' its CodNC has no NC row, and the WHERE then keeps only rows where NC.CodNC Is Null.
            ' Those are rows with no matching NC, or with a Null CodNC. CantitateNC must also be
            ' Null or 0. A row reaches the decont group only when position, deviz, group code and
            ' the decont (through LinkRaportExecutieDecont) all match.
            _sqls = "UPDATE " & vbCrLf & _
                    "    (" & vbCrLf & _
                    "        (" & vbCrLf & _
                    "            (" & _PrfLkTbMainInv & "NC AS NC RIGHT JOIN " & _PrfLkTbMainInv & "LinkRaportExecutieArticol AS LinkRaportExecutieArticol " & vbCrLf & _
                    "                    ON NC.CodNC = LinkRaportExecutieArticol.CodNC" & vbCrLf & _
                    "            ) INNER JOIN " & _PrfLkTbMainInv & "LinkRaportExecutieDecont AS LinkRaportExecutieDecont" & vbCrLf & _
                    "                   ON LinkRaportExecutieArticol.codRaportExecutie = LinkRaportExecutieDecont.codRaportExecutie" & vbCrLf & _
                    "        ) INNER JOIN GrupResursaDecont" & vbCrLf & _
                    "               ON (LinkRaportExecutieArticol.Pozitie = GrupResursaDecont.PozitieInDeviz)" & vbCrLf & _
                    "              AND (LinkRaportExecutieDecont.codDecont = GrupResursaDecont.codDecont) " & vbCrLf & _
                    "              AND (LinkRaportExecutieArticol.codDeviz = GrupResursaDecont.codDeviz) " & vbCrLf & _
                    "              AND (LinkRaportExecutieArticol.codGrupResursa = GrupResursaDecont.codGrupResursa)" & vbCrLf & _
                    "    ) INNER JOIN Link_Decont_GrupResursaDecont" & vbCrLf & _
                    "           ON (GrupResursaDecont.codGrupResursa = Link_Decont_GrupResursaDecont.codGrupResursa) " & vbCrLf & _
                    "          AND (GrupResursaDecont.PozitieInDeviz = Link_Decont_GrupResursaDecont.PozitieInDeviz) " & vbCrLf & _
                    "          AND (GrupResursaDecont.codDecont = Link_Decont_GrupResursaDecont.codDecont) " & vbCrLf & _
                    "          AND (GrupResursaDecont.codDeviz = Link_Decont_GrupResursaDecont.codDeviz) " & vbCrLf & _
                    "SET Link_Decont_GrupResursaDecont." & s1.Trim & " = LinkRaportExecutieArticol.Cantitate " & vbCrLf & _
                    "WHERE (((GrupResursaDecont.Tip)='A') " & vbCrLf & _
                    "         AND ((LinkRaportExecutieArticol.Tip)='" & s1.Trim & "') " & vbCrLf & _
                    "         AND ((LinkRaportExecutieArticol.CantitateNC) Is Null Or (LinkRaportExecutieArticol.CantitateNC)=0) " & vbCrLf & _
                    "         AND ((NC.CodNC) Is Null))"
            ' Runs the statement on the Access connection; the result goes into _rezultatAccess,
            ' and each later call in this method overwrites it.
            _rezultatAccess = GarneTo.Utilitare.utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

            ' Material quantities for detailed groups. Here GRD is joined only by decont, deviz
            ' and position, not by group code, so the specific group is pinned through L_GRD_RD
            ' and through the ResursaDecont row whose codSursa equals the report's codMaterial.
            ' RD.Tip 1, 4 and 5 are the types taken from this table. The LEFT JOIN plus NC.CodNC
            ' Is Null keeps only report rows without a matching NC.
            _sqls = "UPDATE ResursaDecont AS RD INNER JOIN " & vbCrLf & _
                    "    (" & vbCrLf & _
                    "        (" & vbCrLf & _
                    "            (" & vbCrLf & _
                    "                (" & vbCrLf & _
                    "                    (" & _PrfLkTbMainInv & "LinkRaportExecutieMaterial AS LREM " & vbCrLf & _
                    "                            LEFT JOIN " & _PrfLkTbMainInv & "NC AS NC" & vbCrLf & _
                    "                                ON LREM.CodNC = NC.CodNC" & vbCrLf & _
                    "                    ) INNER JOIN " & _PrfLkTbMainInv & "LinkRaportExecutieDecont AS LRED" & vbCrLf & _
                    "                           ON LREM.codRaportExecutie = LRED.codRaportExecutie" & vbCrLf & _
                    "                ) INNER JOIN GrupResursaDecont AS GRD" & vbCrLf & _
                    "                       ON (LRED.codDecont = GRD.codDecont) " & vbCrLf & _
                    "                      AND (LREM.codDeviz = GRD.codDeviz) " & vbCrLf & _
                    "                      AND (LREM.Pozitie = GRD.PozitieInDeviz)" & vbCrLf & _
                    "            ) INNER JOIN Link_Decont_GrupResursaDecont AS L_D_GRD" & vbCrLf & _
                    "                   ON (GRD.codGrupResursa = L_D_GRD.codGrupResursa) " & vbCrLf & _
                    "                  AND (GRD.PozitieInDeviz = L_D_GRD.PozitieInDeviz) " & vbCrLf & _
                    "                  AND (GRD.codDecont = L_D_GRD.codDecont) " & vbCrLf & _
                    "                  AND (GRD.codDeviz = L_D_GRD.codDeviz)" & vbCrLf & _
                    "        ) INNER JOIN Link_GrupResursaDecont_ResursaDecont AS L_GRD_RD" & vbCrLf & _
                    "               ON (GRD.codGrupResursa = L_GRD_RD.codGrupResursa) " & vbCrLf & _
                    "              AND (GRD.PozitieInDeviz = L_GRD_RD.PozitieInDeviz) " & vbCrLf & _
                    "              AND (GRD.codDecont = L_GRD_RD.codDecont)" & vbCrLf & _
                    "              AND (GRD.codDeviz = L_GRD_RD.codDeviz)" & vbCrLf & _
                    "    ) ON (RD.codSursa = LREM.codMaterial)" & vbCrLf & _
                    "     AND (RD.codResursa = L_GRD_RD.codResursa)" & vbCrLf & _
                    "     AND (RD.codDecont = L_GRD_RD.codDecont)" & vbCrLf & _
                    "     AND (RD.codDeviz = L_GRD_RD.codDeviz) " & vbCrLf & _
                    "SET L_D_GRD." & s1.Trim & " = LREM.Cantitate" & _
                    vbCrLf & "WHERE (((RD.Tip) In (1,4,5)) AND ((NC.CodNC) Is Null) AND ((GRD.Tip)='D')) " & _
                    vbCrLf & "         AND ((LREM.Tip)='" & s1.Trim & "')"
            _rezultatAccess = GarneTo.Utilitare.utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

            ' Same join shape as the material statement, but reading LinkRaportExecutieManopera,
            ' matching RD.codSursa to codManopera and limiting ResursaDecont to Tip 2. The alias
            ' LREM is reused for this table.
            _sqls = "UPDATE ResursaDecont AS RD INNER JOIN " & vbCrLf & _
                    "    (" & vbCrLf & _
                    "        (" & vbCrLf & _
                    "            (" & vbCrLf & _
                    "                (" & vbCrLf & _
                    "                    (" & _PrfLkTbMainInv & "LinkRaportExecutieManopera AS LREM " & vbCrLf & _
                    "                            LEFT JOIN " & _PrfLkTbMainInv & "NC AS NC" & vbCrLf & _
                    "                                ON LREM.CodNC = NC.CodNC" & vbCrLf & _
                    "                    ) INNER JOIN " & _PrfLkTbMainInv & "LinkRaportExecutieDecont AS LRED" & vbCrLf & _
                    "                           ON LREM.codRaportExecutie = LRED.codRaportExecutie" & vbCrLf & _
                    "                ) INNER JOIN GrupResursaDecont AS GRD" & vbCrLf & _
                    "                       ON (LRED.codDecont = GRD.codDecont) " & vbCrLf & _
                    "                      AND (LREM.codDeviz = GRD.codDeviz) " & vbCrLf & _
                    "                      AND (LREM.Pozitie = GRD.PozitieInDeviz)" & vbCrLf & _
                    "            ) INNER JOIN Link_Decont_GrupResursaDecont AS L_D_GRD" & vbCrLf & _
                    "                   ON (GRD.codGrupResursa = L_D_GRD.codGrupResursa) " & vbCrLf & _
                    "                  AND (GRD.PozitieInDeviz = L_D_GRD.PozitieInDeviz) " & vbCrLf & _
                    "                  AND (GRD.codDecont = L_D_GRD.codDecont) " & vbCrLf & _
                    "                  AND (GRD.codDeviz = L_D_GRD.codDeviz)" & vbCrLf & _
                    "        ) INNER JOIN Link_GrupResursaDecont_ResursaDecont AS L_GRD_RD" & vbCrLf & _
                    "               ON (GRD.codGrupResursa = L_GRD_RD.codGrupResursa) " & vbCrLf & _
                    "              AND (GRD.PozitieInDeviz = L_GRD_RD.PozitieInDeviz) " & vbCrLf & _
                    "              AND (GRD.codDecont = L_GRD_RD.codDecont)" & vbCrLf & _
                    "              AND (GRD.codDeviz = L_GRD_RD.codDeviz)" & vbCrLf & _
                    "    ) ON (RD.codSursa = LREM.codManopera)" & vbCrLf & _
                    "     AND (RD.codResursa = L_GRD_RD.codResursa)" & vbCrLf & _
                    "     AND (RD.codDecont = L_GRD_RD.codDecont)" & vbCrLf & _
                    "     AND (RD.codDeviz = L_GRD_RD.codDeviz) " & vbCrLf & _
                    "SET L_D_GRD." & s1.Trim & " = LREM.Cantitate" & _
                    vbCrLf & "WHERE (((RD.Tip) In (2)) AND ((NC.CodNC) Is Null) AND ((GRD.Tip)='D')) " & _
                    vbCrLf & "         AND ((LREM.Tip)='" & s1.Trim & "')"
            _rezultatAccess = GarneTo.Utilitare.utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

            ' Same join shape again for LinkRaportExecutieUtilaj, matching RD.codSursa to
            ' codUtilaj and limiting ResursaDecont to Tip 3, so the three detailed statements
            ' cover types 1 to 5 between them.
            _sqls = "UPDATE ResursaDecont AS RD INNER JOIN " & vbCrLf & _
                    "    (" & vbCrLf & _
                    "        (" & vbCrLf & _
                    "            (" & vbCrLf & _
                    "                (" & vbCrLf & _
                    "                    (" & _PrfLkTbMainInv & "LinkRaportExecutieUtilaj AS LREM " & vbCrLf & _
                    "                            LEFT JOIN " & _PrfLkTbMainInv & "NC AS NC" & vbCrLf & _
                    "                                ON LREM.CodNC = NC.CodNC" & vbCrLf & _
                    "                    ) INNER JOIN " & _PrfLkTbMainInv & "LinkRaportExecutieDecont AS LRED" & vbCrLf & _
                    "                           ON LREM.codRaportExecutie = LRED.codRaportExecutie" & vbCrLf & _
                    "                ) INNER JOIN GrupResursaDecont AS GRD" & vbCrLf & _
                    "                       ON (LRED.codDecont = GRD.codDecont) " & vbCrLf & _
                    "                      AND (LREM.codDeviz = GRD.codDeviz) " & vbCrLf & _
                    "                      AND (LREM.Pozitie = GRD.PozitieInDeviz)" & vbCrLf & _
                    "            ) INNER JOIN Link_Decont_GrupResursaDecont AS L_D_GRD" & vbCrLf & _
                    "                   ON (GRD.codGrupResursa = L_D_GRD.codGrupResursa) " & vbCrLf & _
                    "                  AND (GRD.PozitieInDeviz = L_D_GRD.PozitieInDeviz) " & vbCrLf & _
                    "                  AND (GRD.codDecont = L_D_GRD.codDecont) " & vbCrLf & _
                    "                  AND (GRD.codDeviz = L_D_GRD.codDeviz)" & vbCrLf & _
                    "        ) INNER JOIN Link_GrupResursaDecont_ResursaDecont AS L_GRD_RD" & vbCrLf & _
                    "               ON (GRD.codGrupResursa = L_GRD_RD.codGrupResursa) " & vbCrLf & _
                    "              AND (GRD.PozitieInDeviz = L_GRD_RD.PozitieInDeviz) " & vbCrLf & _
                    "              AND (GRD.codDecont = L_GRD_RD.codDecont)" & vbCrLf & _
                    "              AND (GRD.codDeviz = L_GRD_RD.codDeviz)" & vbCrLf & _
                    "    ) ON (RD.codSursa = LREM.codUtilaj)" & vbCrLf & _
                    "     AND (RD.codResursa = L_GRD_RD.codResursa)" & vbCrLf & _
                    "     AND (RD.codDecont = L_GRD_RD.codDecont)" & vbCrLf & _
                    "     AND (RD.codDeviz = L_GRD_RD.codDeviz) " & vbCrLf & _
                    "SET L_D_GRD." & s1.Trim & " = LREM.Cantitate" & _
                    vbCrLf & "WHERE (((RD.Tip) In (3)) AND ((NC.CodNC) Is Null) AND ((GRD.Tip)='D')) " & _
                    vbCrLf & "         AND ((LREM.Tip)='" & s1.Trim & "')"
            _rezultatAccess = GarneTo.Utilitare.utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        Next
        ' Cancelled is returned here after all updates have run, so it only tells the caller to
        ' skip later steps.
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        Return tipRaportareProgres.Continuare
    End Function

    ''' <summary>
    ''' Derives per-resource and per-parent-group quantities from the group values in
    ''' Link_Decont_GrupResursaDecont. For each column name it runs three UPDATEs in a fixed order:
    ''' resources of directly linked groups, then resources of child groups through their parent,
    ''' then rescaling of the child-group rows themselves.
    ''' </summary>
    Private Function InvSetareSubCantitatiDecontate(ByRef cnnDBInvestitii As OleDbConnection) As tipRaportareProgres
        If RaporteazaProgres("Setare Cantitati Decontate Retete", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        Dim str As String = " Realizat Renuntat"
        ' Access expression for the surcharge multiplier, chosen by resource type: 1 material, 2
        ' labour, 3 equipment, 4 transport; any other type adds 0. Example: RD.Tip = 2 with
        ' SporManopera = 15 gives (1 + 15/100) = 1.15, and RD.Tip = 5 gives 1. A Null surcharge
        ' makes the whole product Null under Access Null propagation.
        Dim strModulLucru As String = "(1+(IIF(RD.Tip=1,L_GRD_RD.SporMaterial,IIF(RD.Tip=2,L_GRD_RD.SporManopera,IIF(RD.Tip=3,L_GRD_RD.SporUtilaj,IIF(RD.Tip=4,L_GRD_RD.SporTransport,0)))))/100)"
        Dim s() As String = str.Trim.Split(" "c)
        Dim s1 As String

        For Each s1 In s
            ' Direct groups: resource value = Ofertat × group value × multiplier. Example: Ofertat
            ' 10, L_D_GRD.Realizat 0.5, Tip 1 with SporMaterial 10 gives 10 × 0.5 × 1.1 = 5.5. The
            ' target must be 0 or Null, so values already set are kept. The source test ">0 OR <0"
            ' excludes both zero and Null.
            _sqls = "UPDATE (Link_Decont_GrupResursaDecont AS L_D_GRD " & vbCrLf & _
                    "             INNER JOIN Link_GrupResursaDecont_ResursaDecont AS L_GRD_RD" & vbCrLf & _
                    "                   ON (L_D_GRD.codDeviz = L_GRD_RD.codDeviz)" & vbCrLf & _
                    "                  AND (L_D_GRD.codDecont = L_GRD_RD.codDecont) " & vbCrLf & _
                    "                  AND (L_D_GRD.PozitieInDeviz = L_GRD_RD.PozitieInDeviz)" & vbCrLf & _
                    "                  AND (L_D_GRD.codGrupResursa = L_GRD_RD.codGrupResursa))" & vbCrLf & _
                    "              INNER JOIN ResursaDecont AS RD" & vbCrLf & _
                    "                   ON (RD.codDeviz = L_GRD_RD.codDeviz)" & vbCrLf & _
                    "                  AND (RD.codDecont = L_GRD_RD.codDecont) " & vbCrLf & _
                    "                  AND (RD.codResursa = L_GRD_RD.codResursa)" & vbCrLf & _
                    "SET L_GRD_RD." & s1.Trim & " = L_GRD_RD.Ofertat * L_D_GRD." & s1 & " * " & strModulLucru & _
                    vbCrLf & "WHERE       (L_GRD_RD." & s1.Trim & "=0 OR L_GRD_RD." & s1.Trim & " Is Null) " & _
                    vbCrLf & "       AND  ( L_D_GRD." & s1.Trim & ">0 OR  L_D_GRD." & s1.Trim & "<0)"
            ' Executes the direct-group spread before the parent-based one, so resources filled
            ' here are no longer 0 or Null and are skipped by the next statement.
            _rezultatAccess = GarneTo.Utilitare.utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

            ' Child groups: GRPD links a child group (codGrupResursa) to its parent (codParinte),
            ' and L_D_GRD is joined on the parent, so the parent's decont value is used. Resource
            ' value = Ofertat × GRPD value × parent value × multiplier. Example: Ofertat 4,
            ' GRPD.Realizat 2, parent 0.5, multiplier 1 gives 4. Only empty targets are filled,
            ' and both factors must be nonzero.
            _sqls = "UPDATE (Link_Decont_GrupResursaDecont AS L_D_GRD " & vbCrLf & _
                    "         INNER JOIN (GrupResursaParintiDecont AS GRPD " & vbCrLf & _
                    "                 INNER JOIN Link_GrupResursaDecont_ResursaDecont AS L_GRD_RD" & vbCrLf & _
                    "                      ON (GRPD.codGrupResursa = L_GRD_RD.codGrupResursa) " & vbCrLf & _
                    "                     AND (GRPD.PozitieInDeviz = L_GRD_RD.PozitieInDeviz) " & vbCrLf & _
                    "                     AND (GRPD.codDecont = L_GRD_RD.codDecont) " & vbCrLf & _
                    "                     AND (GRPD.codDeviz = L_GRD_RD.codDeviz)) " & vbCrLf & _
                    "              ON (L_D_GRD.codGrupResursa = GRPD.codParinte) " & vbCrLf & _
                    "             AND (L_D_GRD.PozitieInDeviz = GRPD.PozitieInDeviz) " & vbCrLf & _
                    "             AND (L_D_GRD.codDecont = GRPD.codDecont) " & vbCrLf & _
                    "             AND (L_D_GRD.codDeviz = GRPD.codDeviz)) " & vbCrLf & _
                    "       INNER JOIN ResursaDecont AS RD" & vbCrLf & _
                    "              ON (RD.codDeviz = L_GRD_RD.codDeviz)" & vbCrLf & _
                    "             AND (RD.codDecont = L_GRD_RD.codDecont) " & vbCrLf & _
                    "             AND (RD.codResursa = L_GRD_RD.codResursa)" & vbCrLf & _
                    "SET L_GRD_RD." & s1.Trim & " = L_GRD_RD.Ofertat * GRPD." & s1 & " * L_D_GRD." & s1 & " * " & strModulLucru & _
                    vbCrLf & "WHERE      (L_GRD_RD." & s1.Trim & "=0 Or L_GRD_RD." & s1.Trim & " Is Null)" & _
                    vbCrLf & "       AND ( L_D_GRD." & s1.Trim & ">0 Or  L_D_GRD." & s1.Trim & "<0) " & _
                    vbCrLf & "       AND (    GRPD." & s1.Trim & ">0 Or     GRPD." & s1.Trim & "<0)"
            ' This reads GRPD's column before the next statement overwrites it, so the order of
            ' these two statements matters within each pass.
            _rezultatAccess = GarneTo.Utilitare.utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

            ' Rescales each child-group row to GRPD.Ofertat × parent decont value, only where both
            ' are nonzero. Example: Ofertat 3, parent 0.5 gives 1.5. Rows whose column is 0 or
            ' Null stay as they are. The Realizat pass finishes all three statements before the
            ' Renuntat pass starts.
            _sqls = "UPDATE GrupResursaParintiDecont AS GRPD " & vbCrLf & _
                    "         INNER JOIN Link_Decont_GrupResursaDecont AS L_D_GRD " & vbCrLf & _
                    "              ON (L_D_GRD.codGrupResursa = GRPD.codParinte) " & vbCrLf & _
                    "             AND (L_D_GRD.PozitieInDeviz = GRPD.PozitieInDeviz) " & vbCrLf & _
                    "             AND (L_D_GRD.codDecont = GRPD.codDecont) " & vbCrLf & _
                    "             AND (L_D_GRD.codDeviz = GRPD.codDeviz)" & vbCrLf & _
                    "SET GRPD." & s1.Trim & " = GRPD.Ofertat * L_D_GRD." & s1 & _
                    vbCrLf & "WHERE      ( L_D_GRD." & s1.Trim & ">0 Or  L_D_GRD." & s1.Trim & "<0) " & _
                    vbCrLf & "       AND (    GRPD." & s1.Trim & ">0 Or     GRPD." & s1.Trim & "<0)"
            _rezultatAccess = GarneTo.Utilitare.utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        Next
        ' As in the quantity import, a cancel reported here arrives after the updates have
        ' executed.
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        Return tipRaportareProgres.Continuare

    End Function

    ''' <summary>
    ''' Fills the Decontare price fields of ResursaDecont in three independent steps: materials (Tip
    ''' 1 or 4), labour (Tip 2) and equipment (Tip 3). Each step has its own start and end progress
    ''' report, and any of the six reports can stop the method early with Cancelled, leaving the
    ''' later steps unrun.
    ''' </summary>
    Private Function InvSetarePreturiActualizateDecont(ByRef cnnDBInvestitii As OleDbConnection) As tipRaportareProgres
        'Materiale Standard si de Inlocuire:
        If RaporteazaProgres("Setare Preturi Actualizate Materiale...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            ' Returning here skips all three price updates.
            Return tipRaportareProgres.Cancelled
        End If
        ' The derived table PreturiMateriale starts from the decont-to-price links. The RIGHT JOIN
        ' to MaterialOferta keeps each link row even without a price or offer, and the LEFT JOINs
        ' add classification, transport and partner data, so missing matches write Null into those
        ' Decontare fields. The INNER JOIN to LinkOfertaTehnologic on offer and material drops
        ' rows without a conversion, and its Raport divides the price: Pret 120 with Raport 12
        ' gives 10. Fix truncates toward zero, so codPretMaterialOferta 312345678 gives index 3.
        _sqls = "   UPDATE ResursaDecont INNER JOIN  " & vbCrLf & _
                "              ( " & vbCrLf & _
                "                   (" & vbCrLf & _
                "                       SELECT Lk_Dev_PrMatOf.codDecont, " & vbCrLf & _
                "                           MatOf.codMaterialOferta, Lk_Dev_PrMatOf.CodMaterial, PrMatOf.Pret, PrMatOf.Moneda, " & vbCrLf & _
                "                           PrMatOf.Data, MatOf.codEx, MatOf.Denumire, MatOf.UM, MatOf.codPartener, Parteneri.Denumire AS DenumirePartener, " & vbCrLf & _
                "                           Link_OfertaCPSA.codCAEN AS codGrup1Oferta, Link_OfertaCPSA.codCPSA AS codGrup2Oferta, " & vbCrLf & _
                "                           CAEN.Denumire AS DenumireGrup1Oferta, CPSA.Denumire AS DenumireGrup2Oferta, PretAuto.Pret AS PretAuto, " & vbCrLf & _
                "                           PretAuto.Moneda AS MonedaPretAuto, PretAuto.Data AS DataPretAuto, ParcAuto.Denumire AS DenumireAuto, " & vbCrLf & _
                "                           ParcAuto.TipTransport AS TipAuto, ParcAuto.VitezaMedie AS VitezaAuto, PrMatOf.codPretMaterialOferta " & vbCrLf & _
                "                       FROM " & vbCrLf & _
                "                           (" & vbCrLf & _
                "                               (" & vbCrLf & _
                "                                   (" & vbCrLf & _
                "                                       (" & vbCrLf & _
                "                                           (" & vbCrLf & _
                "                                               (" & _PrfLkTbMainInv & "MaterialOferta AS MatOf " & vbCrLf & _
                "                                                   RIGHT JOIN " & vbCrLf & _
                "                                                       (" & _PrfLkTbMainInv & "LINKDecontPretMaterialOferta AS Lk_Dev_PrMatOf " & vbCrLf & _
                "                                                           LEFT JOIN " & _PrfLkTbMainInv & "PretMaterialOferta AS PrMatOf" & vbCrLf & _
                "                                                               ON Lk_Dev_PrMatOf.CodPretMaterialOferta = PrMatOf.codPretMaterialOferta" & vbCrLf & _
                "                                                       ) ON MatOf.codMaterialOferta = PrMatOf.codMaterialOferta" & vbCrLf & _
                "                                               ) LEFT JOIN " & _PrfLkTbMainInv & "Link_OfertaCPSA AS Link_OfertaCPSA" & vbCrLf & _
                "                                                       ON MatOf.codMaterialOferta = Link_OfertaCPSA.codMaterialOferta" & vbCrLf & _
                "                                           ) LEFT JOIN " & _PrfLkTbMainInv & "CPSA AS CPSA" & vbCrLf & _
                "                                                 ON Link_OfertaCPSA.codCPSA = CPSA.codCPSA " & vbCrLf & _
                "                                                AND Link_OfertaCPSA.codCAEN = CPSA.codCAEN" & vbCrLf & _
                "                                       ) LEFT JOIN " & _PrfLkTbMainInv & "ClasaCAEN AS CAEN" & vbCrLf & _
                "                                             ON CPSA.codCAEN = CAEN.codClasa" & vbCrLf & _
                "                                   ) LEFT JOIN " & _PrfLkTbMainInv & "PretAuto AS PretAuto" & vbCrLf & _
                "                                         ON Lk_Dev_PrMatOf.CodPretAuto = PretAuto.codPretAuto" & vbCrLf & _
                "                               ) LEFT JOIN " & _PrfLkTbMainInv & "ParcAuto AS ParcAuto" & vbCrLf & _
                "                                     ON PretAuto.codAuto = ParcAuto.codAuto" & vbCrLf & _
                "                           ) LEFT JOIN " & _PrfLkTbMainInv & "Parteneri AS Parteneri" & vbCrLf & _
                "                         ON MatOf.codPartener = Parteneri.codPartener" & vbCrLf & _
                "                   ) AS PreturiMateriale INNER JOIN " & _PrfLkTbMainInv & "LinkOfertaTehnologic AS LinkOfertaTehnologic " & vbCrLf & _
                "                              ON (PreturiMateriale.codMaterialOferta = LinkOfertaTehnologic.codMaterialOferta)  " & vbCrLf & _
                "                             AND (PreturiMateriale.CodMaterial = LinkOfertaTehnologic.codMaterial) " & vbCrLf & _
                "              )  ON (ResursaDecont.codDecont = PreturiMateriale.codDecont) " & vbCrLf & _
                "                AND (ResursaDecont.codSursa = PreturiMateriale.CodMaterial)" & vbCrLf & _
                "   SET " & vbCrLf & _
                "       ResursaDecont.DecontarePret = PreturiMateriale.Pret/LinkOfertaTehnologic.Raport, " & vbCrLf & _
                "       ResursaDecont.DecontareMoneda = PreturiMateriale.Moneda, " & vbCrLf & _
                "       ResursaDecont.DecontareDataPret = PreturiMateriale.Data, " & vbCrLf & _
                "       ResursaDecont.DecontareSimbolOferta = PreturiMateriale.codEx, " & vbCrLf & _
                "       ResursaDecont.DecontareDenumireOferta = PreturiMateriale.Denumire, " & vbCrLf & _
                "       ResursaDecont.DecontareUMOferta = PreturiMateriale.UM, " & vbCrLf & _
                "       ResursaDecont.DecontarecodPartener = PreturiMateriale.codPartener, " & vbCrLf & _
                "       ResursaDecont.DecontareDenumirePartener = PreturiMateriale.DenumirePartener, " & vbCrLf & _
                "       ResursaDecont.DecontarecodGrup1Oferta = PreturiMateriale.codGrup1Oferta, " & vbCrLf & _
                "       ResursaDecont.DecontarecodGrup2Oferta = PreturiMateriale.codGrup2Oferta, " & vbCrLf & _
                "       ResursaDecont.DecontareDenumireGrup1Oferta = PreturiMateriale.DenumireGrup1Oferta, " & vbCrLf & _
                "       ResursaDecont.DecontareDenumireGrup2Oferta = PreturiMateriale.DenumireGrup2Oferta, " & vbCrLf & _
                "       ResursaDecont.DecontarePretAuto = PreturiMateriale.PretAuto, " & vbCrLf & _
                "       ResursaDecont.DecontareMonedaPretAuto = PreturiMateriale.MonedaPretAuto, " & vbCrLf & _
                "       ResursaDecont.DecontareDataPretAuto = PreturiMateriale.DataPretAuto, " & vbCrLf & _
                "       ResursaDecont.DecontareDenumireAuto = PreturiMateriale.DenumireAuto, " & vbCrLf & _
                "       ResursaDecont.DecontareTipAuto = PreturiMateriale.TipAuto, " & vbCrLf & _
                "       ResursaDecont.DecontareVitezaAuto = PreturiMateriale.VitezaAuto, " & vbCrLf & _
                "       ResursaDecont.DecontareIndexPretReferinta = Fix(PreturiMateriale.codPretMaterialOferta/100000000), " & vbCrLf & _
                "       ResursaDecont.DecontarecodPretSursa = PreturiMateriale.codPretMaterialOferta" & vbCrLf & _
                "   WHERE (((ResursaDecont.Tip)=1) OR ((ResursaDecont.Tip)=4))"
        ' Material prices are written before the progress end report, so a cancel there still
        ' leaves them applied.
        _rezultatAccess = GarneTo.Utilitare.utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        ' Ends the material step; a cancel here skips labour and equipment.
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Starts the labour step with its own cancellation check.
        If RaporteazaProgres("Setare Preturi Actualizate Manopera...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        ' Labour prices use INNER JOINs only, so a ResursaDecont row changes only when its decont
        ' has a link to an existing PretManopera for the same codManopera. Unlike the material
        ' step, the price is copied without division, and the offer, partner and transport fields
        ' are not touched. The index uses the same Fix(code/100000000) truncation on the link's
        ' price code, which equals PM.codPretManopera through the join.
        _sqls = "    UPDATE ResursaDecont INNER JOIN " & vbCrLf & _
                "        (" & _PrfLkTbMainInv & "LinkDecontPretManopera AS L_D_PM " & vbCrLf & _
                "               INNER JOIN " & _PrfLkTbMainInv & "PretManopera AS PM" & vbCrLf & _
                "                   ON L_D_PM.codPretManopera = PM.codPretManopera" & vbCrLf & _
                "        ) ON (ResursaDecont.codSursa = PM.codManopera)" & vbCrLf & _
                "         AND (ResursaDecont.codDecont = L_D_PM.codDecont)" & vbCrLf & _
                "    SET " & vbCrLf & _
                "          ResursaDecont.DecontarecodPretSursa =PM.codPretManopera,  " & vbCrLf & _
                "          ResursaDecont.DecontareDataPret = PM.Data,  " & vbCrLf & _
                "          ResursaDecont.DecontarePret =PM.Pret,  " & vbCrLf & _
                "          ResursaDecont.DecontareMoneda = PM.Moneda, " & vbCrLf & _
                "          ResursaDecont.DecontareIndexPretReferinta = Fix(L_D_PM.codPretManopera/100000000)" & vbCrLf & _
                "    WHERE ResursaDecont.Tip = 2"
        ' Executes the labour price update.
        _rezultatAccess = GarneTo.Utilitare.utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        ' Ends the labour step; a cancel here skips equipment prices.
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Starts the equipment price step, checking for cancellation before its update.
        If RaporteazaProgres("Setare Preturi Actualizate Manopera...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        ' Equipment prices follow the labour statement exactly, with LinkDecontPretUtilaj and
        ' PretUtilaj, matching codSursa to codUtilaj and limiting to ResursaDecont.Tip 3.
        _sqls = "    UPDATE ResursaDecont INNER JOIN " & vbCrLf & _
                "        (" & _PrfLkTbMainInv & "LinkDecontPretUtilaj AS L_D_PU " & vbCrLf & _
                "               INNER JOIN " & _PrfLkTbMainInv & "PretUtilaj AS PU" & vbCrLf & _
                "                   ON L_D_PU.codPretUtilaj = PU.codPretUtilaj" & vbCrLf & _
                "        ) ON (ResursaDecont.codSursa = PU.codUtilaj)" & vbCrLf & _
                "         AND (ResursaDecont.codDecont = L_D_PU.codDecont)" & vbCrLf & _
                "    SET " & vbCrLf & _
                "          ResursaDecont.DecontarecodPretSursa =PU.codPretUtilaj,  " & vbCrLf & _
                "          ResursaDecont.DecontareDataPret = PU.Data,  " & vbCrLf & _
                "          ResursaDecont.DecontarePret =PU.Pret,  " & vbCrLf & _
                "          ResursaDecont.DecontareMoneda = PU.Moneda, " & vbCrLf & _
                "          ResursaDecont.DecontareIndexPretReferinta = Fix(L_D_PU.codPretUtilaj/100000000)" & vbCrLf & _
                "    WHERE ResursaDecont.Tip = 3"
        ' Executes the equipment price update, the last SQL statement of the method.
        _rezultatAccess = GarneTo.Utilitare.utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        ' Continuare is returned only after all three price steps ran and no progress report asked
        ' to cancel.
        Return tipRaportareProgres.Continuare
    End Function

End Class
