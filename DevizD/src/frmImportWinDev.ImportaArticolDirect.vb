' Turns article rows of the dsImportWD.Fisier table into GrupResursa rows and their links in the
' SQL database, running every command on the caller's connection and transaction.
' importaArticolDirect creates the article and attaches it either to the estimate or under a
' parent norm. It then imports the article's recipe through importaResReteta and collects the
' loose resources listed after the header through importaResursaDinLista. importaArticolDirect_NC
' builds the article from a matching Variante entry when there is one. Each path appends the
' codLinie of consumed rows to randuriImportate, and TextFiltru escapes values placed in
' DataTable.Select filters.
Option Compare Text

Imports ConstructPM.utilConstructPM
Imports GarneTo.Utilitare
Imports SpreadsheetGear
Imports System.Linq

Partial Public Class frmImportWinDev
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Imports one resource that follows an article header and links it to that article's group
    ''' codGrupResursa. importaResursa must run first, because it fills codResAt with the resource
    ''' code used in the link row. Any failure, including a missing header row, is shown in a
    ''' message box and then rethrown as a new exception carrying the message, so the caller still
    ''' sees the failure.
    ''' </summary>
    Private Sub importaResursaDinLista(ByVal codDevizDS As Integer, ByVal codDevizBD As Long, ByVal codGrupResursa As Long, ByVal row As dsImportWinDev.FisierRow, _
                              ByRef randuriImportate As ArrayList, _
                              ByRef cnn As Data.SqlClient.SqlConnection, ByRef tran As Data.SqlClient.SqlTransaction)

        Try
            Dim codResAt As Long = -1
            importaResursa(codDevizDS, codDevizBD, row, randuriImportate, codResAt, cnn, tran)

            Dim cmd As New Data.SqlClient.SqlCommand
            cmd.Connection = cnn
            cmd.Transaction = tran

            ' Quantity of the first article header row at the same position, in codLinie order; if
            ' no such row exists, the (0) index throws and the Catch below reports it.
            Dim dw_Art As Decimal = dsImportWD.Fisier.Select("coddeviz=" & _
                row.codDeviz & " AND Pozitie=" & row.Pozitie & " AND Tip='" & _tipArticol & "'", "codLinie")(0).Item("Cantitate")
            Dim cantitateRes As Decimal = row.Cantitate
            ' Stores the quantity per unit of article: a resource quantity of 10 under an article
            ' quantity of 4 gives 2.5. A zero article quantity leaves the raw value instead of
            ' dividing by zero.
            If dw_Art <> 0 Then cantitateRes = cantitateRes / dw_Art

            Dim uniqueKeyResAt As Long
            uniqueKeyResAt = 0
            ' PozitieInArticol comes from a numeric Simbol, so '1234' gives 1234; a non-numeric
            ' symbol falls back to 500 plus the position, so position 7 gives 507.
            If IsNumeric(row.Simbol) Then
                uniqueKeyResAt = CLng(row.Simbol)
            Else
                uniqueKeyResAt = 500 + row.Pozitie
            End If

            ' Sursa 'L' marks the link as taken from a list; all index and spor fields start at
            ' zero.
            Dim sql As String = "INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, codResursa, PozitieInArticol, PozitieInDeviz, Cantitate, codLista, IndexManopera, IndexMaterial, IndexUtilaj, IndexTransport, SporManopera, SporMaterial, SporTransport, SporUtilaj, Sursa, UMLista) " & _
                vbNewLine & "VALUES (" & codDevizBD & ", " & codGrupResursa & ", " & codResAt & ", " & uniqueKeyResAt & ", " & _
                row.Pozitie & ", " & VirgulaInPunctDec(cantitateRes) & ", 0, 0, 0, 0, 0, 0, 0, 0, 0, 'L', '')"
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()

            'import reteta link
            For Each row_ As dsImportWinDev.FisierRow In dsImportWD.Fisier.Select("codDeviz=" & _
                    codDevizDS & " AND Pozitie=" & row.Pozitie & " AND Tip='" & TextFiltru(row.Tip) & "' AND SimbolReteta='' AND Simbol='" & TextFiltru(row.Simbol) & "'")
                ' Marks every row with the same symbol and type at this position, not only row, so
                ' repeated lines of the same resource are not imported again.
                randuriImportate.Add(row_.codLinie)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Imports an article header row by inserting a new GrupResursa of type 'A' and attaching it,
    ''' then imports its recipe and the loose resources that follow it in the file. cantitateCapitol
    ''' divides the component quantity when nonzero, and codNorma is the parent group used only when
    ''' the row belongs to a composite norm.
    ''' </summary>
    Private Sub importaArticolDirect(ByVal codDevizDS As Integer, ByVal codDevizBD As Long, ByVal row As dsImportWinDev.FisierRow, _
                         ByRef randuriImportate As ArrayList, _
                         ByRef cnn As Data.SqlClient.SqlConnection, ByRef tran As Data.SqlClient.SqlTransaction, _
                         ByVal codNorma As Long, ByVal cantitateCapitol As Decimal)
        Dim cmd As New Data.SqlClient.SqlCommand
        cmd.Connection = cnn
        cmd.Transaction = tran


        ' New group code from clsGetCod, queried on the open transaction; every later insert in
        ' this method uses it.
        Dim codGrupResursa As Long = New clsGetCod("GrupResursa", "codGrupResursa", cnn, tran).getCodMax
        ' Nivel starts at 1; a component article has it raised below to one level under its
        ' parent.
        Dim sql As String = "INSERT INTO GrupResursa (codDeviz, codGrupResursa, codSursa, Denumire, DenumireAlternativa, DistantaParcursa, GreutateMateriale, MaterialBeneficiar, Nivel, OreManopera, OreUtilaj," & _
            " PozitieInDeviz, PretUnitarManopera, PretUnitarMateriale, PretUnitarTransport, PretUnitarUtilaj, ProcentMaterialMarunt, Simbol, Tip, ToneTransportate, UM)" & _
            vbNewLine & "VALUES(" & codDevizBD & ", " & codGrupResursa & ", 0, '" & _
            OptimizareStrForSql_FirstLetterUpperNextLower(row.Denumire, True) & "', '" & OptimizareStrForSql_FirstLetterUpperNextLower(row.Denumire, True) & "', 1, 0, 0, 1, " & _
            "0, 0, " & row.Pozitie & ", 0, 0, 0, 0, 0, '" & OptimizareStrForSql(row.Simbol, True) & "', 'A', 0, '" & OptimizareStrForSql(row.UM.ToLower, True).Replace(".", "").Trim & "')"
        cmd.CommandText = sql
        cmd.ExecuteNonQuery()

        ' NrComponenta -1 with an empty codNormaCompusa means a standalone article, which is
        ' linked straight to the estimate; any other combination is a component placed under
        ' codNorma in GrupResursaParinti.
        If row.NrComponenta = -1 AndAlso row.codNormaCompusa = "" Then
            sql = "INSERT INTO Link_Deviz_GrupResursa (codDeviz, codGrupResursa, Explicitat, Cantitate, IndexManopera, IndexMaterial, IndexTransport, IndexUtilaj, PozitieInDeviz, SporManopera, SporMaterial, SporTransport, SporUtilaj, Poz_SF, PastreazaPozitia) " & _
                vbNewLine & "VALUES (" & codDevizBD & ", " & codGrupResursa & ", 0, " & _
                VirgulaInPunctDec(row.Cantitate) & ", 0, 0, 0, 0, " & row.Pozitie & ", " & VirgulaInPunctDec(row.SporManopera) & ", " & VirgulaInPunctDec(row.SporMaterial) & ", " & _
                VirgulaInPunctDec(row.SporTransport) & ", " & VirgulaInPunctDec(row.SporUtilaj) & ", '" & row.Pozitie & "', " & PastreazaPozitiaStrResetPozStocat(codDevizBD, row.Pozitie) & ")"
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        Else
            Dim cantitate As Decimal = row.Cantitate
            ' importaNormaCompusa passes 0 here, so component quantities from that path are stored
            ' unchanged.
            If cantitateCapitol <> 0 Then cantitate = cantitate / cantitateCapitol
            sql = "INSERT INTO GrupResursaParinti (codDeviz, codGrupResursa, PozitieInDeviz, PozitieInParinte, codParinte, Cantitate, Explicitat, SporMaterial, SporManopera, SporUtilaj, SporTransport, IndexMaterial, IndexManopera, IndexUtilaj, IndexTransport) " & _
                vbNewLine & "VALUES (" & codDevizBD & ", " & codGrupResursa & ", " & row.Pozitie & ", " & row.NrComponenta & ", " & codNorma & ", " & VirgulaInPunctDec(cantitate) & ", 0, " & _
                VirgulaInPunctDec(row.SporMaterial) & ", " & VirgulaInPunctDec(row.SporManopera) & ", " & VirgulaInPunctDec(row.SporUtilaj) & ", " & VirgulaInPunctDec(row.SporTransport) & ", 0, 0, 0, 0)"
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()

            sql = "SELECT nivel FROM GrupResursa WHERE codGrupResursa=" & codNorma & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie
            cmd.CommandText = sql
            Dim nivelNorma As Object = cmd.ExecuteScalar
            ' The child sits one level below its parent, so a parent Nivel of 1 gives 2. A NULL
            ' Nivel, or no parent row at all (ExecuteScalar returns Nothing and CInt turns it into
            ' 0), yields level 1.
            Dim nivel As Long = CInt(IIf(IsDBNull(nivelNorma), 0, nivelNorma)) + 1

            sql = "UPDATE GrupResursa SET Nivel=" & nivel & " WHERE codGrupResursa=" & codGrupResursa & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        End If

        'luam antetul de articol
        For Each row_ As dsImportWinDev.FisierRow In dsImportWD.Fisier.Select("codDeviz=" & row.codDeviz & " AND Pozitie=" & row.Pozitie & " AND Simbol='" & TextFiltru(row.Simbol) & "'")
            ' Marks the header row and any other rows with the same symbol at this position as
            ' consumed.
            randuriImportate.Add(row_.codLinie)
        Next

        'importam si reteta
        Dim nrCrt As Integer = 1
        ' Recipe rows carry the article symbol in SimbolReteta. For a component, the filter also
        ' requires the same NrComponenta, so recipes of other components with the same symbol are
        ' skipped. nrCrt numbers the recipe entries from 1 in codLinie order.
        For Each row_ As dsImportWinDev.FisierRow In dsImportWD.Fisier.Select("codDeviz=" & row.codDeviz & " AND Pozitie=" & row.Pozitie & " AND SimbolReteta='" & _
                TextFiltru(row.Simbol) & "'" & IIf(row.NrComponenta = -1 AndAlso row.codNormaCompusa = "", "", " AND NrComponenta=" & row.NrComponenta).ToString, "codLinie")

            importaResReteta(codDevizDS, codDevizBD, codGrupResursa, nrCrt, row_, randuriImportate, cnn, tran)
            nrCrt += 1
        Next

        Dim listaSimboluri As New ArrayList
        If row.NrComponenta = -1 AndAlso row.codNormaCompusa = "" Then
            ' Loose resources must follow the header within 250 lines, so a header at codLinie 100
            ' admits rows 101 to 349. Article rows and rows belonging to a composite norm are
            ' excluded.
            For Each row_ As dsImportWinDev.FisierRow In dsImportWD.Fisier.Select("codDeviz = " & row.codDeviz & " AND Pozitie=" & row.Pozitie & _
                " AND Simbol<>'" & TextFiltru(row.Simbol) & "' AND SimbolReteta='' AND Tip<>'" & _tipArticol & "' AND codLinie > " & row.codLinie & " AND codLinie<" & CInt(row.codLinie + 250) & _
                " AND codNormaCompusa=''")
                Dim gasitArt As Boolean = False
                ' Any article row between the header and this candidate means the candidate
                ' belongs to that later article, so the scan stops at the first such case.
                For Each rowArt As dsImportWinDev.FisierRow In dsImportWD.Fisier.Select("codDeviz = " & row.codDeviz & " AND Pozitie=" & row.Pozitie & _
                    " AND Simbol<>'" & TextFiltru(row.Simbol) & "' AND SimbolReteta='' AND Tip='" & _tipArticol & "' AND codLinie > " & row.codLinie & " AND codLinie<" & row_.codLinie & _
                    " AND codNormaCompusa=''")
                    gasitArt = True
                Next
                If gasitArt Then Exit For
                ' listaSimboluri keeps each symbol once. ArrayList.IndexOf compares with
                ' String.Equals, so this check is case-sensitive despite Option Compare Text.
                If listaSimboluri.IndexOf(row_.Simbol) = -1 Then
                    If row_.Tip <> _tipArticol Then
                        ' When _matDinLista_confISDP is off, the scan ends at the first loose
                        ' resource, so none of them are imported.
                        If Not _matDinLista_confISDP Then
                            Exit For
                        End If
                        importaResursaDinLista(codDevizDS, codDevizBD, codGrupResursa, row_, randuriImportate, cnn, tran)
                    Else
                        importaArticolResDinLista(codDevizDS, codDevizBD, row_, codGrupResursa, randuriImportate, cnn, tran)
                    End If
                    listaSimboluri.Add(row_.Simbol)
                End If
            Next
        Else
            ' Same scan for a component article, restricted to rows with the same NrComponenta
            ' instead of rows outside composite norms.
            For Each row_ As dsImportWinDev.FisierRow In dsImportWD.Fisier.Select("codDeviz = " & row.codDeviz & " AND Pozitie=" & row.Pozitie & _
                " AND Simbol<>'" & TextFiltru(row.Simbol) & "' AND SimbolReteta='' AND Tip<>'" & _tipArticol & "' AND codLinie > " & row.codLinie & " AND codLinie<" & CInt(row.codLinie + 250) & _
                " AND NrComponenta=" & row.NrComponenta)
                Dim gasitArt As Boolean = False
                For Each rowArt As dsImportWinDev.FisierRow In dsImportWD.Fisier.Select("codDeviz = " & row.codDeviz & " AND Pozitie=" & row.Pozitie & _
                    " AND Simbol<>'" & TextFiltru(row.Simbol) & "' AND SimbolReteta='' AND Tip='" & _tipArticol & "' AND codLinie > " & row.codLinie & " AND codLinie<" & row_.codLinie & _
                    " AND NrComponenta=" & row.NrComponenta)
                    gasitArt = True
                Next
                If gasitArt Then Exit For
                If listaSimboluri.IndexOf(row_.Simbol) = -1 Then
                    If row_.Tip <> _tipArticol Then
                        If Not _matDinLista_confISDP Then
                            Exit For
                        End If
                        importaResursaDinLista(codDevizDS, codDevizBD, codGrupResursa, row_, randuriImportate, cnn, tran)
                    Else
                        importaArticolResDinLista(codDevizDS, codDevizBD, row_, codGrupResursa, randuriImportate, cnn, tran)
                    End If
                    listaSimboluri.Add(row_.Simbol)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Imports a component article by reusing a Variante entry when the symbol matches one,
    ''' otherwise by creating a plain group of type 'G'. It then links the group under codNorma and
    ''' marks its rows as consumed.
    ''' </summary>
    Private Sub importaArticolDirect_NC(ByVal codDevizDS As Integer, ByVal codDevizBD As Long, ByVal row As dsImportWinDev.FisierRow, _
                            ByRef randuriImportate As ArrayList, _
                            ByRef cnn As Data.SqlClient.SqlConnection, ByRef tran As Data.SqlClient.SqlTransaction, _
                            ByVal codNorma As Long, ByVal cantitateCapitol As Decimal)
        Dim cmd As New Data.SqlClient.SqlCommand
        cmd.Connection = cnn
        cmd.Transaction = tran

        ' Colectia '99' looks the symbol up with a trailing '#'; any result not above zero takes
        ' the new-group branch.
        Dim codVariantaTrimis As Long = Optim.getLongValue(utilDB.executeScalar("SELECT codVarianta FROM Variante WHERE Simbol='" & row.Simbol.Replace("'", "''") & IIf(row.Colectia = "99", "#", "").ToString & "'", cmd))
        Dim codGrupResursa As Long
        If codVariantaTrimis > 0 Then
            codGrupResursa = clsAddInDeviz.AdaugVariantaInDeviz(cmd, 0, codDevizBD, codVariantaTrimis, row.Pozitie, 2, False, 0, "")
            ' The file's symbol, alternative name and unit override the variant's values only when
            ' the file value is non-blank.
            If row.Simbol.Trim.Length > 0 Then utilEdDev.ModificareSimbolGrupResursa(cmd, 0, codDevizBD, codGrupResursa, row.Pozitie, row.Simbol)
            If row.Denumire.Trim.Length > 0 Then utilEdDev.ModificareDenumireAlternativaGrupResursa(cmd, 0, codDevizBD, codGrupResursa, row.Pozitie, row.Denumire)
            If row.UM.Trim.Length > 0 Then utilEdDev.ModificareUMGrupResursa(cmd, 0, codDevizBD, codGrupResursa, row.Pozitie, row.UM)
        Else
            codGrupResursa = clsAddInDeviz.adaugareGrupResursaNou(cmd, 0, codDevizBD, row.Pozitie, "G", row.Denumire, row.Simbol, row.UM, row.Cantitate, False)
        End If

        Dim sql As String
        ' Unlike importaArticolDirect, this requires both NrComponenta and codNormaCompusa to be
        ' set; otherwise this method writes no GrupResursaParinti row.
        If row.NrComponenta <> -1 AndAlso row.codNormaCompusa <> "" Then
            Dim cantitate As Decimal = row.Cantitate
            If cantitateCapitol <> 0 Then cantitate = cantitate / cantitateCapitol
            sql = "INSERT INTO GrupResursaParinti (codDeviz, codGrupResursa, PozitieInDeviz, PozitieInParinte, codParinte, Cantitate, Explicitat, SporMaterial, SporManopera, SporUtilaj, SporTransport, IndexMaterial, IndexManopera, IndexUtilaj, IndexTransport) " & _
                vbNewLine & "VALUES (" & codDevizBD & ", " & codGrupResursa & ", " & row.Pozitie & ", " & row.NrComponenta & ", " & codNorma & ", " & VirgulaInPunctDec(cantitate) & ", 0, " & _
                VirgulaInPunctDec(row.SporMaterial) & ", " & VirgulaInPunctDec(row.SporManopera) & ", " & VirgulaInPunctDec(row.SporUtilaj) & ", " & VirgulaInPunctDec(row.SporTransport) & ", 0, 0, 0, 0)"
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()

            sql = "SELECT nivel FROM GrupResursa WHERE codGrupResursa=" & codNorma & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie
            cmd.CommandText = sql
            Dim nivelNorma As Object = cmd.ExecuteScalar
            ' Same level rule as importaArticolDirect: the parent's Nivel plus one, with NULL or
            ' no parent row giving 1.
            Dim nivel As Long = CInt(IIf(IsDBNull(nivelNorma), 0, nivelNorma)) + 1

            sql = "UPDATE GrupResursa SET Nivel=" & nivel & " WHERE codGrupResursa=" & codGrupResursa & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        End If

        ' Matches on type, symbol and component number, so a symbol repeated in another component
        ' stays unmarked.
        For Each row_ As dsImportWinDev.FisierRow In dsImportWD.Fisier.Select("codDeviz=" & _
                codDevizDS & " AND Pozitie=" & row.Pozitie & " AND Tip='" & TextFiltru(row.Tip) & "' AND Simbol='" & TextFiltru(row.Simbol) & "' AND NrComponenta=" & row.NrComponenta)
            randuriImportate.Add(row_.codLinie)
        Next
    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted DataTable.Select literal, for
    ''' example a'b becomes a''b; Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function TextFiltru(ByVal valoare As String) As String
        If valoare Is Nothing Then Return ""
        Return valoare.Replace("'", "''")
    End Function

End Class
