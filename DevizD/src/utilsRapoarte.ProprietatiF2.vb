' Builds the property columns of a budget report table. First it adds numbering, level, chapter
' and value columns. Then it visits the rows in order and, from each row's tree node, sets its
' ordinal number, name, parent, level and structure code. It then assigns a main chapter from 1 to
' 4, or -1 when the row fits no chapter. When the caller is at level 100, or at 101 with object
' details enabled, a second pass groups level 1001/1008 rows under inserted level-101 object rows
' and sums their computed values into them. The database is read through scalar queries on one
' shared connection.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare

Partial Public Class utilsRapoarte

#Region "Fisa reziduala"


#Region "Versiunile II"

#Region "Fisa buget deviz II"

    ''' <summary>
    ''' Update coloana cod stuctura cap.1 din Dt. Proprietati in teme de capitol principal;
    ''' </summary>
    ''' <param name="tipCentralizator"></param>
    ''' <param name="codCentralizator"></param>
    ''' <param name="dtTree"></param>
    ''' <param name="dtProprietati"></param>
    ''' <remarks></remarks>
    Private Sub completareDtProprietati_F2(ByVal tipCentralizator As TipCentralizator, ByVal codCentralizator As Long, ByRef dtTree As DSDate.TreeViewSourceDataTable, ByRef dtProprietati As DataTable, ByVal nivelStructuraApelant As Long)
        ' This one connection object is handed to every utilDB.executeScalar call below: the
        ' chapter checks for level-1008 rows and the object lookups in both grouping passes.
        Dim cn As New SqlConnection(utilDB.dataBaseConnectionString)
        ' Only the first options row is used, so the options table must hold at least one row;
        ' otherwise indexing the empty Select result throws.
        Dim drOR As DSRapoarte.OptiuniRaportareRow = _DSRap.OptiuniRaportare.Select()(0)
        ' DataColumnCollection.Add throws if a column of the same name exists, so this method can
        ' run only once per table. Existing rows get DBNull in each new column until the loop
        ' fills it. The table must already have codDevizGeneral, CM, Denumire, codParinte, Valoare
        ' and the *_Calculat columns used below.
        dtProprietati.Columns.Add("NrCrt", Type.GetType("System.String"))
        dtProprietati.Columns.Add("Nivel", Type.GetType("System.Int64"))
        dtProprietati.Columns.Add("codCapitolPrincipal", Type.GetType("System.Int64"))
        dtProprietati.Columns.Add("codStructura", Type.GetType("System.Int64"))
        dtProprietati.Columns.Add("ValoareLeiFaraTVA", Type.GetType("System.Decimal"))
        dtProprietati.Columns.Add("ValoareEuroFaraTVA", Type.GetType("System.Decimal"))
        dtProprietati.Columns.Add("TVALei", Type.GetType("System.Decimal"))
        dtProprietati.Columns.Add("TVAEuro", Type.GetType("System.Decimal"))
        dtProprietati.Columns.Add("ValoareLeiCuTVA", Type.GetType("System.Decimal"))
        dtProprietati.Columns.Add("ValoareEuroCuTVA", Type.GetType("System.Decimal"))
        ' These values carry over from one row to the next, so the result depends on the table's
        ' row order: nrCrt is the last number given, nrCrtContorParinti the last number taken from
        ' a tree node, codCapitol the last chapter and contorNod the next child index.
        Dim nrCrt As String = "-1"
        Dim nrCrtContorParinti As String = "-1"
        Dim codCapitol As Long = -1
        Dim contorNod As Integer = 1
        Dim coduriSTR As String = ""
        ' The structure-code list is fetched only when the caller's level is 100 or between 101
        ' and 999. For any other level it stays empty.
        If nivelStructuraApelant = 100 Then
            coduriSTR = GarneTo.Utilitare.UtilInv.getCoduriStructuriDeviz(_codStructura.ToString)
        ElseIf nivelStructuraApelant > 100 AndAlso nivelStructuraApelant < 1000 Then
            coduriSTR = GarneTo.Utilitare.UtilInv.getCoduriStructuriDeviz(_codStructura.ToString)
        End If
        ' An empty list becomes "0", so Split yields {"0"}. The Array.IndexOf tests below then
        ' match only a row whose codStructura text is "0". For example, "12, 15" is stripped of
        ' spaces and split into {"12","15"}.
        If coduriSTR = "" Then
            coduriSTR = "0"
        End If
        Dim vectorStr() As String = coduriSTR.Replace(" ", "").Split(","c)


        ' Rows are visited in table order. A parent's NrCrt is only filled in by this loop, so the
        ' chapter tests that look up a parent row see its number only if the parent was visited
        ' earlier.
        For Each dr As DataRow In dtProprietati.Rows
            'Blocul pentru codCapitolPrincipal

            Dim drTree As DataRow = dtTree.Select("codNod=" & CLng(dr.Item("codDevizGeneral")))(0)

            ' Epuizeaza nrCrt pentru nivelul articole deviz
            If nrCrt = "-1" Then
                ' On the first row both counters start from that node's position. A DBNull
                ' position converts to "", so a first row without a position ends up numbered ".1"
                ' by the branch below.
                nrCrt = drTree.Item("StrPozitie").ToString
                nrCrtContorParinti = drTree.Item("StrPozitie").ToString
            End If

            ' ********************************************Nr Crt pentru nivelul CM
            If IsNothing(drTree.Item("StrPozitie")) OrElse IsDBNull(drTree.Item("StrPozitie")) OrElse String.IsNullOrEmpty(drTree.Item("StrPozitie").ToString) Then
                ' A node with no position of its own is numbered as a child of the last positioned
                ' node. For example, after "4.1", three unpositioned nodes become "4.1.1", "4.1.2"
                ' and "4.1.3". The counter restarts at 1 on the next positioned node.
                nrCrt = nrCrtContorParinti & "." & contorNod
                contorNod = contorNod + 1
            Else
                nrCrt = drTree.Item("StrPozitie").ToString
                nrCrtContorParinti = drTree.Item("StrPozitie").ToString
                contorNod = 1
            End If

            ' Sets nrCrt derived
            dr("NrCrt") = nrCrt

            ' Sets Nivel pe structura arborescenta
            If drOR._Include_simbol_WBS__in_denumire_Investitie_Obiect_Deviz_ListaEchipamente Then
                ' With the WBS option on, levels 1001, 1008 and 101 to 1000 are named "[WBS]
                ' tooltip". For example, WBS "A1" and tooltip "Pod" give "[A1] Pod". All other
                ' levels get the bare tooltip.
                If CLng(drTree.Item("Nivel")) = 1001 OrElse CLng(drTree.Item("Nivel")) = 1008 OrElse (CLng(drTree.Item("Nivel")) > 100 AndAlso CLng(drTree.Item("Nivel")) <= 1000) Then
                    dr("Denumire") = "[" & drTree.Item("WBS").ToString & "] " & drTree.Item("ToolTip").ToString
                Else
                    dr("Denumire") = drTree.Item("ToolTip")
                End If
            Else
                dr("Denumire") = drTree.Item("ToolTip")
            End If
            dr("codParinte") = drTree.Item("codParinte")
            dr("Nivel") = drTree.Item("Nivel")
            ' Only levels 1001 and 1008 take codStructura from the tree. Other rows keep whatever
            ' the column held, which is DBNull for the column added above.
            If CLng(dr("Nivel")) = 1001 OrElse CLng(dr("Nivel")) = 1008 Then
                dr("codStructura") = drTree.Item("codStructura")
            End If

            ' **************************CAP.1*************************

            If Optim.getBoolValue(dr.Item("CM")) AndAlso dr.Item("NrCrt").ToString.IndexOf("4.2") <> 0 OrElse _
                                        (CLng(dr.Item("Nivel")) = 1001 AndAlso dtProprietati.Select("codDevizGeneral=" & CLng(dr.Item("codParinte")) & " AND CM=True AND NOT NrCrt LIKE '4.2%' ").Length > 0 AndAlso Array.IndexOf(vectorStr, dr.Item("codStructura").ToString) > -1) Then
                codCapitol = 1


                ' **************************CAP.2*************************
            ElseIf Optim.getBoolValue(dr.Item("CM")) AndAlso dr.Item("NrCrt").ToString.IndexOf("4.2") = 0 OrElse _
                    (CLng(dr.Item("Nivel")) = 1001 AndAlso dtProprietati.Select("codDevizGeneral=" & CLng(dr.Item("codParinte")) & " AND CM=True AND NrCrt LIKE '4.2%' ").Length > 0 AndAlso Array.IndexOf(vectorStr, dr.Item("codStructura").ToString) > -1) OrElse _
                    CLng(dr.Item("Nivel")) = 1008 AndAlso dtProprietati.Select("codDevizGeneral=" & CLng(dr.Item("codParinte")) & " AND CM=True AND NrCrt LIKE '4.2%' ").Length > 0 Then

                ' When the caller is between levels 101 and 999, a level-1008 row stays in chapter
                ' 2 only if the database shows its structure as a direct level-1008 child of
                ' _codStructura. Otherwise its Valoare is zeroed and it is left out with -1.
                If CLng(dr.Item("Nivel")) = 1008 AndAlso (nivelStructuraApelant > 100 AndAlso nivelStructuraApelant < 1000) Then
                    Dim s As String = _
                        " SELECT COUNT(S.codStructura)  " & vbCrLf & _
                        " FROM  Structura S  " & vbCrLf & _
                        " WHERE S.codStructura=" & drTree.Item("codStructura").ToString & _
                        " AND S.codParinte = " & _codStructura & _
                        " AND S.Nivel=" & 1008L

                    If CType(utilDB.executeScalar(s, cn), Integer) > 0 Then
                        codCapitol = 2
                    Else
                        dr("Valoare") = 0
                        codCapitol = -1
                    End If
                Else
                    codCapitol = 2
                End If
                ' **************************CAP.3*************************
            Else

                ' Outside Tip2016, chapter 3 covers numbers starting 4.3, 4.4 or 4.5, and
                ' level-1008 rows whose parent has such a number. Level-1008 rows again get the
                ' database child check when the caller is between 101 and 999.
                If tipCentralizator <> TipCentralizator.Tip2016 AndAlso (dr.Item("NrCrt").ToString.IndexOf("4.3") = 0 OrElse dr.Item("NrCrt").ToString.IndexOf("4.4") = 0 OrElse dr.Item("NrCrt").ToString.IndexOf("4.5") = 0 OrElse
                        (CLng(dr.Item("Nivel")) = 1008 AndAlso dtProprietati.Select("codDevizGeneral=" & CLng(dr.Item("codParinte")) & " AND (NrCrt LIKE '4.3%' OR NrCrt LIKE '4.4%' OR NrCrt LIKE '4.5%') ").Length > 0)) Then

                    If CLng(dr.Item("Nivel")) = 1008 AndAlso (nivelStructuraApelant > 100 AndAlso nivelStructuraApelant < 1000) Then
                        Dim s As String = _
                            " SELECT COUNT(S.codStructura)  " & vbCrLf & _
                            " FROM  Structura S  " & vbCrLf & _
                            " WHERE S.codStructura=" & drTree.Item("codStructura").ToString & _
                            " AND S.codParinte = " & _codStructura & _
                            " AND S.Nivel=" & 1008L
                        If CType(utilDB.executeScalar(s, cn), Integer) > 0 Then
                            codCapitol = 3
                        Else
                            dr("Valoare") = 0
                            codCapitol = -1
                        End If
                    Else
                        codCapitol = 3
                    End If

                ElseIf tipCentralizator = TipCentralizator.Tip2016 AndAlso (dr.Item("NrCrt").ToString.IndexOf("4.3") = 0 OrElse dr.Item("NrCrt").ToString.IndexOf("4.4") = 0 OrElse dr.Item("NrCrt").ToString.IndexOf("4.5") = 0 OrElse dr.Item("NrCrt").ToString.IndexOf("4.6") = 0 OrElse
                    (CLng(dr.Item("Nivel")) = 1008 AndAlso dtProprietati.Select("codDevizGeneral=" & CLng(dr.Item("codParinte")) & " AND (NrCrt LIKE '4.3%' OR NrCrt LIKE '4.4%' OR NrCrt LIKE '4.5%' OR NrCrt LIKE '4.6%') ").Length > 0)) Then
                    ' Tip2016 uses the same chapter-3 rule as above, except that the prefix 4.6
                    ' also counts.
                    If CLng(dr.Item("Nivel")) = 1008 AndAlso (nivelStructuraApelant > 100 AndAlso nivelStructuraApelant < 1000) Then
                        Dim s As String = _
                            " SELECT COUNT(S.codStructura)  " & vbCrLf & _
                            " FROM  Structura S  " & vbCrLf & _
                            " WHERE S.codStructura=" & drTree.Item("codStructura").ToString & _
                            " AND S.codParinte = " & _codStructura & _
                            " AND S.Nivel=" & 1008L
                        If CType(utilDB.executeScalar(s, cn), Integer) > 0 Then
                            codCapitol = 3
                        Else
                            dr("Valoare") = 0
                            codCapitol = -1
                        End If
                    Else
                        codCapitol = 3
                    End If

                    ' **************************CAP.4*************************
                ElseIf tipCentralizator = TipCentralizator.Tip2016 AndAlso ((dr.Item("NrCrt").ToString.IndexOf("6.2") = 0 AndAlso CLng(dr.Item("Nivel")) <> 1001) OrElse _
                                       (CLng(dr.Item("Nivel")) = 1001 AndAlso dtProprietati.Select("codDevizGeneral=" & CLng(dr.Item("codParinte")) & " AND NrCrt LIKE '6.2%' ").Length > 0 AndAlso Array.IndexOf(vectorStr, dr.Item("codStructura").ToString) > -1)) Then
                    codCapitol = 4
                Else
                    ' A row that fits no chapter gets Valoare zeroed and -1. Both grouping passes
                    ' below skip it.
                    dr("Valoare") = 0
                    codCapitol = -1

                End If
            End If

            ' Every branch above sets codCapitol, so no row inherits the chapter of the previous
            ' row.
            dr("codCapitolPrincipal") = codCapitol

        Next

        ' adaugare nirar obiect
        If nivelStructuraApelant = 100 Then
            ' The index is kept by hand because object rows are inserted during the loop. The
            ' While condition rereads Rows.Count, so inserted rows are included in the walk.
            Dim i As Integer = -1
            Dim lastcodParinte As Long = -1
            Dim codDevizGeneral_ As Long = -1
            Dim _nr As Integer = 0
            Dim nrStructuriObiect As Integer = 0
            Dim lastcodStructura As Long = -1
            Dim codStructura As Long
            While i < dtProprietati.Rows.Count - 1
                i = i + 1
                Dim dr As DataRow = dtProprietati.Rows(i)
                If CType(dr.Item("codCapitolPrincipal"), Integer) > -1 Then
                    ' Only level-1001 rows and level-1008 rows outside the 4.3 to 4.5 range (to
                    ' 4.6 for Tip2016) are grouped. Chapter-3 rows of level 1008 keep their place
                    ' and number.
                    If (CLng(dr.Item("Nivel")) = 1001) OrElse
                        tipCentralizator <> TipCentralizator.Tip2016 AndAlso (CLng(dr.Item("Nivel")) = 1008 AndAlso dr("NrCrt").ToString.IndexOf("4.3") <> 0 AndAlso dr("NrCrt").ToString.IndexOf("4.4") <> 0 AndAlso dr("NrCrt").ToString.IndexOf("4.5") <> 0) OrElse
                        tipCentralizator = TipCentralizator.Tip2016 AndAlso (CLng(dr.Item("Nivel")) = 1008 AndAlso dr("NrCrt").ToString.IndexOf("4.3") <> 0 AndAlso dr("NrCrt").ToString.IndexOf("4.4") <> 0 AndAlso dr("NrCrt").ToString.IndexOf("4.5") <> 0 AndAlso dr("NrCrt").ToString.IndexOf("4.6") <> 0) Then

                        ' The object a row belongs to is the database parent of the row's own
                        ' structure. That parent code is the key used to find or create the object
                        ' row.
                        Dim sc As String = " SELECT S.codParinte  " & vbCrLf & _
                                    " FROM Structura S " & vbCrLf & _
                                    " WHERE S.codStructura=" & dr("codStructura").ToString
                        codStructura = utilDB.executeScalar(sc, cn)
                        If lastcodParinte = -1 Then lastcodParinte = codStructura

                        ' _nr counts the object rows created under one codParinte. It restarts at
                        ' 0 whenever a grouped row has a different codParinte from the previous
                        ' grouped row.
                        If lastcodStructura <> CLng(dr("codParinte").ToString) Then
                            lastcodStructura = dr("codParinte").ToString
                            _nr = 0
                        End If

                        ' If no row of level 101 to 1000 for this object structure exists yet
                        ' under the same codParinte, one is created. Its level 101 and
                        ' codStructura make this same query find it for the next rows of that
                        ' object.
                        If dtProprietati.Select("codStructura=" & codStructura & " AND Nivel>" & 100L & " AND Nivel<=" & 1000L & " AND codParinte=" & dr("codParinte").ToString).Length = 0 Then
                            _nr = _nr + 1
                            nrStructuriObiect = 1
                            sc = _
                               " SELECT Denumire  " & vbCrLf & _
                               " FROM Structura " & vbCrLf & _
                               " WHERE codStructura=" & codStructura & " AND Nivel>" & 100L & " AND Nivel<=" & 1000L
                            Dim oName As String = utilDB.executeScalar(sc, cn)
                            Dim wbs As String = ""
                            If drOR._Include_simbol_WBS__in_denumire_Investitie_Obiect_Deviz_ListaEchipamente Then
                                sc = _
                                   " SELECT WBS  " & vbCrLf & _
                                   " FROM Structura " & vbCrLf & _
                                   " WHERE codStructura=" & codStructura & " AND Nivel>" & 100L & " AND Nivel<=" & 1000L
                                wbs = "[" & CStr(utilDB.executeScalar(sc, cn)) & "] "
                            End If
                            ' The new key is one more than the largest codDevizGeneral in the
                            ' table. For example, a maximum of 57 gives 58.
                            codDevizGeneral_ = CLng(dtProprietati.Select("codDevizGeneral=MAX(codDevizGeneral)")(0)("codDevizGeneral")) + 1
                            Dim drO As DataRow = dtProprietati.NewRow
                            drO.Item("codDevizGeneral") = codDevizGeneral_
                            drO.Item("codParinte") = dr("codParinte")
                            drO.Item("Denumire") = wbs & oName
                            drO.Item("codStructura") = codStructura
                            drO.Item("Nivel") = 101L
                            ' The object's number is the row's number without its last segment,
                            ' plus _nr. For example, "4.1.3" with _nr 2 gives "4.1.2". A number
                            ' with no dot makes Substring throw, because LastIndexOf returns -1.
                            drO.Item("NrCrt") = dr("NrCrt").ToString.Substring(0, dr("NrCrt").ToString.LastIndexOf(".")) & "." & _nr.ToString
                            ' The first row's computed values seed the object's totals. Tip2008
                            ' and Tip2016 copy five value columns and set "din care CM_Calculat"
                            ' to 0. Tip2002 copies the lei and euro values only. Every type marks
                            ' the object row as CM.
                            If CLng(dr.Item("Nivel")) = 1001 Then
                                If tipCentralizator = TipCentralizator.Tip2008 OrElse tipCentralizator = TipCentralizator.Tip2016 Then
                                    drO.Item("Valoare_Calculat") = dr.Item("Valoare_Calculat")
                                    drO.Item("ValEuro_Calculat") = dr.Item("ValEuro_Calculat")
                                    drO.Item("ValTVA_Calculat") = dr.Item("ValTVA_Calculat")
                                    drO.Item("ValInclusivTVA lei_Calculat") = dr.Item("ValInclusivTVA lei_Calculat")
                                    drO.Item("ValInclusivTVA euro_Calculat") = dr.Item("ValInclusivTVA euro_Calculat")
                                    drO.Item("din care CM_Calculat") = 0
                                    drO.Item("CM") = True
                                ElseIf tipCentralizator = TipCentralizator.Tip2002 Then
                                    drO.Item("Valoare_Calculat") = dr.Item("Valoare_Calculat")
                                    drO.Item("Valoare Euro_Calculat") = dr.Item("Valoare Euro_Calculat")
                                    drO.Item("CM") = True
                                End If
                            Else
                                If tipCentralizator = TipCentralizator.Tip2008 OrElse tipCentralizator = TipCentralizator.Tip2016 Then
                                    drO.Item("Valoare_Calculat") = dr.Item("Valoare_Calculat")
                                    drO.Item("ValEuro_Calculat") = dr.Item("ValEuro_Calculat")
                                    drO.Item("ValTVA_Calculat") = dr.Item("ValTVA_Calculat")
                                    drO.Item("ValInclusivTVA lei_Calculat") = dr.Item("ValInclusivTVA lei_Calculat")
                                    drO.Item("ValInclusivTVA euro_Calculat") = dr.Item("ValInclusivTVA euro_Calculat")
                                    drO.Item("din care CM_Calculat") = 0
                                    drO.Item("CM") = True
                                ElseIf tipCentralizator = TipCentralizator.Tip2002 Then
                                    drO.Item("Valoare_Calculat") = dr.Item("Valoare_Calculat")
                                    drO.Item("Valoare Euro_Calculat") = dr.Item("Valoare Euro_Calculat")
                                    drO.Item("CM") = True
                                End If
                            End If
                            drO.Item("codCapitolPrincipal") = dr("codCapitolPrincipal")
                            ' Inserting at i puts the object row before the current row and moves
                            ' the current row to i+1. The increment keeps i on the current row, so
                            ' the next loop step goes past it rather than visiting it again.
                            dtProprietati.Rows.InsertAt(drO, i)
                            i = i + 1
                        Else
                            Dim drs() As DataRow = dtProprietati.Select("codStructura=" & codStructura & " AND Nivel>" & 100L & " AND Nivel<=" & 1000L & " AND codParinte=" & dr("codParinte").ToString)
                            ' The position of the current row under an existing object is the
                            ' number of rows already pointing to that object plus one. For
                            ' example, two children give 3.
                            nrStructuriObiect = dtProprietati.Select("codParinte=" & drs(0)("codDevizGeneral").ToString).Length + 1

                            ' Later rows of the same object add their computed values to the
                            ' object's running totals, using the same column set per centralizer
                            ' type as when the object was created.
                            If CLng(dr.Item("Nivel")) = 1001 Then
                                If tipCentralizator = TipCentralizator.Tip2008 OrElse tipCentralizator = TipCentralizator.Tip2016 Then
                                    drs(0).Item("Valoare_Calculat") = Optim.getDecimalValue(drs(0).Item("Valoare_Calculat")) + Optim.getDecimalValue(dr.Item("Valoare_Calculat"))
                                    drs(0).Item("ValEuro_Calculat") = Optim.getDecimalValue(drs(0).Item("ValEuro_Calculat")) + Optim.getDecimalValue(dr.Item("ValEuro_Calculat"))
                                    drs(0).Item("ValTVA_Calculat") = Optim.getDecimalValue(drs(0).Item("ValTVA_Calculat")) + Optim.getDecimalValue(dr.Item("ValTVA_Calculat"))
                                    drs(0).Item("ValInclusivTVA lei_Calculat") = Optim.getDecimalValue(drs(0).Item("ValInclusivTVA lei_Calculat")) + Optim.getDecimalValue(dr.Item("ValInclusivTVA lei_Calculat"))
                                    drs(0).Item("ValInclusivTVA euro_Calculat") = Optim.getDecimalValue(drs(0).Item("ValInclusivTVA euro_Calculat")) + Optim.getDecimalValue(dr.Item("ValInclusivTVA euro_Calculat"))
                                ElseIf tipCentralizator = TipCentralizator.Tip2002 Then
                                    drs(0).Item("Valoare_Calculat") = Optim.getDecimalValue(drs(0).Item("Valoare_Calculat")) + Optim.getDecimalValue(dr.Item("Valoare_Calculat"))
                                    drs(0).Item("Valoare Euro_Calculat") = Optim.getDecimalValue(drs(0).Item("Valoare Euro_Calculat")) + Optim.getDecimalValue(dr.Item("Valoare Euro_Calculat"))
                                End If
                            Else
                                If tipCentralizator = TipCentralizator.Tip2008 OrElse tipCentralizator = TipCentralizator.Tip2016 Then
                                    drs(0).Item("Valoare_Calculat") = Optim.getDecimalValue(drs(0).Item("Valoare_Calculat")) + Optim.getDecimalValue(dr.Item("Valoare_Calculat"))
                                    drs(0).Item("ValEuro_Calculat") = Optim.getDecimalValue(drs(0).Item("ValEuro_Calculat")) + Optim.getDecimalValue(dr.Item("ValEuro_Calculat"))
                                    drs(0).Item("ValTVA_Calculat") = Optim.getDecimalValue(drs(0).Item("ValTVA_Calculat")) + Optim.getDecimalValue(dr.Item("ValTVA_Calculat"))
                                    drs(0).Item("ValInclusivTVA lei_Calculat") = Optim.getDecimalValue(drs(0).Item("ValInclusivTVA lei_Calculat")) + Optim.getDecimalValue(dr.Item("ValInclusivTVA lei_Calculat"))
                                    drs(0).Item("ValInclusivTVA euro_Calculat") = Optim.getDecimalValue(drs(0).Item("ValInclusivTVA euro_Calculat")) + Optim.getDecimalValue(dr.Item("ValInclusivTVA euro_Calculat"))
                                ElseIf tipCentralizator = TipCentralizator.Tip2002 Then
                                    drs(0).Item("Valoare_Calculat") = Optim.getDecimalValue(drs(0).Item("Valoare_Calculat")) + Optim.getDecimalValue(dr.Item("Valoare_Calculat"))
                                    drs(0).Item("Valoare Euro_Calculat") = Optim.getDecimalValue(drs(0).Item("Valoare Euro_Calculat")) + Optim.getDecimalValue(dr.Item("Valoare Euro_Calculat"))
                                End If
                            End If

                            codDevizGeneral_ = CLng(drs(0)("codDevizGeneral"))
                        End If
                        dr.Item("codParinte") = codDevizGeneral_
                        dr("NrCrt") = dtProprietati.Select("codDevizGeneral=" & codDevizGeneral_)(0)("NrCrt").ToString & "." & nrStructuriObiect.ToString
                    End If
                End If
            End While
            ' adaugare nival investitie
        ElseIf nivelStructuraApelant = 101 AndAlso drOR.Detalii_Obiecte_Afisare Then
            Dim i As Integer = -1
            Dim lastcodParinte As Long = -1
            Dim codDevizGeneral_ As Long = -1
            Dim _nr As Integer = 0
            Dim nrStructuriObiect As Integer = 0
            Dim lastcodStructura As Long = -1
            Dim codStructura As Long
            ' The bound is read again after each step, so the rows inserted below are part of the
            ' walk. Each step moves to the next row.
            While i < dtProprietati.Rows.Count - 1
                i = i + 1
                Dim dr As DataRow = dtProprietati.Rows(i)
                If CType(dr.Item("codCapitolPrincipal"), Integer) > -1 Then
                    If (CLng(dr.Item("Nivel")) = 1001) OrElse
                        tipCentralizator <> TipCentralizator.Tip2016 AndAlso (CLng(dr.Item("Nivel")) = 1008 AndAlso dr("NrCrt").ToString.IndexOf("4.3") <> 0 AndAlso dr("NrCrt").ToString.IndexOf("4.4") <> 0 AndAlso dr("NrCrt").ToString.IndexOf("4.5") <> 0) OrElse
                        tipCentralizator = TipCentralizator.Tip2016 AndAlso (CLng(dr.Item("Nivel")) = 1008 AndAlso dr("NrCrt").ToString.IndexOf("4.3") <> 0 AndAlso dr("NrCrt").ToString.IndexOf("4.4") <> 0 AndAlso dr("NrCrt").ToString.IndexOf("4.5") <> 0 AndAlso dr("NrCrt").ToString.IndexOf("4.6") <> 0) Then

                        Dim sc As String = " SELECT S.codParinte  " & vbCrLf & _
                                    " FROM Structura S " & vbCrLf & _
                                    " WHERE S.codStructura=" & dr("codStructura").ToString
                        ' The object code comes from the database parent of the row's structure.
                        ' Rows sharing that parent and the same codParinte gather under one object
                        ' row.
                        codStructura = utilDB.executeScalar(sc, cn)
                        If lastcodParinte = -1 Then lastcodParinte = codStructura

                        ' The object counter _nr restarts whenever the grouped rows move to a new
                        ' codParinte, so object numbering restarts within each parent.
                        If lastcodStructura <> CLng(dr("codParinte").ToString) Then
                            lastcodStructura = dr("codParinte").ToString
                            _nr = 0
                        End If

                        ' No matching object row yet means a new one is built, numbered from _nr.
                        ' An existing one instead receives this row's values and a new child.
                        If dtProprietati.Select("codStructura=" & codStructura & " AND Nivel>" & 100L & " AND Nivel<=" & 1000L & " AND codParinte=" & dr("codParinte").ToString).Length = 0 Then
                            _nr = _nr + 1
                            nrStructuriObiect = 1
                            sc = _
                               " SELECT Denumire  " & vbCrLf & _
                               " FROM Structura " & vbCrLf & _
                               " WHERE codStructura=" & codStructura & " AND Nivel>" & 100L & " AND Nivel<=" & 1000L
                            Dim oName As String = utilDB.executeScalar(sc, cn)
                            Dim wbs As String = ""
                            If drOR._Include_simbol_WBS__in_denumire_Investitie_Obiect_Deviz_ListaEchipamente Then
                                sc = _
                                   " SELECT WBS  " & vbCrLf & _
                                   " FROM Structura " & vbCrLf & _
                                   " WHERE codStructura=" & codStructura & " AND Nivel>" & 100L & " AND Nivel<=" & 1000L
                                wbs = "[" & CStr(utilDB.executeScalar(sc, cn)) & "] "
                            End If
                            ' The new object key is taken from the current table maximum, so the
                            ' keys of rows inserted in earlier steps are also counted.
                            codDevizGeneral_ = CLng(dtProprietati.Select("codDevizGeneral=MAX(codDevizGeneral)")(0)("codDevizGeneral")) + 1
                            Dim drO As DataRow = dtProprietati.NewRow
                            drO.Item("codDevizGeneral") = codDevizGeneral_
                            drO.Item("codParinte") = dr("codParinte")
                            drO.Item("Denumire") = wbs & oName
                            drO.Item("codStructura") = codStructura
                            drO.Item("Nivel") = 101L
                            ' Dropping the last segment and appending _nr places the object
                            ' alongside the row's former siblings. For example, "5.2.7" as the
                            ' first new object under its parent gives "5.2.1".
                            drO.Item("NrCrt") = dr("NrCrt").ToString.Substring(0, dr("NrCrt").ToString.LastIndexOf(".")) & "." & _nr.ToString
                            If CLng(dr.Item("Nivel")) = 1001 Then
                                If tipCentralizator = TipCentralizator.Tip2008 OrElse tipCentralizator = TipCentralizator.Tip2016 Then
                                    drO.Item("Valoare_Calculat") = dr.Item("Valoare_Calculat")
                                    drO.Item("ValEuro_Calculat") = dr.Item("ValEuro_Calculat")
                                    drO.Item("ValTVA_Calculat") = dr.Item("ValTVA_Calculat")
                                    drO.Item("ValInclusivTVA lei_Calculat") = dr.Item("ValInclusivTVA lei_Calculat")
                                    drO.Item("ValInclusivTVA euro_Calculat") = dr.Item("ValInclusivTVA euro_Calculat")
                                    drO.Item("din care CM_Calculat") = 0
                                    drO.Item("CM") = True
                                ElseIf tipCentralizator = TipCentralizator.Tip2002 Then
                                    drO.Item("Valoare_Calculat") = dr.Item("Valoare_Calculat")
                                    drO.Item("Valoare Euro_Calculat") = dr.Item("Valoare Euro_Calculat")
                                    drO.Item("CM") = True
                                End If
                            Else
                                If tipCentralizator = TipCentralizator.Tip2008 OrElse tipCentralizator = TipCentralizator.Tip2016 Then
                                    drO.Item("Valoare_Calculat") = dr.Item("Valoare_Calculat")
                                    drO.Item("ValEuro_Calculat") = dr.Item("ValEuro_Calculat")
                                    drO.Item("ValTVA_Calculat") = dr.Item("ValTVA_Calculat")
                                    drO.Item("ValInclusivTVA lei_Calculat") = dr.Item("ValInclusivTVA lei_Calculat")
                                    drO.Item("ValInclusivTVA euro_Calculat") = dr.Item("ValInclusivTVA euro_Calculat")
                                    drO.Item("din care CM_Calculat") = 0
                                    drO.Item("CM") = True
                                ElseIf tipCentralizator = TipCentralizator.Tip2002 Then
                                    drO.Item("Valoare_Calculat") = dr.Item("Valoare_Calculat")
                                    drO.Item("Valoare Euro_Calculat") = dr.Item("Valoare Euro_Calculat")
                                    drO.Item("CM") = True
                                End If
                            End If
                            drO.Item("codCapitolPrincipal") = dr("codCapitolPrincipal")
                            ' The object row takes index i and the current row moves to i+1.
                            ' Advancing i keeps the loop from processing the current row twice.
                            dtProprietati.Rows.InsertAt(drO, i)
                            i = i + 1
                        Else
                            Dim drs() As DataRow = dtProprietati.Select("codStructura=" & codStructura & " AND Nivel>" & 100L & " AND Nivel<=" & 1000L & " AND codParinte=" & dr("codParinte").ToString)
                            ' Counting the rows already re-parented to this object gives the
                            ' current row's child position.
                            nrStructuriObiect = dtProprietati.Select("codParinte=" & drs(0)("codDevizGeneral").ToString).Length + 1

                            If CLng(dr.Item("Nivel")) = 1001 Then
                                If tipCentralizator = TipCentralizator.Tip2008 OrElse tipCentralizator = TipCentralizator.Tip2016 Then
                                    drs(0).Item("Valoare_Calculat") = Optim.getDecimalValue(drs(0).Item("Valoare_Calculat")) + Optim.getDecimalValue(dr.Item("Valoare_Calculat"))
                                    drs(0).Item("ValEuro_Calculat") = Optim.getDecimalValue(drs(0).Item("ValEuro_Calculat")) + Optim.getDecimalValue(dr.Item("ValEuro_Calculat"))
                                    drs(0).Item("ValTVA_Calculat") = Optim.getDecimalValue(drs(0).Item("ValTVA_Calculat")) + Optim.getDecimalValue(dr.Item("ValTVA_Calculat"))
                                    drs(0).Item("ValInclusivTVA lei_Calculat") = Optim.getDecimalValue(drs(0).Item("ValInclusivTVA lei_Calculat")) + Optim.getDecimalValue(dr.Item("ValInclusivTVA lei_Calculat"))
                                    drs(0).Item("ValInclusivTVA euro_Calculat") = Optim.getDecimalValue(drs(0).Item("ValInclusivTVA euro_Calculat")) + Optim.getDecimalValue(dr.Item("ValInclusivTVA euro_Calculat"))
                                ElseIf tipCentralizator = TipCentralizator.Tip2002 Then
                                    drs(0).Item("Valoare_Calculat") = Optim.getDecimalValue(drs(0).Item("Valoare_Calculat")) + Optim.getDecimalValue(dr.Item("Valoare_Calculat"))
                                    drs(0).Item("Valoare Euro_Calculat") = Optim.getDecimalValue(drs(0).Item("Valoare Euro_Calculat")) + Optim.getDecimalValue(dr.Item("Valoare Euro_Calculat"))
                                End If
                            Else
                                If tipCentralizator = TipCentralizator.Tip2008 OrElse tipCentralizator = TipCentralizator.Tip2016 Then
                                    drs(0).Item("Valoare_Calculat") = Optim.getDecimalValue(drs(0).Item("Valoare_Calculat")) + Optim.getDecimalValue(dr.Item("Valoare_Calculat"))
                                    drs(0).Item("ValEuro_Calculat") = Optim.getDecimalValue(drs(0).Item("ValEuro_Calculat")) + Optim.getDecimalValue(dr.Item("ValEuro_Calculat"))
                                    drs(0).Item("ValTVA_Calculat") = Optim.getDecimalValue(drs(0).Item("ValTVA_Calculat")) + Optim.getDecimalValue(dr.Item("ValTVA_Calculat"))
                                    drs(0).Item("ValInclusivTVA lei_Calculat") = Optim.getDecimalValue(drs(0).Item("ValInclusivTVA lei_Calculat")) + Optim.getDecimalValue(dr.Item("ValInclusivTVA lei_Calculat"))
                                    drs(0).Item("ValInclusivTVA euro_Calculat") = Optim.getDecimalValue(drs(0).Item("ValInclusivTVA euro_Calculat")) + Optim.getDecimalValue(dr.Item("ValInclusivTVA euro_Calculat"))
                                ElseIf tipCentralizator = TipCentralizator.Tip2002 Then
                                    drs(0).Item("Valoare_Calculat") = Optim.getDecimalValue(drs(0).Item("Valoare_Calculat")) + Optim.getDecimalValue(dr.Item("Valoare_Calculat"))
                                    drs(0).Item("Valoare Euro_Calculat") = Optim.getDecimalValue(drs(0).Item("Valoare Euro_Calculat")) + Optim.getDecimalValue(dr.Item("Valoare Euro_Calculat"))
                                End If
                            End If

                            codDevizGeneral_ = CLng(drs(0)("codDevizGeneral"))
                        End If
                        ' The row now points to its object row, and its number extends the
                        ' object's number. Later lookups by codParinte in this pass therefore
                        ' count it among that object's children.
                        dr.Item("codParinte") = codDevizGeneral_
                        dr("NrCrt") = dtProprietati.Select("codDevizGeneral=" & codDevizGeneral_)(0)("NrCrt").ToString & "." & nrStructuriObiect.ToString
                    End If
                End If
            End While
        End If
    End Sub



#End Region
#End Region


#End Region




End Class
