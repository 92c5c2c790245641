' Applies a series of database schema and data changes, each tied to one step of a numbered
' version chain. The 298 routines build SQL text and send it through executeNonQuery. Each call
' stores its count in the shared field _NrLiniiAfectate, so after a routine only the last
' statement's count remains there. Each sesiunea_X____Y function moves a version string from X to
' Y by calling itself, and runs any sub-steps through intermediate versions such as "324.0001".
' Each function accepts only its own range, so a version advances only when the functions run in
' ascending order, each given the result of the one before. Option Compare Text makes the Select
' Case string matches text comparisons.
Option Compare Text

Imports Utilitare

Partial Public Class updateDBClient

    ''' <summary>
    ''' Builds one INSERT ... SELECT that writes at most one link per settlement row, meaning a row
    ''' at level Deviz_obiect_deviz_pe_faze or DecontEchipament. Every join is inner, so a
    ''' settlement with no statement on its day gets no row. Time of day is ignored because only
    ''' year, month and day are compared. Example: settlement 500 with statements 710 and 720 on its
    ''' day under the same investment inserts (500, 720), because MAX keeps the highest
    ''' codStructura.
    ''' </summary>
    Private Sub sesiunea_298_0014____298_0015_Dalrovio_PopulezTabelLegaturaStructuri()

        Dim comandaSQL As String

        ' Links each settlement to a payment statement of the same base investment that falls on
        ' the same calendar day. The path is investment, then object, then object estimate, then
        ' settlement. The statement must be a direct child of the investment.
        comandaSQL = "" & _
        "	INSERT INTO Link_SituatiiPlata_Decont" & _
        vbCrLf & "	    (codStructuraDecont, codStructuraSituatiePlata)" & _
        vbCrLf & "	SELECT     SDec.codStructura  AS codStructuraDecont" & _
        vbCrLf & "		,  MAX( SSp.codStructura) AS codStructuraSituatiePlata" & _
        vbCrLf & "	FROM Structura AS SInv " & _
        vbCrLf & "		INNER JOIN Structura AS SOb  " & _
        vbCrLf & "			 ON SOb.codParinte = SInv.codStructura " & _
        vbCrLf & "		INNER JOIN Structura AS SDev " & _
        vbCrLf & "			 ON SDev.codParinte = SOb.codStructura" & _
        vbCrLf & "		INNER JOIN Structura AS SDec" & _
        vbCrLf & "			 ON SDec.codParinte = SDev.codStructura " & _
        vbCrLf & "		INNER JOIN Structura AS SSp" & _
        vbCrLf & "			 ON SInv.codStructura = SSp.codParinte" & _
        vbCrLf & "			AND  YEAR(SDec.Data) =  YEAR(SSp.Data)" & _
        vbCrLf & "			AND MONTH(SDec.Data) = MONTH(SSp.Data)" & _
        vbCrLf & "			AND   DAY(SDec.Data) =   DAY(SSp.Data)" & _
        vbCrLf & "	WHERE   (SInv.Nivel = " & enumStructura_nivel.InvesticieDeBaza & "      ) " & _
        vbCrLf & "		AND ( SOb.Nivel > " & enumStructura_nivel.InvesticieDeBaza & "        AND  SOb.Nivel <= " & enumStructura_nivel.Obiect & ") " & _
        vbCrLf & "		AND (SDev.Nivel = " & enumStructura_nivel.Deviz_obiect & "           ) " & _
        vbCrLf & "		AND (SDec.Nivel = " & enumStructura_nivel.Deviz_obiect_deviz_pe_faze & "        OR SDec.Nivel  = " & enum_NivelStructuri.DecontEchipament & ") " & _
        vbCrLf & "		AND ( SSP.Nivel = " & enumStructura_nivel.SituatiePlata & ") " & _
        vbCrLf & "	GROUP BY SDec.codStructura, YEAR(SDec.Data), MONTH(SDec.Data), DAY(SDec.Data)"

        ' The enum levels are joined into the SQL text with &, which turns them into their numeric
        ' values. Nothing in the SELECT filters out pairs already present in
        ' Link_SituatiiPlata_Decont.
        _NrLiniiAfectate = executeNonQuery(comandaSQL)

    End Sub

    ''' <summary>
    ''' The last argument, 60, passed to AdaugareFisierNou is the same codFisier that the 298_0016
    ''' step moves to position 52. This routine therefore has to run before that one.
    ''' </summary>
    Private Sub sesiunea_298_0015____298_0016_Dalrovio_AdaugRaportNou()

        ' The new report is registered before its visibility is attached, because the attach call
        ' refers to enumFisiere.BCSPC.
        AdaugareFisierNou(enumFisiere.BCSPC, "BCSPC", "Borderou centralizator al situatiilor de plata cantitativ", "Borderou centralizator al situatiilor de plata cantitativ", 60)

        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(enumFisiere.BCSPC, enumStructura_nivel.InvesticieDeBaza, enumStructura_nivel.InvesticieDeBaza, GarneTo.Utilitare.enum_tipuriColectii.Liniar, True)

        Dim comandaSQL As String = ""

        ' Row 52 becomes the value-based variant, while the new BCSPC entry added above is the
        ' quantity-based one. Both must exist before the next step reorders positions.
        comandaSQL = "" & _
        "   UPDATE Fisier" & vbCrLf & _
        "   SET Denumire='BCSPV'" & vbCrLf & _
        "       , Descriere='Borderou centralizator al situatiilor de plata valoric'" & vbCrLf & _
        "       , DescriereAlternativa='Borderou centralizator al situatiilor de plata valoric'" & vbCrLf & _
        "   WHERE codFisier=52"


        ' Only Denumire and the two description columns change here. File 52 keeps its codFisier
        ' and its Pozitie, and the next step shifts that Pozitie.
        _NrLiniiAfectate = executeNonQuery(comandaSQL)

    End Sub


    ''' <summary>
    ''' Runs two UPDATEs in a fixed order. Afterwards _NrLiniiAfectate holds only the count of the
    ''' second one, the single-row move of file 60.
    ''' </summary>
    Private Sub sesiunea_298_0016____298_0017_Dalrovio_ModificPozitieRapoarte()

        Dim comandaSQL As String = ""

        ' Shifts by codFisier, not by Pozitie, and includes file 60 itself. Example: file 52 at
        ' position 52 moves to 53, and file 60 moves to some value before the next statement
        ' overwrites it with 52. Running these two statements in the other order would leave file
        ' 60 one place too far.
        comandaSQL = "" & _
        "   UPDATE Fisier" & vbcrlf & _
        "   SET Pozitie=Pozitie+1" & vbcrlf & _
        "   WHERE codFisier>=52"

        _NrLiniiAfectate = executeNonQuery(comandaSQL)

        ' Must run after the shift above so the report added in the previous step keeps position
        ' 52.
        comandaSQL = "" & _
        "   UPDATE Fisier" & vbcrlf & _
        "   SET Pozitie=52" & vbcrlf & _
        "   WHERE codFisier=60"

        _NrLiniiAfectate = executeNonQuery(comandaSQL)

    End Sub


    ''' <summary>
    ''' Valoare is written as the string literal 'True' in SQL, not as a bit value.
    ''' </summary>
    Private Sub sesiunea_298_0017____298_0018_Garvaza_OptiuniRaportare_KmParcursi_DefaulfTrue()

        Dim comandaSQL As String = ""

        ' Applies to every structure linked to option 152 and overwrites values users already
        ' chose. Structures with no link row are untouched.
        comandaSQL = "" & _
        "   UPDATE Link_OptiuniRaportare_Structura " & vbcrlf & _
        "   SET Valoare='True'" & vbcrlf & _
        "   WHERE codOptiune=152"

        _NrLiniiAfectate = executeNonQuery(comandaSQL)

    End Sub


    ''' <summary>
    ''' Removes material links from fifteen fixed resource lists and no others. Lists 20013380 to
    ''' 20013384 and 20013387 are not in the set, so their links in the same material range remain.
    ''' </summary>
    Private Sub sesiunea_298_0018____298_0019_Garvaza_Curat2ListeAnexe()

        Dim comandaSQL As String = ""

        ' Bounds are exclusive, so materials 20019000 and 20021000 themselves stay linked. The
        ' last list uses a different range, 20021000 to 20022000, also exclusive. All statements
        ' go in a single batch through one executeNonQuery call.
        comandaSQL = "" & _
        "DELETE FROM Link_ListaResurse_Material WHERE codListaResurse=20013372 AND codMaterial>20019000 AND codMaterial<20021000;" & _
        vbCrLf & "DELETE FROM Link_ListaResurse_Material WHERE codListaResurse=20013373 AND codMaterial>20019000 AND codMaterial<20021000;" & _
        vbCrLf & "DELETE FROM Link_ListaResurse_Material WHERE codListaResurse=20013374 AND codMaterial>20019000 AND codMaterial<20021000;" & _
        vbCrLf & "DELETE FROM Link_ListaResurse_Material WHERE codListaResurse=20013375 AND codMaterial>20019000 AND codMaterial<20021000;" & _
        vbCrLf & "DELETE FROM Link_ListaResurse_Material WHERE codListaResurse=20013376 AND codMaterial>20019000 AND codMaterial<20021000;" & _
        vbCrLf & "DELETE FROM Link_ListaResurse_Material WHERE codListaResurse=20013377 AND codMaterial>20019000 AND codMaterial<20021000;" & _
        vbCrLf & "DELETE FROM Link_ListaResurse_Material WHERE codListaResurse=20013378 AND codMaterial>20019000 AND codMaterial<20021000;" & _
        vbCrLf & "DELETE FROM Link_ListaResurse_Material WHERE codListaResurse=20013379 AND codMaterial>20019000 AND codMaterial<20021000;" & _
        vbCrLf & "DELETE FROM Link_ListaResurse_Material WHERE codListaResurse=20013385 AND codMaterial>20019000 AND codMaterial<20021000;" & _
        vbCrLf & "DELETE FROM Link_ListaResurse_Material WHERE codListaResurse=20013386 AND codMaterial>20019000 AND codMaterial<20021000;" & _
        vbCrLf & "DELETE FROM Link_ListaResurse_Material WHERE codListaResurse=20013388 AND codMaterial>20019000 AND codMaterial<20021000;" & _
        vbCrLf & "DELETE FROM Link_ListaResurse_Material WHERE codListaResurse=20013389 AND codMaterial>20019000 AND codMaterial<20021000;" & _
        vbCrLf & "DELETE FROM Link_ListaResurse_Material WHERE codListaResurse=20013390 AND codMaterial>20019000 AND codMaterial<20021000;" & _
        vbCrLf & "DELETE FROM Link_ListaResurse_Material WHERE codListaResurse=20013391 AND codMaterial>20019000 AND codMaterial<20021000;" & _
        vbCrLf & "DELETE FROM Link_ListaResurse_Material WHERE codListaResurse=17000753503 AND codMaterial>20021000 AND codMaterial<20022000;"

        _NrLiniiAfectate = executeNonQuery(comandaSQL)

    End Sub


    ''' <summary>
    ''' Recursive step dispatcher. Each call runs the work for the current version and then calls
    ''' itself with the next version. It stops when the target version is reached, so passing the
    ''' target returns it unchanged. Any other input throws. Example: "299" recurses once with
    ''' "300", which is then returned.
    ''' </summary>
    Private Function sesiunea_299____300(ByVal versiuneVeche As String) As String

        ' Every branch below either assigns this variable, returns or throws, so the recursive
        ' call at the end always receives a value.
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "299"
                versiuneNoua = "300"

            Case "300"
                Return versiuneVeche

            Case Else
                ' The message names the version that has no step, so a database at an unexpected
                ' version stops here instead of being partially upgraded by this function.
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        ' Here the recursion is at most two calls deep: "299" calls once more with "300", which
        ' returns. A step with sub-steps adds one level for each intermediate version.
        Return sesiunea_299____300(versiuneNoua)
    End Function

    ''' <summary>
    ''' Same shape as the function above, with no database work: the step only relabels the version.
    ''' Input "300" gives "301", while "299" is rejected, so this function cannot be used to skip
    ''' the step before it.
    ''' </summary>
    Private Function sesiunea_300____301(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "300"
                versiuneNoua = "301"

            Case "301"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_300____301(versiuneNoua)
    End Function

    ''' <summary>
    ''' Select Case compares the whole string. Inputs such as "301.0" or " 301" fall to Case Else
    ''' and throw instead of matching "301".
    ''' </summary>
    Private Function sesiunea_301____302(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "301"
                versiuneNoua = "302"

            Case "302"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_301____302(versiuneNoua)
    End Function

    ''' <summary>
    ''' A database at "302" moves to "303" without any call to executeNonQuery.
    ''' </summary>
    Private Function sesiunea_302____303(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "302"
                versiuneNoua = "303"

            Case "303"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_302____303(versiuneNoua)
    End Function

    ''' <summary>
    ''' The result is the new version string, and this function writes nothing to the database
    ''' itself.
    ''' </summary>
    Private Function sesiunea_303____304(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "303"
                versiuneNoua = "304"

            Case "304"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_303____304(versiuneNoua)
    End Function

    Private Function sesiunea_304____305(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "304"
                versiuneNoua = "305"

            Case "305"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_304____305(versiuneNoua)
    End Function

    Private Function sesiunea_305____306(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "305"
                versiuneNoua = "306"

            Case "306"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_305____306(versiuneNoua)
    End Function

    Private Function sesiunea_306____307(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "306"
                versiuneNoua = "307"

            Case "307"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_306____307(versiuneNoua)
    End Function

    ''' <summary>
    ''' When a step has work, it follows the 311 step: a call in the source-version branch plus an
    ''' extra case for the intermediate version.
    ''' </summary>
    Private Function sesiunea_307____308(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "307"
                versiuneNoua = "308"

            Case "308"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_307____308(versiuneNoua)
    End Function

    Private Function sesiunea_308____309(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "308"
                versiuneNoua = "309"

            Case "309"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_308____309(versiuneNoua)
    End Function

    ''' <summary>
    ''' Input "310" or any later version throws here, so the caller must pass a result from this
    ''' function's own range.
    ''' </summary>
    Private Function sesiunea_309____310(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "309"
                versiuneNoua = "310"

            Case "310"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_309____310(versiuneNoua)
    End Function

    Private Function sesiunea_310____311(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "310"
                versiuneNoua = "311"

            Case "311"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_310____311(versiuneNoua)
    End Function

    ''' <summary>
    ''' Example: "311" runs the recreate routine, then calls itself with "311.0001", which calls
    ''' itself with "312", which returns "312". That is three calls in total.
    ''' </summary>
    Private Function sesiunea_311____312(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            ' A step with work uses an intermediate version such as "311.0001". Each sub-step then
            ' runs exactly once on the way to "312". If the sub-step throws, the exception
            ' propagates and no later case in this chain runs.
            Case "311"
                sesiunea_311_0000____311_0001_Dalrovio_RecreezSituatiiPlataDeconturiEchipamenteLipsa()
                versiuneNoua = "311.0001"

            ' When the database is already at "311.0001", entering here skips the recreate
            ' routine, because that sub-step counts as done.
            Case "311.0001"
                versiuneNoua = "312"

            Case "312"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_311____312(versiuneNoua)
    End Function

    ''' <summary>
    ''' Only forwards the call to RecreareSituatiiPlataDeconturiEchipamenteLipsa, so this sub-step
    ''' of the chain is that routine and nothing more.
    ''' </summary>
    Private Sub sesiunea_311_0000____311_0001_Dalrovio_RecreezSituatiiPlataDeconturiEchipamenteLipsa()
        RecreareSituatiiPlataDeconturiEchipamenteLipsa()
    End Sub

    ''' <summary>
    ''' Input "312.0001" returns "313" after one further call and does not add the column again.
    ''' </summary>
    Private Function sesiunea_312____313(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "312"
                sesiunea_312_0000____312_0001_Melrerix_AdaugareColoanaValoareEstimata()
                versiuneNoua = "312.0001"

            Case "312.0001"
                versiuneNoua = "313"

            Case "313"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_312____313(versiuneNoua)
    End Function

    Private Sub sesiunea_312_0000____312_0001_Melrerix_AdaugareColoanaValoareEstimata()
        ' Existing rows get NULL in the new column. Running this again on a table that already has
        ' the column fails.
        Dim comandaSQL As String = "ALTER TABLE Variante ADD ValoareEstimata Float NULL"

        _NrLiniiAfectate = executeNonQuery(comandaSQL)
    End Sub

    ''' <summary>
    ''' Only relabels the version between the column additions of the 312 and 314 steps.
    ''' </summary>
    Private Function sesiunea_313____314(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "313"
                versiuneNoua = "314"

            Case "314"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_313____314(versiuneNoua)
    End Function

    Private Function sesiunea_314____315(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "314"
                ' Runs once on the way from "314" to "315". Resuming from "314.0001" skips it.
                sesiunea_314_0000____314_0001_Melrerix_AdaugareColoanaTipCalculEstimat()
                versiuneNoua = "314.0001"

            Case "314.0001"
                versiuneNoua = "315"

            Case "315"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_314____315(versiuneNoua)
    End Function

    Private Sub sesiunea_314_0000____314_0001_Melrerix_AdaugareColoanaTipCalculEstimat()
        ' This column goes on Versiune, while the estimated value itself was added to Variante in
        ' the 312 step.
        Dim comandaSQL As String = "ALTER TABLE Versiune ADD TipCalculValoareEstimata tinyint NULL"

        ' Being a tinyint column, TipCalculValoareEstimata can only hold values from 0 to 255.
        _NrLiniiAfectate = executeNonQuery(comandaSQL)
    End Sub

    Private Function sesiunea_315____316(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "315"
                versiuneNoua = "316"

            Case "316"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_315____316(versiuneNoua)
    End Function

    Private Function sesiunea_316____317(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "316"
                versiuneNoua = "317"

            Case "317"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_316____317(versiuneNoua)
    End Function

    Private Function sesiunea_317____318(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "317"
                versiuneNoua = "318"

            Case "318"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_317____318(versiuneNoua)
    End Function

    ''' <summary>
    ''' Recursion here is bounded: "318" makes one further call, and "319" is a fixed point that
    ''' returns at once.
    ''' </summary>
    Private Function sesiunea_318____319(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "318"
                versiuneNoua = "319"

            Case "319"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_318____319(versiuneNoua)
    End Function

    Private Function sesiunea_319____320(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "319"
                versiuneNoua = "320"

            Case "320"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_319____320(versiuneNoua)
    End Function

    ''' <summary>
    ''' A database at "320" reaches "321" with no schema or data change.
    ''' </summary>
    Private Function sesiunea_320____321(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "320"
                versiuneNoua = "321"

            Case "321"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_320____321(versiuneNoua)
    End Function

    Private Function sesiunea_321____322(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "321"
                versiuneNoua = "322"

            Case "322"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_321____322(versiuneNoua)
    End Function

    Private Function sesiunea_322____323(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "322"
                versiuneNoua = "323"

            Case "323"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_322____323(versiuneNoua)
    End Function

    Private Function sesiunea_323____324(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "323"
                versiuneNoua = "324"

            Case "324"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_323____324(versiuneNoua)
    End Function

    ''' <summary>
    ''' Example: input "324.0001" skips the material columns, adds the Manopera, Utilaj and
    ''' Transport columns, changes the key, and then returns "325". Input "324.0003" returns "325"
    ''' with no work at all.
    ''' </summary>
    Private Function sesiunea_324____325(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "324"
                ' Three sub-steps run in order through intermediate versions "324.0001" to
                ' "324.0003". Each one must finish before the next version string is reached.
                sesiunea_324_0000____324_0001_Melrerix_AdaugareColoanaFiltreMateriale()
                versiuneNoua = "324.0001"

            ' Reached either by recursion from "324" or directly when the database was left at
            ' this intermediate version after the first sub-step.
            Case "324.0001"
                sesiunea_324_0001____324_0002_Melrerix_AdaugareColoanaFiltreAlteResurse()
                versiuneNoua = "324.0002"

            ' The key change runs last of the three sub-steps. An exception here passes out
            ' through every recursion level, so this chain returns no version.
            Case "324.0002"
                sesiunea_324_0002____324_0003_Dalrovio_ModificPK_tabela_EditariDevize()
                versiuneNoua = "324.0003"

            Case "324.0003"
                versiuneNoua = "325"

            Case "325"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_324____325(versiuneNoua)
    End Function

    Private Sub sesiunea_324_0000____324_0001_Melrerix_AdaugareColoanaFiltreMateriale()
        ' Both ALTER statements run separately. If the second fails, MaterialTehnologic already
        ' has the column.
        Dim comandaSQL As String = "ALTER TABLE MaterialTehnologic ADD Filtrat BIT NULL"

        _NrLiniiAfectate = executeNonQuery(comandaSQL)

        comandaSQL = "ALTER TABLE ListaResurse ADD Filtrat BIT NULL"

        ' After this call _NrLiniiAfectate reflects only the ListaResurse statement, not the
        ' MaterialTehnologic one.
        _NrLiniiAfectate = executeNonQuery(comandaSQL)
    End Sub

    Private Sub sesiunea_324_0001____324_0002_Melrerix_AdaugareColoanaFiltreAlteResurse()
        ' Manopera, Utilaj and Transport get the same nullable Filtrat column as materials, so
        ' existing rows read as NULL, not false.
        Dim comandaSQL As String = "ALTER TABLE Manopera ADD Filtrat BIT NULL"

        _NrLiniiAfectate = executeNonQuery(comandaSQL)

        comandaSQL = "ALTER TABLE Utilaj ADD Filtrat BIT NULL"

        _NrLiniiAfectate = executeNonQuery(comandaSQL)

        comandaSQL = "ALTER TABLE Transport ADD Filtrat BIT NULL"

        ' As in the materials sub-step, each ALTER is a separate call. A failure on Transport
        ' leaves Manopera and Utilaj already altered.
        _NrLiniiAfectate = executeNonQuery(comandaSQL)
    End Sub

    Private Sub sesiunea_324_0002____324_0003_Dalrovio_ModificPK_tabela_EditariDevize()
        ' The constraint is dropped first because the new key reuses the name PK_EditariDevize.
        ' Between the two statements the table has no primary key.
        Dim comandaSQL As String = "ALTER TABLE EditariDevize DROP CONSTRAINT PK_EditariDevize"

        _NrLiniiAfectate = executeNonQuery(comandaSQL)
        ' The new key covers codDevizEditare alone. Adding it fails if that column holds
        ' duplicates or NULLs, which leaves the table without a primary key after the drop above.
        comandaSQL = "ALTER TABLE EditariDevize ADD CONSTRAINT PK_EditariDevize PRIMARY KEY CLUSTERED (codDevizEditare)"

        _NrLiniiAfectate = executeNonQuery(comandaSQL)
    End Sub

    ''' <summary>
    ''' No sub-steps between "325" and "326". The step only advances the label.
    ''' </summary>
    Private Function sesiunea_325____326(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "325"
                versiuneNoua = "326"

            Case "326"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_325____326(versiuneNoua)
    End Function

    ''' <summary>
    ''' Input "325" or anything outside "326" and "327" throws. Only "326" leads to a further call.
    ''' </summary>
    Private Function sesiunea_326____327(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "326"
                versiuneNoua = "327"

            Case "327"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_326____327(versiuneNoua)
    End Function

    Private Function sesiunea_327____328(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "327"
                ' Runs only when the database is exactly at "327"; the intermediate "327.0001"
                ' then advances to "328" without further work.
                sesiunea_327_0000____327_0001_Garvaza_Adaugare5ClaseCaen()
                versiuneNoua = "327.0001"

            Case "327.0001"
                versiuneNoua = "328"

            Case "328"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        ' The highest version this function returns is "328". Any later version reaches Case Else
        ' and throws.
        Return sesiunea_327____328(versiuneNoua)
    End Function

End Class
