' Adds a node to the Structura tree inside a connection and transaction supplied by the caller,
' and returns the node's new codStructura. AddStructuraNoua picks a display colour from the level
' and gets a new code. It then computes a position one past the highest sibling position inside
' the level's band, whose limits come from GetPozitieMinimaStructura and
' GetPozitieMaximaStructura. When the parent row exists, the new row is inserted by copying that
' row and overriding many of its columns; otherwise a short fixed column list is inserted.
' Follow-up steps then run on the same transaction: partner rows, tipColectie correction, file
' attachment and, for DecontInvestitie, payment sub-folders.
Imports System.Data.SqlClient
Imports GarneTo.Clase
Imports GarneTo.Utilitare.Utilitare

Partial Public Class UtilInv

#Region "Tree 3 nivele"

    ''' <summary>
    ''' Creates a child of codNod at level nivelNou and returns its code. All SQL runs on cnn and
    ''' tran, so the caller commits or rolls back everything together, including the follow-up calls
    ''' made after the insert. DataSituatiePlata is only used for the date columns of
    ''' DecontInvestitie levels and for the payment sub-folders.
    ''' </summary>
    Public Shared Function AddStructuraNoua(ByVal codNod As Long, _
                                         ByVal nivelNou As Long, _
                                         ByVal denumire As String, _
                                         ByVal verificareNrFoldere As Boolean, _
                                         ByRef cnn As SqlConnection, _
                                         ByRef tran As SqlTransaction, _
                                         Optional ByVal tipColectie As Long = 0, _
                                         Optional ByVal cuCodUnic As Boolean = True, _
                                         Optional ByVal DataSituatiePlata As Date = Nothing) As Long
        ' The default is black; levels that match none of the branches below keep it.
        Dim culoareLinie As New Drawing.Color
        culoareLinie = Drawing.Color.Black
        ' With verificareNrFoldere set, any level above 2 except ListaEchipamente is refused. The
        ' function then leaves without inserting anything and returns 0, the default value of a
        ' Long.
        If nivelNou > 2 And verificareNrFoldere = True And nivelNou <> enum_NivelStructuri.ListaEchipamente Then
            Exit Function
        End If
        ' Level 100 gets the investment colour and levels 101 to 999 get the object colour. The
        ' colour's Name text is what gets stored in CuloareAfisata.
        If nivelNou = 100 Then
            culoareLinie = CuloriTipResursa.Investitie
        ElseIf (nivelNou > 100) AndAlso (nivelNou < 1000) Then
            culoareLinie = CuloriTipResursa.Obiect
        ElseIf (nivelNou = enum_NivelStructuri.Deviz) OrElse (nivelNou = enum_NivelStructuri.Antemasurator) OrElse (nivelNou = enum_NivelStructuri.ListaEchipamente) Then
            culoareLinie = CuloriTipResursa.Deviz
        ElseIf (nivelNou = enum_NivelStructuri.DecontDeviz) Then
            culoareLinie = CuloriTipResursa.Decont
        ElseIf (nivelNou = enum_NivelStructuri.DecontEchipament) Then
            culoareLinie = CuloriTipResursa.Decont
        ElseIf (nivelNou = enum_NivelStructuri.DosarRaportare) Then
            culoareLinie = CuloriTipResursa.Utilaj
        ElseIf (nivelNou = enum_NivelStructuri.DecontInvestitie) Then
            culoareLinie = CuloriTipResursa.Decont
        End If


        ' When the optional date is omitted it is the Date default value, and that value is what
        ' later gets written into the decont date columns.
        Dim DataSituatiePlataVar As New Date
        DataSituatiePlataVar = DataSituatiePlata


        ' Both code generators run on the same connection and transaction as the insert. cuCodUnic
        ' only chooses which of the two clsGetCod methods supplies the code.
        Dim objGetCod As New clsGetCod("Structura", "codStructura", cnn, tran)
        Dim codNou As Long
        If cuCodUnic = True Then
            codNou = objGetCod.getCod()
        Else
            codNou = objGetCod.getCodMax
        End If

        Dim subInterogare As String = ""
        ' Loads the parent row. Whether a row comes back decides which branch builds the INSERT,
        ' and the table's columns drive the column list of the copy branch.
        Dim sql As String = "SELECT * FROM Structura WHERE codStructura=" & codNod.ToString
        Dim cmd As New SqlCommand(sql, cnn, tran)
        ' The command timeout is taken from the connection's timeout.
        cmd.CommandTimeout = cnn.ConnectionTimeout
        Dim da As New SqlDataAdapter(cmd)
        Dim fillTbl As New DataTable
        da.Fill(fillTbl)
        sql = "INSERT INTO Structura"
        ' With no parent row, the new node is inserted with a fixed column list and codParinte 0.
        If fillTbl.Select.Length = 0 Then
            'se ruleaza de aici in cazul inserarii unei investitii noi, caz in care se fac verificarile mai jos
            If (codNod = CoduriParintiDevizGeneral.codParinteInvestitieDG) Then
                subInterogare = "   SELECT ISNULL(MAX(Pozitie)," & GetPozitieMinimaStructura(nivelNou) & ") " & vbCrLf & _
                                "   FROM Structura " & vbCrLf & _
                                "   WHERE codParinte = " & codNod & vbCrLf & _
                                "       AND codStructura > 0" & vbCrLf & _
                                "       AND Pozitie<" & GetPozitieMaximaStructura(nivelNou)

            ElseIf (nivelNou < 100) Then
                subInterogare = "   SELECT ISNULL(MAX(Pozitie)," & GetPozitieMinimaStructura(nivelNou) & ") " & vbCrLf & _
                                "   FROM Structura " & vbCrLf & _
                                "   WHERE tipColectie = " & tipColectie & vbCrLf & _
                                "       AND codStructura <> 3 " & vbCrLf & _
                                "       AND codStructura <> 5 " & vbCrLf & _
                                "       AND codParinte >= 0 " & vbCrLf & _
                                "       AND Nivel < " & 100 & vbCrLf & _
                                "       AND Pozitie<" & GetPozitieMaximaStructura(nivelNou)
            Else
                ' For levels 100 and above, this branch still scans rows with Nivel from 1 to 99
                ' in the same tipColectie. Here the rows excluded are the children of 3 and 5, not
                ' the nodes 3 and 5 themselves.
                subInterogare = "   SELECT ISNULL(MAX(Pozitie)," & GetPozitieMinimaStructura(nivelNou) & ") " & vbCrLf & _
                                    "   FROM Structura " & vbCrLf & _
                                    "   WHERE tipColectie = " & tipColectie & " " & vbCrLf & _
                                    "       AND codParinte <> 3 " & vbCrLf & _
                                    "       AND codParinte <> 5 " & vbCrLf & _
                                    "       AND codParinte >= 0 " & vbCrLf & _
                                    "       AND (Nivel > 0 AND Nivel < " & 100 & ")" & vbCrLf & _
                                    "       AND Pozitie<" & GetPozitieMaximaStructura(nivelNou)
            End If
            ' ISNULL falls back to the band minimum when no sibling exists, so the first node gets
            ' minimum + 1 and later nodes get the highest sibling position + 1.
            Dim pozitieNoua As Long = Optim.getLongValue(utilDB.executeScalar(subInterogare, cnn, tran)) + 1

            ' The TVA column is written, with 19, only when the Structura table has that column.
            ' Expanded, codParinte and codDictionar get 0, and Cantitate gets 1.
            sql &= "(codStructura, nivel, Denumire, CuloareAfisata ,Expanded, TipColectie, Pozitie, codParinte, codDictionar, Cantitate" & _
                   IIf(fillTbl.Columns.Contains("TVA"), ", TVA", "").ToString & ") " & vbCrLf & _
                   "   VALUES (" & codNou & ", " & nivelNou & ", '" & utilDB.OptimizareStrForSql(denumire, True) & "', '" & culoareLinie.Name.ToString & "', 0, " & _
                   tipColectie & ", " & pozitieNoua & ", " & 0 & ", 0, 1" & _
                   IIf(fillTbl.Columns.Contains("TVA"), ", 19", "").ToString & ")"
        Else
            ' Stays 0 when codNod is not positive, and is then adjusted by the minimum check
            ' below.
            Dim pozitieNoua As Long = 0
            If (codNod > 0) Then

                ' Each level type under an existing parent has its own sibling scope. Objects are
                ' compared with levels 101 to 1000, and each named level is compared only with
                ' siblings of the same Nivel. Every query is also capped below the band maximum.
                If (nivelNou > 100) AndAlso (nivelNou < 1000) Then
                    subInterogare = "   SELECT ISNULL(MAX(Pozitie)," & GetPozitieMinimaStructura(nivelNou) & ") " & vbCrLf & _
                                        "   FROM Structura " & vbCrLf & _
                                        "   WHERE codParinte = (" & codNod & ") " & vbCrLf & _
                                        "       AND codStructura > 0 " & vbCrLf & _
                                        "       AND (Nivel>" & 100 & " AND Nivel<" & 1001 & ")" & vbCrLf & _
                                        "       AND Pozitie<" & GetPozitieMaximaStructura(nivelNou)
                ElseIf (nivelNou = enum_NivelStructuri.RaportPartial) Then
                    subInterogare = "   SELECT ISNULL(MAX(Pozitie)," & GetPozitieMinimaStructura(nivelNou) & ") " & vbCrLf & _
                                        "   FROM Structura " & vbCrLf & _
                                        "   WHERE codParinte = (" & codNod & ") " & vbCrLf & _
                                        "       AND codStructura > 0 " & vbCrLf & _
                                        "       AND Nivel=" & enum_NivelStructuri.RaportPartial & vbCrLf & _
                                        "       AND Pozitie<" & GetPozitieMaximaStructura(nivelNou)
                ElseIf (nivelNou = enum_NivelStructuri.Deviz) Then
                    subInterogare = "   SELECT ISNULL(MAX(Pozitie)," & GetPozitieMinimaStructura(nivelNou) & ") " & vbCrLf & _
                                        "   FROM Structura " & vbCrLf & _
                                        "   WHERE codParinte = (" & codNod & ") " & vbCrLf & _
                                        "       AND codStructura > 0 " & vbCrLf & _
                                        "       AND Nivel=" & enum_NivelStructuri.Deviz & vbCrLf & _
                                        "       AND Pozitie<" & GetPozitieMaximaStructura(nivelNou)
                ElseIf (nivelNou = enum_NivelStructuri.Antemasurator) Then
                    subInterogare = "   SELECT ISNULL(MAX(Pozitie)," & GetPozitieMinimaStructura(nivelNou) & ") " & vbCrLf & _
                                        "   FROM Structura " & vbCrLf & _
                                        "   WHERE codParinte = (" & codNod & ") " & vbCrLf & _
                                        "       AND codStructura > 0 " & vbCrLf & _
                                        "       AND Nivel=" & enum_NivelStructuri.Antemasurator & vbCrLf & _
                                        "       AND Pozitie<" & GetPozitieMaximaStructura(nivelNou)
                ElseIf (nivelNou = enum_NivelStructuri.ListaEchipamente) Then
                    subInterogare = "   SELECT ISNULL(MAX(Pozitie)," & GetPozitieMinimaStructura(nivelNou) & ") " & vbCrLf & _
                                        "   FROM Structura " & vbCrLf & _
                                        "   WHERE codParinte = (" & codNod & ") " & vbCrLf & _
                                        "       AND codStructura > 0 " & vbCrLf & _
                                        "       AND Nivel=" & enum_NivelStructuri.ListaEchipamente & vbCrLf & _
                                        "       AND Pozitie<" & GetPozitieMaximaStructura(nivelNou)
                ElseIf (nivelNou = enum_NivelStructuri.DecontInvestitie) Then
                    subInterogare = "   SELECT ISNULL(MAX(Pozitie)," & GetPozitieMinimaStructura(nivelNou) & ") " & vbCrLf & _
                                        "   FROM Structura " & vbCrLf & _
                                        "   WHERE codParinte = (" & codNod & ") " & vbCrLf & _
                                        "       AND codStructura > 0 " & vbCrLf & _
                                        "       AND Nivel=" & enum_NivelStructuri.DecontInvestitie & vbCrLf & _
                                        "       AND Pozitie<" & GetPozitieMaximaStructura(nivelNou)
                Else
                    ' Any other level counts every positive child of the parent within the band.
                    subInterogare = "   SELECT ISNULL(MAX(Pozitie)," & GetPozitieMinimaStructura(nivelNou) & ") " & vbCrLf & _
                                        "   FROM Structura " & vbCrLf & _
                                        "   WHERE codParinte = (" & codNod & ") " & vbCrLf & _
                                        "       AND codStructura > 0" & vbCrLf & _
                                        "       AND Pozitie<" & GetPozitieMaximaStructura(nivelNou)
                End If
                ' Partial reports never get a position below 501. A maximum of 320 gives 501, and
                ' a maximum of 640 gives 641.
                If (nivelNou = enum_NivelStructuri.RaportPartial) Then
                    pozitieNoua = Optim.getLongValue(utilDB.executeScalar(subInterogare, cnn, tran))
                    If pozitieNoua <= 500 Then
                        pozitieNoua = 501
                    Else
                        pozitieNoua = pozitieNoua + 1
                    End If
                Else
                    pozitieNoua = Optim.getLongValue(utilDB.executeScalar(subInterogare, cnn, tran)) + 1
                End If
            End If
            ' Guards against a result below the band minimum. For a level whose minimum is 0, a
            ' pozitieNoua of 0 passes unchanged.
            If (pozitieNoua < GetPozitieMinimaStructura(nivelNou)) Then
                pozitieNoua = GetPozitieMinimaStructura(nivelNou) + 1
            End If

            Dim coloaneSql As String = ""
            Dim valoriSql As String = ""
            ' Builds an INSERT ... SELECT that reads the parent row. Columns not handled here fall
            ' to Case Else, which selects the column by name and so copies the parent's value. The
            ' ISNULL(col, default) cases keep the parent's value and substitute the default only
            ' when it is NULL.
            For Each col As DataColumn In fillTbl.Columns
                Select Case col.ColumnName.ToLower
                    Case "codparinte"
                        ' A codNod of 0 is stored as NULL rather than 0.
                        If codNod = 0 Then
                            valoriSql &= ", NULL"
                        Else
                            valoriSql &= ", " & codNod
                        End If
                        coloaneSql &= ", " & col.ColumnName
                    Case "moneda"
                        valoriSql &= ", ISNULL(Moneda, 'lei') "
                        coloaneSql &= ", " & col.ColumnName
                    Case "codstructura"
                        valoriSql &= ", " & codNou.ToString
                        coloaneSql &= ", " & col.ColumnName
                    Case "nivel"
                        valoriSql &= ", " & nivelNou.ToString
                        coloaneSql &= ", " & col.ColumnName
                    Case "denumire"
                        valoriSql &= ", '" & utilDB.OptimizareStrForSql(denumire, True) & "'"
                        coloaneSql &= ", " & col.ColumnName
                    ' Decont levels take the payment-situation date, formatted into the SQL text
                    ' by Optim.DataInString. Every other level takes the server's current date.
                    Case "data", "datainceput"
                        Select Case nivelNou
                            Case enum_NivelStructuri.DecontInvestitie, _
                            enum_NivelStructuri.DecontInvestitie_SubFolder_Defalcat, _
                            enum_NivelStructuri.DecontInvestitie_Realizare_lucrari_contractate_Defalcat, _
                             enum_NivelStructuri.DecontInvestitie_Note_de_Renuntare_Defalcat, _
                             enum_NivelStructuri.DecontInvestitie_Note_de_Comanda_Suplimentara_Defalcat, _
                             enum_NivelStructuri.DecontInvestitie_Situatie_de_plata_Defalcat, _
                             enum_NivelStructuri.DecontInvestitie_Rest_de_Realizat_Defalcat, _
                             enum_NivelStructuri.DecontInvestitie_SubFolder_Cumulat, _
                             enum_NivelStructuri.DecontInvestitie_Realizare_lucrari_contractate_Cumulat, _
                              enum_NivelStructuri.DecontInvestitie_Note_de_Renuntare_Cumulat, _
                              enum_NivelStructuri.DecontInvestitie_Note_de_Comanda_Suplimentara_Cumulat, _
                              enum_NivelStructuri.DecontInvestitie_Situatie_de_plata_Cumulat, _
                              enum_NivelStructuri.DecontInvestitie_Rest_de_Realizat_Cumulat


                                valoriSql &= ", " & Optim.DataInString(DataSituatiePlataVar)
                                coloaneSql &= ", " & col.ColumnName
                            Case Else
                                valoriSql &= ", GETDATE() "
                                coloaneSql &= ", " & col.ColumnName
                        End Select

                    Case "datasfarsit"
                        ' The end date is one month after the server's current date.
                        valoriSql &= ", DATEADD(m, 1, getdate()) "
                        coloaneSql &= ", " & col.ColumnName
                    Case "curseuro"
                        ' The latest rate up to today is read through the same command and
                        ' formatted by utilDB.VirgulaInPunctDec before being joined into the SQL
                        ' text.
                        valoriSql &= ", ISNULL(CursEuro, " & utilDB.VirgulaInPunctDec(ClasaCursEuro.GetLastCurs(Today, cmd).curs) & ") "
                        coloaneSql &= ", " & col.ColumnName
                    Case "datacurs"
                        ' The parameter is added to cmd, the same command that later runs the
                        ' INSERT. It must stay on that command or @DataCurs would be undeclared
                        ' when the statement executes.
                        valoriSql &= ", ISNULL(DataCurs, @DataCurs)"
                        coloaneSql &= ", " & col.ColumnName
                        cmd.Parameters.AddWithValue("@DataCurs", ClasaCursEuro.GetLastCurs(Today, cmd).data)
                    Case "cantitate"
                        valoriSql &= ", ISNULL(Cantitate, 1) "
                        coloaneSql &= ", " & col.ColumnName
                    Case "um"
                        valoriSql &= ", ISNULL(UM, 'buc') "
                        coloaneSql &= ", " & col.ColumnName
                    Case "spormat"
                        valoriSql &= ", ISNULL(SporMat, 0) "
                        coloaneSql &= ", " & col.ColumnName
                    Case "sporman"
                        valoriSql &= ", ISNULL(SporMan, 0) "
                        coloaneSql &= ", " & col.ColumnName
                    Case "sporuti"
                        valoriSql &= ", ISNULL(SporUti, 0) "
                        coloaneSql &= ", " & col.ColumnName
                    Case "sportra"
                        valoriSql &= ", ISNULL(SporTra, 0) "
                        coloaneSql &= ", " & col.ColumnName
                    Case "codpretinitial"
                        valoriSql &= ", ISNULL(codPretInitial, 0) "
                        coloaneSql &= ", " & col.ColumnName
                    Case "pozitie"
                        valoriSql &= ", " & pozitieNoua
                        coloaneSql &= ", " & col.ColumnName

                    ' For an investment (level 100), the WBS fields are reset. tip_wbs, wbs_obiect
                    ' and wbs_deviz become 0, and wbs becomes the position padded to four digits,
                    ' so 7 gives '0007'. Other levels copy the parent's values.
                    Case "tip_wbs"
                        If nivelNou = 100 Then
                            valoriSql &= ", " & 0
                        Else
                            valoriSql &= ", " & col.ColumnName
                        End If
                        coloaneSql &= ", " & col.ColumnName

                    Case "wbs"
                        If nivelNou = 100 Then
                            valoriSql &= ", '" & Format(pozitieNoua, "0000") & "'"
                        Else
                            valoriSql &= ", " & col.ColumnName
                        End If
                        coloaneSql &= ", " & col.ColumnName

                    Case "wbs_obiect"
                        If nivelNou = 100 Then
                            valoriSql &= ", " & 0
                        Else
                            valoriSql &= ", " & col.ColumnName
                        End If
                        coloaneSql &= ", " & col.ColumnName

                    Case "wbs_deviz"
                        If nivelNou = 100 Then
                            valoriSql &= ", " & 0
                        Else
                            valoriSql &= ", " & col.ColumnName
                        End If
                        coloaneSql &= ", " & col.ColumnName

                    ' The symbol is always blank, and Reprezentativ is always 1.
                    Case "simbol"
                        valoriSql &= ", ''"
                        coloaneSql &= ", " & col.ColumnName
                    ' Copies the parent's expanded flag, or 0 when it is NULL.
                    Case "expanded"
                        valoriSql &= ", CASE WHEN expanded IS NULL THEN 0 ELSE expanded END "
                        coloaneSql &= ", " & col.ColumnName
                    Case "culoareafisata"
                        valoriSql &= ", '" & culoareLinie.Name.ToString & "' "

                        coloaneSql &= ", " & col.ColumnName

                    Case "reprezentativ"
                        valoriSql &= ", 1 "
                        coloaneSql &= ", " & col.ColumnName

                    Case "codrecapitulatie"
                        valoriSql &= ", ISNULL(codRecapitulatie, 0) "
                        coloaneSql &= ", " & col.ColumnName
                    Case "tipcolectie"
                        valoriSql &= ", " & tipColectie
                        coloaneSql &= ", " & col.ColumnName

                    ' Totals, weights and counters are set to NULL so the new node does not
                    ' inherit the parent's computed amounts.
                    Case "spormaterialarticol", "spormanoperaarticol", "sporutilajarticol", "sportransportarticol", _
                   "greutatemateriale", "oremanopera", _
                   "cheltdirmaterial", "cheltdirmanopera", "cheltdirutilaj", "cheltdirtransport", _
                   "valoare", "valoareactuala", "valoarecalculata", "valoareestimata", _
                   "valoarematerialbeneficiar", "greutatematerialbeneficiar", "materialbeneficiar", _
                    "valoareestimatamaterial", "valoareestimatamanopera", "valoareestimatautilaj", "valoareestimatatransport", _
                    "valoarerecapitulatie", "valoaredevize", "nrarticoledeviz", "numardevize", _
                    "valoareechipamente", "valoarerecapitulatiematerial", "valoarerecapitulatiemanopera", _
                    "valoarerecapitulatieutilaj", "valoarerecapitulatietransport", "valoarerecapitulatietransporttra", _
                    "valoarerecapitulatietransportsantier", "valoarerecapitulatietransportfraht"
                        valoriSql &= ", NULL"
                        coloaneSql &= ", " & col.ColumnName
                    Case "codutilizator"
                        ' Only an investment records the logged-in user's code; other levels leave
                        ' it NULL.
                        If nivelNou = 100 Then
                            valoriSql &= ", " & utilDB.codUtilizatorLogatBazaDate
                        Else
                            valoriSql &= ", NULL"
                        End If
                        coloaneSql &= ", " & col.ColumnName

                    Case "coduriusericudreptconcatenati"
                        valoriSql &= ", '_'"
                        coloaneSql &= ", " & col.ColumnName
                    Case Else
                        valoriSql &= ", " & col.ColumnName
                        coloaneSql &= ", " & col.ColumnName
                End Select
            Next col
            ' Every fragment starts with ", ", so removing the first two characters drops the
            ' leading separator from both lists.
            valoriSql = valoriSql.Substring(2)
            coloaneSql = coloaneSql.Substring(2)

            ' Inserts one new row for each row matching codNod, which is the row loaded into
            ' fillTbl, with the SELECT list supplying the values.
            sql &= "(" & coloaneSql & ") " & vbCrLf & _
                 "   SELECT " & valoriSql & vbCrLf & _
                 "   FROM Structura " & vbCrLf & _
                 "   WHERE codStructura=" & codNod.ToString
        End If

        ' Runs through cmd, so the statement uses the transaction and the @DataCurs parameter
        ' added above.
        Dim result As Object = utilDB.executeNonQuery(sql, cmd)

        ' Runs after the insert, passing the ParteneriStructura table, its codStructura column,
        ' the parent code and the new code to Optim.DuplicareLiniiTabel.
        Optim.DuplicareLiniiTabel(cnn, tran, "ParteneriStructura", "codStructura", codNod, codNou, "", 0)
        ' Runs after the new row exists, within the same transaction.
        utilDB.CorectareTipColectieLaCopiiStructura(cnn, tran)

        Dim adaugaFoldereullaArticol As Boolean = False

        ' result is overwritten here and not read afterwards; no folders are requested for an
        ' article.
        result = AtasareFisiereLaStructura(nivelNou, codNod, codNou, adaugaFoldereullaArticol, cnn, tran)

        ' A new DecontInvestitie gets its payment sub-folders under the new code. The same
        ' cuCodUnic and the caller's original DataSituatiePlata are passed on.
        If nivelNou = enum_NivelStructuri.DecontInvestitie Then
            AddStructuriSubFoldereSituatiePlata(codNou, cnn, tran, cuCodUnic, DataSituatiePlata)
        End If

        ' Returns the new code. Only the early exit above returns 0 instead.
        Return codNou
    End Function

    ''' <summary>
    ''' Returns the lower bound of a level's position band as a multiple of
    ''' _IncrementPozitieMinimaStructura. DecontInvestitie uses -1, levels 101 to 1000 use 0,
    ''' DevizGeneral and DevizGeneralPrintare use 1, DosarRaportare uses 2, and ComparativInvestitii
    ''' uses 3. Any other level gets 0.
    ''' </summary>
    Public Shared Function GetPozitieMinimaStructura(ByVal nivel As Long) As Long
        Dim pozitie As Long = 0
        If nivel = enum_NivelStructuri.DecontInvestitie Then
            pozitie = -1 * _IncrementPozitieMinimaStructura
        ElseIf (nivel > 100) And (nivel <= 1000) Then
            pozitie = 0 * _IncrementPozitieMinimaStructura
        ElseIf (nivel = enum_NivelStructuri.DevizGeneral) Or (nivel = enum_NivelStructuri.DevizGeneralPrintare) Then
            pozitie = 1 * _IncrementPozitieMinimaStructura
        ElseIf (nivel = enum_NivelStructuri.DosarRaportare) Then
            pozitie = 2 * _IncrementPozitieMinimaStructura
        ElseIf (nivel = enum_NivelStructuri.ComparativInvestitii) Then
            pozitie = 3 * _IncrementPozitieMinimaStructura
        End If
        ' Runs after the If chain and overrides its result. Deviz gets band 0 and ListaEchipamente
        ' gets band 1, whatever the chain assigned.
        Select Case nivel
            Case enum_NivelStructuri.Deviz
                pozitie = 0 * _IncrementPozitieMinimaStructura
            Case enum_NivelStructuri.ListaEchipamente
                pozitie = 1 * _IncrementPozitieMinimaStructura
        End Select
        Return pozitie
    End Function
    ''' <summary>
    ''' The upper bound is one below the next band's start, so the bands do not overlap. With
    ''' increment N, band k spans k*N to k*N + N - 1. The sibling queries use Pozitie &lt; maximum,
    ''' so a sibling sitting exactly on the maximum is not counted.
    ''' </summary>
    Private Shared Function GetPozitieMaximaStructura(ByVal nivel As Long) As Long
        Return GetPozitieMinimaStructura(nivel) + _IncrementPozitieMinimaStructura - 1
    End Function

#End Region

End Class
