' Loads recapitulation index rows for a list of devize or deconturi into a report DataTable, then
' prepares that data for display. FillIndiciRecapitulatie chooses the target table and the codes.
' FillIndiciRecapitulatieEfectiv takes the SQL from getSQLS_FillIndiciRecapitulatii, refills the
' table through the shared adapter and, for most report types, runs SplitareSFInDevize and
' seteazaValoriArticolResListaRotunjit before setExpression_IndiciRecapitulatie. The adapter's
' SelectCommand text is overwritten on every call, so any later use of that adapter must set its
' own command. Option Compare Text makes the string comparisons in this file case-insensitive.
Option Compare Text

Partial Public Class utilsRapoarte

#Region "Indici recapitulatie"

    ''' <summary>
    ''' Uses the instance dataset _DSRap, so it cannot be shared like the methods below. The
    ''' cumulated option sends a single code into IndiciRecapitulatieCumulataC5; otherwise the full
    ''' code lists go into tmpJoinLinkRecapitulatiiIndici.
    ''' </summary>
    Private Sub FillIndiciRecapitulatie(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow, ByRef adp As SqlClient.SqlDataAdapter, _
                                        ByVal tipRaport As tipRaportC5, ByVal coduriDeviz As String, ByVal coduriDecont As String, _
                                        ByVal raportConversie As Decimal, ByVal investitieP91 As Boolean, _
                                    ByVal CalculRotunjit As Boolean)
        ' In cumulated mode, only the last code of the comma-separated list is kept.
        If linieOptiuni.RecapitulatieCumulataC5 Then
            's-a cerut sa lucreze doar pentru ultimul deviz/decont
            Dim cod_Deviz As String = ""
            ' Only one of cod_Deviz and cod_Decont gets a value. The other stays empty, which the
            ' SQL builder accepts because it reads coduriDeviz only when coduriDecont is empty.
            Dim cod_Decont As String = ""
            ' Deconturi take precedence over devize, matching the branch order in
            ' getSQLS_FillIndiciRecapitulatii.
            If coduriDecont <> "" Then
                ' Example: "12, 15, 20" splits into "12", " 15", " 20"; the last item is trimmed
                ' to "20". A list with no comma yields the whole string, trimmed.
                cod_Decont = coduriDecont.Split(",")(coduriDecont.Split(",").Length - 1).Trim
            Else 'suficent sa foloseasca lista codurilor de devize
                ' Used only when no decont codes were given, so the devize list alone decides
                ' which rows load.
                cod_Deviz = coduriDeviz.Split(",")(coduriDeviz.Split(",").Length - 1).Trim
            End If
            ' Same call as the other branch, but with the cumulated table and a single code.
            FillIndiciRecapitulatieEfectiv(linieOptiuni, adp, _DSRap, _DSRap.IndiciRecapitulatieCumulataC5, tipRaport, cod_Deviz, cod_Decont, _
                                           raportConversie, investitieP91, CalculRotunjit)
        Else
            FillIndiciRecapitulatieEfectiv(linieOptiuni, adp, _DSRap, _DSRap.tmpJoinLinkRecapitulatiiIndici, tipRaport, coduriDeviz, coduriDecont, _
                                           raportConversie, investitieP91, CalculRotunjit)
        End If

    End Sub

    ''' <summary>
    ''' Shared worker: dtIndici is the table to fill and dsRap the dataset whose tmpCorpDeviz and
    ''' options the later steps use. Steps run in order: query, refill, optional split and rounding,
    ''' then expressions.
    ''' </summary>
    Private Shared Sub FillIndiciRecapitulatieEfectiv(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow, ByRef adp As SqlClient.SqlDataAdapter, _
                                               ByRef dsRap As DSRapoarte, ByRef dtIndici As DataTable, _
                                               ByVal tipRaport As tipRaportC5, ByVal coduriDeviz As String, ByVal coduriDecont As String, _
                                               ByVal raportConversie As Decimal, ByVal investitieP91 As Boolean, _
                                    ByVal CalculRotunjit As Boolean)
        ' Replaces whatever command text the adapter held. Its connection and parameters are left
        ' as the caller set them.
        adp.SelectCommand.CommandText = getSQLS_FillIndiciRecapitulatii(coduriDeviz, coduriDecont)
        ' Clearing first means the table holds only this query's rows. Without it, Fill would
        ' merge them with rows from a previous report.
        dtIndici.Clear()
        adp.Fill(dtIndici)

        ' Report types LA4 and LA5 skip the split and rounding steps. Every other value of
        ' tipRaportC5 runs both.
        Select Case tipRaport
            Case tipRaportC5.LA4, tipRaportC5.LA5
                'nu e nevoie de coloanele de recapitulatie
            Case Else
                ' Split and rounding both finish before setExpression_IndiciRecapitulatie is
                ' called below.
                SplitareSFInDevize(linieOptiuni, dsRap)
                seteazaValoriArticolResListaRotunjit(dsRap.tmpCorpDeviz, linieOptiuni, CalculRotunjit)
        End Select


        ' Runs for every report type, with the currency type and conversion ratio from the caller
        ' and the options row.
        setExpression_IndiciRecapitulatie(dsRap, dtIndici, linieOptiuni.Moneda_Tip, raportConversie, investitieP91, CalculRotunjit, linieOptiuni)

    End Sub

    ''' <summary>
    ''' Builds one SELECT over indices joined to recapitulations and to the deviz or decont-deviz
    ''' link. Both code lists are inserted verbatim into an IN(...) clause, so they must already be
    ''' valid SQL list items.
    ''' </summary>
    Public Shared Function getSQLS_FillIndiciRecapitulatii(ByVal coduriDeviz As String, ByVal coduriDecont As String) As String
        Dim strSQL As String
        Dim tabIndici As String = "Indici"
        Dim tabRecaps As String = "Recapitulatie"
        Dim strJoinTables As String = "Deviz"
        ' In deviz mode this prefix produces the constant column "0 AS codDecont", so both modes
        ' return the same column set. In decont mode it becomes "I.codDecont".
        Dim prefixDecont As String = "0 AS "

        ' A non-empty decont list switches all three tables to their decont variants. The join
        ' conditions and the WHERE clause then use codDecont as well.
        If coduriDecont <> "" Then
            tabIndici = "IndiciDecont"
            tabRecaps = "RecapitulatieDecont"
            strJoinTables = "Link_Decont_Deviz"
            prefixDecont = "I."
        End If

        ' codDeviz is selected twice, once as codDevizOriginal, so the original value is still
        ' available if codDeviz is later changed in the DataTable. Totals come in six numbered
        ' buckets (0 to 5) for each category. ISNULL turns missing recapitulation or deviz values
        ' into 0, so later arithmetic never meets DBNull. The INNER JOINs drop indices that have
        ' no matching recapitulation or link row. ORDER BY Nivel, Pozitie fixes the order in which
        ' rows enter the table. Example in deviz mode with "20": FROM Indici joined to
        ' Recapitulatie and Deviz, WHERE D.codDeviz IN(20).
        strSQL = "   SELECT " & prefixDecont & "codDecont," & _
               vbCrLf & "       I.codDeviz, I.codDeviz As codDevizOriginal, I.codIndice, I.codRecapitulatie, I.Denumire, I.Nivel, I.Pozitie, " & _
               vbCrLf & "       I.AplicatMaterial, I.AplicatGreutateMaterial, I.AplicatManopera, I.AplicatOreManopera, I.AplicatUtilaj, I.AplicatTransport, " & _
               vbCrLf & "       I.TipValoare, I.Valoare, R.Denumire AS DenumireRecapitulatie, " & _
               vbCrLf & "       ISNULL(        R.TotalIndiciMaterial_0,0) AS         TotalIndiciMaterial_0, " & _
               vbCrLf & "       ISNULL(        R.TotalIndiciMaterial_1,0) AS         TotalIndiciMaterial_1, " & _
               vbCrLf & "       ISNULL(        R.TotalIndiciMaterial_2,0) AS         TotalIndiciMaterial_2, " & _
               vbCrLf & "       ISNULL(        R.TotalIndiciMaterial_3,0) AS         TotalIndiciMaterial_3, " & _
               vbCrLf & "       ISNULL(        R.TotalIndiciMaterial_4,0) AS         TotalIndiciMaterial_4, " & _
               vbCrLf & "       ISNULL(        R.TotalIndiciMaterial_5,0) AS         TotalIndiciMaterial_5, " & _
               vbCrLf & "       ISNULL(R.TotalIndiciGreutateMaterial_0,0) AS TotalIndiciGreutateMaterial_0, " & _
               vbCrLf & "       ISNULL(R.TotalIndiciGreutateMaterial_1,0) AS TotalIndiciGreutateMaterial_1, " & _
               vbCrLf & "       ISNULL(R.TotalIndiciGreutateMaterial_2,0) AS TotalIndiciGreutateMaterial_2, " & _
               vbCrLf & "       ISNULL(R.TotalIndiciGreutateMaterial_3,0) AS TotalIndiciGreutateMaterial_3, " & _
               vbCrLf & "       ISNULL(R.TotalIndiciGreutateMaterial_4,0) AS TotalIndiciGreutateMaterial_4, " & _
               vbCrLf & "       ISNULL(R.TotalIndiciGreutateMaterial_5,0) AS TotalIndiciGreutateMaterial_5, " & _
               vbCrLf & "       ISNULL(        R.TotalIndiciManopera_0,0) AS         TotalIndiciManopera_0, " & _
               vbCrLf & "       ISNULL(        R.TotalIndiciManopera_1,0) AS         TotalIndiciManopera_1, " & _
               vbCrLf & "       ISNULL(        R.TotalIndiciManopera_2,0) AS         TotalIndiciManopera_2, " & _
               vbCrLf & "       ISNULL(        R.TotalIndiciManopera_3,0) AS         TotalIndiciManopera_3, " & _
               vbCrLf & "       ISNULL(        R.TotalIndiciManopera_4,0) AS         TotalIndiciManopera_4, " & _
               vbCrLf & "       ISNULL(        R.TotalIndiciManopera_5,0) AS         TotalIndiciManopera_5, " & _
               vbCrLf & "       ISNULL(     R.TotalIndiciOreManopera_0,0) AS      TotalIndiciOreManopera_0, " & _
               vbCrLf & "       ISNULL(     R.TotalIndiciOreManopera_1,0) AS      TotalIndiciOreManopera_1, " & _
               vbCrLf & "       ISNULL(     R.TotalIndiciOreManopera_2,0) AS      TotalIndiciOreManopera_2, " & _
               vbCrLf & "       ISNULL(     R.TotalIndiciOreManopera_3,0) AS      TotalIndiciOreManopera_3, " & _
               vbCrLf & "       ISNULL(     R.TotalIndiciOreManopera_4,0) AS      TotalIndiciOreManopera_4, " & _
               vbCrLf & "       ISNULL(     R.TotalIndiciOreManopera_5,0) AS      TotalIndiciOreManopera_5, " & _
               vbCrLf & "       ISNULL(          R.TotalIndiciUtilaj_0,0) AS           TotalIndiciUtilaj_0, " & _
               vbCrLf & "       ISNULL(          R.TotalIndiciUtilaj_1,0) AS           TotalIndiciUtilaj_1, " & _
               vbCrLf & "       ISNULL(          R.TotalIndiciUtilaj_2,0) AS           TotalIndiciUtilaj_2, " & _
               vbCrLf & "       ISNULL(          R.TotalIndiciUtilaj_3,0) AS           TotalIndiciUtilaj_3, " & _
               vbCrLf & "       ISNULL(          R.TotalIndiciUtilaj_4,0) AS           TotalIndiciUtilaj_4, " & _
               vbCrLf & "       ISNULL(          R.TotalIndiciUtilaj_5,0) AS           TotalIndiciUtilaj_5, " & _
               vbCrLf & "       ISNULL(       R.TotalIndiciTransport_0,0) AS        TotalIndiciTransport_0, " & _
               vbCrLf & "       ISNULL(       R.TotalIndiciTransport_1,0) AS        TotalIndiciTransport_1, " & _
               vbCrLf & "       ISNULL(       R.TotalIndiciTransport_2,0) AS        TotalIndiciTransport_2, " & _
               vbCrLf & "       ISNULL(       R.TotalIndiciTransport_3,0) AS        TotalIndiciTransport_3, " & _
               vbCrLf & "       ISNULL(       R.TotalIndiciTransport_4,0) AS        TotalIndiciTransport_4, " & _
               vbCrLf & "       ISNULL(       R.TotalIndiciTransport_5,0) AS        TotalIndiciTransport_5, " & _
               vbCrLf & "       ISNULL(            D.GreutateMateriale,0) AS             GreutateMateriale, " & _
               vbCrLf & "       ISNULL(                  D.OreManopera,0) AS                   OreManopera, " & _
               vbCrLf & "       ISNULL(             D.CheltDirMaterial,0) AS              CheltDirMaterial, " & _
               vbCrLf & "       ISNULL(    D.ValoareMaterialBeneficiar,0) AS     ValoareMaterialBeneficiar, " & _
               vbCrLf & "       ISNULL(        D.TipMaterialBeneficiar,0) AS         TipMaterialBeneficiar, " & _
               vbCrLf & "       ISNULL(             D.CheltDirManopera,0) AS              CheltDirManopera, " & _
               vbCrLf & "       ISNULL(               D.CheltDirUtilaj,0) AS                CheltDirUtilaj, " & _
               vbCrLf & "       ISNULL(            D.CheltDirTransport,0) AS             CheltDirTransport, " & _
               vbCrLf & "       ISNULL(                      D.SporMan,0) AS                       SporMan, " & _
               vbCrLf & "       ISNULL(                      D.SporMat,0) AS                       SporMat, " & _
               vbCrLf & "       ISNULL(                      D.SporTra,0) AS                       SporTra, " & _
               vbCrLf & "       ISNULL(                      D.SporUti,0) AS                       SporUti " & _
               vbCrLf & "   FROM " & tabIndici & " AS I " & _
               vbCrLf & "       INNER JOIN " & tabRecaps & " AS R" & _
               vbCrLf & "            ON I.codDeviz         = R.codDeviz " & _
               vbCrLf & "           AND I.codRecapitulatie = R.codRecapitulatie" & _
               IIf(coduriDecont <> "", vbCrLf & "           AND I.codDecont        = R.codDecont", "").ToString & _
               vbCrLf & "       INNER JOIN " & strJoinTables & " AS D" & _
               vbCrLf & "            ON R.codDeviz  = D.codDeviz" & _
               IIf(coduriDecont <> "", vbCrLf & "           AND R.codDecont = D.codDecont", "").ToString & _
               vbCrLf & "   WHERE " & IIf(coduriDecont <> "", "I.codDecont IN(" & coduriDecont & ")", "D.codDeviz IN(" & coduriDeviz & ")").ToString & _
               vbCrLf & "   ORDER BY I.Nivel, I.Pozitie"

        ' The result is plain text. Nothing is executed here; the caller sets it as the command
        ' and runs it.
        Return strSQL
    End Function

#End Region

End Class
