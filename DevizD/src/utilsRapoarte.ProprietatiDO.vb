' Fills a report table of estimate rows with numbering, display names, units and a chapter code.
' For the top-level caller it then regroups qualifying rows under new parent rows. The single
' method reads every row already in dtProprietati and matches it to its node in dtTree by code.
' From that node it takes the position, level, WBS symbol and tooltip. Units, quantities and
' parent links come from the Structura table through utilDB.executeScalar, all on one connection
' object. Classification reads each row's parent, so a parent must already have its NrCrt and CM
' set earlier in the same pass.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Optim
Imports DevizD.DSRapoarte

Imports Microsoft.Office.Core.MsoTriState
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop.Excel.XlBorderWeight
Imports Microsoft.Office.Interop.Excel.XlLineStyle
Imports Microsoft.Office.Interop.Excel.XlBordersIndex
Imports Microsoft.Office.Interop.Excel.XlPageBreak
Imports GarneTo.DataSourceComponents.DSDate
Imports Excel = Microsoft.Office.Interop.Excel
Imports GarneTo.Utilitare.FolosesteIn
Imports DevizD.utilsRapoarte.TipDataText
Imports GarneTo.Utilitare.UtilInv
Imports DevizD.enRap
Imports DevizD.utilsContracte
Imports DevizD.utilsRapoarte.TipCentralizator
Partial Public Class utilsRapoarte
    Inherits System.Object

    ''' <summary>
    ''' Adds the output columns to dtProprietati and fills them for each existing row, changing the
    ''' table in place and inserting rows. The rows must already carry codDevizGeneral, CM, Valoare,
    ''' Denumire and codParinte, and each parent must come before its children.
    ''' nivelStructuraApelant picks which structure codes count as called, and the regrouping pass
    ''' runs only when it equals 100. dtTree is only read.
    ''' </summary>
    Private Sub completareDtProprietati_DO(ByVal tipCentralizator As utilsRapoarte.TipCentralizator, ByRef dtTree As TreeViewSourceDataTable, _
                                              ByRef dtProprietati As DataTable, ByVal nivelStructuraApelant As Int64)
        ' One connection object is passed to every scalar query in the method.
        Dim cn As New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)
        Dim capitolPrincipal As Int64
        Dim sir As String, sql As String, nivelVechi As String, nivelCurent As String
        Dim i As Integer
        ' Takes the first reporting-options row, so an empty OptiuniRaportare table makes the
        ' index throw; only the WBS-in-name flag is read from it.
        Dim ORR As DSRapoarte.OptiuniRaportareRow = _DSRap.OptiuniRaportare.Select()(0)
        ' 03.08.2011 - start -> am adaugat doua coloane pentru a putea afisa informatiile legate de obiect/investitie/structura global in functie de setarile existente 
        dtProprietati.Columns.Add("NrCrt", System.Type.GetType("System.String"))
        ' The columns are added before the loop, so calling this twice on the same table would
        ' fail, because a DataTable rejects duplicate column names.
        dtProprietati.Columns.Add("Nivel", System.Type.GetType("System.Int64"))
        ' sfarsit
        dtProprietati.Columns.Add("codCapitolPrincipal", System.Type.GetType("System.Int64"))
        dtProprietati.Columns.Add("codStructura", System.Type.GetType("System.Int64"))
        dtProprietati.Columns.Add("UM", System.Type.GetType("System.String"))
        dtProprietati.Columns.Add("Cantitate", System.Type.GetType("System.Decimal"))
        ' nivelVechi holds the last explicit position and i counts the unnumbered rows after it;
        ' "-1" means no row has been seen yet.
        nivelVechi = "-1"
        nivelCurent = "-1"
        capitolPrincipal = -1
        i = 1
        sir = ""
        ' Level 100 and levels 101–999 load the same list of structure codes for _codStructura;
        ' for any other level the list stays empty and becomes "0".
        If nivelStructuraApelant = 100 Then
            sir = (UtilInv.getCoduriStructuriDeviz(_codStructura.ToString))
        ElseIf nivelStructuraApelant > 100 AndAlso nivelStructuraApelant < 1000 Then
            sir = (UtilInv.getCoduriStructuriDeviz(_codStructura.ToString))
        End If
        If sir = "" Then
            sir = "0"
        End If

        ' Spaces are stripped so that "12, 15" splits into "12" and "15", which then match
        ' codStructura.ToString exactly in the Array.IndexOf tests below.
        Dim codStructuraApelata() As String = sir.Replace(" ", "").Split(CChar(","))
        'coloana cu nr curent
        For Each drProp As DataRow In dtProprietati.Rows
            ' Each row needs a tree node whose codNod equals its codDevizGeneral; without one the
            ' (0) index throws.
            Dim drNod As DataRow = dtTree.Select("codNod=" & CLng(drProp("codDevizGeneral")))(0)
            If nivelCurent = "-1" Then
                nivelCurent = drNod("StrPozitie").ToString
                nivelVechi = drNod("StrPozitie").ToString
            End If
            ' A row without a position gets the last explicit position plus a running counter.
            ' Positions "4.1", empty, empty, "4.2" give NrCrt "4.1", "4.1.1", "4.1.2", "4.2". If
            ' the very first row has no position, nivelVechi is empty and numbering starts at
            ' ".1".
            If IsNothing(drNod("StrPozitie")) OrElse IsDBNull(drNod("StrPozitie")) OrElse String.IsNullOrEmpty(drNod("StrPozitie").ToString) Then
                nivelCurent = nivelVechi & "." & i
                i += 1
            Else
                nivelCurent = drNod("StrPozitie").ToString
                nivelVechi = drNod("StrPozitie").ToString
                i = 1
            End If
            drProp("NrCrt") = nivelCurent
            ' 03.08.2011 - start -> se realizeaza setarile legate de obiect/investitie/structura global
            If ORR._Include_simbol_WBS__in_denumire_Investitie_Obiect_Deviz_ListaEchipamente Then
                If CLng(drNod("Nivel")) = 1001 OrElse CLng(drNod("Nivel")) = 1008 _
                                    OrElse (CLng(drNod("Nivel")) > 100 AndAlso CLng(drNod("Nivel")) <= 1000) Then
                    drProp("Denumire") = "[" & drNod("WBS").ToString & "] " & drNod("ToolTip").ToString
                Else
                    drProp("Denumire") = drNod("ToolTip")
                End If
            Else
                drProp("Denumire") = drNod("ToolTip")
            End If
            ' 03.08.2011 - sfarsit
            drProp("codParinte") = drNod("codParinte")
            drProp("Nivel") = drNod("Nivel")
            ' Only levels 1001 and 1008 receive a structure code, unit and quantity, with "buc"
            ' and 1 passed as the fallback values for the two queries.
            If CLng(drProp("Nivel")) = 1001 OrElse CLng(drProp("Nivel")) = 1008 Then
                drProp("codStructura") = drNod("codStructura")
                sql = " SELECT UM FROM Structura WHERE codStructura=" & drNod("codStructura").ToString
                drProp("UM") = getStringValue(utilDB.executeScalar(sql, cn), "buc")
                sql = " SELECT Cantitate FROM Structura WHERE codStructura=" & drNod("codStructura").ToString
                drProp("Cantitate") = getDecimalValue(utilDB.executeScalar(sql, cn), CDec(1))
            End If
            ' Chapter 1 covers CM rows whose NrCrt does not start with "4.2", plus level-1001 rows
            ' whose parent is such a row and whose structure is in the called list. The next
            ' branch gives chapter 2 to the "4.2" counterparts and to level-1008 rows under a CM
            ' "4.2" parent. These parent tests see a parent's NrCrt only if that row was already
            ' numbered earlier in this loop.
            If (getBoolValue(drProp("CM")) AndAlso Not drProp("NrCrt").ToString.IndexOf("4.2") = 0) OrElse _
            (CLng(drProp("Nivel")) = 1001 AndAlso _
            dtProprietati.Select("codDevizGeneral=" & CLng(drProp("codParinte")) & " AND CM=True AND NOT NrCrt LIKE '4.2%' ").Length _
            > 0 AndAlso Array.IndexOf(codStructuraApelata, drProp("codStructura").ToString) > -1) Then
                capitolPrincipal = 1
            ElseIf (getBoolValue(drProp("CM")) AndAlso drProp("NrCrt").ToString.IndexOf("4.2") = 0) OrElse _
            (CLng(drProp("Nivel")) = 1001 AndAlso _
            dtProprietati.Select("codDevizGeneral=" & CLng(drProp("codParinte")) & " AND CM=True AND NrCrt LIKE '4.2%' ").Length _
            > 0 AndAlso Array.IndexOf(codStructuraApelata, drProp("codStructura").ToString) > -1) OrElse _
            (CLng(drProp("Nivel")) = 1008 AndAlso _
            dtProprietati.Select("codDevizGeneral=" & CLng(drProp("codParinte")) & " AND CM=True AND NrCrt LIKE '4.2%' ").Length > 0) Then
                ' For a mid-level caller (101–999), a level-1008 row stays in the chapter only if
                ' Structura lists it as a direct level-1008 child of _codStructura. Otherwise its
                ' Valoare is zeroed and it is marked -1.
                If (CLng(drProp("Nivel")) = 1008 AndAlso nivelStructuraApelant > 100 AndAlso nivelStructuraApelant < 1000) Then
                    sql = " SELECT COUNT(S.codStructura)  " & vbCrLf & _
                            " FROM Structura S   " & vbCrLf & _
                            " WHERE S.codStructura=" & drNod("codStructura").ToString & " AND S.codParinte = " & _codStructura & _
                            " AND S.Nivel=" & 1008
                    If CInt(utilDB.executeScalar(sql, cn)) > 0 Then
                        capitolPrincipal = 2
                    Else
                        drProp("Valoare") = 0
                        capitolPrincipal = -1
                    End If
                Else
                    capitolPrincipal = 2
                End If
            ElseIf Not tipCentralizator = TipCentralizator.Tip2016 AndAlso _
                          (drProp("NrCrt").ToString.IndexOf("4.3") = 0 OrElse _
            drProp("NrCrt").ToString.IndexOf("4.4") = 0 OrElse _
            drProp("NrCrt").ToString.IndexOf("4.5") = 0 OrElse _
            (CLng(drProp("Nivel")) = 1008 AndAlso _
            dtProprietati.Select("codDevizGeneral=" & CLng(drProp("codParinte")) & " AND (NrCrt LIKE '4.3%' OR NrCrt LIKE '4.4%' OR NrCrt LIKE '4.5%') ").Length > 0)) Then
                ' Outside the 2016 type, chapter 3 covers the NrCrt prefixes "4.3", "4.4" and
                ' "4.5" and level-1008 rows under such a parent. It applies the same direct-child
                ' check for mid-level callers.
                If (CLng(drProp("Nivel")) = 1008 AndAlso nivelStructuraApelant > 100 AndAlso nivelStructuraApelant < 1000) Then
                    sql = " SELECT COUNT(S.codStructura)  " & vbCrLf & _
                            " FROM Structura S   " & vbCrLf & _
                            " WHERE S.codStructura=" & drNod("codStructura").ToString & " AND S.codParinte = " & _codStructura & _
                            " AND S.Nivel=" & 1008
                    If CInt(utilDB.executeScalar(sql, cn)) > 0 Then
                        capitolPrincipal = 3
                    Else
                        drProp("Valoare") = 0
                        capitolPrincipal = -1
                    End If
                Else
                    capitolPrincipal = 3
                End If
            ElseIf tipCentralizator = TipCentralizator.Tip2016 AndAlso (drProp("NrCrt").ToString.IndexOf("4.3") = 0 OrElse _
            drProp("NrCrt").ToString.IndexOf("4.4") = 0 OrElse _
            drProp("NrCrt").ToString.IndexOf("4.5") = 0 OrElse _
            drProp("NrCrt").ToString.IndexOf("4.6") = 0 OrElse _
            (CLng(drProp("Nivel")) = 1008 AndAlso _
            dtProprietati.Select("codDevizGeneral=" & CLng(drProp("codParinte")) & " AND (NrCrt LIKE '4.3%' OR NrCrt LIKE '4.4%' OR NrCrt LIKE '4.5%' OR NrCrt LIKE '4.6%') ").Length > 0)) Then
                ' The 2016 type adds the "4.6" prefix to chapter 3; the rest mirrors the branch
                ' above.
                If (CLng(drProp("Nivel")) = 1008 AndAlso nivelStructuraApelant > 100 AndAlso nivelStructuraApelant < 1000) Then
                    sql = " SELECT COUNT(S.codStructura)  " & vbCrLf & _
                            " FROM Structura S   " & vbCrLf & _
                            " WHERE S.codStructura=" & drNod("codStructura").ToString & " AND S.codParinte = " & _codStructura & _
                            " AND S.Nivel=" & 1008
                    If CInt(utilDB.executeScalar(sql, cn)) > 0 Then
                        capitolPrincipal = 3
                    Else
                        drProp("Valoare") = 0
                        capitolPrincipal = -1
                    End If
                Else
                    capitolPrincipal = 3
                End If
            Else
                ' A row that matches no chapter keeps its place but gets a zero Valoare and -1,
                ' which the regrouping pass below skips.
                drProp("Valoare") = 0
                capitolPrincipal = -1
            End If
            ' capitolPrincipal is reassigned in every branch, so no value carries over from the
            ' previous row.
            drProp("codCapitolPrincipal") = capitolPrincipal
        Next

        ' At the top caller level, each eligible row is moved under a new level-101 row for its
        ' parent structure, with one such group per structure within each original parent.
        If nivelStructuraApelant = 100 Then
            Dim dr As DataRow
            Dim j As Integer = -1
            Dim idxParinte As Int64 = -1
            Dim newCodParinte As Int64 = -1
            Dim nrElem As Integer = 0
            Dim nrElementeDeEchivalentCM As Integer = 0
            Dim codPaltinte As Int64 = -1
            Dim codStructuraParinte As Int64
            ' A manual index is used instead of For Each because rows are inserted during the
            ' walk; Rows.Count is read again at every test, so the loop also covers the table as
            ' it grows.
            Do While j < dtProprietati.Rows.Count - 1
                j += 1
                dr = dtProprietati.Rows(j)
                If CInt(dr("codCapitolPrincipal")) > -1 Then
                    ' Eligible rows are level 1001, or level 1008 outside the chapter-3 prefixes
                    ' ("4.3"–"4.5", plus "4.6" for 2016); the other level-1008 rows keep their
                    ' position.
                    If CLng(dr("Nivel")) = 1001 OrElse _
                    (Not tipCentralizator = TipCentralizator.Tip2016 AndAlso CLng(dr("Nivel")) = 1008 AndAlso _
                    Not dr("NrCrt").ToString.IndexOf("4.3") = 0 AndAlso _
                    Not dr("NrCrt").ToString.IndexOf("4.4") = 0 AndAlso _
                    Not dr("NrCrt").ToString.IndexOf("4.5") = 0) OrElse (tipCentralizator = TipCentralizator.Tip2016 AndAlso _
                    CLng(dr("Nivel")) = 1008 AndAlso Not dr("NrCrt").ToString.IndexOf("4.3") = 0 AndAlso _
                    Not dr("NrCrt").ToString.IndexOf("4.4") = 0 AndAlso Not dr("NrCrt").ToString.IndexOf("4.5") = 0 AndAlso _
                    Not dr("NrCrt").ToString.IndexOf("4.6") = 0) Then
                        ' The row's parent structure in Structura becomes the key for grouping.
                        sql = " SELECT S.codParinte  " & vbCrLf & _
                            " FROM Structura S " & vbCrLf & _
                            " WHERE S.codStructura=" & dr("codStructura").ToString
                        codStructuraParinte = CLng(utilDB.executeScalar(sql, cn))
                        If codPaltinte = -1 Then
                            codPaltinte = codStructuraParinte
                        End If
                        ' The group counter restarts whenever the original codParinte changes.
                        ' Consecutive rows of one parent therefore number their groups 1, 2, 3,
                        ' which relies on rows of one parent being contiguous.
                        If idxParinte <> CLng(dr("codParinte").ToString) Then
                            idxParinte = CLng(dr("codParinte").ToString)
                            nrElementeDeEchivalentCM = 0
                        End If
                        ' An existing group is a row with this structure code, a level in 101–1000
                        ' and the same original codParinte; if none is found, a new group row is
                        ' built.
                        If dtProprietati.Select("codStructura=" & codStructuraParinte & " AND Nivel>" & 100 & _
                        " AND Nivel<=" & 1000 & " AND codParinte=" & dr("codParinte").ToString).Length = 0 Then
                            nrElementeDeEchivalentCM += 1
                            nrElem = 1
                            ' The group's name is the parent structure's Denumire, limited to
                            ' levels 101–1000.
                            sql = " SELECT Denumire  " & vbCrLf & _
                            " FROM Structura " & vbCrLf & _
                            " WHERE codStructura=" & codStructuraParinte & " AND Nivel>" & 100 & _
                            " AND Nivel<=" & 1000
                            Dim nume As String = utilDB.executeScalar(sql, cn)
                            Dim simbolWBS As String = ""
                            If ORR._Include_simbol_WBS__in_denumire_Investitie_Obiect_Deviz_ListaEchipamente Then ' 03.08.2011 - start -> s-a adaugat datele legate de obiect/investitie/structura global
                                sql = " SELECT WBS  " & vbCrLf & _
                             " FROM Structura " & vbCrLf & _
                             " WHERE codStructura=" & codStructuraParinte & " AND Nivel>" & 100 & _
                             " AND Nivel<=" & 1000
                                ' The WBS symbol is fetched separately and put in brackets before
                                ' the name, following the naming rule of the first pass.
                                simbolWBS = "[" & CStr(utilDB.executeScalar(sql, cn)) & "] "
                            End If ' 03.08.2011 - sfarsit
                            ' The new code is one more than the largest codDevizGeneral in the
                            ' table, for example 57 gives 58, so it differs from every existing
                            ' row in dtProprietati.
                            newCodParinte = CLng(dtProprietati.Select("codDevizGeneral=MAX(codDevizGeneral)")(0)("codDevizGeneral")) + 1
                            Dim drProp As DataRow = dtProprietati.NewRow()
                            drProp("codDevizGeneral") = newCodParinte
                            drProp("codParinte") = dr("codParinte")
                            drProp("Denumire") = simbolWBS & nume
                            drProp("codStructura") = codStructuraParinte
                            drProp("Nivel") = 101L
                            ' The group keeps the member's NrCrt prefix and replaces the last
                            ' segment with the group counter, so "4.1.3" as the first group of its
                            ' parent gives "4.1.1". NrCrt must contain a dot here, or Substring
                            ' throws.
                            drProp("NrCrt") = dr("NrCrt").ToString.Substring(0, dr("NrCrt").ToString.LastIndexOf(".")) & "." & nrElementeDeEchivalentCM.ToString
                            ' 03.08.2010 - start -> s-a introdus toata partea legata de tipul devizului
                            If CLng(dr("Nivel")) = 1001 Then
                                ' The group starts with a copy of its first member's amounts: five
                                ' lei, euro and TVA columns for 2008 and 2016, with "din care
                                ' CM_Calculat" set to 0, and two columns for 2002. CM is set True,
                                ' and levels 1001 and 1008 are treated alike.
                                If tipCentralizator = TipCentralizator.Tip2008 OrElse _
                                tipCentralizator = TipCentralizator.Tip2016 Then
                                    drProp("Valoare_Calculat") = dr("Valoare_Calculat")
                                    drProp("ValEuro_Calculat") = dr("ValEuro_Calculat")
                                    drProp("ValTVA_Calculat") = dr("ValTVA_Calculat")
                                    drProp("ValInclusivTVA lei_Calculat") = dr("ValInclusivTVA lei_Calculat")
                                    drProp("ValInclusivTVA euro_Calculat") = dr("ValInclusivTVA euro_Calculat")
                                    drProp("din care CM_Calculat") = 0
                                    drProp("CM") = True
                                ElseIf tipCentralizator = TipCentralizator.Tip2002 Then
                                    drProp("Valoare_Calculat") = dr("Valoare_Calculat")
                                    drProp("Valoare Euro_Calculat") = dr("Valoare Euro_Calculat")
                                    drProp("CM") = True
                                End If
                            Else
                                If tipCentralizator = TipCentralizator.Tip2008 OrElse _
                                tipCentralizator = TipCentralizator.Tip2016 Then
                                    drProp("Valoare_Calculat") = dr("Valoare_Calculat")
                                    drProp("ValEuro_Calculat") = dr("ValEuro_Calculat")
                                    drProp("ValTVA_Calculat") = dr("ValTVA_Calculat")
                                    drProp("ValInclusivTVA lei_Calculat") = dr("ValInclusivTVA lei_Calculat")
                                    drProp("ValInclusivTVA euro_Calculat") = dr("ValInclusivTVA euro_Calculat")
                                    drProp("din care CM_Calculat") = 0
                                    drProp("CM") = True
                                ElseIf tipCentralizator = TipCentralizator.Tip2002 Then
                                    drProp("Valoare_Calculat") = dr("Valoare_Calculat")
                                    drProp("Valoare Euro_Calculat") = dr("Valoare Euro_Calculat")
                                    drProp("CM") = True
                                End If
                            End If
                            ' The group carries the same chapter code as its first member.
                            drProp("codCapitolPrincipal") = dr("codCapitolPrincipal")
                            ' 03.08.2010 - s-a introdus toata partea legata de tipul devizului - end
                            dtProprietati.Rows.InsertAt(drProp, j)
                            ' InsertAt puts the group just before the current row and pushes that
                            ' row down by one. The increment keeps j on that row, so it is not
                            ' processed twice: a row at index 5 leaves the group at 5, the row at
                            ' 6, and j at 6.
                            j += 1
                        Else
                            Dim drModif As DataRow() = dtProprietati.Select("codStructura=" & codStructuraParinte & " AND Nivel>" & _
                                                               100 & _
                                                               " AND Nivel<=" & 1000 & " AND codParinte=" & dr("codParinte").ToString)
                            ' For an existing group, the member's number is the group's current
                            ' child count plus one: with one member already moved in, the next one
                            ' gets 2.
                            nrElem = dtProprietati.Select("codParinte=" & CLng(drModif(0)("codDevizGeneral"))).Length + 1
                            ' 03.08.2010 - start -> s-a introdus toata partea legata de tipul devizului
                            If CLng(dr("Nivel")) = 1001 Then
                                If tipCentralizator = TipCentralizator.Tip2008 OrElse _
                                tipCentralizator = TipCentralizator.Tip2016 Then

                                    ' Each further member's amounts are added to the group's
                                    ' running totals, column by column, using the same column sets
                                    ' per type as for a new group.
                                    drModif(0)("Valoare_Calculat") = CDec(getDecimalValue(drModif(0)("Valoare_Calculat"))) + _
                                                                    CDec(getDecimalValue(dr("Valoare_Calculat")))
                                    drModif(0)("ValEuro_Calculat") = CDec(getDecimalValue(drModif(0)("ValEuro_Calculat"))) + _
                                                                    CDec(getDecimalValue(dr("ValEuro_Calculat")))
                                    drModif(0)("ValTVA_Calculat") = CDec(getDecimalValue(drModif(0)("ValTVA_Calculat"))) + _
                                                                    CDec(getDecimalValue(dr("ValTVA_Calculat")))
                                    drModif(0)("ValInclusivTVA lei_Calculat") = CDec(getDecimalValue(drModif(0)("ValInclusivTVA lei_Calculat"))) + _
                                                                    CDec(getDecimalValue(dr("ValInclusivTVA lei_Calculat")))
                                    drModif(0)("ValInclusivTVA euro_Calculat") = CDec(getDecimalValue(drModif(0)("ValInclusivTVA euro_Calculat"))) + _
                                                                    CDec(getDecimalValue(dr("ValInclusivTVA euro_Calculat")))
                                ElseIf tipCentralizator = TipCentralizator.Tip2002 Then
                                    drModif(0)("Valoare_Calculat") = CDec(getDecimalValue(drModif(0)("Valoare_Calculat"))) + _
                                                                    CDec(getDecimalValue(dr("Valoare_Calculat")))
                                    drModif(0)("Valoare Euro_Calculat") = CDec(getDecimalValue(drModif(0)("Valoare Euro_Calculat"))) + _
                                                                    CDec(getDecimalValue(dr("Valoare Euro_Calculat")))
                                End If
                            Else
                                If tipCentralizator = TipCentralizator.Tip2008 OrElse _
                                tipCentralizator = TipCentralizator.Tip2016 Then
                                    drModif(0)("Valoare_Calculat") = CDec(getDecimalValue(drModif(0)("Valoare_Calculat"))) + _
                                                                   CDec(getDecimalValue(dr("Valoare_Calculat")))
                                    drModif(0)("ValEuro_Calculat") = CDec(getDecimalValue(drModif(0)("ValEuro_Calculat"))) + _
                                                                    CDec(getDecimalValue(dr("ValEuro_Calculat")))
                                    drModif(0)("ValTVA_Calculat") = CDec(getDecimalValue(drModif(0)("ValTVA_Calculat"))) + _
                                                                    CDec(getDecimalValue(dr("ValTVA_Calculat")))
                                    drModif(0)("ValInclusivTVA lei_Calculat") = CDec(getDecimalValue(drModif(0)("ValInclusivTVA lei_Calculat"))) + _
                                                                    CDec(getDecimalValue(dr("ValInclusivTVA lei_Calculat")))
                                    drModif(0)("ValInclusivTVA euro_Calculat") = CDec(getDecimalValue(drModif(0)("ValInclusivTVA euro_Calculat"))) + _
                                                                    CDec(getDecimalValue(dr("ValInclusivTVA euro_Calculat")))
                                ElseIf tipCentralizator = TipCentralizator.Tip2002 Then
                                    drModif(0)("Valoare_Calculat") = CDec(getDecimalValue(drModif(0)("Valoare_Calculat"))) + _
                                                                   CDec(getDecimalValue(dr("Valoare_Calculat")))
                                    drModif(0)("Valoare Euro_Calculat") = CDec(getDecimalValue(drModif(0)("Valoare Euro_Calculat"))) + _
                                                                    CDec(getDecimalValue(dr("Valoare Euro_Calculat")))
                                End If
                            End If
                            ' 03.08.2010 - s-a introdus toata partea legata de tipul devizului - end
                            newCodParinte = CLng(drModif(0)("codDevizGeneral"))
                        End If
                        dr("codParinte") = newCodParinte
                        dr("NrCrt") = dtProprietati.Select("codDevizGeneral=" & newCodParinte)(0)("NrCrt").ToString & "." & nrElem.ToString
                    End If
                End If
            Loop
        End If
    End Sub
End Class
