' Parses pairs of fixed-width lines from an imported cost-estimate file into the Fisier table,
' assigns source and resource codes to them, and then writes the realized quantities into the
' settlement tables inside the caller's SQL transaction. populeazaArticol_dinNC and
' populeazaResursaDirecta_dinNC stamp a symbol line and the quantity line after it with shared
' values, and record their codLinie in a list the caller owns. setCodSursa then uses that list to
' bound the block of lines it writes codSursa and codResursa into, with getCodResursa numbering
' the codes in caller-held lists. The two preluare methods reassign the shared dsImportWD field,
' so every other method here works on whichever estimate was selected last. Option Compare Text
' makes the string comparisons here case-insensitive, including the type and Simbol checks.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Partial Public Class frmImportWinDev
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stamps the symbol row and its quantity row, then makes sure codLinie values row.codLinie and
    ''' row.codLinie + 1 are in randuriProcesate, so the quantity line is expected to carry the next
    ''' codLinie.
    ''' </summary>
    Private Sub populeazaArticol_dinNC(ByRef row As dsImportWinDev.FisierRow, _
                                        ByRef randuriProcesate As ArrayList, _
                                        ByVal nrComp As Integer, _
                                        ByVal codNorma As String, _
                                        ByVal pozInDeviz As Integer)

        'intai apelam recursiv si populam 
        populeazaResursaDirecta_dinNC(row, randuriProcesate, nrComp, codNorma, pozInDeviz)


        'CASATORIE INTRE  DEVIZ si NOTA COMPLEXA

        'cu randurile de notacomlexe apelam recursiv continutul NC 

        Dim dtFisier_NC As dsImportWinDev.FisierDataTable
        dtFisier_NC = dsImportWD.Fisier

        Dim radFis_NC As dsImportWinDev.FisierRow
        ' The callee already appends both codLinie values without checking, so IndexOf only stops
        ' a second copy here; if the callee failed before appending, this loop still marks the
        ' pair as processed.
        For Each radFis_NC In dtFisier_NC.Select("codLinie >=" & row.codLinie & " AND codLinie<=" & (row.codLinie + 1).ToString)
            If randuriProcesate.IndexOf(radFis_NC.codLinie) = -1 Then randuriProcesate.Add(radFis_NC.codLinie)
        Next

    End Sub

    ''' <summary>
    ''' Reads symbol, type, collection and name from row and unit and quantity from the next table
    ''' row, then writes the same values into both rows so either can later be matched by Pozitie
    ''' and Tip.
    ''' </summary>
    Private Sub populeazaResursaDirecta_dinNC(ByRef row As dsImportWinDev.FisierRow, _
                                                ByRef randuriProcesate As ArrayList, _
                                                ByVal nrComp As Integer, _
                                                ByVal codNorma As String, _
                                                ByVal pozInDeviz As Integer)
        Try

            Dim tmpArt As dsImportWinDev.FisierRow
            Dim rowManopera As dsImportWinDev.FisierRow


            'Articol prelucrat
            Dim randuriLinkateNC As New ArrayList

            ' The position passed by the caller becomes Pozitie on both rows and is the key for
            ' the grouping check further down.
            Dim codComp As Integer = pozInDeviz

            Dim simbolCmp As String


            ' Collection comes from two characters at offset 25 and the name from offset 28
            ' onward; a shorter line makes Substring throw, which the Catch below reports.
            Dim codColectie As String
            Dim DenumireCmp As String


            Dim CantCmp As Decimal
            Dim um As String

            'simbol
            simbolCmp = row.Linie.Substring(_simbol.IndexInceput, _simbol.Lungime).Trim
            ' TIP(Manopera,Resursa.Utilaj)

            Dim tipResursaCmp As String = tipResursa(simbolCmp)
            ' Numeric labour and equipment symbols are normalized through CInt, so "007" becomes
            ' "7" and matches however many zeros the file used.
            If tipResursaCmp = _tipManopera OrElse tipResursaCmp = _tipUtilaj Then
                If IsNumeric(simbolCmp) Then
                    simbolCmp = CInt(simbolCmp).ToString
                End If

            End If


            'codColectie
            codColectie = row.Linie.Substring(25, 2).Trim()


            'Denumire
            DenumireCmp = row.Linie.Substring(28).Trim()


            'Cantitate
            Dim index As Integer
            ' The quantity line is found by table position, not by codLinie; when row is the last
            ' row, Rows(index + 1) throws and no row is stamped.
            index = dsImportWD.Fisier.Rows.IndexOf(row)
            rowManopera = CType(dsImportWD.Fisier.Rows(index + 1), dsImportWinDev.FisierRow)


            'UM

            um = "buc"
            ' The unit is whatever follows two characters past the symbol start, trimmed and with
            ' dots removed (for example "m.c." becomes "mc"); a line too short for that or a blank
            ' result falls back to "buc".
            If rowManopera.Linie.Length >= _simbol.IndexInceput + 2 Then
                um = rowManopera.Linie.Substring(_simbol.IndexInceput + 2).Trim.Replace(".", "")
            End If
            If um = "" Then
                um = "buc"
            End If
            ' The quantity is taken from the first 13 characters of the quantity line.
            CantCmp = Optim.FormatareNumarComplexa(rowManopera.Linie.Substring(0, 13).Trim)


            'adaugam in DT
            randuriLinkateNC.Add(row)
            randuriLinkateNC.Add(rowManopera)


            For Each tmpArt In randuriLinkateNC

                tmpArt.BeginEdit()

                tmpArt.Pozitie = codComp
                tmpArt.Simbol = simbolCmp
                tmpArt.Tip = tipResursaCmp
                tmpArt.UM = um
                tmpArt.Cantitate = CantCmp

                ' Prices and totals are zeroed because only quantities are taken from this
                ' section.
                tmpArt.PUMateriale = 0
                tmpArt.PUManopera = 0
                tmpArt.PUUtilaje = 0
                tmpArt.PUTransport = 0
                tmpArt.TotalMateriale = 0
                tmpArt.TotalManopera = 0
                tmpArt.TotalUtilaje = 0
                tmpArt.TotalTransport = 0
                tmpArt.Total = 0

                tmpArt.Denumire = DenumireCmp

                'scriem, sursa, tipresruusa
                Select Case tipResursaCmp
                    ' Articles and compound norms are group lines (30 and 20); only an article
                    ' keeps the collection code.
                    Case _tipArticol
                        tmpArt.Sursa = "A_NC"
                        tmpArt.TipResursa = 30
                        tmpArt.Colectia = codColectie

                    Case _tipNormaCompusa
                        tmpArt.Sursa = "NC"
                        tmpArt.TipResursa = 20
                    Case Else
                        ' A resource line counts as linked ("L") when some row at the same
                        ' position is already typed as an article or compound norm, with
                        ' TipResursa 1 to 4 by type; other resource types under "L" keep their
                        ' previous TipResursa. Otherwise the resource stands alone as "D_NC" with
                        ' TipResursa 40.
                        If dsImportWD.Fisier.Select("Pozitie=" & codComp & " AND (Tip='" & _tipArticol & "' OR Tip='" & _tipNormaCompusa & "')").Length > 0 Then
                            tmpArt.Sursa = "L"
                            Select Case tipResursaCmp
                                Case _tipMaterial
                                    tmpArt.TipResursa = 1

                                Case _tipManopera
                                    tmpArt.TipResursa = 2

                                Case _tipUtilaj
                                    tmpArt.TipResursa = 3

                                Case _tipTransport
                                    tmpArt.TipResursa = 4

                            End Select
                        Else
                            tmpArt.Sursa = "D_NC"
                            tmpArt.TipResursa = 40
                        End If
                End Select


                'Greutate
                If tipResursaCmp = _tipMaterial Then
                    ' Weight defaults to 1 and prefers the material entry for this row's codDeviz
                    ' over any entry with the same code; quotes are doubled for the Select filter.
                    Dim Greutate As Decimal = 1
                    If DsStructImport.Materiale.Select("codMaterial='" & simbolCmp.Replace("'", "''") & "' AND codDeviz=" & row.codDeviz).GetUpperBound(0) > -1 Then
                        Greutate = CType(DsStructImport.Materiale.Select("codMaterial='" & simbolCmp.Replace("'", "''") & "' AND codDeviz=" & row.codDeviz)(0)("Greutate").ToString, Decimal)
                    ElseIf DsStructImport.Materiale.Select("codMaterial='" & simbolCmp.Replace("'", "''") & "'").GetUpperBound(0) > -1 Then
                        Greutate = CType(DsStructImport.Materiale.Select("codMaterial='" & simbolCmp.Replace("'", "''") & "'")(0)("Greutate").ToString, Decimal)
                    End If
                    tmpArt.Greutate = Greutate
                End If


                tmpArt.NrComponenta = nrComp

                tmpArt.codNormaCompusa = codNorma


                tmpArt.EndEdit()

                ' Appended without a duplicate check, so the same codLinie can appear more than
                ' once in the list.
                randuriProcesate.Add(tmpArt.codLinie)

            Next
        Catch ex As Exception
            ' The exception is only reported, so the caller carries on, and rows already stamped
            ' keep their new values.
            MessageBox.Show("err populeazaResursaDirecta_dinNC")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when any row after the given codLinie is an article line. The row for
    ''' codLinieReteta must exist, otherwise indexing the empty Select result throws.
    ''' </summary>
    Private Function getPrezentaArticolNC(ByVal codLinieReteta As Integer) As Boolean
        Dim articolPrelucrat As Boolean = False

        '---------------------

        Dim row As dsImportWinDev.FisierRow

        row = CType(dsImportWD.Fisier.Select("codLinie=" & codLinieReteta)(0), dsImportWinDev.FisierRow)

        Dim index As Integer
        Dim simbolResursa As String
        Dim tipResursa As String


        ' Scans forward from the row after codLinieReteta. Rows shorter than 33 characters are
        ' skipped. The loop ends when an Articol row is found or the table ends.
        Do

            index = dsImportWD.Fisier.Rows.IndexOf(row)
            If index + 1 >= dsImportWD.Fisier.Rows.Count Then Exit Do
            row = CType(dsImportWD.Fisier.Rows(index + 1), dsImportWinDev.FisierRow)

            'verificam daca randul nu e gol
            If row.Linie.Length >= 33 Then

                'verificam tipul resursei
                simbolResursa = row.Linie.Substring(_simbol.IndexInceput, _simbol.Lungime).Trim
                ' Me. is needed because the local variable tipResursa hides the method of the same
                ' name.
                tipResursa = Me.tipResursa(simbolResursa)


                'verificam daca avem articol

                If tipResursa = _tipArticol Then
                    articolPrelucrat = True
                    Exit Do
                End If
            End If


        Loop


        Return articolPrelucrat
    End Function

    ''' <summary>
    ''' Resolves one source code for the item starting at row and writes it into every row from
    ''' row.codLinie through the last codLinie in randuriProcesate, so that list must be non-empty
    ''' and end at this item's last line. It then gives those rows a resource code, or the next
    ''' group number from the ByRef counter.
    ''' </summary>
    Private Sub setCodSursa(ByRef cnn As SqlConnection, _
                            ByRef tran As SqlTransaction, _
                            ByRef ListaCoduriSursaCuTip_Resurse As List(Of cls_CodSursa_CodEx), _
                            ByRef ListaCoduriSursaCuTip_GrupResursa As List(Of cls_CodSursa_CodEx), _
                            ByRef row As dsImportWinDev.FisierRow, _
                            ByRef randuriProcesate As ArrayList, _
                            ByVal tipResursa As String, _
                            ByRef codGrupResursa As Long)
        Dim query As String = ""

        Dim radFisier As DataRow
        Dim radGRUPCopiiNC As DataRow
        Dim radGRUPCopi As DataRow

        ' Articles and compound norms are looked up by Simbol, other resources by codEx. An
        ' unlisted type leaves query empty.
        Select Case tipResursa
            Case _tipArticol
                query = "SELECT TOP 1 codVarianta FROM Variante WHERE Simbol"
            Case _tipMaterial
                query = "SELECT TOP 1 codMaterial FROM MaterialTehnologic WHERE codEx"
            Case _tipManopera
                query = "SELECT TOP 1 codManopera FROM Manopera WHERE codEx"
            Case _tipUtilaj
                query = "SELECT TOP 1 codUtilaj FROM Utilaj WHERE codEx"
            Case _tipTransport
                query = "SELECT TOP 1 codTransport FROM Transport WHERE codEx"
            Case _tipLista
                query = "SELECT TOP 1 codListaResurse FROM ListaResurse WHERE codEx"
            Case _tipNormaCompusa
                query = "SELECT TOP 1 codNormaCompusa FROM NormaCompusa WHERE Simbol"
        End Select


        ' When no lookup runs, because Simbol is null or the type is unlisted, the code stays 0
        ' and getCodResursa assigns a fresh number.
        Dim codResursaSursa As Long = 0
        If IsDBNull(row("Simbol")) = False Then
            If query <> "" Then
                query &= "='" & CStr(row("Simbol")).Replace("'", "''") & "'"
                codResursaSursa = Optim.getLongValue(utilDB.executeScalar(query, cnn, tran))

            End If
        End If

        ' Group lines (20, 30, 40) are keyed by their Tip text in the group list and numbered
        ' above 80000000. Other lines are keyed by TipResursa as text in the resource list and
        ' numbered above 90000000.
        If row.TipResursa = 20 OrElse row.TipResursa = 30 OrElse row.TipResursa = 40 Then

            codResursaSursa = getCodResursa(ListaCoduriSursaCuTip_GrupResursa, codResursaSursa, row.Simbol, row.Tip, 80000000).codResursaSursa
        Else

            codResursaSursa = getCodResursa(ListaCoduriSursaCuTip_Resurse, codResursaSursa, row.Simbol, row.TipResursa.ToString, 90000000).codResursaSursa
        End If

        'setam codResursaSursa
        For Each radFisier In dsImportWD.Fisier.Select("codLinie>=" & row.codLinie & " AND codLinie<=" & randuriProcesate.Item(randuriProcesate.Count - 1))
            'scriem sursa
            radFisier("codSursa") = codResursaSursa
        Next
        ' The range starts at row itself, so row.codSursa is the value just written. Example:
        ' TipResursa 2 with codSursa 90000005 gives codResursa 290000005.
        If row.TipResursa >= 1 AndAlso row.TipResursa <= 5 Then
            For Each radGRUPCopiiNC In dsImportWD.Fisier.Select("codLinie>=" & row.codLinie & " AND codLinie<=" & randuriProcesate.Item(randuriProcesate.Count - 1))
                'scriem sursa
                radGRUPCopiiNC("codResursa") = 100000000 * row.TipResursa + row.codSursa
            Next
        Else
            ' The counter is incremented before use and passed ByRef, so each group item gets the
            ' next number across calls and all its lines share it.
            codGrupResursa += 1
            For Each radGRUPCopi In dsImportWD.Fisier.Select("codLinie>=" & row.codLinie & " AND codLinie<=" & randuriProcesate.Item(randuriProcesate.Count - 1))
                'scriem sursa
                radGRUPCopi("codResursa") = codGrupResursa
            Next
        End If
    End Sub

    ''' <summary>
    ''' Returns the entry for Simbol and TipResursa, or creates and appends a new one. A new entry
    ''' takes codSursa when it is non-zero, otherwise one above the larger of the list maximum and
    ''' codResursaMinim.
    ''' </summary>
    Private Shared Function getCodResursa(ByRef ListaCoduriSursaCuTip As List(Of cls_CodSursa_CodEx), _
                                          ByVal codSursa As Long, _
                                          ByVal Simbol As String, _
                                          ByVal TipResursa As String, _
                                          ByVal codResursaMinim As Long) As cls_CodSursa_CodEx
        Dim codRes As cls_CodSursa_CodEx = Nothing
        Dim maxval As Long = 0
        Dim codResLista As cls_CodSursa_CodEx
        For Each codResLista In ListaCoduriSursaCuTip
            ' The last match wins, and a blank symbol never matches, so each blank-symbol call
            ' adds a new entry. maxval is taken over the whole list, whatever the type.
            If Simbol.Trim.Length > 0 AndAlso codResLista.Simbol = Simbol AndAlso codResLista.TipResursa = TipResursa Then
                codRes = codResLista
            End If
            If codResLista.codResursaSursa > maxval Then
                maxval = codResLista.codResursaSursa

            End If
        Next

        If codRes Is Nothing Then

            codRes = New cls_CodSursa_CodEx
            ' Example: with an empty list and minimum 80000000 the code is 80000001; if the list
            ' already holds 80000004, the code is 80000005.
            If codSursa = 0 Then
                If maxval < codResursaMinim Then
                    maxval = codResursaMinim
                End If
                codRes.codResursaSursa = maxval + 1


            Else
                codRes.codResursaSursa = codSursa

            End If
            codRes.TipResursa = TipResursa
            codRes.Simbol = Simbol.Trim
            ' Adding the entry to the caller's list lets later calls with the same symbol and type
            ' reuse its code.
            ListaCoduriSursaCuTip.Add(codRes)
        End If

        Return codRes
    End Function

    ''' <summary>
    ''' For one estimate, writes the file quantity as Realizat on the matching settlement group and
    ''' its link rows; each codResursa is handled once.
    ''' </summary>
    Private Sub preluareCantitatiArticoleDeviz(ByVal codDeviz As Integer, ByVal codDecont As Long, ByVal codDevizFisier As Long, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)

        Dim randuriProcesate As New ArrayList

        ' codDeviz is a 1-based index into arrDevize, and this assignment switches the shared
        ' dsImportWD for every method called afterwards.
        dsImportWD = CType(arrDevize.Item(codDeviz - 1), dsImportWinDev)


        Dim rowFisier As dsImportWinDev.FisierRow

        For Each rowFisier In dsImportWD.Fisier.Select("codResursa>0", "codResursa")
            ' Here randuriProcesate holds codResursa values, not codLinie, so rows sharing a
            ' resource code after the first are skipped.
            If randuriProcesate.IndexOf(rowFisier.codResursa) <= -1 AndAlso eResursaDirecta(rowFisier, False) Then
                Dim col_pj As String = rowFisier.Linie.Substring(_simbol.IndexInceput, _simbol.Lungime).Trim
                Dim col_cpj As Decimal = 0
                Dim query As String = ""
                Select Case tipResursa(col_pj)
                    Case _tipArticol, _tipMaterial, _tipManopera, _tipUtilaj, _tipTransport
                        col_cpj = rowFisier.Cantitate

                        ' The settlement group is matched by settlement, estimate, symbol and
                        ' position in the estimate.
                        query = "SELECT codGrupResursa FROM GrupResursaDecont " & _
                           " WHERE codDecont=" & codDecont & _
                           " AND codDeviz=" & codDevizFisier & _
                           " AND Simbol='" & col_pj.Replace("'", "''") & "'" & _
                           " AND PozitieInDeviz=" & rowFisier.Pozitie

                        ' -1 is the fallback passed for the lookup result, and updates run only
                        ' when something else comes back.
                        Dim codGrupResursa_Decont As Long = Optim.getLongValue(utilDB.executeScalar(query, cnn, tran), -1)
                        If codGrupResursa_Decont <> -1 Then
                            'Updatare cantitate realizata pt grupresursa decont

                            query = " UPDATE GrupResursaParintiDecont " & _
                                    "SET Realizat=" & utilDB.VirgulaInPunctDec(rowFisier.Cantitate) & _
                                    " WHERE codDecont=" & codDecont & _
                                    " AND codDeviz=" & codDevizFisier & _
                                    " AND codGrupResursa=" & codGrupResursa_Decont & _
                                    " AND PozitieInDeviz=" & rowFisier.Pozitie


                            utilDB.executeNonQuery(query, cnn, tran)

                            query = " UPDATE Link_Decont_GrupResursaDecont " & _
                                    "SET Realizat=" & utilDB.VirgulaInPunctDec(rowFisier.Cantitate) & _
                                    " WHERE codDecont=" & codDecont & _
                                    " AND codDeviz=" & codDevizFisier & _
                                    " AND codGrupResursa=" & codGrupResursa_Decont & _
                                    " AND PozitieInDeviz=" & rowFisier.Pozitie

                            utilDB.executeNonQuery(query, cnn, tran)

                            ' Resource links get the offered quantity plus the surcharge for the
                            ' resource's type, times the file quantity, skipping links with Sursa
                            ' 'L'. Example: Ofertat 2, SporMaterial 10, quantity 3 gives 2 * 1.1 *
                            ' 3 = 6.6.
                            query = " UPDATE Link_GrupResursaDecont_ResursaDecont " & _
                                    "SET Realizat=L.Ofertat * (1 +  ( CASE R.Tip " & _
                                    "WHEN " & CLng(frmImportWinDev.tipLinie.Material) & "  THEN L.SporMaterial " & _
                                    "              WHEN " & CLng(frmImportWinDev.tipLinie.Manopera) & "  THEN L.SporManopera " & _
                                    "              WHEN " & CLng(frmImportWinDev.tipLinie.Utilaj) & "    THEN L.SporUtilaj " & _
                                    "              WHEN " & CLng(frmImportWinDev.tipLinie.Transport) & " THEN L.SporTransport " & _
                                    "              ELSE 0 " & _
                                    "   END ) / 100 ) * " & utilDB.VirgulaInPunctDec(rowFisier.Cantitate) & _
                                    " FROM Link_GrupResursaDecont_ResursaDecont L" & _
                                    " INNER JOIN ResursaDecont R" & _
                                    " ON L.codDecont=R.codDecont" & _
                                    " AND L.codDeviz=R.codDeviz" & _
                                    " AND L.codResursa=R.codResursa" & _
                                    " WHERE L.codDecont=" & codDecont & _
                                    " AND L.codDeviz=" & codDevizFisier & _
                                    " AND L.codGrupResursa=" & codGrupResursa_Decont & _
                                    " AND        L.PozitieInDeviz=" & rowFisier.Pozitie & _
                                    " AND L.Sursa<>'" & "L" & "'"


                            utilDB.executeNonQuery(query, cnn, tran)

                        End If
                        randuriProcesate.Add(rowFisier.codResursa)

                    ' Compound norms are looked up in GrupResursaParintiDecont instead, and both
                    ' link tables get Ofertat times the quantity with no surcharge and no Sursa
                    ' filter. Example: Ofertat 2 and quantity 3 give 6.
                    Case _tipNormaCompusa
                        col_cpj = rowFisier.Cantitate
                        query = "SELECT codGrupResursa FROM GrupResursaParintiDecont " & _
                                " WHERE codDecont=" & codDecont & _
                                " AND codDeviz=" & codDevizFisier & _
                                " AND Simbol='" & col_pj.Replace("'", "''") & "'" & _
                                " AND PozitieInDeviz=" & rowFisier.Pozitie

                        Dim codGrupResursa_Decont As Long = Optim.getLongValue(utilDB.executeScalar(query, cnn, tran), -1)
                        If codGrupResursa_Decont <> -1 Then
                            'Updatare cantitate realizata pt grupresursa decont

                            query = " UPDATE GrupResursaParintiDecont " & _
                                    "SET Realizat=" & utilDB.VirgulaInPunctDec(rowFisier.Cantitate) & _
                                    " WHERE codDecont=" & codDecont & _
                                    " AND codDeviz=" & codDevizFisier & _
                                    " AND codGrupResursa=" & codGrupResursa_Decont & _
                                    " AND PozitieInDeviz=" & rowFisier.Pozitie
                            utilDB.executeNonQuery(query, cnn, tran)

                            query = " UPDATE Link_Decont_GrupResursaDecont " & _
                            "SET Realizat=Ofertat * " & utilDB.VirgulaInPunctDec(rowFisier.Cantitate) & _
                            " WHERE codDecont=" & codDecont & _
                            " AND codDeviz=" & codDevizFisier & _
                            " AND codGrupResursa=" & codGrupResursa_Decont & _
                            " AND PozitieInDeviz=" & rowFisier.Pozitie
                            utilDB.executeNonQuery(query, cnn, tran)

                            query = " UPDATE Link_GrupResursaDecont_ResursaDecont " & _
                            "SET Realizat=Ofertat * " & utilDB.VirgulaInPunctDec(rowFisier.Cantitate) & _
                            " WHERE codDecont=" & codDecont & _
                            " AND codDeviz=" & codDevizFisier & _
                            " AND codGrupResursa=" & codGrupResursa_Decont & _
                            " AND PozitieInDeviz=" & rowFisier.Pozitie
                            utilDB.executeNonQuery(query, cnn, tran)


                        End If
                        randuriProcesate.Add(rowFisier.codResursa)
                    ' Other types are only marked so later rows with the same resource code are
                    ' skipped.
                    Case Else
                        If randuriProcesate.IndexOf(rowFisier.codResursa) = -1 Then
                            randuriProcesate.Add(rowFisier.codResursa)
                        End If
                End Select

            End If

        Next
    End Sub

    ''' <summary>
    ''' Walks the estimate's coded rows by position and passes each resource code once to
    ''' I1_AdaugaGrupResursa or I1_AdaugaResursa according to its line type.
    ''' </summary>
    Private Sub preluareCantitatiSuplimentate(ByVal codDeviz As Integer, ByVal codDecont As Long, ByVal codDevizFisier As Long, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)

        Dim randuriProcesate As New ArrayList

        dsImportWD = CType(arrDevize.Item(codDeviz - 1), dsImportWinDev)


        Dim rowFisier As dsImportWinDev.FisierRow

        For Each rowFisier In dsImportWD.Fisier.Select("codResursa>0", "Pozitie")


            If randuriProcesate.IndexOf(rowFisier.codResursa) <= -1 AndAlso eResursaDirecta(rowFisier, False) Then

                ' TipResursa is read as a tipLinie value; labour, transport and any other type
                ' fall to Case Else and are only marked as processed.
                Select Case CType(rowFisier.TipResursa, tipLinie)

                    Case tipLinie.NormaCompusa
                        I1_AdaugaGrupResursa(codDecont, codDevizFisier, cnn, tran, rowFisier)
                        randuriProcesate.Add(rowFisier.codResursa)

                    Case tipLinie.Articol
                        I1_AdaugaGrupResursa(codDecont, codDevizFisier, cnn, tran, rowFisier)
                        randuriProcesate.Add(rowFisier.codResursa)

                    Case tipLinie.Directa
                        I1_AdaugaGrupResursa(codDecont, codDevizFisier, cnn, tran, rowFisier)
                        randuriProcesate.Add(rowFisier.codResursa)

                    Case tipLinie.Material, tipLinie.Utilaj
                        I1_AdaugaResursa(codDecont, codDevizFisier, cnn, tran, rowFisier)
                        randuriProcesate.Add(rowFisier.codResursa)

                    Case Else
                        If randuriProcesate.IndexOf(rowFisier.codResursa) = -1 Then
                            randuriProcesate.Add(rowFisier.codResursa)
                        End If
                End Select

            End If

        Next

    End Sub


End Class
