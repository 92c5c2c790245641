' Migrates deconts from VersiuneDecont 0 to 1. The public entry normalises the code list, finds
' which of those deconts are still at version 0 and, if any are, first recalculates every listed
' decont through CalculareDeconturi. For each version-0 decont it then rewrites the four
' realisation quantities of each '%'-unit resource link from its group's materials values, and
' marks the decont as version 1. listaCoduriNumerice rebuilds the codes as parsed integers before
' they are concatenated into SQL, and every statement runs through the caller's single SqlCommand.
Imports System.Data.SqlClient
Partial Public Class utilCalculDecontDeviz_0

#Region " versiuneDecont=0 --> 1 "
    ''' <summary>
    ''' Converts the given deconts in place and returns nothing; deconts already at a nonzero
    ''' version are only recalculated, not rewritten.
    ''' </summary>
    Public Shared Sub updateVersiuneDecont_0_1_Efectiv(ByRef cmm As SqlCommand, ByVal coduriDecont As String)
        ' A token that is not an integer makes listaCoduriNumerice throw before any SQL runs;
        ' input holding only commas or blanks becomes empty and ends the call here.
        coduriDecont = listaCoduriNumerice(coduriDecont)
        If String.IsNullOrEmpty(coduriDecont) Then
            Exit Sub
        End If
        ' The adapter takes cmm as its SelectCommand, so each CommandText set below changes cmm
        ' itself; the later executeNonQuery calls use that same command.
        Dim daLDD As New SqlDataAdapter(cmm)
        ' 1. selectez codDecont-urile cu VersiuneDecont=0
        daLDD.SelectCommand.CommandText = _
            "   SELECT codDecont " & vbCrLf & _
            "   FROM Decont " & vbCrLf & _
            "   WHERE codDecont IN(" & coduriDecont & ") " & vbCrLf & _
            "       AND VersiuneDecont=0"
        Dim dtDecont As New DataTable
        daLDD.Fill(dtDecont)


        ' 3. cu fiecare --> calculez, updatez ret, update grud, update rd, (si MDO, ...)
        If dtDecont.Select.Length > 0 Then
            ' The recalculation covers the whole normalised list, not just the version-0 rows
            ' found above, and it runs before the link rows are read, so its writes are visible to
            ' the query below.
            CalculareDeconturi(cmm, coduriDecont, utilCalculDecontDeviz.tipPreturiCalculDecont.Implicit)
            Dim myQ As String
            Dim myR As Object
            Dim decontLDD As DataRow
            Dim codDecont, codDeviz, codResursa, codGrupResursa, PozitieInDeviz, PozitieInArticol As Long
            Dim ValoareOfertat As Decimal
            Dim tipCant As utilCalculDecontDeviz.tipCantitateCalculDecont
            ' The enum names double as column names: each one is used as the link column to SET
            ' and, prefixed with "Valoare", as the alias of the group value to read. Both must
            ' stay spelled the same as the SQL columns and aliases.
            Dim toateTipuriRealizare As New List(Of utilCalculDecontDeviz.tipCantitateCalculDecont)
            toateTipuriRealizare.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.RenuntatAnterior)
            toateTipuriRealizare.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.Renuntat)
            toateTipuriRealizare.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.RealizatAnterior)
            toateTipuriRealizare.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.Realizat)
            Dim dtLDD As New DataTable

            ' Each decont is read, rewritten and marked on its own, so an exception midway leaves
            ' the earlier deconts already at version 1 unless the caller's transaction rolls them
            ' back.
            For Each decontLDD In dtDecont.Select
                codDecont = Optim.getLongValue(decontLDD.Item("codDecont"))
                ' 4. 1. selectez link-urile
                daLDD.SelectCommand.CommandText = _
                    "	SELECT L_GRD_RD.codDecont" & vbCrLf & _
                    "		, L_GRD_RD.codDeviz" & vbCrLf & _
                    "		, L_GRD_RD.PozitieInDeviz" & vbCrLf & _
                    "		, L_GRD_RD.codGrupResursa" & vbCrLf & _
                    "		, L_GRD_RD.PozitieInArticol" & vbCrLf & _
                    "		, L_GRD_RD.codResursa" & vbCrLf & _
                    "		, ISNULL(L_GRD_RD.Ofertat         , 0) AS CantitateOfertat         " & vbCrLf & _
                    "		, ISNULL(L_GRD_RD.RenuntatAnterior, 0) AS CantitateRenuntatAnterior" & vbCrLf & _
                    "		, ISNULL(L_GRD_RD.Renuntat        , 0) AS CantitateRenuntat        " & vbCrLf & _
                    "		, ISNULL(L_GRD_RD.RealizatAnterior, 0) AS CantitateRealizatAnterior" & vbCrLf & _
                    "		, ISNULL(L_GRD_RD.Realizat        , 0) AS CantitateRealizat        " & vbCrLf & _
                    "		, ISNULL(GRD.TotalOfertatPretTotalMateriale    , 0) AS ValoareOfertat    " & vbCrLf & _
                    "		, ISNULL(GRD.RenuntatAnteriorPretTotalMateriale, 0) AS ValoareRenuntatAnterior" & vbCrLf & _
                    "		, ISNULL(GRD.RenuntatPretTotalMateriale        , 0) AS ValoareRenuntat        " & vbCrLf & _
                    "		, ISNULL(GRD.RealizatAnteriorPretTotalMateriale, 0) AS ValoareRealizatAnterior" & vbCrLf & _
                    "		, ISNULL(GRD.RealizatPretTotalMateriale        , 0) AS ValoareRealizat        " & vbCrLf & _
                    "	FROM Link_GrupResursaDecont_ResursaDecont AS L_GRD_RD " & vbCrLf & _
                    "		INNER JOIN ResursaDecont AS RD" & vbCrLf & _
                    "			 ON L_GRD_RD.codDeviz = RD.codDeviz " & vbCrLf & _
                    "			AND L_GRD_RD.codDecont = RD.codDecont " & vbCrLf & _
                    "			AND L_GRD_RD.codResursa = RD.codResursa " & vbCrLf & _
                    "		INNER JOIN GrupResursaDecont AS GRD" & vbCrLf & _
                    "			 ON L_GRD_RD.codDeviz = GRD.codDeviz " & vbCrLf & _
                    "			AND L_GRD_RD.codDecont = GRD.codDecont " & vbCrLf & _
                    "			AND L_GRD_RD.PozitieInDeviz = GRD.PozitieInDeviz " & vbCrLf & _
                    "			AND L_GRD_RD.codGrupResursa = GRD.codGrupResursa" & vbCrLf & _
                    "	WHERE     (RD.UM = '%')" & vbCrLf & _
                    "       AND ISNULL(L_GRD_RD.Ofertat, 0)<>0" & vbCrLf & _
                    "       AND ISNULL(GRD.TotalOfertatPretTotalMateriale,0)<>0" & vbCrLf & _
                    "		AND L_GRD_RD.codDecont = " & codDecont
                ' Fill appends to a table that already has rows, so the previous decont's links
                ' are cleared before the new fill.
                dtLDD.Clear()
                daLDD.Fill(dtLDD)
                For Each ldd As DataRow In dtLDD.Select
                    ' 4. 2. incrementez in loop prin link 
                    codDeviz = Optim.getLongValue(ldd.Item("codDeviz"))
                    PozitieInDeviz = Optim.getLongValue(ldd.Item("PozitieInDeviz"))
                    codGrupResursa = Optim.getLongValue(ldd.Item("codGrupResursa"))
                    PozitieInArticol = Optim.getLongValue(ldd.Item("PozitieInArticol"))
                    codResursa = Optim.getLongValue(ldd.Item("codResursa"))
                    For Each tipCant In toateTipuriRealizare
                        ' The offered '%' quantity is scaled by the group's value of this kind
                        ' over its offered value; e.g. ValoareRealizat 500, CantitateOfertat 10
                        ' and ValoareOfertat 2000 give 500 * 10 / 2000 = 2.5. The WHERE clause
                        ' above drops rows whose offered group value is zero, so the divisor is
                        ' never zero here.
                        ValoareOfertat = Optim.getDecimalValue(ldd.Item("Valoare" & tipCant.ToString)) * Optim.getDecimalValue(ldd.Item("CantitateOfertat")) / Optim.getDecimalValue(ldd.Item("ValoareOfertat"))
                        ' The row is matched on all six key columns read from the link, so only
                        ' that single link row gets the new quantity.
                        myQ = _
                            "   UPDATE Link_GrupResursaDecont_ResursaDecont " & vbCrLf & _
                            "   SET " & tipCant.ToString & " = " & utilDB.VirgulaInPunctDec(ValoareOfertat) & vbCrLf & _
                            "   WHERE          codDecont = " & codDecont & vbCrLf & _
                            "       AND         codDeviz = " & codDeviz & vbCrLf & _
                            "       AND   PozitieInDeviz = " & PozitieInDeviz & vbCrLf & _
                            "       AND   codGrupResursa = " & codGrupResursa & vbCrLf & _
                            "       AND PozitieInArticol = " & PozitieInArticol & vbCrLf & _
                            "       AND       codResursa = " & codResursa
                        myR = utilDB.executeNonQuery(myQ, cmm)
                    Next

                Next
                ' 5. update Decont 
                myQ = "   UPDATE Decont SET VersiuneDecont=1 WHERE codDecont=" & codDecont
                myR = utilDB.executeNonQuery(myQ, cmm)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Recalculates decont values and then copies the realised plus added totals into the linked
    ''' Structura rows and into the plain columns of Link_Decont_Deviz. In VB a Nothing string
    ''' compares equal to "", so a null list also exits here.
    ''' </summary>
    Private Shared Sub CalculareDeconturi(ByRef cmm As SqlCommand, ByVal coduriDecont As String, ByVal tipPreturi As utilCalculDecontDeviz.tipPreturiCalculDecont)
        If coduriDecont = "" Then
            Exit Sub
        End If
        coduriDecont = listaCoduriNumerice(coduriDecont)
        ' The True flag and the price type are passed straight to CalculareValoriDecontate; the
        ' updates below read the Link_Decont_Deviz columns it leaves behind.
        CalculareValoriDecontate(coduriDecont, cmm, True, tipPreturi)
        Dim myR As Object
        Dim prefixAdaugat As String
        ' The column prefixes come from getPrefixDenumireColoanaCantitate and are qualified with
        ' the LDD alias, so both statements read the realised-quantity columns and the
        ' added-quantity columns of the same row.
        Dim prefixRealizat As String = "LDD." & getPrefixDenumireColoanaCantitate(utilCalculDecontDeviz.tipCantitateCalculDecont.Realizat)
        prefixAdaugat = "LDD." & getPrefixDenumireColoanaCantitate(utilCalculDecontDeviz.tipCantitateCalculDecont.TotalAdaugat)
        Dim myQ As String
        ' Each of the ten Structura measures becomes realised plus added, reached through
        ' Decont.codStructura. Only structures of the listed deconts are touched.
        myQ = _
            "   UPDATE S " & vbCrLf & _
            "   SET   CheltDirMaterial           = " & prefixRealizat & "CheltDirMaterial           + " & prefixAdaugat & "CheltDirMaterial           " & vbCrLf & _
            "       , CheltDirManopera           = " & prefixRealizat & "CheltDirManopera           + " & prefixAdaugat & "CheltDirManopera           " & vbCrLf & _
            "       , CheltDirUtilaj             = " & prefixRealizat & "CheltDirUtilaj             + " & prefixAdaugat & "CheltDirUtilaj             " & vbCrLf & _
            "       , CheltDirTransport          = " & prefixRealizat & "CheltDirTransport          + " & prefixAdaugat & "CheltDirTransport          " & vbCrLf & _
            "       , GreutateMateriale          = " & prefixRealizat & "GreutateMateriale          + " & prefixAdaugat & "GreutateMateriale          " & vbCrLf & _
            "       , GreutateSantier            = " & prefixRealizat & "GreutateSantier            + " & prefixAdaugat & "GreutateSantier            " & vbCrLf & _
            "       , OreManopera                = " & prefixRealizat & "OreManopera                + " & prefixAdaugat & "OreManopera                " & vbCrLf & _
            "       , ValoareMaterialBeneficiar  = " & prefixRealizat & "ValoareMaterialBeneficiar  + " & prefixAdaugat & "ValoareMaterialBeneficiar  " & vbCrLf & _
            "       , GreutateMaterialBeneficiar = " & prefixRealizat & "GreutateMaterialBeneficiar + " & prefixAdaugat & "GreutateMaterialBeneficiar " & vbCrLf & _
            "       , Valoare                    = " & prefixRealizat & "Valoare                    + " & prefixAdaugat & "Valoare                    " & vbCrLf & _
            "   FROM  Link_Decont_Deviz AS LDD " & vbCrLf & _
            "       INNER JOIN Decont AS D " & vbCrLf & _
            "           ON LDD.codDecont = D.codDecont" & vbCrLf & _
            "       INNER JOIN Structura AS S" & vbCrLf & _
            "           ON D.codStructura = S.codStructura" & vbCrLf & _
            "   WHERE LDD.codDecont IN(" & coduriDecont & ")"
        myR = utilDB.executeNonQuery(myQ, cmm)
        ' The same ten sums are written back into the unprefixed columns of Link_Decont_Deviz for
        ' the listed deconts. The sums read only prefixed columns, so this overwrite does not
        ' change the values the Structura update used.
        myQ = _
            "   UPDATE LDD " & vbCrLf & _
            "   SET   CheltDirMaterial           = " & prefixRealizat & "CheltDirMaterial           + " & prefixAdaugat & "CheltDirMaterial           " & vbCrLf & _
            "       , CheltDirManopera           = " & prefixRealizat & "CheltDirManopera           + " & prefixAdaugat & "CheltDirManopera           " & vbCrLf & _
            "       , CheltDirUtilaj             = " & prefixRealizat & "CheltDirUtilaj             + " & prefixAdaugat & "CheltDirUtilaj             " & vbCrLf & _
            "       , CheltDirTransport          = " & prefixRealizat & "CheltDirTransport          + " & prefixAdaugat & "CheltDirTransport          " & vbCrLf & _
            "       , GreutateMateriale          = " & prefixRealizat & "GreutateMateriale          + " & prefixAdaugat & "GreutateMateriale          " & vbCrLf & _
            "       , GreutateSantier            = " & prefixRealizat & "GreutateSantier            + " & prefixAdaugat & "GreutateSantier            " & vbCrLf & _
            "       , OreManopera                = " & prefixRealizat & "OreManopera                + " & prefixAdaugat & "OreManopera                " & vbCrLf & _
            "       , ValoareMaterialBeneficiar  = " & prefixRealizat & "ValoareMaterialBeneficiar  + " & prefixAdaugat & "ValoareMaterialBeneficiar  " & vbCrLf & _
            "       , GreutateMaterialBeneficiar = " & prefixRealizat & "GreutateMaterialBeneficiar + " & prefixAdaugat & "GreutateMaterialBeneficiar " & vbCrLf & _
            "       , Valoare                    = " & prefixRealizat & "Valoare                    + " & prefixAdaugat & "Valoare                    " & vbCrLf & _
            "   FROM  Link_Decont_Deviz AS LDD" & vbCrLf & _
            "   WHERE LDD.codDecont IN(" & coduriDecont & ")"
        myR = utilDB.executeNonQuery(myQ, cmm)
    End Sub

    ''' <summary>
    ''' Returns Nothing or "" unchanged; otherwise returns the comma-joined integers in invariant
    ''' format, e.g. " 12, ,+7 " becomes "12,7".
    ''' </summary>
    Private Shared Function listaCoduriNumerice(ByVal coduri As String) As String
        If String.IsNullOrEmpty(coduri) Then
            Return coduri
        End If
        Dim parti As New List(Of String)
        For Each parte As String In coduri.Split(","c)
            ' Blank tokens, as between two commas, are skipped rather than rejected.
            If parte.Trim() <> "" Then
                ' Long.Parse with invariant culture accepts surrounding spaces and a leading sign
                ' but throws on other text or values outside the Long range. Re-emitting the
                ' parsed number means only digits and a minus sign reach the IN(...) lists.
                parti.Add(Long.Parse(parte.Trim(), Globalization.CultureInfo.InvariantCulture).ToString(Globalization.CultureInfo.InvariantCulture))
            End If
        Next
        Return String.Join(",", parti)
    End Function
#End Region
End Class
