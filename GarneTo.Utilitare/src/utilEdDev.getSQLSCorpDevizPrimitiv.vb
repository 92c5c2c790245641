' Builds one SQL Server query, as a string, that flattens an estimate or progress-statement tree
' into rows: top-level groups, nested groups, calculation-string lines and resources, each tagged
' with its path through the tree. Every branch ends with one of three shared column tails,
' varStrGR, varStrSC or varStrR, while the per-level columns before that tail are assembled by the
' level loop. Each SELECT is written with marker texts where deeper levels belong. After each pass
' appends its group SELECTs, String.Replace inserts filler columns before every marker, and the
' markers are deleted at the end. Appending, then padding, then appending the resource SELECT
' keeps all UNION ALL branches aligned column for column.
Imports GarneTo.PMClase
Imports GarneTo.DataSourceComponents
Imports GarneTo.FormatareControale
Imports SpreadsheetGear

Partial Public Class utilEdDev

#Region "Deviz Simplu"
    ''' <summary>
    ''' Returns one UNION ALL query for the estimates in coduriDeviz, or for the progress statements
    ''' in coduriDecont when that is non-empty. It lists the top-level groups, the groups nested up
    ''' to MaxNivel-1 levels below them, a calculation-string row for each group that has one, and
    ''' the resources under groups down to level MaxNivel. Every row carries CR_, Poz_, Cnt_,
    ''' Idx1-4_, Spor1-4_ and Xpn_ columns for levels 0..MaxNivel, with filler where the row does
    ''' not reach that level. NULLValue chooses the filler for empty amounts. prefixDenCol names a
    ''' column of the link rows whose inverse scales material totals in progress mode, and it also
    ''' prefixes the ProcentMaterialMarunt column. Both code lists go verbatim inside IN( ), so they
    ''' must be non-empty lists in SQL syntax; an empty coduriDeviz yields IN() and the statement
    ''' does not parse.
    ''' </summary>
    Private Shared Function getSQLSCorpDevizPrimitiv(ByVal MaxNivel As Long, _
                                                     ByVal coduriDeviz As String, _
                                                     ByVal coduriDecont As String, _
                                                     ByVal NULLValue As String, _
                                                     ByVal prefixDenCol As String) As String

#Region "COMENTARIU"
        '--lista, gr. resurse, resursa pe materiale si manopera
