' Copies one article row of the import dataset dsImportDL.Fisier into the estimate tables, using
' the caller's connection and transaction for every command. importaArticolDirect creates the
' article's GrupResursa row and links it either to the estimate or, as a component, to the
' compound norm codNorma. It then imports the recipe rows and the list resources of the same
' position, the latter through importaResursaDinLista, and finally derives the site transport
' price from the linked resource weights. randuriImportate is shared by all calls and collects the
' codLinie of each handled row, so later passes can skip rows already written. Option Compare Text
' makes the = and <> string tests here case-insensitive; StartsWith is not affected.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Partial Public Class frmImportDocLib
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Links one list resource to the group codGrupResursa and adds its material transport value to
    ''' the caller's running valTransport.
    ''' </summary>
    Private Sub importaResursaDinLista(ByVal codDevizDS As Integer, ByVal codDevizBD As Long, ByVal codGrupResursa As Long, ByVal row As dsImportDocLib.FisierRow, ByRef valTransport As Decimal, ByRef randuriImportate As ArrayList, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim cmd As New SqlCommand
        cmd.Connection = cnn
        cmd.Transaction = tran

        Dim sql As String

        Dim codResursa As Long = -1
        ' codResursa starts at -1 and goes to importaResursa before it is used as the link key in
        ' the insert below.
        importaResursa(codDevizDS, codDevizBD, row, randuriImportate, codResursa, cnn, tran)

        Dim cantArticol As Decimal
        ' Takes the quantity of the position's first Articol row by codLinie, so the position must
        ' have at least one such row, or indexing the empty result throws.
        cantArticol = dsImportDL.Fisier.Select("coddeviz=" & row.codDeviz & " AND Pozitie=" & row.Pozitie & " AND Tip='Articol'", "codLinie")(0)("Cantitate")
        ' An article of quantity 0 leaves the resource quantity undivided.
        If cantArticol = 0 Then cantArticol = 1

        Dim codLista As Long = 0
        ' Symbol "12" gives list code 12; a non-numeric symbol at position 3 gives 503.
        If IsNumeric(row.Simbol) Then
            codLista = CLng(row.Simbol)
        Else
            codLista = 500 + row.Pozitie
        End If

        ' Only material rows add transport, as unit transport times the resource's total quantity,
        ' e.g. 2 × 15 = 30.
        If row.PUTransport > 0 AndAlso row.Tip = _tipMaterial Then
            valTransport += row.PUTransport * row.Cantitate
        End If

        ' If this insert fails, a message is shown and the error is passed on to the caller. The
        ' rows below are then not marked as imported.
        Try
            ' Stores the quantity per unit of article: 20 units of resource in an article of
            ' quantity 4 gives 5. Index and markup columns are zero and Sursa is 'L'.
            sql = "INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, codResursa, PozitieInArticol, PozitieInDeviz, Cantitate, codLista, IndexManopera, IndexMaterial, IndexUtilaj, IndexTransport, SporManopera, SporMaterial, SporTransport, SporUtilaj, Sursa, UMLista) " & vbNewLine & _
                "VALUES (" & codDevizBD & ", " & codGrupResursa & ", " & codResursa & ", " & codLista & ", " & row.Pozitie & ", " & utilDB.VirgulaInPunctDec(row.Cantitate / cantArticol) & ", 0, 0, 0, 0, 0, 0, 0, 0, 0, 'L', '')"
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Atentie!")
            Throw
        End Try

        'pun in coll randurile refera
        Dim r2 As dsImportDocLib.FisierRow
        ' Marks every non-recipe row of the same position, type and symbol, so a resource repeated
        ' in the file is skipped by the caller's Contains check.
        For Each r2 In dsImportDL.Fisier.Select("codDeviz=" & codDevizDS & " AND Pozitie=" & row.Pozitie & " AND Tip='" & textPentruFiltru(row.Tip) & "' AND SimbolReteta='' AND Simbol='" & textPentruFiltru(row.Simbol) & "'")
            randuriImportate.Add(r2.codLinie)
        Next

    End Sub
    ''' <summary>
    ''' Imports an article row with its recipes and list resources; codNorma is the parent group key
    ''' and is used only when the row is a component.
    ''' </summary>
    Private Sub importaArticolDirect(ByVal codDevizDS As Integer, ByVal codDevizBD As Long, ByVal row As dsImportDocLib.FisierRow, ByRef randuriImportate As ArrayList, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, ByVal codNorma As Long)

        Dim cmd As New SqlCommand
        cmd.Connection = cnn
        cmd.Transaction = tran

        Dim cls As New clsGetCod("GrupResursa", "codGrupResursa", cnn, tran)
        ' The new group's key comes from clsGetCod on the same transaction, so it reflects rows
        ' inserted earlier in this import.
        Dim codGrupResursa As Long = cls.getCodMax

        'inserare in GrResursa
        Dim sql As String
        ' The group is written as type 'A' at level 1 with zero prices; names and symbol go in as
        ' parameters, which keeps quotes in them from breaking the SQL text.
        sql = "INSERT INTO GrupResursa (codDeviz, codGrupResursa, codSursa, Denumire, DenumireAlternativa, DistantaParcursa, GreutateMateriale, MaterialBeneficiar, Nivel, OreManopera, OreUtilaj, PozitieInDeviz, PretUnitarManopera, PretUnitarMateriale, PretUnitarTransport, PretUnitarUtilaj, ProcentMaterialMarunt, Simbol, Tip, ToneTransportate, UM)" & vbNewLine & _
            "VALUES(" & codDevizBD & ", " & codGrupResursa & ", 0, @Denumire, @DenumireAlternativa, 1, 0, 0, 1, 0, 0, " & row.Pozitie & ", " & "0, 0, 0, 0, 0, @Simbol, " & "'A', " & "0, @UM)"

        cmd.CommandText = sql
        cmd.Parameters.AddWithValue("@Denumire", row.Denumire)
        cmd.Parameters.AddWithValue("@DenumireAlternativa", row.Denumire)
        cmd.Parameters.AddWithValue("@Simbol", row.Simbol)
        ' Dots are removed from the unit before trimming, so "m.c. " becomes "mc".
        cmd.Parameters.AddWithValue("@UM", row.UM.Replace(".", "").Trim)
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()

        'inserare in Link_Deviz_GrupResursa
        Dim Cantitate As Decimal
        ' NrComponenta -1 with no compound-norm code marks a standalone article; anything else is
        ' a component of codNorma.
        If row.NrComponenta = -1 AndAlso row.codNormaCompusa = "" Then
            ' Poz_SF stores the position as text; PastreazaPozitia comes from
            ' PastreazaPozitiaStrResetPozStocat for this estimate and position.
            sql = "INSERT INTO Link_Deviz_GrupResursa (codDeviz, codGrupResursa, Explicitat, Cantitate, IndexManopera, IndexMaterial, IndexTransport, IndexUtilaj, PozitieInDeviz, SporManopera, SporMaterial, SporTransport, SporUtilaj, Poz_SF, PastreazaPozitia) " & vbNewLine & _
                "VALUES (" & codDevizBD & ", " & codGrupResursa & ", 0, " & utilDB.VirgulaInPunctDec(row.Cantitate) & ", 0, 0, 0, 0, " & row.Pozitie & ", " & utilDB.VirgulaInPunctDec(row.SporManopera) & ", " & utilDB.VirgulaInPunctDec(row.SporMaterial) & ", " & utilDB.VirgulaInPunctDec(row.SporTransport) & ", " & utilDB.VirgulaInPunctDec(row.SporUtilaj) & ", '" & row.Pozitie & "', " & PastreazaPozitiaStrResetPozStocat(codDevizBD, row.Pozitie) & ")"

            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        Else
            sql = "SELECT Cantitate FROM Link_Deviz_GrupResursa WHERE codGrupResursa=" & codNorma & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie
            cmd.CommandText = sql
            ' Cantitate receives the parent's quantity at this position, which must already be
            ' linked; the component is stored per parent unit, e.g. 6 / 2 = 3, with NrComponenta
            ' as its place in the parent.
            Cantitate = cmd.ExecuteScalar

            'inserare in GrupResursaParinti
            sql = "INSERT INTO GrupResursaParinti (codDeviz, codGrupResursa, PozitieInDeviz, PozitieInParinte, codParinte, Cantitate, Explicitat, SporMaterial, SporManopera, SporUtilaj, SporTransport, IndexMaterial, IndexManopera, IndexUtilaj, IndexTransport) " & vbNewLine & _
                "VALUES (" & codDevizBD & ", " & codGrupResursa & ", " & row.Pozitie & ", " & row.NrComponenta & ", " & codNorma & ", " & utilDB.VirgulaInPunctDec(row.Cantitate / Cantitate) & ", 0, " & utilDB.VirgulaInPunctDec(row.SporMaterial) & ", " & utilDB.VirgulaInPunctDec(row.SporManopera) & ", " & utilDB.VirgulaInPunctDec(row.SporUtilaj) & ", " & utilDB.VirgulaInPunctDec(row.SporTransport) & ", 0, 0, 0, 0)"
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()


            sql = "SELECT nivel FROM GrupResursa WHERE codGrupResursa=" & codNorma & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie
            cmd.CommandText = sql
            Dim nivel As Object = cmd.ExecuteScalar
            ' A component sits one level below its parent: parent level 1 gives 2, and a null
            ' parent level gives 1.
            Dim valnou As Long = CInt(IIf(IsDBNull(nivel), 0, nivel)) + 1
            sql = "UPDATE GrupResursa SET Nivel=" & valnou & " WHERE codGrupResursa=" & codGrupResursa & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()

        End If

        'pun in coll randurile refera
        Dim r2 As dsImportDocLib.FisierRow
        ' Marks all rows of the position carrying the article's symbol, whatever their type or
        ' recipe field.
        For Each r2 In dsImportDL.Fisier.Select("codDeviz=" & row.codDeviz & " AND Pozitie=" & row.Pozitie & " AND Simbol='" & textPentruFiltru(row.Simbol) & "'")
            randuriImportate.Add(r2.codLinie)
        Next

        'daca exista retete le pun corespunzator pozitei curente
        Dim r As dsImportDocLib.FisierRow
        ' Recipe components are numbered from 1 in the order the loop below meets them.
        Dim nrComp As Integer = 1

        'nr nec daca am inserat automat reteta
        If row.Simbol.StartsWith("AUT") Then
            ' An automatic article whose symbol has no recipe rows in the file gets its recipe
            ' from the article row itself.
            If dsImportDL.Fisier.Select("codDeviz=" & row.codDeviz & " AND Pozitie=" & row.Pozitie & " AND SimbolReteta='" & textPentruFiltru(row.Simbol) & "'").Length = 0 Then
                'sunt retetele supuse importarii?;  daca pozitia nu are reteta sau reteta proprie-- > DA
                importaResReteta(row.codDeviz, codDevizBD, codGrupResursa, nrComp, row, randuriImportate, cnn, tran)
            End If
        End If

        ' For a component, only recipe rows with the same NrComponenta are taken, so two
        ' components of one norm do not share recipes.
        For Each r In dsImportDL.Fisier.Select("codDeviz=" & row.codDeviz & " AND Pozitie=" & row.Pozitie & " AND SimbolReteta='" & textPentruFiltru(row.Simbol) & "'" & IIf(row.NrComponenta = -1 AndAlso row.codNormaCompusa = "", "", " AND NrComponenta=" & row.NrComponenta).ToString)
            importaResReteta(codDevizDS, codDevizBD, codGrupResursa, nrComp, r, randuriImportate, cnn, tran)
            nrComp += 1
        Next


        'inserare transport
        If row.PUTransport > 0 AndAlso row.Simbol.StartsWith("TRA") = False Then
            ' Articles whose symbol starts with "TRA" get no transport price.
            Dim sumaGreutati As Decimal = 0
            ' Sums weight times linked quantity over this group's resources at the position,
            ' leaving out resources measured in '%'; missing weights count as 0.
            sql = "SELECT SUM(ISNULL(R.Greutate,0)* L.Cantitate) " & _
                "FROM Resursa R " & _
                "INNER JOIN Link_GrupResursa_Resursa L ON R.codDeviz=L.codDeviz AND R.codResursa=L.codResursa " & _
                "WHERE L.codGrupResursa=" & codGrupResursa & " AND L.codDeviz=" & codDevizBD & " AND L.PozitieInDeviz=" & row.Pozitie & "" & _
                "      AND R.UM<>'%'"

            cmd.CommandText = sql
            sumaGreutati = Optim.getDecimalValue(cmd.ExecuteScalar)

            If sumaGreutati > 0 Then

                ' PUTransport 50 over total weight 2000 gives 50 / 2000 × 1000 = 25. At this point
                ' the sum holds only the recipe resources linked above.
                sql = "UPDATE GrupResursa SET PretUnitarTransportSantierGrupResursa =" & utilDB.VirgulaInPunctDec(row.PUTransport / sumaGreutati * 1000) & " WHERE codGrupResursa=" & codGrupResursa & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie
                cmd.CommandText = sql
                cmd.ExecuteNonQuery()
            End If
        End If


        'inserarea resurselor din norma
        Dim matPrinc As New ArrayList
        ' The second pass takes the resources listed under the article in the file.
        If row.NrComponenta = -1 AndAlso row.codNormaCompusa = "" Then
            Dim valTransport As Decimal = 0
            Dim r1 As dsImportDocLib.FisierRow
            ' Only rows after the article (higher codLinie) and outside any recipe are taken,
            ' never the article's own symbol, and only rows of standalone articles.
            For Each r1 In dsImportDL.Fisier.Select("codDeviz = " & row.codDeviz & " AND Pozitie=" & row.Pozitie & " AND Simbol<>'" & textPentruFiltru(row.Simbol) & "' AND SimbolReteta='' AND Tip<>'Articol' AND Tip<>'NormaCompusa' AND codLinie > " & row.codLinie & " AND NrComponenta=-1 AND codNormaCompusa=''")
                ' matPrinc holds the symbols already handled here, so a symbol repeated in the
                ' position is imported once.
                If matPrinc.IndexOf(r1.Simbol) <> -1 Then
                    Continue For
                End If

                If r1.Tip = _tipArticol Then
                    importaArticolResDinLista(codDevizDS, codDevizBD, r1, codGrupResursa, randuriImportate, cnn, tran)
                Else
                    ' When _matDinLista_confISDP is off, the method returns at the first list
                    ' resource, and the transport recalculation below does not run.
                    If Not _matDinLista_confISDP Then Exit Sub
                    ' Rows already marked, for example by the recipe imports, are not linked a
                    ' second time.
                    If Not randuriImportate.Contains(r1.codLinie) Then
                        importaResursaDinLista(codDevizDS, codDevizBD, codGrupResursa, r1, valTransport, randuriImportate, cnn, tran)
                    End If
                End If

                matPrinc.Add(r1.Simbol)
            Next

            'incarc transportul
            If valTransport > 0 Then
                'calcul suma greutati
                Dim sumaGreutati As Decimal = 0
                ' The weight sum is taken again because it now also covers the list resources just
                ' linked.
                sql = "SELECT SUM(ISNULL(R.Greutate,0)* L.Cantitate) " & _
                    "FROM Resursa R " & _
                    "INNER JOIN Link_GrupResursa_Resursa L ON R.codDeviz=L.codDeviz AND R.codResursa=L.codResursa " & _
                    "WHERE L.codGrupResursa=" & codGrupResursa & " AND L.codDeviz=" & codDevizBD & " AND L.PozitieInDeviz=" & row.Pozitie & "" & _
                    "      AND R.UM<>'%'"

                cmd.CommandText = sql
                sumaGreutati = Optim.getDecimalValue(cmd.ExecuteScalar)


                If row.PUTransport > 0 AndAlso row.Simbol.StartsWith("TRA") = False Then
                    ' The article's own transport, unit price times quantity, joins the total from
                    ' the materials.
                    valTransport += row.PUTransport * row.Cantitate
                End If


                If sumaGreutati > 0 Then
                    ' Materials transport 300 plus 5 × 10 for the article gives 350; per article
                    ' unit 350 / 10 = 35; over weight 700 that is 35 / 700 × 1000 = 50, replacing
                    ' the earlier price.
                    sql = "UPDATE GrupResursa SET PretUnitarTransportSantierGrupResursa=" & utilDB.VirgulaInPunctDec((valTransport / row.Cantitate) / sumaGreutati * 1000) & " WHERE codGrupResursa=" & codGrupResursa & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie
                    cmd.CommandText = sql
                    cmd.ExecuteNonQuery()
                End If
            End If
        Else
            Dim valTransport As Decimal = 0
            Dim r1 As dsImportDocLib.FisierRow
            ' Same pass for a component: rows are matched by NrComponenta, and NormaCompusa rows
            ' are not filtered out here.
            For Each r1 In dsImportDL.Fisier.Select("codDeviz = " & row.codDeviz & " AND Pozitie=" & row.Pozitie & " AND Simbol<>'" & textPentruFiltru(row.Simbol) & "' AND SimbolReteta='' AND Tip<>'Articol' AND codLinie > " & row.codLinie & " AND NrComponenta=" & row.NrComponenta)
                If matPrinc.IndexOf(r1.Simbol) <> -1 Then
                    Continue For
                End If

                If r1.Tip = _tipArticol Then
                    importaArticolResDinLista(codDevizDS, codDevizBD, r1, codGrupResursa, randuriImportate, cnn, tran)
                Else
                    If Not _matDinLista_confISDP Then Exit Sub
                    If Not randuriImportate.Contains(r1.codLinie) Then
                        importaResursaDinLista(codDevizDS, codDevizBD, codGrupResursa, r1, valTransport, randuriImportate, cnn, tran)
                    End If
                End If

                matPrinc.Add(r1.Simbol)
            Next

            'incarc transportul
            If valTransport > 0 Then
                'calcul suma greutati
                Dim sumaGreutati As Decimal = 0
                sql = "SELECT SUM(ISNULL(R.Greutate,0)* L.Cantitate) " & _
                    "FROM Resursa R " & _
                    "INNER JOIN Link_GrupResursa_Resursa L ON R.codDeviz=L.codDeviz AND R.codResursa=L.codResursa " & _
                    "WHERE L.codGrupResursa=" & codGrupResursa & " AND L.codDeviz=" & codDevizBD & " AND L.PozitieInDeviz=" & row.Pozitie & "" & _
                    "      AND R.UM<>'%'"

                cmd.CommandText = sql
                ' The sum now includes the component's list resources linked in the loop above.
                sumaGreutati = Optim.getDecimalValue(cmd.ExecuteScalar)

                If row.PUTransport > 0 AndAlso row.Simbol.StartsWith("TRA") = False Then
                    valTransport += row.PUTransport * row.Cantitate
                End If

                If sumaGreutati > 0 Then
                    ' For a component too, the per-unit total replaces the value set above.
                    sql = "UPDATE GrupResursa SET PretUnitarTransportSantierGrupResursa=" & utilDB.VirgulaInPunctDec((valTransport / row.Cantitate) / sumaGreutati * 1000) & " WHERE codGrupResursa=" & codGrupResursa & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie
                    cmd.CommandText = sql
                    cmd.ExecuteNonQuery()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Doubles each apostrophe so a value can sit inside a quoted DataTable.Select filter literal,
    ''' e.g. d'a becomes d''a; Nothing yields an empty string.
    ''' </summary>
    Private Shared Function textPentruFiltru(ByVal valoare As String) As String
        If valoare Is Nothing Then Return ""
        Return valoare.Replace("'", "''")
    End Function

End Class
