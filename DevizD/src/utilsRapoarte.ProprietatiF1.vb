' Builds the rows of a summary report table for one centralizer. It reads the exchange rate, the
' rate date and the VAT percentage for codCentralizator, stores them with display strings on the
' first OptiuniRaportare row, then fills every row already in dtProprietati. For each row it
' copies position number, name, level and parent from the dtTree node with the same code, sets
' codCapitolPrincipal to 1 or -1 by rules that depend on the centralizer type, and derives lei and
' euro values with and without VAT. A second pass then groups level 1001 rows (and level 1008 rows
' when grouping is not "pe capitol") under inserted level 101 rows keyed by the parent Structura
' record, renumbering NrCrt and summing values. Both tables are changed in place, and the second
' pass depends on the columns and flags the first pass writes.
Option Compare Text

Imports GarneTo.Utilitare
Imports DevizD.UtilDev
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports GarneTo.DevizGeneral
Imports GarneTo.Utilitare.Location
Imports GarneTo.DataSourceComponents


Partial Public Class utilsRapoarte


    ''' <summary>
    ''' Preconditions: dtProprietati must already hold rows with codDevizGeneral, codParinte,
    ''' Denumire, CM and the *_Calculat columns, and must not yet have any of the columns added
    ''' below, because Columns.Add throws on a name that already exists. Every codDevizGeneral must
    ''' also match a codNod in dtTree, or the (0) index on the Select result throws.
    ''' </summary>
    Private Sub completareDtProprietati_F1(ByVal tipCentralizatorCurent As TipCentralizator, ByVal codCentralizator As Long, ByRef dtTree As DSDate.TreeViewSourceDataTable, ByRef dtProprietati As DataTable, ByVal nivelStructuraApelant As Long)

        'date curs
        Dim curs As Decimal = 1
        Dim CursData As Long
        Dim TVA As Decimal = 19
        ' Only the first OptiuniRaportare row is used. An empty table makes the (0) index throw
        ' before any database access.
        Dim drOptiuniRaportare As DSRapoarte.OptiuniRaportareRow = _DSRap.OptiuniRaportare.Select()(0)


        ' Fix drops the time fraction of the OLE Automation date, leaving a whole day count. The
        ' read below replaces this default when it succeeds.
        CursData = Fix(Date.Today.ToOADate)
        ' The grouping below opens the connection again for its Structura queries, so it is closed
        ' once these reads end.
        Dim con As New SqlConnection(utilDB.dataBaseConnectionString)
        con.Open()
        ' The three reads share one transaction on this connection, which is committed as soon as
        ' they finish.
        Dim transact As SqlTransaction = con.BeginTransaction


        Try
            Dim eroare As Boolean = False
            curs = UtilDG.GetValoare("curs", eroare, codCentralizator, Nothing, con, transact)
            ' The stored rate date is converted to a whole number and later treated as an OLE
            ' Automation day count.
            CursData = Convert.ToInt64(UtilDG.GetValoare("datacurs", eroare, codCentralizator, Nothing, con, transact))

            TVA = UtilDG.GetValoare("TVA", eroare, codCentralizator, Nothing, con, transact)

            transact.Commit()
        Catch
            ' On any exception the rollback is attempted and a failure of the rollback itself is
            ' swallowed. The method then returns before adding columns, so neither table nor the
            ' options row is changed.
            Try
                transact.Rollback()
            Catch

            End Try
            Exit Sub
        Finally
            ' Finally also runs on the Exit Sub path, so the connection is closed whether the
            ' reads succeed or fail.
            con.Close()
        End Try


        drOptiuniRaportare.CursEuro = curs


        ' A whole OLE Automation day count converts to midnight of that day.
        drOptiuniRaportare.DataCurs = Date.FromOADate(CursData)

        Dim formatNumarZecimaleCurs As String = ""

        ' Builds one "0" per decimal to show. For example, 4 decimals give the format
        ' "#,###.0000", so a rate of 4.9756 is shown with four decimals and the current culture's
        ' separators. For 0 decimals the loop does not run.
        For i As Long = 1 To drOptiuniRaportare.Numar_zecimale_afisat_Curs_euro
            formatNumarZecimaleCurs = formatNumarZecimaleCurs & "0"
        Next

        drOptiuniRaportare.CursEuroString = Format(drOptiuniRaportare.CursEuro, "#,###." & formatNumarZecimaleCurs)
        ' "d" is the short date pattern of the current culture.
        drOptiuniRaportare.DataCursString = Format(drOptiuniRaportare.DataCurs, "d")

        ' These columns receive the per-row results below and are read by the grouping pass.
        ' ValoareLeiCuTVA and ValoareEuroCuTVA are set only in the Tip2008/Tip2016 branch, so
        ' Tip2002 rows keep DBNull there.
        dtProprietati.Columns.Add("NrCrt", GetType(System.String))
        dtProprietati.Columns.Add("Nivel", GetType(System.Int64))
        dtProprietati.Columns.Add("codStructura", GetType(System.Int64))
        dtProprietati.Columns.Add("codCapitolPrincipal", GetType(System.Int64))
        dtProprietati.Columns.Add("ValoareLeiFaraTVA", GetType(System.Decimal))
        dtProprietati.Columns.Add("ValoareEuroFaraTVA", GetType(System.Decimal))
        dtProprietati.Columns.Add("TVALei", GetType(System.Decimal))
        dtProprietati.Columns.Add("TVAEuro", GetType(System.Decimal))
        dtProprietati.Columns.Add("ValoareLeiCMFaraTVA", GetType(System.Decimal))
        dtProprietati.Columns.Add("ValoareEuroCMFaraTVA", GetType(System.Decimal))
        dtProprietati.Columns.Add("TVALeiCM", GetType(System.Decimal))
        dtProprietati.Columns.Add("TVAEuroCM", GetType(System.Decimal))
        dtProprietati.Columns.Add("ValoareLeiCuTVA", GetType(System.Decimal))
        dtProprietati.Columns.Add("ValoareEuroCuTVA", GetType(System.Decimal))
        dtProprietati.Columns.Add("codCategorieLucrari", GetType(System.String))
        dtProprietati.Columns.Add("CategorieLucrari", GetType(System.String))
        Dim drWbs As DataRow
        ' strWbs "-1" marks that no row has been seen yet. strWbsCapitol keeps the last non-empty
        ' position, and nrcrtaux counts consecutive rows that have no position of their own.
        Dim strWbs As String = "-1"
        Dim strWbsCapitol As String = "-1"
        Dim codCapitolPrincipal As Long = -1
        Dim nrcrtaux As Integer = 1
        ' For Each is safe here because rows are only edited, never added or removed, in this
        ' loop.
        For Each drDtProprietati As DataRow In dtProprietati.Rows
            drWbs = dtTree.Select("codNod=" & CLng(drDtProprietati("codDevizGeneral")))(0)
            If strWbs = "-1" Then
                strWbs = drWbs("StrPozitie").ToString
                strWbsCapitol = drWbs("StrPozitie").ToString
            End If
            ' A node without StrPozitie is numbered after the last positioned row. Example: "4.1"
            ' followed by two empty rows gives "4.1", "4.1.1" and "4.1.2". The next positioned row
            ' resets the counter to 1.
            If IsNothing(drWbs("StrPozitie")) OrElse IsDBNull(drWbs("StrPozitie")) OrElse String.IsNullOrEmpty(drWbs("StrPozitie").ToString) Then
                strWbs = strWbsCapitol & "." & CStr(nrcrtaux)
                nrcrtaux = nrcrtaux + 1
            Else
                strWbs = drWbs("StrPozitie").ToString
                strWbsCapitol = drWbs("StrPozitie").ToString
                nrcrtaux = 1
            End If


            If drOptiuniRaportare._Include_simbol_WBS__in_denumire_Investitie_Obiect_Deviz_ListaEchipamente Then

                ' The WBS prefix goes only on levels 1001, 1008 and 101 through 1000. For example,
                ' WBS "A1" with ToolTip "Hala" becomes "[A1] Hala". Other levels keep the bare
                ' ToolTip.
                If CLng(drWbs("Nivel")) = 1001 OrElse CLng(drWbs("Nivel")) = 1008 OrElse (CLng(drWbs("Nivel")) > 100 AndAlso CLng(drWbs("Nivel")) <= 1000) Then
                    drDtProprietati("Denumire") = "[" & drWbs("WBS").ToString & "] " & drWbs("ToolTip").ToString
                Else
                    drDtProprietati("Denumire") = drWbs("ToolTip")
                End If
            Else
                drDtProprietati("Denumire") = drWbs("ToolTip")
            End If


            drDtProprietati("Nivel") = drWbs("Nivel")
            drDtProprietati("codParinte") = drWbs("codParinte")
            drDtProprietati("codStructura") = drWbs("codStructura")
            drDtProprietati("NrCrt") = strWbs

            drDtProprietati("codCategorieLucrari") = drWbs("codCategorieLucrari")
            drDtProprietati("CategorieLucrari") = drWbs("CategorieLucrari")

            ' codCapitolPrincipal = 1 marks a row for the main chapter listing and -1 leaves it
            ' out. The nested tests are evaluated from the outside in, and the first one that
            ' fails decides the value 1.
            Select Case tipCentralizatorCurent
                Case TipCentralizator.Tip2016

                    ' IndexOf(...) <> 0 means "does not start with", so "12.1".IndexOf("2") = 1
                    ' does not count as a match. Each nested test fails only when NrCrt starts
                    ' with the prefix and the row is CM or at level 1001/1008, and that failure
                    ' gives 1.
                    If drDtProprietati("NrCrt").ToString().IndexOf("1.2") <> 0 OrElse ((Not CBool(drDtProprietati("CM"))) AndAlso CLng(drDtProprietati("Nivel")) <> 1001 AndAlso CLng(drDtProprietati("Nivel")) <> 1008) Then
                        If drDtProprietati("NrCrt").ToString().IndexOf("1.3") <> 0 OrElse ((Not CBool(drDtProprietati("CM"))) AndAlso CLng(drDtProprietati("Nivel")) <> 1001 AndAlso CLng(drDtProprietati("Nivel")) <> 1008) Then
                            If drDtProprietati("NrCrt").ToString().IndexOf("1.4") <> 0 OrElse ((Not CBool(drDtProprietati("CM"))) AndAlso CLng(drDtProprietati("Nivel")) <> 1001 AndAlso CLng(drDtProprietati("Nivel")) <> 1008) Then
                                If drDtProprietati("NrCrt").ToString().IndexOf("2") <> 0 OrElse ((Not CBool(drDtProprietati("CM"))) AndAlso CLng(drDtProprietati("Nivel")) <> 1001 AndAlso CLng(drDtProprietati("Nivel")) <> 1008) Then
                                    ' Any NrCrt starting with "3.5" gives 1, whatever its CM flag
                                    ' or level.
                                    If drDtProprietati("NrCrt").ToString().IndexOf("3.5") <> 0 Then

                                        ' Rows that pass every outer test get 1 only when listed
                                        ' here. Example: NrCrt "4.1.3", CM false, level 1001
                                        ' matches the "4.1" clause and gets 1. "4.1" at level 5
                                        ' with CM false gets -1, while "4.3..." matches whatever
                                        ' its level.
                                        If (drDtProprietati("NrCrt").ToString() = "4") OrElse
                                            (drDtProprietati("NrCrt").ToString().IndexOf("4.1") = 0 AndAlso (CBool(drDtProprietati("CM")) OrElse CLng(drDtProprietati("Nivel")) = 1001 OrElse CLng(drDtProprietati("Nivel")) = 1008)) OrElse
                                            (drDtProprietati("NrCrt").ToString().IndexOf("4.2") = 0 AndAlso (CBool(drDtProprietati("CM")) OrElse CLng(drDtProprietati("Nivel")) = 1001 OrElse CLng(drDtProprietati("Nivel")) = 1008)) OrElse
                                            drDtProprietati("NrCrt").ToString().IndexOf("4.3") = 0 OrElse drDtProprietati("NrCrt").ToString().IndexOf("4.4") = 0 OrElse drDtProprietati("NrCrt").ToString().IndexOf("4.5") = 0 OrElse drDtProprietati("NrCrt").ToString().IndexOf("4.6") = 0 OrElse
                                            drDtProprietati("NrCrt").ToString() = "5.1" OrElse drDtProprietati("NrCrt").ToString() = "5.1.1" OrElse
                                            (drDtProprietati("NrCrt").ToString().IndexOf("5.1.1") = 0 AndAlso (CBool(drDtProprietati("CM")) OrElse CLng(drDtProprietati("Nivel")) = 1001 OrElse CLng(drDtProprietati("Nivel")) = 1008)) OrElse
                                            (drDtProprietati("NrCrt").ToString() = "5.1.2") OrElse
                                            (drDtProprietati("NrCrt").ToString() = "5.3" AndAlso drOptiuniRaportare.Cheltuieli_diverse_si_neprevazute_Afisare) OrElse
                                            drDtProprietati("NrCrt").ToString().IndexOf("6.2") = 0 Then
                                            codCapitolPrincipal = 1
                                        Else
                                            codCapitolPrincipal = -1
                                        End If
                                    Else
                                        codCapitolPrincipal = 1
                                    End If
                                Else
                                    codCapitolPrincipal = 1
                                End If
                            Else
                                codCapitolPrincipal = 1
                            End If
                        Else
                            codCapitolPrincipal = 1
                        End If
                    Else
                        codCapitolPrincipal = 1
                    End If

                    ' For Tip2016 the main-chapter rows "2" and "4" get fixed names that override
                    ' the tree ToolTip set above.
                    If codCapitolPrincipal = 1 Then
                        If drDtProprietati("NrCrt").ToString() = "2" Then
                            drDtProprietati("Denumire") = "Realizarea utilitatilor necesare obiectivului"
                        ElseIf drDtProprietati("NrCrt").ToString() = "4" Then
                            drDtProprietati("Denumire") = "Investitia de baza"
                        End If
                    End If

                ' Every other type, Tip2002 and Tip2008 included, uses the same pattern but has no
                ' "1.4" test, matches "3.1" or "3.3" instead of "3.5", and has no "4.6" or "6.2"
                ' clause.
                Case Else
                    If drDtProprietati("NrCrt").ToString().IndexOf("1.2") <> 0 OrElse ((Not CBool(drDtProprietati("CM"))) AndAlso CLng(drDtProprietati("Nivel")) <> 1001 AndAlso CLng(drDtProprietati("Nivel")) <> 1008) Then
                        If drDtProprietati("NrCrt").ToString().IndexOf("1.3") <> 0 OrElse ((Not CBool(drDtProprietati("CM"))) AndAlso CLng(drDtProprietati("Nivel")) <> 1001 AndAlso CLng(drDtProprietati("Nivel")) <> 1008) Then
                            If drDtProprietati("NrCrt").ToString().IndexOf("2") <> 0 OrElse ((Not CBool(drDtProprietati("CM"))) AndAlso CLng(drDtProprietati("Nivel")) <> 1001 AndAlso CLng(drDtProprietati("Nivel")) <> 1008) Then
                                ' A row starting with either "3.1" or "3.3" gives 1.
                                If drDtProprietati("NrCrt").ToString().IndexOf("3.1") <> 0 AndAlso drDtProprietati("NrCrt").ToString().IndexOf("3.3") <> 0 Then
                                    If (drDtProprietati("NrCrt").ToString() = "4") OrElse
                                        (drDtProprietati("NrCrt").ToString().IndexOf("4.1") = 0 AndAlso (CBool(drDtProprietati("CM")) OrElse CLng(drDtProprietati("Nivel")) = 1001 OrElse CLng(drDtProprietati("Nivel")) = 1008)) OrElse
                                        (drDtProprietati("NrCrt").ToString().IndexOf("4.2") = 0 AndAlso (CBool(drDtProprietati("CM")) OrElse CLng(drDtProprietati("Nivel")) = 1001 OrElse CLng(drDtProprietati("Nivel")) = 1008)) OrElse
                                        drDtProprietati("NrCrt").ToString().IndexOf("4.3") = 0 OrElse drDtProprietati("NrCrt").ToString().IndexOf("4.4") = 0 OrElse drDtProprietati("NrCrt").ToString().IndexOf("4.5") = 0 OrElse
                                        drDtProprietati("NrCrt").ToString() = "5.1" OrElse drDtProprietati("NrCrt").ToString() = "5.1.1" OrElse
                                        (drDtProprietati("NrCrt").ToString().IndexOf("5.1.1") = 0 AndAlso (CBool(drDtProprietati("CM")) OrElse CLng(drDtProprietati("Nivel")) = 1001 OrElse CLng(drDtProprietati("Nivel")) = 1008)) OrElse
                                        (drDtProprietati("NrCrt").ToString() = "5.1.2") OrElse
                                        (drDtProprietati("NrCrt").ToString() = "5.3" AndAlso drOptiuniRaportare.Cheltuieli_diverse_si_neprevazute_Afisare) Then
                                        codCapitolPrincipal = 1
                                    Else
                                        codCapitolPrincipal = -1
                                    End If
                                Else
                                    codCapitolPrincipal = 1
                                End If
                            Else
                                codCapitolPrincipal = 1
                            End If
                        Else
                            codCapitolPrincipal = 1
                        End If
                    Else
                        codCapitolPrincipal = 1
                    End If


            End Select

            ' codCapitolPrincipal is declared outside the loop, but both Select branches assign
            ' it, so no value carries over from the previous row.
            drDtProprietati("codCapitolPrincipal") = codCapitolPrincipal

            ' Only Tip2002, Tip2008 and Tip2016 fill the value columns. For any other type they
            ' stay DBNull.
            Select Case tipCentralizatorCurent
                Case TipCentralizator.Tip2002
                    drDtProprietati("ValoareLeiFaraTVA") = Optim.getDecimalValue(drDtProprietati("Valoare_Calculat"))
                    ' A zero rate gives 0 euro, which avoids a Decimal division by zero.
                    If curs = 0 Then
                        drDtProprietati("ValoareEuroFaraTVA") = 0
                    Else
                        ' Example: 4975 lei at a rate of 4.975 gives 1000 euro.
                        drDtProprietati("ValoareEuroFaraTVA") = Optim.getDecimalValue(drDtProprietati("Valoare_Calculat")) / curs
                    End If

                    ' VAT is the difference between the with-VAT total and the net value. For
                    ' example, 1190 - 1000 = 190 lei.
                    drDtProprietati("TVALei") = Optim.getDecimalValue(drDtProprietati("ValLeiTVA_Calculat")) - CDec(drDtProprietati("ValoareLeiFaraTVA"))
                    drDtProprietati("TVAEuro") = Optim.getDecimalValue(drDtProprietati("Valoare Euro_Calculat")) - CDec(drDtProprietati("ValoareEuroFaraTVA"))

                    drDtProprietati("ValoareLeiCMFaraTVA") = Optim.getDecimalValue(drDtProprietati("din care CM_Calculat"))
                    If curs = 0 Then
                        drDtProprietati("ValoareEuroCMFaraTVA") = 0
                    Else
                        drDtProprietati("ValoareEuroCMFaraTVA") = Optim.getDecimalValue(drDtProprietati("ValoareLeiCMFaraTVA")) / curs
                    End If
                    ' VAT on the CM part is a percentage of it. For example, 1000 lei CM at TVA 19
                    ' gives 190 lei.
                    drDtProprietati("TVALeiCM") = (Optim.getDecimalValue(drDtProprietati("ValoareLeiCMFaraTVA")) * TVA) / 100
                    drDtProprietati("TVAEuroCM") = (Optim.getDecimalValue(drDtProprietati("ValoareEuroCMFaraTVA")) * TVA) / 100

                ' Here euro and with-VAT totals come precomputed from the row. Only the euro VAT
                ' is derived from the rate.
                Case TipCentralizator.Tip2008, TipCentralizator.Tip2016

                    drDtProprietati("ValoareLeiFaraTVA") = Optim.getDecimalValue(drDtProprietati("Valoare_Calculat"))
                    drDtProprietati("ValoareEuroFaraTVA") = Optim.getDecimalValue(drDtProprietati("ValEuro_Calculat"))

                    drDtProprietati("TVALei") = Optim.getDecimalValue(drDtProprietati("ValTVA_Calculat"))
                    If curs = 0 Then
                        drDtProprietati("TVAEuro") = 0
                    Else
                        drDtProprietati("TVAEuro") = CDec(drDtProprietati("TVALei")) / curs
                    End If
                    drDtProprietati("ValoareLeiCuTVA") = Optim.getDecimalValue(drDtProprietati("ValInclusivTVA lei_Calculat"))
                    drDtProprietati("ValoareEuroCuTVA") = Optim.getDecimalValue(drDtProprietati("ValInclusivTVA euro_Calculat"))

                    drDtProprietati("ValoareLeiCMFaraTVA") = Optim.getDecimalValue(drDtProprietati("din care CM_Calculat"))
                    If curs = 0 Then
                        drDtProprietati("ValoareEuroCMFaraTVA") = 0
                    Else
                        drDtProprietati("ValoareEuroCMFaraTVA") = Optim.getDecimalValue(drDtProprietati("ValoareLeiCMFaraTVA")) / curs
                    End If
                    drDtProprietati("TVALeiCM") = (Optim.getDecimalValue(drDtProprietati("ValoareLeiCMFaraTVA")) * TVA) / 100
                    drDtProprietati("TVAEuroCM") = (Optim.getDecimalValue(drDtProprietati("ValoareEuroCMFaraTVA")) * TVA) / 100
            End Select
        Next

        ' nr starts at -1 so that the first increment reaches row 0. nivSubcapitol numbers group
        ' rows under the current parent, and ordineValFaraTVA numbers members within the current
        ' group.
        Dim nr As Integer = -1
        Dim codparintesubcapaux As Long = -1
        Dim codNouInserat As Long = -1
        Dim nivSubcapitol As Integer = 0
        Dim ordineValFaraTVA As Integer = 0
        Dim codParinteSubcap As Long = -1
        ' Under Option Compare Text this string comparison ignores case.
        If drOptiuniRaportare.Grupare_devize_echipamente = "pe capitol" Then
            ' A manual index is used because InsertAt shifts the following rows during the loop.
            ' Rows.Count is read again on each pass, so inserted rows are counted.
            While nr < dtProprietati.Rows.Count - 1
                nr = nr + 1
                Dim drSelect As DataRow = dtProprietati.Rows(nr)

                ' In this mode only main-chapter rows at level 1001 are grouped. Level 1008 rows
                ' are left as they are.
                If CInt(drSelect("codCapitolPrincipal")) = 1 AndAlso CLng(drSelect("Nivel")) = 1001 Then

                    Dim codmaximCap As Long
                    Dim sqlCmd As String = " SELECT S.codParinte  " & vbCrLf & _
                                " FROM Structura S " & vbCrLf & _
                                 " WHERE S.codStructura=" & drSelect("codStructura").ToString
                    ' The group key is the codParinte of this row's own Structura record.
                    codmaximCap = CLng(utilDB.executeScalar(sqlCmd, con))
                    If codparintesubcapaux = -1 Then
                        codparintesubcapaux = codmaximCap
                    End If
                    ' When the report parent changes, group numbering restarts at 1 for that
                    ' parent.
                    If codParinteSubcap <> CLng(drSelect("codParinte").ToString) Then
                        codParinteSubcap = CLng(drSelect("codParinte").ToString)
                        nivSubcapitol = 0
                    End If

                    ' A group row already matches when it has the key's codStructura, a level in
                    ' 101..1000 and the same report parent. Inserted rows match because they copy
                    ' drSelect's codParinte before drSelect is re-parented.
                    If dtProprietati.Select("codStructura=" & codmaximCap & " AND Nivel>" & CLng(100) & " AND Nivel<=" & CLng(1000) & " AND codParinte=" & drSelect("codParinte").ToString).Length = 0 Then

                        nivSubcapitol = nivSubcapitol + 1
                        ordineValFaraTVA = 1
                        sqlCmd = " SELECT Denumire  " & vbCrLf & _
                                    " FROM Structura " & vbCrLf & _
                                     " WHERE codStructura=" & codmaximCap & " AND Nivel>" & CLng(100) & " AND Nivel<=" & CLng(1000)
                        Dim denumireCmp As String = CStr(utilDB.executeScalar(sqlCmd, con))
                        Dim simbolWBS As String = ""
                        If drOptiuniRaportare._Include_simbol_WBS__in_denumire_Investitie_Obiect_Deviz_ListaEchipamente Then
                            sqlCmd = " SELECT WBS  " & vbCrLf & _
                                       " FROM Structura " & vbCrLf & _
                                        " WHERE codStructura=" & codmaximCap & " AND Nivel>" & CLng(100) & " AND Nivel<=" & CLng(1000)

                            simbolWBS = "[" & CStr(utilDB.executeScalar(sqlCmd, con)) & "] "

                        End If

                        ' The new row's code is one above the largest code in the table, so it
                        ' cannot clash with existing rows.
                        codNouInserat = CLng(dtProprietati.Select("codDevizGeneral=MAX(codDevizGeneral)")(0)("codDevizGeneral")) + 1

                        Dim dr As DataRow = dtProprietati.NewRow
                        dr("codDevizGeneral") = codNouInserat
                        dr("codParinte") = drSelect("codParinte")
                        dr("Denumire") = simbolWBS & denumireCmp ' denumire
                        dr("codStructura") = codmaximCap
                        dr("Nivel") = 101
                        ' NrCrt must contain a dot, or Substring with length -1 throws. Example:
                        ' "4.1.3" as the first group under its parent gives the group row "4.1.1".
                        dr("NrCrt") = drSelect("NrCrt").ToString.Substring(0, drSelect("NrCrt").ToString.LastIndexOf(".")) & "." & nivSubcapitol.ToString
                        dr("ValoareLeiFaraTVA") = drSelect("ValoareLeiFaraTVA")
                        dr("ValoareEuroFaraTVA") = drSelect("ValoareEuroFaraTVA")
                        dr("ValoareLeiCMFaraTVA") = drSelect("ValoareLeiCMFaraTVA")
                        dr("ValoareEuroCMFaraTVA") = drSelect("ValoareEuroCMFaraTVA")
                        dr("codCapitolPrincipal") = 1
                        ' The group row goes in just before the current row. Advancing nr makes it
                        ' point at drSelect again, so the next pass continues after it.
                        dtProprietati.Rows.InsertAt(dr, nr)
                        nr = nr + 1
                    Else

                        ' The group row already exists, so this row's four net values are added to
                        ' its totals and the row becomes the next member.
                        Dim drcurent As DataRow = dtProprietati.Select("codStructura=" & codmaximCap & " AND Nivel>" & CLng(100) & " AND Nivel<=" & CLng(1000) & " AND codParinte=" & drSelect("codParinte").ToString)(0)

                        drcurent("ValoareLeiFaraTVA") = CDec(drcurent("ValoareLeiFaraTVA")) + CDec(drSelect("ValoareLeiFaraTVA"))
                        drcurent("ValoareEuroFaraTVA") = CDec(drcurent("ValoareEuroFaraTVA")) + CDec(drSelect("ValoareEuroFaraTVA"))
                        drcurent("ValoareLeiCMFaraTVA") = CDec(drcurent("ValoareLeiCMFaraTVA")) + CDec(drSelect("ValoareLeiCMFaraTVA"))
                        drcurent("ValoareEuroCMFaraTVA") = CDec(drcurent("ValoareEuroCMFaraTVA")) + CDec(drSelect("ValoareEuroCMFaraTVA"))
                        codNouInserat = CLng(drcurent("codDevizGeneral"))
                        ordineValFaraTVA = ordineValFaraTVA + 1
                    End If
                    'introduc
                    drSelect("codParinte") = codNouInserat
                    drSelect("NrCrt") = drSelect("NrCrt").ToString.Substring(0, drSelect("NrCrt").ToString.LastIndexOf(".")) & "." & nivSubcapitol.ToString & "." & ordineValFaraTVA.ToString
                    ' With details off, the members leave the main listing and only the group row
                    ' with its totals keeps flag 1.
                    If Not drOptiuniRaportare.Detalii_Devize_Afisare Then
                        drSelect("codCapitolPrincipal") = -1
                    End If
                End If
            End While
        Else
            ' If a row "4" exists, every level 1001/1008 row whose parent is a row under 100
            ' numbered "4..." is moved directly under row "4".
            If dtProprietati.Select("NrCrt='4'").Length > 0 Then
                Dim codparinteCap4 As Long = CLng(dtProprietati.Select("NrCrt='4'")(0)("codDevizGeneral"))
                For Each drProprietati As DataRow In dtProprietati.Rows
                    If CLng(drProprietati("Nivel")) = 1001 OrElse CLng(drProprietati("Nivel")) = 1008 Then
                        If dtProprietati.Select("codDevizGeneral=" & drProprietati("codParinte").ToString & " AND Nivel<" & CLng(100) & " AND NrCrt LIKE '4%'").Length > 0 Then
                            drProprietati("codParinte") = codparinteCap4
                        End If
                    End If
                Next
            End If
            While nr < dtProprietati.Rows.Count - 1
                nr = nr + 1
                Dim drSelect As DataRow = dtProprietati.Rows(nr)

                ' In this mode both level 1001 and level 1008 main-chapter rows are grouped, using
                ' the same key and numbering as the "pe capitol" pass.
                If CInt(drSelect("codCapitolPrincipal")) = 1 Then

                    If CLng(drSelect("Nivel")) = 1001 OrElse CLng(drSelect("Nivel")) = 1008 Then
                        Dim codmaximCap As Long
                        Dim sqlCmd As String = " SELECT S.codParinte  " & vbCrLf & _
                                    " FROM Structura S " & vbCrLf & _
                                     " WHERE S.codStructura=" & drSelect("codStructura").ToString
                        codmaximCap = CLng(utilDB.executeScalar(sqlCmd, con))
                        If codparintesubcapaux = -1 Then
                            codparintesubcapaux = codmaximCap
                        End If
                        If codParinteSubcap <> CLng(drSelect("codParinte").ToString) Then
                            codParinteSubcap = CLng(drSelect("codParinte").ToString)
                            nivSubcapitol = 0
                        End If

                        If dtProprietati.Select("codStructura=" & codmaximCap & " AND Nivel>" & CLng(100) & " AND Nivel<=" & CLng(1000) & " AND codParinte=" & drSelect("codParinte").ToString).Length = 0 Then

                            nivSubcapitol = nivSubcapitol + 1
                            ordineValFaraTVA = 1
                            sqlCmd = " SELECT Denumire  " & vbCrLf & _
                                        " FROM Structura " & vbCrLf & _
                                         " WHERE codStructura=" & codmaximCap & " AND Nivel>" & CLng(100) & " AND Nivel<=" & CLng(1000)
                            Dim denumireCmp As String = CStr(utilDB.executeScalar(sqlCmd, con))
                            Dim simbolWBS As String = ""
                            If drOptiuniRaportare._Include_simbol_WBS__in_denumire_Investitie_Obiect_Deviz_ListaEchipamente Then
                                sqlCmd = " SELECT WBS  " & vbCrLf & _
                                           " FROM Structura " & vbCrLf & _
                                            " WHERE codStructura=" & codmaximCap & " AND Nivel>" & CLng(100) & " AND Nivel<=" & CLng(1000)

                                simbolWBS = "[" & CStr(utilDB.executeScalar(sqlCmd, con)) & "] "

                            End If

                            codNouInserat = CLng(dtProprietati.Select("codDevizGeneral=MAX(codDevizGeneral)")(0)("codDevizGeneral")) + 1

                            Dim dr As DataRow = dtProprietati.NewRow
                            dr("codDevizGeneral") = codNouInserat
                            dr("codParinte") = drSelect("codParinte")
                            dr("Denumire") = simbolWBS & denumireCmp ' denumire
                            dr("codStructura") = codmaximCap
                            dr("Nivel") = 101
                            dr("NrCrt") = drSelect("NrCrt").ToString.Substring(0, drSelect("NrCrt").ToString.LastIndexOf(".")) & "." & nivSubcapitol.ToString
                            ' A level 1008 row contributes only its net values, so a group started
                            ' by one has zero CM totals.
                            If CLng(drSelect("Nivel")) = 1001 Then
                                dr("ValoareLeiFaraTVA") = drSelect("ValoareLeiFaraTVA")
                                dr("ValoareEuroFaraTVA") = drSelect("ValoareEuroFaraTVA")
                                dr("ValoareLeiCMFaraTVA") = drSelect("ValoareLeiCMFaraTVA")
                                dr("ValoareEuroCMFaraTVA") = drSelect("ValoareEuroCMFaraTVA")
                            ElseIf CLng(drSelect("Nivel")) = 1008 Then
                                dr("ValoareLeiFaraTVA") = drSelect("ValoareLeiFaraTVA")
                                dr("ValoareEuroFaraTVA") = drSelect("ValoareEuroFaraTVA")
                                dr("ValoareLeiCMFaraTVA") = 0
                                dr("ValoareEuroCMFaraTVA") = 0
                            End If
                            dr("codCapitolPrincipal") = 1
                            ' The same insert-before and index step as in the "pe capitol" pass
                            ' keeps nr on drSelect.
                            dtProprietati.Rows.InsertAt(dr, nr)
                            nr = nr + 1
                        Else

                            Dim drcurent As DataRow = dtProprietati.Select("codStructura=" & codmaximCap & " AND Nivel>" & CLng(100) & " AND Nivel<=" & CLng(1000) & " AND codParinte=" & drSelect("codParinte").ToString)(0)
                            ordineValFaraTVA = ordineValFaraTVA + 1
                            If CLng(drSelect("Nivel")) = 1001 Then
                                drcurent("ValoareLeiFaraTVA") = CDec(drcurent("ValoareLeiFaraTVA")) + CDec(drSelect("ValoareLeiFaraTVA"))
                                drcurent("ValoareEuroFaraTVA") = CDec(drcurent("ValoareEuroFaraTVA")) + CDec(drSelect("ValoareEuroFaraTVA"))
                                drcurent("ValoareLeiCMFaraTVA") = CDec(drcurent("ValoareLeiCMFaraTVA")) + CDec(drSelect("ValoareLeiCMFaraTVA"))
                                drcurent("ValoareEuroCMFaraTVA") = CDec(drcurent("ValoareEuroCMFaraTVA")) + CDec(drSelect("ValoareEuroCMFaraTVA"))

                            ElseIf CLng(drSelect("Nivel")) = 1008 Then
                                drcurent("ValoareLeiFaraTVA") = CDec(drcurent("ValoareLeiFaraTVA")) + CDec(drSelect("ValoareLeiFaraTVA"))
                                drcurent("ValoareEuroFaraTVA") = CDec(drcurent("ValoareEuroFaraTVA")) + CDec(drSelect("ValoareEuroFaraTVA"))

                            End If
                            codNouInserat = CLng(drcurent("codDevizGeneral"))


                        End If
                        'introduc
                        drSelect("codParinte") = codNouInserat
                        drSelect("NrCrt") = drSelect("NrCrt").ToString.Substring(0, drSelect("NrCrt").ToString.LastIndexOf(".")) & "." & nivSubcapitol.ToString & "." & ordineValFaraTVA.ToString

                        ' In this branch, a 1008 row, or a 1001 row while Detalii_Devize_Afisare
                        ' is on, gets flag 1. A 1001 row with details off gets -1.
                        If CLng(drSelect("Nivel")) <> 1001 OrElse drOptiuniRaportare.Detalii_Devize_Afisare Then
                            If drOptiuniRaportare.Grupare_devize_echipamente <> "pe capitol" Then
                                drSelect("codCapitolPrincipal") = 1
                            Else
                                drSelect("codCapitolPrincipal") = -1
                            End If
                        Else
                            drSelect("codCapitolPrincipal") = -1
                        End If
                    End If
                End If
            End While


            ' Rows numbered 4.1 through 4.5 below level 100 are removed from the main listing, and
            ' 4.6 as well for Tip2016. Their level 1001/1008 rows were moved under row "4" above.
            For Each drSelect As DataRow In dtProprietati.Rows
                If (drSelect("NrCrt").ToString() = "4.1" AndAlso CLng(drSelect("Nivel")) < CLng(100)) OrElse (drSelect("NrCrt").ToString() = "4.2" AndAlso CLng(drSelect("Nivel")) < CLng(100)) OrElse (drSelect("NrCrt").ToString() = "4.3" AndAlso CLng(drSelect("Nivel")) < CLng(100)) OrElse (drSelect("NrCrt").ToString() = "4.4" AndAlso CLng(drSelect("Nivel")) < CLng(100)) OrElse (drSelect("NrCrt").ToString() = "4.5" AndAlso CLng(drSelect("Nivel")) < CLng(100)) OrElse (drSelect("NrCrt").ToString() = "4.6" AndAlso tipCentralizatorCurent = TipCentralizator.Tip2016 AndAlso CLng(drSelect("Nivel")) < CLng(100)) Then
                    drSelect("codCapitolPrincipal") = -1
                End If
            Next
        End If

    End Sub


End Class
