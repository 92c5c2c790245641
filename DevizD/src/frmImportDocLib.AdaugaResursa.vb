' Imports lines of a DocLib file into a decont's resources, working only through the caller's
' SqlConnection and SqlTransaction so every write commits or rolls back with the rest of the
' import. I1_AdaugaResursa makes sure a ResursaDecont row exists for the line's resource, then
' links it under its parent article with a quantity per article unit and price indices.
' I1_AdaugaResursaFictiva inserts such a row from explicit values.
' I1_SeteazaSporPretResursa_ValoareTotala updates one index on an existing link row.
' getValoareListeArticol totals an article's list lines per resource category from the in-memory
' Fisier table. Option Compare Text makes the file's string comparisons with = case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare.utilListePreturi
Imports System.Math
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Optim
Imports GarneTo.DevizGeneral

Partial Public Class frmImportDocLib
    Inherits System.Windows.Forms.Form

#Region " DocLib 1 "
    ''' <summary>
    ''' Adds one imported resource line to the decont. If the resource is not yet in ResursaDecont
    ''' for this deviz and decont, it is inserted with the imported unit price, and all four indices
    ''' stay 0. If it is already there, its stored Pret is the reference, and the imported price
    ''' becomes a percentage index. In both cases a new link row under the parent article at the
    ''' same Pozitie is then inserted.
    ''' </summary>
    Private Sub I1_AdaugaResursa(ByRef codDecont As Long, ByVal codDeviz As Long, ByRef cnn As SqlConnection, _
                                ByRef tran As SqlTransaction, ByRef linie As dsImportDocLib.FisierRow)
        Dim rezB As Object
        Dim str As String = ""
        Dim codLinieArticol As Long
        Dim cantArticol As Decimal
        Dim cantLinie As Decimal
        Dim pUtlArticol As Decimal
        Dim pUtlLinie As Decimal

        pUtlArticol = 0
        pUtlLinie = 0

        ' The four indices start at 0, and at most one of them is set below. The link row gets 0
        ' for every category that does not apply and for every newly inserted resource.
        Dim indexM As Decimal = 0
        Dim indexMo As Decimal = 0
        Dim indexU As Decimal = 0
        Dim indexT As Decimal = 0

        Dim Pretr As Decimal

        ' The key (codDeviz, codDecont, codResursa) decides whether the resource already exists. A
        ' count of 0 takes the insert branch. The keys are concatenated straight into the SQL
        ' text, so they must be numeric.
        If getLongValue(utilDB.executeScalar(" SELECT COUNT(codDeviz) FROM ResursaDecont  WHERE codDeviz=" & codDeviz & _
                        " AND codDecont=" & codDecont & " AND codResursa=" & linie.codResursa, cnn, tran)) = 0 Then
            ' The inserted row uses fixed defaults: group names 'Diverse', every currency column
            ' 'lei', SursaPret set to CatalogPredefinit, and three dates from getdate(). The
            ' trimmed, escaped Denumire goes to Denumire, DenumireAlternativa and DenumireOferta,
            ' and UM fills both UM and UMOferta. Pret is picked by nested IIf on linie.Tip
            ' (material, manopera, utilaj, transport, otherwise 0). IIf evaluates every argument,
            ' so all four PU conversions run whatever Tip is. The values must stay in the same
            ' order as the column list.
            str = "	INSERT INTO ResursaDecont" & vbCrLf & _
                   "		(" & vbCrLf & _
                   "			  AlteCheltuieli" & vbCrLf & _
                   "			, CantitateBeneficiar" & vbCrLf & _
                   "			, CapacitateAuto" & vbCrLf & _
                   "			, codDeviz" & vbCrLf & _
                   "			, codDecont" & vbCrLf & _
                   "			, codGrup1" & vbCrLf & _
                   "			, codGrup1Oferta" & vbCrLf & _
                   "			, codGrup2" & vbCrLf & _
                   "			, codGrup2Oferta" & vbCrLf & _
                   "			, codPartener" & vbCrLf & _
                   "			, codPretSursa" & vbCrLf & _
                   "			, codResursa" & vbCrLf & _
                   "			, codSursa" & vbCrLf & _
                   "			, ConsumCarburant" & vbCrLf & _
                   "			, DataPret" & vbCrLf & _
                   "			, DataPretAuto" & vbCrLf & _
                   "			, DataSetarePret" & vbCrLf & _
                   "			, Denumire" & vbCrLf & _
                   "			, DenumireAlternativa" & vbCrLf & _
                   "			, DenumireAuto" & vbCrLf & _
                   "			, DenumireGrup1" & vbCrLf & _
                   "			, DenumireGrup1Oferta" & vbCrLf & _
                   "			, DenumireGrup2" & vbCrLf & _
                   "			, DenumireGrup2Oferta" & vbCrLf & _
                   "			, DenumireOferta" & vbCrLf & _
                   "			, DenumirePartener" & vbCrLf & _
                   "			, DistantaAuto" & vbCrLf & _
                   "			, Greutate" & vbCrLf & _
                   "			, IndexPretReferinta" & vbCrLf & _
                   "			, IndiceCAENOferta" & vbCrLf & _
                   "			, IndiceTotalOferta" & vbCrLf & _
                   "			, Moneda" & vbCrLf & _
                   "			, MonedaAlteCheltuieli" & vbCrLf & _
                   "			, MonedaCarburant" & vbCrLf & _
                   "			, MonedaPretAuto" & vbCrLf & _
                   "			, MonedaPretManopera" & vbCrLf & _
                   "			, NotaSubsol" & vbCrLf & _
                   "			, Pret" & vbCrLf & _
                   "			, Pret449" & vbCrLf & _
                   "			, PretAuto" & vbCrLf & _
                   "			, PretCarburant" & vbCrLf & _
                   "			, PretManopera" & vbCrLf & _
                   "			, ProprietateAuto" & vbCrLf & _
                   "			, Semnificativ" & vbCrLf & _
                   "			, Simbol" & vbCrLf & _
                   "			, SimbolOferta" & vbCrLf & _
                   "			, StringCalcul" & vbCrLf & _
                   "			, SursaPret" & vbCrLf & _
                   "			, Tip" & vbCrLf & _
                   "			, TipAuto" & vbCrLf & _
                   "			, TipUtilaj" & vbCrLf & _
                   "			, UM" & vbCrLf & _
                   "			, UMOferta" & vbCrLf & _
                   "			, VitezaAuto" & vbCrLf & _
                   "			, codBazaPret" & vbCrLf & _
                   "		)" & vbCrLf & _
                   "	VALUES" & vbCrLf & _
                   "		(" & vbCrLf & _
                   "			  0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, " & codDeviz & vbCrLf & _
                   "			, " & codDecont & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, " & linie.codResursa & vbCrLf & _
                   "			, " & linie.codSursa & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, getdate()" & vbCrLf & _
                   "			, getdate()" & vbCrLf & _
                   "			, getdate()" & vbCrLf & _
                   "			, '" & utilDB.OptimizareStrForSql(linie.Denumire.Trim, True) & "'" & vbCrLf & _
                   "			, '" & utilDB.OptimizareStrForSql(linie.Denumire.Trim, True) & "'" & vbCrLf & _
                   "			, ''" & vbCrLf & _
                   "			, 'Diverse'" & vbCrLf & _
                   "			, 'Diverse'" & vbCrLf & _
                   "			, 'Diverse'" & vbCrLf & _
                   "			, 'Diverse'" & vbCrLf & _
                   "			, '" & utilDB.OptimizareStrForSql(linie.Denumire.Trim, True) & "'" & vbCrLf & _
                   "			, 'Pret Doclib'" & vbCrLf & _
                   "			, 1" & vbCrLf & _
                   "			, 1" & vbCrLf & _
                   "			, 1" & vbCrLf & _
                   "			, 1" & vbCrLf & _
                   "			, 1" & vbCrLf & _
                   "			, 'lei'" & vbCrLf & _
                   "			, 'lei'" & vbCrLf & _
                   "			, 'lei'" & vbCrLf & _
                   "			, 'lei'" & vbCrLf & _
                   "			, 'lei'" & vbCrLf & _
                   "			, ''" & vbCrLf & _
                   "			, " & IIf(linie.Tip = _tipMaterial, utilDB.VirgulaInPunctDec(getDecimalValue(linie.PUMateriale)), IIf(linie.Tip = _tipManopera, utilDB.VirgulaInPunctDec(getDecimalValue(linie.PUManopera)), IIf(linie.Tip = _tipUtilaj, utilDB.VirgulaInPunctDec(getDecimalValue(linie.PUUtilaje)), IIf(linie.Tip = _tipTransport, utilDB.VirgulaInPunctDec(getDecimalValue(linie.PUTransport)), 0)))) & _
                   "			, 0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, ''" & vbCrLf & _
                   "			, CAST(1 AS BIT)" & vbCrLf & _
                   "			, '" & utilDB.OptimizareStrForSql(linie.Simbol, True) & "'" & vbCrLf & _
                   "			, ''" & vbCrLf & _
                   "			, ''" & vbCrLf & _
                   "			, '" & SursaPret.CatalogPredefinit.ToString & "'" & vbCrLf & _
                   "			, " & linie.TipResursa & vbCrLf & _
                   "			, ''" & vbCrLf & _
                   "			, 'electric'" & vbCrLf & _
                   "			, '" & utilDB.OptimizareStrForSql(linie.UM, True) & "'" & vbCrLf & _
                   "			, '" & utilDB.OptimizareStrForSql(linie.UM, True) & "'" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "		)"
            ' Runs inside tran, so the new row is visible to the later queries of the same import
            ' before commit.
            rezB = utilDB.executeScalar(str, cnn, tran)
        Else
            ' The resource already exists, so its stored Pret becomes the base for the price
            ' index.
            str = "SELECT Pret FROM ResursaDecont WHERE codDeviz=" & codDeviz & _
                " AND codDecont=" & codDecont & " AND codResursa=" & linie.codResursa
            Pretr = getDecimalValue(utilDB.executeScalar(str, cnn, tran))
            ' A stored price of 0 skips the division. All indices then stay 0 rather than raising
            ' a divide-by-zero.
            If Pretr <> 0 Then
                ' Codes 1 to 4 of TipResursa choose material, manopera, utilaj or transport. Any
                ' other code leaves every index at 0. Example: stored Pret 50 and PUMateriale 60
                ' give (60/50 - 1) * 100 = 20. Reading a PU column that is DBNull through its
                ' typed property throws, so the column for the line's category must be filled
                ' here.
                Select Case linie.TipResursa
                    Case 1
                        indexM = ((linie.PUMateriale / Pretr) - 1) * 100
                    Case 2
                        indexMo = ((linie.PUManopera / Pretr) - 1) * 100
                    Case 3
                        indexU = ((linie.PUUtilaje / Pretr) - 1) * 100
                    Case 4
                        indexT = ((linie.PUTransport / Pretr) - 1) * 100
                End Select
            End If
        End If

        ' The parent is the first row at the same Pozitie whose Tip is 'Articol' or
        ' 'NormaCompusa', ordered by codLinie. Its codResursa becomes codGrupResursa of the link.
        ' If no such row exists, indexing (0) throws. The same filter runs again on the next line
        ' to read the article quantity.
        codLinieArticol = getLongValue(dsImportDL.Fisier.Select("Pozitie=" & linie.Pozitie & " AND (Tip='Articol' OR Tip='NormaCompusa')", "codLinie")(0)("codResursa"))
        cantArticol = getDecimalValue(dsImportDL.Fisier.Select("Pozitie=" & linie.Pozitie & " AND (Tip='Articol' OR Tip='NormaCompusa')", "codLinie")(0)("Cantitate"))
        cantLinie = getDecimalValue(linie("Cantitate")) / cantArticol

        ' The link row ties the resource to the article group at PozitieInDeviz = Pozitie, with
        ' PozitieInArticol 0. It carries the four indices, the escaped Sursa and the default row
        ' heights from SetariFormatare. The values are positional and must match the column list
        ' one for one, so adding a column means adding a value at the same place.
        str = "	INSERT INTO Link_GrupResursaDecont_ResursaDecont" & vbCrLf & _
                   "		(" & vbCrLf & _
                   "			  Adaugat" & vbCrLf & _
                   "			, CantitateBeneficiar" & vbCrLf & _
                   "			, codDeviz" & vbCrLf & _
                   "			, codDecont" & vbCrLf & _
                   "			, codGrupResursa" & vbCrLf & _
                   "			, codLista" & vbCrLf & _
                   "			, codResursa" & vbCrLf & _
                   "			, DenumireLista" & vbCrLf & _
                   "			, DistantaParcursa" & vbCrLf & _
                   "			, FiltruResurse" & vbCrLf & _
                   "			, FiltruUM" & vbCrLf & _
                   "			, FormulaCantitateNC" & vbCrLf & _
                   "			, IndexMaterial" & vbCrLf & _
                   "			, IndexManopera" & vbCrLf & _
                   "			, IndexUtilaj" & vbCrLf & _
                   "			, IndexTransport" & vbCrLf & _
                   "			, PozitieImplicit" & vbCrLf & _
                   "			, PozitieInArticol" & vbCrLf & _
                   "			, PozitieInDeviz" & vbCrLf & _
                   "			, SporMaterial" & vbCrLf & _
                   "			, SporManopera" & vbCrLf & _
                   "			, SporUtilaj" & vbCrLf & _
                   "			, SporTransport" & vbCrLf & _
                   "			, Sursa" & vbCrLf & _
                   "			, TipBeneficiar" & vbCrLf & _
                   "			, UMLista" & vbCrLf & _
                   "			, InaltimeLinie" & vbCrLf & _
                   "			, InaltimeLinieSirCalcul" & vbCrLf & _
                   "		)" & vbCrLf & _
                   "	VALUES" & vbCrLf & _
                   "       (" & vbCrLf & _
                   "			  " & utilDB.VirgulaInPunctDec(cantLinie) & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, " & codDeviz & vbCrLf & _
                   "			, " & codDecont & vbCrLf & _
                   "			, " & codLinieArticol & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, " & linie.codResursa & vbCrLf & _
                   "			, ''" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, ''" & vbCrLf & _
                   "			, ''" & vbCrLf & _
                   "			, ''" & vbCrLf & _
                   "			, " & utilDB.VirgulaInPunctDec(indexM) & vbCrLf & _
                   "			, " & utilDB.VirgulaInPunctDec(indexMo) & vbCrLf & _
                   "			, " & utilDB.VirgulaInPunctDec(indexU) & vbCrLf & _
                   "			, " & utilDB.VirgulaInPunctDec(indexT) & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, " & linie.Pozitie & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, '" & utilDB.OptimizareStrForSql(linie.Sursa, True) & "'" & vbCrLf & _
                   "			, NULL" & vbCrLf & _
                   "			, NULL" & vbCrLf & _
                   "			, " & SetariFormatare.getDefaultRowHeightArtRes & vbCrLf & _
                   "			, " & SetariFormatare.getDefaultRowHeightSirCalcul & vbCrLf & _
                   "		)"
        ' Runs on both branches. A resource that already existed in the decont still gets a new
        ' link row for this article position.
        rezB = utilDB.executeScalar(str, cnn, tran)

    End Sub


    ''' <summary>
    ''' Inserts a ResursaDecont row from explicit arguments, with the same defaults as the insert in
    ''' I1_AdaugaResursa, and writes nothing when the key already exists. Unlike I1_AdaugaResursa,
    ''' it creates no link row and computes no index. Pret is written exactly as passed, and Tip is
    ''' the integer value of the tipLinie argument.
    ''' </summary>
    Private Shared Sub I1_AdaugaResursaFictiva(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, _
                                                ByVal codDeviz As Long, ByVal codDecont As Long, _
                                                   ByVal codResursa As Long, ByVal codSursa As Long, _
                                                   ByVal Simbol As String, ByVal Denumire As String, _
                                                   ByVal UM As String, ByVal Pret As Decimal, _
                                                   ByVal TipResursa As tipLinie)
        Dim rezB As Object
        Dim str As String = ""

        ' Same existence test on (codDeviz, codDecont, codResursa). When the row exists, the
        ' method ends without changing its price or names.
        If getLongValue(utilDB.executeScalar(" SELECT COUNT(codDeviz) FROM ResursaDecont  WHERE codDeviz=" & codDeviz & _
                       " AND codDecont=" & codDecont & " AND codResursa=" & codResursa, cnn, tran)) = 0 Then
            ' Pret is formatted with utilDB.VirgulaInPunctDec before it goes into the SQL text.
            ' The text fields Denumire, Simbol and UM pass through OptimizareStrForSql, as in the
            ' other insert.
            str = "	INSERT INTO ResursaDecont" & vbCrLf & _
                   "		(" & vbCrLf & _
                   "			  AlteCheltuieli" & vbCrLf & _
                   "			, CantitateBeneficiar" & vbCrLf & _
                   "			, CapacitateAuto" & vbCrLf & _
                   "			, codDeviz" & vbCrLf & _
                   "			, codDecont" & vbCrLf & _
                   "			, codGrup1" & vbCrLf & _
                   "			, codGrup1Oferta" & vbCrLf & _
                   "			, codGrup2" & vbCrLf & _
                   "			, codGrup2Oferta" & vbCrLf & _
                   "			, codPartener" & vbCrLf & _
                   "			, codPretSursa" & vbCrLf & _
                   "			, codResursa" & vbCrLf & _
                   "			, codSursa" & vbCrLf & _
                   "			, ConsumCarburant" & vbCrLf & _
                   "			, DataPret" & vbCrLf & _
                   "			, DataPretAuto" & vbCrLf & _
                   "			, DataSetarePret" & vbCrLf & _
                   "			, Denumire" & vbCrLf & _
                   "			, DenumireAlternativa" & vbCrLf & _
                   "			, DenumireAuto" & vbCrLf & _
                   "			, DenumireGrup1" & vbCrLf & _
                   "			, DenumireGrup1Oferta" & vbCrLf & _
                   "			, DenumireGrup2" & vbCrLf & _
                   "			, DenumireGrup2Oferta" & vbCrLf & _
                   "			, DenumireOferta" & vbCrLf & _
                   "			, DenumirePartener" & vbCrLf & _
                   "			, DistantaAuto" & vbCrLf & _
                   "			, Greutate" & vbCrLf & _
                   "			, IndexPretReferinta" & vbCrLf & _
                   "			, IndiceCAENOferta" & vbCrLf & _
                   "			, IndiceTotalOferta" & vbCrLf & _
                   "			, Moneda" & vbCrLf & _
                   "			, MonedaAlteCheltuieli" & vbCrLf & _
                   "			, MonedaCarburant" & vbCrLf & _
                   "			, MonedaPretAuto" & vbCrLf & _
                   "			, MonedaPretManopera" & vbCrLf & _
                   "			, NotaSubsol" & vbCrLf & _
                   "			, Pret" & vbCrLf & _
                   "			, Pret449" & vbCrLf & _
                   "			, PretAuto" & vbCrLf & _
                   "			, PretCarburant" & vbCrLf & _
                   "			, PretManopera" & vbCrLf & _
                   "			, ProprietateAuto" & vbCrLf & _
                   "			, Semnificativ" & vbCrLf & _
                   "			, Simbol" & vbCrLf & _
                   "			, SimbolOferta" & vbCrLf & _
                   "			, StringCalcul" & vbCrLf & _
                   "			, SursaPret" & vbCrLf & _
                   "			, Tip" & vbCrLf & _
                   "			, TipAuto" & vbCrLf & _
                   "			, TipUtilaj" & vbCrLf & _
                   "			, UM" & vbCrLf & _
                   "			, UMOferta" & vbCrLf & _
                   "			, VitezaAuto" & vbCrLf & _
                   "			, codBazaPret" & vbCrLf & _
                   "		)" & vbCrLf & _
                   "	VALUES" & vbCrLf & _
                   "		(" & vbCrLf & _
                   "			  0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, " & codDeviz & vbCrLf & _
                   "			, " & codDecont & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, " & codResursa & vbCrLf & _
                   "			, " & codSursa & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, getdate()" & vbCrLf & _
                   "			, getdate()" & vbCrLf & _
                   "			, getdate()" & vbCrLf & _
                   "			, '" & utilDB.OptimizareStrForSql(Denumire.Trim, True) & "'" & vbCrLf & _
                   "			, '" & utilDB.OptimizareStrForSql(Denumire.Trim, True) & "'" & vbCrLf & _
                   "			, ''" & vbCrLf & _
                   "			, 'Diverse'" & vbCrLf & _
                   "			, 'Diverse'" & vbCrLf & _
                   "			, 'Diverse'" & vbCrLf & _
                   "			, 'Diverse'" & vbCrLf & _
                   "			, '" & utilDB.OptimizareStrForSql(Denumire.Trim, True) & "'" & vbCrLf & _
                   "			, 'Pret Doclib'" & vbCrLf & _
                   "			, 1" & vbCrLf & _
                   "			, 1" & vbCrLf & _
                   "			, 1" & vbCrLf & _
                   "			, 1" & vbCrLf & _
                   "			, 1" & vbCrLf & _
                   "			, 'lei'" & vbCrLf & _
                   "			, 'lei'" & vbCrLf & _
                   "			, 'lei'" & vbCrLf & _
                   "			, 'lei'" & vbCrLf & _
                   "			, 'lei'" & vbCrLf & _
                   "			, ''" & vbCrLf & _
                   "			, " & utilDB.VirgulaInPunctDec(Pret) & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, ''" & vbCrLf & _
                   "			, CAST(1 AS BIT)" & vbCrLf & _
                   "			, '" & utilDB.OptimizareStrForSql(Simbol, True) & "'" & vbCrLf & _
                   "			, ''" & vbCrLf & _
                   "			, ''" & vbCrLf & _
                   "			, '" & SursaPret.CatalogPredefinit.ToString & "'" & vbCrLf & _
                   "			, " & CInt(TipResursa) & vbCrLf & _
                   "			, ''" & vbCrLf & _
                   "			, 'electric'" & vbCrLf & _
                   "			, '" & utilDB.OptimizareStrForSql(UM, True) & "'" & vbCrLf & _
                   "			, '" & utilDB.OptimizareStrForSql(UM, True) & "'" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "			, 0" & vbCrLf & _
                   "		)"
            ' Runs on the shared transaction like the other writes, so a later rollback also
            ' removes this row.
            rezB = utilDB.executeScalar(str, cnn, tran)
        End If
    End Sub

    ''' <summary>
    ''' Sets one price index on an existing link row so that the resource's stored Pret reaches
    ''' ValoareDestinatie. The row is matched by deviz, decont, PozitieInDeviz, codGrupResursa,
    ''' PozitieInArticol and codResursa. If no link row matches, the UPDATE changes nothing. The
    ''' column written depends on the Tip stored in ResursaDecont, not on any argument.
    ''' </summary>
    Private Shared Sub I1_SeteazaSporPretResursa_ValoareTotala(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, _
                                                               ByVal codDeviz As Long, ByVal codDecont As Long, _
                                                               ByVal codResursa As Long, ByVal codGrupResursa As Long, _
                                                               ByVal PozitieInDeviz As Long, ByVal PozitieInArticol As Long, _
                                                               ByVal ValoareDestinatie As Decimal)
        Dim rezB As Object
        Dim str As String
        Dim ValoareSursa As Decimal
        Dim index As Decimal
        str = "SELECT Pret FROM ResursaDecont WHERE codDeviz=" & codDeviz & _
            " AND codDecont=" & codDecont & " AND codResursa=" & codResursa
        ValoareSursa = getDecimalValue(utilDB.executeScalar(str, cnn, tran))

        ' A stored price of 0 leaves the link row untouched and avoids dividing by zero below.
        If ValoareSursa = 0 Then Exit Sub

        str = "SELECT Tip FROM ResursaDecont WHERE codDeviz=" & codDeviz & _
           " AND codDecont=" & codDecont & " AND codResursa=" & codResursa
        ' The integer Tip column is read back as a tipLinie value to choose which index column to
        ' update.
        Dim tipRes As tipLinie = getIntegerValue(utilDB.executeScalar(str, cnn, tran))

        ' The column name is "Index" followed by the _tip constant of the category. The result
        ' must match IndexMaterial, IndexManopera, IndexUtilaj or IndexTransport of the link
        ' table, or the UPDATE fails.
        Dim index_str As String = "Index"

        Select Case tipRes
            Case tipLinie.Material
                index_str &= _tipMaterial
            Case tipLinie.Manopera
                index_str &= _tipManopera
            Case tipLinie.Utilaj
                index_str &= _tipUtilaj
            Case tipLinie.Transport
                index_str &= _tipTransport
            ' Types other than the four categories end the method without writing anything.
            Case Else
                Exit Sub
        End Select

        ' This is the same percentage formula used in I1_AdaugaResursa. Example: stored Pret 200
        ' and ValoareDestinatie 150 give (150/200 - 1) * 100 = -25.
        index = ((ValoareDestinatie / ValoareSursa) - 1) * 100

        ' Only the chosen index column is set. The other three indices on the row keep their
        ' current values.
        str = "   UPDATE Link_GrupResursaDecont_ResursaDecont " & _
            "   SET " & index_str & "=" & utilDB.VirgulaInPunctDec(index) & _
            "   WHERE           codDeviz=" & codDeviz & "" & _
            "       AND   codDecont=" & codDecont & "" & _
            "       AND   PozitieInDeviz=" & PozitieInDeviz & "" & _
            "       AND   codGrupResursa=" & codGrupResursa & "" & _
            "       AND pozitieInArticol=" & PozitieInArticol & "" & _
            "       AND       codResursa=" & codResursa
        rezB = utilDB.executeScalar(str, cnn, tran)
    End Sub


    ''' <summary>
    ''' Totals the list lines of one article from the in-memory Fisier table, with no database
    ''' access. It selects rows with the same codDeviz, PozitieInDeviz equal to the article's
    ''' Pozitie, codParinte equal to the article's codResursa and Sursa 'L'. Each category adds PU *
    ''' Cantitate for lines whose PU is not null, and Toate holds the sum of the four categories.
    ''' </summary>
    Private Function getValoareListeArticol(ByRef linie As dsImportDocLib.FisierRow) As ValoareTipResursa
        Dim str As String
        Dim res As New ValoareTipResursa
        Dim rows() As System.Data.DataRow
        Dim cursor As Integer
        Dim l As dsImportDocLib.FisierRow

        ' The filter is a DataTable.Select expression. Its text comparison of Sursa follows the
        ' table's CaseSensitive setting, not Option Compare Text.
        str = "     codDeviz=" & linie.codDeviz & _
            " AND PozitieInDeviz=" & linie.Pozitie & _
            " AND     codParinte=" & linie.codResursa & _
            " AND          Sursa='L'"

        ' Rows are ordered by Pozitie, which does not change the totals but keeps the order the
        ' import sees.
        rows = dsImportDL.Fisier.Select(str, "Pozitie")


        For cursor = 0 To rows.Length - 1
            ' The cast to the typed row works because every row comes from dsImportDL.Fisier.
            l = rows(cursor)
            ' A null PU is skipped, so a line without a value in one category adds nothing there.
            ' Example: PUMateriale 10 and Cantitate 3 add 30 to Material.
            If Not l.IsPUMaterialeNull Then
                res.Material += l.PUMateriale * l.Cantitate
            End If

            If Not l.IsPUManoperaNull Then
                res.Manopera += l.PUManopera * l.Cantitate
            End If

            If Not l.IsPUUtilajeNull Then
                res.Utilaj += l.PUUtilaje * l.Cantitate
            End If

            If Not l.IsPUTransportNull Then
                res.Transport += l.PUTransport * l.Cantitate
            End If

            ' Toate is recomputed from the running totals on each pass, so after the loop it
            ' equals the sum of the four categories. With no matching rows the loop never runs,
            ' and Toate keeps the value it had when ValoareTipResursa was created.
            res.Toate = res.Material + res.Manopera + res.Utilaj + res.Transport
        Next

        Return res
    End Function

#End Region
End Class
