' Copies the quantities stored in the execution-report link tables into the settlement link
' tables, once for the state Realizat and once for Renuntat. For each state, one query per report
' table first writes CantitateNC onto the NC group's row in Link_Decont_GrupResursaDecont. Four
' further queries then divide the Cantitate of the linked Articol, Material, Manopera and Utilaj
' rows by that stored value and write the ratios into GrupResursaParintiDecont and
' Link_GrupResursaDecont_ResursaDecont. The divisions read what the first step wrote, so the two
' steps must stay in this order inside each state. Every statement runs on the caller's OleDb
' connection through utilDBMSAccess.ExecuteNonQuery, and progress is reported before and after.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.Strings
Imports GarneTo.Utilitare
Imports DevizD.clsImportToSQLServer

Partial Public Class clsImportToSQLServer

    ''' <summary>
    ''' Returns Cancelled if the progress callback reports a cancel at the start or at the end, and
    ''' Continuare otherwise. The connection is passed ByRef but is only used to run statements,
    ''' never reassigned.
    ''' </summary>
    Private Function InvSetareCantitatiNCDecont(ByRef cnnDBInvestitii As OleDbConnection) As tipRaportareProgres
        ' Cancellation is checked only here and after the last query. Once past this point, all
        ' sixteen statements run with no way to stop part way.
        If RaporteazaProgres("Import Cantitati NC decontate...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        ' Each token is appended to _PrfLkTbMainInv to form a prefixed report table name. The
        ' token order sets which table writes last when several tables match the same NC group
        ' row.
        Dim linkStareNC As String
        linkStareNC = " LinkRaportExecutieArticol" & _
                      " LinkRaportExecutieMaterial" & _
                      " LinkRaportExecutieManopera" & _
                      " LinkRaportExecutieUtilaj"
        ' articol holds the current state token and resursa the current report table token.
        Dim articol, resursa As String
        ' Each token is used twice in the SQL: as the column name after SET and as the string
        ' compared with Tip in WHERE. A new state therefore needs a same-named column in each
        ' target table and matching Tip values in the report tables.
        Dim vLinkStareNC As String
        vLinkStareNC = " Realizat" & _
                       " Renuntat"
        ' Trim drops the leading space, so splitting on single spaces gives exactly "Realizat" and
        ' "Renuntat". An extra space would give an empty token, producing SQL such as "SET
        ' Link_Decont_GrupResursaDecont. = ...".
        For Each articol In vLinkStareNC.Trim().Split(New Char() {" "c})
            ' Iterates over the four report tables, running the same statement shape against each.
            ' All four write into the same target column, Link_Decont_GrupResursaDecont.<state>.
            For Each resursa In linkStareNC.Trim().Split(New Char() {" "c})
                ' The join uses the nested parentheses that Access SQL needs when an UPDATE has
                ' several joins. The report row is tied to its NC through CodNC and to the decont
                ' through codRaportExecutie. It matches GrupResursaDecont on NC code, decont,
                ' deviz and position, then finds that group's link row. Only NC groups are
                ' touched, and only report rows of this state with a non-null, non-zero
                ' CantitateNC. If rows from several report tables match the same group row, the
                ' later table's CantitateNC overwrites the earlier one.
                _sqls = "UPDATE " & vbCrLf & _
            "    (   (   (" & _PrfLkTbMainInv & "NC AS NC INNER JOIN " & _PrfLkTbMainInv & resursa.Trim() & " AS LinkRaportExecutieResursa" & vbCrLf & _
            "                    ON NC.CodNC = LinkRaportExecutieResursa.CodNC" & vbCrLf & _
            "            ) INNER JOIN " & _PrfLkTbMainInv & "LinkRaportExecutieDecont AS LinkRaportExecutieDecont" & vbCrLf & _
            "                ON LinkRaportExecutieResursa.codRaportExecutie = LinkRaportExecutieDecont.codRaportExecutie" & vbCrLf & _
            "        ) INNER JOIN GrupResursaDecont" & vbCrLf & _
            "            ON (LinkRaportExecutieResursa.CodNC = GrupResursaDecont.codSursa)" & vbCrLf & _
            "           AND (LinkRaportExecutieDecont.codDecont = GrupResursaDecont.codDecont)" & vbCrLf & _
            "           AND (LinkRaportExecutieResursa.Pozitie = GrupResursaDecont.PozitieInDeviz)" & vbCrLf & _
            "           AND (LinkRaportExecutieResursa.codDeviz = GrupResursaDecont.codDeviz)" & vbCrLf & _
            "    ) INNER JOIN Link_Decont_GrupResursaDecont" & vbCrLf & _
            "        ON (GrupResursaDecont.codGrupResursa = Link_Decont_GrupResursaDecont.codGrupResursa)" & vbCrLf & _
            "       AND (GrupResursaDecont.PozitieInDeviz = Link_Decont_GrupResursaDecont.PozitieInDeviz)" & vbCrLf & _
            "       AND (GrupResursaDecont.codDecont = Link_Decont_GrupResursaDecont.codDecont)" & vbCrLf & _
            "       AND (GrupResursaDecont.codDeviz = Link_Decont_GrupResursaDecont.codDeviz)" & vbCrLf & _
            "SET Link_Decont_GrupResursaDecont." & articol.Trim() & " = LinkRaportExecutieResursa.CantitateNC" & vbCrLf & _
            "WHERE (((GrupResursaDecont.Tip)='NC') " & vbCrLf & _
            "           AND ((LinkRaportExecutieResursa.Tip)='" & articol.Trim() & "')" & vbCrLf & _
            "           AND ((LinkRaportExecutieResursa.CantitateNC) Is Not Null) " & vbCrLf & _
            "           AND ((LinkRaportExecutieResursa.CantitateNC) <> 0))"
                ' Runs once per report table, so four times per state. The value stored in
                ' _rezultatAccess is replaced on every call and is not read in this method.
                _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
            Next

            ' Fills GrupResursaParintiDecont rows, aliased as the link between the NC group
            ' (parent) and a child article group. The link is located by the parent's
            ' codGrupResursa and the Articol report row's codGrupResursa. The new value is the
            ' article's Cantitate divided by the NC quantity that the inner loop just stored for
            ' this state. For example, a Cantitate of 30 with a stored 10 gives 3. The WHERE tests
            ' the Articol row's CantitateNC, not the divisor.
            _sqls = "UPDATE " & vbCrLf & _
"(" & vbCrLf & _
"    (" & vbCrLf & _
"        (" & vbCrLf & _
"            (" & _PrfLkTbMainInv & "NC AS NC " & vbCrLf & _
"                INNER JOIN " & _PrfLkTbMainInv & "LinkRaportExecutieArticol AS LinkRaportExecutieArticol" & vbCrLf & _
"                     ON NC.CodNC = LinkRaportExecutieArticol.CodNC" & vbCrLf & _
"            ) INNER JOIN " & _PrfLkTbMainInv & "LinkRaportExecutieDecont AS LinkRaportExecutieDecont" & vbCrLf & _
"                   ON LinkRaportExecutieArticol.codRaportExecutie = LinkRaportExecutieDecont.codRaportExecutie" & vbCrLf & _
"        ) INNER JOIN GrupResursaDecont AS NormaCompusaDecont" & vbCrLf & _
"               ON (LinkRaportExecutieArticol.codDeviz = NormaCompusaDecont.codDeviz) " & vbCrLf & _
"              AND (LinkRaportExecutieDecont.codDecont = NormaCompusaDecont.codDecont) " & vbCrLf & _
"              AND (LinkRaportExecutieArticol.Pozitie = NormaCompusaDecont.PozitieInDeviz) " & vbCrLf & _
"              AND (LinkRaportExecutieArticol.CodNC = NormaCompusaDecont.codSursa)" & vbCrLf & _
"    ) INNER JOIN GrupResursaParintiDecont AS Link_NormaCompusaDecont_ArticolDecont" & vbCrLf & _
"           ON (NormaCompusaDecont.codGrupResursa = Link_NormaCompusaDecont_ArticolDecont.codParinte) " & vbCrLf & _
"          AND (NormaCompusaDecont.PozitieInDeviz = Link_NormaCompusaDecont_ArticolDecont.PozitieInDeviz) " & vbCrLf & _
"          AND (NormaCompusaDecont.codDecont      = Link_NormaCompusaDecont_ArticolDecont.codDecont) " & vbCrLf & _
"          AND (NormaCompusaDecont.codDeviz       = Link_NormaCompusaDecont_ArticolDecont.codDeviz) " & vbCrLf & _
"          AND (NormaCompusaDecont.PozitieInDeviz = Link_NormaCompusaDecont_ArticolDecont.PozitieInDeviz) " & vbCrLf & _
"          AND (NormaCompusaDecont.codDecont      = Link_NormaCompusaDecont_ArticolDecont.codDecont) " & vbCrLf & _
"          AND (NormaCompusaDecont.codDeviz       = Link_NormaCompusaDecont_ArticolDecont.codDeviz) " & vbCrLf & _
"          AND (LinkRaportExecutieArticol.codGrupResursa = Link_NormaCompusaDecont_ArticolDecont.codGrupResursa)" & vbCrLf & _
") INNER JOIN Link_Decont_GrupResursaDecont AS Link_Decont_NormaCompusaDecont" & vbCrLf & _
"       ON (NormaCompusaDecont.codGrupResursa = Link_Decont_NormaCompusaDecont.codGrupResursa) " & vbCrLf & _
"      AND (NormaCompusaDecont.PozitieInDeviz = Link_Decont_NormaCompusaDecont.PozitieInDeviz) " & vbCrLf & _
"      AND (NormaCompusaDecont.codDecont = Link_Decont_NormaCompusaDecont.codDecont) " & vbCrLf & _
"      AND (NormaCompusaDecont.codDeviz = Link_Decont_NormaCompusaDecont.codDeviz)" & vbCrLf & _
"SET Link_NormaCompusaDecont_ArticolDecont." & articol.Trim() & " = LinkRaportExecutieArticol.Cantitate/Link_Decont_NormaCompusaDecont." & articol.Trim() & vbCrLf & _
"WHERE (((NormaCompusaDecont.Tip)='NC') " & vbCrLf & _
"           AND ((LinkRaportExecutieArticol.Tip)='" & articol.Trim() & "') " & vbCrLf & _
"           AND ((LinkRaportExecutieArticol.CantitateNC) Is Not Null " & vbCrLf & _
"           AND (LinkRaportExecutieArticol.CantitateNC)<>0))"
            ' Must run after the inner loop of the same state, because the divisor column is only
            ' filled there.
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

            ' Does the same per-unit division for Material report rows. The target is
            ' Link_GrupResursaDecont_ResursaDecont, the row linking the NC group to a
            ' ResursaDecont resource. The report row's PozitieGrup is matched to PozitieInArticol,
            ' and codMaterial is matched to the resource's codSursa within the same decont and
            ' deviz. The Tip filter IN (1, 4, 5) limits it to those ResursaDecont rows. For
            ' example, a Cantitate of 12 with a stored NC quantity of 4 writes 3.
            _sqls = "UPDATE ResursaDecont INNER JOIN " & vbCrLf & _
"    (" & vbCrLf & _
"        (" & vbCrLf & _
"            (" & vbCrLf & _
"                (" & vbCrLf & _
"                    (" & _PrfLkTbMainInv & "LinkRaportExecutieMaterial AS LinkRaportExecutieMaterial " & vbCrLf & _
"                        INNER JOIN " & _PrfLkTbMainInv & "LinkRaportExecutieDecont AS LinkRaportExecutieDecont" & vbCrLf & _
"                             ON LinkRaportExecutieMaterial.codRaportExecutie = LinkRaportExecutieDecont.codRaportExecutie" & vbCrLf & _
"                    ) INNER JOIN " & _PrfLkTbMainInv & "NC AS NC" & vbCrLf & _
"                           ON LinkRaportExecutieMaterial.CodNC = NC.CodNC" & vbCrLf & _
"                ) INNER JOIN GrupResursaDecont AS NormaCompusaDecont" & vbCrLf & _
"                       ON (LinkRaportExecutieDecont.codDecont = NormaCompusaDecont.codDecont)" & vbCrLf & _
"                      AND (LinkRaportExecutieMaterial.CodNC = NormaCompusaDecont.codSursa)" & vbCrLf & _
"                      AND (LinkRaportExecutieMaterial.Pozitie = NormaCompusaDecont.PozitieInDeviz)" & vbCrLf & _
"                      AND (LinkRaportExecutieMaterial.codDeviz = NormaCompusaDecont.codDeviz)" & vbCrLf & _
"            ) INNER JOIN Link_Decont_GrupResursaDecont AS Link_Decont_NormaCompusaDecont" & vbCrLf & _
"                   ON (NormaCompusaDecont.codGrupResursa = Link_Decont_NormaCompusaDecont.codGrupResursa)" & vbCrLf & _
"                  AND (NormaCompusaDecont.PozitieInDeviz = Link_Decont_NormaCompusaDecont.PozitieInDeviz) " & vbCrLf & _
"                  AND (NormaCompusaDecont.codDecont = Link_Decont_NormaCompusaDecont.codDecont) " & vbCrLf & _
"                  AND (NormaCompusaDecont.codDeviz = Link_Decont_NormaCompusaDecont.codDeviz)" & vbCrLf & _
"        ) INNER JOIN Link_GrupResursaDecont_ResursaDecont" & vbCrLf & _
"               ON (LinkRaportExecutieMaterial.PozitieGrup = Link_GrupResursaDecont_ResursaDecont.PozitieInArticol) " & vbCrLf & _
"              AND (NormaCompusaDecont.codGrupResursa = Link_GrupResursaDecont_ResursaDecont.codGrupResursa) " & vbCrLf & _
"              AND (NormaCompusaDecont.PozitieInDeviz = Link_GrupResursaDecont_ResursaDecont.PozitieInDeviz) " & vbCrLf & _
"              AND (NormaCompusaDecont.codDecont = Link_GrupResursaDecont_ResursaDecont.codDecont) " & vbCrLf & _
"              AND (NormaCompusaDecont.codDeviz = Link_GrupResursaDecont_ResursaDecont.codDeviz)" & vbCrLf & _
"    ) ON (LinkRaportExecutieMaterial.codMaterial = ResursaDecont.codSursa)  " & vbCrLf & _
"     AND (LinkRaportExecutieDecont.codDecont = ResursaDecont.codDecont)  " & vbCrLf & _
"     AND (LinkRaportExecutieMaterial.codDeviz = ResursaDecont.codDeviz)  " & vbCrLf & _
"     AND (ResursaDecont.codResursa = Link_GrupResursaDecont_ResursaDecont.codResursa)  " & vbCrLf & _
"     AND (ResursaDecont.codDecont = Link_GrupResursaDecont_ResursaDecont.codDecont)  " & vbCrLf & _
"     AND (ResursaDecont.codDeviz = Link_GrupResursaDecont_ResursaDecont.codDeviz) " & vbCrLf & _
"SET Link_GrupResursaDecont_ResursaDecont." & articol.Trim() & " = LinkRaportExecutieMaterial.Cantitate / Link_Decont_NormaCompusaDecont." & articol.Trim() & vbCrLf & _
"WHERE (((ResursaDecont.Tip) IN (1, 4, 5)) " & vbCrLf & _
"           AND ((NormaCompusaDecont.Tip)='NC') " & vbCrLf & _
"           AND ((LinkRaportExecutieMaterial.Tip)='" & articol.Trim() & "') " & vbCrLf & _
"           AND ((LinkRaportExecutieMaterial.CantitateNC) Is Not Null " & vbCrLf & _
"           AND (LinkRaportExecutieMaterial.CantitateNC)<>0))"
            ' Reads the NC quantity written by the inner loop, so it depends on that loop having
            ' run for the current state.
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

            ' Same join chain and division as the Material query, but it reads the Manopera report
            ' table and matches codManopera to ResursaDecont.codSursa. It is restricted to
            ' ResursaDecont.Tip = 2. Since the three resource queries use the disjoint Tip sets
            ' {1, 4, 5}, {2} and {3}, a given ResursaDecont row can be updated by at most one of
            ' them.
            _sqls = "UPDATE ResursaDecont INNER JOIN " & vbCrLf & _
"    (" & vbCrLf & _
"        (" & vbCrLf & _
"            (" & vbCrLf & _
"                (" & vbCrLf & _
"                    (" & _PrfLkTbMainInv & "LinkRaportExecutieManopera AS LinkRaportExecutieManopera " & vbCrLf & _
"                        INNER JOIN " & _PrfLkTbMainInv & "LinkRaportExecutieDecont AS LinkRaportExecutieDecont" & vbCrLf & _
"                             ON LinkRaportExecutieManopera.codRaportExecutie = LinkRaportExecutieDecont.codRaportExecutie" & vbCrLf & _
"                    ) INNER JOIN " & _PrfLkTbMainInv & "NC AS NC" & vbCrLf & _
"                           ON LinkRaportExecutieManopera.CodNC = NC.CodNC" & vbCrLf & _
"                ) INNER JOIN GrupResursaDecont AS NormaCompusaDecont" & vbCrLf & _
"                       ON (LinkRaportExecutieDecont.codDecont = NormaCompusaDecont.codDecont)" & vbCrLf & _
"                      AND (LinkRaportExecutieManopera.CodNC = NormaCompusaDecont.codSursa)" & vbCrLf & _
"                      AND (LinkRaportExecutieManopera.Pozitie = NormaCompusaDecont.PozitieInDeviz)" & vbCrLf & _
"                      AND (LinkRaportExecutieManopera.codDeviz = NormaCompusaDecont.codDeviz)" & vbCrLf & _
"            ) INNER JOIN Link_Decont_GrupResursaDecont AS Link_Decont_NormaCompusaDecont" & vbCrLf & _
"                   ON (NormaCompusaDecont.codGrupResursa = Link_Decont_NormaCompusaDecont.codGrupResursa)" & vbCrLf & _
"                  AND (NormaCompusaDecont.PozitieInDeviz = Link_Decont_NormaCompusaDecont.PozitieInDeviz) " & vbCrLf & _
"                  AND (NormaCompusaDecont.codDecont = Link_Decont_NormaCompusaDecont.codDecont) " & vbCrLf & _
"                  AND (NormaCompusaDecont.codDeviz = Link_Decont_NormaCompusaDecont.codDeviz)" & vbCrLf & _
"        ) INNER JOIN Link_GrupResursaDecont_ResursaDecont" & vbCrLf & _
"               ON (LinkRaportExecutieManopera.PozitieGrup = Link_GrupResursaDecont_ResursaDecont.PozitieInArticol) " & vbCrLf & _
"              AND (NormaCompusaDecont.codGrupResursa = Link_GrupResursaDecont_ResursaDecont.codGrupResursa) " & vbCrLf & _
"              AND (NormaCompusaDecont.PozitieInDeviz = Link_GrupResursaDecont_ResursaDecont.PozitieInDeviz) " & vbCrLf & _
"              AND (NormaCompusaDecont.codDecont = Link_GrupResursaDecont_ResursaDecont.codDecont) " & vbCrLf & _
"              AND (NormaCompusaDecont.codDeviz = Link_GrupResursaDecont_ResursaDecont.codDeviz)" & vbCrLf & _
"    ) ON (LinkRaportExecutieManopera.codManopera = ResursaDecont.codSursa)  " & vbCrLf & _
"     AND (LinkRaportExecutieDecont.codDecont = ResursaDecont.codDecont)  " & vbCrLf & _
"     AND (LinkRaportExecutieManopera.codDeviz = ResursaDecont.codDeviz)  " & vbCrLf & _
"     AND (ResursaDecont.codResursa = Link_GrupResursaDecont_ResursaDecont.codResursa)  " & vbCrLf & _
"     AND (ResursaDecont.codDecont = Link_GrupResursaDecont_ResursaDecont.codDecont)  " & vbCrLf & _
"     AND (ResursaDecont.codDeviz = Link_GrupResursaDecont_ResursaDecont.codDeviz) " & vbCrLf & _
"SET Link_GrupResursaDecont_ResursaDecont." & articol.Trim() & " = LinkRaportExecutieManopera.Cantitate / Link_Decont_NormaCompusaDecont." & articol.Trim() & vbCrLf & _
"WHERE (((ResursaDecont.Tip)=2) " & vbCrLf & _
"           AND ((NormaCompusaDecont.Tip)='NC') " & vbCrLf & _
"           AND ((LinkRaportExecutieManopera.Tip)='" & articol.Trim() & "') " & vbCrLf & _
"           AND ((LinkRaportExecutieManopera.CantitateNC) Is Not Null " & vbCrLf & _
"           AND (LinkRaportExecutieManopera.CantitateNC)<>0))"
            ' Runs once per state, like the other resource updates, and also relies on the divisor
            ' set earlier in the same iteration.
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

            ' Same shape again, for the Utilaj report table. It matches codUtilaj to
            ' ResursaDecont.codSursa, is restricted to ResursaDecont.Tip = 3, and divides by the
            ' stored NC quantity for this state.
            _sqls = "UPDATE ResursaDecont INNER JOIN " & vbCrLf & _
"    (" & vbCrLf & _
"        (" & vbCrLf & _
"            (" & vbCrLf & _
"                (" & vbCrLf & _
"                    (" & _PrfLkTbMainInv & "LinkRaportExecutieUtilaj AS LinkRaportExecutieUtilaj " & vbCrLf & _
"                        INNER JOIN " & _PrfLkTbMainInv & "LinkRaportExecutieDecont AS LinkRaportExecutieDecont" & vbCrLf & _
"                             ON LinkRaportExecutieUtilaj.codRaportExecutie = LinkRaportExecutieDecont.codRaportExecutie" & vbCrLf & _
"                    ) INNER JOIN " & _PrfLkTbMainInv & "NC AS NC" & vbCrLf & _
"                           ON LinkRaportExecutieUtilaj.CodNC = NC.CodNC" & vbCrLf & _
"                ) INNER JOIN GrupResursaDecont AS NormaCompusaDecont" & vbCrLf & _
"                       ON (LinkRaportExecutieDecont.codDecont = NormaCompusaDecont.codDecont)" & vbCrLf & _
"                      AND (LinkRaportExecutieUtilaj.CodNC = NormaCompusaDecont.codSursa)" & vbCrLf & _
"                      AND (LinkRaportExecutieUtilaj.Pozitie = NormaCompusaDecont.PozitieInDeviz)" & vbCrLf & _
"                      AND (LinkRaportExecutieUtilaj.codDeviz = NormaCompusaDecont.codDeviz)" & vbCrLf & _
"            ) INNER JOIN Link_Decont_GrupResursaDecont AS Link_Decont_NormaCompusaDecont" & vbCrLf & _
"                   ON (NormaCompusaDecont.codGrupResursa = Link_Decont_NormaCompusaDecont.codGrupResursa)" & vbCrLf & _
"                  AND (NormaCompusaDecont.PozitieInDeviz = Link_Decont_NormaCompusaDecont.PozitieInDeviz) " & vbCrLf & _
"                  AND (NormaCompusaDecont.codDecont = Link_Decont_NormaCompusaDecont.codDecont) " & vbCrLf & _
"                  AND (NormaCompusaDecont.codDeviz = Link_Decont_NormaCompusaDecont.codDeviz)" & vbCrLf & _
"        ) INNER JOIN Link_GrupResursaDecont_ResursaDecont" & vbCrLf & _
"               ON (LinkRaportExecutieUtilaj.PozitieGrup = Link_GrupResursaDecont_ResursaDecont.PozitieInArticol) " & vbCrLf & _
"              AND (NormaCompusaDecont.codGrupResursa = Link_GrupResursaDecont_ResursaDecont.codGrupResursa) " & vbCrLf & _
"              AND (NormaCompusaDecont.PozitieInDeviz = Link_GrupResursaDecont_ResursaDecont.PozitieInDeviz) " & vbCrLf & _
"              AND (NormaCompusaDecont.codDecont = Link_GrupResursaDecont_ResursaDecont.codDecont) " & vbCrLf & _
"              AND (NormaCompusaDecont.codDeviz = Link_GrupResursaDecont_ResursaDecont.codDeviz)" & vbCrLf & _
"    ) ON (LinkRaportExecutieUtilaj.codUtilaj = ResursaDecont.codSursa)  " & vbCrLf & _
"     AND (LinkRaportExecutieDecont.codDecont = ResursaDecont.codDecont)  " & vbCrLf & _
"     AND (LinkRaportExecutieUtilaj.codDeviz = ResursaDecont.codDeviz)  " & vbCrLf & _
"     AND (ResursaDecont.codResursa = Link_GrupResursaDecont_ResursaDecont.codResursa)  " & vbCrLf & _
"     AND (ResursaDecont.codDecont = Link_GrupResursaDecont_ResursaDecont.codDecont)  " & vbCrLf & _
"     AND (ResursaDecont.codDeviz = Link_GrupResursaDecont_ResursaDecont.codDeviz) " & vbCrLf & _
"SET Link_GrupResursaDecont_ResursaDecont." & articol.Trim() & " = LinkRaportExecutieUtilaj.Cantitate / Link_Decont_NormaCompusaDecont." & articol.Trim() & vbCrLf & _
"WHERE (((ResursaDecont.Tip)=3) " & vbCrLf & _
"           AND ((NormaCompusaDecont.Tip)='NC') " & vbCrLf & _
"           AND ((LinkRaportExecutieUtilaj.Tip)='" & articol.Trim() & "') " & vbCrLf & _
"           AND ((LinkRaportExecutieUtilaj.CantitateNC) Is Not Null " & vbCrLf & _
"           AND (LinkRaportExecutieUtilaj.CantitateNC)<>0))"
            ' Each state therefore runs eight statements: four in the inner loop and four here.
            ' That makes sixteen for the two states, with no transaction opened in this method
            ' around them.
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        Next
        ' A cancel reported here still returns Cancelled, but every update above has already been
        ' applied to the database.
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        ' Reached only when neither progress call reported a cancel.
        Return tipRaportareProgres.Continuare

    End Function

End Class
