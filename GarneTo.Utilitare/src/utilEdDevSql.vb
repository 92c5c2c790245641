' Builds the text of a SQL SELECT that reads corp-deviz rows from an inner query and adds computed
' columns, plus the matching ORDER BY column list. getSQLSCorpDeviz first finds the deepest level,
' nivMax, from GrupResursa, or from GrupResursaDecont when decont codes are given. Per-level
' columns are then multiplied into single values, and index and spor percentages are taken from
' the deepest level. getSQLSCorpDevizPrimitiv receives the same nivMax, so the inner query must
' expose every _0 to _nivMax column referenced here.
Partial Public Class utilEdDev


    Public Shared Function getSQLSCorpDeviz(ByVal coduriDeviz As String, _
                                            ByVal coduriDecont As String, _
                                            ByVal NULLValue As String, _
                                            ByVal prefixDenCol As String) As String
        ' Fixed to True, so the realized and abandoned values come from the ready-made columns
        ' ending in DB rather than from per-level products.
        Dim serverIsWindows10 As Boolean = True
        Dim nivMax As Long
        Dim SQLScv As String = ""
        nivMax = 0
        Try
            Dim cnct As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
            Dim cmd As New SqlClient.SqlCommand("", cnct)
            ' Any failure in the lookup, including this 3-second timeout, falls into the Catch,
            ' which assumes two levels.
            cmd.CommandTimeout = 3
            ' With decont codes but no deviz codes, no query runs here, so nivMax stays 0 and is
            ' later raised to 1.
            If coduriDecont.Length > 0 Then
                If coduriDeviz.Length > 0 Then
                    nivMax = CInt(Optim.getDecimalValue(utilDB.executeScalar("SELECT MAX(Nivel) " & _
                                                "FROM GrupResursaDecont " & _
                                                "WHERE codDeviz IN (" & coduriDeviz & ") AND codDecont IN(" & coduriDecont & ")", _
                                                cmd)))
                End If
            Else
                nivMax = CInt(Optim.getDecimalValue(utilDB.executeScalar("SELECT MAX(Nivel) " & _
                                             "FROM GrupResursa " & _
                                             "WHERE codDeviz IN (" & coduriDeviz & ")", _
                                             cmd)))
            End If
        Catch
            nivMax = 2
        End Try
        ' A result of zero or less is raised to 1, so every product below has at least its _1
        ' factor.
        If nivMax < 1 Then nivMax = 1
        'Verific sa nu fie date de tip NC
        Dim i As Long
        ' A single level that still has rows of Tip 'NC' is treated as two levels, which adds the
        ' _2 factors to every product.
        If nivMax = 1 Then
            If coduriDecont.Length > 0 Then
                If coduriDeviz.Length > 0 Then
                    If CInt(Optim.getDecimalValue(utilDB.executeScalar("SELECT COUNT(*) " & _
                    "FROM GrupResursaDecont " & _
                    "WHERE codDeviz IN (" & coduriDeviz & ") AND codDecont IN(" & coduriDecont & ") AND Tip='NC'" _
                    ))) > 0 Then nivMax = 2
                End If
            Else
                If CInt(Optim.getDecimalValue(utilDB.executeScalar("SELECT COUNT(*) " & _
                    "FROM GrupResursa " & _
                    "WHERE codDeviz IN (" & coduriDeviz & ") AND Tip='NC'" _
                ))) > 0 Then nivMax = 2
            End If
        End If

        Dim nivelCurent As Long
        SQLScv &= " SELECT CDNF.*"
        SQLScv &= ", CDNF.Cnt_0"
        ' Example: nivMax = 2 gives "CDNF.Cnt_0*CDNF.Cnt_1*CDNF.Cnt_2 AS Cantitate".
        For nivelCurent = 1 To nivMax
            SQLScv &= "*CDNF.Cnt_" & nivelCurent
        Next
        SQLScv &= " AS Cantitate"
        ' These columns exist only when decont codes are given.
        If coduriDecont.Length > 0 Then
            'Ofertat!
            Dim PrqOfeCmp As String
            PrqOfeCmp = "CDNF.Ofe_0"
            For i = 1 To nivMax
                PrqOfeCmp &= "*CDNF.Ofe_" & i
            Next
            SQLScv &= ", " & PrqOfeCmp & " AS Ofertat"
            'RealizatPrecedent
            If serverIsWindows10 Then
                SQLScv &= ", CDNF.RzAntDB"
            Else
                SQLScv &= ", CDNF.RzAnt_0"
                For i = 1 To nivMax
                    SQLScv &= "*CDNF.RzAnt_" & i
                Next
            End If
            SQLScv &= " AS RealizatAnterior"
            'Realizat
            If serverIsWindows10 Then
                SQLScv &= ", CDNF.RzDB"
            Else
                SQLScv &= ", CDNF.Rz_0"
                For i = 1 To nivMax
                    SQLScv &= "*CDNF.Rz_" & i
                Next
            End If
            SQLScv &= " AS Realizat"

            'RenuntatPrecedent
            If serverIsWindows10 Then
                SQLScv &= ", CDNF.RtAntDB"
            Else
                SQLScv &= ", CDNF.RtAnt_0"
                For i = 1 To nivMax
                    SQLScv &= "*CDNF.RtAnt_" & i
                Next
            End If
            SQLScv &= " AS RenuntatAnterior"

            'Renuntat
            If serverIsWindows10 Then
                SQLScv &= ", CDNF.RtDB"
            Else
                SQLScv &= ", CDNF.Rt_0"
                For i = 1 To nivMax
                    SQLScv &= "*CDNF.Rt_" & i
                Next
            End If
            SQLScv &= " AS Renuntat"

            'Adaugat!
            SQLScv &= ", CDNF.Ad_0"
            For i = 1 To nivMax
                SQLScv &= "*CDNF.Ad_" & i
            Next
            SQLScv &= " AS Adaugat"
        End If

        'Indexurile
        Dim j As Long
        ' Index i applies only to rows whose Tip is 0 or i; other rows get 0. The _0 term is
        ' multiplied by 0, and the inner loop runs once, at nivMax, so each value is the deepest
        ' level's percentage. Example: nivMax = 2 and Idx3_2 = 5 give ((1+5/100)-1)*100 = 5.
        For i = 1 To 4
            SQLScv &= ", (CASE WHEN Tip IN(0, " & i & ") THEN ((1+0*CDNF.Idx" & i & "_0/100)"
            For j = nivMax To nivMax
                SQLScv &= "*(1+CDNF.Idx" & i & "_" & j & "/100)"
            Next
            SQLScv &= "-1)*100 ELSE 0 END) AS Index" & i
        Next
        'Sporurile
        For i = 1 To 4
            ' Built the same way as the index columns, from the deepest level's Spor percentages.
            SQLScv &= ", (CASE WHEN Tip IN(0, " & i & ") THEN ((1+0*CDNF.Spor" & i & "_0/100)"
            For j = nivMax To nivMax
                SQLScv &= "*(1+CDNF.Spor" & i & "_" & j & "/100)"
            Next
            SQLScv &= "-1)*100 ELSE 0 END) AS Spor" & i
        Next
        SQLScv &= ("" & _
            vbCrLf & " FROM (" & getSQLSCorpDevizPrimitiv(nivMax, coduriDeviz, coduriDecont, NULLValue, prefixDenCol) & ") AS CDNF" & _
            "")
        getSQLSCorpDeviz = SQLScv

    End Function

    ''' <summary>
    ''' Orders by codDeviz, then by Poz_ and CR_ for each level from 0 to maxNivel inclusive, then
    ''' by Tip without the prefix. Example: prefix "T." and maxNivel 1 give "T.codDeviz, T.Poz_0,
    ''' T.CR_0, T.Poz_1, T.CR_1, Tip".
    ''' </summary>
    Public Shared Function getCorpDevizOrderByColumns(ByVal PrefixColoana As String, ByVal maxNivel As Long) As String
        getCorpDevizOrderByColumns = PrefixColoana & "codDeviz"
        For i As Long = 0 To maxNivel
            getCorpDevizOrderByColumns &= ", " & PrefixColoana & "Poz_" & i
            getCorpDevizOrderByColumns &= ", " & PrefixColoana & "CR_" & i.ToString
        Next
        getCorpDevizOrderByColumns &= ", " & "Tip"
    End Function

End Class
