' Imports composite norms (type 'NC') and list articles into the estimate on the caller's
' connection and transaction. importaNormaCompusa inserts the norm and its estimate link, then
' handles its component rows once per NrComponenta. Article components go to importaArticolDirect
' or importaArticolDirect_NC, and other components go to importaResursaDirectaNormaCompusa. It
' finally calls setarePretNC, which compares the file's unit price with the database price and
' writes the gap as a percentage index on the norm's links. importaArticolResDinLista creates an
' article under a parent group together with a new Resursa and its link.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare


Partial Public Class frmImportWinDev
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region "Importuri Deviz"

    ''' <summary>
    ''' Aligns a composite norm's price with the file. The file unit price Total/Cantitate is
    ''' compared with the unit price computed in the database, and the percentage gap is written
    ''' into all four Index columns of every link tied to the norm.
    ''' </summary>
    Private Sub setarePretNC(ByVal codDevizBD As Long, ByVal codNC As Long, ByVal row As dsImportWinDev.FisierRow, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim cmd As New SqlCommand
        cmd.Connection = cnn
        cmd.Transaction = tran
        Dim res As Integer = 0
        Dim precFisier As Decimal
        Dim precNorma As Decimal

        ' row.Cantitate must be nonzero, because Decimal division by zero throws here.
        precFisier = row.Total / row.Cantitate

        ' A zero file price skips all alignment; otherwise the estimate is recalculated before the
        ' price query below reads GrupResursa.
        If precFisier <> 0 Then
            'recalculez resursa
            '------------------
            utilCalculDecontDeviz.CalculareDevize(codDevizBD.ToString, cmd, False)

            ' Unit price is PretUnitarMateriale raised by ProcentMaterialMarunt percent, plus
            ' PretUnitarManopera, PretUnitarUtilaj and PretUnitarTransport, with NULLs counted as
            ' 0. For example, 100 with 5 percent plus 20 gives 100 * 1.05 + 20 = 125.
            Dim str As String = "   SELECT ISNULL(PretUnitarMateriale,0)*(1+ISNULL(ProcentMaterialMarunt,0)/100)+ISNULL(PretUnitarManopera,0)+ISNULL(PretUnitarUtilaj,0)+ISNULL(PretUnitarTransport,0) AS Pret" & vbCrLf & _
                                "   FROM GrupResursa" & vbCrLf & _
                                "   WHERE " & vbCrLf & _
                                "           codDeviz      =" & codDevizBD & vbCrLf & _
                                "       AND codGrupResursa=" & codNC & vbCrLf & _
                                "       AND PozitieInDeviz=" & row.Pozitie
            precNorma = getDecimalValue(executeScalar(str, cmd))

            ' A zero computed price leaves every index untouched, which also avoids dividing by
            ' zero.
            If precNorma <> 0 Then
                ' Percentage gap: a file price of 120 against a computed 100 gives (1.2 - 1) * 100
                ' = 20, and a file price of 90 gives -10. A zero gap writes nothing.
                Dim index As Decimal = ((precFisier / precNorma) - 1) * 100
                If index <> 0 Then
                    ' First target: component rows whose parent is this norm.
                    str = "   UPDATE GrupResursaParinti" & vbCrLf & _
                        "   SET   IndexMaterial =" & VirgulaInPunctDec(index) & vbCrLf & _
                            "       , IndexManopera =" & VirgulaInPunctDec(index) & vbCrLf & _
                            "       , IndexUtilaj   =" & VirgulaInPunctDec(index) & vbCrLf & _
                            "       , IndexTransport=" & VirgulaInPunctDec(index) & vbCrLf & _
                            "   WHERE " & vbCrLf & _
                            "           codDeviz      =" & codDevizBD & vbCrLf & _
                            "       AND codParinte=" & codNC & vbCrLf & _
                            "       AND PozitieInDeviz=" & row.Pozitie
                    res = executeNonQuery(str, cmd)

                    'update la tabela Link_Deviz_GrupResursa
                    '-----------------------------------------
                    str = "   UPDATE L" & vbCrLf & _
                        "   SET   L.IndexMaterial =" & VirgulaInPunctDec(index) & vbCrLf & _
                            "       , L.IndexManopera =" & VirgulaInPunctDec(index) & vbCrLf & _
                            "       , L.IndexUtilaj   =" & VirgulaInPunctDec(index) & vbCrLf & _
                            "       , L.IndexTransport=" & VirgulaInPunctDec(index) & vbCrLf & _
                            "   FROM Link_Deviz_GrupResursa L" & _
                            "    WHERE " & vbCrLf & _
                            "           L.codDeviz      =" & codDevizBD & vbCrLf & _
                            "       AND L.codGrupResursa=" & codNC & vbCrLf & _
                            "       AND L.PozitieInDeviz=" & row.Pozitie
                    ' Second target: the norm's own link to the estimate, built just above.
                    res = executeNonQuery(str, cmd)

                    str = "   UPDATE L" & vbCrLf & _
                        "   SET   L.IndexMaterial =" & VirgulaInPunctDec(index) & vbCrLf & _
                        "       , L.IndexManopera =" & VirgulaInPunctDec(index) & vbCrLf & _
                        "       , L.IndexUtilaj   =" & VirgulaInPunctDec(index) & vbCrLf & _
                        "       , L.IndexTransport=" & VirgulaInPunctDec(index) & vbCrLf & _
                        "   FROM Link_GrupResursa_Resursa L" & _
                        "    INNER JOIN GrupResursaParinti G ON L.codDeviz=G.codDeviz AND L.PozitieInDeviz=G.PozitieInDeviz AND L.codGrupResursa=G.codGrupResursa" & _
                        "    WHERE " & vbCrLf & _
                        "           G.codDeviz      =" & codDevizBD & vbCrLf & _
                        "       AND G.codParinte    =" & codNC & vbCrLf & _
                        "       AND G.PozitieInDeviz=" & row.Pozitie
                    ' Third target: the resource links of every component group under this norm,
                    ' matched through GrupResursaParinti on estimate, position and group code.
                    res = executeNonQuery(str, cmd)

                    'update la tabela Link_GrupResursa_Resursa
                    '-----------------------------------------
                    str = "   UPDATE L" & vbCrLf & _
                        "   SET   L.IndexMaterial =" & VirgulaInPunctDec(index) & vbCrLf & _
                        "       , L.IndexManopera =" & VirgulaInPunctDec(index) & vbCrLf & _
                        "       , L.IndexUtilaj   =" & VirgulaInPunctDec(index) & vbCrLf & _
                        "       , L.IndexTransport=" & VirgulaInPunctDec(index) & vbCrLf & _
                        "   FROM Link_GrupResursa_Resursa L" & _
                        "    WHERE " & vbCrLf & _
                        "           L.codDeviz      =" & codDevizBD & vbCrLf & _
                        "       AND L.codGrupResursa   =" & codNC & vbCrLf & _
                        "       AND L.PozitieInDeviz=" & row.Pozitie
                    ' Fourth target: the resource links attached directly to the norm group.
                    res = executeNonQuery(str, cmd)

                End If
            End If
        End If

    End Sub

#Region "Import Articol Resursa din lista"

    ''' <summary>
    ''' Creates an article group under codGrupParinte from a list row, then a Resursa for it and one
    ''' link joining them. The article therefore carries a single resource with quantity 1.
    ''' </summary>
    Private Sub importaArticolResDinLista(ByVal codDevizDS As Integer, ByVal codDevizBD As Long, _
                                         ByVal row As dsImportWinDev.FisierRow, ByVal codGrupParinte As Long, ByRef randuriImportate As ArrayList, _
                                         ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim cmd As New SqlCommand
        cmd.Connection = cnn
        cmd.Transaction = tran
        Dim codGrupMax As Long = (New clsGetCod("GrupResursa", "codGrupResursa", cnn, tran)).getCodMax

        Dim str As String
        Dim nivel As Long

        'GrupResursa
        '---------------
        str = "INSERT INTO GrupResursa (codDeviz, codGrupResursa, codSursa, Denumire, DistantaParcursa, GreutateMateriale, MaterialBeneficiar, Nivel, OreManopera, OreUtilaj, PozitieInDeviz, PretUnitarManopera, PretUnitarMateriale, PretUnitarTransport, PretUnitarUtilaj, ProcentMaterialMarunt, Simbol, Tip, ToneTransportate, UM)" & vbCrLf & _
            "VALUES(" & codDevizBD & ", " & codGrupMax & ", 0, '" & OptimizareStrForSql_FirstLetterUpperNextLower(row.Denumire, True) & "', 1, 0, 0, 1, 0, 0, " & row.Pozitie & ", 0, 0, 0, 0, 0, '" & OptimizareStrForSql(row.Simbol, True) & "', 'A', 0, '" & OptimizareStrForSql(row.UM.ToLower, True).Replace(".", "").Trim & "')"
        cmd.CommandText = str
        cmd.ExecuteNonQuery()


        'Link_Deviz_GrupResursa
        '-----------------------
        str = "SELECT Cantitate FROM Link_Deviz_GrupResursa WHERE codGrupResursa=" & codGrupParinte & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie
        cmd.CommandText = str
        ' The parent's quantity from its estimate link is used as the divisor below. With no link
        ' row, CDec(Nothing) gives 0 and the division then throws; a NULL Cantitate makes the
        ' conversion itself fail.
        Dim cantitate As Decimal = CDec(cmd.ExecuteScalar)

        ' Stores the quantity per unit of parent, so a row quantity of 6 under a parent quantity
        ' of 3 is stored as 2. PozitieInParinte takes the row's NrComponenta.
        str = "INSERT INTO GrupResursaParinti (codDeviz, codGrupResursa, PozitieInDeviz, PozitieInParinte, codParinte, Cantitate, Explicitat, SporMaterial, SporManopera, SporUtilaj, SporTransport, IndexMaterial, IndexManopera, IndexUtilaj, IndexTransport) " & vbCrLf & _
            "VALUES (" & codDevizBD & ", " & codGrupMax & ", " & row.Pozitie & ", " & row.NrComponenta & ", " & codGrupParinte & ", " & VirgulaInPunctDec(row.Cantitate / cantitate) & ", 0, " & VirgulaInPunctDec(row.SporMaterial) & ", " & VirgulaInPunctDec(row.SporManopera) & ", " & VirgulaInPunctDec(row.SporUtilaj) & ", " & VirgulaInPunctDec(row.SporTransport) & ", 0, 0, 0, 0)"
        cmd.CommandText = str
        cmd.ExecuteNonQuery()

        str = "SELECT nivel FROM GrupResursa WHERE codGrupResursa=" & codGrupParinte & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie
        cmd.CommandText = str
        Dim res = cmd.ExecuteScalar()

        ' Parent Nivel plus one, with NULL or a missing row counting as 0.
        nivel = CInt(IIf(IsDBNull(res), 0, res)) + 1

        str = "UPDATE GrupResursa SET Nivel=" & nivel & " WHERE codGrupResursa=" & codGrupMax & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie
        cmd.CommandText = str
        cmd.ExecuteNonQuery()

        'update randuriImportate
        '---============-----------
        Dim randfor() As DataRow = dsImportWD.Fisier.Select("codDeviz=" & row.codDeviz & " AND Pozitie=" & row.Pozitie & " AND Simbol='" & row.Simbol & "'")
        Dim rand As dsImportWinDev.FisierRow
        Dim i As Integer
        ' Marks every row at this position with the same symbol as consumed.
        For i = 0 To randfor.Length - 1
            rand = randfor(i)
            randuriImportate.Add(rand.codLinie)
        Next


        '*************************************************************************
        'GrupResursa e setata ==> ADAUG resursele
        '*************************************************************************

        'determin un cod pentru articol Devis
        '--------------------------------------
        Dim codResursaBD As Long
        ' The resource code is sought between the free range start from PlajeCoduri and that start
        ' plus 10000000.
        Dim plajaLibera_Resursa As Long = (New PlajeCoduri("Resursa", "codResursa", cmd)).getPlajaLibera
        Dim codMaterialeBD As Long = 10000000
        codResursaBD = (New clsGetCod("Resursa", "codResursa", cmd, plajaLibera_Resursa, plajaLibera_Resursa + 10000000)).getCodMax_PlajeCoduri
        Dim plajeCoduri As PlajeCoduri

        ' A result equal to the upper bound triggers determinaPlajeLibere on a fresh PlajeCoduri;
        ' codResursaBD itself is not recomputed afterwards.
        If codResursaBD = plajaLibera_Resursa + 10000000 Then
            plajeCoduri = New PlajeCoduri("Resursa", "codResursa", cmd)
            plajeCoduri.determinaPlajeLibere("Resursa", "codResursa")
        End If

        'o stochez in tabela Resursa
        '---------------------------------
        'determin tipul prestatii
        Dim tipPrestatie As Integer = 1
        ' Tip is taken from the first positive unit price in the order PUMateriale 1, PUManopera
        ' 2, PUUtilaje 3, PUTransport 4, and stays 1 when none is positive. For example,
        ' PUMateriale 0 with PUManopera 15 gives 2.
        If row.PUMateriale > 0 Then
            tipPrestatie = 1
        ElseIf row.PUManopera > 0 Then
            tipPrestatie = 2
        ElseIf row.PUUtilaje > 0 Then
            tipPrestatie = 3
        ElseIf row.PUTransport > 0 Then
            tipPrestatie = 4
        End If

        'Resursa
        '--------------
        str = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire,DenumireAlternativa, UM, Pret449, Greutate, codGrup1, codGrup2, DenumireGrup1, DenumireGrup2, Pret, Moneda, SursaPret, DataSetarePret, DataPret, SimbolOferta, DenumireOferta, UMOferta, codPartener, DenumirePartener, codGrup1Oferta, codGrup2Oferta, DenumireGrup1Oferta, DenumireGrup2Oferta) " & vbCrLf & _
            "VALUES (" & codDevizBD & ", " & codResursaBD & ", 0, " & tipPrestatie & ", '" & OptimizareStrForSql(row.Simbol, True) & "', '" & OptimizareStrForSql_FirstLetterUpperNextLower(row.Denumire, True) & "', '" & OptimizareStrForSql_FirstLetterUpperNextLower(row.Denumire, True) & "','" & OptimizareStrForSql(row.UM.ToLower, True).Replace(".", "").Trim & "', 1, " & VirgulaInPunctDec(row.Greutate) & ", 0, 0, 'Diverse', 'Diverse', " & VirgulaInPunctDec(row.PUMateriale) & ", 'lei', '" & utilListePreturi.SursaPret.WinDev.ToString & "', GETDATE(), GETDATE(), " & _
            "'" & OptimizareStrForSql(row.Simbol, True) & "', '" & OptimizareStrForSql_FirstLetterUpperNextLower(row.Denumire, True) & "', '" & OptimizareStrForSql(row.UM.ToLower, True).Replace(".", "").Trim & "', 0, 'Furnizor WinDev', 0, 0, " & _
            "'Diverse', 'Diverse')"
        ' Pret takes PUMateriale whatever the Tip; both groups are 'Diverse', the currency is
        ' 'lei', and the price source is WinDev, dated with the server's current date.
        cmd.CommandText = str
        cmd.ExecuteNonQuery()

        'Link_GrupResursa_Resursa
        '-----------------------------
        str = "INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, codResursa, PozitieInArticol, PozitieInDeviz, Cantitate, codLista, IndexManopera, IndexMaterial, IndexUtilaj, IndexTransport, SporManopera, SporMaterial, SporTransport, SporUtilaj, Sursa, UMLista) " & vbCrLf & _
            "VALUES (" & codDevizBD & ", " & codGrupMax & ", " & codResursaBD & ", 1, " & row.Pozitie & ", 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 'R', '')"
        ' Joins the new resource to the new article at PozitieInArticol 1 with quantity 1 and
        ' Sursa 'R'.
        cmd.CommandText = str
        cmd.ExecuteNonQuery()

    End Sub

#End Region


#Region "Import NormaCompusa"

    ''' <summary>
    ''' Imports a composite norm row: inserts the norm group of type 'NC' with its estimate link,
    ''' imports one entry per component, and aligns prices only after every component exists.
    ''' Denumire goes through OptimizareStrForSql rather than the FirstLetterUpperNextLower variant
    ''' used for articles, and UM is not lowercased.
    ''' </summary>
    Private Sub importaNormaCompusa(ByVal codDevizDS As Integer, ByVal codDevizBD As Long, _
                                    ByVal row As dsImportWinDev.FisierRow, ByRef randuriImportate As ArrayList, _
                                    ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim cmd As New SqlCommand
        cmd.Connection = cnn
        cmd.Transaction = tran
        ' The code obtained here is the parent codNorma for every component imported below.
        Dim codNC As Long = (New clsGetCod("GrupResursa", "codGrupResursa", cnn, tran)).getCodMax
        Dim randuriComp As ArrayList

        'GrupResursa
        '-----------------
        Dim str As String = "INSERT INTO GrupResursa (codDeviz, codGrupResursa, codSursa, Denumire, DenumireAlternativa, DistantaParcursa, GreutateMateriale, MaterialBeneficiar, Nivel, OreManopera, OreUtilaj, PozitieInDeviz, PretUnitarManopera, PretUnitarMateriale, PretUnitarTransport, PretUnitarUtilaj, ProcentMaterialMarunt, Simbol, Tip, ToneTransportate, UM)" & vbCrLf & _
            "VALUES(" & codDevizBD & ", " & codNC & ", 0, '" & OptimizareStrForSql(row.Denumire, True) & "', '" & OptimizareStrForSql(row.Denumire, True) & "', 1, 0, 0, 1, 0, 0, " & row.Pozitie & ", 0, 0, 0, 0, 0, '" & OptimizareStrForSql(row.Simbol, True) & "', 'NC', 0, '" & OptimizareStrForSql(row.UM, True).Replace(".", "").Trim & "')"
        cmd.CommandText = str
        cmd.ExecuteNonQuery()

        '***Link_Deviz_GrupResursa
        '--------------------------------
        str = "INSERT INTO Link_Deviz_GrupResursa (codDeviz, codGrupResursa, Explicitat, Cantitate, IndexManopera, IndexMaterial, IndexTransport, IndexUtilaj, PozitieInDeviz, SporManopera, SporMaterial, SporTransport, SporUtilaj, Poz_SF, PastreazaPozitia) " & vbCrLf & _
            "VALUES (" & codDevizBD & ", " & codNC & ", 0, " & VirgulaInPunctDec(row.Cantitate) & ", 0, 0, 0, 0, " & row.Pozitie & ", " & VirgulaInPunctDec(row.SporManopera) & ", " & VirgulaInPunctDec(row.SporMaterial) & ", " & VirgulaInPunctDec(row.SporTransport) & ", " & VirgulaInPunctDec(row.SporUtilaj) & ", '" & row.Pozitie & "', " & PastreazaPozitiaStrResetPozStocat(codDevizBD, row.Pozitie) & ")"
        cmd.CommandText = str
        cmd.ExecuteNonQuery()

        'update randuriImportate
        '---============-----------
        Dim randfor() As DataRow = dsImportWD.Fisier.Select("codDeviz=" & row.codDeviz & " AND Pozitie=" & row.Pozitie & " AND Simbol='" & row.Simbol & "'")
        Dim rand As dsImportWinDev.FisierRow
        Dim i As Integer
        ' Marks the norm header rows as consumed before the components are processed.
        For i = 0 To randfor.Length - 1
            rand = randfor(i)
            randuriImportate.Add(rand.codLinie)
        Next

        'import articole de manopera sau resurse stergand duplicatele
        '-------------------------------------------------------------------------------
        randuriComp = New ArrayList
        ' Component rows of this norm at this position, in codLinie order; rows with NrComponenta
        ' -1 belong to no component.
        Dim randuriArticolCat() As DataRow = dsImportWD.Fisier.Select("codDeviz=" & row.codDeviz & " AND codNormaCompusa='" & row.Simbol & "' AND Pozitie=" & row.Pozitie & " AND NrComponenta>-1", "codLinie")
        Dim rowTmp As dsImportWinDev.FisierRow
        Dim j As Integer
        Dim codArt As String
        For j = 0 To randuriArticolCat.Length - 1
            rowTmp = randuriArticolCat(j)
            ' randuriComp holds each NrComponenta already imported, so only the first handled row
            ' of a component is used and later rows of it are skipped.
            If randuriComp.IndexOf(rowTmp.NrComponenta) > -1 Then
            Else
                codArt = rowTmp.Tip
                Select Case codArt
                    Case Is = _tipArticol
                        ' Sursa 'A' builds a new article and 'A_NC' reuses a catalogue variant.
                        ' Any other Sursa imports nothing, yet the component is still recorded as
                        ' done. The 0 divisor keeps component quantities unchanged.
                        If rowTmp.Sursa = "A" Then
                            importaArticolDirect(codDevizDS, codDevizBD, rowTmp, randuriImportate, cnn, tran, codNC, 0D)
                        ElseIf rowTmp.Sursa = "A_NC" Then
                            importaArticolDirect_NC(codDevizDS, codDevizBD, rowTmp, randuriImportate, cnn, tran, codNC, 0D)
                        End If
                        randuriComp.Add(rowTmp.NrComponenta)
                    Case Else
                        ' A resource row is imported directly only when its component has no row
                        ' with Tip 'Articol'; GetUpperBound(0) is -1 for an empty result.
                        ' Otherwise the component is left for its article row later in the order.
                        If dsImportWD.Fisier.Select("codDeviz=" & rowTmp.codDeviz & " AND codNormaCompusa='" & row.Simbol & "' AND Pozitie=" & rowTmp.Pozitie & " AND NrComponenta=" & rowTmp.NrComponenta & " AND Tip='Articol'").GetUpperBound(0) <= -1 Then
                            importaResursaDirectaNormaCompusa(codDevizDS, codDevizBD, rowTmp, randuriImportate, codNC, cnn, tran, 0D)
                            randuriComp.Add(rowTmp.NrComponenta)
                        End If
                End Select
            End If
        Next

        'setare pret NC
        '================
        setarePretNC(codDevizBD, codNC, row, cnn, tran)

        'update randuriImportate
        '---============-----------
        randfor = dsImportWD.Fisier.Select("codDeviz=" & row.codDeviz & " AND Pozitie=" & row.Pozitie & " AND Simbol='" & row.Simbol & "'")
        ' Marks the norm header rows a second time, after the components and pricing are done.
        For i = 0 To randfor.Length - 1
            rand = randfor(i)
            randuriImportate.Add(rand.codLinie)
        Next


    End Sub

#End Region

#End Region

End Class
