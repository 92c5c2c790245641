' Prepares the report tables of a cost estimate (the DSRapoarte dataset) before they are rendered.
' It rebuilds rounded unit prices of NC rows from their component rows, gives each SF row and what
' follows it its own copied estimate number in the Deviz, Recapitulatie and link tables, and
' converts the money fields of Deviz rows to another currency. Every routine changes the dataset
' rows in place and keeps no state between calls. Option Compare Text makes every string test
' here, such as Sursa = "NC" or moneda <> "lei", ignore letter case.
Option Compare Text

Imports Excel = Microsoft.Office.Interop.Excel
Imports GarneTo.ConstraintesPiecesMarchesPublicLibrary.Proprietes
Imports GarneTo.Utilitare.Optim
Imports System.Media
Imports GarneTo.Utilitare.decodEdD
Imports GarneTo.Utilitare
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports DevizD.DSRapoarte
Imports System.Management
Imports GarneTo.Utilitare.dbEdDev
Imports GarneTo.Utilitare.utilEdDev
Imports GarneTo.Utilitare.mathEdDev
Imports GarneTo.Componente
Imports System.Web
Imports GarneTo.Structuri.Deviz
Imports GarneTo.Utilitare.siteWEB

Partial Public Class utilsRapoarte

    ''' <summary>
    ''' Walks the estimate body rows in report order and rounds each A row's four prices to the
    ''' configured unit-price decimals. With CalculRotunjitNC set, it also rebuilds each NC row's
    ''' unit prices from the totals of the A, R and L rows that follow it and match its position. An
    ''' NC row is only finished when the next NC row or the end of the table is reached. Its
    ''' Pret1..Pret4 become summed total / CantitateCuSporRot, and they are copied into
    ''' Pret1_Reteta..Pret4_Reteta.
    ''' </summary>
    Public Shared Sub seteazaValoriArticolResListaRotunjit(ByRef dtCD As DSRapoarte.tmpCorpDevizDataTable,
                                                       ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow,
                                                       ByVal CalculRotunjit As Boolean)
        ' When rounding is off, no row is touched at all.
        If CalculRotunjit = True Then
            ' ArticolPrec is the last NC row seen, and PretTot1..4 collect the totals of its
            ' matching component rows until that row is finished.
            Dim ArticolPrec As DSRapoarte.tmpCorpDevizRow = Nothing
            Dim PretTot1 As Decimal = 0 : Dim PretTot2 As Decimal = 0 : Dim PretTot3 As Decimal = 0 : Dim PretTot4 As Decimal = 0
            ' The accumulation below depends on this order placing each NC row before its own
            ' component rows and before the next NC row. The order comes from
            ' getCorpDevizOrderByColumns with the deepest Nivel minus one.
            For Each linieTmp As DSRapoarte.tmpCorpDevizRow In dtCD.Select("", getCorpDevizOrderByColumns("", getIntegerValue(dtCD.Compute("MAX(Nivel)", "")) - 1))
                'seteaza valoarea corecta a pretului rotunjit pentru articolul curent
                'modif: 13.07.2010
                If linieTmp.Sursa = "A" Then
                    '26.01.2012
                    linieTmp.Pret1 = Math.Round(getDecimalValue(linieTmp.Item("Pret1_Reteta")), CInt(linieOptiuni.Numar_zecimale_afisat_Pret_unitar), MidpointRounding.AwayFromZero)
                    ' Like Pret1 above, each price is its recipe price rounded half away from
                    ' zero. For example, 2.345 rounded to 2 decimals gives 2.35, where default
                    ' banker's rounding would give 2.34.
                    linieTmp.Pret2 = Math.Round(getDecimalValue(linieTmp.Item("Pret2_Reteta")), CInt(linieOptiuni.Numar_zecimale_afisat_Pret_unitar), MidpointRounding.AwayFromZero)
                    linieTmp.Pret3 = Math.Round(getDecimalValue(linieTmp.Item("Pret3_Reteta")), CInt(linieOptiuni.Numar_zecimale_afisat_Pret_unitar), MidpointRounding.AwayFromZero)
                    linieTmp.Pret4 = Math.Round(getDecimalValue(linieTmp.Item("Pret4_Reteta")), CInt(linieOptiuni.Numar_zecimale_afisat_Pret_unitar), MidpointRounding.AwayFromZero)
                    If linieOptiuni.CalculRotunjitNC = True Then
                        '26.01.2012
                        If Not (ArticolPrec Is Nothing) Then
                            ' An A row counts toward the open NC row only if it shares CodDeviz,
                            ' codDecont, Poz_SF, Poz_0 and CR_0, and sits exactly one Nivel
                            ' deeper. CR_0 is compared as text, so two DBNull values match as
                            ' equal empty strings.
                            If linieTmp.CodDeviz = ArticolPrec.CodDeviz _
                                AndAlso linieTmp.codDecont = ArticolPrec.codDecont _
                                AndAlso linieTmp.Poz_SF = ArticolPrec.Poz_SF _
                                AndAlso linieTmp.Poz_0 = ArticolPrec.Poz_0 _
                                AndAlso linieTmp("CR_0").ToString = ArticolPrec("CR_0").ToString _
                                AndAlso linieTmp.Nivel = ArticolPrec.Nivel + 1 Then
                                ' The totals add up over the whole group, so several matching rows
                                ' simply sum; nothing is added before the first NC row exists.
                                PretTot1 += linieTmp.PretTotal1
                                PretTot2 += linieTmp.PretTotal2
                                PretTot3 += linieTmp.PretTotal3
                                PretTot4 += linieTmp.PretTotal4
                                '26.01.2012
                            End If
                        End If
                    End If
                ElseIf linieTmp.Sursa = "NC" Then
                    If linieOptiuni.CalculRotunjitNC = True Then
                        If Not (ArticolPrec Is Nothing) Then
                            ' A new NC row closes the previous one. Its currency columns are all
                            ' set to the converted currency, because its prices are rebuilt from
                            ' the totals.
                            ArticolPrec.Item("Moneda1") = ArticolPrec.MonedaConvertit
                            ArticolPrec.Item("Moneda2") = ArticolPrec.MonedaConvertit
                            ArticolPrec.Item("Moneda3") = ArticolPrec.MonedaConvertit
                            ArticolPrec.Item("Moneda4") = ArticolPrec.MonedaConvertit
                            ArticolPrec.Item("Moneda5") = ArticolPrec.MonedaConvertit
                            ArticolPrec.Item("Moneda6") = ArticolPrec.MonedaConvertit
                            ArticolPrec.Item("Moneda7") = ArticolPrec.MonedaConvertit
                            ' A zero quantity gives zero prices instead of a division error. For
                            ' example, children totalling 10 and 30 with CantitateCuSporRot 4 give
                            ' Pret1 = 40 / 4 = 10.
                            If getDecimalValue(ArticolPrec.Item("CantitateCuSporRot")) <> 0 Then
                                ArticolPrec.Pret1 = PretTot1 / getDecimalValue(ArticolPrec.Item("CantitateCuSporRot"))
                                ArticolPrec.Pret2 = PretTot2 / getDecimalValue(ArticolPrec.Item("CantitateCuSporRot"))
                                ArticolPrec.Pret3 = PretTot3 / getDecimalValue(ArticolPrec.Item("CantitateCuSporRot"))
                                ArticolPrec.Pret4 = PretTot4 / getDecimalValue(ArticolPrec.Item("CantitateCuSporRot"))
                            Else
                                ArticolPrec.Pret1 = 0
                                ArticolPrec.Pret2 = 0
                                ArticolPrec.Pret3 = 0
                                ArticolPrec.Pret4 = 0
                            End If
                            ' The rebuilt prices are stored back as recipe prices, so later reads
                            ' of Pret*_Reteta see the values derived from the components.
                            ArticolPrec.Item("Pret1_Reteta") = ArticolPrec.Pret1
                            ArticolPrec.Item("Pret2_Reteta") = ArticolPrec.Pret2
                            ArticolPrec.Item("Pret3_Reteta") = ArticolPrec.Pret3
                            ArticolPrec.Item("Pret4_Reteta") = ArticolPrec.Pret4
                            ' Reset so the next NC row starts its own sum from zero.
                            PretTot1 = 0 : PretTot2 = 0 : PretTot3 = 0 : PretTot4 = 0
                        End If
                    End If
                    ' The current NC row becomes the open group even when CalculRotunjitNC is off,
                    ' though then nothing reads it.
                    ArticolPrec = linieTmp
                ElseIf linieTmp.Sursa = "R" Then
                    If linieOptiuni.CalculRotunjitNC Then
                        If Not (ArticolPrec Is Nothing) Then
                            ' R rows use the same match as A rows, including the one-level-deeper
                            ' rule, but their own prices are not rounded.
                            If linieTmp.CodDeviz = ArticolPrec.CodDeviz _
                                AndAlso linieTmp.codDecont = ArticolPrec.codDecont _
                                AndAlso linieTmp.Poz_SF = ArticolPrec.Poz_SF _
                                AndAlso linieTmp.Poz_0 = ArticolPrec.Poz_0 _
                                AndAlso linieTmp("CR_0").ToString = ArticolPrec("CR_0").ToString _
                                AndAlso linieTmp.Nivel = ArticolPrec.Nivel + 1 Then
                                PretTot1 += linieTmp.PretTotal1
                                PretTot2 += linieTmp.PretTotal2
                                PretTot3 += linieTmp.PretTotal3
                                PretTot4 += linieTmp.PretTotal4
                            End If
                        End If
                    End If
                ElseIf linieTmp.Sursa = "L" Then
                    If linieOptiuni.CalculRotunjitNC Then
                        If Not (ArticolPrec Is Nothing) Then
                            ' L rows match without the Nivel test, so a matching L row at any
                            ' depth adds to the open NC row.
                            If linieTmp.CodDeviz = ArticolPrec.CodDeviz _
                                AndAlso linieTmp.codDecont = ArticolPrec.codDecont _
                                AndAlso linieTmp.Poz_SF = ArticolPrec.Poz_SF _
                                AndAlso linieTmp.Poz_0 = ArticolPrec.Poz_0 _
                                AndAlso linieTmp("CR_0").ToString = ArticolPrec("CR_0").ToString Then
                                PretTot1 += linieTmp.PretTotal1
                                PretTot2 += linieTmp.PretTotal2
                                PretTot3 += linieTmp.PretTotal3
                                PretTot4 += linieTmp.PretTotal4
                            End If
                        End If
                    End If
                End If
            Next
            'sfarsit 26.01.2012
            If linieOptiuni.CalculRotunjitNC = True Then
                ' The last NC row has no later NC row to close it, so it is finished here with
                ' whatever totals remain.
                If Not (ArticolPrec Is Nothing) Then
                    ArticolPrec.Item("Moneda1") = ArticolPrec.MonedaConvertit
                    ArticolPrec.Item("Moneda2") = ArticolPrec.MonedaConvertit
                    ArticolPrec.Item("Moneda3") = ArticolPrec.MonedaConvertit
                    ArticolPrec.Item("Moneda4") = ArticolPrec.MonedaConvertit
                    ArticolPrec.Item("Moneda5") = ArticolPrec.MonedaConvertit
                    ArticolPrec.Item("Moneda6") = ArticolPrec.MonedaConvertit
                    ArticolPrec.Item("Moneda7") = ArticolPrec.MonedaConvertit
                    If getDecimalValue(ArticolPrec.Item("CantitateCuSporRot")) <> 0 Then
                        ArticolPrec.Pret1 = PretTot1 / getDecimalValue(ArticolPrec.Item("CantitateCuSporRot"))
                        ArticolPrec.Pret2 = PretTot2 / getDecimalValue(ArticolPrec.Item("CantitateCuSporRot"))
                        ArticolPrec.Pret3 = PretTot3 / getDecimalValue(ArticolPrec.Item("CantitateCuSporRot"))
                        ArticolPrec.Pret4 = PretTot4 / getDecimalValue(ArticolPrec.Item("CantitateCuSporRot"))
                    Else
                        ArticolPrec.Pret1 = 0
                        ArticolPrec.Pret2 = 0
                        ArticolPrec.Pret3 = 0
                        ArticolPrec.Pret4 = 0
                    End If
                    ArticolPrec.Item("Pret1_Reteta") = ArticolPrec.Pret1
                    ArticolPrec.Item("Pret2_Reteta") = ArticolPrec.Pret2
                    ArticolPrec.Item("Pret3_Reteta") = ArticolPrec.Pret3
                    ArticolPrec.Item("Pret4_Reteta") = ArticolPrec.Pret4
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' When detailed recapitulation per SF is on, every body row gets a new estimate number. The
    ''' number moves up for each SF row and each change of original CodDeviz. For each new number,
    ''' the Deviz, Recapitulatie and tmpJoinLinkRecapitulatiiIndici rows of the original code are
    ''' copied under that number, and the original rows stay in place.
    ''' </summary>
    Private Shared Sub SplitareSFInDevize(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow, DSRap As DSRapoarte)
        ' Without any SF row nothing is split or renumbered.
        If linieOptiuni.RecapitulatieDetaliataPeSF = True AndAlso (DSRap.tmpCorpDeviz.Select("Sursa = 'SF'").Length > 0) Then 'si numai daca exista SF-uri
            ' New numbers start above the highest code in the body. Every copied row's code is
            ' therefore larger than any original code, and the selects below never pick up a copy.
            Dim codDeviz As Long = getLongValue(DSRap.tmpCorpDeviz.Compute("MAX(codDeviz)", ""))
            Dim codDeviz_Prec As Long = 0
            ' The first ParametriDecont row is pointed at the first new number, max + 1.
            If DSRap.ParametriDecont.Rows.Count > 0 Then
                CType(DSRap.ParametriDecont.Rows(0), DSRapoarte.ParametriDecontRow).codDeviz = codDeviz + 1
            End If
            ' Select returns a fixed array, so adding rows inside the loop does not change what is
            ' iterated. Example: max 3 and rows (code 3), (SF, code 3), (code 3) are renumbered to
            ' 4, 5, 5.
            For Each LinieCorpDevizTT As DSRapoarte.tmpCorpDevizRow In DSRap.tmpCorpDeviz.Select("", getCorpDevizOrderByColumns("", getIntegerValue(DSRap.tmpCorpDeviz.Compute("MAX(Nivel)", "")) - 1))
                'pune numarul corespunzator codDeviz-urilor separate in functie de SFuri
                If (LinieCorpDevizTT.Sursa = "SF") Or (LinieCorpDevizTT.CodDeviz <> codDeviz_Prec) Then
                    ' Reached for each SF row and at each change of original code.
                    codDeviz += 1
                    'copiaza o linie in script in datele de deviz
                    For Each LinieDevizTT As DSRapoarte.DevizRow In DSRap.Deviz.Select("codDeviz=" & LinieCorpDevizTT.CodDeviz)
                        Dim linieDevTTPrec As DSRapoarte.DevizRow = LinieDevizTT
                        Dim linieDevTTCurent As DSRapoarte.DevizRow = DSRap.Deviz.NewDevizRow
                        'copiaza valorile celorlalte campuri
                        For Each coloanaDev As DataColumn In DSRap.Deviz.Columns
                            ' Read-only and expression columns cannot be assigned, so only plain
                            ' writable columns are copied. Expression columns recompute on the new
                            ' row.
                            If coloanaDev.ReadOnly = False Then
                                If coloanaDev.Expression = "" Then
                                    Select Case coloanaDev.ColumnName
                                        Case "codDeviz" : linieDevTTCurent.Item(coloanaDev.ColumnName) = codDeviz
                                        Case Else 'copiaza valoarea campului
                                            linieDevTTCurent.Item(coloanaDev.ColumnName) = linieDevTTPrec.Item(coloanaDev.ColumnName)
                                    End Select
                                End If
                            End If
                        Next
                        DSRap.Deviz.AddDevizRow(linieDevTTCurent)
                    Next
                    For Each LinieRecapitulatieTT As DSRapoarte.RecapitulatieRow In DSRap.Recapitulatie.Select("codDeviz=" & LinieCorpDevizTT.CodDeviz)
                        Dim linieRecapTTPrec As DSRapoarte.RecapitulatieRow = LinieRecapitulatieTT
                        Dim linieRecapTTCurent As DSRapoarte.RecapitulatieRow = DSRap.Recapitulatie.NewRecapitulatieRow
                        'copiaza valorile celorlalte campuri
                        For Each coloanaRec As DataColumn In DSRap.Recapitulatie.Columns
                            If coloanaRec.ReadOnly = False Then
                                If coloanaRec.Expression = "" Then
                                    Select Case coloanaRec.ColumnName
                                        Case "codDeviz" : linieRecapTTCurent.Item(coloanaRec.ColumnName) = codDeviz
                                        Case Else 'copiaza valoarea campului
                                            linieRecapTTCurent.Item(coloanaRec.ColumnName) = linieRecapTTPrec.Item(coloanaRec.ColumnName)
                                    End Select
                                End If
                            End If
                        Next
                        ' The copy gets the new number and keeps all other writable values of its
                        ' source.
                        DSRap.Recapitulatie.AddRecapitulatieRow(linieRecapTTCurent)
                    Next
                    For Each LinieJoinTT As DSRapoarte.tmpJoinLinkRecapitulatiiIndiciRow In DSRap.tmpJoinLinkRecapitulatiiIndici.Select("codDeviz=" & LinieCorpDevizTT.CodDeviz)
                        Dim linieJoinTTPrec As DSRapoarte.tmpJoinLinkRecapitulatiiIndiciRow = LinieJoinTT
                        Dim linieJoinTTCurent As DSRapoarte.tmpJoinLinkRecapitulatiiIndiciRow = DSRap.tmpJoinLinkRecapitulatiiIndici.NewtmpJoinLinkRecapitulatiiIndiciRow
                        'copiaza valorile celorlalte campuri
                        For Each coloanaJoin As DataColumn In DSRap.tmpJoinLinkRecapitulatiiIndici.Columns
                            If coloanaJoin.ReadOnly = False Then
                                If coloanaJoin.Expression = "" Then
                                    Select Case coloanaJoin.ColumnName
                                        Case "codDeviz" : linieJoinTTCurent.Item(coloanaJoin.ColumnName) = codDeviz
                                        Case Else 'copiaza valoarea campului
                                            linieJoinTTCurent.Item(coloanaJoin.ColumnName) = linieJoinTTPrec.Item(coloanaJoin.ColumnName)
                                    End Select
                                End If
                            End If
                        Next
                        DSRap.tmpJoinLinkRecapitulatiiIndici.AddtmpJoinLinkRecapitulatiiIndiciRow(linieJoinTTCurent)
                    Next
                End If
                ' Must run before the next line, so the next row is compared against the original
                ' code and not the new one.
                codDeviz_Prec = LinieCorpDevizTT.CodDeviz
                LinieCorpDevizTT.CodDeviz = codDeviz
            Next
        End If
    End Sub


    ''' <summary>
    ''' Sets two expression columns that split the beneficiary material value by
    ''' TipMaterialBeneficiar. The string built is "TipMaterialBeneficiar=1" or "=0", and any other
    ''' type contributes 0 to both. For a currency other than lei, each Deviz row's values are then
    ''' multiplied by the given ratios. Each call multiplies again, so it must run once per dataset.
    ''' </summary>
    Private Shared Sub SetareDateTabelDeviz(ByRef dsRap As DSRapoarte, moneda As String, raportConversie As Decimal, raportConversieReal As Decimal)
        dsRap.Deviz.ValoareMaterialBeneficiarDupaRecapSporColumn.Expression = "IIF(TipMaterialBeneficiar=" & 1L & ", ValoareMaterialBeneficiar, 0)"
        dsRap.Deviz.ValoareMaterialBeneficiarInainteRecapSporColumn.Expression = "IIF(TipMaterialBeneficiar=" & 0L & ", ValoareMaterialBeneficiar, 0)"

        For Each linieDeviz As DSRapoarte.DevizRow In dsRap.Deviz.Select()
            ' With Option Compare Text, "LEI" or "Lei" also skip conversion.
            If moneda <> "lei" Then
                ' Example: CheltDirMaterial 500 with raportConversie 0.2 becomes 100.
                linieDeviz.CheltDirMaterial *= raportConversie
                linieDeviz.CheltDirManopera *= raportConversie
                linieDeviz.CheltDirUtilaj *= raportConversie
                linieDeviz.CheltDirTransport *= raportConversie
                linieDeviz.ValoareRecapitulatieMaterial *= raportConversie
                linieDeviz.ValoareRecapitulatieManopera *= raportConversie
                linieDeviz.ValoareRecapitulatieUtilaj *= raportConversie
                linieDeviz.ValoareRecapitulatieTransport *= raportConversie
                ' Beneficiary material uses raportConversieReal, not raportConversie. The two
                ' expression columns above recompute from the converted value.
                linieDeviz.Item("ValoareMaterialBeneficiar") = getDecimalValue(linieDeviz.Item("ValoareMaterialBeneficiar")) * raportConversieReal
            End If
        Next
    End Sub

End Class
