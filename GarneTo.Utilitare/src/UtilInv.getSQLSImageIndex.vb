' Builds SQL text and runs queries over the Structura hierarchy: it filters code lists down to
' settlement-level structures, finds a name by walking parent links, scales quantities in bulk,
' and produces CASE expressions that map Structura.Nivel to an image index, a font colour name and
' a tree depth. ListaCoduriNumerice normalizes each code list before it is joined into an IN
' clause. The CASE builders share ConditieCuDrept for the per-user right test. Queries run through
' utilDB, either on its default connection or on a connection and transaction supplied by the
' caller.
Imports System.Collections.Generic
Imports System.Data.SqlClient
Imports System.Globalization
Imports Kennedy.ManagedHooks

Partial Public Class UtilInv

    '''<summary>
    '''Se introduc cu virgula structurile superioare si toate sub-structurile aferente si care sun in Structura de Situatii de Plata
    ''' </summary>
    Public Shared Function getCoduriStructuriSituatiiPlata(ByVal coduriStructuri As String, ByVal cmm As SqlCommand) As String
        Dim res As String = ""
        If coduriStructuri.Length > 0 Then
            ' Normalizes the caller's list before any SQL is built, e.g. " 007,12 ," becomes "7,
            ' 12". A non-numeric item throws FormatException instead of reaching the query.
            coduriStructuri = ListaCoduriNumerice(coduriStructuri)
            Dim str As String
            If IsNothing(cmm) Then
                ' Without a command, sub-structures are read on the default connection. The other
                ' branch reads them inside the caller's connection and transaction.
                str = coduriStructuri + getCoduriSubStructuri(coduriStructuri, True, False, "")
            Else
                str = coduriStructuri + getCoduriSubStructuri(coduriStructuri, cmm.Connection, cmm.Transaction, True, False, "")
            End If
            ' The input codes and the sub-structure codes are joined by plain concatenation, so
            ' the combined text is parsed again into one clean numeric list for the IN clause.
            str = ListaCoduriNumerice(str)
            Dim dt As New DataTable
            ' When cmm is given, the adapter uses that same command object. Its CommandText is
            ' therefore overwritten by the query below, and the query runs in cmm's transaction.
            Dim da As SqlDataAdapter = If(IsNothing(cmm), New SqlDataAdapter("", utilDB.dataBaseConnectionString), New SqlDataAdapter(cmm))
            ' Only codes whose Nivel equals DecontInvestitie are kept. The input codes are tested
            ' the same way as their sub-structures.
            da.SelectCommand.CommandText = "SELECT codStructura FROM Structura WHERE codStructura IN(" + str + ") AND Nivel=" & enum_NivelStructuri.DecontInvestitie
            da.Fill(dt)
            ' Each code is prefixed with ", " and the first two characters are cut afterwards,
            ' e.g. rows 4 and 9 give ", 4, 9" and then "4, 9". If no rows match, the result stays
            ' "".
            For Each dr As DataRow In dt.Select
                res = res + ", " + dr("codStructura").ToString
            Next
            If res.Length > 0 Then
                res = res.Substring(2)
            End If
        End If

        Return res
    End Function
    ''' <summary>
    ''' Returns the codes as an invariant-culture list separated by ", ". Blank items are skipped,
    ''' so an empty or all-comma input returns "".
    ''' </summary>
    Private Shared Function ListaCoduriNumerice(ByVal coduri As String) As String
        Dim lista As New List(Of String)
        For Each cod As String In coduri.Split(","c)
            Dim c As String = cod.Trim()
            If c.Length > 0 Then
                ' NumberStyles.Integer accepts surrounding spaces and a leading sign, and the
                ' round trip drops padding, so "+0012" becomes "12". A value outside the Long
                ' range throws OverflowException.
                lista.Add(Long.Parse(c, NumberStyles.Integer, CultureInfo.InvariantCulture).ToString(CultureInfo.InvariantCulture))
            End If
        Next
        Return String.Join(", ", lista.ToArray())
    End Function
    ''' <summary>
    ''' Returneaza denumirea investitiei: parcurge recursiv structura 
    ''' </summary>
    Public Shared Function getDenumireInvestitie(ByVal codStructura As Long, ByVal coloana As String) As String
        ' The existence check comes first, so an unknown code returns "" without reading Nivel.
        Dim nrex As Long = getLongValue(utilDB.executeScalar("SELECT COUNT(*) FROM Structura WHERE codStructura=" & codStructura))
        If nrex > 0 Then
            Dim nivelStruct As Long = getLongValue(utilDB.executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & codStructura))
            ' Levels below 100 have no investment above them, so the walk stops with "".
            If nivelStruct < 100 Then
                Return ""
            ElseIf nivelStruct = 100 Then
                Dim coloanaCitata As String
                Using cb As New SqlCommandBuilder()
                    ' QuoteIdentifier wraps the name in brackets and doubles any closing bracket,
                    ' so coloana is read only as a column name inside the query text.
                    coloanaCitata = cb.QuoteIdentifier(coloana)
                End Using
                Return utilDB.executeScalar("SELECT " & coloanaCitata & " AS X FROM Structura WHERE codStructura=" & codStructura)
            Else
                ' Above level 100 the method moves to the parent and repeats. For example, a node
                ' at 102 whose parent is at 101 under a level-100 investment takes three calls,
                ' each with up to three queries.
                Dim codatasa As Long = getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & codStructura))
                Return getDenumireInvestitie(codatasa, coloana)
            End If
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Multiplies Link_Deviz_GrupResursa.Cantitate by procentIndexare/100 for the devize under a
    ''' structure. The update runs on the caller's connection and transaction, so commit or rollback
    ''' is left to the caller.
    ''' </summary>
    Public Shared Sub IndexareCantitatiArticole(ByVal codStructura As Long, ByVal procentIndexare As Decimal, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, Optional ByVal esteselectatdeviz As Boolean = False)
        Dim sql As String
        ' The sub-structure list is fetched on the default utilDB path even when esteselectatdeviz
        ' is True, where only codStructura itself is used.
        Dim codstructuri As String = UtilInv.getCoduriSubStructuri(getStringValue(codStructura), False, False, "")
        If esteselectatdeviz Then
            ' A percentage of 105 gives factor 1.05. Running the update twice compounds it to
            ' 1.1025, because each run multiplies the stored quantity.
            sql = "UPDATE    Link_Deviz_GrupResursa" & vbCrLf & _
        "SET              Cantitate = Link_Deviz_GrupResursa.Cantitate * " + utilDB.VirgulaInPunctDec(procentIndexare / 100) + vbCrLf & _
        "FROM         Deviz INNER JOIN" & vbCrLf & _
                                  "                      Link_Deviz_GrupResursa ON Deviz.codDeviz = Link_Deviz_GrupResursa.codDeviz" & vbCrLf & _
        "WHERE     (Deviz.codStructura IN (" & codStructura & "))"
        Else
            ' Applies the same factor to the devize of every structure in the list from
            ' getCoduriSubStructuri.
            sql = "UPDATE    Link_Deviz_GrupResursa" & vbCrLf & _
        "SET              Cantitate = Link_Deviz_GrupResursa.Cantitate * " + utilDB.VirgulaInPunctDec(procentIndexare / 100) + vbCrLf & _
        "FROM         Deviz INNER JOIN" & vbCrLf & _
                                  "                      Link_Deviz_GrupResursa ON Deviz.codDeviz = Link_Deviz_GrupResursa.codDeviz" & vbCrLf & _
        "WHERE     (Deviz.codStructura IN (" & codstructuri & "))"
        End If
        utilDB.executeNonQuery(sql, cnn, tran)
    End Sub
    Private Shared Function ConditieCuDrept() As String
        ' The user code is wrapped in underscores so that only a whole entry matches. For example,
        ' in "_3_15_" user 15 finds "_15_", while user 5 looks for "_5_" and finds nothing.
        Return _
            "CHARINDEX('_" & utilDB.codUtilizatorLogatBazaDate & "_', Structura.coduriUseriCuDreptConcatenati)>0"
    End Function
    ''' <summary>
    ''' Returns a parenthesized CASE expression that can be placed in a SELECT over a table named
    ''' Structura. It yields an integer image index chosen by Nivel, with InvestitieCalculata
    ''' usually choosing between a pair of adjacent indices.
    ''' </summary>
    Public Shared Function getSQLSImageIndex() As String
        Dim sql As String
        ' SQL CASE takes the first WHEN that matches, so the order of the WHEN clauses sets the
        ' priority. For a non-updated investment, the finalized tests come before both blocked
        ' tests. A finalized row the user has rights on with InvestitieCalculata=1 gets 14; the
        ' same row without rights gets 16. The logged-in user's code is fixed into the text when
        ' it is built, so the string differs from one user to another.
        sql = _
            "(CASE Structura.Nivel " & _
                " WHEN " & colSrcCtor.cnmInvestitieNeactualizata & _
                " THEN " & _
                    " CASE WHEN (" & _ConditieInvestitieFinalizat & ") AND " & _
                    "    (" & ConditieCuDrept() & ")" & _
                    " THEN " & _
                    " CASE Structura.InvestitieCalculata" & _
                    " WHEN 1 THEN " & 14 & _
                    " ELSE        " & 15 & _
                    " END" & _
                    " WHEN (" & _ConditieInvestitieFinalizat & ") AND NOT (" & ConditieCuDrept() & ") THEN " & _
                    " CASE Structura.InvestitieCalculata" & _
                    " WHEN 1 THEN " & 16 & _
                    " ELSE        " & 17 & _
                    " END" & _
                    " WHEN " & _ConditieInvestitieBlocatGarneTo & " THEN " & _
                    " CASE Structura.InvestitieCalculata" & _
                    " WHEN 1 THEN " & 12 & _
                    " ELSE        " & 13 & _
                    " END" & _
                    " WHEN (" & _ConditieInvestitieBlocat & ") AND " & _
                    "       (" & ConditieCuDrept() & ")" & _
                    " THEN " & _
                    " CASE Structura.InvestitieCalculata" & _
                    " WHEN 1 THEN " & 8 & _
                    " ELSE        " & 9 & _
                    " END" & _
                    " WHEN (" & _ConditieInvestitieBlocat & ") AND " & _
                    "   NOT (" & ConditieCuDrept() & ") THEN " & _
                    " CASE Structura.InvestitieCalculata" & _
                    " WHEN 1 THEN " & 10 & _
                    " ELSE        " & 11 & _
                    " END" & _
                    " ELSE " & _
                    " CASE Structura.InvestitieCalculata " & _
                    " WHEN 1 THEN " & 6 & _
                    " ELSE " & 7 & _
                    " END" & _
                " END" & _
                " WHEN " & colSrcCtor.cnmCapitolReferinta & _
                " THEN " & 24 & _
                " WHEN " & colSrcCtor.cnmSubcapitolReferinta & _
                " THEN " & 26 & _
                " WHEN " & colSrcCtor.cnmSubDeviz & _
                " THEN " & 26 & _
                " WHEN " & colSrcCtor.cnmSubObiect & _
                " THEN " & _
                " CASE Structura.InvestitieCalculata" & _
                " WHEN 1 THEN " & 26 & _
                " ELSE        " & 27 & _
                " END" & _
                " WHEN " & colSrcCtor.cnmLinieBugetara & _
                " THEN " & 20 & _
                " WHEN " & colSrcCtor.cnmLucrareArt & _
                " THEN " & 21 & _
                " WHEN " & colSrcCtor.cnmLucrareLucr & _
                " THEN " & 23 & _
                " WHEN " & colSrcCtor.cnmDeviz_Cap7 & _
                " THEN " & 25 & _
                " WHEN " & colSrcCtor.cnmDeviz_Cap8 & _
                " THEN " & 22 & _
                " WHEN " & colSrcCtor.cnmDeviz_Cap9 & _
                " THEN " & 22 & _
                " WHEN " & colSrcCtor.cnmCarteTehnica & _
                " THEN " & 19 & _
                " WHEN " & 1501 & _
                " THEN " & 1 & _
                " WHEN " & 1501 & _
                " THEN " & 1 & _
                " ELSE " & _
                " CASE WHEN Structura.Nivel<" & colSrcCtor.cnmInvestitieNeactualizata & _
                " THEN " & _
                    " CASE Structura.TipColectie" & _
                    " WHEN " & colSrcCtor.cnmSablon & " THEN " & 3 & _
                    " WHEN " & 3 & " THEN " & 2 & _
                    " ELSE " & _
                    " CASE WHEN " & _ConditieColectieGarneTo & " THEN " & 4 & _
                    " ELSE " & _
                    " CASE WHEN " & _ConditieColectieSabloane & " THEN " & 5 & _
                    " ELSE " & 0 & _
                    " END END END" & _
                " ELSE " & _
                    " CASE WHEN (Structura.Nivel>" & enum_NivelStructuri.DecontEchipament_FolderRapoarteMinim & " AND Structura.Nivel<" & enum_NivelStructuri.DecontEchipament_FolderRapoarteMaxim & ") OR (Structura.Nivel>" & enum_NivelStructuri.DecontDeviz_FolderRapoarteMinim & " AND Structura.Nivel<" & enum_NivelStructuri.DecontDeviz_FolderRapoarteMaxim & ")  OR (Structura.Nivel>" & enum_NivelStructuri.DecontInvestitie_FolderRapoarteMinim & " AND Structura.Nivel<" & enum_NivelStructuri.DecontInvestitie_FolderRapoarteMaxim & ") THEN " & 28 & _
                    " ELSE " & 18 & _
                    " END" & _
                " END END" & _
            ")"
        ' Levels below cnmInvestitieNeactualizata are collections: TipColectie picks 3 or 2, else
        ' the two collection conditions pick 4 or 5, else 0. Higher unlisted levels get 28 only
        ' strictly inside one of the three report-folder ranges, because the bounds are exclusive;
        ' otherwise they get 18.
        Return sql
    End Function
    ''' <summary>
    ''' Variabila continand denumire tabela trebuie sa fie diferita de ""
    ''' </summary>
    ''' <param name="denumireTabelStructura">Denumirea tabelei din care este selectata coloana</param>
    Public Shared Function getSQLSCuloareFont(ByVal denumireTabelStructura As String) As String
        ' The table name is put in front of Nivel as it is given, so it must match the name or
        ' alias used in the caller's FROM clause.
        Dim sql As String
        sql = _
            "(CASE " & denumireTabelStructura & ".Nivel " & _
                " WHEN " & colSrcCtor.cnmInvestitieNeactualizata & _
                " THEN 'Blue'" & _
                " WHEN " & colSrcCtor.cnmCapitolReferinta & _
                " THEN 'DarkGoldenRod'" & _
                " WHEN " & colSrcCtor.cnmSubcapitolReferinta & _
                " THEN 'Green'" & _
                " WHEN " & colSrcCtor.cnmSubDeviz & _
                " THEN 'Green'" & _
                " WHEN " & colSrcCtor.cnmSubObiect & _
                " THEN 'Green'" & _
                " WHEN " & colSrcCtor.cnmScenariu & _
                " THEN 'Magenta'" & _
                " WHEN " & colSrcCtor.cnmLinieBugetara & _
                " THEN 'RoyalBlue'" & _
                " WHEN " & colSrcCtor.cnmLucrareArt & _
                " THEN 'RoyalBlue'" & _
                " WHEN " & colSrcCtor.cnmLucrareLucr & _
                " THEN 'DarkGoldenRod'" & _
                " WHEN " & colSrcCtor.cnmDeviz_Cap7 & _
                " THEN 'Maroon'" & _
                " WHEN " & colSrcCtor.cnmDeviz_Cap8 & _
                " THEN 'Maroon'" & _
                " WHEN " & colSrcCtor.cnmDeviz_Cap9 & _
                " THEN 'Maroon'" & _
                " WHEN " & colSrcCtor.cnmCarteTehnica & _
                " THEN 'Magenta'" & _
                " ELSE  " & _
                " (CASE WHEN " & denumireTabelStructura & ".Nivel<" & colSrcCtor.cnmInvestitieNeactualizata & _
                "   THEN 'Black'" & _
                "   ELSE 'Red'" & _
                "   END)" & _
            " END)"
        ' Unlisted levels below cnmInvestitieNeactualizata are Black and all other unlisted levels
        ' are Red. cnmScenariu has its own colour here, while in getSQLSImageIndex it falls to the
        ' default branch.
        Return sql
    End Function
    ''' <summary>
    ''' Maps Structura.Nivel to a tree depth number for the node. The locals only name the numbers
    ''' that are written into the SQL text.
    ''' </summary>
    Private Shared Function getSQLSNivelInTree() As String
        Dim nivelul_default As Integer = 1
        Dim nivelul_catalog As Integer = 2
        Dim nivelul_decontare As Integer = 4
        Dim nivelul_colectie As Integer = 3
        Dim nivelul_lucrareArticol As Integer = 5
        Dim nivelul_lucrareLucrare As Integer = 6
        Dim nivelul_capitolReferinta As Integer = 7
        Dim nivelul_articolLibra As Integer = 8
        Dim nivelul_titluInvestitie As Integer = 9
        ' The title-of-investment and updated-investment depths are both 9, so those levels sort
        ' at the same depth.
        Dim nivelul_investitiaActualizata As Integer = 9
        Dim nivelul_NomenclatorNC As Integer = 10
        Dim nivelul_scenariu As Integer = 11
        Dim nivelul_linieBugetara As Integer = 12
        Dim nivelul_ColFurnAbs As Integer = 20
        Dim nivelul_sbl As Integer = 21
        Dim sql As String
        ' cnmScenariu is mapped to 999, which places it after every named depth. Unlisted
        ' collection levels use TipColectie (3 gives 20, cnmSablon gives 21, others 1), and all
        ' higher unlisted levels get the settlement depth 4.
        sql = _
            "(CASE Structura.Nivel " & _
                " WHEN " & colSrcCtor.cnmInvestitieNeactualizata & _
                " THEN " & nivelul_catalog & _
                " WHEN " & colSrcCtor.cnmCapitolReferinta & _
                " THEN " & nivelul_titluInvestitie & _
                " WHEN " & colSrcCtor.cnmSubcapitolReferinta & _
                " THEN " & nivelul_scenariu & _
                " WHEN " & colSrcCtor.cnmSubDeviz & _
                " THEN " & nivelul_linieBugetara & _
                " WHEN " & colSrcCtor.cnmSubObiect & _
                " THEN " & nivelul_colectie & _
                " WHEN " & colSrcCtor.cnmScenariu & _
                " THEN 999" & _
                " WHEN " & colSrcCtor.cnmLinieBugetara & _
                " THEN " & nivelul_lucrareArticol & _
                " WHEN " & colSrcCtor.cnmLucrareArt & _
                " THEN " & nivelul_lucrareLucrare & _
                " WHEN " & colSrcCtor.cnmLucrareLucr & _
                " THEN " & nivelul_investitiaActualizata & _
                " WHEN " & colSrcCtor.cnmDeviz_Cap7 & _
                " THEN " & nivelul_NomenclatorNC & _
                " WHEN " & colSrcCtor.cnmDeviz_Cap8 & _
                " THEN " & nivelul_capitolReferinta & _
                " WHEN " & colSrcCtor.cnmDeviz_Cap9 & _
                " THEN " & nivelul_capitolReferinta & _
                " WHEN " & colSrcCtor.cnmCarteTehnica & _
                " THEN " & nivelul_articolLibra & _
                " ELSE  " & _
                " (CASE WHEN Structura.Nivel<" & colSrcCtor.cnmInvestitieNeactualizata & _
                 "   THEN " & _
                         "       (CASE Structura.TipColectie " & _
                         "           WHEN " & 3 & _
                         " THEN " & nivelul_ColFurnAbs & _
                         "           WHEN " & colSrcCtor.cnmSablon & _
                         " THEN " & nivelul_sbl & _
                         "       ELSE " & nivelul_default & _
                         "       END)" & _
                          " ELSE  " & nivelul_decontare & _
                         " END)" & _
            " END)"
        Return sql
    End Function
End Class
