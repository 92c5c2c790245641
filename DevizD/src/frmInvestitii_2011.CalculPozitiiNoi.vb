' Renumbers the Pozitie column of Structura rows, and of the Deviz rows joined to them by
' codStructura, so that the children of each parent run 1, 2, 3 and so on in the order of their
' current Pozitie (one pass orders by Data instead). CalculPozitiiNoi picks a branch from the
' window type and from whether it works on a whole collection or only on the codes returned for
' one tree node, and each branch runs one to three passes over different Nivel groups. Every pass
' keeps the same order: find a free StructuraTmpN table name, SELECT INTO it the new positions,
' disable the UpdateWBSStructura trigger, update Deviz and then Structura from that table,
' re-enable the trigger and drop the table. Every statement goes through utilDB on the connection
' and transaction the caller passes in, so the work belongs to that transaction.
Option Compare Text

Imports System.Data.SqlClient
Imports Microsoft.Office.Interop.Word
Imports SpreadsheetGear
Imports SpreadsheetGear.Shapes
Imports GarneTo.Utilitare
Imports GarneTo.TBSInvestitii
Imports GarneTo.DataSourceComponents

Partial Public Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Recomputes positions inside the caller's transaction. When general is True it works over
    ''' every matching Structura row of the window's collection type; when it is False it works only
    ''' over the codes returned for codNodu. Window types with no matching branch fall through and
    ''' change nothing. IERuObiect throws when general is True and does nothing when it is False,
    ''' while oz_reviz throws only when general is True and has its own three passes otherwise. cnn
    ''' and tran are only handed on to utilDB and are never replaced here.
    ''' </summary>
    Private Sub CalculPozitiiNoi(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, ByVal tipFereastra As enum_TipFereastraInvestitii, ByVal general As Boolean, ByVal codNodu As Long)
        ' sql holds the text of each statement in turn. Every assignment replaces the previous
        ' text before utilDB runs it, so no statement ever carries leftovers from another one.
        Dim sql As String = ""

        ' The general branch adds no code list to its filters, so each pass covers every row of
        ' the chosen collection type in Structura that the level and parent filters let through.
        If general Then
            ''''modificam doar pozitiile in structura cat si in deviz, astfel incat sa fie ok
            If tipFereastra = enum_TipFereastraInvestitii.IERuIndicatori Then

                '''facem o structura temp pt creare pozitii
                Dim nrTmp1 As Integer = -1
                ' Base name for the scratch table. A numeric suffix is added only after the loop
                ' below finds one that no user table is using yet.
                Dim numeTabelaTmp As String = "StructuraTmp"
                ' Probes StructuraTmp0, StructuraTmp1 and so on until sys.tables reports no user
                ' table with that name. For example, if StructuraTmp0 and StructuraTmp1 already
                ' exist, the loop stops with nrTmp1 = 2. The probe runs on cnn inside tran, so it
                ' also sees tables created earlier by this session.
                Do
                    nrTmp1 += 1
                    ' The name being tested is built from the base and the current counter, while
                    ' numeTabelaTmp itself stays unchanged until the loop ends.
                    sql = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & numeTabelaTmp & nrTmp1.ToString() & "'"
                Loop While Not CType(utilDB.executeScalar(sql, cnn, tran), Integer) = 0
                ' The suffix is appended once, after probing. From this point numeTabelaTmp is the
                ' exact name that the SELECT INTO, both updates and the DROP use.
                numeTabelaTmp &= nrTmp1.ToString()

                ' XXX and ZZZ are the same filtered rows, numbered by one row_number across all
                ' parents ordered by codParinte, Pozitie. YYY keeps each parent's lowest number,
                ' so nr-NRMinim+1 restarts at 1 for every parent. Example: parent 5 has rows at
                ' Pozitie 4, 9 and 12 that get nr 7, 8 and 9. NRMinim is 7, PozitieReala becomes
                ' 1, 2, 3 and Diferit is 3, 7, 9. Rows with equal Pozitie still get distinct
                ' numbers, in an order SQL Server chooses. This pass takes IndicatoriInvestitii
                ' rows that are not NivelLucrari and not under parents -700 or -666.
                sql = "SELECT YYY.codParinte, ZZZ.codStructura, S.Denumire,S.TipColectie,  S.nivel, YYY.NRMinim, ZZZ.nr, " & ControlChars.NewLine & _
                "       ZZZ.nr-YYY.NRMinim+1 as PozitieReala, S.Pozitie, S.Pozitie-(ZZZ.nr-YYY.NRMinim+1) as Diferit" & ControlChars.NewLine & _
                " INTO " & numeTabelaTmp & _
                "  FROM" & ControlChars.NewLine & _
                "   (" & ControlChars.NewLine & _
                "	   SELECT codparinte, MIN(nr) as NRMinim FROM" & ControlChars.NewLine & _
                "	   (" & ControlChars.NewLine & _
                "		SELECT codParinte, codStructura, Denumire, Pozitie, row_number() over(order by codParinte, Pozitie) as nr " & ControlChars.NewLine & _
                "		FROM Structura " & ControlChars.NewLine & _
                "		WHERE TipColectie NOT IN(" & enumTipColectieDeviz.Organizatoric & "," & enumTipColectieDeviz.ConstructiiInstalatiiSiAltele & _
                "                               ," & enumTipColectieDeviz.Manopera & "," & enumTipColectieDeviz.Utilaje & _
                "                               ," & enumTipColectieDeviz.Transport & _
                "                               ) AND codParinte NOT IN(-700, -666) AND Nivel<>" & enumTipStructura.NivelLucrari & ControlChars.NewLine & _
                "                                             AND TipColectie=" & enumTipColectieDeviz.IndicatoriInvestitii & ControlChars.NewLine & _
                "	    ) as XXX" & ControlChars.NewLine & _
                "	    group by codparinte" & ControlChars.NewLine & _
                "   ) as YYY inner join " & ControlChars.NewLine & _
                "   (" & ControlChars.NewLine & _
                "		SELECT codParinte, codStructura, Denumire, Pozitie, row_number() over(order by codParinte, Pozitie) as nr " & ControlChars.NewLine & _
                "		FROM Structura " & ControlChars.NewLine & _
                "		WHERE TipColectie NOT IN(" & enumTipColectieDeviz.Organizatoric & "," & enumTipColectieDeviz.ConstructiiInstalatiiSiAltele & _
                "                               ," & enumTipColectieDeviz.Manopera & "," & enumTipColectieDeviz.Utilaje & _
                "                               ," & enumTipColectieDeviz.Transport & _
                "                               ) AND codParinte NOT IN(-700, -666) AND Nivel<>" & enumTipStructura.NivelLucrari & ControlChars.NewLine & _
                "                                             AND TipColectie=" & enumTipColectieDeviz.IndicatoriInvestitii & ControlChars.NewLine & _
                "   ) as ZZZ " & ControlChars.NewLine & _
                "   on YYY.codParinte=ZZZ.codparinte" & ControlChars.NewLine & _
                "   INNER JOIN Structura S ON S.codStructura=ZZZ.codStructura" & ControlChars.NewLine & _
                "   order by S.codparinte, S.Pozitie"
                ' The SELECT INTO runs before any update, so the new numbers are fixed in the
                ' table first. Both later updates then read the same PozitieReala values, even
                ' though the Structura update changes the Pozitie they were computed from.
                utilDB.executeNonQuery(sql, cnn, tran)
                ' The trigger is switched off just around the two UPDATE statements, so rewriting
                ' Pozitie in Structura does not fire UpdateWBSStructura for these rows.
                sql = "DISABLE TRIGGER UpdateWBSStructura ON Structura"
                utilDB.executeNonQuery(sql, cnn, tran)
                ' nrInreg takes the affected-row count that utilDB.executeNonQuery returns,
                ' converted by Optim.getLongValue, and each later update overwrites it.
                Dim nrInreg As Long = 0
                ' Deviz rows are matched only by codStructura. Every Deviz row joined to a
                ' renumbered node therefore takes that node's new position, and Deviz rows whose
                ' codStructura is not in the temp table keep their Pozitie.
                sql = "UPDATE Deviz SET Pozitie=STMP.PozitieReala FROM " & numeTabelaTmp & " STMP INNER JOIN Deviz D ON D.codStructura=STMP.codStructura"
                nrInreg = Optim.getLongValue(utilDB.executeNonQuery(sql, cnn, tran))
                ' Both updates read PozitieReala from the temp table, not from Structura, so this
                ' update cannot change the values the Deviz update has just used.
                sql = "UPDATE Structura SET Pozitie=STMP.PozitieReala FROM " & numeTabelaTmp & " STMP INNER JOIN Structura S ON S.codStructura=STMP.codStructura"
                nrInreg = Optim.getLongValue(utilDB.executeNonQuery(sql, cnn, tran))
                ' The trigger is turned back on as soon as both updates finish, so any later
                ' statement on Structura in the same transaction fires UpdateWBSStructura again.
                sql = "ENABLE TRIGGER UpdateWBSStructura ON Structura"
                utilDB.executeNonQuery(sql, cnn, tran)
                ' The scratch table is created in dbo and dropped right after use. This frees its
                ' name, so a later probe can pick the same suffix again.
                sql = "DROP TABLE [dbo].[" & numeTabelaTmp & "]"
                utilDB.executeNonQuery(sql, cnn, tran)

            ElseIf tipFereastra = enum_TipFereastraInvestitii.IERu_CLR Then
                ' The CLR branch is timed. This start pairs with
                ' frmCronometru_stopCronometrare("Calcul Pozitii") after the second pass, and the
                ' start is called only for IERu_CLR here.
                frmWinDocBase.frmCronometru_startCronometrare()

                '''facem o structura temp pt creare pozitii
                Dim nrTmp1 As Integer = -1
                ' Same name probe as in the indicators branch, starting again from StructuraTmp0
                ' with its own local counter.
                Dim numeTabelaTmp As String = "StructuraTmp"
                Do
                    nrTmp1 += 1
                    sql = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & numeTabelaTmp & nrTmp1.ToString() & "'"
                Loop While Not CType(utilDB.executeScalar(sql, cnn, tran), Integer) = 0
                numeTabelaTmp &= nrTmp1.ToString()

                ' First CLR pass: InvestitiiCLR rows except the NivelLucrari and
                ' NivelCapitolRecapitulatie levels, which the second pass numbers on their own.
                ' Because the split is by level, the children of one parent that fall into
                ' different passes form separate sequences, each starting at 1.
                sql = "SELECT YYY.codParinte, ZZZ.codStructura, S.Denumire,S.TipColectie,  S.nivel, YYY.NRMinim, ZZZ.nr, " & ControlChars.NewLine & _
                "       ZZZ.nr-YYY.NRMinim+1 as PozitieReala, S.Pozitie, S.Pozitie-(ZZZ.nr-YYY.NRMinim+1) as Diferit" & ControlChars.NewLine & _
                " INTO " & numeTabelaTmp & _
                "  FROM" & ControlChars.NewLine & _
                "   (" & ControlChars.NewLine & _
                "	   SELECT codparinte, MIN(nr) as NRMinim FROM" & ControlChars.NewLine & _
                "	   (" & ControlChars.NewLine & _
                "		SELECT codParinte, codStructura, Denumire, Pozitie, row_number() over(order by codParinte, Pozitie) as nr " & ControlChars.NewLine & _
                "		FROM Structura " & ControlChars.NewLine & _
                "		WHERE TipColectie NOT IN(" & enumTipColectieDeviz.Organizatoric & "," & enumTipColectieDeviz.ConstructiiInstalatiiSiAltele & _
                "                               ," & enumTipColectieDeviz.Manopera & "," & enumTipColectieDeviz.Utilaje & _
                "                               ," & enumTipColectieDeviz.Transport & _
                "                               ) AND codParinte NOT IN(-700, -666) AND Nivel<>" & enumTipStructura.NivelLucrari & ControlChars.NewLine & _
                "                                             AND Nivel<>" & enumTipStructura.NivelCapitolRecapitulatie & ControlChars.NewLine & _
                "                                             AND TipColectie=" & enumTipColectieDeviz.InvestitiiCLR & ControlChars.NewLine & _
                "	    ) as XXX" & ControlChars.NewLine & _
                "	    group by codparinte" & ControlChars.NewLine & _
                "   ) as YYY inner join " & ControlChars.NewLine & _
                "   (" & ControlChars.NewLine & _
                "		SELECT codParinte, codStructura, Denumire, Pozitie, row_number() over(order by codParinte, Pozitie) as nr " & ControlChars.NewLine & _
                "		FROM Structura " & ControlChars.NewLine & _
                "		WHERE TipColectie NOT IN(" & enumTipColectieDeviz.Organizatoric & "," & enumTipColectieDeviz.ConstructiiInstalatiiSiAltele & _
                "                               ," & enumTipColectieDeviz.Manopera & "," & enumTipColectieDeviz.Utilaje & _
                "                               ," & enumTipColectieDeviz.Transport & _
                "                               ) AND codParinte NOT IN(-700, -666) AND Nivel<>" & enumTipStructura.NivelLucrari & ControlChars.NewLine & _
                "                                             AND Nivel<>" & enumTipStructura.NivelCapitolRecapitulatie & ControlChars.NewLine & _
                "                                             AND TipColectie=" & enumTipColectieDeviz.InvestitiiCLR & ControlChars.NewLine & _
                "   ) as ZZZ " & ControlChars.NewLine & _
                "   on YYY.codParinte=ZZZ.codparinte" & ControlChars.NewLine & _
                "   INNER JOIN Structura S ON S.codStructura=ZZZ.codStructura" & ControlChars.NewLine & _
                "   order by S.codparinte, S.Pozitie"
                ' Creates the first CLR scratch table. Its positions come from Pozitie values that
                ' this method has not yet changed.
                utilDB.executeNonQuery(sql, cnn, tran)
                ' Disabling comes after the scratch table exists and before any Pozitie is
                ' written, so only the two updates run without the trigger.
                sql = "DISABLE TRIGGER UpdateWBSStructura ON Structura"
                utilDB.executeNonQuery(sql, cnn, tran)

                Dim nrInreg As Long = 0
                ' Deviz follows the new numbers of the non-chapter CLR nodes through the
                ' codStructura join, one pass ahead of the chapter-level rows.
                sql = "UPDATE Deviz SET Pozitie=STMP.PozitieReala FROM " & numeTabelaTmp & " STMP INNER JOIN Deviz D ON D.codStructura=STMP.codStructura"
                nrInreg = Optim.getLongValue(utilDB.executeNonQuery(sql, cnn, tran))

                ' Writes the first-pass numbers into Structura. Rows of the two excluded levels
                ' are not in the scratch table and keep their Pozitie until the second pass.
                sql = "UPDATE Structura SET Pozitie=STMP.PozitieReala FROM " & numeTabelaTmp & " STMP INNER JOIN Structura S ON S.codStructura=STMP.codStructura"
                nrInreg = Optim.getLongValue(utilDB.executeNonQuery(sql, cnn, tran))

                ' Turned on again between passes, so the trigger is active while the second
                ' scratch table is built.
                sql = "ENABLE TRIGGER UpdateWBSStructura ON Structura"
                utilDB.executeNonQuery(sql, cnn, tran)

                ' Dropping here frees StructuraTmpN, so the second probe usually lands on the same
                ' suffix.
                sql = "DROP TABLE [dbo].[" & numeTabelaTmp & "]"
                utilDB.executeNonQuery(sql, cnn, tran)


                ''''''''sa facem pozitii si pt capitole si subcapitole
                ''''facem o structura temp pt creare pozitii
                numeTabelaTmp = "StructuraTmp"
                ' numeTabelaTmp still carries the old suffix, so both it and nrTmp1 are reset
                ' before probing. Without the reset, the next candidate would be the old name with
                ' another digit added, such as StructuraTmp00.
                nrTmp1 = -1
                Do
                    nrTmp1 += 1
                    sql = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & numeTabelaTmp & nrTmp1.ToString() & "'"
                Loop While Not CType(utilDB.executeScalar(sql, cnn, tran), Integer) = 0
                numeTabelaTmp &= nrTmp1.ToString()

                ' Second CLR pass: only NivelLucrari and NivelCapitolRecapitulatie rows,
                ' renumbered per parent among themselves. Example: a parent with NivelLucrari
                ' children at Pozitie 2 and 5 and a NivelCapitolRecapitulatie child at Pozitie 8
                ' ends with 1, 2 and 3. Sibling rows of other levels are not counted here.
                sql = "SELECT YYY.codParinte, ZZZ.codStructura, S.Denumire,S.TipColectie,  S.nivel, YYY.NRMinim, ZZZ.nr, " & ControlChars.NewLine & _
                "       ZZZ.nr-YYY.NRMinim+1 as PozitieReala, S.Pozitie, S.Pozitie-(ZZZ.nr-YYY.NRMinim+1) as Diferit" & ControlChars.NewLine & _
                " INTO " & numeTabelaTmp & _
                "  FROM" & ControlChars.NewLine & _
                "   (" & ControlChars.NewLine & _
                "	   SELECT codparinte, MIN(nr) as NRMinim FROM" & ControlChars.NewLine & _
                "	   (" & ControlChars.NewLine & _
                "		SELECT codParinte, codStructura, Denumire, Pozitie, row_number() over(order by codParinte, Pozitie) as nr " & ControlChars.NewLine & _
                "		FROM Structura " & ControlChars.NewLine & _
                "		WHERE TipColectie NOT IN(" & enumTipColectieDeviz.Organizatoric & "," & enumTipColectieDeviz.ConstructiiInstalatiiSiAltele & _
                "                               ," & enumTipColectieDeviz.Manopera & "," & enumTipColectieDeviz.Utilaje & _
                "                               ," & enumTipColectieDeviz.Transport & _
                "                               ) AND codParinte NOT IN(-700, -666) AND Nivel IN(" & enumTipStructura.NivelLucrari & _
                ", " & enumTipStructura.NivelCapitolRecapitulatie & ")" & ControlChars.NewLine & _
                "                                             AND TipColectie=" & enumTipColectieDeviz.InvestitiiCLR & ControlChars.NewLine & _
                "	    ) as XXX" & ControlChars.NewLine & _
                "	    group by codparinte" & ControlChars.NewLine & _
                "   ) as YYY inner join " & ControlChars.NewLine & _
                "   (" & ControlChars.NewLine & _
                "		SELECT codParinte, codStructura, Denumire, Pozitie, row_number() over(order by codParinte, Pozitie) as nr " & ControlChars.NewLine & _
                "		FROM Structura " & ControlChars.NewLine & _
                "		WHERE TipColectie NOT IN(" & enumTipColectieDeviz.Organizatoric & "," & enumTipColectieDeviz.ConstructiiInstalatiiSiAltele & _
                "                               ," & enumTipColectieDeviz.Manopera & "," & enumTipColectieDeviz.Utilaje & _
                "                               ," & enumTipColectieDeviz.Transport & _
                "                               ) AND codParinte NOT IN(-700, -666) AND Nivel IN(" & enumTipStructura.NivelLucrari & _
                ", " & enumTipStructura.NivelCapitolRecapitulatie & ")" & ControlChars.NewLine & _
                "                                             AND TipColectie=" & enumTipColectieDeviz.InvestitiiCLR & ControlChars.NewLine & _
                "   ) as ZZZ " & ControlChars.NewLine & _
                "   on YYY.codParinte=ZZZ.codparinte" & ControlChars.NewLine & _
                "   INNER JOIN Structura S ON S.codStructura=ZZZ.codStructura" & ControlChars.NewLine & _
                "   order by S.codparinte, S.Pozitie"
                ' The level filters of the two passes do not overlap, so none of the rows read
                ' here were rewritten by the first pass, even though it ran just before.
                utilDB.executeNonQuery(sql, cnn, tran)
                ' The trigger is disabled again for this pass's own pair of updates.
                sql = "DISABLE TRIGGER UpdateWBSStructura ON Structura"
                utilDB.executeNonQuery(sql, cnn, tran)

                ' Deviz rows of the two chapter-level groups pick up their new numbers here.
                ' nrInreg is the variable declared for the first pass and is reassigned.
                sql = "UPDATE Deviz SET Pozitie=STMP.PozitieReala FROM " & numeTabelaTmp & " STMP INNER JOIN Deviz D ON D.codStructura=STMP.codStructura"
                nrInreg = Optim.getLongValue(utilDB.executeNonQuery(sql, cnn, tran))

                ' Second write to Structura in this branch. It touches only the rows that the
                ' first pass left out.
                sql = "UPDATE Structura SET Pozitie=STMP.PozitieReala FROM " & numeTabelaTmp & " STMP INNER JOIN Structura S ON S.codStructura=STMP.codStructura"
                nrInreg = Optim.getLongValue(utilDB.executeNonQuery(sql, cnn, tran))

                ' Re-enabled after the last update of the branch.
                sql = "ENABLE TRIGGER UpdateWBSStructura ON Structura"
                utilDB.executeNonQuery(sql, cnn, tran)

                ' Last scratch table of the general CLR branch.
                sql = "DROP TABLE [dbo].[" & numeTabelaTmp & "]"
                utilDB.executeNonQuery(sql, cnn, tran)

                ' Stops the timer with the label "Calcul Pozitii" after both passes. If any
                ' statement throws earlier, this call is not reached.
                frmWinDocBase.frmCronometru_stopCronometrare("Calcul Pozitii")

            ElseIf tipFereastra = enum_TipFereastraInvestitii.IERuObiect Then
                ' With general True, IERuObiect gets no renumbering and the caller receives this
                ' exception. The message says position recalculation is not possible in this
                ' module.
                Throw New Exception("In acest modul nu este posibila recalcularea pozitiilor")
            ElseIf tipFereastra = enum_TipFereastraInvestitii.oz_reviz Then
                ' oz_reviz is refused only for a whole collection. With general False it has its
                ' own three-pass branch below.
                Throw New Exception("In acest modul nu este posibila recalcularea pozitiilor")
            End If
        Else
            ' Looks up the tree row for codNodu through the typed FindBycodNod lookup on _dtTree.
            Dim nodSelectat As DSDate.TreeViewSourceRow = _dtTree.FindBycodNod(codNodu)

            ' The node code as text, the form that UtilInv.getCoduriSubStructuri takes as its
            ' first argument.
            Dim codNod As String = codNodu.ToString
            ' Passed to UtilInv.getCoduriSubStructuri as False, together with flagSuprascriere and
            ' an empty last argument. What these arguments select is decided inside that method.
            Dim codNodCuPct As Boolean = False
            Dim flagSuprascriere As Boolean = False
            ' coduriSubStructuri is placed in every query of this branch as codStructura IN (...).
            ' It must therefore be text that SQL Server accepts there, such as a comma-separated
            ' list of codes, and each pass then touches only Structura rows, and their Deviz rows,
            ' whose code is in it.
            Dim coduriSubStructuri As String = UtilInv.getCoduriSubStructuri(codNod, codNodCuPct, flagSuprascriere, "")
            If coduriSubStructuri.Length > 0 Then
            End If
            ' Records an intermediate time under this label. The call runs for every window type,
            ' before the branch is chosen.
            frmWinDocBase.frmCronometru_timpIntermediar("config coduri devize seteaza 1")

            ' Indicators on a subtree: one pass with the same filter as the general indicators
            ' pass, plus the code list.
            If tipFereastra = enum_TipFereastraInvestitii.IERuIndicatori Then

                '''facem o structura temp pt creare pozitii
                Dim nrTmp1 As Integer = -1
                ' Fresh probe for this branch, starting again from StructuraTmp0.
                Dim numeTabelaTmp As String = "StructuraTmp"
                Do
                    nrTmp1 += 1
                    sql = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & numeTabelaTmp & nrTmp1.ToString() & "'"
                Loop While Not CType(utilDB.executeScalar(sql, cnn, tran), Integer) = 0
                numeTabelaTmp &= nrTmp1.ToString()

                ' Only rows in coduriSubStructuri take part, so each parent's sequence counts only
                ' its children that are present in the list. Example: if a parent has children at
                ' Pozitie 3, 6 and 8 and only the last two are in the list, those two become 1 and
                ' 2, and the child at Pozitie 3 keeps its value.
                sql = "SELECT YYY.codParinte, ZZZ.codStructura, S.Denumire,S.TipColectie,  S.nivel, YYY.NRMinim, ZZZ.nr, " & ControlChars.NewLine & _
                "       ZZZ.nr-YYY.NRMinim+1 as PozitieReala, S.Pozitie, S.Pozitie-(ZZZ.nr-YYY.NRMinim+1) as Diferit" & ControlChars.NewLine & _
                " INTO " & numeTabelaTmp & _
                "  FROM" & ControlChars.NewLine & _
                "   (" & ControlChars.NewLine & _
                "	   SELECT codparinte, MIN(nr) as NRMinim FROM" & ControlChars.NewLine & _
                "	   (" & ControlChars.NewLine & _
                "		SELECT codParinte, codStructura, Denumire, Pozitie, row_number() over(order by codParinte, Pozitie) as nr " & ControlChars.NewLine & _
                "		FROM Structura " & ControlChars.NewLine & _
                "		WHERE TipColectie NOT IN(" & enumTipColectieDeviz.Organizatoric & "," & enumTipColectieDeviz.ConstructiiInstalatiiSiAltele & _
                "                               ," & enumTipColectieDeviz.Manopera & "," & enumTipColectieDeviz.Utilaje & _
                "                               ," & enumTipColectieDeviz.Transport & _
                "                               ) AND codParinte NOT IN(-700, -666) AND Nivel<>" & enumTipStructura.NivelLucrari & ControlChars.NewLine & _
                "                                             AND TipColectie=" & enumTipColectieDeviz.IndicatoriInvestitii & ControlChars.NewLine & _
                "                                             AND codStructura IN ( " & coduriSubStructuri & ")" & ControlChars.NewLine & _
                "	    ) as XXX" & ControlChars.NewLine & _
                "	    group by codparinte" & ControlChars.NewLine & _
                "   ) as YYY inner join " & ControlChars.NewLine & _
                "   (" & ControlChars.NewLine & _
                "		SELECT codParinte, codStructura, Denumire, Pozitie, row_number() over(order by codParinte, Pozitie) as nr " & ControlChars.NewLine & _
                "		FROM Structura " & ControlChars.NewLine & _
                "		WHERE TipColectie NOT IN(" & enumTipColectieDeviz.Organizatoric & "," & enumTipColectieDeviz.ConstructiiInstalatiiSiAltele & _
                "                               ," & enumTipColectieDeviz.Manopera & "," & enumTipColectieDeviz.Utilaje & _
                "                               ," & enumTipColectieDeviz.Transport & _
                "                               ) AND codParinte NOT IN(-700, -666) AND Nivel<>" & enumTipStructura.NivelLucrari & ControlChars.NewLine & _
                "                                             AND TipColectie=" & enumTipColectieDeviz.IndicatoriInvestitii & ControlChars.NewLine & _
                "                                             AND codStructura IN ( " & coduriSubStructuri & ")" & ControlChars.NewLine & _
                "   ) as ZZZ " & ControlChars.NewLine & _
                "   on YYY.codParinte=ZZZ.codparinte" & ControlChars.NewLine & _
                "   INNER JOIN Structura S ON S.codStructura=ZZZ.codStructura" & ControlChars.NewLine & _
                "   order by S.codparinte, S.Pozitie"
                ' Builds the subtree scratch table from Pozitie values that this method has not
                ' yet changed.
                utilDB.executeNonQuery(sql, cnn, tran)
                ' The trigger stays off from here until both updates of this pass are done.
                sql = "DISABLE TRIGGER UpdateWBSStructura ON Structura"
                utilDB.executeNonQuery(sql, cnn, tran)

                Dim nrInreg As Long = 0
                ' Only Deviz rows whose codStructura appears in the scratch table change, and that
                ' table holds only codes from the list.
                sql = "UPDATE Deviz SET Pozitie=STMP.PozitieReala FROM " & numeTabelaTmp & " STMP INNER JOIN Deviz D ON D.codStructura=STMP.codStructura"
                nrInreg = Optim.getLongValue(utilDB.executeNonQuery(sql, cnn, tran))

                ' Structura rows outside the list are never joined here, so their Pozitie is left
                ' as it was.
                sql = "UPDATE Structura SET Pozitie=STMP.PozitieReala FROM " & numeTabelaTmp & " STMP INNER JOIN Structura S ON S.codStructura=STMP.codStructura"
                nrInreg = Optim.getLongValue(utilDB.executeNonQuery(sql, cnn, tran))

                ' Restores the trigger once this single pass has written both tables.
                sql = "ENABLE TRIGGER UpdateWBSStructura ON Structura"
                utilDB.executeNonQuery(sql, cnn, tran)

                ' Removes the scratch table. The indicators branch ends here, with no timer start
                ' or stop.
                sql = "DROP TABLE [dbo].[" & numeTabelaTmp & "]"
                utilDB.executeNonQuery(sql, cnn, tran)

            ElseIf tipFereastra = enum_TipFereastraInvestitii.IERu_CLR Then
                ' Timed like the general CLR branch. The matching stop comes after the second
                ' pass.
                frmWinDocBase.frmCronometru_startCronometrare()

                ''''facem o structura temp pt creare pozitii
                Dim nrTmp1 As Integer = -1
                ' Name probe restarted for the first subtree CLR pass.
                Dim numeTabelaTmp As String = "StructuraTmp"
                Do
                    nrTmp1 += 1
                    sql = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & numeTabelaTmp & nrTmp1.ToString() & "'"
                Loop While Not CType(utilDB.executeScalar(sql, cnn, tran), Integer) = 0
                numeTabelaTmp &= nrTmp1.ToString()

                ' The first subtree CLR pass leaves out four levels: NivelLucrari,
                ' NivelCapitolRecapitulatie, SubObiectInvestitiile and ObiectInvestitiile. The
                ' general CLR pass leaves out only the first two, so object and sub-object rows
                ' are numbered there together with the other non-chapter rows but separately here.
                sql = "SELECT YYY.codParinte, ZZZ.codStructura, S.Denumire,S.TipColectie,  S.nivel, YYY.NRMinim, ZZZ.nr, " & ControlChars.NewLine & _
                "       ZZZ.nr-YYY.NRMinim+1 as PozitieReala, S.Pozitie, S.Pozitie-(ZZZ.nr-YYY.NRMinim+1) as Diferit" & ControlChars.NewLine & _
                " INTO " & numeTabelaTmp & _
                "  FROM" & ControlChars.NewLine & _
                "   (" & ControlChars.NewLine & _
                "	   SELECT codparinte, MIN(nr) as NRMinim FROM" & ControlChars.NewLine & _
                "	   (" & ControlChars.NewLine & _
                "		SELECT codParinte, codStructura, Denumire, Pozitie, row_number() over(order by codParinte, Pozitie) as nr " & ControlChars.NewLine & _
                "		FROM Structura " & ControlChars.NewLine & _
                "		WHERE TipColectie NOT IN(" & enumTipColectieDeviz.Organizatoric & "," & enumTipColectieDeviz.ConstructiiInstalatiiSiAltele & _
                "                               ," & enumTipColectieDeviz.Manopera & "," & enumTipColectieDeviz.Utilaje & _
                "                               ," & enumTipColectieDeviz.Transport & _
                "                               ) AND codParinte NOT IN(-700, -666) AND Nivel<>" & enumTipStructura.NivelLucrari & ControlChars.NewLine & _
                "                                             AND Nivel<>" & enumTipStructura.NivelCapitolRecapitulatie & ControlChars.NewLine & _
                "                                             AND Nivel<>" & enumTipStructura.SubObiectInvestitiile & ControlChars.NewLine & _
                "                                             AND Nivel<>" & enumTipStructura.ObiectInvestitiile & ControlChars.NewLine & _
                "                                             AND TipColectie=" & enumTipColectieDeviz.InvestitiiCLR & ControlChars.NewLine & _
                "                                             AND codStructura IN ( " & coduriSubStructuri & ")" & ControlChars.NewLine & _
                "	    ) as XXX" & ControlChars.NewLine & _
                "	    group by codparinte" & ControlChars.NewLine & _
                "   ) as YYY inner join " & ControlChars.NewLine & _
                "   (" & ControlChars.NewLine & _
                "		SELECT codParinte, codStructura, Denumire, Pozitie, row_number() over(order by codParinte, Pozitie) as nr " & ControlChars.NewLine & _
                "		FROM Structura " & ControlChars.NewLine & _
                "		WHERE TipColectie NOT IN(" & enumTipColectieDeviz.Organizatoric & "," & enumTipColectieDeviz.ConstructiiInstalatiiSiAltele & _
                "                               ," & enumTipColectieDeviz.Manopera & "," & enumTipColectieDeviz.Utilaje & _
                "                               ," & enumTipColectieDeviz.Transport & _
                "                               ) AND codParinte NOT IN(-700, -666) AND Nivel<>" & enumTipStructura.NivelLucrari & ControlChars.NewLine & _
                "                                             AND Nivel<>" & enumTipStructura.NivelCapitolRecapitulatie & ControlChars.NewLine & _
                "                                             AND Nivel<>" & enumTipStructura.SubObiectInvestitiile & ControlChars.NewLine & _
                "                                             AND Nivel<>" & enumTipStructura.ObiectInvestitiile & ControlChars.NewLine & _
                "                                             AND TipColectie=" & enumTipColectieDeviz.InvestitiiCLR & ControlChars.NewLine & _
                "                                             AND codStructura IN ( " & coduriSubStructuri & ")" & ControlChars.NewLine & _
                "   ) as ZZZ " & ControlChars.NewLine & _
                "   on YYY.codParinte=ZZZ.codparinte" & ControlChars.NewLine & _
                "   INNER JOIN Structura S ON S.codStructura=ZZZ.codStructura" & ControlChars.NewLine & _
                "   order by S.codparinte, S.Pozitie"
                ' Fills the first scratch table, limited to the code list and to the levels not
                ' excluded above.
                utilDB.executeNonQuery(sql, cnn, tran)
                ' Disabled only after the SELECT INTO, so building the scratch table never runs
                ' with the trigger off.
                sql = "DISABLE TRIGGER UpdateWBSStructura ON Structura"
                utilDB.executeNonQuery(sql, cnn, tran)

                Dim nrInreg As Long = 0
                ' Deviz is updated first, from the same scratch table that the Structura update
                ' reads next.
                sql = "UPDATE Deviz SET Pozitie=STMP.PozitieReala FROM " & numeTabelaTmp & " STMP INNER JOIN Deviz D ON D.codStructura=STMP.codStructura"
                nrInreg = Optim.getLongValue(utilDB.executeNonQuery(sql, cnn, tran))

                ' Writes the new positions of the non-excluded levels into Structura. Rows of the
                ' four excluded levels are not changed by this pass.
                sql = "UPDATE Structura SET Pozitie=STMP.PozitieReala FROM " & numeTabelaTmp & " STMP INNER JOIN Structura S ON S.codStructura=STMP.codStructura"
                nrInreg = Optim.getLongValue(utilDB.executeNonQuery(sql, cnn, tran))

                ' The trigger is active again before the second probe and SELECT INTO.
                sql = "ENABLE TRIGGER UpdateWBSStructura ON Structura"
                utilDB.executeNonQuery(sql, cnn, tran)

                ' Frees the name for the next pass.
                sql = "DROP TABLE [dbo].[" & numeTabelaTmp & "]"
                utilDB.executeNonQuery(sql, cnn, tran)


                ''''''''sa facem pozitii si pt capitole si subcapitole
                ''''facem o structura temp pt creare pozitii
                numeTabelaTmp = "StructuraTmp"
                ' Both the counter and the name are reset, because numeTabelaTmp still ends with
                ' the suffix from the first pass.
                nrTmp1 = -1
                Do
                    nrTmp1 += 1
                    sql = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & numeTabelaTmp & nrTmp1.ToString() & "'"
                Loop While Not CType(utilDB.executeScalar(sql, cnn, tran), Integer) = 0
                numeTabelaTmp &= nrTmp1.ToString()

                ' Second subtree CLR pass: exactly the four levels left out before. With the same
                ' collection, parent and list filters in both passes, every qualifying
                ' InvestitiiCLR row is numbered in exactly one of the two passes. Each level group
                ' still gets its own 1-based sequence under each parent.
                sql = "SELECT YYY.codParinte, ZZZ.codStructura, S.Denumire,S.TipColectie,  S.nivel, YYY.NRMinim, ZZZ.nr, " & ControlChars.NewLine & _
                "       ZZZ.nr-YYY.NRMinim+1 as PozitieReala, S.Pozitie, S.Pozitie-(ZZZ.nr-YYY.NRMinim+1) as Diferit" & ControlChars.NewLine & _
                " INTO " & numeTabelaTmp & _
                "  FROM" & ControlChars.NewLine & _
                "   (" & ControlChars.NewLine & _
                "	   SELECT codparinte, MIN(nr) as NRMinim FROM" & ControlChars.NewLine & _
                "	   (" & ControlChars.NewLine & _
                "		SELECT codParinte, codStructura, Denumire, Pozitie, row_number() over(order by codParinte, Pozitie) as nr " & ControlChars.NewLine & _
                "		FROM Structura " & ControlChars.NewLine & _
                "		WHERE TipColectie NOT IN(" & enumTipColectieDeviz.Organizatoric & "," & enumTipColectieDeviz.ConstructiiInstalatiiSiAltele & _
                "                               ," & enumTipColectieDeviz.Manopera & "," & enumTipColectieDeviz.Utilaje & _
                "                               ," & enumTipColectieDeviz.Transport & _
                "                               ) AND codParinte NOT IN(-700, -666) AND Nivel IN(" & enumTipStructura.NivelLucrari & _
                ", " & enumTipStructura.NivelCapitolRecapitulatie & _
                "," & enumTipStructura.SubObiectInvestitiile & _
                "," & enumTipStructura.ObiectInvestitiile & _
                ")" & ControlChars.NewLine & _
                "                                             AND TipColectie=" & enumTipColectieDeviz.InvestitiiCLR & ControlChars.NewLine & _
                "                                             AND codStructura IN ( " & coduriSubStructuri & ")" & ControlChars.NewLine & _
                "	    ) as XXX" & ControlChars.NewLine & _
                "	    group by codparinte" & ControlChars.NewLine & _
                "   ) as YYY inner join " & ControlChars.NewLine & _
                "   (" & ControlChars.NewLine & _
                "		SELECT codParinte, codStructura, Denumire, Pozitie, row_number() over(order by codParinte, Pozitie) as nr " & ControlChars.NewLine & _
                "		FROM Structura " & ControlChars.NewLine & _
                "		WHERE TipColectie NOT IN(" & enumTipColectieDeviz.Organizatoric & "," & enumTipColectieDeviz.ConstructiiInstalatiiSiAltele & _
                "                               ," & enumTipColectieDeviz.Manopera & "," & enumTipColectieDeviz.Utilaje & _
                "                               ," & enumTipColectieDeviz.Transport & _
                "                               ) AND codParinte NOT IN(-700, -666) AND Nivel IN(" & enumTipStructura.NivelLucrari & _
                ", " & enumTipStructura.NivelCapitolRecapitulatie & _
                "," & enumTipStructura.SubObiectInvestitiile & _
                "," & enumTipStructura.ObiectInvestitiile & _
                ")" & ControlChars.NewLine & _
                "                                             AND TipColectie=" & enumTipColectieDeviz.InvestitiiCLR & ControlChars.NewLine & _
                "                                             AND codStructura IN ( " & coduriSubStructuri & ")" & ControlChars.NewLine & _
                "   ) as ZZZ " & ControlChars.NewLine & _
                "   on YYY.codParinte=ZZZ.codparinte" & ControlChars.NewLine & _
                "   INNER JOIN Structura S ON S.codStructura=ZZZ.codStructura" & ControlChars.NewLine & _
                "   order by S.codparinte, S.Pozitie"
                ' Builds the second scratch table. Its rows were not rewritten by the first pass,
                ' because the level sets are disjoint.
                utilDB.executeNonQuery(sql, cnn, tran)
                ' Turned off for the second pair of updates.
                sql = "DISABLE TRIGGER UpdateWBSStructura ON Structura"
                utilDB.executeNonQuery(sql, cnn, tran)

                ' Deviz rows joined to objects, sub-objects and chapter levels take their new
                ' numbers here.
                sql = "UPDATE Deviz SET Pozitie=STMP.PozitieReala FROM " & numeTabelaTmp & " STMP INNER JOIN Deviz D ON D.codStructura=STMP.codStructura"
                nrInreg = Optim.getLongValue(utilDB.executeNonQuery(sql, cnn, tran))

                ' Completes the subtree CLR renumbering in Structura.
                sql = "UPDATE Structura SET Pozitie=STMP.PozitieReala FROM " & numeTabelaTmp & " STMP INNER JOIN Structura S ON S.codStructura=STMP.codStructura"
                nrInreg = Optim.getLongValue(utilDB.executeNonQuery(sql, cnn, tran))

                ' Trigger back on before the timer stops.
                sql = "ENABLE TRIGGER UpdateWBSStructura ON Structura"
                utilDB.executeNonQuery(sql, cnn, tran)

                ' Drops the last scratch table of this branch.
                sql = "DROP TABLE [dbo].[" & numeTabelaTmp & "]"
                utilDB.executeNonQuery(sql, cnn, tran)

                ' Stops the timer with the same label as the general CLR branch, so the two
                ' branches are reported under one name.
                frmWinDocBase.frmCronometru_stopCronometrare("Calcul Pozitii")

            ElseIf tipFereastra = enum_TipFereastraInvestitii.oz_reviz Then
                ' oz_reviz on a subtree is timed across all three of its passes.
                frmWinDocBase.frmCronometru_startCronometrare()

                ''''facem o structura temp pt creare pozitii
                Dim nrTmp1 As Integer = -1
                ' First of the three probes in the oz_reviz branch.
                Dim numeTabelaTmp As String = "StructuraTmp"
                Do
                    nrTmp1 += 1
                    sql = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & numeTabelaTmp & nrTmp1.ToString() & "'"
                Loop While Not CType(utilDB.executeScalar(sql, cnn, tran), Integer) = 0
                ' The name is fixed before the SELECT INTO of the first oz_reviz pass, which
                ' numbers every InvestitiiOZ row in the list except five levels.
                numeTabelaTmp &= nrTmp1.ToString()

                '''structura organizatorica
                sql = "SELECT YYY.codParinte, ZZZ.codStructura, S.Denumire,S.TipColectie,  S.nivel, YYY.NRMinim, ZZZ.nr, " & ControlChars.NewLine & _
                "       ZZZ.nr-YYY.NRMinim+1 as PozitieReala, S.Pozitie, S.Pozitie-(ZZZ.nr-YYY.NRMinim+1) as Diferit" & ControlChars.NewLine & _
                " INTO " & numeTabelaTmp & _
                "  FROM" & ControlChars.NewLine & _
                "   (" & ControlChars.NewLine & _
                "	   SELECT codparinte, MIN(nr) as NRMinim FROM" & ControlChars.NewLine & _
                "	   (" & ControlChars.NewLine & _
                "		SELECT codParinte, codStructura, Denumire, Pozitie, row_number() over(order by codParinte, Pozitie) as nr " & ControlChars.NewLine & _
                "		FROM Structura " & ControlChars.NewLine & _
                "		WHERE TipColectie NOT IN(" & enumTipColectieDeviz.Organizatoric & "," & enumTipColectieDeviz.ConstructiiInstalatiiSiAltele & _
                "                               ," & enumTipColectieDeviz.Manopera & "," & enumTipColectieDeviz.Utilaje & _
                "                               ," & enumTipColectieDeviz.Transport & _
                "                               ) AND codParinte NOT IN(-700, -666) AND Nivel<>" & enumTipStructura.NivelLucrari & ControlChars.NewLine & _
                "                                             AND Nivel<>" & enumTipStructura.NivelCapitolRecapitulatie & ControlChars.NewLine & _
                "                                             AND Nivel<>" & enumTipStructura.SubObiectInvestitiile & ControlChars.NewLine & _
                "                                             AND Nivel<>" & enumTipStructura.ObiectInvestitiile & ControlChars.NewLine & _
                "                                             AND Nivel<>" & enumTipStructura.CapitolIndicatori & ControlChars.NewLine & _
                "                                             AND TipColectie=" & enumTipColectieDeviz.InvestitiiOZ & ControlChars.NewLine & _
                "                                             AND codStructura IN ( " & coduriSubStructuri & ")" & ControlChars.NewLine & _
                "	    ) as XXX" & ControlChars.NewLine & _
                "	    group by codparinte" & ControlChars.NewLine & _
                "   ) as YYY inner join " & ControlChars.NewLine & _
                "   (" & ControlChars.NewLine & _
                "		SELECT codParinte, codStructura, Denumire, Pozitie, row_number() over(order by codParinte, Pozitie) as nr " & ControlChars.NewLine & _
                "		FROM Structura " & ControlChars.NewLine & _
                "		WHERE TipColectie NOT IN(" & enumTipColectieDeviz.Organizatoric & "," & enumTipColectieDeviz.ConstructiiInstalatiiSiAltele & _
                "                               ," & enumTipColectieDeviz.Manopera & "," & enumTipColectieDeviz.Utilaje & _
                "                               ," & enumTipColectieDeviz.Transport & _
                "                               ) AND codParinte NOT IN(-700, -666) AND Nivel<>" & enumTipStructura.NivelLucrari & ControlChars.NewLine & _
                "                                             AND Nivel<>" & enumTipStructura.NivelCapitolRecapitulatie & ControlChars.NewLine & _
                "                                             AND Nivel<>" & enumTipStructura.SubObiectInvestitiile & ControlChars.NewLine & _
                "                                             AND Nivel<>" & enumTipStructura.ObiectInvestitiile & ControlChars.NewLine & _
                "                                             AND Nivel<>" & enumTipStructura.CapitolIndicatori & ControlChars.NewLine & _
                "                                             AND TipColectie=" & enumTipColectieDeviz.InvestitiiOZ & ControlChars.NewLine & _
                "                                             AND codStructura IN ( " & coduriSubStructuri & ")" & ControlChars.NewLine & _
                "   ) as ZZZ " & ControlChars.NewLine & _
                "   on YYY.codParinte=ZZZ.codparinte" & ControlChars.NewLine & _
                "   INNER JOIN Structura S ON S.codStructura=ZZZ.codStructura" & ControlChars.NewLine & _
                "   order by S.codparinte, S.Pozitie"
                ' First oz_reviz pass: InvestitiiOZ rows in the list, leaving out the four levels
                ' split off in the CLR branch and also CapitolIndicatori. Those excluded rows are
                ' numbered by the next two passes.
                utilDB.executeNonQuery(sql, cnn, tran)
                ' The trigger is disabled for the first oz_reviz pair of updates.
                sql = "DISABLE TRIGGER UpdateWBSStructura ON Structura"
                utilDB.executeNonQuery(sql, cnn, tran)

                Dim nrInreg As Long = 0
                ' Deviz rows joined to the first-pass nodes are renumbered, matched only by
                ' codStructura.
                sql = "UPDATE Deviz SET Pozitie=STMP.PozitieReala FROM " & numeTabelaTmp & " STMP INNER JOIN Deviz D ON D.codStructura=STMP.codStructura"
                nrInreg = Optim.getLongValue(utilDB.executeNonQuery(sql, cnn, tran))

                ' Structura gets the first-pass numbers, and the five excluded levels keep their
                ' Pozitie for now.
                sql = "UPDATE Structura SET Pozitie=STMP.PozitieReala FROM " & numeTabelaTmp & " STMP INNER JOIN Structura S ON S.codStructura=STMP.codStructura"
                nrInreg = Optim.getLongValue(utilDB.executeNonQuery(sql, cnn, tran))

                ' Re-enabled between the first and second passes.
                sql = "ENABLE TRIGGER UpdateWBSStructura ON Structura"
                utilDB.executeNonQuery(sql, cnn, tran)

                ' Drops the first oz_reviz scratch table.
                sql = "DROP TABLE [dbo].[" & numeTabelaTmp & "]"
                utilDB.executeNonQuery(sql, cnn, tran)


                ''''obiecte si subobiecte
                ''''facem o structura temp pt creare pozitii
                numeTabelaTmp = "StructuraTmp"
                ' Reset with the base name, since numeTabelaTmp still holds the first pass's
                ' suffix.
                nrTmp1 = -1
                Do
                    nrTmp1 += 1
                    sql = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & numeTabelaTmp & nrTmp1.ToString() & "'"
                Loop While Not CType(utilDB.executeScalar(sql, cnn, tran), Integer) = 0
                numeTabelaTmp &= nrTmp1.ToString()

                ' Second oz_reviz pass: the same four levels as the second CLR pass, now in the
                ' InvestitiiOZ collection. CapitolIndicatori rows are left out of both this pass
                ' and the first.
                sql = "SELECT YYY.codParinte, ZZZ.codStructura, S.Denumire,S.TipColectie,  S.nivel, YYY.NRMinim, ZZZ.nr, " & ControlChars.NewLine & _
                "       ZZZ.nr-YYY.NRMinim+1 as PozitieReala, S.Pozitie, S.Pozitie-(ZZZ.nr-YYY.NRMinim+1) as Diferit" & ControlChars.NewLine & _
                " INTO " & numeTabelaTmp & _
                "  FROM" & ControlChars.NewLine & _
                "   (" & ControlChars.NewLine & _
                "	   SELECT codparinte, MIN(nr) as NRMinim FROM" & ControlChars.NewLine & _
                "	   (" & ControlChars.NewLine & _
                "		SELECT codParinte, codStructura, Denumire, Pozitie, row_number() over(order by codParinte, Pozitie) as nr " & ControlChars.NewLine & _
                "		FROM Structura " & ControlChars.NewLine & _
                "		WHERE TipColectie NOT IN(" & enumTipColectieDeviz.Organizatoric & "," & enumTipColectieDeviz.ConstructiiInstalatiiSiAltele & _
                "                               ," & enumTipColectieDeviz.Manopera & "," & enumTipColectieDeviz.Utilaje & _
                "                               ," & enumTipColectieDeviz.Transport & _
                "                               ) AND codParinte NOT IN(-700, -666) AND Nivel IN(" & enumTipStructura.NivelLucrari & _
                ", " & enumTipStructura.NivelCapitolRecapitulatie & _
                "," & enumTipStructura.SubObiectInvestitiile & _
                "," & enumTipStructura.ObiectInvestitiile & _
                ")" & ControlChars.NewLine & _
                "                                             AND TipColectie=" & enumTipColectieDeviz.InvestitiiOZ & ControlChars.NewLine & _
                "                                             AND codStructura IN ( " & coduriSubStructuri & ")" & ControlChars.NewLine & _
                "	    ) as XXX" & ControlChars.NewLine & _
                "	    group by codparinte" & ControlChars.NewLine & _
                "   ) as YYY inner join " & ControlChars.NewLine & _
                "   (" & ControlChars.NewLine & _
                "		SELECT codParinte, codStructura, Denumire, Pozitie, row_number() over(order by codParinte, Pozitie) as nr " & ControlChars.NewLine & _
                "		FROM Structura " & ControlChars.NewLine & _
                "		WHERE TipColectie NOT IN(" & enumTipColectieDeviz.Organizatoric & "," & enumTipColectieDeviz.ConstructiiInstalatiiSiAltele & _
                "                               ," & enumTipColectieDeviz.Manopera & "," & enumTipColectieDeviz.Utilaje & _
                "                               ," & enumTipColectieDeviz.Transport & _
                "                               ) AND codParinte NOT IN(-700, -666) AND Nivel IN(" & enumTipStructura.NivelLucrari & _
                ", " & enumTipStructura.NivelCapitolRecapitulatie & _
                "," & enumTipStructura.SubObiectInvestitiile & _
                "," & enumTipStructura.ObiectInvestitiile & _
                ")" & ControlChars.NewLine & _
                "                                             AND TipColectie=" & enumTipColectieDeviz.InvestitiiOZ & ControlChars.NewLine & _
                "                                             AND codStructura IN ( " & coduriSubStructuri & ")" & ControlChars.NewLine & _
                "   ) as ZZZ " & ControlChars.NewLine & _
                "   on YYY.codParinte=ZZZ.codparinte" & ControlChars.NewLine & _
                "   INNER JOIN Structura S ON S.codStructura=ZZZ.codStructura" & ControlChars.NewLine & _
                "   order by S.codparinte, S.Pozitie"
                ' Creates the scratch table for objects, sub-objects and the two chapter levels.
                utilDB.executeNonQuery(sql, cnn, tran)
                ' The trigger stays off only for this pass's two updates.
                sql = "DISABLE TRIGGER UpdateWBSStructura ON Structura"
                utilDB.executeNonQuery(sql, cnn, tran)

                ' Deviz rows of these levels follow their nodes' new numbers.
                sql = "UPDATE Deviz SET Pozitie=STMP.PozitieReala FROM " & numeTabelaTmp & " STMP INNER JOIN Deviz D ON D.codStructura=STMP.codStructura"
                nrInreg = Optim.getLongValue(utilDB.executeNonQuery(sql, cnn, tran))

                ' Writes the second-pass numbers into Structura.
                sql = "UPDATE Structura SET Pozitie=STMP.PozitieReala FROM " & numeTabelaTmp & " STMP INNER JOIN Structura S ON S.codStructura=STMP.codStructura"
                nrInreg = Optim.getLongValue(utilDB.executeNonQuery(sql, cnn, tran))

                ' The trigger is active again before the third pass starts.
                sql = "ENABLE TRIGGER UpdateWBSStructura ON Structura"
                utilDB.executeNonQuery(sql, cnn, tran)

                ' Drops the second oz_reviz scratch table.
                sql = "DROP TABLE [dbo].[" & numeTabelaTmp & "]"
                utilDB.executeNonQuery(sql, cnn, tran)

                ''''capitole principale in obiecte

                '''facem o structura temp pt creare pozitii
                ''''facem o structura temp pt creare pozitii
                numeTabelaTmp = "StructuraTmp"
                ' Third reset of the counter, this time for the CapitolIndicatori pass.
                nrTmp1 = -1
                Do
                    nrTmp1 += 1
                    sql = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & numeTabelaTmp & nrTmp1.ToString() & "'"
                Loop While Not CType(utilDB.executeScalar(sql, cnn, tran), Integer) = 0
                numeTabelaTmp &= nrTmp1.ToString()

                ' Third pass: numbers CapitolIndicatori rows ordered by codParinte, Data instead
                ' of Pozitie, so the new positions follow Data and ignore the old Pozitie.
                ' Example: three chapters under one parent at Pozitie 1, 2 and 3, whose Data runs
                ' in the reverse order, end with positions 3, 2 and 1. Rows with equal Data get
                ' distinct numbers in an order SQL Server chooses.
                sql = "SELECT YYY.codParinte, ZZZ.codStructura, S.Denumire,S.TipColectie,  S.nivel, YYY.NRMinim, ZZZ.nr, " & ControlChars.NewLine & _
                "       ZZZ.nr-YYY.NRMinim+1 as PozitieReala, S.Pozitie, S.Pozitie-(ZZZ.nr-YYY.NRMinim+1) as Diferit" & ControlChars.NewLine & _
                " INTO " & numeTabelaTmp & _
                "  FROM" & ControlChars.NewLine & _
                "   (" & ControlChars.NewLine & _
                "	   SELECT codparinte, MIN(nr) as NRMinim FROM" & ControlChars.NewLine & _
                "	   (" & ControlChars.NewLine & _
                "		SELECT codParinte, codStructura, Denumire, Pozitie, row_number() over(order by codParinte, Data) as nr " & ControlChars.NewLine & _
                "		FROM Structura " & ControlChars.NewLine & _
                "		WHERE TipColectie NOT IN(" & enumTipColectieDeviz.Organizatoric & "," & enumTipColectieDeviz.ConstructiiInstalatiiSiAltele & _
                "                               ," & enumTipColectieDeviz.Manopera & "," & enumTipColectieDeviz.Utilaje & _
                "                               ," & enumTipColectieDeviz.Transport & _
                "                               ) AND codParinte NOT IN(-700, -666) AND Nivel=" & enumTipStructura.CapitolIndicatori & ControlChars.NewLine & _
                "                                             AND TipColectie=" & enumTipColectieDeviz.InvestitiiOZ & ControlChars.NewLine & _
                "                                             AND codStructura IN ( " & coduriSubStructuri & ")" & ControlChars.NewLine & _
                "	    ) as XXX" & ControlChars.NewLine & _
                "	    group by codparinte" & ControlChars.NewLine & _
                "   ) as YYY inner join " & ControlChars.NewLine & _
                "   (" & ControlChars.NewLine & _
                "		SELECT codParinte, codStructura, Denumire, Pozitie, row_number() over(order by codParinte, Data) as nr " & ControlChars.NewLine & _
                "		FROM Structura " & ControlChars.NewLine & _
                "		WHERE TipColectie NOT IN(" & enumTipColectieDeviz.Organizatoric & "," & enumTipColectieDeviz.ConstructiiInstalatiiSiAltele & _
                "                               ," & enumTipColectieDeviz.Manopera & "," & enumTipColectieDeviz.Utilaje & _
                "                               ," & enumTipColectieDeviz.Transport & _
                "                               ) AND codParinte NOT IN(-700, -666) AND Nivel=" & enumTipStructura.CapitolIndicatori & ControlChars.NewLine & _
                "                                             AND TipColectie=" & enumTipColectieDeviz.InvestitiiOZ & ControlChars.NewLine & _
                "                                             AND codStructura IN ( " & coduriSubStructuri & ")" & ControlChars.NewLine & _
                "   ) as ZZZ " & ControlChars.NewLine & _
                "   on YYY.codParinte=ZZZ.codparinte" & ControlChars.NewLine & _
                "   INNER JOIN Structura S ON S.codStructura=ZZZ.codStructura" & ControlChars.NewLine & _
                "   order by S.codparinte, S.Data"
                ' Creates the CapitolIndicatori scratch table, with numbers taken from Data order.
                utilDB.executeNonQuery(sql, cnn, tran)
                ' The trigger is disabled for a single update, because this pass does not touch
                ' Deviz.
                sql = "DISABLE TRIGGER UpdateWBSStructura ON Structura"
                utilDB.executeNonQuery(sql, cnn, tran)

                ' Only Structura is updated in this pass. Deviz rows joined to CapitolIndicatori
                ' nodes keep their Pozitie, unlike the rows of every other pass.
                sql = "UPDATE Structura SET Pozitie=STMP.PozitieReala FROM " & numeTabelaTmp & " STMP INNER JOIN Structura S ON S.codStructura=STMP.codStructura"
                nrInreg = Optim.getLongValue(utilDB.executeNonQuery(sql, cnn, tran))

                ' Re-enabled after the last write of the method.
                sql = "ENABLE TRIGGER UpdateWBSStructura ON Structura"
                utilDB.executeNonQuery(sql, cnn, tran)

                ' Drops the last scratch table before the timer stops.
                sql = "DROP TABLE [dbo].[" & numeTabelaTmp & "]"
                utilDB.executeNonQuery(sql, cnn, tran)

                ' Stops the timer after all three oz_reviz passes. If any of them throws, this
                ' call is not reached.
                frmWinDocBase.frmCronometru_stopCronometrare("Calcul Pozitii")
            End If
        End If
    End Sub




End Class
