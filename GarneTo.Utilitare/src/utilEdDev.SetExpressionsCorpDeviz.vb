Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports FormatareControale
Imports DataSourceComponents
Imports PMClase
Imports GarneTo.PaginareDate.paginareDate
Imports GarneTo.PaginareDate
Imports GarneTo.FormatareControale
Imports GarneTo.PaginareDate.paginareCMB
Imports GarneTo.Subclase
Imports GarneTo.CautaComp
Imports GarneTo.paginareDate.FltDesc

Imports GarneTo.SelectLOFSimplu


Imports SpreadsheetGear
Imports SpreadsheetGear.Advanced.Cells
Imports SpreadsheetGear.Data


Partial Public Class utilEdDev
#Region "Setare expression coloane corp Deviz"
    'SetExpressions
    Public Shared Sub SetExpressionsCorpDeviz(ByVal decont As Boolean, _
    ByVal tabelCorpDeviz As DataTable, ByVal monedaConversie As String, ByVal RaportConversie As Decimal, _
    ByVal NULLValue As String, ByVal afisPozSCC As Boolean, ByVal afisPozReteta As Boolean, _
    ByVal afisPozListe As Boolean, _
    ByVal coloanaCantitateCuSporDecont As List(Of utilCalculDecontDeviz.tipCantitateCalculDecont), _
    ByVal CalculRotunjit As Boolean, ByVal CalculRotunjitNC As Boolean, _
    ByVal setExpresieRest As Boolean, _
    ByVal numarZecimaleCantitate As Long, ByVal numarZecimalePretUnitar As Long, _
    ByVal numarZecimalePretTotal As Long)
        Dim i, j, k, l, m As Long
        Dim o As Integer
        Dim expresie As String
        Dim expresieCantitate As String
        Dim CantitateCuSpor As utilCalculDecontDeviz.tipCantitateCalculDecont

        Dim NULL_Zero, ZeroValue As String
        ' With "NULL", empty results show as NULL. Otherwise numeric columns show 0, and the text
        ' column Moneda falls back to an empty string literal.
        Select Case NULLValue
            Case "NULL"
                NULL_Zero = "NULL"
                ZeroValue = "NULL"
            Case Else

                NULL_Zero = "0"
                ZeroValue = "''"
        End Select

        ' The deepest level bounds every per-level loop below, which read columns such as Cnt_k,
        ' Ofe_k, Poz_k and Xpn_k for each level up to this value.
        Dim nivelM As Long = nivelMaxim(tabelCorpDeviz)

        'Poz_SF
        expresie = ""

        expresie = "Poz_SF"
        ' Adds one dotted segment per level deeper than 1. At that row's own level, an 'L' source
        ' gives 'L', otherwise Poz_(i-1). With nivelM=2, a level-2 non-list row gets Poz_SF.Poz_1.
        For i = 2 To nivelM + 1
            expresie = expresie & "+IIF (Nivel>=" & i & ", '.'+IIF(Nivel=" & i & " AND Sursa='L', 'L', Poz_" & i - 1 & "), '')"
        Next

        ' Boolean.ToString gives True or False, which the expression parser reads as literals.
        ' Top-level non-SCC rows always show their position. Deeper rows depend on the list and
        ' recipe flags, and SCC rows on afisPozSCC.
        tabelCorpDeviz.Columns("Pozitie").Expression = "IIF ((Sursa='SCC' AND " & afisPozSCC.ToString & ") OR ((Nivel=1) AND (Sursa<>'SCC')) OR " & _
            "(Nivel>1 AND ((Sursa='L' AND " & afisPozListe.ToString & ") OR " & _
            "(Sursa<>'L' AND " & afisPozReteta.ToString & "))), " & _
            expresie & ", '')"

        'CantitateFaraSpor
        expresie = "Cnt_0"

        ' The base quantity is the product of the per-level quantities. With nivelM=2 and
        ' Cnt_0=10, Cnt_1=2, Cnt_2=3, the result is 60.
        For i = 1 To nivelM
            expresie = expresie & "*Cnt_" & i
        Next i

        tabelCorpDeviz.Columns("CantitateFaraSpor").Expression = expresie

        'OfertatFaraSpor
        'AdaugatFaraSpor
        If decont = True Then
            ' Offered and added quantities exist only in settlement (decont) mode and multiply
            ' across levels like Cnt_.
            expresie = "Ofe_0"

            For j = 1 To nivelM
                expresie = expresie & "*Ofe_" & j
            Next j

            tabelCorpDeviz.Columns("OfertatFaraSpor").Expression = expresie
            '--------------------------------------
            expresie = "Ad_0"

            For j = 1 To nivelM
                expresie = expresie & "*Ad_" & j
            Next j

            tabelCorpDeviz.Columns("AdaugatFaraSpor").Expression = expresie
        End If

        'Spor1-......Spor4
        For i = 1 To 4
            expresie = "IIF(Tip IN(0, " & i & "), ((1+Spor" & i & "_0/100)"
            For k = 1 To nivelM
                expresie = expresie & "*(1+Spor" & i & "_" & k & "/100)"

            Next k

            expresie = expresie & "-1)*100, 0)"

            ' Each surcharge column takes the stored SporDBn value, with NULL read as 0.
            expresie = "IIF (SporDB" & i & " IS NULL, 0, SporDB" & i & ")"

            tabelCorpDeviz.Columns("Spor" & i).Expression = expresie

            'Spor1Afisat-....
            tabelCorpDeviz.Columns("Spor" & i & "Afisat").Expression = "IIF(Spor" & i & "=0, " & NULL_Zero & ", Spor" & i & ")"
        Next i

        'Ofertat
        'Adaugat
        If decont = True Then
            ' Only the surcharge whose number equals the row's Tip applies. Tip 0, or any Tip
            ' outside 1..4, gets factor 1. With Tip=2 and Spor2=10, the result is
            ' OfertatFaraSpor*1.1.
            expresie = "OfertatFaraSpor"

            For l = 1 To 4
                expresie = expresie & "*IIF(Tip=" & l & ", (1+Spor" & l & "/100),1)"

            Next l

            tabelCorpDeviz.Columns("Ofertat").Expression = expresie
            '----------------------------------
            expresie = "AdaugatFaraSpor"

            For l = 1 To 4
                expresie = expresie & "*IIF(Tip=" & l & ", (1+Spor" & l & "/100),1)"

            Next l

            tabelCorpDeviz.Columns("Adaugat").Expression = expresie
        End If

        'CantitateCuSpor
        If decont = False Then
            ' Outside settlement, the surcharged quantity applies the single Tip-matched
            ' surcharge, as Ofertat does.
            expresie = "CantitateFaraSpor"

            For l = 1 To 4
                expresie = expresie & "*IIF(Tip=" & l & ", (1+Spor" & l & "/100),1)"
            Next l

            tabelCorpDeviz.Columns("CantitateCuSpor").Expression = expresie
        Else
            expresie = "0"

            ' In settlement, each listed item's ToString is used as a column name, and the columns
            ' are summed with NULL as 0. An empty list leaves the sum at 0, so the column shows
            ' NULL_Zero.
            For Each CantitateCuSpor In coloanaCantitateCuSporDecont
                expresie &= "+IIF(" & CantitateCuSpor.ToString & " IS NULL, 0, " _
                & CantitateCuSpor.ToString & ")"
            Next

            tabelCorpDeviz.Columns("CantitateCuSpor").Expression = "IIF((" & expresie & ")=0, " _
            & NULL_Zero & ", " & expresie & ")"
        End If

            'Rest
            If decont = True Then
                ' The balance is the offered total minus previous and current Rt and Rz amounts,
                ' with NULLs treated as 0. When setExpresieRest is False, Rest keeps whatever
                ' expression it already has.
                If setExpresieRest = True Then
                    expresie = "IIF(TotalOfertat IS NULL, " & NULL_Zero & ", TotalOfertat-IIF(RtAntDB IS NULL, 0, RtAntDB)-IIF(RtDB IS NULL, 0, RtDB)-IIF(RzAntDB IS NULL, 0, RzAntDB)-IIF(RzDB IS NULL, 0, RzDB))"
                    tabelCorpDeviz.Columns("Rest").Expression = "IIF((" & expresie & ")=0, " & NULL_Zero & ", " & expresie & ") "
                    'ELSE seteaza manual

                End If
            End If


        'Index1-......Index4
        For l = 1 To 4
            expresie = "IIF(Tip IN(0, " & l & "),((1+Idx" & l & "_0/100)"
            For m = 1 To nivelM
                expresie = expresie & "*(1+Idx" & l & "_" & m & "/100)"
            Next m
            expresie = expresie & "-1)*100, 0)"

            ' Index columns take the stored IdxDBn value, with NULL read as 0.
            expresie = "IIF (IdxDB" & l & " IS NULL, 0, IdxDB" & l & ")"

            tabelCorpDeviz.Columns("Index" & l).Expression = expresie
            'Index1Afisat
            tabelCorpDeviz.Columns("Index" & l & "Afisat").Expression = "IIF(Index" & l & "=0, " & NULL_Zero & ", Index" & l & ")"
        Next l

        'Moneda
        tabelCorpDeviz.Columns("Moneda").Expression = "IIF(Moneda1 IS NULL,IIF(Moneda2 IS NULL, IIF(Moneda3 IS NULL,IIF(Moneda4 IS NULL, " & ZeroValue & ", Moneda4), Moneda3), Moneda2), Moneda1)"

        'Pret1Indexat - Pret7Indexat
        For l = 1 To 7
            ' VB's IIf runs here, while the text is being built: prices 5 to 7 reuse Index4. Tip 0
            ' rows are not indexed. Prices in another currency are multiplied by RaportConversie.
            ' Example: Pret2=100, Tip=2, Index2=5, foreign currency, ratio 4.9 gives
            ' 100*1.05*4.9=514.5.
            expresie = "Pret" & l & "*IIF(Tip=0, 1, (1+Index" & IIf(l > 4, 4, l).ToString & "/100))*IIF(Moneda" & l & "='" & monedaConversie & "', 1, " & utilDB.VirgulaInPunctDec(RaportConversie) & ")"

            tabelCorpDeviz.Columns("Pret" & l & "Indexat").Expression = expresie
        Next l

        'Pret1_Reteta_Convertit - Pret7_Explicitat_Convertit
        For l = 1 To 7
            ' Recipe and explicit prices are converted the same way but not indexed. A zero result
            ' shows as NULL_Zero.
            expresie = "(IIF(Pret" & l & "_Reteta IS NULL, 0, Pret" & l & "_Reteta)"

            expresie = expresie & ")*IIF(Moneda" & l & "='" & monedaConversie & "', 1, " & utilDB.VirgulaInPunctDec(RaportConversie) & ")"
            '========================================================================
            tabelCorpDeviz.Columns("Pret" & l & "_Reteta_Convertit").Expression = "IIF(" & expresie & "=0, " & NULL_Zero & ", " & expresie & ")"
            '=========================

            expresie = "IIF(Pret" & l & "_Explicitat IS NULL, 0, Pret" & l & "_Explicitat)*IIF(Moneda" & l & "='" & monedaConversie & "', 1, " & utilDB.VirgulaInPunctDec(RaportConversie) & ")"

            tabelCorpDeviz.Columns("Pret" & l & "_Explicitat_Convertit").Expression = "IIF(" & expresie & "=0, " & NULL_Zero & ", " & expresie & ")"
        Next l

        'PretUnitar
        expresie = "0"
        ' Only prices 1 to 4 add into the unit price. Prices 5 to 7 have their own indexed and
        ' total columns but stay out of PretUnitar.
        For l = 1 To 4
            expresie = expresie & "+IIF(Pret" & l & "Indexat IS NULL, 0, Pret" & l & "Indexat)"
        Next l
        tabelCorpDeviz.Columns("PretUnitar").Expression = "IIF((" & expresie & ")=0, " & NULL_Zero & ", " & expresie & ")"

        'PretTotal1 - PretTotal7
        If decont = True Then
            ' In settlement, totals use the current Rz quantity plus the added quantity. Otherwise
            ' they use the surcharged quantity.
            expresieCantitate = "(IIF(RzDB IS NULL, 0, RzDB)+IIF(Adaugat IS NULL, 0, Adaugat))"
        Else
            expresieCantitate = "CantitateCuSpor"
        End If

        For l = 1 To 7
            ' Without rounding, each partial total is just the indexed price times the chosen
            ' quantity.
            If CalculRotunjit = False Then
                tabelCorpDeviz.Columns("PretTotal" & l).Expression = _
                    "Pret" & l & "Indexat" & "*" & expresieCantitate
            Else
                ' The helper columns are created only once, so later iterations, and later calls
                ' on the same table, reuse them.
                If tabelCorpDeviz.Columns.IndexOf("Pret" & l & "IndexatRot") = -1 Then _
                    tabelCorpDeviz.Columns.Add("Pret" & l & "IndexatRot", Type.GetType("System.Decimal"))

                If tabelCorpDeviz.Columns.IndexOf("CantitateCuSporRot") = -1 Then _
                    tabelCorpDeviz.Columns.Add("CantitateCuSporRot", Type.GetType("System.Decimal"))

                Dim ValoareTMP As String = "Pret" & l & "Indexat"
                ' Each price is rounded to the unit-price decimals before it is multiplied.
                ValoareTMP = getNumarRotunjit(CalculRotunjitNC, ValoareTMP, numarZecimalePretUnitar)

                tabelCorpDeviz.Columns("Pret" & l & "IndexatRot").Expression = ValoareTMP

                Dim Cantitate As String = "CantitateCuSpor"
                ' This branch rounds CantitateCuSpor in both modes. The expression is reassigned
                ' on every pass with the same text.
                Cantitate = getNumarRotunjit(CalculRotunjitNC, Cantitate, numarZecimaleCantitate)
                tabelCorpDeviz.Columns("CantitateCuSporRot").Expression = Cantitate

                ValoareTMP = "Pret" & l & "IndexatRot"
                Cantitate = "CantitateCuSporRot"
                Dim ValoareTotala As String = ValoareTMP & " * " & Cantitate
                ' The product of the rounded price and rounded quantity is rounded again to the
                ' total-price decimals.
                ValoareTotala = getNumarRotunjit(CalculRotunjitNC, ValoareTotala, numarZecimalePretTotal)

                tabelCorpDeviz.Columns("PretTotal" & l).Expression = ValoareTotala
            End If
        Next l

        'PretTotal
        tabelCorpDeviz.Columns("PretTotal").Expression = "PretUnitar*" & expresieCantitate

        'MonedaConvertit
        tabelCorpDeviz.Columns("MonedaConvertit").Expression = "IIF(Sursa='SF', NULL, '" & monedaConversie & "')"

        'TotalGreutate
        tabelCorpDeviz.Columns("TotalGreutateMateriale").Expression = "IIF(Tip IN(0, 1) AND (Greutate>0 OR Greutate<0), Greutate,NULL)" & "*" & expresieCantitate
        'TotalOreManopera
        tabelCorpDeviz.Columns("TotalOreManopera").Expression = "IIF(Tip IN(0, 2) AND (OreManopera>0 OR OreManopera<0), OreManopera,NULL)" & "*" & expresieCantitate
        'TotalOreUtilaj
        tabelCorpDeviz.Columns("TotalOreUtilaj").Expression = "IIF(Tip IN(0, 3) AND (OreUtilaj>0 OR OreUtilaj<0), OreUtilaj,NULL)" & "*" & expresieCantitate
        'setare coloana expandat


        Dim expresiiCond As New List(Of String)
        ' expresiiCond(o) is TRUE AND Xpn_0 AND ... AND Xpn_(o-1). A row at level o, or at o+1 if
        ' it is a list row, needs all flags up to Xpn_(o-2). For nivelM=1, a level-2 non-list row
        ' is expanded only when Xpn_0 is true. Rows matching no level get TRUE.
        expresiiCond.Add("TRUE")

        expresie = "TRUE"
        For o = 1 To CInt(nivelM) + 1
            expresiiCond.Add(expresiiCond(o - 1) & " AND Xpn_" & o - 1)
            expresie = expresie & " AND IIF((Nivel=" & o & " AND Sursa<>'L') OR (Nivel=" & o + 1 & " AND Sursa='L'), " & expresiiCond(o - 1) & ", TRUE)"
        Next
        tabelCorpDeviz.Columns("Expandat").Expression = expresie

        For l = 1 To nivelM
            ' Per-level consumption is fixed at 1 for every level.
            tabelCorpDeviz.Columns("ConsumNivel" & l).Expression = "1"

        Next l
        ' Point totals use CantitateCuSpor even in settlement mode.
        tabelCorpDeviz.Columns("TotalNumarPuncte").Expression = "CantitateCuSpor*NumarPuncte"
        tabelCorpDeviz.Columns("TotalValoarePuncte").Expression = "TotalNumarPuncte*ValoarePunct"

        ' Commits pending row changes so that the rebuilt formulas leave no rows marked as
        ' modified.
        tabelCorpDeviz.AcceptChanges()
    End Sub

    Public Shared Function getNumarRotunjit(ByVal CalculRotunjitNC As Boolean, _
                                        ByVal campValoare As String, ByVal nrZecimale As Long) As String

        Dim oValoareRotunjita As String = ""

        ' Rows with Sursa 'NC' are returned unchanged when CalculRotunjitNC is True. Otherwise the
        ' value and the value plus 1E-11 are each scaled by 10^n, converted to Int64 and scaled
        ' back. If the two agree, the plain result is used, otherwise the nudged one. The nudge
        ' therefore matters only when that tiny epsilon crosses a step boundary. The scaled value
        ' must fit in an Int64.
        oValoareRotunjita = "IIF((" & CalculRotunjitNC & " AND Sursa<>'NC') OR NOT " & CalculRotunjitNC & "," & _
                                        "IIF(" & _
                                        "CONVERT(CONVERT(CONVERT(" & campValoare & "*1E" & nrZecimale & ",'System.Decimal'), 'System.Int64')/1E" & nrZecimale & ", 'System.Decimal')" & _
                                        "= CONVERT(CONVERT(CONVERT((" & campValoare & "+0.00000000001)" & "*1E" & nrZecimale & ",'System.Decimal'), 'System.Int64')/1E" & nrZecimale & ", 'System.Decimal')," & _
                                        "CONVERT(CONVERT(CONVERT((" & campValoare & ")" & "*1E" & nrZecimale & ",'System.Decimal'), 'System.Int64')/1E" & nrZecimale & ", 'System.Decimal')," & _
                                        "CONVERT(CONVERT(CONVERT((" & campValoare & "+0.00000000001)" & "*1E" & nrZecimale & ",'System.Decimal'), 'System.Int64')/1E" & nrZecimale & ", 'System.Decimal')" & ")," & campValoare & ")"

        Return oValoareRotunjita

    End Function

    ''' <summary>
    ''' Clearing the formulas turns computed columns back into plain data columns. Columns that have
    ''' no expression are left untouched.
    ''' </summary>
    Public Shared Sub resetExpressionsTabel(ByVal dt As DataTable)
        Dim coloana As DataColumn

        For Each coloana In dt.Columns

            If coloana.Expression <> "" Then coloana.Expression = ""

        Next
    End Sub

#End Region

End Class