#End Region

        'SELECT
        Dim Nv0_Simbol_Text As String
        ' PstPoz_Text through Xpn_Text, together with Nv0_Simbol_Text above, hold six distinct
        ' marker strings. Each must occur exactly once in every SELECT, because each
        ' String.Replace below acts on all occurrences in the whole accumulated query at once. A
        ' second copy inside one branch would receive a second set of filler columns and break the
        ' UNION ALL alignment.
        Dim PstPoz_Text As String
        ' Cnt_Text collects the quantity fillers and, in progress mode, the six amount fillers of
        ' each level too. The block behind it therefore grows by seven columns per level in that
        ' mode (Cnt_, Ofe_, RzAnt_, Rz_, RtAnt_, Rt_, Ad_) and by one column per level otherwise.
        Dim Cnt_Text As String
        ' Idx_Text collects four index columns per level, Idx1_ to Idx4_. With MaxNivel 2, for
        ' example, every branch ends up with twelve Idx columns, four each for levels 0, 1 and 2.
        Dim Idx_Text As String
        ' Spr_Text collects the four increase columns per level, Spor1_ to Spor4_, in the same
        ' shape and count as the index block.
        Dim Spr_Text As String
        ' Xpn_Text collects one expansion-flag column per level. It is the last marker in each
        ' SELECT, so the per-level flags end just before the shared column tail.
        Dim Xpn_Text As String

        ' Used only inside varStrGR, as part of the material total column names handed to
        ' getDenColGR. In estimate mode the IIf calls leave it out of those names, so the later
        ' Replace has nothing to change there.
        Dim CntDec_Text As String

        ' Numeric filler spliced into the SQL text. It is chosen once by the Select Case below and
        ' reused by every CASE that turns a zero or missing amount into an empty value, and by the
        ' fixed amount columns of the calculation-string and resource tails.
        Dim NULLNum As String
        ' Text filler spliced into the SQL for the currency, footnote and remark columns of rows
        ' that have no such value, mainly the calculation-string rows and resources whose price
        ' conditions fail.
        Dim NULLVal As String

        ' Accumulates the whole statement. Each branch is added as text, and the padding Replace
        ' calls rewrite all branches appended so far in one operation.
        Dim SQLSCorpDevizPrimitiv As String

        ' Only the exact text 'NULL' selects NULL fillers. Any other value makes empty numbers 0
        ' and empty texts ''.
        Select Case NULLValue
            ' Select Case compares the whole string, so a value with surrounding spaces, such as '
            ' NULL', does not match and falls to Case Else.
            Case "NULL"
                ' NULLNum goes both into numeric filler columns and into the THEN branch of the
                ' many ISNULL(x,0)=0 tests. With this choice a stored zero amount comes back as
                ' NULL rather than 0.
                NULLNum = "NULL"
                ' NULLVal fills text columns such as Moneda1 to Moneda7, Moneda, NotaSubsol and
                ' ObservatiiInterne of rows that carry no such value.
                NULLVal = "NULL"
            ' Every other NULLValue lands here, including Nothing, which VB compares as an empty
            ' string and so does not equal the literal.
            Case Else
                ' With 0 as filler, CASE WHEN x=0 THEN 0 ELSE x END leaves a stored zero
                ' unchanged, while the ISNULL(x,0)=0 tests still turn NULL into 0. In the plain
                ' x=0 tests a NULL x stays NULL in both modes, because x=0 is unknown and the ELSE
                ' branch returns x.
                NULLNum = "0"
                ' The two quote characters form an SQL string literal, so text columns of such
                ' rows come back as empty strings instead of NULL.
                NULLVal = "''"
        End Select

        ' Starts empty. The top-level SELECT below is assigned rather than appended, so that
        ' branch always opens the query and fixes the column names of the result.
        SQLSCorpDevizPrimitiv = ""

        ' Markers left in each SELECT where deeper-level columns still have to go, one per block:
        ' codes, positions, quantities, indexes, increases and expansion flags. UNION ALL matches
        ' columns by position, so every branch must end with the same CR_0..CR_MaxNivel,
        ' Poz_0..Poz_MaxNivel and so on, in the same order. The loop fills the gaps through these
        ' markers and the end of the method deletes them, so this text must not occur anywhere
        ' else in the query. Example with MaxNivel 2: a top-level group row has CR_0 real and CR_1
        ' = CR_2 = 0, while a level-1 resource row has CR_0 and CR_1 real and CR_2 = 0.
        Nv0_Simbol_Text = "<replace_codResursa_string>"
        PstPoz_Text = "<replace_pozitie_string>"
        ' The angle-bracket texts are not valid SQL, so any marker left in place makes the
        ' statement fail to parse. That is why every one of them is deleted after the loop.
        Cnt_Text = "<replace_cantitate_string>"
        ' Idx_Text and Spr_Text are padded in the same K loop, but they remain separate blocks in
        ' every SELECT: first all Idx columns, then all Spor columns.
        Idx_Text = "<replace_index_string>"
        ' The Spor block sits between the index block and the expansion flags in every SELECT.
        Spr_Text = "<replace_spor_string>"
        ' Xpn_Text is directly followed by varStrGR, varStrSC or varStrR, so the per-level flags
        ' are the last level columns before the shared tail.
        Xpn_Text = "<replace_expandat_string>"

        ' Marker placed in the material total column names, and only in progress mode. Each SELECT
        ' that uses varStrGR replaces it with an inverse factor taken from the level that SELECT
        ' reads, L_D_GR or LastLev.
        CntDec_Text = "<replace_CntDec_string>"

        ' Read as GR in every group and calculation-string SELECT. It is joined to the deepest
        ' link level on PozitieInDeviz, codGrupResursa and codDeviz, and supplies Nivel, sirCalcul
        ' and the group amounts.
        Dim sGrupResursa As String = "GrupResursa"
        ' Read as L_D_GR, the starting table of every SELECT. Its codDeviz, and codDecont in
        ' progress mode, drive the WHERE filters, and it supplies all the level-0 columns.
        Dim sLink_Deviz_GrupResursa As String = "Link_Deviz_GrupResursa"
        ' Read once per nesting level, as GR_P1, GR_P2 and so on, each joined to the level above
        ' through codParinte.
        Dim sGrupResursaParinti As String = "GrupResursaParinti"
        ' Read as L_GR_R only in the resource SELECTs. It is joined to the deepest group level on
        ' PozitieInDeviz, codGrupResursa and codDeviz, and supplies the resource's own level
        ' columns.
        Dim sLink_GrupResursa_Resursa As String = "Link_GrupResursa_Resursa"
        ' Read as R. Its Tip drives nearly every CASE in varStrR, and it supplies the prices,
        ' weights, currencies and transport data of each resource row.
        Dim sResursa As String = "Resursa"
        ' Read as D and inner-joined in every SELECT, but none of its columns is selected. It
        ' therefore only shapes the row set: rows with no matching D row are dropped, and a row
        ' matching several D rows appears once per match.
        Dim sDeviz As String = "Deviz"

        ' Any non-empty coduriDecont switches to progress-statement mode. Length is read directly,
        ' so coduriDecont must be an empty string rather than Nothing when there are no
        ' statements.
        Dim esteDecont As Boolean = coduriDecont.Length > 0

        ' The progress tables are read under the same aliases, so the generated text differs only
        ' by the table names, the extra codDecont join and filter conditions, and the
        ' progress-only columns. The D alias becomes the link table Link_Decont_Deviz.
        If esteDecont Then
            ' Each progress table carries codDecont, which the IIf(esteDecont, ...) fragments add
            ' to every join condition and to the WHERE filter.
            sGrupResursa = "GrupResursaDecont"
            ' Replaces the top link table. L_D_GR then also supplies codDecont for the first
            ' column of every SELECT.
            sLink_Deviz_GrupResursa = "Link_Decont_GrupResursaDecont"
            ' Parent-chain table for progress data. It is joined per level exactly like its
            ' estimate counterpart, with an extra codDecont match.
            sGrupResursaParinti = "GrupResursaParintiDecont"
            ' Resource link table for progress data. In this mode it also supplies the Ofe_ to Ad_
            ' amounts of the resource's own level and the OfeDB to Rest columns.
            sLink_GrupResursa_Resursa = "Link_GrupResursaDecont_ResursaDecont"
            ' Resource table for progress data. It is matched on codDecont as well, so resource
            ' attributes are read from the rows that belong to the same statement.
            sResursa = "ResursaDecont"
            ' In progress mode D is matched on both codDeviz and codDecont. Each pair must
            ' therefore appear once in this table for each tree row to appear once.
            sDeviz = "Link_Decont_Deviz"
        End If

        ' Column tail shared by all group rows. Zero amounts become NULLNum. Pret1 and
        ' Pret1_Reteta add a small-materials share to the unit material price. The share is the
        ' material total named with the TotalOfertat prefix, or the one with the TotalAdaugat
        ' prefix when the first is NULL or 0, times ProcentMaterialMarunt / 100. For example,
        ' total 200 and percent 5 give 200*5*1/100 = 10 extra. Pret1_Explicitat is the bare column
        ' without that share. In progress mode those totals are read as PretTotalMateriale plus
        ' the CntDec_Text marker; otherwise they are read as PretUnitarMateriale. Both branches of
        ' every Moneda1..Moneda7 CASE give 'lei'. Pret is NULL for Tip 'SF' groups. Otherwise it
        ' is unit materials with the same percent plus labour, equipment and transport, for
        ' example 100*(1+5/100)+50+20+10 = 185.
        Dim varStrGR As String = "       , GR.Simbol" & vbCrLf & _
                               "       , GR.Tip AS Sursa" & vbCrLf & _
                               "       , GR.codSursa" & vbCrLf & _
                               "       , 0 AS Tip" & vbCrLf & _
                               "       , ' ' AS TipUtilaj" & vbCrLf & _
                               "       , L_D_GR.PastreazaPozitia" & vbCrLf & _
                               "       , GR.Denumire" & vbCrLf & _
                               "       , GR.DenumireAlternativa" & vbCrLf & _
                               "       , GR.UM" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "GreutateMateriale                    ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "GreutateMateriale                   ") & "  END AS Greutate " & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "GreutateMateriale_Reteta             ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "GreutateMateriale_Reteta            ") & "  END AS Greutate_Reteta " & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "GreutateMateriale_Explicitat         ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "GreutateMateriale_Explicitat        ") & "  END AS Greutate_Explicitat " & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "GreutateSantier                      ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "GreutateSantier                     ") & "  END AS GreutateSantier " & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "GreutateSantier_Reteta               ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "GreutateSantier_Reteta              ") & "  END AS GreutateSantier_Reteta " & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "GreutateSantier_Explicitat           ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "GreutateSantier_Explicitat          ") & "  END AS GreutateSantier_Explicitat " & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "OreManopera                          ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "OreManopera                         ") & "  END AS OreManopera" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "OreManopera_Reteta                   ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "OreManopera_Reteta                  ") & "  END AS OreManopera_Reteta" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "OreManopera_Explicitat               ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "OreManopera_Explicitat              ") & "  END AS OreManopera_Explicitat" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "OreUtilaj                            ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "OreUtilaj                           ") & "  END AS OreUtilaj" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "OreUtilaj_Reteta                     ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "OreUtilaj_Reteta                    ") & "  END AS OreUtilaj_Reteta" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "OreUtilaj_Explicitat                 ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "OreUtilaj_Explicitat                ") & "  END AS OreUtilaj_Explicitat" & vbCrLf & _
                               "       , GR.DistantaParcursa AS Distanta" & vbCrLf & _
                               "       , GR.ToneTransportate " & vbCrLf & _
                               "       , GR.ProcentMaterialMarunt " & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarMateriale                  ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarMateriale                  ") & " END " & vbCrLf & _
                               "               + (CASE WHEN ISNULL(" & getDenColGR(coduriDecont, _
                                                                                   utilCalculDecontDeviz.tipCantitateCalculDecont.TotalOfertat.ToString, _
                                                                                   "Pret" & _
                                                                                   IIf(coduriDecont.Length = 0, "Unitar", "Total").ToString & _
                                                                                   "Materiale" & _
                                                                                   IIf(coduriDecont.Length = 0, "", CntDec_Text).ToString & _
                                                                                   "") & _
                               " ,0)<>0 THEN " & getDenColGR(coduriDecont, _
                                                             utilCalculDecontDeviz.tipCantitateCalculDecont.TotalOfertat.ToString, _
                                                             "Pret" & _
                                                             IIf(coduriDecont.Length = 0, "Unitar", "Total").ToString & _
                                                             "Materiale" & _
                                                             IIf(coduriDecont.Length = 0, "", CntDec_Text).ToString & _
                                                             "") & _
                               "        ELSE  ISNULL(" & getDenColGR(coduriDecont, _
                                                                     utilCalculDecontDeviz.tipCantitateCalculDecont.TotalAdaugat.ToString, _
                                                                     "Pret" & _
                                                                     IIf(coduriDecont.Length = 0, "Unitar", "Total").ToString & _
                                                                     "Materiale" & _
                                                                     IIf(coduriDecont.Length = 0, "", CntDec_Text).ToString & _
                                                                     "") & _
                               " ,0)    END *" & prefixDenCol & "ProcentMaterialMarunt*1/100) AS Pret1" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarMateriale_Reteta           ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarMateriale_Reteta           ") & " END " & vbCrLf & _
                               "               + (CASE WHEN ISNULL(" & getDenColGR(coduriDecont, _
                                                                                   utilCalculDecontDeviz.tipCantitateCalculDecont.TotalOfertat.ToString, _
                                                                                   "Pret" & _
                                                                                   IIf(coduriDecont.Length = 0, "Unitar", "Total").ToString & _
                                                                                   "Materiale" & _
                                                                                   IIf(coduriDecont.Length = 0, "", CntDec_Text).ToString & _
                                                                                   "") & _
                               " ,0)<>0 THEN " & getDenColGR(coduriDecont, _
                                                             utilCalculDecontDeviz.tipCantitateCalculDecont.TotalOfertat.ToString, _
                                                             "Pret" & _
                                                             IIf(coduriDecont.Length = 0, "Unitar", "Total").ToString & _
                                                             "Materiale" & _
                                                             IIf(coduriDecont.Length = 0, "", CntDec_Text).ToString & _
                                                             "") & _
                               "        ELSE  ISNULL(" & getDenColGR(coduriDecont, _
                                                                     utilCalculDecontDeviz.tipCantitateCalculDecont.TotalAdaugat.ToString, _
                                                                     "Pret" & _
                                                                     IIf(coduriDecont.Length = 0, "Unitar", "Total").ToString & _
                                                                     "Materiale" & _
                                                                     IIf(coduriDecont.Length = 0, "", CntDec_Text).ToString & _
                                                                     "") & _
                               " ,0)    END *" & prefixDenCol & "ProcentMaterialMarunt*1/100) AS Pret1_Reteta" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarMateriale_Explicitat       ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarMateriale_Explicitat       ") & " END AS Pret1_Explicitat" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarMateriale                  ") & "=0 THEN 'lei' " & " ELSE 'lei' " & "                                                                     END AS Moneda1" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarManopera                   ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarManopera                   ") & " END AS Pret2" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarManopera_Reteta            ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarManopera_Reteta            ") & " END AS Pret2_Reteta" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarManopera_Explicitat        ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarManopera_Explicitat        ") & " END AS Pret2_Explicitat" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarManopera                   ") & "=0 THEN 'lei' " & " ELSE 'lei' " & "                                                                     END AS Moneda2" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarUtilaj                     ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarUtilaj                     ") & " END AS Pret3" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarUtilaj_Reteta              ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarUtilaj_Reteta              ") & " END AS Pret3_Reteta" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarUtilaj_Explicitat          ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarUtilaj_Explicitat          ") & " END AS Pret3_Explicitat" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarUtilaj                     ") & "=0 THEN 'lei' " & " ELSE 'lei' " & "                                                                     END AS Moneda3" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransport                  ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransport                  ") & " END AS Pret4" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransport_Reteta           ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransport_Reteta           ") & " END AS Pret4_Reteta" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransport_Explicitat       ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransport_Explicitat       ") & " END AS Pret4_Explicitat" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransport                  ") & "=0 THEN 'lei' " & " ELSE 'lei' " & "                                                                     END AS Moneda4" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransportResursa           ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransportResursa           ") & " END AS Pret5" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransportResursa_Reteta    ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransportResursa_Reteta    ") & " END AS Pret5_Reteta" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransportResursa_Explicitat") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransportResursa_Explicitat") & " END AS Pret5_Explicitat" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransportResursa           ") & "=0 THEN 'lei' " & " ELSE 'lei' " & "                                                                     END AS Moneda5" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransportFraht             ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransportFraht             ") & " END AS Pret6" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransportFraht_Reteta      ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransportFraht_Reteta      ") & " END AS Pret6_Reteta" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransportFraht_Explicitat  ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransportFraht_Explicitat  ") & " END AS Pret6_Explicitat" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransportFraht             ") & "=0 THEN 'lei' " & " ELSE 'lei' " & "                                                                     END AS Moneda6" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransportSantier           ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransportSantier           ") & " END AS Pret7" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransportSantier_Reteta    ") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransportSantier_Reteta    ") & " END AS Pret7_Reteta" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransportSantier_Explicitat") & "=0 THEN " & NULLNum & " ELSE " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransportSantier_Explicitat") & " END AS Pret7_Explicitat" & vbCrLf & _
                               "       , CASE WHEN " & getDenColGR(coduriDecont, prefixDenCol, "PretUnitarTransportSantier           ") & "=0 THEN 'lei' " & " ELSE 'lei' " & "                                                                     END AS Moneda7" & vbCrLf & _
                               "       , GR.PretUnitarTransportSantierGrupResursa" & vbCrLf & _
                               "       , GR.IndexSantier AS IdxDB7" & vbCrLf & _
                               "       , CASE WHEN GR.Tip = 'SF' THEN NULL ELSE GR.PretUnitarMateriale*(1+ProcentMaterialMarunt/100)+GR.PretUnitarManopera+GR.PretUnitarUtilaj+GR.PretUnitarTransport END AS Pret " & vbCrLf & _
                               "       , GR.NumarPuncte" & vbCrLf & _
                               "       , GR.ValoarePunct" & vbCrLf & _
                               "       , NULL AS codGrupaMateriale" & vbCrLf & _
                               "       , NULL AS DenumireTransport" & vbCrLf & _
                               "       , NULL AS DenumireGrupaMateriale" & vbCrLf & _
                               "       , NULL AS SimbolGrupaMateriale" & vbCrLf & _
                               "       , NULL AS DenumireTransportArticulat" & vbCrLf & _
                               "       , NULL AS DenumireGrupaArticulat" & vbCrLf & _
                               "       , 0 AS codPretSursa " & vbCrLf & _
                               "       , 'lei' AS Moneda" & vbCrLf & _
                               "       , GR.NotaSubsol" & vbCrLf & _
                               "       , GR.ObservatiiInterne" & vbCrLf & _
                               IIf(esteDecont, "       , L_D_GR.ProvenientaArticol" & vbCrLf, "").ToString

        ' Column tail for calculation-string rows (Sursa 'SCC', Tip 8). The group's sirCalcul
        ' serves as both names, and every amount is NULLNum or NULLVal. This list must stay
        ' column-for-column aligned with varStrGR and varStrR, including the progress-only
        ' ProvenientaArticol, which in all three tails comes from the top link L_D_GR.
        Dim varStrSC As String = "       , '' AS Simbol" & vbCrLf & _
                 "       , 'SCC' AS Sursa" & vbCrLf & _
                 "       , 0 AS codSursa" & vbCrLf & _
                 "       , " & CStr(8L) & " AS Tip" & vbCrLf & _
                 "       , ' ' AS TipUtilaj" & vbCrLf & _
                 "       , CAST(0 AS BIT) AS PastreazaPozitia" & vbCrLf & _
                 "       , GR.sirCalcul as Denumire" & vbCrLf & _
                 "       , GR.sirCalcul AS DenumireAlternativa" & vbCrLf & _
                 "       , '' as UM" & vbCrLf & _
                 "       , " & NULLNum & " AS Greutate " & vbCrLf & _
                 "       , " & NULLNum & " AS Greutate_Reteta " & vbCrLf & _
                 "       , " & NULLNum & " AS Greutate_Explicitat " & vbCrLf & _
                 "       , " & NULLNum & " AS GreutateSantier " & vbCrLf & _
                 "       , " & NULLNum & " AS GreutateSantier_Reteta " & vbCrLf & _
                 "       , " & NULLNum & " AS GreutateSantier_Explicitat " & vbCrLf & _
                 "       , " & NULLNum & " AS OreManopera" & vbCrLf & _
                 "       , " & NULLNum & " AS OreManopera_Reteta" & vbCrLf & _
                 "       , " & NULLNum & " AS OreManopera_Explicitat" & vbCrLf & _
                 "       , " & NULLNum & " AS OreUtilaj" & vbCrLf & _
                 "       , " & NULLNum & " AS OreUtilaj_Reteta" & vbCrLf & _
                 "       , " & NULLNum & " AS OreUtilaj_Explicitat" & vbCrLf & _
                 "       , " & NULLNum & " AS Distanta" & vbCrLf & _
                 "       , " & NULLNum & " AS ToneTransportate " & vbCrLf & _
                 "       , " & NULLNum & " AS ProcentMaterialMarunt " & vbCrLf & _
                 "       , " & NULLNum & " AS Pret1" & vbCrLf & _
                 "       , " & NULLNum & " AS Pret1_Reteta" & vbCrLf & _
                 "       , " & NULLNum & " AS Pret1_Explicitat" & vbCrLf & _
                 "       , " & NULLVal & " AS Moneda1" & vbCrLf & _
                 "       , " & NULLNum & " AS Pret2" & vbCrLf & _
                 "       , " & NULLNum & " AS Pret2_Reteta" & vbCrLf & _
                 "       , " & NULLNum & " AS Pret2_Explicitat" & vbCrLf & _
                 "       , " & NULLVal & " AS Moneda2" & vbCrLf & _
                 "       , " & NULLNum & " AS Pret3" & vbCrLf & _
                 "       , " & NULLNum & " AS Pret3_Reteta" & vbCrLf & _
                 "       , " & NULLNum & " AS Pret3_Explicitat" & vbCrLf & _
                 "       , " & NULLVal & " AS Moneda3" & vbCrLf & _
                 "       , " & NULLNum & " AS Pret4" & vbCrLf & _
                 "       , " & NULLNum & " AS Pret4_Reteta" & vbCrLf & _
                 "       , " & NULLNum & " AS Pret4_Explicitat" & vbCrLf & _
                 "       , " & NULLVal & " AS Moneda4" & vbCrLf & _
                 "       , " & NULLNum & " AS Pret5" & vbCrLf & _
                 "       , " & NULLNum & " AS Pret5_Reteta" & vbCrLf & _
                 "       , " & NULLNum & " AS Pret5_Explicitat" & vbCrLf & _
                 "       , " & NULLVal & " AS Moneda5" & vbCrLf & _
                 "       , " & NULLNum & " AS Pret6" & vbCrLf & _
                 "       , " & NULLNum & " AS Pret6_Reteta" & vbCrLf & _
                 "       , " & NULLNum & " AS Pret6_Explicitat" & vbCrLf & _
                 "       , " & NULLVal & " AS Moneda6" & vbCrLf & _
                 "       , " & NULLNum & " AS Pret7" & vbCrLf & _
                 "       , " & NULLNum & " AS Pret7_Reteta" & vbCrLf & _
                 "       , " & NULLNum & " AS Pret7_Explicitat" & vbCrLf & _
                 "       , " & NULLVal & " AS Moneda7" & vbCrLf & _
                 "       , " & NULLNum & " AS PretUnitarTransportSantierGrupResursa" & vbCrLf & _
                 "       , " & NULLNum & " AS IdxDB7" & vbCrLf & _
                 "       , " & NULLNum & " AS Pret " & vbCrLf & _
                 "       , NULL AS NumarPuncte" & vbCrLf & _
                 "       , NULL AS ValoarePunct" & vbCrLf & _
                 "       , NULL AS codGrupaMateriale" & vbCrLf & _
                 "       , NULL AS DenumireTransport" & vbCrLf & _
                 "       , NULL AS DenumireGrupaMateriale" & vbCrLf & _
                 "       , NULL AS SimbolGrupaMateriale" & vbCrLf & _
                 "       , NULL AS DenumireTransportArticulat" & vbCrLf & _
                 "       , NULL AS DenumireGrupaArticulat" & vbCrLf & _
                 "       , 0 AS codPretSursa " & vbCrLf & _
                 "       , " & NULLVal & " AS Moneda" & vbCrLf & _
                 "       , " & NULLVal & " AS NotaSubsol" & vbCrLf & _
                 "       , " & NULLVal & " AS ObservatiiInterne" & vbCrLf & _
                 IIf(esteDecont, "       , L_D_GR.ProvenientaArticol" & vbCrLf, "").ToString

        ' Column tail for resource rows. Simbol is indented three spaces and Denumire six, with
        ' '(Lista) ' added for Tip 5. Weights are filled only for Tip 1, and the site weights only
        ' when ResursaTransportataSantier is 1. Labour hours (Tip 2) are
        ' Cantitate*(1+SporManopera/100), so 8 with 25 gives 10. Equipment hours (Tip 3) are the
        ' bare quantity, and a zero quantity gives NULLNum. Each figure is split by L_GR_R.Sursa:
        ' 'L' goes to _Explicitat and any other value to _Reteta. A NULL Sursa passes neither
        ' test, so that resource counts only in the plain column.
        Dim varStrR As String = "       , '   ' + R.Simbol" & vbCrLf & _
                 "       , L_GR_R.Sursa" & vbCrLf & _
                 "       , R.codSursa" & vbCrLf & _
                 "       , R.Tip" & vbCrLf & _
                 "       , R.TipUtilaj" & vbCrLf & _
                 "       , CAST(0 AS BIT) AS PastreazaPozitia" & vbCrLf & _
                 "       , CASE WHEN R.Tip=5 THEN '      (Lista) ' ELSE '      ' END + R.Denumire" & vbCrLf & _
                 "       , R.DenumireAlternativa" & vbCrLf & _
                 "       , R.UM" & vbCrLf & _
                 "       , CASE WHEN R.Tip=1                                                          THEN      R.Greutate                              ELSE " & NULLNum & " END AS Greutate " & vbCrLf & _
                 "       , CASE WHEN R.Tip=1                                    AND L_GR_R.Sursa<>'L' THEN      R.Greutate                              ELSE " & NULLNum & " END AS Greutate_Reteta " & vbCrLf & _
                 "       , CASE WHEN R.Tip=1                                    AND L_GR_R.Sursa ='L' THEN      R.Greutate                              ELSE " & NULLNum & " END AS Greutate_Explicitat " & vbCrLf & _
                 "       , CASE WHEN R.Tip=1 AND R.ResursaTransportataSantier=1                       THEN      R.Greutate                              ELSE " & NULLNum & " END AS GreutateSantier " & vbCrLf & _
                 "       , CASE WHEN R.Tip=1 AND R.ResursaTransportataSantier=1 AND L_GR_R.Sursa<>'L' THEN      R.Greutate                              ELSE " & NULLNum & " END AS GreutateSantier_Reteta " & vbCrLf & _
                 "       , CASE WHEN R.Tip=1 AND R.ResursaTransportataSantier=1 AND L_GR_R.Sursa ='L' THEN      R.Greutate                              ELSE " & NULLNum & " END AS GreutateSantier_Explicitat " & vbCrLf & _
                 "       , CASE WHEN R.Tip=2 AND L_GR_R.Cantitate<>0                                  THEN L_GR_R.Cantitate*(1+L_GR_R.SporManopera/100) ELSE " & NULLNum & " END AS OreManopera" & vbCrLf & _
                 "       , CASE WHEN R.Tip=2 AND L_GR_R.Cantitate<>0            AND L_GR_R.Sursa<>'L' THEN L_GR_R.Cantitate*(1+L_GR_R.SporManopera/100) ELSE " & NULLNum & " END AS OreManopera_Reteta" & vbCrLf & _
                 "       , CASE WHEN R.Tip=2 AND L_GR_R.Cantitate<>0            AND L_GR_R.Sursa ='L' THEN L_GR_R.Cantitate*(1+L_GR_R.SporManopera/100) ELSE " & NULLNum & " END AS OreManopera_Explicitat" & vbCrLf & _
                 "       , CASE WHEN R.Tip=3 AND L_GR_R.Cantitate<>0                                  THEN L_GR_R.Cantitate                             ELSE " & NULLNum & " END AS OreUtilaj" & vbCrLf & _
                 "       , CASE WHEN R.Tip=3 AND L_GR_R.Cantitate<>0            AND L_GR_R.Sursa<>'L' THEN L_GR_R.Cantitate                             ELSE " & NULLNum & " END AS OreUtilaj_Reteta" & vbCrLf & _
                 "       , CASE WHEN R.Tip=3 AND L_GR_R.Cantitate<>0            AND L_GR_R.Sursa ='L' THEN L_GR_R.Cantitate                             ELSE " & NULLNum & " END AS OreUtilaj_Explicitat" & vbCrLf & _
                 "       , R.DistantaAuto AS Distanta " & vbCrLf & _
                 "       , CASE WHEN R.Tip=1 THEN Greutate/1000                  ELSE " & NULLNum & " END AS ToneTransportate " & vbCrLf & _
                 "       , " & NULLNum & " AS ProcentMaterialMarunt " & vbCrLf & _
                 "       , CASE WHEN R.Tip=1 AND R.UM<>'%' AND R.Pret<>0                       THEN R.Pret   ELSE " & NULLNum & " END AS Pret1" & vbCrLf & _
                 "       , CASE WHEN R.Tip=1 AND R.UM<>'%' AND R.Pret<>0 AND L_GR_R.Sursa<>'L' THEN R.Pret   ELSE " & NULLNum & " END AS Pret1_Reteta" & vbCrLf & _
                 "       , CASE WHEN R.Tip=1 AND R.UM<>'%' AND R.Pret<>0 AND L_GR_R.Sursa ='L' THEN R.Pret   ELSE " & NULLNum & " END AS Pret1_Explicitat" & vbCrLf & _
                 "       , CASE WHEN R.Tip=1 AND R.UM<>'%' AND R.Pret<>0                       THEN R.Moneda ELSE " & NULLVal & "  END AS Moneda1 " & vbCrLf & _
                 "       , CASE WHEN R.Tip=2 AND R.Pret<>0                       THEN R.Pret   ELSE " & NULLNum & " END AS Pret2" & vbCrLf & _
                 "       , CASE WHEN R.Tip=2 AND R.Pret<>0 AND L_GR_R.Sursa<>'L' THEN R.Pret   ELSE " & NULLNum & " END AS Pret2_Reteta" & vbCrLf & _
                 "       , CASE WHEN R.Tip=2 AND R.Pret<>0 AND L_GR_R.Sursa ='L' THEN R.Pret   ELSE " & NULLNum & " END AS Pret2_Explicitat" & vbCrLf & _
                 "       , CASE WHEN R.Tip=2 AND R.Pret<>0                       THEN R.Moneda ELSE " & NULLVal & "  END AS Moneda2 " & vbCrLf & _
                 "       , CASE WHEN R.Tip=3 AND R.Pret<>0                       THEN R.Pret   ELSE " & NULLNum & " END AS Pret3" & vbCrLf & _
                 "       , CASE WHEN R.Tip=3 AND R.Pret<>0 AND L_GR_R.Sursa<>'L' THEN R.Pret   ELSE " & NULLNum & " END AS Pret3_Reteta" & vbCrLf & _
                 "       , CASE WHEN R.Tip=3 AND R.Pret<>0 AND L_GR_R.Sursa ='L' THEN R.Pret   ELSE " & NULLNum & " END AS Pret3_Explicitat" & vbCrLf & _
                 "       , CASE WHEN R.Tip=3 AND R.Pret<>0                       THEN R.Moneda ELSE " & NULLVal & "  END AS Moneda3 " & vbCrLf & _
                 "       , CASE WHEN R.Tip=4 AND R.Pret<>0                       THEN R.Pret   WHEN R.Tip=1 AND NOT(R.DistantaAuto*R.PretAuto IS NULL)                       THEN R.Greutate/1000*R.DistantaAuto*R.PretAuto ELSE " & NULLNum & " END AS Pret4" & vbCrLf & _
                 "       , CASE WHEN R.Tip=4 AND R.Pret<>0 AND L_GR_R.Sursa<>'L' THEN R.Pret   WHEN R.Tip=1 AND NOT(R.DistantaAuto*R.PretAuto IS NULL) AND L_GR_R.Sursa<>'L' THEN R.Greutate/1000*R.DistantaAuto*R.PretAuto ELSE " & NULLNum & " END AS Pret4_Reteta" & vbCrLf & _
                 "       , CASE WHEN R.Tip=4 AND R.Pret<>0 AND L_GR_R.Sursa ='L' THEN R.Pret   WHEN R.Tip=1 AND NOT(R.DistantaAuto*R.PretAuto IS NULL) AND L_GR_R.Sursa ='L' THEN R.Greutate/1000*R.DistantaAuto*R.PretAuto ELSE " & NULLNum & " END AS Pret4_Explicitat" & vbCrLf & _
                 "       , CASE WHEN R.Tip=4 AND R.Pret<>0                       THEN R.Moneda WHEN R.Tip=1 AND NOT(R.DistantaAuto*R.PretAuto IS NULL)                       THEN R.MonedaPretAuto                          ELSE " & NULLVal & "  END AS Moneda4 " & vbCrLf & _
                 "       , CASE WHEN R.Tip=4 AND R.Pret<>0                       THEN R.Pret   ELSE " & NULLNum & " END AS Pret5" & vbCrLf & _
                 "       , CASE WHEN R.Tip=4 AND R.Pret<>0 AND L_GR_R.Sursa<>'L' THEN R.Pret   ELSE " & NULLNum & " END AS Pret5_Reteta" & vbCrLf & _
                 "       , CASE WHEN R.Tip=4 AND R.Pret<>0 AND L_GR_R.Sursa ='L' THEN R.Pret   ELSE " & NULLNum & " END AS Pret5_Explicitat" & vbCrLf & _
                 "       , CASE WHEN R.Tip=4 AND R.Pret<>0                       THEN R.Moneda ELSE " & NULLVal & "  END AS Moneda5 " & vbCrLf & _
                 "       , CASE WHEN R.Tip=1 AND NOT(R.DistantaAuto*R.PretAuto IS NULL)                       THEN R.Greutate/1000*R.DistantaAuto*R.PretAuto ELSE " & NULLNum & " END AS Pret6" & vbCrLf & _
                 "       , CASE WHEN R.Tip=1 AND NOT(R.DistantaAuto*R.PretAuto IS NULL) AND L_GR_R.Sursa<>'L' THEN R.Greutate/1000*R.DistantaAuto*R.PretAuto ELSE " & NULLNum & " END AS Pret6_Reteta" & vbCrLf & _
                 "       , CASE WHEN R.Tip=1 AND NOT(R.DistantaAuto*R.PretAuto IS NULL) AND L_GR_R.Sursa ='L' THEN R.Greutate/1000*R.DistantaAuto*R.PretAuto ELSE " & NULLNum & " END AS Pret6_Explicitat" & vbCrLf & _
                 "       , CASE WHEN R.Tip=1 AND NOT(R.DistantaAuto*R.PretAuto IS NULL)                       THEN R.MonedaPretAuto                          ELSE " & NULLVal & "  END AS Moneda6 " & vbCrLf & _
                 "       , " & NULLNum & " AS Pret7" & vbCrLf & _
                 "       , " & NULLNum & " AS Pret7_Reteta" & vbCrLf & _
                 "       , " & NULLNum & " AS Pret7_Explicitat" & vbCrLf & _
                 "       , " & NULLVal & "  AS Moneda7 " & vbCrLf & _
                 "       , " & NULLNum & " AS PretUnitarTransportSantierGrupResursa" & vbCrLf & _
                 "       , " & NULLNum & " AS IdxDB7" & vbCrLf & _
                 "       , CASE WHEN R.Pret=0 THEN " & NULLNum & "             ELSE R.Pret END AS Pret" & vbCrLf & _
                 "       , NULL AS NumarPuncte" & vbCrLf & _
                 "       , NULL AS ValoarePunct" & vbCrLf & _
                 "       , R.codGrupaMateriale" & vbCrLf & _
                 "       , R.DenumireTransport" & vbCrLf & _
                 "       , R.DenumireGrupaMateriale" & vbCrLf & _
                 "       , R.SimbolGrupaMateriale" & vbCrLf & _
                 "       , R.DenumireTransportArticulat" & vbCrLf & _
                 "       , R.DenumireGrupaArticulat" & vbCrLf & _
                 "       , CASE WHEN R.codPretSursa IS NULL THEN 0               ELSE R.codPretSursa END AS codPretSursa " & vbCrLf & _
                 "       , R.Moneda" & vbCrLf & _
                 "       , R.NotaSubsol" & vbCrLf & _
                 "       , R.ObservatiiInterne" & vbCrLf & _
                 IIf(esteDecont, "       , L_D_GR.ProvenientaArticol" & vbCrLf, "").ToString

        ' Top-level group rows, one per group linked directly to an estimate or statement. Each
        ' *DB value passes through ISNULL(x,0)=0, so NULL and 0 both come out as NULLNum. With
        ' NULLValue 'NULL' a stored 0 therefore returns NULL; otherwise a missing value returns 0.
        ' Cnt_0, Idx1_0..Spor4_0 and Ofe_0..Ad_0 carry the stored value unchanged. In estimate
        ' mode codDecont is the constant 0, so the column exists in both modes. The CntDec_Text
        ' marker becomes a factor of 1 over L_D_GR's prefixDenCol column, and NULL or 0 there
        ' gives 0 instead of a division error. For example, a value of 4 turns a total of 200 into
        ' 50. With no progress codes or an empty prefixDenCol, the marker is simply dropped.
        SQLSCorpDevizPrimitiv = "   SELECT " & IIf(esteDecont, "L_D_GR.codDecont", "0 AS codDecont").ToString & vbCrLf & _
                   "       , L_D_GR.codDeviz" & vbCrLf & _
                   "       , L_D_GR.Explicitat" & vbCrLf & _
                   "       , L_D_GR.codGrupResursa AS codResursa" & vbCrLf & _
                   "       , GR.codGrupResursa AS codGrupResursa" & vbCrLf & _
                   "       , L_D_GR.PozitieInDeviz AS PozitieInDeviz" & vbCrLf & _
                   "       , 0 AS PozitieInArticol" & vbCrLf & _
                   "       , GR.Nivel AS Nivel" & vbCrLf & _
                   "       , 0 AS codLista" & vbCrLf & _
                   "       , L_D_GR.Cantitate AS CntDB" & vbCrLf & _
                   "       , L_D_GR.InaltimeLinie" & vbCrLf & _
                   "       , L_D_GR.FormulaCantitateNC AS FormulaCantitateNC " & vbCrLf & _
                   "       , L_D_GR.Pondere AS Pondere " & vbCrLf & _
                                 IIf(esteDecont, _
                                     "       , CASE WHEN ISNULL(L_D_GR.Ofertat          ,0)=0 THEN " & NULLNum & " ELSE L_D_GR.Ofertat          END AS OfeDB        " & vbCrLf & _
                                     "       , CASE WHEN ISNULL(L_D_GR.TotalOfertat     ,0)=0 THEN " & NULLNum & " ELSE L_D_GR.TotalOfertat     END AS TotalOfertat " & vbCrLf & _
                                     "       , CASE WHEN ISNULL(L_D_GR.RealizatAnterior ,0)=0 THEN " & NULLNum & " ELSE L_D_GR.RealizatAnterior END AS RzAntDB      " & vbCrLf & _
                                     "       , CASE WHEN ISNULL(L_D_GR.Realizat         ,0)=0 THEN " & NULLNum & " ELSE L_D_GR.Realizat         END AS RzDB         " & vbCrLf & _
                                     "       , CASE WHEN ISNULL(L_D_GR.RenuntatAnterior ,0)=0 THEN " & NULLNum & " ELSE L_D_GR.RenuntatAnterior END AS RtAntDB      " & vbCrLf & _
                                     "       , CASE WHEN ISNULL(L_D_GR.Renuntat         ,0)=0 THEN " & NULLNum & " ELSE L_D_GR.Renuntat         END AS RtDB         " & vbCrLf & _
                                     "       , CASE WHEN ISNULL(L_D_GR.Adaugat          ,0)=0 THEN " & NULLNum & " ELSE L_D_GR.Adaugat          END AS AdDB         " & vbCrLf & _
                                     "       , CASE WHEN ISNULL(L_D_GR.TotalAdaugat     ,0)=0 THEN " & NULLNum & " ELSE L_D_GR.TotalAdaugat     END AS TotalAdaugat " & vbCrLf & _
                                     "       , CASE WHEN ISNULL(L_D_GR.Rest             ,0)=0 THEN " & NULLNum & " ELSE L_D_GR.Rest             END AS Rest         " & vbCrLf _
                                    , "").ToString & _
                   "       , CASE WHEN ISNULL(L_D_GR.SporMaterial  ,0)=0 THEN " & NULLNum & " ELSE L_D_GR.SporMaterial   END AS SporDB1" & vbCrLf & _
                   "       , CASE WHEN ISNULL(L_D_GR.SporManopera  ,0)=0 THEN " & NULLNum & " ELSE L_D_GR.SporManopera   END AS SporDB2" & vbCrLf & _
                   "       , CASE WHEN ISNULL(L_D_GR.SporUtilaj    ,0)=0 THEN " & NULLNum & " ELSE L_D_GR.SporUtilaj     END AS SporDB3" & vbCrLf & _
                   "       , CASE WHEN ISNULL(L_D_GR.SporTransport ,0)=0 THEN " & NULLNum & " ELSE L_D_GR.SporTransport  END AS SporDB4" & vbCrLf & _
                   "       , CASE WHEN ISNULL(L_D_GR.IndexMaterial ,0)=0 THEN " & NULLNum & " ELSE L_D_GR.IndexMaterial  END AS IdxDB1" & vbCrLf & _
                   "       , CASE WHEN ISNULL(L_D_GR.IndexManopera ,0)=0 THEN " & NULLNum & " ELSE L_D_GR.IndexManopera  END AS IdxDB2" & vbCrLf & _
                   "       , CASE WHEN ISNULL(L_D_GR.IndexUtilaj   ,0)=0 THEN " & NULLNum & " ELSE L_D_GR.IndexUtilaj    END AS IdxDB3" & vbCrLf & _
                   "       , CASE WHEN ISNULL(L_D_GR.IndexTransport,0)=0 THEN " & NULLNum & " ELSE L_D_GR.IndexTransport END AS IdxDB4" & vbCrLf & _
                   "       , CASE WHEN L_D_GR.Expandat IS NULL THEN CAST(0 AS Bit) ELSE L_D_GR.Expandat END AS XpnDB" & vbCrLf & _
                   "       , -1 AS codPartener" & vbCrLf & _
                   "       , L_D_GR.codGrupResursa AS CR_0" & vbCrLf & _
                                 Nv0_Simbol_Text & _
                   "       , L_D_GR.PozitieInDeviz AS Poz_0" & vbCrLf & _
                   "       , L_D_GR.Poz_SF AS Poz_SF" & vbCrLf & _
                                 PstPoz_Text & _
                   "       , L_D_GR.Cantitate AS Cnt_0" & vbCrLf & _
                                 IIf(esteDecont, _
                                     "       , L_D_GR.Ofertat AS Ofe_0" & vbCrLf & _
                                     "       , L_D_GR.RealizatAnterior AS RzAnt_0" & vbCrLf & _
                                     "       , L_D_GR.Realizat AS Rz_0" & vbCrLf & _
                                     "       , L_D_GR.RenuntatAnterior AS RtAnt_0" & vbCrLf & _
                                     "       , L_D_GR.Renuntat AS Rt_0" & vbCrLf & _
                                     "       , L_D_GR.Adaugat AS Ad_0" & vbCrLf _
                                    , "").ToString & _
                                 Cnt_Text & _
                   "       , L_D_GR.IndexMaterial AS Idx1_0" & vbCrLf & _
                   "       , L_D_GR.IndexManopera AS Idx2_0" & vbCrLf & _
                   "       , L_D_GR.IndexUtilaj AS Idx3_0" & vbCrLf & _
                   "       , L_D_GR.IndexTransport AS Idx4_0" & vbCrLf & _
                                 Idx_Text & _
                   "       , L_D_GR.SporMaterial AS Spor1_0" & vbCrLf & _
                   "       , L_D_GR.SporManopera AS Spor2_0" & vbCrLf & _
                   "       , L_D_GR.SporUtilaj AS Spor3_0" & vbCrLf & _
                   "       , L_D_GR.SporTransport AS Spor4_0" & vbCrLf & _
                                 Spr_Text & _
                   "       , CASE WHEN L_D_GR.Expandat IS NULL THEN CAST(0 AS Bit) ELSE L_D_GR.Expandat END AS Xpn_0" & vbCrLf & _
                                 Xpn_Text & _
                                 varStrGR.Replace(CntDec_Text, IIf(coduriDecont.Length = 0 Or prefixDenCol.Length = 0, _
                                                                   "", _
                                                                   "*CASE WHEN L_D_GR." & prefixDenCol & " IS NULL OR L_D_GR." & prefixDenCol & "=0 THEN 0 ELSE 1/L_D_GR." & prefixDenCol & " END").ToString) & _
                                 "   FROM " & sLink_Deviz_GrupResursa & " AS L_D_GR" & vbCrLf & _
                                 "       INNER JOIN " & sGrupResursa & " AS GR" & vbCrLf & _
                                 "            ON L_D_GR.PozitieInDeviz = GR.PozitieInDeviz " & vbCrLf & _
                                 "           AND L_D_GR.codGrupResursa = GR.codGrupResursa " & vbCrLf & _
                                 "           AND L_D_GR.codDeviz       = GR.codDeviz       " & vbCrLf & _
                                 IIf(esteDecont, _
                                     "           AND L_D_GR.codDecont      = GR.codDecont      " & vbCrLf _
                                    , "").ToString & _
                                 "       INNER JOIN " & sDeviz & " AS D" & vbCrLf & _
                                 "            ON D.codDeviz  = GR.codDeviz       " & vbCrLf & _
                                 IIf(esteDecont, _
                                     "           AND D.codDecont = GR.codDecont      " & vbCrLf _
                                    , "").ToString & _
                                 "   WHERE L_D_GR.codDeviz IN(" & coduriDeviz & ")" & _
                                 IIf(esteDecont, _
                                     " AND L_D_GR.codDecont IN(" & coduriDecont & ")" _
                                    , "").ToString

        ' UNION ALL keeps every branch's rows, including duplicates. The query has no ORDER BY, so
        ' the order of returned rows is not guaranteed.
        SQLSCorpDevizPrimitiv &= vbCrLf & vbCrLf & "UNION ALL" & vbCrLf & vbCrLf

        ' Second row for each top-level group whose sirCalcul has at least one non-blank
        ' character. LEN ignores trailing spaces, so a blank string produces no row, and a NULL
        ' sirCalcul fails the test too. Amounts and quantities are NULL, and InaltimeLinie is read
        ' from InaltimeLinieSirCalcul.
        SQLSCorpDevizPrimitiv = SQLSCorpDevizPrimitiv & _
                                "   SELECT " & IIf(esteDecont, "L_D_GR.codDecont", "0 AS codDecont").ToString & vbCrLf & _
                                "       , L_D_GR.codDeviz" & vbCrLf & _
                                "       , L_D_GR.Explicitat" & vbCrLf & _
                                "       , L_D_GR.codGrupResursa AS codResursa" & vbCrLf & _
                                "       , GR.codGrupResursa AS codGrupResursa" & vbCrLf & _
                                "       , L_D_GR.PozitieInDeviz AS PozitieInDeviz" & vbCrLf & _
                                "       , 0 AS PozitieInArticol" & vbCrLf & _
                                "       , GR.Nivel AS Nivel" & vbCrLf & _
                                "       , 0 AS codLista" & vbCrLf & _
                                "       , NULL AS CntDB" & vbCrLf & _
                                "       , L_D_GR.InaltimeLinieSirCalcul AS InaltimeLinie" & vbCrLf & _
                                "       , L_D_GR.FormulaCantitateNC AS FormulaCantitateNC  " & vbCrLf & _
                                "       , NULL AS Pondere" & vbCrLf & _
                                             IIf(esteDecont, _
                                                 "       , NULL AS OfeDB        " & vbCrLf & _
                                                 "       , NULL AS TotalOfertat " & vbCrLf & _
                                                 "       , NULL AS RzAntDB      " & vbCrLf & _
                                                 "       , NULL AS RzDB         " & vbCrLf & _
                                                 "       , NULL AS RtAntDB      " & vbCrLf & _
                                                 "       , NULL AS RtDB         " & vbCrLf & _
                                                 "       , NULL AS AdDB         " & vbCrLf & _
                                                 "       , NULL AS TotalAdaugat " & vbCrLf & _
                                                 "       , NULL AS Rest         " & vbCrLf _
                                                , "").ToString & _
                                "       , NULL AS SporDB1" & vbCrLf & _
                                "       , NULL AS SporDB2" & vbCrLf & _
                                "       , NULL AS SporDB3" & vbCrLf & _
                                "       , NULL AS SporDB4" & vbCrLf & _
                                "       , NULL AS IdxDB1" & vbCrLf & _
                                "       , NULL AS IdxDB2" & vbCrLf & _
                                "       , NULL AS IdxDB3" & vbCrLf & _
                                "       , NULL AS IdxDB4" & vbCrLf & _
                                "       , CAST(0 AS BIT) AS XpnDB" & vbCrLf & _
                                "       , -1 AS codPartener" & vbCrLf & _
                                "       , L_D_GR.codGrupResursa AS CR_0" & vbCrLf & _
                                             Nv0_Simbol_Text & _
                                "       , L_D_GR.PozitieInDeviz AS Poz_0" & vbCrLf & _
                                "       , L_D_GR.Poz_SF AS Poz_SF" & vbCrLf & _
                                             PstPoz_Text & _
                                "       , NULL AS Cnt_0" & vbCrLf & _
                                             IIf(esteDecont, _
                                                 "       , NULL AS Ofe_0" & vbCrLf & _
                                                 "       , NULL AS RzAnt_0" & vbCrLf & _
                                                 "       , NULL AS Rz_0" & vbCrLf & _
                                                 "       , NULL AS RtAnt_0" & vbCrLf & _
                                                 "       , NULL AS Rt_0" & vbCrLf & _
                                                 "       , NULL AS Ad_0" & vbCrLf _
                                                , "").ToString & _
                                             Cnt_Text & _
                                "       , NULL AS Idx1_0" & vbCrLf & _
                                "       , NULL AS Idx2_0" & vbCrLf & _
                                "       , NULL AS Idx3_0" & vbCrLf & _
                                "       , NULL AS Idx4_0" & vbCrLf & _
                                             Idx_Text & _
                                "       , NULL AS Spor1_0" & vbCrLf & _
                                "       , NULL AS Spor2_0" & vbCrLf & _
                                "       , NULL AS Spor3_0" & vbCrLf & _
                                "       , NULL AS Spor4_0" & vbCrLf & _
                                             Spr_Text & _
                                "       , CAST(0 AS Bit) AS Xpn_0" & vbCrLf & _
                                             Xpn_Text & _
                                 varStrSC & _
                                 "   FROM " & sLink_Deviz_GrupResursa & " AS L_D_GR" & vbCrLf & _
                                 "       INNER JOIN " & sGrupResursa & " AS GR" & vbCrLf & _
                                 "            ON L_D_GR.PozitieInDeviz = GR.PozitieInDeviz " & vbCrLf & _
                                 "           AND L_D_GR.codGrupResursa = GR.codGrupResursa " & vbCrLf & _
                                 "           AND L_D_GR.codDeviz       = GR.codDeviz       " & vbCrLf & _
                                 IIf(esteDecont, _
                                     "           AND L_D_GR.codDecont      = GR.codDecont      " & vbCrLf _
                                    , "").ToString & _
                                "       INNER JOIN " & sDeviz & " AS D" & vbCrLf & _
                                 "            ON D.codDeviz  = GR.codDeviz       " & vbCrLf & _
                                 IIf(esteDecont, _
                                     "           AND D.codDecont = GR.codDecont      " & vbCrLf _
                                    , "").ToString & _
                                "   WHERE D.codDeviz IN(" & coduriDeviz & ")" & _
                                 IIf(esteDecont, _
                                     " AND D.codDecont IN(" & coduriDecont & ")" _
                                    , "").ToString & vbCrLf & _
                                "       AND LEN(GR.sirCalcul)>0"

        Dim I As Long
        ' With MaxNivel below 1 the body never runs, so the query holds only the two top-level
        ' SELECTs, no resource or nested rows, and only level-0 columns. Otherwise the query holds
        ' 3*MaxNivel branches: the two top-level ones, one for pass 1 and three for every later
        ' pass. MaxNivel 3, for example, gives 2 + 1 + 3 + 3 = 9.
        For I = 1 To MaxNivel

            ' FromStr starts at the top link table and grows by one INNER JOIN per nesting step.
            ' It is rebuilt from scratch for each of the up to three SELECTs of this pass.
            Dim FromStr As String = sLink_Deviz_GrupResursa & " AS L_D_GR"
            ' LastLev names the alias of the deepest level joined so far. It is used both in the
            ' next join's ON clause and in the column references of the SELECT being built.
            Dim LastLev As String = "L_D_GR"
            ' Holds one SELECT branch until it is appended to the accumulator with a UNION ALL in
            ' front.
            Dim SQLStr As String

            ' Collects CR_1 to CR_(I-1), the codes of the intermediate levels. They are placed
            ' after CR_0 and before Nv0_Simbol_Text, so codes stay in ascending level order.
            Dim SelStr0 As String = ""
            ' Collects Poz_1 to Poz_(I-1), placed after Poz_0 and Poz_SF and before PstPoz_Text.
            Dim SelStr As String = ""
            ' Collects Cnt_1 to Cnt_(I-1), each followed in progress mode by that level's six
            ' amount columns, placed before Cnt_Text.
            Dim SelStr1 As String = ""
            ' Collects Idx1_J to Idx4_J for every intermediate level J, placed before Idx_Text.
            Dim SelStr2 As String = ""
            ' Collects Spor1_J to Spor4_J for every intermediate level J, placed before Spr_Text.
            Dim SelStr3 As String = ""
            ' Collects Xpn_1 to Xpn_(I-1), placed before Xpn_Text.
            Dim SelStr4 As String = ""

            ' From I = 2, groups nested I-1 levels deep are emitted in two SELECTs, one for the
            ' group rows and one for their calculation strings. Both come before the level-I
            ' resources that hang off those groups.
            If I >= 2 Then
                ' J covers only the nesting steps between the top link and the deepest group. For
                ' I = 2 that is the single step GR_P1. The group SELECT built after this loop then
                ' describes groups one level below a top-level group.
                For J As Long = 1 To I - 1
                    ' Each step goes one parent link down. The new GR_PJ row is the one whose
                    ' codParinte is the group of the previous level, within the same
                    ' PozitieInDeviz, codDeviz and, in progress mode, codDecont. For I = 3 the
                    ' chain is L_D_GR, then GR_P1 (child of the L_D_GR group), then GR_P2 (child
                    ' of the GR_P1 group), and GR joins on GR_P2.
                    FromStr = "   " & FromStr & _
                              " INNER JOIN " & sGrupResursaParinti & " AS GR_P" & J & _
                              vbCrLf & _
                              "         ON " & LastLev & ".PozitieInDeviz = GR_P" & J & _
                              ".PozitieInDeviz " & vbCrLf & _
                              "        AND " & LastLev & ".codGrupResursa = GR_P" & J & ".codParinte     " & vbCrLf & _
                              "        AND " & LastLev & ".codDeviz       = GR_P" & J & ".codDeviz       " & vbCrLf & _
                              IIf(esteDecont, _
                                  "        AND " & LastLev & ".codDecont      = GR_P" & J & ".codDecont      " & vbCrLf _
                                 , "").ToString
                    ' From here on LastLev is the deepest joined level. After the loop it is the
                    ' level whose group the row describes.
                    LastLev = "GR_P" & J
                    SelStr0 = SelStr0 & _
                    "       , " & LastLev & ".codGrupResursa AS CR_" & J & vbCrLf
                    ' Nested levels are positioned by PozitieInParinte, while level 0 uses the
                    ' link's PozitieInDeviz.
                    SelStr = SelStr & _
                    "       , " & LastLev & ".PozitieInParinte AS Poz_" & J & vbCrLf

                    ' Quantity of level J, followed in progress mode by its six amounts, in the
                    ' same order as the fillers inserted before Cnt_Text. IIf evaluates both of
                    ' its arguments, so both texts are built every time, and .ToString turns IIf's
                    ' Object result back into a string.
                    SelStr1 = SelStr1 & _
                    "       , " & LastLev & ".Cantitate        AS   Cnt_" & J & vbCrLf & _
                                        IIf(esteDecont, _
                                            "       , " & LastLev & ".Ofertat          AS   Ofe_" & J & vbCrLf & _
                                            "       , " & LastLev & ".RealizatAnterior AS RzAnt_" & J & vbCrLf & _
                                            "       , " & LastLev & ".Realizat         AS    Rz_" & J & vbCrLf & _
                                            "       , " & LastLev & ".RenuntatAnterior AS RtAnt_" & J & vbCrLf & _
                                            "       , " & LastLev & ".Renuntat         AS    Rt_" & J & vbCrLf & _
                                            "       , " & LastLev & ".Adaugat          AS    Ad_" & J & vbCrLf _
                                           , "").ToString

                    ' Index values of intermediate level J, in the order Material, Manopera,
                    ' Utilaj, Transport, the same order as the Idx1_ to Idx4_ fillers.
                    SelStr2 = SelStr2 & _
                              "       , " & LastLev & ".IndexMaterial  AS Idx1_" & J & vbCrLf & _
                              "       , " & LastLev & ".IndexManopera  AS Idx2_" & J & vbCrLf & _
                              "       , " & LastLev & ".IndexUtilaj    AS Idx3_" & J & vbCrLf & _
                              "       , " & LastLev & ".IndexTransport AS Idx4_" & J & vbCrLf

                    ' Increase values of intermediate level J, in the same four-way order as the
                    ' index columns and the Spor fillers.
                    SelStr3 = SelStr3 & _
                              "       , " & LastLev & ".SporMaterial  AS Spor1_" & J & vbCrLf & _
                              "       , " & LastLev & ".SporManopera  AS Spor2_" & J & vbCrLf & _
                              "       , " & LastLev & ".SporUtilaj    AS Spor3_" & J & vbCrLf & _
                              "       , " & LastLev & ".SporTransport AS Spor4_" & J & vbCrLf

                    ' A NULL Expandat becomes 0 bit, so the level flags never hold NULL and match
                    ' the bit type of the padding fillers.
                    SelStr4 = SelStr4 & _
                    "       , CASE WHEN " & LastLev & ".Expandat IS NULL THEN CAST(0 AS Bit) ELSE " & LastLev & ".Expandat END AS Xpn_" & J & vbCrLf

                Next J

                ' Rows for groups nested I-1 levels below a top-level group. Explicitat,
                ' codResursa, CntDB, Pondere and the *DB values come from LastLev, while CR_0,
                ' Poz_0, Poz_SF and the _0 quantities, indexes and increases always come from the
                ' top link L_D_GR. The material price totals in varStrGR are scaled by the inverse
                ' of LastLev's prefixDenCol column, not the top link's.
                SQLStr = "   SELECT " & IIf(esteDecont, "L_D_GR.codDecont", "0 AS codDecont").ToString & vbCrLf & _
                    "       , L_D_GR.codDeviz" & vbCrLf & _
                    "       , " & LastLev & ".Explicitat" & vbCrLf & _
                    "       , " & LastLev & ".codGrupResursa AS codResursa" & vbCrLf & _
                    "       , GR.codGrupResursa AS codGrupResursa" & vbCrLf & _
                    "       , " & LastLev & ".PozitieInDeviz AS PozitieInDeviz" & vbCrLf & _
                    "       , 0 AS PozitieInArticol" & vbCrLf & _
                    "       , GR.Nivel AS Nivel" & vbCrLf & _
                    "       , 0 AS codLista" & vbCrLf & _
                    "       , " & LastLev & ".Cantitate AS CntDB" & vbCrLf & _
                    "       , " & LastLev & ".InaltimeLinie" & vbCrLf & _
                    "       , " & LastLev & ".FormulaCantitateNC AS FormulaCantitateNC " & vbCrLf & _
                    "       , " & LastLev & ".Pondere AS Pondere" & vbCrLf & _
                                 IIf(esteDecont, _
                                     "       , CASE WHEN ISNULL(" & LastLev & ".Ofertat          ,0)=0 THEN " & NULLNum & " ELSE " & LastLev & ".Ofertat          END AS OfeDB        " & vbCrLf & _
                                     "       , CASE WHEN ISNULL(" & LastLev & ".TotalOfertat     ,0)=0 THEN " & NULLNum & " ELSE " & LastLev & ".TotalOfertat     END AS TotalOfertat " & vbCrLf & _
                                     "       , CASE WHEN ISNULL(" & LastLev & ".RealizatAnterior ,0)=0 THEN " & NULLNum & " ELSE " & LastLev & ".RealizatAnterior END AS RzAntDB      " & vbCrLf & _
                                     "       , CASE WHEN ISNULL(" & LastLev & ".Realizat         ,0)=0 THEN " & NULLNum & " ELSE " & LastLev & ".Realizat         END AS RzDB         " & vbCrLf & _
                                     "       , CASE WHEN ISNULL(" & LastLev & ".RenuntatAnterior ,0)=0 THEN " & NULLNum & " ELSE " & LastLev & ".RenuntatAnterior END AS RtAntDB      " & vbCrLf & _
                                     "       , CASE WHEN ISNULL(" & LastLev & ".Renuntat         ,0)=0 THEN " & NULLNum & " ELSE " & LastLev & ".Renuntat         END AS RtDB         " & vbCrLf & _
                                     "       , CASE WHEN ISNULL(" & LastLev & ".Adaugat          ,0)=0 THEN " & NULLNum & " ELSE " & LastLev & ".Adaugat          END AS AdDB         " & vbCrLf & _
                                     "       , CASE WHEN ISNULL(" & LastLev & ".TotalAdaugat     ,0)=0 THEN " & NULLNum & " ELSE " & LastLev & ".TotalAdaugat     END AS TotalAdaugat " & vbCrLf & _
                                     "       , CASE WHEN ISNULL(" & LastLev & ".Rest             ,0)=0 THEN " & NULLNum & " ELSE " & LastLev & ".Rest             END AS Rest         " & vbCrLf _
                                    , "").ToString & _
                    "       , CASE WHEN ISNULL(" & LastLev & ".SporMaterial  ,0)=0 THEN " & NULLNum & " ELSE " & LastLev & ".SporMaterial   END AS SporDB1" & vbCrLf & _
                    "       , CASE WHEN ISNULL(" & LastLev & ".SporManopera  ,0)=0 THEN " & NULLNum & " ELSE " & LastLev & ".SporManopera   END AS SporDB2" & vbCrLf & _
                    "       , CASE WHEN ISNULL(" & LastLev & ".SporUtilaj    ,0)=0 THEN " & NULLNum & " ELSE " & LastLev & ".SporUtilaj     END AS SporDB3" & vbCrLf & _
                    "       , CASE WHEN ISNULL(" & LastLev & ".SporTransport ,0)=0 THEN " & NULLNum & " ELSE " & LastLev & ".SporTransport  END AS SporDB4" & vbCrLf & _
                    "       , CASE WHEN ISNULL(" & LastLev & ".IndexMaterial ,0)=0 THEN " & NULLNum & " ELSE " & LastLev & ".IndexMaterial  END AS  IdxDB1" & vbCrLf & _
                    "       , CASE WHEN ISNULL(" & LastLev & ".IndexManopera ,0)=0 THEN " & NULLNum & " ELSE " & LastLev & ".IndexManopera  END AS  IdxDB2" & vbCrLf & _
                    "       , CASE WHEN ISNULL(" & LastLev & ".IndexUtilaj   ,0)=0 THEN " & NULLNum & " ELSE " & LastLev & ".IndexUtilaj    END AS  IdxDB3" & vbCrLf & _
                    "       , CASE WHEN ISNULL(" & LastLev & ".IndexTransport,0)=0 THEN " & NULLNum & " ELSE " & LastLev & ".IndexTransport END AS  IdxDB4" & vbCrLf & _
                    "       , CASE WHEN " & LastLev & ".Expandat IS NULL THEN CAST(0 AS Bit) ELSE " & LastLev & ".Expandat END AS XpnDB" & vbCrLf & _
                    "       , -1 AS codPartener" & vbCrLf & _
                    "       , L_D_GR.codGrupResursa AS CR_0" & vbCrLf & _
                            SelStr0 & _
                                 Nv0_Simbol_Text & _
                    "       , L_D_GR.PozitieInDeviz AS Poz_0" & vbCrLf & _
                    "       , L_D_GR.Poz_SF AS Poz_SF" & vbCrLf & _
                            SelStr & _
                                 PstPoz_Text & _
                    "       , L_D_GR.Cantitate        AS   Cnt_0" & vbCrLf & _
                            IIf(esteDecont, _
                                "       , L_D_GR.Ofertat          AS   Ofe_0" & vbCrLf & _
                                "       , L_D_GR.RealizatAnterior AS RzAnt_0" & vbCrLf & _
                                "       , L_D_GR.Realizat         AS    Rz_0" & vbCrLf & _
                                "       , L_D_GR.RenuntatAnterior AS RtAnt_0" & vbCrLf & _
                                "       , L_D_GR.Renuntat         AS    Rt_0" & vbCrLf & _
                                "       , L_D_GR.Adaugat          AS    Ad_0" & vbCrLf _
                               , "").ToString & _
                            SelStr1 & _
                                 Cnt_Text & _
                    "       , L_D_GR.IndexMaterial  AS Idx1_0" & vbCrLf & _
                    "       , L_D_GR.IndexManopera  AS Idx2_0" & vbCrLf & _
                    "       , L_D_GR.IndexUtilaj    AS Idx3_0" & vbCrLf & _
                    "       , L_D_GR.IndexTransport AS Idx4_0" & vbCrLf & _
                            SelStr2 & _
                                 Idx_Text & _
                    "       , L_D_GR.SporMaterial  AS Spor1_0" & vbCrLf & _
                    "       , L_D_GR.SporManopera  AS Spor2_0" & vbCrLf & _
                    "       , L_D_GR.SporUtilaj    AS Spor3_0" & vbCrLf & _
                    "       , L_D_GR.SporTransport AS Spor4_0" & vbCrLf & _
                            SelStr3 & _
                                 Spr_Text & _
                    "       , CASE WHEN L_D_GR.Expandat IS NULL THEN CAST(0 AS Bit) ELSE L_D_GR.Expandat END AS Xpn_0" & vbCrLf & _
                            SelStr4 & _
                                 Xpn_Text & _
                                 varStrGR.Replace(CntDec_Text, IIf(coduriDecont.Length = 0 Or prefixDenCol.Length = 0, _
                                                                   "", _
                                                                   "*CASE WHEN " & LastLev & "." & prefixDenCol & " IS NULL OR " & LastLev & "." & prefixDenCol & "=0 THEN 0 ELSE 1/" & LastLev & "." & prefixDenCol & " END").ToString) & _
                    "   FROM  " & FromStr & " " & vbCrLf & _
                    "       INNER JOIN " & sGrupResursa & " AS GR" & vbCrLf & _
                    "            ON " & LastLev & ".PozitieInDeviz = GR.PozitieInDeviz " & vbCrLf & _
                    "           AND " & LastLev & ".codGrupResursa = GR.codGrupResursa " & vbCrLf & _
                    "           AND " & LastLev & ".codDeviz       = GR.codDeviz       " & vbCrLf & _
                            IIf(esteDecont, _
                                "           AND " & LastLev & ".codDecont      = GR.codDecont      " & vbCrLf _
                               , "").ToString & _
                    "       INNER JOIN " & sDeviz & " AS D" & vbCrLf & _
                    "            ON D.codDeviz  = GR.codDeviz       " & vbCrLf & _
                            IIf(esteDecont, _
                                "           AND D.codDecont = GR.codDecont      " & vbCrLf _
                               , "").ToString & _
                    "   WHERE L_D_GR.codDeviz IN(" & coduriDeviz & ")" & _
                            IIf(esteDecont, _
                                " AND L_D_GR.codDecont IN(" & coduriDecont & ")" _
                               , "").ToString

                ' Appended before the padding for level I, so this SELECT receives the level-I
                ' fillers along with every earlier branch.
                SQLSCorpDevizPrimitiv &= vbCrLf & "UNION ALL" & vbCrLf & SQLStr

                ' The second block rebuilds the same join chain from the start. Without this reset
                ' it would append GR_P1..GR_P(I-1) a second time, giving duplicate table aliases
                ' and doubled level columns.
                FromStr = sLink_Deviz_GrupResursa & " AS L_D_GR"
                ' From here on, every reference to LastLev in the calculation-string SELECT points
                ' at the deepest alias rebuilt by the loop below.
                LastLev = "L_D_GR"
                ' Clearing the column lists matters as much as resetting the join. Otherwise the
                ' real quantity, index and increase columns of the group SELECT would be carried
                ' into a branch that must show NULLs.
                SelStr0 = ""
                ' Poz_ list cleared so the rebuilt chain adds each Poz_J exactly once.
                SelStr = ""
                ' Cnt_ list cleared; the loop below refills it with NULL columns for every
                ' intermediate level.
                SelStr1 = ""
                ' Idx_ list cleared; the loop below refills it with NULL index columns.
                SelStr2 = ""
                ' Spor_ list cleared; the loop below refills it with NULL increase columns.
                SelStr3 = ""
                ' Xpn_ list cleared; the loop below refills it with real flags from each level.
                SelStr4 = ""

                ' Builds GR_P1 to GR_P(I-1) again under the same alias names, so the
                ' calculation-string SELECT can refer to LastLev exactly as the group SELECT did.
                ' The rows are therefore the same groups, filtered afterwards on sirCalcul.
                For J As Long = 1 To I - 1
                    ' Each step prepends three spaces, which affects only layout, and appends one
                    ' join of the parent-chain table to the previous level.
                    FromStr = "   " & FromStr & _
                              " INNER JOIN " & sGrupResursaParinti & " AS GR_P" & J & _
                              vbCrLf & _
                              "         ON " & LastLev & ".PozitieInDeviz = GR_P" & J & _
                              ".PozitieInDeviz " & vbCrLf & _
                              "        AND " & LastLev & ".codGrupResursa = GR_P" & J & ".codParinte     " & vbCrLf & _
                              "        AND " & LastLev & ".codDeviz       = GR_P" & J & ".codDeviz       " & vbCrLf & _
                              IIf(esteDecont, _
                                  "        AND " & LastLev & ".codDecont      = GR_P" & J & ".codDecont      " & vbCrLf _
                                 , "").ToString
                    ' After the last step LastLev is GR_P(I-1), and GR joins on it to supply
                    ' sirCalcul.
                    LastLev = "GR_P" & J
                    ' Codes stay real, so a calculation-string row carries the same path as the
                    ' group it belongs to.
                    SelStr0 = SelStr0 & _
                    "       , " & LastLev & ".codGrupResursa AS CR_" & J & vbCrLf
                    ' Positions stay real as well, so the row keeps its group's place in the tree.
                    SelStr = SelStr & _
                    "       , " & LastLev & ".PozitieInParinte AS Poz_" & J & vbCrLf

                    ' NULL rather than the filler 1: this row is a text line, so its level
                    ' quantities hold no value, and in progress mode the six amounts are NULL too.
                    SelStr1 = SelStr1 & _
                    "       , NULL AS   Cnt_" & J & vbCrLf & _
                                        IIf(esteDecont, _
                                            "       , NULL AS   Ofe_" & J & vbCrLf & _
                                            "       , NULL AS RzAnt_" & J & vbCrLf & _
                                            "       , NULL AS    Rz_" & J & vbCrLf & _
                                            "       , NULL AS RtAnt_" & J & vbCrLf & _
                                            "       , NULL AS    Rt_" & J & vbCrLf & _
                                            "       , NULL AS    Ad_" & J & vbCrLf _
                                           , "").ToString

                    ' NULL indexes for every intermediate level of the calculation-string row.
                    SelStr2 = SelStr2 & _
                    "       , NULL AS Idx1_" & J & vbCrLf & _
                    "       , NULL AS Idx2_" & J & vbCrLf & _
                    "       , NULL AS Idx3_" & J & vbCrLf & _
                    "       , NULL AS Idx4_" & J & vbCrLf

                    ' NULL increases for every intermediate level of the calculation-string row.
                    SelStr3 = SelStr3 & _
                    "       , NULL AS Spor1_" & J & vbCrLf & _
                    "       , NULL AS Spor2_" & J & vbCrLf & _
                    "       , NULL AS Spor3_" & J & vbCrLf & _
                    "       , NULL AS Spor4_" & J & vbCrLf

                    ' The expansion flags stay real, so a calculation-string row follows the
                    ' expanded or collapsed state of the groups above it.
                    SelStr4 = SelStr4 & _
                    "       , CASE WHEN " & LastLev & ".Expandat IS NULL THEN CAST(0 AS Bit) ELSE " & LastLev & ".Expandat END AS Xpn_" & J & vbCrLf

                Next J

                ' Calculation-string rows for the nested groups, using the same join chain. The
                ' row keeps the real CR_, Poz_ and Xpn_ values of every level it passes through,
                ' but its quantities, indexes and increases are NULL. Deeper levels still get the
                ' 1 and 0 fillers from the padding below. Only groups with a non-empty sirCalcul
                ' appear.
                SQLStr = "   SELECT " & IIf(esteDecont, "L_D_GR.codDecont", "0 AS codDecont").ToString & vbCrLf & _
                    "       , L_D_GR.codDeviz" & vbCrLf & _
                    "       , " & LastLev & ".Explicitat" & vbCrLf & _
                    "       , " & LastLev & ".codGrupResursa AS codResursa" & vbCrLf & _
                    "       , GR.codGrupResursa AS codGrupResursa" & vbCrLf & _
                    "       , " & LastLev & ".PozitieInDeviz AS PozitieInDeviz" & vbCrLf & _
                    "       , 0 AS PozitieInArticol" & vbCrLf & _
                    "       , GR.Nivel AS Nivel" & vbCrLf & _
                    "       , 0 AS codLista" & vbCrLf & _
                    "       , NULL AS CntDB" & vbCrLf & _
                    "       , " & LastLev & ".InaltimeLinieSirCalcul AS InaltimeLinie" & vbCrLf & _
                    "       , " & LastLev & ".FormulaCantitateNC AS FormulaCantitateNC " & vbCrLf & _
                    "       , NULL AS Pondere" & vbCrLf & _
                                 IIf(esteDecont, _
                                     "       , NULL AS OfeDB        " & vbCrLf & _
                                     "       , NULL AS TotalOfertat " & vbCrLf & _
                                     "       , NULL AS RzAntDB      " & vbCrLf & _
                                     "       , NULL AS RzDB         " & vbCrLf & _
                                     "       , NULL AS RtAntDB      " & vbCrLf & _
                                     "       , NULL AS RtDB         " & vbCrLf & _
                                     "       , NULL AS AdDB         " & vbCrLf & _
                                     "       , NULL AS TotalAdaugat " & vbCrLf & _
                                     "       , NULL AS Rest         " & vbCrLf _
                                    , "").ToString & _
                    "       , NULL AS SporDB1" & vbCrLf & _
                    "       , NULL AS SporDB2" & vbCrLf & _
                    "       , NULL AS SporDB3" & vbCrLf & _
                    "       , NULL AS SporDB4" & vbCrLf & _
                    "       , NULL AS  IdxDB1" & vbCrLf & _
                    "       , NULL AS  IdxDB2" & vbCrLf & _
                    "       , NULL AS  IdxDB3" & vbCrLf & _
                    "       , NULL AS  IdxDB4" & vbCrLf & _
                    "       , CAST(0 AS BIT) AS XpnDB" & vbCrLf & _
                    "       , -1 AS codPartener" & vbCrLf & _
                    "       , L_D_GR.codGrupResursa AS CR_0" & vbCrLf & _
                            SelStr0 & _
                                 Nv0_Simbol_Text & _
                    "       , L_D_GR.PozitieInDeviz AS Poz_0" & vbCrLf & _
                    "       , L_D_GR.Poz_SF AS Poz_SF" & vbCrLf & _
                            SelStr & _
                                 PstPoz_Text & _
                    "       , NULL AS   Cnt_0" & vbCrLf & _
                            IIf(esteDecont, _
                                "       , NULL AS   Ofe_0" & vbCrLf & _
                                "       , NULL AS RzAnt_0" & vbCrLf & _
                                "       , NULL AS    Rz_0" & vbCrLf & _
                                "       , NULL AS RtAnt_0" & vbCrLf & _
                                "       , NULL AS    Rt_0" & vbCrLf & _
                                "       , NULL AS    Ad_0" & vbCrLf _
                               , "").ToString & _
                            SelStr1 & _
                                 Cnt_Text & _
                    "       , NULL AS Idx1_0" & vbCrLf & _
                    "       , NULL AS Idx2_0" & vbCrLf & _
                    "       , NULL AS Idx3_0" & vbCrLf & _
                    "       , NULL AS Idx4_0" & vbCrLf & _
                            SelStr2 & _
                                 Idx_Text & _
                    "       , NULL AS Spor1_0" & vbCrLf & _
                    "       , NULL AS Spor2_0" & vbCrLf & _
                    "       , NULL AS Spor3_0" & vbCrLf & _
                    "       , NULL AS Spor4_0" & vbCrLf & _
                            SelStr3 & _
                                 Spr_Text & _
                    "       , CASE WHEN L_D_GR.Expandat IS NULL THEN CAST(0 AS Bit) ELSE L_D_GR.Expandat END AS Xpn_0" & vbCrLf & _
                            SelStr4 & _
                                 Xpn_Text & _
                    varStrSC & _
                    "   FROM  " & FromStr & " " & vbCrLf & _
                    "       INNER JOIN " & sGrupResursa & " AS GR" & vbCrLf & _
                    "            ON " & LastLev & ".PozitieInDeviz = GR.PozitieInDeviz " & vbCrLf & _
                    "           AND " & LastLev & ".codGrupResursa = GR.codGrupResursa " & vbCrLf & _
                    "           AND " & LastLev & ".codDeviz       = GR.codDeviz       " & vbCrLf & _
                            IIf(esteDecont, _
                                "           AND " & LastLev & ".codDecont      = GR.codDecont      " & vbCrLf _
                               , "").ToString & _
                    "       INNER JOIN " & sDeviz & " AS D" & vbCrLf & _
                    "            ON D.codDeviz  = GR.codDeviz       " & vbCrLf & _
                            IIf(esteDecont, _
                                "           AND D.codDecont = GR.codDecont      " & vbCrLf _
                               , "").ToString & _
                    "   WHERE L_D_GR.codDeviz IN(" & coduriDeviz & ")" & _
                            IIf(esteDecont, _
                                " AND L_D_GR.codDecont IN(" & coduriDecont & ")" _
                               , "").ToString & vbCrLf & _
                    "       AND LEN(GR.sirCalcul)>0"

                ' Appended before this pass's padding as well, so it receives exactly the same
                ' level-I fillers as the group SELECT above it.
                SQLSCorpDevizPrimitiv &= vbCrLf & "UNION ALL" & vbCrLf & SQLStr

                ' Reset again for the resource block below, which builds the chain a third time.
                ' When I = 1 the If block is skipped, and the initialisers at the top of the loop
                ' body already give empty values, because a Dim with an initialiser inside a loop
                ' runs on every pass.
                FromStr = sLink_Deviz_GrupResursa & " AS L_D_GR"
                ' LastLev goes back to L_D_GR, so the resource chain starts from the top link in
                ' every pass.
                LastLev = "L_D_GR"
                ' Without this clearing, SelStr1 to SelStr3 would still hold the NULL columns of
                ' the calculation-string SELECT, and the resource rows would lose the real
                ' quantities, indexes and increases of their intermediate groups.
                SelStr0 = ""
                ' Poz_ list cleared before the resource chain adds PozitieInParinte per level.
                SelStr = ""
                ' Cnt_ list cleared before the resource chain adds real quantities per level.
                SelStr1 = ""
                ' Idx_ list cleared before the resource chain adds real indexes per level.
                SelStr2 = ""
                ' Spor_ list cleared before the resource chain adds real increases per level.
                SelStr3 = ""
                ' Xpn_ list cleared before the resource chain adds real flags per level.
                SelStr4 = ""
            End If

            ' Every SELECT appended so far gets level-I filler columns here, each inserted just
            ' before its marker so levels pile up in ascending order inside their block. This runs
            ' after this pass's group SELECTs are appended and before the level-I resource SELECT
            ' is built. That SELECT already has real CR_I, Poz_I, Cnt_I, Idx_I, Spor_I and Xpn_I
            ' columns and would otherwise get them twice; later passes pad it for levels I+1 to
            ' MaxNivel.
            SQLSCorpDevizPrimitiv = SQLSCorpDevizPrimitiv.Replace(Xpn_Text, "       , CAST(0 AS Bit) AS Xpn_" & I & vbCrLf & Xpn_Text)
            ' Trace with MaxNivel 3 at I = 2: the top group branch already holds Xpn_0 and the
            ' Xpn_1 filler from pass 1, and now gains Xpn_2 before the marker, giving Xpn_0,
            ' Xpn_1, Xpn_2 and then the marker.
            SQLSCorpDevizPrimitiv = SQLSCorpDevizPrimitiv.Replace(Nv0_Simbol_Text, "       , 0 AS CR_" & I & vbCrLf & Nv0_Simbol_Text)
            ' Code and position fillers are 0. In the same trace, the level-1 resource branch from
            ' pass 1 holds a real CR_1 and now gains CR_2 = 0 and Poz_2 = 0.
            SQLSCorpDevizPrimitiv = SQLSCorpDevizPrimitiv.Replace(PstPoz_Text, "       , 0 AS Poz_" & I & vbCrLf & PstPoz_Text)
            ' Missing levels get quantity 1, while codes, positions, indexes and increases get 0
            ' and Xpn gets 0 bit. 1 is the value that leaves a product of Cnt_0..Cnt_MaxNivel
            ' unchanged.
            SQLSCorpDevizPrimitiv = SQLSCorpDevizPrimitiv.Replace(Cnt_Text, "       , 1 AS Cnt_" & I & vbCrLf & Cnt_Text)
            ' Each Replace inserts before the marker, so these must run in this order (Ofe, RzAnt,
            ' Rz, RtAnt, Rt, Ad), which is also the order of the real columns in SelStr1 and the
            ' resource SELECT. Swapping two of them shifts values into the wrong UNION ALL
            ' columns.
            If esteDecont Then
                ' The Ofe_I filler follows the Cnt_I filler and, like it, is 1.
                SQLSCorpDevizPrimitiv = SQLSCorpDevizPrimitiv.Replace(Cnt_Text, "       , 1 AS   Ofe_" & I & vbCrLf & Cnt_Text)
                ' RzAnt_I filler, inserted after Ofe_I.
                SQLSCorpDevizPrimitiv = SQLSCorpDevizPrimitiv.Replace(Cnt_Text, "       , 1 AS RzAnt_" & I & vbCrLf & Cnt_Text)
                ' Rz_I filler, inserted after RzAnt_I.
                SQLSCorpDevizPrimitiv = SQLSCorpDevizPrimitiv.Replace(Cnt_Text, "       , 1 AS    Rz_" & I & vbCrLf & Cnt_Text)
                ' RtAnt_I filler, inserted after Rz_I.
                SQLSCorpDevizPrimitiv = SQLSCorpDevizPrimitiv.Replace(Cnt_Text, "       , 1 AS RtAnt_" & I & vbCrLf & Cnt_Text)
                ' Rt_I filler, inserted after RtAnt_I.
                SQLSCorpDevizPrimitiv = SQLSCorpDevizPrimitiv.Replace(Cnt_Text, "       , 1 AS    Rt_" & I & vbCrLf & Cnt_Text)
                ' After Ad_I the marker sits ready for level I+1's Cnt filler, so the next pass
                ' extends the block as Cnt_(I+1), Ofe_(I+1) and so on.
                SQLSCorpDevizPrimitiv = SQLSCorpDevizPrimitiv.Replace(Cnt_Text, "       , 1 AS    Ad_" & I & vbCrLf & Cnt_Text)
            End If
            ' Fillers go in as Idx1_I..Idx4_I and Spor1_I..Spor4_I in ascending K, the same order
            ' the real per-level columns use.
            For K As Long = 1 To 4
                ' Within one K step the two Replace calls touch different markers, so interleaving
                ' them does not mix Idx and Spor columns. The result is Idx1_I to Idx4_I in one
                ' block and Spor1_I to Spor4_I in the other.
                SQLSCorpDevizPrimitiv = SQLSCorpDevizPrimitiv.Replace(Idx_Text, "       , 0 AS  Idx" & K & "_" & I & vbCrLf & Idx_Text)
                ' The Spor filler is 0, the same as the index filler.
                SQLSCorpDevizPrimitiv = SQLSCorpDevizPrimitiv.Replace(Spr_Text, "       , 0 AS Spor" & K & "_" & I & vbCrLf & Spr_Text)
            Next K

            ' Third join chain, for the resource SELECT. With I = 1 this loop is empty, FromStr is
            ' just the top link, and resources are joined directly to the groups of L_D_GR.
            For J As Long = 1 To I - 1
                ' No leading spaces are prepended here, unlike the two chains above; this changes
                ' only the layout of the text.
                FromStr = FromStr & _
                          " INNER JOIN " & sGrupResursaParinti & " AS GR_P" & J & _
                          vbCrLf & _
                          "         ON " & LastLev & ".PozitieInDeviz = GR_P" & J & _
                          ".PozitieInDeviz " & vbCrLf & _
                          "        AND " & LastLev & ".codGrupResursa = GR_P" & J & ".codParinte     " & vbCrLf & _
                          "        AND " & LastLev & ".codDeviz       = GR_P" & J & ".codDeviz       " & vbCrLf & _
                          IIf(esteDecont, _
                              "        AND " & LastLev & ".codDecont      = GR_P" & J & ".codDecont      " & vbCrLf _
                             , "").ToString
                ' After the loop LastLev is the group the resources hang from: GR_P(I-1), or
                ' L_D_GR when I = 1.
                LastLev = "GR_P" & J
                ' For a resource, the intermediate codes come from the group chain and CR_I from
                ' L_GR_R, so CR_0 to CR_I give the full path. For I = 3, for example, the codes
                ' are those of L_D_GR, GR_P1 and GR_P2, followed by the resource code.
                SelStr0 = SelStr0 & _
                "       , " & LastLev & ".codGrupResursa AS CR_" & J & vbCrLf
                ' Poz_1 to Poz_(I-1) come from PozitieInParinte, and the resource's own Poz_I
                ' comes from PozitieInArticol of its link row.
                SelStr = SelStr & _
                "       , " & LastLev & ".PozitieInParinte AS Poz_" & J & vbCrLf

                ' Real quantities of each intermediate group. With MaxNivel 3 and a level-2
                ' resource, Cnt_0 = 2, Cnt_1 = 3, Cnt_2 = 5 and the Cnt_3 filler of 1 give a
                ' product of 30.
                SelStr1 = SelStr1 & _
                "       , " & LastLev & ".Cantitate        AS   Cnt_" & J & vbCrLf & _
                                    IIf(esteDecont, _
                                        "       , " & LastLev & ".Ofertat          AS   Ofe_" & J & vbCrLf & _
                                        "       , " & LastLev & ".RealizatAnterior AS RzAnt_" & J & vbCrLf & _
                                        "       , " & LastLev & ".Realizat         AS    Rz_" & J & vbCrLf & _
                                        "       , " & LastLev & ".RenuntatAnterior AS RtAnt_" & J & vbCrLf & _
                                        "       , " & LastLev & ".Renuntat         AS    Rt_" & J & vbCrLf & _
                                        "       , " & LastLev & ".Adaugat          AS    Ad_" & J & vbCrLf _
                                       , "").ToString

                ' Real indexes of the intermediate groups. The resource's own level indexes are
                ' added after them from L_GR_R.
                SelStr2 = SelStr2 & _
                          "       , " & LastLev & ".IndexMaterial  AS Idx1_" & J & vbCrLf & _
                          "       , " & LastLev & ".IndexManopera  AS Idx2_" & J & vbCrLf & _
                          "       , " & LastLev & ".IndexUtilaj    AS Idx3_" & J & vbCrLf & _
                          "       , " & LastLev & ".IndexTransport AS Idx4_" & J & vbCrLf

                ' Real increases of the intermediate groups. The resource's own level increases
                ' are added after them from L_GR_R.
                SelStr3 = SelStr3 & _
                          "       , " & LastLev & ".SporMaterial  AS Spor1_" & J & vbCrLf & _
                          "       , " & LastLev & ".SporManopera  AS Spor2_" & J & vbCrLf & _
                          "       , " & LastLev & ".SporUtilaj    AS Spor3_" & J & vbCrLf & _
                          "       , " & LastLev & ".SporTransport AS Spor4_" & J & vbCrLf

                ' The intermediate groups' expansion flags are real here, while the resource's own
                ' Xpn_I is the constant 0 bit added in the SELECT.
                SelStr4 = SelStr4 & _
                "       , CASE WHEN " & LastLev & ".Expandat IS NULL THEN CAST(0 AS Bit) ELSE " & LastLev & ".Expandat END AS Xpn_" & J & vbCrLf

            Next J

            ' Resources linked to the group at LastLev, which is L_D_GR itself when I = 1. Nivel
            ' is I+1. CR_I, Poz_I, Cnt_I, Idx_I and Spor_I come from L_GR_R, so a resource sits
            ' one level below its group, and Xpn_I is always 0 bit. Tip 5 resources take codLista
            ' from codSursa instead of the link. R is matched on codDeviz as well as codResursa,
            ' so a resource code resolves only within its own estimate.
            SQLStr = "   SELECT " & IIf(esteDecont, "L_D_GR.codDecont", "0 AS codDecont").ToString & vbCrLf & _
                "       , L_D_GR.codDeviz" & vbCrLf & _
                "       , " & LastLev & ".Explicitat" & vbCrLf & _
                "       , L_GR_R.codResursa" & vbCrLf & _
                "       , L_GR_R.codGrupResursa" & vbCrLf & _
                "       , L_GR_R.PozitieInDeviz" & vbCrLf & _
                "       , L_GR_R.PozitieInArticol" & vbCrLf & _
                "       , " & (I + 1).ToString & " AS Nivel" & vbCrLf & _
                "       , CASE WHEN R.Tip=5 THEN codSursa ELSE L_GR_R.codLista END AS codLista" & vbCrLf & _
                "       , L_GR_R.Cantitate AS CntDB" & vbCrLf & _
                "       , L_GR_R.InaltimeLinie" & vbCrLf & _
                "       , L_GR_R.FormulaCantitateNC AS FormulaCantitateNC " & vbCrLf & _
                "       , L_GR_R.Pondere AS Pondere" & vbCrLf & _
                             IIf(esteDecont, _
                                 "       , CASE WHEN ISNULL(L_GR_R.Ofertat          ,0)=0 THEN " & NULLNum & " ELSE L_GR_R.Ofertat          END AS OfeDB        " & vbCrLf & _
                                 "       , CASE WHEN ISNULL(L_GR_R.TotalOfertat     ,0)=0 THEN " & NULLNum & " ELSE L_GR_R.TotalOfertat     END AS TotalOfertat " & vbCrLf & _
                                 "       , CASE WHEN ISNULL(L_GR_R.RealizatAnterior ,0)=0 THEN " & NULLNum & " ELSE L_GR_R.RealizatAnterior END AS RzAntDB      " & vbCrLf & _
                                 "       , CASE WHEN ISNULL(L_GR_R.Realizat         ,0)=0 THEN " & NULLNum & " ELSE L_GR_R.Realizat         END AS RzDB         " & vbCrLf & _
                                 "       , CASE WHEN ISNULL(L_GR_R.RenuntatAnterior ,0)=0 THEN " & NULLNum & " ELSE L_GR_R.RenuntatAnterior END AS RtAntDB      " & vbCrLf & _
                                 "       , CASE WHEN ISNULL(L_GR_R.Renuntat         ,0)=0 THEN " & NULLNum & " ELSE L_GR_R.Renuntat         END AS RtDB         " & vbCrLf & _
                                 "       , CASE WHEN ISNULL(L_GR_R.Adaugat          ,0)=0 THEN " & NULLNum & " ELSE L_GR_R.Adaugat          END AS AdDB         " & vbCrLf & _
                                 "       , CASE WHEN ISNULL(L_GR_R.TotalAdaugat     ,0)=0 THEN " & NULLNum & " ELSE L_GR_R.TotalAdaugat     END AS TotalAdaugat " & vbCrLf & _
                                 "       , CASE WHEN ISNULL(L_GR_R.Rest             ,0)=0 THEN " & NULLNum & " ELSE L_GR_R.Rest             END AS Rest         " & vbCrLf _
                                , "").ToString & _
                "       , CASE WHEN ISNULL(L_GR_R.SporMaterial  ,0)=0 THEN " & NULLNum & " ELSE L_GR_R.SporMaterial   END AS SporDB1" & vbCrLf & _
                "       , CASE WHEN ISNULL(L_GR_R.SporManopera  ,0)=0 THEN " & NULLNum & " ELSE L_GR_R.SporManopera   END AS SporDB2" & vbCrLf & _
                "       , CASE WHEN ISNULL(L_GR_R.SporUtilaj    ,0)=0 THEN " & NULLNum & " ELSE L_GR_R.SporUtilaj     END AS SporDB3" & vbCrLf & _
                "       , CASE WHEN ISNULL(L_GR_R.SporTransport ,0)=0 THEN " & NULLNum & " ELSE L_GR_R.SporTransport  END AS SporDB4" & vbCrLf & _
                "       , CASE WHEN ISNULL(L_GR_R.IndexMaterial ,0)=0 THEN " & NULLNum & " ELSE L_GR_R.IndexMaterial  END AS  IdxDB1" & vbCrLf & _
                "       , CASE WHEN ISNULL(L_GR_R.IndexManopera ,0)=0 THEN " & NULLNum & " ELSE L_GR_R.IndexManopera  END AS  IdxDB2" & vbCrLf & _
                "       , CASE WHEN ISNULL(L_GR_R.IndexUtilaj   ,0)=0 THEN " & NULLNum & " ELSE L_GR_R.IndexUtilaj    END AS  IdxDB3" & vbCrLf & _
                "       , CASE WHEN ISNULL(L_GR_R.IndexTransport,0)=0 THEN " & NULLNum & " ELSE L_GR_R.IndexTransport END AS  IdxDB4" & vbCrLf & _
                "       , CAST(0 AS Bit) AS XpnDB" & vbCrLf & _
                "       , R.codPartener " & vbCrLf & _
                "       , L_D_GR.codGrupResursa AS CR_0" & vbCrLf & _
                        SelStr0 & _
                "       , L_GR_R.codResursa AS CR_" & I & vbCrLf & _
                             Nv0_Simbol_Text & _
                "       , L_D_GR.PozitieInDeviz AS Poz_0" & vbCrLf & _
                "       , L_D_GR.Poz_SF AS Poz_SF" & vbCrLf & _
                        SelStr & _
                "       , L_GR_R.PozitieInArticol AS Poz_" & I & vbCrLf & _
                             PstPoz_Text & _
                "       , L_D_GR.Cantitate        AS   Cnt_0" & vbCrLf & _
                        IIf(esteDecont, _
                            "       , L_D_GR.Ofertat          AS   Ofe_0" & vbCrLf & _
                            "       , L_D_GR.RealizatAnterior AS RzAnt_0" & vbCrLf & _
                            "       , L_D_GR.Realizat         AS    Rz_0" & vbCrLf & _
                            "       , L_D_GR.RenuntatAnterior AS RtAnt_0" & vbCrLf & _
                            "       , L_D_GR.Renuntat         AS    Rt_0" & vbCrLf & _
                            "       , L_D_GR.Adaugat          AS    Ad_0" & vbCrLf _
                           , "").ToString & _
                        SelStr1 & _
                "       , L_GR_R.Cantitate        AS   Cnt_" & I & vbCrLf & _
                                IIf(esteDecont, _
                                    "       , L_GR_R.Ofertat          AS   Ofe_" & I & vbCrLf & _
                                    "       , L_GR_R.RealizatAnterior AS RzAnt_" & I & vbCrLf & _
                                    "       , L_GR_R.Realizat         AS    Rz_" & I & vbCrLf & _
                                    "       , L_GR_R.RenuntatAnterior AS RtAnt_" & I & vbCrLf & _
                                    "       , L_GR_R.Renuntat         AS    Rt_" & I & vbCrLf & _
                                    "       , L_GR_R.Adaugat          AS    Ad_" & I & vbCrLf _
                                   , "").ToString & _
                             Cnt_Text & _
                "       , L_D_GR.IndexMaterial  AS Idx1_0" & vbCrLf & _
                "       , L_D_GR.IndexManopera  AS Idx2_0" & vbCrLf & _
                "       , L_D_GR.IndexUtilaj    AS Idx3_0" & vbCrLf & _
                "       , L_D_GR.IndexTransport AS Idx4_0 " & vbCrLf & _
                        SelStr2 & _
                "       , L_GR_R.IndexMaterial  AS Idx1_" & I & vbCrLf & _
                "       , L_GR_R.IndexManopera  AS Idx2_" & I & vbCrLf & _
                "       , L_GR_R.IndexUtilaj    AS Idx3_" & I & vbCrLf & _
                "       , L_GR_R.IndexTransport AS Idx4_" & I & vbCrLf & _
                             Idx_Text & _
                "       , L_D_GR.SporMaterial  AS Spor1_0" & vbCrLf & _
                "       , L_D_GR.SporManopera  AS Spor2_0" & vbCrLf & _
                "       , L_D_GR.SporUtilaj    AS Spor3_0" & vbCrLf & _
                "       , L_D_GR.SporTransport AS Spor4_0" & vbCrLf & _
                        SelStr3 & _
                "       , L_GR_R.SporMaterial  AS Spor1_" & I & vbCrLf & _
                "       , L_GR_R.SporManopera  AS Spor2_" & I & vbCrLf & _
                "       , L_GR_R.SporUtilaj    AS Spor3_" & I & vbCrLf & _
                "       , L_GR_R.SporTransport AS Spor4_" & I & vbCrLf & _
                             Spr_Text & _
                "       , CASE WHEN L_D_GR.Expandat IS NULL THEN CAST(0 AS Bit) ELSE L_D_GR.Expandat END AS Xpn_0" & vbCrLf & _
                        SelStr4 & _
                "       , CAST(0 AS Bit) AS Xpn_" & I & vbCrLf & _
                             Xpn_Text & _
                        varStrR & _
                        "   FROM " & FromStr & vbCrLf & _
                        "       INNER JOIN " & sLink_GrupResursa_Resursa & " AS L_GR_R" & vbCrLf & _
                        "            ON " & LastLev & ".PozitieInDeviz = L_GR_R.PozitieInDeviz " & vbCrLf & _
                        "           AND " & LastLev & ".codGrupResursa = L_GR_R.codGrupResursa " & vbCrLf & _
                        "           AND " & LastLev & ".codDeviz       = L_GR_R.codDeviz       " & vbCrLf & _
                                IIf(esteDecont, _
                                    "           AND " & LastLev & ".codDecont      = L_GR_R.codDecont      " & vbCrLf _
                                   , "").ToString & _
                        "       INNER JOIN " & sResursa & " AS R" & vbCrLf & _
                        "            ON L_GR_R.codResursa = R.codResursa " & vbCrLf & _
                        "           AND L_GR_R.codDeviz   = R.codDeviz   " & vbCrLf & _
                                IIf(esteDecont, _
                                    "           AND L_GR_R.codDecont  = R.codDecont  " & vbCrLf _
                                   , "").ToString & _
                        "       INNER JOIN " & sDeviz & " AS D" & vbCrLf & _
                        "            ON D.codDeviz  = R.codDeviz       " & vbCrLf & _
                                IIf(esteDecont, _
                                    "           AND D.codDecont = R.codDecont      " & vbCrLf _
                                   , "").ToString & _
                        "   WHERE L_D_GR.codDeviz IN(" & coduriDeviz & ")" & _
                                IIf(esteDecont, _
                                    " AND L_D_GR.codDecont IN(" & coduriDecont & ")" _
                                   , "").ToString

            ' Appended after the level-I padding, because this SELECT already holds its own
            ' level-I columns.
            SQLSCorpDevizPrimitiv &= vbCrLf & vbCrLf & "UNION ALL" & vbCrLf & vbCrLf & SQLStr
        Next I

        ' Markers are removed only after the loop, because each level's padding needs them in
        ' place. CntDec_Text is not listed here because every use of varStrGR has already replaced
        ' it.
        SQLSCorpDevizPrimitiv = SQLSCorpDevizPrimitiv.Replace(Nv0_Simbol_Text, "")
        ' Deleting a marker leaves behind the columns inserted before it, in ascending level
        ' order. The last resource SELECT was never padded, and it needs no padding because its
        ' real columns already reach MaxNivel.
        SQLSCorpDevizPrimitiv = SQLSCorpDevizPrimitiv.Replace(PstPoz_Text, "")
        ' In estimate mode the Cnt block ends as Cnt_0 to Cnt_MaxNivel. In progress mode each
        ' level's Cnt_ is followed by its Ofe_ to Ad_ columns.
        SQLSCorpDevizPrimitiv = SQLSCorpDevizPrimitiv.Replace(Cnt_Text, "")
        ' The index block ends as Idx1_0 to Idx4_0, then Idx1_1 to Idx4_1, and so on up to
        ' MaxNivel.
        SQLSCorpDevizPrimitiv = SQLSCorpDevizPrimitiv.Replace(Idx_Text, "")
        ' The increase block ends in the same pattern, as Spor1_0 to Spor4_0 up to Spor1_MaxNivel
        ' to Spor4_MaxNivel.
        SQLSCorpDevizPrimitiv = SQLSCorpDevizPrimitiv.Replace(Spr_Text, "")
        ' The order of these six calls does not matter, because the markers are distinct and none
        ' of them contains another.
        SQLSCorpDevizPrimitiv = SQLSCorpDevizPrimitiv.Replace(Xpn_Text, "")

        ' Returned without ORDER BY or an outer query. The CR_ and Poz_ level columns are what
        ' place each row in the tree.
        Return SQLSCorpDevizPrimitiv
    End Function
#End Region

End Class
