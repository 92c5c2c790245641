' Imports one parsed file row as a position in an estimate inside the caller's open transaction.
' The symbol is looked up among catalogue variants. On a match, the variant is added and given the
' file's name and unit. Otherwise a new group is created and each nonzero unit price becomes a
' resource attached to it. Later rows under the same position are then attached through
' importaResursaDinLista. For catalogue matches only, the estimate is recalculated and the file
' prices are turned into percentage indexes or spors against the catalogue prices, as
' _tipSetarePret selects. The flow relies on cmd, cnn and tran sharing one transaction.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Partial Public Class frmImportDocLib
    Inherits System.Windows.Forms.Form

#Region "Import direct Materiale/Manopera/Utilaj/Transport => Articol (metoda noua)"
    ''' <summary>
    ''' Imports one file row as an estimate entry at randFisier.Pozitie. If the symbol matches a catalogue
    ''' variant, that variant is added, keeping the file's name and unit. Otherwise a new group gets
    ''' one resource per nonzero unit price. Later sub-rows are then attached, and for catalogue
    ''' items only, the file prices are compared with the catalogue prices.
    ''' </summary>
    Private Sub importaArticolDirect_faraReteta(ByVal codDevizDS As Integer, _
                                        ByVal codDevizBD As Long, _
                                        ByVal randFisier As dsImportDocLib.FisierRow, _
                                        ByRef randuriImportate As ArrayList, _
                                        ByRef cnn As SqlConnection, _
                                        ByRef tran As SqlTransaction, _
                                        ByVal codNorma As Long)

        ' Set to True only on the new-group path. The price comparison near the end runs only
        ' while it stays False, so it applies only to rows matched to a catalogue variant.
        Dim trebuieAsambl As Boolean = False
        Dim cmd As New SqlCommand
        cmd.Connection = cnn
        cmd.Transaction = tran
        ' Doubling apostrophes keeps the symbol a well-formed SQL literal. Any lookup result that
        ' is not greater than zero sends the row down the new-group path below.
        Dim simbolArticol As Long = Optim.getLongValue(utilDB.executeScalar("SELECT codVarianta FROM Variante WHERE Simbol='" & Replace(randFisier.Simbol, "'", "''") & "'", cmd))

        Dim codGrupResNou As Long
        If simbolArticol > 0 Then
            ' Inserts the matched variant at the file's position with the file's quantity. The
            ' returned group code is the key for every later update and attachment in this method.
            codGrupResNou = clsAddInDeviz.AdaugareInDeviz(cmd, 0, codDevizBD, simbolArticol, enum_TipResursaSelectat.Varianta, randFisier.Pozitie, 1, _
                randFisier.Cantitate, 0, False)
            ' Replaces the catalogue name and unit with the file's values, so the position shows
            ' what the file listed while still using the variant's makeup.
            utilEdDev.ModificareDenumireAlternativaGrupResursa(cmd, 0, codDevizBD, codGrupResNou, randFisier.Pozitie, randFisier.Denumire)
            utilEdDev.ModificareUMGrupResursa(cmd, 0, codDevizBD, codGrupResNou, randFisier.Pozitie, randFisier.UM)
        Else
            '#1 Adaugam grup/resursa nou
            codGrupResNou = clsAddInDeviz.adaugareGrupResursaNou(cmd, 0, codDevizBD, randFisier.Pozitie, "G", randFisier.Denumire, randFisier.Simbol, randFisier.UM, randFisier.Cantitate, True)
            Dim NrLinieAtas As Integer = 0
            Dim codLinieAtas As Long = 0
            ' A zero price means that kind of cost is absent from the row, so no resource is
            ' created for it.
            If IsDBNull(randFisier.PUMateriale) = False AndAlso randFisier.PUMateriale <> 0 Then
                NrLinieAtas += 1
                codLinieAtas = NrLinieAtas
                ' Resource codes come from a free range. PlajeCoduri gives the range start, and
                ' clsGetCod searches from that start up to the start plus intervalDisp.
                Dim Cod As New PlajeCoduri("Resursa", "codResursa", cmd)
                Dim plajaLibera As Long = Cod.getPlajaLibera
                ' Width of the code range searched. Example: a free range starting at 20,000,000
                ' is searched up to 30,000,000.
                Const intervalDisp As Long = 10000000
                Dim codMaterial_DinExcel As Long = (New clsGetCod("Resursa", "codResursa", cmd, plajaLibera, plajaLibera + intervalDisp)).getCodMax_PlajeCoduri()
                ' A result equal to the upper bound is treated as the range being used up. The
                ' free ranges are then recomputed and the search is repeated once in the new
                ' range.
                If codMaterial_DinExcel = plajaLibera + intervalDisp Then
                    Dim codRes As New PlajeCoduri("Resursa", "codResursa", cmd)
                    codRes.determinaPlajeLibere("Resursa", "codResursa")
                    plajaLibera = codRes.getPlajaLibera
                    codMaterial_DinExcel = (New clsGetCod("Resursa", "codResursa", cmd, plajaLibera, plajaLibera + intervalDisp)).getCodMax_PlajeCoduri()
                End If
                ' Creates the resource in this estimate with the material price, the file's unit
                ' and a name prefixed "Material norma: ". It must exist before the attachment
                ' below refers to its code.
                frmImportExportNew2.I01_ImportDevizeExcel.I01_AdaugaResursaFictiva(cnn, tran, codDevizBD, codMaterial_DinExcel, 0, randFisier.Simbol, _
                "Material norma: " & randFisier.Denumire, randFisier.UM, randFisier.PUMateriale, frmImportExportNew2.I01_ImportDevizeExcel.tipLinie.Material)

                ' A separate command on the same connection and transaction keeps the attachment
                ' in the caller's unit of work. Its timeout is copied from the connection timeout.
                Dim cmdR As New SqlCommand("", cnn, tran)
                cmdR.CommandTimeout = cnn.ConnectionTimeout
                ' Links the new resource to the group as a type "R" line with quantity 1. The
                ' row's price is therefore carried by the resource's own unit price.
                utilEdDev.AtasareResursaLaGrupResursa(cmdR, 0, codDevizBD, codGrupResNou, randFisier.Pozitie, codMaterial_DinExcel, codLinieAtas, 1, _
                "R", "", 0)
            End If
            ' Same steps as the material block, but the labour resource always gets the unit "ora"
            ' rather than the file's unit.
            If IsDBNull(randFisier.PUManopera) = False AndAlso randFisier.PUManopera <> 0 Then
                NrLinieAtas += 1
                codLinieAtas = NrLinieAtas
                Dim Cod As New PlajeCoduri("Resursa", "codResursa", cmd)
                Dim plajaLibera As Long = Cod.getPlajaLibera
                Const intervalDisp As Long = 10000000
                Dim codManopera_DinExcel As Long = (New clsGetCod("Resursa", "codResursa", cmd, plajaLibera, plajaLibera + intervalDisp)).getCodMax_PlajeCoduri()
                If codManopera_DinExcel = plajaLibera + intervalDisp Then
                    Dim codRes As New PlajeCoduri("Resursa", "codResursa", cmd)
                    codRes.determinaPlajeLibere("Resursa", "codResursa")
                    plajaLibera = codRes.getPlajaLibera
                    codManopera_DinExcel = (New clsGetCod("Resursa", "codResursa", cmd, plajaLibera, plajaLibera + intervalDisp)).getCodMax_PlajeCoduri()
                End If
                frmImportExportNew2.I01_ImportDevizeExcel.I01_AdaugaResursaFictiva(cnn, tran, codDevizBD, codManopera_DinExcel, 0, randFisier.Simbol, _
                "Manopera norma: " & randFisier.Denumire, "ora", randFisier.PUManopera, frmImportExportNew2.I01_ImportDevizeExcel.tipLinie.Manopera)
                Dim cmdR As New SqlCommand("", cnn, tran)
                cmdR.CommandTimeout = cnn.ConnectionTimeout
                utilEdDev.AtasareResursaLaGrupResursa(cmdR, 0, codDevizBD, codGrupResNou, randFisier.Pozitie, codManopera_DinExcel, codLinieAtas, 1, _
                "R", "", 0)
            End If
            ' Equipment follows the same pattern, also with the fixed unit "ora" and the next free
            ' line number.
            If IsDBNull(randFisier.PUUtilaje) = False AndAlso randFisier.PUUtilaje <> 0 Then
                NrLinieAtas += 1
                codLinieAtas = NrLinieAtas
                Dim Cod As New PlajeCoduri("Resursa", "codResursa", cmd)
                Dim plajaLibera As Long = Cod.getPlajaLibera
                Const intervalDisp As Long = 10000000
                Dim codUtilaj_DinExcel As Long = (New clsGetCod("Resursa", "codResursa", cmd, plajaLibera, plajaLibera + intervalDisp)).getCodMax_PlajeCoduri()
                If codUtilaj_DinExcel = plajaLibera + intervalDisp Then
                    Dim codRes As New PlajeCoduri("Resursa", "codResursa", cmd)
                    codRes.determinaPlajeLibere("Resursa", "codResursa")
                    plajaLibera = codRes.getPlajaLibera
                    codUtilaj_DinExcel = (New clsGetCod("Resursa", "codResursa", cmd, plajaLibera, plajaLibera + intervalDisp)).getCodMax_PlajeCoduri()
                End If
                frmImportExportNew2.I01_ImportDevizeExcel.I01_AdaugaResursaFictiva(cnn, tran, codDevizBD, codUtilaj_DinExcel, 0, randFisier.Simbol, _
                "Utilaj norma: " & randFisier.Denumire, "ora", randFisier.PUUtilaje, frmImportExportNew2.I01_ImportDevizeExcel.tipLinie.Utilaj)
                Dim cmdR As New SqlCommand("", cnn, tran)
                cmdR.CommandTimeout = cnn.ConnectionTimeout
                utilEdDev.AtasareResursaLaGrupResursa(cmdR, 0, codDevizBD, codGrupResNou, randFisier.Pozitie, codUtilaj_DinExcel, codLinieAtas, 1, _
                "R", "", 0)
            End If
            ' Transport follows the same pattern with the fixed unit "tona". Being last, it gets
            ' the highest line number among the resources attached here.
            If IsDBNull(randFisier.PUTransport) = False AndAlso randFisier.PUTransport <> 0 Then
                NrLinieAtas += 1
                codLinieAtas = NrLinieAtas
                Dim Cod As New PlajeCoduri("Resursa", "codResursa", cmd)
                Dim plajaLibera As Long = Cod.getPlajaLibera
                Const intervalDisp As Long = 10000000
                Dim codTransport_DinExcel As Long = (New clsGetCod("Resursa", "codResursa", cmd, plajaLibera, plajaLibera + intervalDisp)).getCodMax_PlajeCoduri()
                If codTransport_DinExcel = plajaLibera + intervalDisp Then
                    Dim codRes As New PlajeCoduri("Resursa", "codResursa", cmd)
                    codRes.determinaPlajeLibere("Resursa", "codResursa")
                    plajaLibera = codRes.getPlajaLibera
                    codTransport_DinExcel = (New clsGetCod("Resursa", "codResursa", cmd, plajaLibera, plajaLibera + intervalDisp)).getCodMax_PlajeCoduri()
                End If
                frmImportExportNew2.I01_ImportDevizeExcel.I01_AdaugaResursaFictiva(cnn, tran, codDevizBD, codTransport_DinExcel, 0, randFisier.Simbol, _
                "Transport norma: " & randFisier.Denumire, "tona", randFisier.PUTransport, frmImportExportNew2.I01_ImportDevizeExcel.tipLinie.Transport)
                Dim cmdR As New SqlCommand("", cnn, tran)
                cmdR.CommandTimeout = cnn.ConnectionTimeout
                utilEdDev.AtasareResursaLaGrupResursa(cmdR, 0, codDevizBD, codGrupResNou, randFisier.Pozitie, codTransport_DinExcel, codLinieAtas, 1, _
                "R", "", 0)
            End If
            ' The group already carries the file prices through its own resources, so there is
            ' nothing to compare against a catalogue.
            trebuieAsambl = True
        End If

        ' Runs on both paths. It sets the position's text from the numeric file position, using
        ' its default string form.
        utilEdDev.ModificarePoz_SF_GrupResursa(cmd, 0, codDevizBD, codGrupResNou, randFisier.Pozitie, randFisier.Pozitie.ToString)

        ' Marks every file row with the same estimate, position and symbol as imported, including
        ' repeats of the main row, so the caller does not import them again.
        For Each rowArt As dsImportDocLib.FisierRow In dsImportDL.Fisier.Select("codDeviz=" & randFisier.codDeviz _
                                                  & " AND Pozitie=" & randFisier.Pozitie _
                                                  & " AND Simbol='" & Replace(randFisier.Simbol, "'", "''") & "'")
            randuriImportate.Add(rowArt.codLinie)
        Next rowArt

        ' Holds the symbols already handled under this position. A symbol that appears again in
        ' later sub-rows is then processed only once.
        Dim materialeSubResNou As New ArrayList
        Dim decSportSavedOnFirstLevel As Decimal = 0
        ' Rows outside any component and compound norm are matched with top-level sub-rows only.
        ' Component rows are matched with sub-rows of the same NrComponenta.
        If randFisier.NrComponenta = -1 AndAlso randFisier.codNormaCompusa = "" Then
            ' Sub-rows are the later rows (higher codLinie) of the same estimate and position with
            ' a different symbol and an empty SimbolReteta. Rows of type 'Articol' and
            ' 'NormaCompusa' are left out.
            For Each rowSub As dsImportDocLib.FisierRow In dsImportDL.Fisier.Select("codDeviz = " & randFisier.codDeviz _
                                                      & " AND Pozitie=" & randFisier.Pozitie _
                                                      & " AND Simbol<>'" & Replace(randFisier.Simbol, "'", "''") _
                                                      & "' AND SimbolReteta='' AND Tip<>'Articol' AND Tip<>'NormaCompusa' AND codLinie > " & randFisier.codLinie _
                                                      & " AND NrComponenta=-1 AND codNormaCompusa=''")
                If materialeSubResNou.IndexOf(rowSub.Simbol) = -1 Then
                    ' Parsed as (rowSub.Tip = _tipArticol) = False, so it holds when the type
                    ' differs. Option Compare Text makes that string test case-insensitive.
                    If rowSub.Tip = _tipArticol = False Then
                        ' With list resources disabled, the loop stops at the first eligible
                        ' sub-row, so none of this position's sub-rows are attached.
                        If _matDinLista_confISDP = False Then
                            Exit For
                        Else
                            ' Attaches the sub-row to the group just created or added, sharing
                            ' decSportSavedOnFirstLevel and the imported-row list across calls.
                            importaResursaDinLista(codDevizDS, codDevizBD, codGrupResNou, rowSub, decSportSavedOnFirstLevel, randuriImportate, cnn, tran)
                        End If
                    End If
                    ' The symbol is recorded even when the row matched _tipArticol and nothing was
                    ' imported, so later rows with that symbol are skipped too.
                    materialeSubResNou.Add(rowSub.Simbol)
                End If
            Next rowSub
        Else
            ' Unlike the top-level filter, this one does not exclude 'NormaCompusa' rows or check
            ' codNormaCompusa. It keeps only rows with the same component number.
            For Each rowSub As dsImportDocLib.FisierRow In dsImportDL.Fisier.Select("codDeviz = " & randFisier.codDeviz _
                                                      & " AND Pozitie=" & randFisier.Pozitie _
                                                      & " AND Simbol<>'" & Replace(randFisier.Simbol, "'", "''") _
                                                      & "' AND SimbolReteta='' AND Tip<>'Articol' AND codLinie > " & randFisier.codLinie _
                                                      & " AND NrComponenta=" & randFisier.NrComponenta)
                If materialeSubResNou.IndexOf(rowSub.Simbol) = -1 Then
                    If rowSub.Tip = _tipArticol = False Then
                        ' Stops at the first eligible sub-row when list resources are disabled, as
                        ' in the top-level branch.
                        If _matDinLista_confISDP = False Then Exit For

                        importaResursaDinLista(codDevizDS, codDevizBD, codGrupResNou, rowSub, decSportSavedOnFirstLevel, randuriImportate, cnn, tran)
                    End If
                    materialeSubResNou.Add(rowSub.Simbol)
                End If
            Next rowSub
        End If

        If trebuieAsambl = False Then
            ' Recalculates the estimate so that the GrupResursa price columns read below reflect
            ' the variant just added and its attached sub-rows.
            utilCalculDecontDeviz.CalculareDevize(codDevizBD.ToString, cmd, False)

            Dim strSql As String
            ' The column depends on _tipValResDinLista: inclusInValArticol reads the plain price,
            ' any other setting reads the _Reteta column. Material also includes the
            ' ProcentMaterialMarunt markup. Example: 200 with 5 percent gives 210. IIf returns
            ' Object, so ToString yields the column name.
            strSql = "   SELECT ISNULL(" & IIf(_tipValResDinLista = frmImportDocLib.tipValoareResursaDinLista.inclusInValArticol, "PretUnitarMateriale", "PretUnitarMateriale_Reteta").ToString _
                    & ",0)*(1+ISNULL(ProcentMaterialMarunt,0)/100) AS Pret" & vbCrLf _
                    & "   FROM GrupResursa" & vbCrLf _
                    & "   WHERE " & vbCrLf _
                    & "           codDeviz      =" & codDevizBD & vbCrLf _
                    & "       AND codGrupResursa=" & codGrupResNou & vbCrLf _
                    & "       AND PozitieInDeviz=" & randFisier.Pozitie
            Dim PretMat As Decimal = Optim.getDecimalValue(utilDB.executeScalar(strSql, cmd))

            ' Labour price, read from the same column family as material but without a markup. A
            ' missing value reads as 0.
            strSql = "   SELECT ISNULL(" & IIf(_tipValResDinLista = frmImportDocLib.tipValoareResursaDinLista.inclusInValArticol, "PretUnitarManopera", "PretUnitarManopera_Reteta").ToString _
                    & ",0) AS Pret" & vbCrLf _
                    & "   FROM GrupResursa" & vbCrLf _
                    & "   WHERE " & vbCrLf _
                    & "           codDeviz      =" & codDevizBD & vbCrLf _
                    & "       AND codGrupResursa=" & codGrupResNou & vbCrLf _
                    & "       AND PozitieInDeviz=" & randFisier.Pozitie
            Dim PretMan As Decimal = Optim.getDecimalValue(utilDB.executeScalar(strSql, cmd))

            ' Equipment price from the column family selected by _tipValResDinLista, defaulting to
            ' 0.
            strSql = "   SELECT ISNULL(" & IIf(_tipValResDinLista = frmImportDocLib.tipValoareResursaDinLista.inclusInValArticol, "PretUnitarUtilaj", "PretUnitarUtilaj_Reteta").ToString _
                    & ",0) AS Pret" & vbCrLf _
                    & "   FROM GrupResursa" & vbCrLf _
                    & "   WHERE " & vbCrLf _
                    & "           codDeviz      =" & codDevizBD & vbCrLf _
                    & "       AND codGrupResursa=" & codGrupResNou & vbCrLf _
                    & "       AND PozitieInDeviz=" & randFisier.Pozitie
            Dim PretUti As Decimal = Optim.getDecimalValue(utilDB.executeScalar(strSql, cmd))

            ' Transport price, same rules. A zero here lets the site-weight fallback below take
            ' over.
            strSql = "   SELECT ISNULL(" & IIf(_tipValResDinLista = frmImportDocLib.tipValoareResursaDinLista.inclusInValArticol, "PretUnitarTransport", "PretUnitarTransport_Reteta").ToString _
                    & ",0) AS Pret" & vbCrLf _
                    & "   FROM GrupResursa" & vbCrLf _
                    & "   WHERE " & vbCrLf _
                    & "           codDeviz      =" & codDevizBD & vbCrLf _
                    & "       AND codGrupResursa=" & codGrupResNou & vbCrLf _
                    & "       AND PozitieInDeviz=" & randFisier.Pozitie
            Dim PretTra As Decimal = Optim.getDecimalValue(utilDB.executeScalar(strSql, cmd))

            ' Always read from the _Reteta weight column, whatever _tipValResDinLista is. It is
            ' used only to derive a per-weight transport price.
            strSql = "   SELECT ISNULL(GreutateSantier_Reteta,0) AS Greutate" & vbCrLf _
                    & "   FROM GrupResursa" & vbCrLf _
                    & "   WHERE " & vbCrLf _
                    & "           codDeviz      =" & codDevizBD & vbCrLf _
                    & "       AND codGrupResursa=" & codGrupResNou & vbCrLf _
                    & "       AND PozitieInDeviz=" & randFisier.Pozitie
            Dim GreutateSantier As Decimal = Optim.getDecimalValue(utilDB.executeScalar(strSql, cmd))

            ' All four indexes start at 0, meaning no change. Any cost kind skipped below is
            ' written back as 0.
            Dim IndexMat As Decimal = 0
            Dim IndexMan As Decimal = 0
            Dim IndexUti As Decimal = 0
            Dim IndexTra As Decimal = 0
            Dim pretTraUnitarSantier As Decimal = 0

            ' Each index is the file price's percentage difference from the catalogue price.
            ' Example: file 110 against catalogue 100 gives 10, and file 90 gives -10. Requiring
            ' both prices to be nonzero avoids dividing by zero.
            If randFisier.PUMateriale <> 0 AndAlso PretMat <> 0 Then
                IndexMat = (randFisier.PUMateriale / PretMat - 1) * 100
            End If
            If randFisier.PUManopera <> 0 AndAlso PretMan <> 0 Then
                IndexMan = (randFisier.PUManopera / PretMan - 1) * 100
            End If
            If randFisier.PUUtilaje <> 0 AndAlso PretUti <> 0 Then
                IndexUti = (randFisier.PUUtilaje / PretUti - 1) * 100
            End If
            If randFisier.PUTransport <> 0 AndAlso PretTra <> 0 Then
                IndexTra = (randFisier.PUTransport / PretTra - 1) * 100
            End If

            ' Used when the file has a transport price but the catalogue has none. The file price
            ' is spread over the site weight and scaled by 1000. Example: 50 over a weight of 500
            ' gives 100.
            If randFisier.PUTransport <> 0 AndAlso PretTra = 0 AndAlso GreutateSantier <> 0 Then
                pretTraUnitarSantier = (randFisier.PUTransport / GreutateSantier) * 1000
            End If

            ' pretReferintaISDP keeps catalogue prices and writes nothing. pretDoclibSporPret
            ' stores the percentages as Index columns, and pretDoclibSporConsum stores the same
            ' values as Spor columns.
            Select Case _tipSetarePret
                Case frmImportDocLib.tipSetarePret.pretReferintaISDP
                Case frmImportDocLib.tipSetarePret.pretDoclibSporPret
                    ' Sets the percentages on the estimate's link to the group. Decimals pass
                    ' through utilDB.VirgulaInPunctDec before being placed in the SQL text.
                    strSql = "   UPDATE Link_Deviz_GrupResursa" & vbCrLf _
                            & "   SET   IndexMaterial =" & utilDB.VirgulaInPunctDec(IndexMat) & vbCrLf _
                            & "       , IndexManopera =" & utilDB.VirgulaInPunctDec(IndexMan) & vbCrLf _
                            & "       , IndexUtilaj   =" & utilDB.VirgulaInPunctDec(IndexUti) & vbCrLf _
                            & "       , IndexTransport=" & utilDB.VirgulaInPunctDec(IndexTra) & vbCrLf _
                            & "   WHERE " & vbCrLf _
                            & "           codDeviz      =" & codDevizBD & vbCrLf _
                            & "       AND codGrupResursa=" & codGrupResNou & vbCrLf _
                            & "       AND PozitieInDeviz=" & randFisier.Pozitie
                    utilDB.executeNonQuery(strSql, cmd)

                    ' Applies the same percentages to every resource line of the group. When
                    ' values are not included in the article, lines whose Sursa is 'L' are left
                    ' unchanged.
                    strSql = "   UPDATE Link_GrupResursa_Resursa" & vbCrLf _
                            & "   SET   IndexMaterial =" & utilDB.VirgulaInPunctDec(IndexMat) & vbCrLf _
                            & "       , IndexManopera =" & utilDB.VirgulaInPunctDec(IndexMan) & vbCrLf _
                            & "       , IndexUtilaj   =" & utilDB.VirgulaInPunctDec(IndexUti) & vbCrLf _
                            & "       , IndexTransport=" & utilDB.VirgulaInPunctDec(IndexTra) & vbCrLf _
                            & "   WHERE " & vbCrLf _
                            & "           codDeviz      =" & codDevizBD & vbCrLf _
                            & "       AND codGrupResursa=" & codGrupResNou & vbCrLf _
                            & "       AND PozitieInDeviz=" & randFisier.Pozitie _
                            & vbCrLf _
                            & IIf(_tipValResDinLista = frmImportDocLib.tipValoareResursaDinLista.inclusInValArticol, "", " AND Sursa<>'L'").ToString
                    utilDB.executeNonQuery(strSql, cmd)

                    ' The per-weight transport price is written only when no transport index was
                    ' computed, so the two ways of carrying the file's transport price never both
                    ' apply.
                    If IndexTra = 0 AndAlso pretTraUnitarSantier <> 0 Then
                        strSql = "   UPDATE GrupResursa" & vbCrLf _
                               & "   SET   PretUnitarTransportSantierGrupResursa =" & utilDB.VirgulaInPunctDec(pretTraUnitarSantier) & vbCrLf _
                               & "   WHERE " & vbCrLf _
                               & "           codDeviz      =" & codDevizBD & vbCrLf _
                               & "       AND codGrupResursa=" & codGrupResNou & vbCrLf _
                               & "       AND PozitieInDeviz=" & randFisier.Pozitie
                        utilDB.executeNonQuery(strSql, cmd)
                    End If

                ' Same targets and values as the price case, but written to the Spor columns.
                Case frmImportDocLib.tipSetarePret.pretDoclibSporConsum
                    strSql = "   UPDATE Link_Deviz_GrupResursa" & vbCrLf _
                            & "   SET   SporMaterial =" & utilDB.VirgulaInPunctDec(IndexMat) & vbCrLf _
                            & "       , SporManopera =" & utilDB.VirgulaInPunctDec(IndexMan) & vbCrLf _
                            & "       , SporUtilaj   =" & utilDB.VirgulaInPunctDec(IndexUti) & vbCrLf _
                            & "       , SporTransport=" & utilDB.VirgulaInPunctDec(IndexTra) & vbCrLf _
                            & "   WHERE " & vbCrLf _
                            & "           codDeviz      =" & codDevizBD & vbCrLf _
                            & "       AND codGrupResursa=" & codGrupResNou & vbCrLf _
                            & "       AND PozitieInDeviz=" & randFisier.Pozitie
                    utilDB.executeNonQuery(strSql, cmd)

                    strSql = "   UPDATE Link_GrupResursa_Resursa" & vbCrLf _
                            & "   SET   SporMaterial =" & utilDB.VirgulaInPunctDec(IndexMat) & vbCrLf _
                            & "       , SporManopera =" & utilDB.VirgulaInPunctDec(IndexMan) & vbCrLf _
                            & "       , SporUtilaj   =" & utilDB.VirgulaInPunctDec(IndexUti) & vbCrLf _
                            & "       , SporTransport=" & utilDB.VirgulaInPunctDec(IndexTra) & vbCrLf _
                            & "   WHERE " & vbCrLf _
                            & "           codDeviz      =" & codDevizBD & vbCrLf _
                            & "       AND codGrupResursa=" & codGrupResNou & vbCrLf _
                            & "       AND PozitieInDeviz=" & randFisier.Pozitie _
                            & vbCrLf _
                            & IIf(_tipValResDinLista = frmImportDocLib.tipValoareResursaDinLista.inclusInValArticol, "", " AND Sursa<>'L'").ToString
                    utilDB.executeNonQuery(strSql, cmd)

                    ' Same fallback as in the price case: the group's site transport price is set
                    ' only when there is no transport index.
                    If IndexTra = 0 AndAlso pretTraUnitarSantier <> 0 Then
                        strSql = "   UPDATE GrupResursa" & vbCrLf _
                               & "   SET   PretUnitarTransportSantierGrupResursa =" & utilDB.VirgulaInPunctDec(pretTraUnitarSantier) & vbCrLf _
                               & "   WHERE " & vbCrLf _
                               & "           codDeviz      =" & codDevizBD & vbCrLf _
                               & "       AND codGrupResursa=" & codGrupResNou & vbCrLf _
                               & "       AND PozitieInDeviz=" & randFisier.Pozitie
                        utilDB.executeNonQuery(strSql, cmd)
                    End If

            End Select
        End If

        ' Runs the same selection as the earlier loop after sub-rows and prices are handled. The
        ' matching codLinie values are therefore appended to randuriImportate again.
        For Each rowSub_Mat As dsImportDocLib.FisierRow In dsImportDL.Fisier.Select("codDeviz=" & randFisier.codDeviz _
                                                  & " AND Pozitie=" & randFisier.Pozitie _
                                                  & " AND Simbol='" & Replace(randFisier.Simbol, "'", "''") & "'")
            randuriImportate.Add(rowSub_Mat.codLinie)
        Next rowSub_Mat


    End Sub
#End Region 'Import direct Materiale/Manopera/Utilaj/Transport => Articol (metoda noua)
End Class
