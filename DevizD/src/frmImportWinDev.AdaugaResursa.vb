' Writes resource lines from a loaded file dataset into the ResursaDecont and
' Link_GrupResursaDecont_ResursaDecont tables, always through the caller's open connection and
' transaction. A resource is keyed by the triple codDeviz, codDecont and codResursa, and each
' insert method first counts that triple. It inserts the resource only when the triple is absent,
' so a resource used on many lines is stored once with the price of the first line that added it.
' Later lines get percentage price indices against that stored price. I1_AdaugaResursa also ties
' each line to its parent article, found in the in-memory dataset by position.
' I1_SeteazaSporPretResursa_ValoareTotala later rewrites one index column so a link reaches a
' target value, and getValoareListeArticol sums an article's child values per resource category.
Option Compare Text

Imports GarneTo.Utilitare

Partial Public Class frmImportWinDev
    Inherits System.Windows.Forms.Form

#Region " Declaratii "
    ' tipResursa

#End Region

#Region " Metode "

#Region " Utilitare (I..) "

#Region " Import Deviz "
    ''' <summary>
    ''' Stores one file line as a resource of the given codDeviz and codDecont, then always adds a
    ''' link row under its parent article. The price indices start at zero and are set only when the
    ''' resource already exists with a nonzero price. Because of that, the first line that brings a
    ''' resource defines its base price, and every later line of the same resource records how far
    ''' its own unit price is from that base. The codDecont, cnn, tran and linie arguments are
    ''' passed ByRef but are not reassigned here.
    ''' </summary>
    Private Sub I1_AdaugaResursa(ByRef codDecont As Long, ByVal codDeviz As Long, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction, ByRef linie As dsImportWinDev.FisierRow)
        Dim strSql As String = ""

        Dim valImpartireLinie As Decimal
        Dim indexManopera As Decimal = 0, indexMaterial As Decimal = 0, indexUtilaje As Decimal = 0, indexTransport As Decimal = 0
        Dim ePret As Decimal
        Dim codLinie As Long

        Dim tmp As Object
        ' Decides between inserting a new resource and reading the price already stored for the
        ' same triple. Because the query runs inside tran, it also sees resources inserted earlier
        ' in this same transaction.
        If Optim.getLongValue(utilDB.executeScalar(" SELECT COUNT(codDeviz) FROM ResursaDecont  WHERE codDeviz=" & CType(codDeviz, String) & _
         " AND codDecont=" & CType(codDecont, String) & " AND codResursa=" & CType(linie.codResursa, String), cnn, tran)) = 0 Then
            ' The Pret value is chosen by comparing linie.Tip with the four type constants. Under
            ' Option Compare Text these comparisons ignore case, and a Tip matching none of them
            ' stores 0. IIf evaluates all of its arguments, so all four unit-price fields are read
            ' whatever the Tip is. Most other columns get fixed defaults, and the Tip column gets
            ' the number from linie.TipResursa.
            strSql = _
                "	INSERT INTO ResursaDecont" & vbCrLf & _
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
                "			, '" & utilDB.OptimizareStrForSql(linie.Denumire.Trim(), True) & "'" & vbCrLf & _
                "			, '" & utilDB.OptimizareStrForSql(linie.Denumire.Trim(), True) & "'" & vbCrLf & _
                "			, ''" & vbCrLf & _
                "			, 'Diverse'" & vbCrLf & _
                "			, 'Diverse'" & vbCrLf & _
                "			, 'Diverse'" & vbCrLf & _
                "			, 'Diverse'" & vbCrLf & _
                "			, '" & utilDB.OptimizareStrForSql(linie.Denumire.Trim(), True) & "'" & vbCrLf & _
                "			, '" & "Pret WinDev" & "'" & vbCrLf & _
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
                "			, " & IIf(linie.Tip = _tipMaterial, utilDB.VirgulaInPunctDec(Optim.getDecimalValue(linie.PUMateriale)), _
                                      IIf(linie.Tip = _tipManopera, utilDB.VirgulaInPunctDec(Optim.getDecimalValue(linie.PUManopera)), _
                                      IIf(linie.Tip = _tipUtilaj, utilDB.VirgulaInPunctDec(Optim.getDecimalValue(linie.PUUtilaje)), _
                                      IIf(linie.Tip = _tipTransport, utilDB.VirgulaInPunctDec(Optim.getDecimalValue(linie.PUTransport)), 0)))) & _
                "			, 0" & vbCrLf & _
                "			, 0" & vbCrLf & _
                "			, 0" & vbCrLf & _
                "			, 0" & vbCrLf & _
                "			, ''" & vbCrLf & _
                "			, CAST(1 AS BIT)" & vbCrLf & _
                "			, '" & Replace(linie.Simbol, "'", "''") & "'" & vbCrLf & _
                "			, ''" & vbCrLf & _
                "			, ''" & vbCrLf & _
                "			, '" & utilListePreturi.SursaPret.DevizD.ToString() & "'" & vbCrLf & _
                "			, " & CType(linie.TipResursa, String) & vbCrLf & _
                "			, ''" & vbCrLf & _
                "			, 'electric'" & vbCrLf & _
                "			, '" & Replace(linie.UM, "'", "''") & "'" & vbCrLf & _
                "			, '" & Replace(linie.UM, "'", "''") & "'" & vbCrLf & _
                "			, 0" & vbCrLf & _
                "			, 0" & vbCrLf & _
                "		)"

            tmp = utilDB.executeScalar(strSql, cnn, tran)
        Else
            ' Reads back the base price of the existing resource. This is the price stored by
            ' whichever line inserted it first, not a price from the current line.
            strSql = "SELECT " & _
                        "Pret " & _
                    "FROM " & _
                        "ResursaDecont " & _
                    "WHERE " & _
                              "codDeviz=" & codDeviz & _
                        " AND codDecont=" & codDecont & _
                        " AND codResursa=" & linie.codResursa
            ePret = Optim.getDecimalValue(utilDB.executeScalar(strSql, cnn, tran))

            ' A zero base price leaves every index at 0, which avoids dividing by zero. Only the
            ' index matching TipResursa 1 to 4 is set, and any other value leaves all four indices
            ' at 0.
            If ePret <> 0 Then
                    Select Case linie.TipResursa
                    Case 1
                        ' Percentage difference of this line's unit price from the base price. For
                        ' example, a base of 50 and PUMateriale of 60 give (60 / 50 - 1) * 100 =
                        ' 20, while a line priced at 40 gives -20.
                        indexMaterial = ((linie.PUMateriale / ePret) - 1) * 100
                    Case 2
                        indexManopera = ((linie.PUManopera / ePret) - 1) * 100
                    Case 3
                        indexUtilaje = ((linie.PUUtilaje / ePret) - 1) * 100
                    Case 4
                        indexTransport = ((linie.PUTransport / ePret) - 1) * 100
                    End Select
            End If
        End If
        ' The parent is the first row, ordered by codLinie, at the same Pozitie whose Tip is
        ' Articol or NormaCompusa. The parent's codResursa becomes the link's codGrupResursa. If
        ' no such row exists, indexing (0) on the empty result throws an IndexOutOfRangeException.
        codLinie = Optim.getLongValue(dsImportWD.Fisier.Select("Pozitie=" & linie.Pozitie & " AND (Tip='Articol' OR Tip='NormaCompusa')", "codLinie")(0)("codResursa"))
        ' Repeats the same filter to take the parent's Cantitate, which is used as the divisor
        ' below.
        valImpartireLinie = Optim.getDecimalValue(dsImportWD.Fisier.Select("Pozitie=" & linie.Pozitie & " AND (Tip='Articol' OR Tip='NormaCompusa')", "codLinie")(0)("Cantitate"))
        ' Quantity of this resource per unit of the parent. For example, a line quantity of 6
        ' under a parent quantity of 3 gives 2. A parent Cantitate of 0 makes this Decimal
        ' division throw a DivideByZeroException.
        Dim cantimpartita As Decimal = Optim.getDecimalValue(linie("Cantitate")) / valImpartireLinie
        ' A new link row is inserted on every call, even when the resource row already existed.
        ' The divided quantity goes into the first listed column (Adaugat), and
        ' CantitateBeneficiar gets 0. PozitieInDeviz comes from the line's Pozitie, while
        ' PozitieInArticol is always 0. Row heights come from the SetariFormatare defaults.
        strSql = _
            "	INSERT INTO Link_GrupResursaDecont_ResursaDecont" & vbCrLf & _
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
            "			  " & utilDB.VirgulaInPunctDec(cantimpartita) & vbCrLf & _
            "			, 0" & vbCrLf & _
            "			, " & codDeviz & vbCrLf & _
            "			, " & codDecont & vbCrLf & _
            "			, " & codLinie & vbCrLf & _
            "			, 0" & vbCrLf & _
            "			, " & linie.codResursa & vbCrLf & _
            "			, ''" & vbCrLf & _
            "			, 0" & vbCrLf & _
            "			, ''" & vbCrLf & _
            "			, ''" & vbCrLf & _
            "			, ''" & vbCrLf & _
            "			, " & utilDB.VirgulaInPunctDec(indexMaterial) & vbCrLf & _
            "			, " & utilDB.VirgulaInPunctDec(indexManopera) & vbCrLf & _
            "			, " & utilDB.VirgulaInPunctDec(indexUtilaje) & vbCrLf & _
            "			, " & utilDB.VirgulaInPunctDec(indexTransport) & vbCrLf & _
            "			, 0" & vbCrLf & _
            "			, 0" & vbCrLf & _
            "			, " & linie.Pozitie & vbCrLf & _
            "			, 0" & vbCrLf & _
            "			, 0" & vbCrLf & _
            "			, 0" & vbCrLf & _
            "			, 0" & vbCrLf & _
            "			, '" & Replace(linie.Sursa, "'", "''") & "'" & vbCrLf & _
            "			, NULL" & vbCrLf & _
            "			, NULL" & vbCrLf & _
            "			, " & SetariFormatare.getDefaultRowHeightArtRes & vbCrLf & _
            "			, " & SetariFormatare.getDefaultRowHeightSirCalcul & vbCrLf & _
            "		)"
        tmp = utilDB.executeScalar(strSql, cnn, tran)
    End Sub
    ''' <summary>
    ''' Inserts a resource from explicit values instead of a dataset row, with the price taken
    ''' directly from Pret. It adds no link row and computes no index. Being Shared, it uses no form
    ''' state, only its arguments.
    ''' </summary>
    Private Shared Sub I1_AdaugaResursaFictiva(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction, ByVal codDeviz As Long, ByVal codDecont As Long, ByVal codResursa As Long, ByVal codSursa As Long, _
ByVal Simbol As String, ByVal Denumire As String, ByVal UM As String, ByVal Pret As Decimal, ByVal TipResursa As frmImportWinDev.tipLinie)
        Dim tmp As Object
        Dim strSql As String = ""
        ' When the triple already exists, nothing is written, so the stored price is kept and the
        ' Pret argument has no effect.
        If Optim.getLongValue(utilDB.executeScalar(" SELECT COUNT(codDeviz) FROM ResursaDecont  WHERE codDeviz=" & CType(codDeviz, String) & _
         " AND codDecont=" & CType(codDecont, String) & " AND codResursa=" & CType(codResursa, String), cnn, tran)) = 0 Then
            ' CType of the enum to String gives its number for the Tip column, while Simbol
            ' takes the caller's symbol. I1_SeteazaSporPretResursa_ValoareTotala reads Tip back as
            ' an integer, so Tip must stay numeric.
            strSql = _
                "	INSERT INTO ResursaDecont" & vbCrLf & _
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
                "			, '" & utilDB.OptimizareStrForSql(Denumire.Trim(), True) & "'" & vbCrLf & _
                "			, '" & utilDB.OptimizareStrForSql(Denumire.Trim(), True) & "'" & vbCrLf & _
                "			, ''" & vbCrLf & _
                "			, 'Diverse'" & vbCrLf & _
                "			, 'Diverse'" & vbCrLf & _
                "			, 'Diverse'" & vbCrLf & _
                "			, 'Diverse'" & vbCrLf & _
                "			, '" & utilDB.OptimizareStrForSql(Denumire.Trim(), True) & "'" & vbCrLf & _
                "			, '" & "Pret WinDev" & "'" & vbCrLf & _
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
                "			, '" & Replace(Simbol, "'", "''") & "'" & vbCrLf & _
                "			, ''" & vbCrLf & _
                "			, ''" & vbCrLf & _
                "			, '" & utilListePreturi.SursaPret.DevizD.ToString() & "'" & vbCrLf & _
                "			, " & CType(TipResursa, String) & vbCrLf & _
                "			, ''" & vbCrLf & _
                "			, 'electric'" & vbCrLf & _
                "			, '" & Replace(UM, "'", "''") & "'" & vbCrLf & _
                "			, '" & Replace(UM, "'", "''") & "'" & vbCrLf & _
                "			, 0" & vbCrLf & _
                "			, 0" & vbCrLf & _
                "		)"

            tmp = utilDB.executeScalar(strSql, cnn, tran)
        End If

    End Sub
#End Region

#Region " Import Solicitare "
    ''' <summary>
    ''' Rewrites one price index on an existing link row so that the link's value matches
    ''' ValoareDestinatie, measured against the resource's stored price. Nothing changes when the
    ''' stored price is 0 or the stored Tip is not one of the four handled types.
    ''' </summary>
    Private Shared Sub I1_SeteazaSporPretResursa_ValoareTotala(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction, _
                                                               ByVal codDeviz As Long, ByVal codDecont As Long, ByVal codResursa As Long, ByVal codGrupResursa As Long, _
                                                               ByVal PozitieInDeviz As Long, ByVal PozitieInArticol As Long, ByVal ValoareDestinatie As Decimal)
        Dim tmp As Object
        Dim strSql As String
        Dim valoareSelectata As Decimal
        ' The stored resource price is the base of the percentage. A missing row and a zero price
        ' both lead to the same outcome here: no update.
        strSql = "SELECT Pret FROM ResursaDecont WHERE codDeviz=" & codDeviz & " AND codDecont=" & codDecont & " AND codResursa=" & codResursa
        valoareSelectata = Optim.getDecimalValue(utilDB.executeScalar(strSql, cnn, tran))
        If valoareSelectata <> 0 Then
            Dim tipResursaEnum As frmImportWinDev.tipLinie
            strSql = "SELECT Tip FROM ResursaDecont WHERE codDeviz=" & codDeviz & " AND codDecont=" & codDecont & " AND codResursa=" & codResursa
            ' Tip is read back as an integer and cast to tipLinie, so the Tip column must hold the
            ' enum's numeric value for the Select Case to match.
            tipResursaEnum = Optim.getIntegerValue(utilDB.executeScalar(strSql, cnn, tran))
            ' The column to update is named "Index" followed by the type constant. The resulting
            ' name must be one of the link table's Index columns (IndexMaterial, IndexManopera,
            ' IndexUtilaj, IndexTransport), or the UPDATE fails.
            Dim DeUnde As String = "Index"
            Select Case tipResursaEnum
                Case frmImportWinDev.tipLinie.Material
                    DeUnde &= _tipMaterial
                Case frmImportWinDev.tipLinie.Manopera
                    DeUnde &= _tipManopera
                Case frmImportWinDev.tipLinie.Utilaj
                    DeUnde &= _tipUtilaj
                Case frmImportWinDev.tipLinie.Transport
                    DeUnde &= _tipTransport
                ' Any other resource type leaves the link row untouched.
                Case Else
                    Exit Sub
            End Select
            ' For example, a stored price of 80 and a ValoareDestinatie of 100 give (100 / 80 - 1)
            ' * 100 = 25, so the link applies a 25 percent index on top of the base price.
            Dim valSpor As Decimal = ((ValoareDestinatie / valoareSelectata) - 1) * 100
            ' The row is matched on all six key columns. Links inserted by I1_AdaugaResursa have
            ' PozitieInArticol 0, so callers must pass the same position values, or no row is
            ' updated.
            strSql = _
                "   UPDATE Link_GrupResursaDecont_ResursaDecont " & _
                "   SET " & DeUnde & "=" & utilDB.VirgulaInPunctDec(valSpor) & _
                "   WHERE " & _
                "          codDeviz=" & codDeviz & _
                "       AND   codDecont=" & codDecont & _
                "       AND   PozitieInDeviz=" & PozitieInDeviz & _
                "       AND   codGrupResursa=" & codGrupResursa & _
                "       AND pozitieInArticol=" & PozitieInArticol & _
                "       AND       codResursa=" & codResursa
            tmp = utilDB.executeScalar(strSql, cnn, tran)
        End If
    End Sub

#End Region

#End Region

#Region " Utils (U..) "
    ''' <summary>
    ''' Sums, per category, unit price times quantity over the child rows of an article line,
    ''' working only on the in-memory dataset with no database access. Only children with Sursa 'L'
    ''' whose codParinte is the line's codResursa are included. If no row matches, the result keeps
    ''' whatever a new ValoareTipResursa starts with.
    ''' </summary>
    Private Function getValoareListeArticol(ByRef linie As dsImportWinDev.FisierRow) As ValoareTipResursa
        Dim rez As New ValoareTipResursa
        ' This filter matches children through the PozitieInDeviz column, while I1_AdaugaResursa
        ' matches by the Pozitie column.
        Dim strSql As String = _
                   "     codDeviz=" & linie.codDeviz & _
                   " AND PozitieInDeviz=" & linie.Pozitie & _
                   " AND     codParinte=" & linie.codResursa & _
                   " AND          Sursa='L'"
        Dim rowSubSectiune As dsImportWinDev.FisierRow
        For Each rowSubSectiune In dsImportWD.Fisier.Select(strSql, "Pozitie")
            ' Each category skips rows whose unit price is null, so a child row contributes only
            ' to the categories it has prices for. Cantitate is read without a null check.
            If Not rowSubSectiune.IsPUMaterialeNull Then rez.Material += rowSubSectiune.PUMateriale * rowSubSectiune.Cantitate
            If Not rowSubSectiune.IsPUManoperaNull Then rez.Manopera += rowSubSectiune.PUManopera * rowSubSectiune.Cantitate
            If Not rowSubSectiune.IsPUUtilajeNull Then rez.Utilaj += rowSubSectiune.PUUtilaje * rowSubSectiune.Cantitate
            If Not rowSubSectiune.IsPUTransportNull Then rez.Transport += rowSubSectiune.PUTransport * rowSubSectiune.Cantitate
            ' Toate is recalculated after every row, so after the loop it equals the sum of the
            ' four category totals. For example, children contributing 10 material and 5 labour
            ' give a Toate of 15.
            rez.Toate = rez.Material + rez.Manopera + rez.Utilaj + rez.Transport
        Next
        Return rez
    End Function
#End Region

#End Region

End Class
