' Option Compare Text makes every string comparison in this file case-insensitive, including the
' Select Case matches on column and table names. The nested paste class copies clipboard items
' from a source deviz into the current deviz (_codDeviz), starting at position _pozitieStart. A
' single resource gets its Resursa row copied and is wrapped in a new group resource linked at the
' target position. A whole article gets its group, subgroups, resources and link-table rows
' copied, with codDeviz and PozitieInDeviz rewritten. All SQL runs through _cmm inside one
' transaction that is committed only after every item succeeds, and progress goes to a two-level
' bar through the BackgroundWorker.
Option Compare Text

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports DevizGeneral
Imports PMClase
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Collections.Generic
Imports System.ComponentModel
Imports Kennedy.ManagedHooks
Imports DevizD.frmDeviz.clsPasteInDeviz
Imports GarneTo.ClipboardValues
Imports GarneTo.Utilitare.clsPasteStructura


Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Utilaj is set to 3, so no member has the value 2 and casting 2 to this enum gives an unnamed
    ''' value.
    ''' </summary>
    Private Enum tipFillAdaugareExpert_ArtResDir
        Articole = 0
        Materiale = 1
        Utilaj = 3
    End Enum
    Private Enum tipFillAdaugareExpert
        Articole_ResurseDirecte = 0
        ResurseDinLista = 1
    End Enum
    ''' <summary>
    ''' Declared As Long, so its values are Long rather than the default Integer.
    ''' </summary>
    Private Enum tipCapTabel As Long
        Detaliat = 0
        Prescurtat = 1
    End Enum
    ''' <summary>
    ''' No explicit values, so Cumulat, Realizat and Suplimentat take 0, 1 and 2.
    ''' </summary>
    Private Enum tipCorpDecont
        Cumulat
        Realizat
        Suplimentat
    End Enum

    ''' <summary>
    ''' Ofertat starts at 1 and each following member adds one, so Renuntat is 3, Realizat is 5 and
    ''' Valoare_Actuala is 8.
    ''' </summary>
    Public Enum tipuriSumare
        Ofertat = 1
        Renuntat_Anterior
        Renuntat
        Realizat_Anterior
        Realizat
        Nerealizat
        Suplimentat
        Valoare_Actuala
    End Enum

    ''''' <summary>
    ''''' Clasa ce se ocupa cu operatiile de PasteSpecial
    ''''' </summary>
    ''''' <remarks></remarks>
    Partial Class clsPasteInDeviz



        ''' <summary>
        ''' Expects _cmm to already hold an open connection with a started transaction, and closes
        ''' that connection on every exit. Each pasted item gets its own position, and one result is
        ''' returned per item, holding the new position and group code. If any step throws, the
        ''' exception reaches the caller after the rollback and no list is returned.
        ''' </summary>
        Public Function PasteArticole(ByRef backW As BackgroundWorker) As List(Of ArticolDevizClipboardItem)
            Dim rezultate As New List(Of ArticolDevizClipboardItem)
            Try
                ' Returns a comma-separated list of table names, each wrapped in single quotes, so
                ' an entry can go straight into a TABLE_NAME= filter and must have the quotes
                ' stripped before use in SQL.
                Dim tabeleLegatura As String = getTabeleInsertCopyPaste(_tipEditor)

                Dim coloaneExceptatePretRes As String = ""
                ' Builds the SET list for the price update from every Resursa column except the
                ' two key columns. Leaving those out keeps the update from moving a row to another
                ' deviz or changing its resource code.
                For Each columnRow As DataRow In utileAplicatie.Information__schema.columns.Selecteaza("TABLE_NAME='Resursa'")
                    Select Case columnRow("column_name").ToString.ToLower
                        Case "coddeviz".ToLower,
                            "codresursa".ToLower

                        Case Else
                            coloaneExceptatePretRes += "" &
                                "       , ResursaDestinatie." & columnRow("column_name").ToString & "=ResursaSursa." & columnRow("column_name").ToString & vbCrLf
                    End Select
                Next
                ' Trim removes the leading spaces, and Substring(2) drops the first ", " so the
                ' list starts with a column. For example, "       ,
                ' ResursaDestinatie.a=ResursaSursa.a" becomes "
                ' ResursaDestinatie.a=ResursaSursa.a". Resursa must have at least one column
                ' besides the two keys, or Substring fails on the empty string.
                coloaneExceptatePretRes = "  " & (coloaneExceptatePretRes.Trim).Substring(2).Trim

                ' Starts one below the requested position because it is incremented before first
                ' use. With _pozitieStart = 5 and three items, the items land at 5, 6 and 7.
                Dim pozitie As Long = _pozitieStart - 1

                ' Progress bar 0 tracks items overall, and bar 1 tracks the steps inside the
                ' current item.
                raporteazaProgres(0, "ValoareMaxima", _clb.items.Count, backW)

                Dim indexItem As Integer = 0
                For Each itm1 As ClipboardItem In _clb.items
                    ' An implicit narrowing cast, so any clipboard entry that is not an
                    ' ArticolDevizClipboardItem throws InvalidCastException.
                    Dim itm As ArticolDevizClipboardItem = itm1

                    indexItem += 1

                    pozitie += 1
                    Dim codDeviz As Long = itm.codDeviz
                    Dim codGrupRes As Long = itm.codGrupResursa
                    Dim PozitieInDeviz As Long = itm.pozitieInDeviz
                    Dim pozitieInArticol As Long = 0
                    Dim codResursa As Long = 0

                    Select Case itm.tipResursa
                        ' Single resource: copy the Resursa row, optionally refresh prices, then
                        ' build a one-resource group at the new position.
                        Case enum_TipResursaSelectat.Manopera, enum_TipResursaSelectat.Material, enum_TipResursaSelectat.TotalManopera, enum_TipResursaSelectat.TotalMateriale, enum_TipResursaSelectat.Utilaj
                            '''''inserez copie resursa
                            pozitieInArticol = itm.pozitieInArticol
                            codResursa = itm.codResursa
                            '''''inserez copie resursa
                            Dim colList As String = "", sql As String = "", val As String = ""
                            ' This branch reports six inner steps.
                            raporteazaProgres(1, "ValoareMaxima", 6, backW)

                            For Each cr As DataRow In utileAplicatie.Information__schema.columns.Selecteaza("TABLE_NAME='Resursa'")
                                'constut colList pt insert copiere resursa
                                colList += ", " & cr("column_name").ToString
                                Select Case cr("column_name").ToString.ToLower
                                    Case "codDeviz".ToLower
                                        ' Only codDeviz is replaced, by the destination code.
                                        ' Every other column, codResursa included, keeps its
                                        ' source value, which is why the insert below must skip
                                        ' codes already in the destination.
                                        val += ", " & _codDeviz.ToString & " AS " & cr("column_name").ToString
                                    Case Else
                                        val += ", " & cr("column_name").ToString
                                End Select
                                'constut colList pt insert copiere resursa
                            Next

                            raporteazaProgres(1, "ValoareActuala", 1, backW)
                            ' The NOT IN clause stops a second copy when the same codResursa
                            ' already exists in the destination deviz. In that case nothing is
                            ' inserted, but the group steps below still run.
                            sql = "" &
                                "   INSERT INTO Resursa " & vbCrLf &
                                "       (" & colList.Substring(2).Trim & ")" & vbCrLf &
                                "   SELECT " & val.Substring(2).Trim & vbCrLf &
                                "   FROM Resursa R" & vbCrLf &
                                "   WHERE R.codDeviz = " & codDeviz & vbCrLf &
                                "       AND R.codResursa=" & codResursa & vbCrLf &
                                "       AND R.codResursa NOT IN " & vbCrLf &
                                "           (" & vbCrLf &
                                "               SELECT codResursa " & vbCrLf &
                                "               FROM Resursa " & vbCrLf &
                                "               WHERE codDeviz=" & _codDeviz & vbCrLf &
                                "           )"

                            utilDB.executeNonQuery(sql, _cmm)
                            raporteazaProgres(1, "ValoareActuala", 2, backW)


                            ' Overwrites every non-key column of destination resources that match
                            ' the source on tip, codSursa, simbol, denumire and UM. This applies
                            ' to resources that were already there before the paste as well as to
                            ' new copies.
                            If _Preturi Then
                                sql = "" &
                                    "UPDATE ResursaDestinatie " & vbCrLf &
                                    "SET " & coloaneExceptatePretRes & vbCrLf &
                                    "FROM Resursa ResursaDestinatie INNER JOIN    (" & vbCrLf &
                                    "       SELECT Resursa.* " & vbCrLf &
                                    "       FROM Resursa " & vbCrLf &
                                    "       WHERE codResursa=" & codResursa & " AND codDeviz=" & codDeviz.ToString & vbCrLf &
                                    "   ) ResursaSursa" & vbCrLf &
                                    "        ON ResursaDestinatie.tip      = ResursaSursa.tip" & vbCrLf &
                                    "       AND ResursaDestinatie.codSursa = ResursaSursa.codSursa" & vbCrLf &
                                    "       AND ResursaDestinatie.simbol   = ResursaSursa.simbol" & vbCrLf &
                                    "       AND ResursaDestinatie.denumire = ResursaSursa.denumire" & vbCrLf &
                                    "       AND ResursaDestinatie.UM       = ResursaSursa.UM" & vbCrLf &
                                "WHERE ResursaDestinatie.codDeviz IN(" & _codDeviz & ")"
                                utilDB.executeNonQuery(sql, _cmm)
                            End If
                            ' The next call creates a group resource of type "D" from the copied
                            ' resource at pozitie, and its code replaces codGrupRes in the result.
                            ' The resource is then linked into that group, and the group is linked
                            ' to the deviz at pozitie, each with quantity 1.
                            raporteazaProgres(1, "ValoareActuala", 3, backW)

                            'creez resursa director ce se creeaza din resursa de pe articol
                            codGrupRes = clsAddInDeviz.CreareGrupResursaDinResursa(_cmm, _codDecont, _codDeviz, codResursa, pozitie, 1, "D")
                            raporteazaProgres(1, "ValoareActuala", 4, backW)
                            'atasez gr director intr-un grup din catalog
                            utilEdDev.AtasareResursaLaGrupResursa(_cmm, _codDecont, _codDeviz, codGrupRes, pozitie, codResursa, 1, 1, "R", "", 0)
                            raporteazaProgres(1, "ValoareActuala", 5, backW)
                            utilEdDev.atasareGrupResursaLaDeviz(_cmm, _codDecont, _codDeviz, pozitie, codGrupRes, 1)
                            raporteazaProgres(1, "ValoareActuala", 6, backW)
                        ' Whole article: copy its resources, the link-table rows of its group
                        ' tree, and then detach it from any parent.
                        Case enum_TipResursaSelectat.Articol, enum_TipResursaSelectat.Articol_Deviz

                            ' Inner steps are the four fixed steps plus one per link table. Five
                            ' tables give a maximum of 9.
                            raporteazaProgres(1, "ValoareMaxima", 4 + tabeleLegatura.Split(",").Length, backW)

                            ' SubGroups becomes a comma list of every subgroup code followed by
                            ' the item's own group. For example, subgroups "12, 15" with group 7
                            ' give "12, 15, 7", and no subgroups give just "7".
                            Dim SubGroups As String = getCoduriSubGrupResursa(_cmm.Connection, _cmm.Transaction, codDeviz, PozitieInDeviz, codGrupRes.ToString)
                            If SubGroups.Length > 0 Then SubGroups += ", "
                            SubGroups &= codGrupRes


                            '''''inserez copie resursa
                            Dim colList As String = "", sql As String = "", val As String = ""
                            raporteazaProgres(1, "ValoareActuala", 1, backW)

                            For Each cr As DataRow In utileAplicatie.Information__schema.columns.Selecteaza("TABLE_NAME='Resursa'")
                                'constut colList pt insert copiere resursa
                                colList += ", " & cr("column_name").ToString
                                Select Case cr("column_name").ToString.ToLower
                                    Case "codDeviz".ToLower
                                        val += ", " & _codDeviz.ToString & " as " & cr("column_name").ToString
                                    Case Else
                                        val += ", " & cr("column_name").ToString
                                End Select
                                'constut colList pt insert copiere resursa
                            Next

                            raporteazaProgres(1, "ValoareActuala", 2, backW)
                            'copiez copie resursa
                            sql = "" &
                                "   INSERT INTO Resursa " & vbCrLf &
                                "       (" & colList.Substring(2).Trim & ")" & vbCrLf &
                                "   SELECT " & val.Substring(2).Trim & vbCrLf &
                                "   FROM Resursa R" & vbCrLf &
                                "   WHERE R.codDeviz = " & codDeviz & vbCrLf &
                                "       AND R.codResursa IN" & vbCrLf &
                                "           (" & vbCrLf &
                                "               SELECT codResursa " & vbCrLf &
                                "               FROM Link_GrupResursa_Resursa " & vbCrLf &
                                "               WHERE codGrupResursa IN(" & SubGroups & ")" & vbCrLf &
                                "                       AND codDeviz=" & codDeviz & vbCrLf &
                                "           )" & vbCrLf &
                                "       AND R.codResursa NOT IN " & vbCrLf &
                                "           (" & vbCrLf &
                                "               SELECT codResursa " & vbCrLf &
                                "               FROM Resursa " & vbCrLf &
                                "               WHERE codDeviz=" & _codDeviz & vbCrLf &
                                "           )"
                            utilDB.executeNonQuery(sql, _cmm)

                            raporteazaProgres(1, "ValoareActuala", 3, backW)

                            ' Same price refresh as for a single resource, but the source set is
                            ' every resource linked to the article's groups in the source deviz.
                            If _Preturi Then
                                sql = "" &
                                    "UPDATE ResursaDestinatie " & vbCrLf &
                                    "SET " & coloaneExceptatePretRes & vbCrLf &
                                    "FROM Resursa ResursaDestinatie INNER JOIN    (" & vbCrLf &
                                    "       SELECT Resursa.* " & vbCrLf &
                                    "       FROM Resursa INNER JOIN Link_GrupResursa_Resursa LGRR" & vbCrLf &
                                    "                ON Resursa.codResursa=LGRR.codResursa" & vbCrLf &
                                    "               AND Resursa.codDeviz  =LGRR.codDeviz" & vbCrLf &
                                    "       WHERE LGRR.codGrupResursa IN(" & SubGroups & ")" &
                                            " AND LGRR.codDeviz=" & codDeviz.ToString & vbCrLf &
                                    "   ) ResursaSursa" & vbCrLf &
                                    "        ON ResursaDestinatie.tip      = ResursaSursa.tip" & vbCrLf &
                                    "       AND ResursaDestinatie.codSursa = ResursaSursa.codSursa" & vbCrLf &
                                    "       AND ResursaDestinatie.simbol   = ResursaSursa.simbol" & vbCrLf &
                                    "       AND ResursaDestinatie.denumire = ResursaSursa.denumire" & vbCrLf &
                                    "       AND ResursaDestinatie.UM       = ResursaSursa.UM" & vbCrLf &
                                "WHERE ResursaDestinatie.codDeviz IN(" & _codDeviz & ")"
                                utilDB.executeNonQuery(sql, _cmm)

                            End If

                            raporteazaProgres(1, "ValoareActuala", 4, backW)

                            Dim contor As Integer = 0
                            ' For each link table, rows of the source position and group set are
                            ' copied with the destination position and deviz substituted.
                            For Each t As String In tabeleLegatura.Split(",")
                                contor += 1

                                Dim CondSubGrupRes As String = ""
                                ' A level above 1 means the group sat under a parent in the
                                ' source. The parent rows of the group itself are left out of
                                ' GrupResursaParinti, and the group is attached to the deviz
                                ' directly with the item's quantity.
                                If itm.Nivel(_cmm) > 1 Then
                                    ' Matches despite case differences because of Option Compare
                                    ' Text, but the quotes must be present, since entries come
                                    ' with their single quotes.
                                    Select Case t.Trim
                                        Case "'GrupResursaParinti'"
                                            CondSubGrupRes = " AND codGrupResursa<>" & itm.codGrupResursa
                                        Case "'Link_Deviz_GrupResursa'"
                                            'creez link cu grupul
                                            utilEdDev.atasareGrupResursaLaDeviz(_cmm, _codDecont, _codDeviz, pozitie, itm.codGrupResursa, itm.cantitate)
                                    End Select
                                End If


                                colList = "" : val = ""
                                ' Each column of the current link table is read from the schema
                                ' cache so the INSERT and SELECT lists stay aligned.
                                For Each cr As DataRow In utileAplicatie.Information__schema.columns.Selecteaza("TABLE_NAME=" & t)
                                    'constut colList pt insert rel articol deviz pe toate tabelele
                                    colList += ", " & cr("column_name").ToString
                                    Select Case cr("column_name").ToString.ToLower
                                        Case "pozitieindeviz".ToLower
                                            val += ", " & pozitie.ToString & " as " & cr("column_name").ToString
                                        Case "coddeviz".ToLower
                                            val += ", " & _codDeviz.ToString & " as " & cr("column_name").ToString
                                        ' Surcharge columns are copied only when _Sporuri is set;
                                        ' otherwise they are written as 0.
                                        Case "spormaterial".ToLower,
                                            "spormanopera".ToLower,
                                            "sporutilaj".ToLower,
                                            "sportransport".ToLower
                                            If _Sporuri Then
                                                val += ", " & cr("column_name").ToString
                                            Else
                                                val += ", 0 as " & cr("column_name").ToString
                                            End If
                                        ' Index columns follow _Index the same way, either copied
                                        ' or written as 0.
                                        Case "indexmaterial".ToLower,
                                            "indexmanopera".ToLower,
                                            "indexutilaj".ToLower,
                                            "indextransport".ToLower
                                            If _Index Then
                                                val += ", " & cr("column_name").ToString
                                            Else
                                                val += ", 0 as " & cr("column_name").ToString
                                            End If
                                        Case Else
                                            val += ", " & cr("column_name").ToString
                                    End Select
                                    'constut colList pt insert rel articol deviz pe toate tabelele
                                Next

                                '''''inserez noile relatii articol deviz
                                sql =
                                    "   INSERT INTO " & t.Replace("'", "").Trim & vbCrLf &
                                    "       (" & colList.Substring(2).Trim & ")" & vbCrLf &
                                    "   SELECT " & val.Substring(2).Trim & vbCrLf &
                                    "   FROM " & t.Replace("'", "").Trim & vbCrLf &
                                    "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & PozitieInDeviz &
                                    " AND codGrupResursa IN(" & SubGroups & ")" & CondSubGrupRes

                                ' CondSubGrupRes is empty except for GrupResursaParinti on a
                                ' nested group.
                                utilDB.executeNonQuery(sql, _cmm)
                                raporteazaProgres(1, "ValoareActuala", 4 + contor, backW)
                            Next

                            ' Sets the pasted group in the destination to level 1, making it a
                            ' top-level entry at the new position.
                            If itm.Nivel(_cmm) > 1 Then
                                sql = "" &
                                    "   UPDATE GrupResursa " & vbCrLf &
                                    "   SET Nivel = 1 " & vbCrLf &
                                    "   WHERE codDeviz=" & _codDeviz & " AND PozitieInDeviz=" & pozitie &
                                    " AND codGrupResursa = " & itm.codGrupResursa
                                utilDB.executeNonQuery(sql, _cmm)
                            End If

                    End Select

                    ' For resources, codGrupRes is the newly created group. For articles, it is
                    ' the source group code, which the copied rows keep.
                    rezultate.Add(New ArticolDevizClipboardItem(itm.codDeviz, itm.tipResursa, pozitie, codGrupRes, 0, 0, itm.cantitate, 0, ""))
                    raporteazaProgres(0, "ValoareActuala", indexItem, backW)
                Next
                ' One commit covers every item, so the paste either applies fully or not at all.
                _cmm.Transaction.Commit()
            Finally
                ' If Commit has run, Rollback on the finished transaction fails, and the empty
                ' Catch keeps the filled list. If an earlier step threw, Rollback undoes all work
                ' done through _cmm, and the exception continues to the caller.
                Try
                    _cmm.Transaction.Rollback()
                    rezultate = New List(Of ArticolDevizClipboardItem)
                Catch
                End Try
                _cmm.Connection.Close()
            End Try
            Return rezultate
        End Function

        ''' <summary>
        ''' index selects the bar (0 overall, 1 per item), and coloana selects whether valoare sets
        ''' its maximum or its current value.
        ''' </summary>
        Private Sub raporteazaProgres(ByVal index As Long, ByVal coloana As String, ByVal valoare As Object, ByRef backW As BackgroundWorker)
            ' ReportProgress throws InvalidOperationException unless WorkerReportsProgress is
            ' true, so it is set before every report.
            backW.WorkerReportsProgress = True
            ' The percentage is fixed at 1; the real information travels in the user state object.
            backW.ReportProgress(1, New clsMultiProgressBarValue(index, coloana, valoare))
        End Sub


    End Class
End Class
