' Builds the in-memory data for a report over one or more deviz codes, optionally limited to
' decont codes, by filling the tmpCorpDeviz, Deviz, recapitulation and ParametriDecont tables of
' _DSRap. All database work runs on one connection inside a transaction that is always rolled
' back. The flag updates and recalculations it makes on the server therefore only shape what is
' read and are never kept. When decont codes are present it loops over the quantity columns from
' getColoaneCantitati, recalculating and reading body rows for each and summing per-column cost
' fields; without them it reads the deviz body once. Report options on the passed row are both
' read and written, and header data, VAT and exchange rate are filled after the connection is
' closed. With Option Compare Text every string equality and Select Case on text here ignores
' case.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale
Imports DevizD.DSRapoarte

Partial Public Class utilsRapoarte

    ''' <summary>
    ''' Takes its codes from getCoduriDeviz and _coduriDecont. An empty _coduriDecont selects the
    ''' plain deviz path and a non-empty one the decont path. Both code strings are pasted into SQL
    ''' IN lists, so they must be comma-separated numeric codes. The tip argument is only passed on
    ''' to FillIndiciRecapitulatie.
    ''' </summary>
    Public Sub FILL_C5(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow, ByVal tip As tipRaportC5)


        ' Never changed after this, so the toate_liniile flag computed from it is True for the
        ' first quantity column only and False afterwards.
        Dim changeThreadUI As Boolean = False


        Dim da As SqlDataAdapter
        Dim cmd As SqlCommand
        Dim cnn As SqlConnection
        ' Holds the comma-separated list returned by getCoduriDeviz, used as it stands inside
        ' every IN (...) clause below.
        Dim codDeviz As String = ""
        Dim valCorpDeviz As Decimal
        codDeviz = getCoduriDeviz()
        cnn = New SqlConnection(_DataBaseConnectionString)
        cnn.Open()
        ' Every command in the Try block, including the UPDATEs and recalculation calls, is
        ' enlisted in this transaction. The Finally block rolls it back, so those changes exist
        ' only while the report data is being read.
        Dim tran As SqlTransaction = cnn.BeginTransaction
        cmd = New SqlCommand("", cnn, tran)
        ' ConnectionTimeout is in seconds, so each command gets as many seconds as the
        ' connection's open timeout.
        cmd.CommandTimeout = cnn.ConnectionTimeout
        ' The adapter's SelectCommand is this same cmd object. Each assignment to
        ' da.SelectCommand.CommandText therefore replaces the text cmd runs, and every Fill runs
        ' inside tran.
        da = New SqlDataAdapter(cmd)
        valCorpDeviz = 0
        ' Invisible lines are hidden unless the stored setting read through regKey_DevizD_Value
        ' equals the compared value, compared without regard to case.
        linieOptiuni.AscundeLiniiInvizibileRaport = Not (Optim.getStringValue(clsFormatareCheckBox.regKey_DevizD_Value("", "abcd")) = "efgh")
        ' Cleared before the Try, so a failure further on leaves this table empty rather than
        ' holding rows from an earlier fill.
        _DSRap.tmpCorpDeviz.Clear()
        Try
            Dim toate_liniile As Boolean = True
            ' Runs before either branch, on cmd inside the transaction, so both paths read body
            ' rows after its changes.
            ModificaExpandatGrupResursaOfertare(codDeviz, _coduriDecont, cmd, linieOptiuni)
            If _coduriDecont.Length > 0 Then
                ' Articles without quantity are shown only when zero quantities are displayed and
                ' the opened report name contains no "nr" in any letter case; a name containing
                ' "Nr" gives False.
                If linieOptiuni.Cantitati_zero_Afisare AndAlso linieOptiuni.RaportDeschis.ToLower().IndexOf("nr") = -1 Then
                    linieOptiuni.Articole_Fara_Cantitate_Afisare = True
                Else
                    linieOptiuni.Articole_Fara_Cantitate_Afisare = False
                End If
                ' Called once with column "0" and type Toate, ahead of the per-column flag updates
                ' below.
                utilCalculDecontDeviz.ModificCantitateDecont(_coduriDecont, codDeviz, "0", _
                                                             utilCalculDecontDeviz.tipCantitateCalculDecont.Toate, cnn, tran)
                ' The quantity column list is requested again at each later use rather than
                ' cached. Each pass handles one column, whose enum name is also the SQL column
                ' name used in the UPDATEs.
                For Each tipCantitateString In getColoaneCantitati(cnn, tran, linieOptiuni, _codStructura)
                    ' Each comma-separated decont code goes through CLng, so an entry that is not
                    ' a whole number throws and leaves the method through the Finally block.
                    For Each codDecont In _coduriDecont.Split(","c)
                        utilEdDev.SetareCantitatiAnterioare(CLng(codDecont), cmd)
                    Next
                    ' Marks a group link row with 1 in the current column when that column is
                    ' still 0 or NULL and a linked resource row of the same decont, deviz, group
                    ' and position is non-zero there. Values within ±0.0000001, such as
                    ' 0.00000005, count as zero and leave the group unmarked.
                    Dim sqlCmdUpdateCantDecont As String = "   UPDATE L_D_GRD" & vbCrLf & _
                                                            "	SET  " & tipCantitateString.ToString & " = 1" & vbCrLf & _
                                                            "	FROM Link_Decont_GrupResursaDecont AS L_D_GRD INNER JOIN Link_GrupResursaDecont_ResursaDecont AS L_GRD_RD " & vbCrLf & _
                                                            "			 ON L_D_GRD.codDecont = L_GRD_RD.codDecont " & vbCrLf & _
                                                            "			AND L_D_GRD.codDeviz = L_GRD_RD.codDeviz " & vbCrLf & _
                                                            "			AND L_D_GRD.codGrupResursa = L_GRD_RD.codGrupResursa " & vbCrLf & _
                                                            "			AND L_D_GRD.PozitieInDeviz = L_GRD_RD.PozitieInDeviz" & vbCrLf & _
                                                            "	WHERE      ( L_D_GRD." & tipCantitateString.ToString & " = 0   OR      L_D_GRD." & tipCantitateString.ToString & " IS NULL)" & vbCrLf & _
                                                            "		   AND ((L_GRD_RD." & tipCantitateString.ToString & " > 0.0000001 OR L_GRD_RD." & tipCantitateString.ToString & " < -0.0000001) AND NOT L_GRD_RD." & tipCantitateString.ToString & " IS NULL)" & vbCrLf & _
                                                            "		   AND L_D_GRD.codDeviz IN (" & codDeviz & ")" & vbCrLf & _
                                                            "		   AND L_D_GRD.codDecont IN (" & _coduriDecont & ")"


                    Dim nrRanduriActualizate = utilDB.executeNonQuery(sqlCmdUpdateCantDecont, cnn, tran)
                    ' Same marking, but driven by GrupResursaParintiDecont, so a group that
                    ' appears as codParinte of rows with a non-zero value in the column is marked
                    ' as well.
                    sqlCmdUpdateCantDecont = "   UPDATE L_D_GRD" & vbCrLf & _
                                            "	SET  " & tipCantitateString.ToString & " = 1" & vbCrLf & _
                                            "	FROM Link_Decont_GrupResursaDecont AS L_D_GRD INNER JOIN GrupResursaParintiDecont AS GRPD " & vbCrLf & _
                                            "			 ON L_D_GRD.codDecont = GRPD.codDecont " & vbCrLf & _
                                            "			AND L_D_GRD.codDeviz = GRPD.codDeviz " & vbCrLf & _
                                            "			AND L_D_GRD.codGrupResursa = GRPD.codParinte " & vbCrLf & _
                                            "			AND L_D_GRD.PozitieInDeviz = GRPD.PozitieInDeviz" & vbCrLf & _
                                            "	WHERE      ( L_D_GRD." & tipCantitateString.ToString & " = 0   OR      L_D_GRD." & tipCantitateString.ToString & " IS NULL)" & vbCrLf & _
                                            "		   AND ((GRPD." & tipCantitateString.ToString & " > 0.0000001 OR GRPD." & tipCantitateString.ToString & " < -0.0000001) AND NOT GRPD." & tipCantitateString.ToString & " IS NULL)" & vbCrLf & _
                                            "		   AND L_D_GRD.codDeviz IN (" & codDeviz & ")" & vbCrLf & _
                                            "		   AND L_D_GRD.codDecont IN (" & _coduriDecont & ")"


                    nrRanduriActualizate = utilDB.executeNonQuery(sqlCmdUpdateCantDecont, cnn, tran)
                Next


                ' The highest TipDecont among the selected deconts decides the price basis for the
                ' whole recalculation. Selecting deconts of types 1 and 2 yields 2 and Ofertare
                ' prices.
                Dim tipDecont As Long = Optim.getLongValue(utilDB.executeScalar("SELECT MAX(TipDecont) FROM Decont WHERE codDecont IN(" & _coduriDecont & ")", cnn, tran))
                If tipDecont = 1 Then '#Decont Furnizori.
                    utilCalculDecontDeviz.CalculareDeconturi(cnn, tran, _coduriDecont, utilCalculDecontDeviz.tipPreturiCalculDecont.Real, False)
                Else
                    utilCalculDecontDeviz.CalculareDeconturi(cnn, tran, _coduriDecont, utilCalculDecontDeviz.tipPreturiCalculDecont.Ofertare, False)
                End If

                ' Second pass over the same columns. For each one the quantities are set for that
                ' column, the body rows are read, and the rows are placed into tmpCorpDeviz.
                For Each tipCantitateString In getColoaneCantitati(cnn, tran, linieOptiuni, _codStructura)
                    utilCalculDecontDeviz.ModificCantitateDecont(_coduriDecont, codDeviz, tipCantitateString.ToString, _
                                                                 utilCalculDecontDeviz.tipCantitateCalculDecont.Toate, cnn, tran)

                    ' The Cantitate column keeps only rows with a non-zero Ad_0. Other columns
                    ' keep rows with a non-zero Ofe_0, plus any row with Sursa 'SF' whatever its
                    ' values.
                    If tipCantitateString = utilCalculDecontDeviz.tipCantitateCalculDecont.Cantitate Then
                        Dim sqlCmdSelectCorpDeviz As String = utilEdDev.getSQLSCorpDeviz(codDeviz, _coduriDecont, "0", tipCantitateString.ToString) & vbCrLf & _
                                                              "   WHERE NOT( Ad_0 IS NULL) AND  Ad_0<>0" & vbCrLf & _
                                                              "   ORDER BY " & utilEdDev.getCorpDevizOrderByColumns("CDNF.", 1)
                        da.SelectCommand.CommandText = sqlCmdSelectCorpDeviz
                    Else
                        Dim sqlCmdSelectCorpDeviz As String = utilEdDev.getSQLSCorpDeviz(codDeviz, _coduriDecont, "0", tipCantitateString.ToString) & vbCrLf & _
                                                             "   WHERE (NOT(Ofe_0 IS NULL) AND Ofe_0<>0"
                        ' For Decontat a row must also have a value in that column outside
                        ' ±0.0000000001. The closing parenthesis added next keeps this test inside
                        ' the group that the OR Sursa='SF' alternative bypasses.
                        If tipCantitateString = utilCalculDecontDeviz.tipCantitateCalculDecont.Decontat Then
                            sqlCmdSelectCorpDeviz &= " AND (" & tipCantitateString.ToString & ">0.0000000001 OR " & tipCantitateString.ToString & "<-0.0000000001)"
                        End If
                        sqlCmdSelectCorpDeviz &= ") OR Sursa='SF'"
                        sqlCmdSelectCorpDeviz &= vbCrLf & "   ORDER BY " & utilEdDev.getCorpDevizOrderByColumns("CDNF.", 1)

                        da.SelectCommand.CommandText = sqlCmdSelectCorpDeviz
                    End If
                    ' Price type passed to ModifPrDec: Decontare when the highest TipDecont is 2
                    ' or 4, Ofertare for 1, 3 or any other value, and always Decontare for the
                    ' Cantitate column. TipDecont 3 with column Decontat gives Ofertare.
                    Dim tipPret As String = "Ofertare"
                    Dim tipDecont2 As Long = Optim.getLongValue(utilDB.executeScalar("SELECT MAX(TipDecont) FROM Decont WHERE codDecont IN(" & _coduriDecont & ")", cnn, tran))
                    If tipDecont2 <= 4 AndAlso tipDecont2 >= 2 Then
                        Select Case tipDecont2
                            Case 2, 4
                                tipPret = "Decontare"
                        End Select
                    End If
                    If tipCantitateString = utilCalculDecontDeviz.tipCantitateCalculDecont.Cantitate Then
                        tipPret = "Decontare"
                    End If
                    utilEdDev.ModifPrDec(cnn, tran, _coduriDecont.ToString, codDeviz.ToString, tipPret, "")
                    ' On the first column the rows read replace tmpCorpDeviz outright; later
                    ' columns are merged into it below.
                    If toate_liniile Then
                        _DSRap.tmpCorpDeviz.Clear()
                        da.Fill(_DSRap.tmpCorpDeviz)
                    Else
                        ' Rows of a later column go into a separate table first, so their
                        ' positions can be renumbered before being copied over.
                        Dim tabelCorpDeviz As New tmpCorpDevizDataTable
                        da.Fill(tabelCorpDeviz)


                        Dim codDecont As Long = 0
                        Dim codDeviz2 As Long = 0
                        Dim poz0 As Long = 0
                        Dim PozitieNoua As Long = 0
                        ' Only rows with a non-zero Cnt_0 are merged, sorted so each decont/deviz
                        ' pair is handled as one contiguous run in Poz_0 order.
                        For Each rowCorpDeviz As tmpCorpDevizRow In tabelCorpDeviz.Select("NOT(Cnt_0 IS NULL) AND Cnt_0<>0", "codDecont, codDeviz, Poz_0")
                            Dim where As String = "codDecont=" & rowCorpDeviz.codDecont & " AND codDeviz=" & rowCorpDeviz.CodDeviz
                            ' On entering a new decont/deviz pair, numbering restarts from the
                            ' highest Poz_0 already in tmpCorpDeviz for that pair. poz0 is reset
                            ' to Long.MinValue so the first row always takes the next number.
                            If codDecont = rowCorpDeviz.codDecont And codDeviz2 = rowCorpDeviz.CodDeviz Then
                            Else
                                PozitieNoua = Optim.getLongValue(_DSRap.tmpCorpDeviz.Compute("MAX(Poz_0)", where))
                                poz0 = Long.MinValue
                                codDecont = rowCorpDeviz.codDecont
                                codDeviz2 = rowCorpDeviz.CodDeviz
                            End If
                            ' Rows sharing a Poz_0 keep sharing one new number. With an existing
                            ' maximum of 12 and incoming positions 3, 3, 5, the rows become 13,
                            ' 13, 14.
                            If poz0 <> Optim.getLongValue(rowCorpDeviz.Poz_0) Then
                                poz0 = Optim.getLongValue(rowCorpDeviz.Poz_0)
                                PozitieNoua += 1
                            End If
                            rowCorpDeviz.Poz_0 = PozitieNoua
                            ' ImportRow keeps the row's state, so accepting first makes the copied
                            ' row Unchanged in tmpCorpDeviz.
                            rowCorpDeviz.AcceptChanges()
                            _DSRap.tmpCorpDeviz.ImportRow(rowCorpDeviz)
                        Next
                    End If
                    ' Since changeThreadUI is False, this turns toate_liniile off after the first
                    ' pass.
                    toate_liniile = toate_liniile And changeThreadUI
                Next
            Else
                ' Without deconts the deviz body is read once, with no filter on quantities or
                ' source.
                Dim sqlCmdSelectCorpDeviz As String = utilEdDev.getSQLSCorpDeviz(codDeviz, _coduriDecont, "0", "") & vbCrLf & _
                                                      "   ORDER BY " & utilEdDev.getCorpDevizOrderByColumns("CDNF.", 1)
                da.SelectCommand.CommandText = sqlCmdSelectCorpDeviz
                _DSRap.tmpCorpDeviz.Clear()
                da.Fill(_DSRap.tmpCorpDeviz)
            End If

            ' These three display options default to False and keep that value when the option row
            ' holds no value or reading it throws.
            Dim detalii_calcul As Boolean = False
            Dim pozitie_in_reteta As Boolean = False
            Dim pozitie_resursa_explicitata As Boolean = False
            Try
                If Not IsDBNull(linieOptiuni.Pozitie_detalii_calcul_Afisare) Then
                    detalii_calcul = linieOptiuni.Pozitie_detalii_calcul_Afisare
                End If
            Catch ex As Exception

            End Try
            Try
                If Not IsDBNull(linieOptiuni.Pozitie_in_reteta_Afisare) Then
                    pozitie_in_reteta = linieOptiuni.Pozitie_in_reteta_Afisare
                End If
            Catch ex As Exception

            End Try
            Try
                If Not IsDBNull(linieOptiuni.Pozitie_resursa_explicitata_Afisare) Then
                    pozitie_resursa_explicitata = linieOptiuni.Pozitie_resursa_explicitata_Afisare
                End If
            Catch ex As Exception

            End Try
            ' With no decont codes this display option is forced on, whatever the caller set.
            If _coduriDecont.Length <= 0 Then
                linieOptiuni.Articolele_pt_care_s_au_decontat_doar_mat_din_lista_Afisare = True
            End If
            ' The rate comes from the Structura row of _codStructura and overwrites any CursEuro
            ' already on the options row.
            linieOptiuni.CursEuro = Optim.getDecimalValue(utilDB.executeScalar("SELECT cursEuro FROM Structura WHERE codStructura=" & _codStructura, cmd))
            Dim cursMoneda As Decimal
            ' For "lei" the rate is used as is, otherwise inverted; with CursEuro 4.9 that gives
            ' 4.9 or about 0.2041. A zero rate in the second case makes the Decimal division
            ' throw. Option Compare Text makes "LEI" match too.
            If linieOptiuni.Moneda_Tip = "lei" Then
                cursMoneda = linieOptiuni.CursEuro
            Else
                cursMoneda = 1 / linieOptiuni.CursEuro
            End If
            ' The first argument tells the expressions whether decont codes are present. The
            ' column list is fetched again for the per-column expressions.
            utilEdDev.SetExpressionsCorpDeviz(Not _coduriDecont = "", _DSRap.tmpCorpDeviz, linieOptiuni.Moneda_Tip, cursMoneda, "0", _
                                                             detalii_calcul, pozitie_in_reteta, pozitie_resursa_explicitata, _
                                              getColoaneCantitati(cnn, tran, linieOptiuni, _codStructura), _
                                              _CalculRotunjit, linieOptiuni.CalculRotunjitNC, False, _
                                              linieOptiuni.Numar_zecimale_afisat_Cantitate, _
                                              linieOptiuni.Numar_zecimale_afisat_Pret_unitar, _
                                              linieOptiuni.Numar_zecimale_afisat_Pret_total)

            ' The option is written into the expression text as True or False. Rows with Sursa 'L'
            ' are expanded only when that option is on and the existing condition holds; other
            ' rows keep the existing condition alone.
            _DSRap.tmpCorpDeviz.ExpandatColumn.Expression = _
              "IIF(Sursa='L', " & linieOptiuni.Material_explicitat_Afisare & ", TRUE) AND " & _
              _DSRap.tmpCorpDeviz.ExpandatColumn.Expression.ToString
            '######################### Cauta in Link_tmpRel_tblVirtuala ######################################
            setExpression_tmpCorpDeviz(_DSRap, linieOptiuni.Detalii_Reteta_articole_Afisare, linieOptiuni.VadMatdinLista, False)
            ' Without deconts the data comes from Deviz and Recapitulatie, and a constant 0
            ' codDecont column is added so both layouts carry that column. With deconts the link
            ' tables already have codDecont.
            Dim DenumireTabela_rez As String = "Deviz"
            Dim DenumireTabelaRec As String = "Recapitulatie"
            Dim sqlColCodDecont As String = "0 AS codDecont, "
            If _coduriDecont <> "" Then
                DenumireTabela_rez = "Link_Decont_Deviz"
                DenumireTabelaRec = "RecapitulatieDecont"
                sqlColCodDecont = ""
            End If
            ' The Replace calls wrap the four Spor columns in ISNULL(...,0) so they read 0 instead
            ' of NULL. A match needs the column reference followed by a line break, exactly as in
            ' the generated list; otherwise the column is left as it was.
            Dim coloaneDeviz As String = utilDB.getColoaneTabelInsertSelect(DenumireTabela_rez, DenumireTabela_rez, "", cmd)
            coloaneDeviz = coloaneDeviz.Replace(DenumireTabela_rez & ".SporMat" & vbCrLf, _
                                              "ISNULL(" & DenumireTabela_rez & ".SporMat,0) as SporMat" & vbCrLf).Replace( _
                           DenumireTabela_rez & ".SporMan" & vbCrLf, _
                     "ISNULL(" & DenumireTabela_rez & ".SporMan,0) as SporMan" & vbCrLf).Replace( _
                    DenumireTabela_rez & ".SporUti" & vbCrLf, _
              "ISNULL(" & DenumireTabela_rez & ".SporUti,0) as SporUti" & vbCrLf) _
                     .Replace(DenumireTabela_rez & ".SporTra" & vbCrLf, _
           "ISNULL(" & DenumireTabela_rez & ".SporTra,0) as SporTra" & vbCrLf)
            ' Climbs Structura three levels: from the deviz structure to its parent object, then
            ' to that object's parent. The LEFT JOINs let a deviz missing a level keep its row
            ' with null positions, and the sort follows that tree order. The Decont join and the
            ' TVADecont column exist only when decont codes are given.
            Dim sqlCmdSelectCorpDeviz2 As String = "   SELECT " & sqlColCodDecont & coloaneDeviz & _
               ", StrOb.WBS As WBSObiect, StrOb.Denumire AS DenumireObiect, StrInv.Pozitie AS PozInv, StrOb.Pozitie AS PozOb, StrDev.Pozitie AS PozDev" & _
               IIf(_coduriDecont <> "", ", DC.TVA AS TVADecont", "").ToString & vbCrLf & _
               "   FROM  " & DenumireTabela_rez & vbCrLf & _
               "       LEFT JOIN Deviz AS D" & vbCrLf & _
               "            ON    " & DenumireTabela_rez & ".codDeviz=D.codDeviz" & vbCrLf & _
               IIf(_coduriDecont <> "", "       LEFT JOIN Decont AS DC" & vbCrLf & _
               "            ON    " & DenumireTabela_rez & ".codDecont=DC.codDecont" & vbCrLf, "").ToString & _
               "       LEFT JOIN Structura AS StrDev" & vbCrLf & _
               "            ON    D.codStructura=StrDev.codStructura" & vbCrLf & _
               "       LEFT JOIN Structura AS StrOb" & vbCrLf & _
               "            ON StrDev.codParinte=StrOb.codStructura" & vbCrLf & _
               "       LEFT JOIN Structura AS StrInv" & vbCrLf & _
               "            ON  StrOb.codParinte=StrInv.codStructura" & vbCrLf & _
               "   WHERE " & DenumireTabela_rez & ".codDeviz IN(" & codDeviz & ")" & _
                  IIf(_coduriDecont <> "", " AND " & DenumireTabela_rez & ".codDecont IN(" & _coduriDecont & ")", "").ToString & vbCrLf & _
               "   ORDER BY StrInv.Pozitie, StrOb.Pozitie, StrDev.Pozitie"
            da.SelectCommand.CommandText = sqlCmdSelectCorpDeviz2
            _DSRap.Deviz.Clear()
            da.Fill(_DSRap.Deviz)
            ' With deconts, the direct cost totals and the client-material values are rebuilt as
            ' sums of per-column fields named by prefixing the column name. For columns Cantitate
            ' and Decontat, CheltDirMaterial becomes CantitateCheltDirMaterial plus
            ' DecontatCheltDirMaterial.
            If _coduriDecont.Length > 0 Then
                For Each DevizRow As DevizRow In _DSRap.Deviz
                    DevizRow.ValoareMaterialBeneficiarDupaRecapSpor = 0
                    DevizRow.ValoareMaterialBeneficiarInainteRecapSpor = 0
                    DevizRow.CheltDirMaterial = 0
                    DevizRow.CheltDirManopera = 0
                    DevizRow.CheltDirUtilaj = 0
                    DevizRow.CheltDirTransport = 0
                    For Each tipCantitateString In getColoaneCantitati(cnn, tran, linieOptiuni, _codStructura)
                        DevizRow.CheltDirMaterial += Optim.getDecimalValue(DevizRow(tipCantitateString.ToString + "CheltDirMaterial"))
                        DevizRow.CheltDirManopera += Optim.getDecimalValue(DevizRow(tipCantitateString.ToString + "CheltDirManopera"))
                        DevizRow.CheltDirUtilaj += Optim.getDecimalValue(DevizRow(tipCantitateString.ToString + "CheltDirUtilaj"))
                        DevizRow.CheltDirTransport += Optim.getDecimalValue(DevizRow(tipCantitateString.ToString + "CheltDirTransport"))
                        ' TipMaterialBeneficiar 1 adds the value to
                        ' ValoareMaterialBeneficiarDupaRecapSpor; any other value adds it to
                        ' ValoareMaterialBeneficiarInainteRecapSpor.
                        If Optim.getLongValue(DevizRow.Item("TipMaterialBeneficiar")) = 1 Then
                            DevizRow.ValoareMaterialBeneficiarDupaRecapSpor += Optim.getDecimalValue(DevizRow(tipCantitateString.ToString + "ValoareMaterialBeneficiar"))
                        Else
                            DevizRow.ValoareMaterialBeneficiarInainteRecapSpor += Optim.getDecimalValue(DevizRow(tipCantitateString.ToString + "ValoareMaterialBeneficiar"))
                        End If

                    Next
                Next
            End If
            ' P91 is read from _codStructuraProiect, not _codStructura. It is copied into every
            ' Deviz row and passed on to FillIndiciRecapitulatie.
            Dim calculCuProfit As Boolean = Optim.getBoolValue(utilDB.executeScalar("SELECT P91 FROM Structura WHERE codStructura=" & _codStructuraProiect, cmd))
            For Each devizRow1 As System.Data.DataRow In _DSRap.Deviz.Rows
                devizRow1.Item("P91") = calculCuProfit
            Next
            ' Runs before the rollback, through the same adapter and transaction, so it reads the
            ' recalculated data.
            FillRecapitulatie(linieOptiuni, da, codDeviz, _coduriDecont, sqlColCodDecont, DenumireTabelaRec, DenumireTabela_rez)
            ' Fills one ParametriDecont row per linked decont/deviz pair, holding the offer rate
            ' and the decont rate with their dates.
            If _coduriDecont.Length > 0 Then
                sqlCmdSelectCorpDeviz2 = "   SELECT LDD.codDecont" & vbCrLf & _
                        "        , LDD.codDeviz" & vbCrLf & _
                        "        , Dec.TipDecont" & vbCrLf & _
                        "        , LDD.cursEuro AS CursOferta" & vbCrLf & _
                        "        , LDD.DataCurs AS DataCursOferta" & vbCrLf & _
                        "        , SDec.cursEuro AS CursDecont" & vbCrLf & _
                        "        , SDec.DataCurs As DataCursDecont" & vbCrLf & _
                        "        , SDec.Data" & vbCrLf & _
                        "   FROM Link_Decont_Deviz LDD INNER JOIN Decont    Dec    ON LDD.codDecont=Dec.codDecont " & vbCrLf & _
                        "                              INNER JOIN Structura SDec ON SDec.codStructura=Dec.codStructura " & vbCrLf & _
                        "                              INNER JOIN Structura SDev ON SDev.codStructura=SDec.codParinte " & vbCrLf & _
                        "   WHERE LDD.codDeviz IN(" & codDeviz & ")" & IIf(_coduriDecont <> "", " AND LDD.codDecont IN(" & _coduriDecont & ")", "").ToString

                da.SelectCommand.CommandText = sqlCmdSelectCorpDeviz2
                _DSRap.ParametriDecont.Clear()
                da.Fill(_DSRap.ParametriDecont)
                For Each paramDecontRow As ParametriDecontRow In _DSRap.ParametriDecont
                    ' Only TipDecont 1 gets factor values computed here; rows of other types get
                    ' none.
                    Select Case paramDecontRow.tipDecont
                        Case 1 'Decont furniozr - decont total. SF
                            Dim k As New RezultatActualizareK
                            Dim tipCategRecapHotarireK As utilCalculDecontDeviz.tipRecapitulatie
                            ' The option text is matched without regard to case; any other text
                            ' leaves tipCategRecapHotarireK at its default enum value.
                            Select Case linieOptiuni.Factor_K_foloseste_in_formula_de_calcul_Tip
                                Case "Cheltuieli directe"
                                    tipCategRecapHotarireK = utilCalculDecontDeviz.tipRecapitulatie.Directe
                                Case "Total inclusiv cheltuieli directe"
                                    tipCategRecapHotarireK = utilCalculDecontDeviz.tipRecapitulatie.Directe_plus_indirecte
                                Case "Total inclusiv profit"
                                    tipCategRecapHotarireK = utilCalculDecontDeviz.tipRecapitulatie.Directe_plus_indirecte_plus_profit
                            End Select
                            k = RezultatActualizareK.claculFactoriK(paramDecontRow.codDecont, paramDecontRow.codDeviz, tipCategRecapHotarireK, 0, cnn, tran, linieOptiuni.MonedaRaport, linieOptiuni.CursEuro, True)
                            ' Field names differ between the two sides: mo goes to mzero, T0 to
                            ' tzero, Total0 to T0, VoE to VUtElectrice and VoT to VUtTermice.
                            paramDecontRow.a1 = k.a1
                            paramDecontRow.k1 = k.k1
                            paramDecontRow.a2 = k.a2
                            paramDecontRow.k2 = k.k2
                            paramDecontRow.a3 = k.a3
                            paramDecontRow.k3 = k.k3
                            paramDecontRow.a4 = k.a4
                            paramDecontRow.k4 = k.k4
                            paramDecontRow.C = k.C
                            paramDecontRow.C0 = k.C0
                            paramDecontRow.E = k.E
                            paramDecontRow.E0 = k.E0
                            paramDecontRow.S = k.S
                            paramDecontRow.S0 = k.S0
                            paramDecontRow.M0 = k.M0
                            paramDecontRow.Msp = k.Msp
                            paramDecontRow.mzero = k.mo
                            paramDecontRow.U0 = k.U0
                            paramDecontRow.tzero = k.T0
                            paramDecontRow.T0 = k.Total0
                            paramDecontRow.VUtElectrice = k.VoE
                            paramDecontRow.VUtTermice = k.VoT
                            paramDecontRow.U1 = k.U1
                            paramDecontRow.U2 = k.U2
                    End Select
                Next
            End If
            '###########  Atribuim ValoareMaterialBeneficiari ##########################################

            If _coduriDecont.Length > 0 Then
                ' Sets ValoareMaterialBeneficiar to the sum over the quantity columns, such as
                ' CantitateValoareMaterialBeneficiar plus DecontatValoareMaterialBeneficiar,
                ' replacing the value read from the query.
                Dim dlistTipCant2 As List(Of utilCalculDecontDeviz.tipCantitateCalculDecont) = getColoaneCantitati(cnn, tran, linieOptiuni, _codStructura)
                For Each RecapitulatieRow As DevizRow In _DSRap.Deviz
                    RecapitulatieRow("ValoareMaterialBeneficiar") = 0
                    For Each tipCantitateString In dlistTipCant2
                        RecapitulatieRow("ValoareMaterialBeneficiar") = _
                            Optim.getDecimalValue(RecapitulatieRow("ValoareMaterialBeneficiar")) + _
                            Optim.getDecimalValue(RecapitulatieRow.Item(tipCantitateString.ToString + "ValoareMaterialBeneficiar"))
                    Next
                Next
            End If
            ' Receives the same currency rate, profit flag and rounding option used above.
            FillIndiciRecapitulatie(linieOptiuni, da, tip, codDeviz, _coduriDecont, cursMoneda, calculCuProfit, _CalculRotunjit)
            ' Counts Deviz rows. On the decont path there is one row per decont/deviz link, so
            ' this can exceed the number of deviz codes.
            linieOptiuni.NumarDevizeAfisateInC5 = _DSRap.Deviz.Count
            ' "Distribuita" applies each category markup inside the direct total, so material 1000
            ' with SporMat 5 counts as 1050. Otherwise the raw costs are summed and the
            ' recapitulation values are forced to 0.
            If linieOptiuni.Recapitulatie_Tip = "Distribuita" Then
                _DSRap.Deviz.ValoareDirectaTotalaColumn.Expression = _
                    "ISNULL(CheltDirMaterial,0)*(1+ISNULL(SporMat,0)/100)" & _
                    "+ISNULL(CheltDirManopera ,0)*(1+ISNULL(SporMan,0)/100)" & _
                    "+ISNULL(CheltDirUtilaj  ,0)*(1+ISNULL(SporUti,0)/100)" & _
                    "+ISNULL(CheltDirTransport,0)*(1+ISNULL(SporTra,0)/100)"
            Else
                _DSRap.Deviz.ValoareDirectaTotalaColumn.Expression = _
          "ISNULL(CheltDirMaterial,0)+ISNULL(CheltDirManopera,0)+ISNULL(CheltDirUtilaj,0)+ISNULL(CheltDirTransport,0)"
                _DSRap.tmpJoinLinkRecapitulatiiIndici.ValoareRecapColumn.Expression = "0"
            End If
            valCorpDeviz = Optim.getDecimalValue(_DSRap.Deviz.Compute("SUM(ValoareDirectaTotala)", "")) + _
                Optim.getDecimalValue(_DSRap.tmpJoinLinkRecapitulatiiIndici.Compute("SUM(ValoareRecap)", ""))

        Finally
            ' Rollback runs whether the Try succeeded or failed, discarding every server-side
            ' change made above. Its own errors are ignored so the connection still gets closed,
            ' and any exception from the Try still propagates after this block.
            Try
                tran.Rollback()
            Catch ex As Exception

            End Try
            cnn.Close()
        End Try
        ' These run after the connection is closed and receive cmd, whose transaction has already
        ' been rolled back.
        Fill_AntetRaport(cmd, linieOptiuni)
        Fill_ElementeAntet(cmd, linieOptiuni)

        If _coduriDecont.Length > 0 Then
            ' Takes the highest VAT among the decont structures, or 24 when the query yields
            ' nothing, overwriting the rate set earlier.
            linieOptiuni.TVA = Optim.getDecimalValue( _
                               utilDB.executeScalar( _
                               "SELECT MAX(TVA) FROM Structura WHERE codStructura IN " & _
                               "(SELECT codStructura FROM Decont WHERE codDecont IN (" & _coduriDecont & "))", cnn), 24)

            ' CursEuro and DataCurs are now taken from the Decont table, replacing the Structura
            ' rate read before. The defaults are 1 and today's date.
            linieOptiuni.CursEuro = Optim.getDecimalValue( _
                                utilDB.executeScalar( _
                                "SELECT CursEuro FROM Decont WHERE codDecont IN(" & _coduriDecont & ")", cnn), 1)
            linieOptiuni.DataCurs = Optim.getDateValue( _
                                utilDB.executeScalar( _
                                "SELECT DataCurs FROM Decont WHERE codDecont IN(" & _coduriDecont & ")", cnn), Today)
            ' Builds a format with one 0 per decimal place. With 4 places the pattern is
            ' "#,###.0000", so 4.9735 shows as 4.9735 and 0.2041 as .2041, because # prints no
            ' leading zero.
            Dim formatColoanaCursEuro As String = ""
            For i As Long = 1 To linieOptiuni.Numar_zecimale_afisat_Curs_euro
                formatColoanaCursEuro &= "0"
            Next
            linieOptiuni.CursEuroString = Format(linieOptiuni.CursEuro, "#,###." & formatColoanaCursEuro)
            ' "d" is the short date pattern of the current culture.
            linieOptiuni.DataCursString = Format(linieOptiuni.DataCurs, "d")
            Dim dlistTipCant2 As List(Of utilCalculDecontDeviz.tipCantitateCalculDecont) = _
                        getColoaneCantitati(linieOptiuni, _codStructura)
            ' TVADecont exists only in the decont variant of the Deviz query, so this copy happens
            ' only on that path.
            For Each RecapitulatieRow As DevizRow In _DSRap.Deviz
                RecapitulatieRow.TVA = Optim.getDecimalValue(RecapitulatieRow.Item("TVADecont"))
            Next
        Else
            ' VAT defaults to 24 when the Structura row has no value.
            linieOptiuni.TVA = Optim.getDecimalValue(utilDB.executeScalar("SELECT TVA FROM Structura WHERE codStructura=" & _codStructura, cnn), 24)
        End If
        ' The small-material unit price is computed only for unrounded calculation on the plain
        ' deviz path.
        If Not _CalculRotunjit Then
            If _coduriDecont.Length <= 0 Then
                calculPretUnitarMaterialMarunt(linieOptiuni)
            End If
        End If
        ' Applied only on the decont path, to the rows already merged into tmpCorpDeviz.
        If _coduriDecont.Length > 0 Then
            ascundereStadiiFiziceFaraArticoleDecontate(_DSRap.tmpCorpDeviz)
        End If
        ' Marks every row in _DSRap as Unchanged after all the column writes above.
        _DSRap.AcceptChanges()

    End Sub




End Class
