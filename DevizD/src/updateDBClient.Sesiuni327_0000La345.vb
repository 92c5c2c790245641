' Database upgrade steps for the updateDBClient partial class, covering versions 327 through 346.
' Each sesiunea_X____Y function takes the current version string and runs the step registered for
' it. It then moves to the next version, which is either a sub-step such as "331.0001" or the
' whole number Y, and calls itself again until it reaches Y, which it returns. Any version string
' outside its chain throws, so the caller must pass versions in ascending sequence and start each
' function at its own lower bound. Later steps rely on objects created by earlier ones, so the
' order of steps must stay as written. Option Compare Text makes the Select Case matches
' case-insensitive, which makes no difference for these digit-and-dot strings.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Partial Public Class updateDBClient

    ''' <summary>
    ''' Adds five new CAEN classes, codes 91 to 95, by cloning the rows stored under codCAEN 0. For
    ''' each class one batch copies the CAEN row, the CPSA row with codCPSA 0, and every IndiceCAEN
    ''' row of class 0. If class 0 has no rows in a table, that INSERT adds nothing and raises no
    ''' error.
    ''' </summary>
    Private Sub sesiunea_327_0000____327_0001_Garvaza_Adaugare5ClaseCaen()
        ' Subtracting 1 offsets ROW_NUMBER, which starts at 1, so the first copied index row
        ' receives exactly the value getCodMax returned. For example, 500 gives codIndice values
        ' 500, 501, 502 and so on.
        Dim codMax As Long = New clsGetCod("IndiceCAEN", "codIndice", _cmm).getCodMax() - 1

        ' The class code is embedded in the SQL text through CStr rather than passed as a
        ' parameter, so it must stay numeric.
        Dim codClasa As Long = 91

        ' Three INSERT ... SELECT statements are sent as one batch, separated by semicolons and
        ' CRLF. The bracketed names such as [90-92] are needed because the column names contain
        ' hyphens. ROW_NUMBER ordered by codIndice keeps the copied indices in the same relative
        ' order as the template rows.
        Dim sql As String = "INSERT INTO CAEN" & Chr(13) & Chr(10) _
                             & "                      ([90-92], [92-97], [97-2000], codCAEN, CuvantCheie, Denumire, [00-05])" & Chr(13) & Chr(10) _
                             & "SELECT     [90-92], [92-97], [97-2000], " & CStr(codClasa) & " AS codCAEN, 'Materiale sursa_1' AS CuvantCheie, 'Materiale sursa_1' AS Denumire, [00-05]" & Chr(13) & Chr(10) _
                             & "FROM         CAEN AS CAEN_Sursa" & Chr(13) & Chr(10) _
                             & "WHERE     (codCAEN = 0);" & Chr(13) & Chr(10) _
                             & Chr(13) & Chr(10) _
                             & "INSERT INTO CPSA" & Chr(13) & Chr(10) _
                             & "                      (codCAEN, codCPSA, Denumire)" & Chr(13) & Chr(10) _
                             & "SELECT     " & CStr(codClasa) & " AS codCAEN, codCPSA, Denumire" & Chr(13) & Chr(10) _
                             & "FROM         CPSA AS CPSA_Sursa" & Chr(13) & Chr(10) _
                             & "WHERE     (codCAEN = 0) AND (codCPSA = 0);" & Chr(13) & Chr(10) _
                             & Chr(13) & Chr(10) _
                             & "INSERT INTO IndiceCAEN" & Chr(13) & Chr(10) _
                             & "                      (codCAEN, codIndice, Data, PrefixData, Valoare)" & Chr(13) & Chr(10) _
                             & "SELECT     " & CStr(codClasa) & " AS codCAEN, " & CStr(codMax) & " + ROW_NUMBER() OVER(ORDER BY codIndice) AS codIndice, Data, PrefixData, Valoare" & Chr(13) & Chr(10) _
                             & "FROM         IndiceCAEN AS IndiceCAEN_Sursa" & Chr(13) & Chr(10) _
                             & "WHERE     (codCAEN = 0);"

        ' _NrLiniiAfectate is overwritten after every batch, so when the sub ends it holds only
        ' the result of the last batch, for class 95.
        _NrLiniiAfectate = executeNonQuery(sql)

        ' codMax is read again after the previous batch committed its rows. This makes class 92's
        ' indices continue past those just inserted for class 91. Reusing the earlier codMax would
        ' give the two classes overlapping codIndice values.
        codMax = New clsGetCod("IndiceCAEN", "codIndice", _cmm).getCodMax() - 1
        codClasa = 92
        ' Same three-statement template as class 91, differing only in the class code and the
        ' 'Materiale sursa_2' keyword and name.
        sql = "INSERT INTO CAEN" & Chr(13) & Chr(10) _
                & "                      ([90-92], [92-97], [97-2000], codCAEN, CuvantCheie, Denumire, [00-05])" & Chr(13) & Chr(10) _
                & "SELECT     [90-92], [92-97], [97-2000], " & CStr(codClasa) & " AS codCAEN, 'Materiale sursa_2' AS CuvantCheie, 'Materiale sursa_2' AS Denumire, [00-05]" & Chr(13) & Chr(10) _
                & "FROM         CAEN AS CAEN_Sursa" & Chr(13) & Chr(10) _
                & "WHERE     (codCAEN = 0);" & Chr(13) & Chr(10) _
                & Chr(13) & Chr(10) _
                & "INSERT INTO CPSA" & Chr(13) & Chr(10) _
                & "                      (codCAEN, codCPSA, Denumire)" & Chr(13) & Chr(10) _
                & "SELECT     " & CStr(codClasa) & " AS codCAEN, codCPSA, Denumire" & Chr(13) & Chr(10) _
                & "FROM         CPSA AS CPSA_Sursa" & Chr(13) & Chr(10) _
                & "WHERE     (codCAEN = 0) AND (codCPSA = 0);" & Chr(13) & Chr(10) _
                & Chr(13) & Chr(10) _
                & "INSERT INTO IndiceCAEN" & Chr(13) & Chr(10) _
                & "                      (codCAEN, codIndice, Data, PrefixData, Valoare)" & Chr(13) & Chr(10) _
                & "SELECT     " & CStr(codClasa) & " AS codCAEN, " & CStr(codMax) & " + ROW_NUMBER() OVER(ORDER BY codIndice) AS codIndice, Data, PrefixData, Valoare" & Chr(13) & Chr(10) _
                & "FROM         IndiceCAEN AS IndiceCAEN_Sursa" & Chr(13) & Chr(10) _
                & "WHERE     (codCAEN = 0);"

        _NrLiniiAfectate = executeNonQuery(sql)

        ' Recomputed again so that class 93's indices start after the rows class 92 just added.
        codMax = New clsGetCod("IndiceCAEN", "codIndice", _cmm).getCodMax() - 1
        codClasa = 93
        ' Class 93 batch, identical apart from the code and the 'Materiale sursa_3' text.
        sql = "INSERT INTO CAEN" & Chr(13) & Chr(10) _
                & "                      ([90-92], [92-97], [97-2000], codCAEN, CuvantCheie, Denumire, [00-05])" & Chr(13) & Chr(10) _
                & "SELECT     [90-92], [92-97], [97-2000], " & CStr(codClasa) & " AS codCAEN, 'Materiale sursa_3' AS CuvantCheie, 'Materiale sursa_3' AS Denumire, [00-05]" & Chr(13) & Chr(10) _
                & "FROM         CAEN AS CAEN_Sursa" & Chr(13) & Chr(10) _
                & "WHERE     (codCAEN = 0);" & Chr(13) & Chr(10) _
                & Chr(13) & Chr(10) _
                & "INSERT INTO CPSA" & Chr(13) & Chr(10) _
                & "                      (codCAEN, codCPSA, Denumire)" & Chr(13) & Chr(10) _
                & "SELECT     " & CStr(codClasa) & " AS codCAEN, codCPSA, Denumire" & Chr(13) & Chr(10) _
                & "FROM         CPSA AS CPSA_Sursa" & Chr(13) & Chr(10) _
                & "WHERE     (codCAEN = 0) AND (codCPSA = 0);" & Chr(13) & Chr(10) _
                & Chr(13) & Chr(10) _
                & "INSERT INTO IndiceCAEN" & Chr(13) & Chr(10) _
                & "                      (codCAEN, codIndice, Data, PrefixData, Valoare)" & Chr(13) & Chr(10) _
                & "SELECT     " & CStr(codClasa) & " AS codCAEN, " & CStr(codMax) & " + ROW_NUMBER() OVER(ORDER BY codIndice) AS codIndice, Data, PrefixData, Valoare" & Chr(13) & Chr(10) _
                & "FROM         IndiceCAEN AS IndiceCAEN_Sursa" & Chr(13) & Chr(10) _
                & "WHERE     (codCAEN = 0);"

        _NrLiniiAfectate = executeNonQuery(sql)

        ' Fresh maximum so that class 94's codIndice range follows class 93's.
        codMax = New clsGetCod("IndiceCAEN", "codIndice", _cmm).getCodMax() - 1
        codClasa = 94
        ' Class 94 batch with the 'Materiale sursa_4' text.
        sql = "INSERT INTO CAEN" & Chr(13) & Chr(10) _
                & "                      ([90-92], [92-97], [97-2000], codCAEN, CuvantCheie, Denumire, [00-05])" & Chr(13) & Chr(10) _
                & "SELECT     [90-92], [92-97], [97-2000], " & CStr(codClasa) & " AS codCAEN, 'Materiale sursa_4' AS CuvantCheie, 'Materiale sursa_4' AS Denumire, [00-05]" & Chr(13) & Chr(10) _
                & "FROM         CAEN AS CAEN_Sursa" & Chr(13) & Chr(10) _
                & "WHERE     (codCAEN = 0);" & Chr(13) & Chr(10) _
                & Chr(13) & Chr(10) _
                & "INSERT INTO CPSA" & Chr(13) & Chr(10) _
                & "                      (codCAEN, codCPSA, Denumire)" & Chr(13) & Chr(10) _
                & "SELECT     " & CStr(codClasa) & " AS codCAEN, codCPSA, Denumire" & Chr(13) & Chr(10) _
                & "FROM         CPSA AS CPSA_Sursa" & Chr(13) & Chr(10) _
                & "WHERE     (codCAEN = 0) AND (codCPSA = 0);" & Chr(13) & Chr(10) _
                & Chr(13) & Chr(10) _
                & "INSERT INTO IndiceCAEN" & Chr(13) & Chr(10) _
                & "                      (codCAEN, codIndice, Data, PrefixData, Valoare)" & Chr(13) & Chr(10) _
                & "SELECT     " & CStr(codClasa) & " AS codCAEN, " & CStr(codMax) & " + ROW_NUMBER() OVER(ORDER BY codIndice) AS codIndice, Data, PrefixData, Valoare" & Chr(13) & Chr(10) _
                & "FROM         IndiceCAEN AS IndiceCAEN_Sursa" & Chr(13) & Chr(10) _
                & "WHERE     (codCAEN = 0);"

        _NrLiniiAfectate = executeNonQuery(sql)

        ' Last recomputation, for class 95.
        codMax = New clsGetCod("IndiceCAEN", "codIndice", _cmm).getCodMax() - 1
        codClasa = 95
        ' Class 95 batch with the 'Materiale sursa_5' text. The order 91→95 matters only for which
        ' codIndice block each class receives.
        sql = "INSERT INTO CAEN" & Chr(13) & Chr(10) _
                & "                      ([90-92], [92-97], [97-2000], codCAEN, CuvantCheie, Denumire, [00-05])" & Chr(13) & Chr(10) _
                & "SELECT     [90-92], [92-97], [97-2000], " & CStr(codClasa) & " AS codCAEN, 'Materiale sursa_5' AS CuvantCheie, 'Materiale sursa_5' AS Denumire, [00-05]" & Chr(13) & Chr(10) _
                & "FROM         CAEN AS CAEN_Sursa" & Chr(13) & Chr(10) _
                & "WHERE     (codCAEN = 0);" & Chr(13) & Chr(10) _
                & Chr(13) & Chr(10) _
                & "INSERT INTO CPSA" & Chr(13) & Chr(10) _
                & "                      (codCAEN, codCPSA, Denumire)" & Chr(13) & Chr(10) _
                & "SELECT     " & CStr(codClasa) & " AS codCAEN, codCPSA, Denumire" & Chr(13) & Chr(10) _
                & "FROM         CPSA AS CPSA_Sursa" & Chr(13) & Chr(10) _
                & "WHERE     (codCAEN = 0) AND (codCPSA = 0);" & Chr(13) & Chr(10) _
                & Chr(13) & Chr(10) _
                & "INSERT INTO IndiceCAEN" & Chr(13) & Chr(10) _
                & "                      (codCAEN, codIndice, Data, PrefixData, Valoare)" & Chr(13) & Chr(10) _
                & "SELECT     " & CStr(codClasa) & " AS codCAEN, " & CStr(codMax) & " + ROW_NUMBER() OVER(ORDER BY codIndice) AS codIndice, Data, PrefixData, Valoare" & Chr(13) & Chr(10) _
                & "FROM         IndiceCAEN AS IndiceCAEN_Sursa" & Chr(13) & Chr(10) _
                & "WHERE     (codCAEN = 0);"

        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub

    ''' <summary>
    ''' Pass-through session with no schema work. For example, "328" sets "329", the recursive call
    ''' sees "329" and returns it. Any other input, including "327" or "330", throws.
    ''' </summary>
    Private Function sesiunea_328____329(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche

            Case "328"
                versiuneNoua = "329"

            Case "329"
                Return versiuneVeche
            Case Else
                Throw New System.Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
        ' Each recursive call advances exactly one step. Recursion ends when the Case for the
        ' target version returns.
        Return sesiunea_328____329(versiuneNoua)
    End Function

    ''' <summary>
    ''' Pass-through from 329 to 330 with no work performed.
    ''' </summary>
    Private Function sesiunea_329____330(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche

            Case "329"
                versiuneNoua = "330"

            Case "330"
                Return versiuneVeche
            Case Else
                Throw New System.Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
        Return sesiunea_329____330(versiuneNoua)
    End Function

    ''' <summary>
    ''' Pass-through from 330 to 331 with no work performed.
    ''' </summary>
    Private Function sesiunea_330____331(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche

            Case "330"
                versiuneNoua = "331"

            Case "331"
                Return versiuneVeche
            Case Else
                Throw New System.Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
        Return sesiunea_330____331(versiuneNoua)
    End Function

    ''' <summary>
    ''' Chain "331" → "331.0001" → "331.0002" → "332". File 61 is created at the second step. If a
    ''' step throws, the exception leaves before versiuneNoua is used, so no further steps of the
    ''' chain run.
    ''' </summary>
    Private Function sesiunea_331____332(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche

            Case "331"
                sesiunea_331_0000____331_0001_Dalrovio_AdaugRaportCSP_Crystal()
                versiuneNoua = "331.0001"

            Case "331.0001"
                sesiunea_331_0001____331_0002_Dalrovio_AdaugRaportDPU()
                versiuneNoua = "331.0002"

            Case "331.0002"
                versiuneNoua = "332"

            Case "332"
                Return versiuneVeche
            Case Else
                Throw New System.Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
        Return sesiunea_331____332(versiuneNoua)
    End Function

    ''' <summary>
    ''' Recreates file record 15 as the CSP report. StergereFisier runs first, so the new record
    ''' with the same code 15 is added after the old one is removed. The visibility call must come
    ''' after AdaugareFisierNou because it refers to file 15.
    ''' </summary>
    Private Sub sesiunea_331_0000____331_0001_Dalrovio_AdaugRaportCSP_Crystal()

        StergereFisier(15)
        AdaugareFisierNou(15, "CSP", "Centralizator Situatii Plata", "Centralizator Situatii Plata", 29)
        ' Attaches file 15 for the single value range 100 to 100 of the Contracte collection, with
        ' the final flag set to True.
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(15, 100, 100, enum_tipuriColectii.Contracte, True)

    End Sub

    ''' <summary>
    ''' Creates file 61 (DPU) and makes it visible in the DB_server collection. The three ranges
    ''' 100, 101–1000 and 1001 together cover 100 through 1001 with no gaps.
    ''' </summary>
    Private Sub sesiunea_331_0001____331_0002_Dalrovio_AdaugRaportDPU()

        AdaugareFisierNou(61, "DPU", "DEFALCAREA PRETULUI UNITAR pentru articolele din listele de cantitati", "DEFALCAREA PRETULUI UNITAR pentru articolele din listele de cantitati", 32)
        ' These calls depend on file 61 existing, so they must follow AdaugareFisierNou.
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(61, 100, 100, enum_tipuriColectii.DB_server, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(61, 101, 1000, enum_tipuriColectii.DB_server, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(61, 1001, 1001, enum_tipuriColectii.DB_server, True)

    End Sub

    ''' <summary>
    ''' Pass-through from 332 to 333 with no work performed.
    ''' </summary>
    Private Function sesiunea_332____333(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche

            Case "332"
                versiuneNoua = "333"

            Case "333"
                Return versiuneVeche
            Case Else
                Throw New System.Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
        Return sesiunea_332____333(versiuneNoua)
    End Function

    ''' <summary>
    ''' Pass-through from 333 to 334 with no work performed.
    ''' </summary>
    Private Function sesiunea_333____334(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche

            Case "333"
                versiuneNoua = "334"

            Case "334"
                Return versiuneVeche
            Case Else
                Throw New System.Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
        Return sesiunea_333____334(versiuneNoua)
    End Function

    ''' <summary>
    ''' Pass-through from 334 to 335 with no work performed.
    ''' </summary>
    Private Function sesiunea_334____335(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche

            Case "334"
                versiuneNoua = "335"

            Case "335"
                Return versiuneVeche
            Case Else
                Throw New System.Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
        Return sesiunea_334____335(versiuneNoua)
    End Function

    ''' <summary>
    ''' Four sub-steps, each adding Contracte visibility: first for file 61, then for files 5, 4 and
    ''' 33. "335.0004" only moves on to "336".
    ''' </summary>
    Private Function sesiunea_335____336(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche

            Case "335"
                sesiunea_335_0000____335_0001_Dalrovio_AdaugRaportDPU_Contracte()
                versiuneNoua = "335.0001"

            Case "335.0001"
                sesiunea_335_0001____335_0002_Dalrovio_C5_CumulatDecont()
                versiuneNoua = "335.0002"

            Case "335.0002"
                sesiunea_335_0002____335_0003_Dalrovio_C4_CumulatDecont()
                versiuneNoua = "335.0003"

            Case "335.0003"
                sesiunea_335_0003____335_0004_Dalrovio_F3_CumulatDecont()
                versiuneNoua = "335.0004"

            Case "335.0004"
                versiuneNoua = "336"

            Case "336"
                Return versiuneVeche
            Case Else
                Throw New System.Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
        Return sesiunea_335____336(versiuneNoua)
    End Function

    ''' <summary>
    ''' Gives file 61 the same three ranges in the Contracte collection that step 331.0001 gave it
    ''' for DB_server. It depends on file 61 having been created there.
    ''' </summary>
    Private Sub sesiunea_335_0000____335_0001_Dalrovio_AdaugRaportDPU_Contracte()

        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(61, 100, 100, enum_tipuriColectii.Contracte, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(61, 101, 1000, enum_tipuriColectii.Contracte, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(61, 1001, 1001, enum_tipuriColectii.Contracte, True)

    End Sub

    ''' <summary>
    ''' Makes file 5 visible in the Contracte collection for range 1450 to 1456.
    ''' </summary>
    Private Sub sesiunea_335_0001____335_0002_Dalrovio_C5_CumulatDecont()

        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(5, 1450, 1456, enum_tipuriColectii.Contracte, True)

    End Sub

    ''' <summary>
    ''' Same range 1450–1456 in Contracte, applied to file 4.
    ''' </summary>
    Private Sub sesiunea_335_0002____335_0003_Dalrovio_C4_CumulatDecont()

        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(4, 1450, 1456, enum_tipuriColectii.Contracte, True)
    End Sub

    ''' <summary>
    ''' Same range 1450–1456 in Contracte, applied to file 33.
    ''' </summary>
    Private Sub sesiunea_335_0003____335_0004_Dalrovio_F3_CumulatDecont()

        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(33, 1450, 1456, enum_tipuriColectii.Contracte, True)
    End Sub

    ''' <summary>
    ''' A single working step at "336", then "336.0001" leads straight to "337".
    ''' </summary>
    Private Function sesiunea_336____337(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche

            Case "336"
                sesiunea_336_0000____336_0001_Dalrovio_RecreezSituatiiPlataDeconturiEchipamenteLipsa()
                versiuneNoua = "336.0001"

            Case "336.0001"
                versiuneNoua = "337"

            Case "337"
                Return versiuneVeche
            Case Else
                Throw New System.Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
        Return sesiunea_336____337(versiuneNoua)
    End Function

    ''' <summary>
    ''' Thin wrapper, so that the step name in the chain maps to the class's
    ''' RecreareSituatiiPlataDeconturiEchipamenteLipsa routine.
    ''' </summary>
    Private Sub sesiunea_336_0000____336_0001_Dalrovio_RecreezSituatiiPlataDeconturiEchipamenteLipsa()
        RecreareSituatiiPlataDeconturiEchipamenteLipsa()
    End Sub

    ''' <summary>
    ''' Pass-through from 337 to 338 with no work performed.
    ''' </summary>
    Private Function sesiunea_337____338(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche

            Case "337"
                versiuneNoua = "338"

            Case "338"
                Return versiuneVeche
            Case Else
                Throw New System.Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
        Return sesiunea_337____338(versiuneNoua)
    End Function

    ''' <summary>
    ''' Two steps: set the Excel extensions first, then create the vPretEchipamentLei view.
    ''' </summary>
    Private Function sesiunea_338____339(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche

            Case "338"
                sesiunea_338_0000____338_0001_Dalrovio_SetezExtensiaPeFisiereleExcel()
                versiuneNoua = "338.0001"

            Case "338.0001"
                sesiunea_338_0001____338_0002_Melrerix_CreareViewPretEchipamentLei()
                versiuneNoua = "338.0002"

            Case "338.0002"
                versiuneNoua = "339"

            Case "339"
                Return versiuneVeche
            Case Else
                Throw New System.Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
        Return sesiunea_338____339(versiuneNoua)
    End Function

    ''' <summary>
    ''' Writes the '.xls' extension on the four listed codFisier rows. Codes that do not exist are
    ''' simply not matched, and rows outside the list are left unchanged.
    ''' </summary>
    Private Sub sesiunea_338_0000____338_0001_Dalrovio_SetezExtensiaPeFisiereleExcel()

        Dim sql As String = "   UPDATE Fisier " & Chr(13) & Chr(10) _
                            & "   SET Extensie='.xls'" & Chr(13) & Chr(10) _
                            & "   WHERE codFisier IN(49, 52, 60, 53)"
        executeNonQuery(sql)

    End Sub

    ''' <summary>
    ''' Creates a view that gives each equipment price in lei. Prices whose moneda is 'lei' pass
    ''' through unchanged; all others are multiplied by the euro rate. The rate is taken from the
    ''' CursEuro rows whose Data equals the latest Data in that table.
    ''' </summary>
    Private Sub sesiunea_338_0001____338_0002_Melrerix_CreareViewPretEchipamentLei()

        ' The inner subquery yields the rate rows at MAX(Data), and CROSS JOIN pairs each
        ' PretEchipament row with each of them. An empty CursEuro table therefore makes the view
        ' return no rows.
        Dim sqlScriptViewPretLei As String = "CREATE VIEW [dbo].[vPretEchipamentLei]" & Chr(13) & Chr(10) _
                                           & "AS" & Chr(13) & Chr(10) _
                                           & "SELECT     PretEchipament.codEchipament, PretEchipament.codPretEchipament, PretEchipament.Data, " & Chr(13) & Chr(10) _
                                           & "                      CASE WHEN moneda = 'lei' THEN Pret ELSE Pret * qCursEuroActual.CursEuro END AS PretLei" & Chr(13) & Chr(10) _
                                           & "FROM         PretEchipament CROSS JOIN" & Chr(13) & Chr(10) _
                                           & "                          (SELECT     CursEuro.CursEuro" & Chr(13) & Chr(10) _
                                           & "                            FROM          CursEuro INNER JOIN" & Chr(13) & Chr(10) _
                                           & "                                                       (SELECT     MAX(Data) AS Data" & Chr(13) & Chr(10) _
                                           & "                                                         FROM          CursEuro AS CursEuro_1) AS qCursEuro ON CursEuro.Data = qCursEuro.Data) AS qCursEuroActual"

        ' CREATE VIEW fails if vPretEchipamentLei already exists, so running this step again on
        ' the same database raises an error.
        executeNonQuery(sqlScriptViewPretLei)

    End Sub

    ''' <summary>
    ''' Pass-through from 339 to 340 with no work performed.
    ''' </summary>
    Private Function sesiunea_339____340(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche

            Case "339"
                versiuneNoua = "340"

            Case "340"
                Return versiuneVeche
            Case Else
                Throw New System.Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
        Return sesiunea_339____340(versiuneNoua)
    End Function

    ''' <summary>
    ''' A single step adding DataActualizare, then on to 341.
    ''' </summary>
    Private Function sesiunea_340____341(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche

            Case "340"
                sesiunea_340_0000____340_0001_Melrerix_AdaugareColoanaDataActualizareMaterialTehnologic()
                versiuneNoua = "340.0001"

            Case "340.0001"
                versiuneNoua = "341"

            Case "341"
                Return versiuneVeche
            Case Else
                Throw New System.Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
        Return sesiunea_340____341(versiuneNoua)
    End Function

    ''' <summary>
    ''' Adds a nullable column, so existing MaterialTehnologic rows get NULL and inserts that omit
    ''' it keep working.
    ''' </summary>
    Private Sub sesiunea_340_0000____340_0001_Melrerix_AdaugareColoanaDataActualizareMaterialTehnologic()
        Dim sql As String = "ALTER TABLE MaterialTehnologic ADD DataActualizare DateTime NULL"
        executeNonQuery(sql)
    End Sub

    ''' <summary>
    ''' A single step that redefines the column added in session 340.
    ''' </summary>
    Private Function sesiunea_341____342(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche

            Case "341"
                sesiunea_341_0000____341_0001_Melrerix_CorectareColoanaDataActualizareMaterialTehnologic()
                versiuneNoua = "341.0001"

            Case "341.0001"
                versiuneNoua = "342"

            Case "342"
                Return versiuneVeche
            Case Else
                Throw New System.Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
        Return sesiunea_341____342(versiuneNoua)
    End Function

    ''' <summary>
    ''' ALTER COLUMN requires DataActualizare to exist already, which step 340.0000 guarantees when
    ''' the chain runs in order. It sets the column to DateTime NULL.
    ''' </summary>
    Private Sub sesiunea_341_0000____341_0001_Melrerix_CorectareColoanaDataActualizareMaterialTehnologic()
        Dim sql As String = "ALTER TABLE MaterialTehnologic ALTER COLUMN DataActualizare DateTime NULL"
        executeNonQuery(sql)
    End Sub

    ''' <summary>
    ''' Pass-through from 342 to 343 with no work performed.
    ''' </summary>
    Private Function sesiunea_342____343(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche

            Case "342"
                versiuneNoua = "343"

            Case "343"
                Return versiuneVeche
            Case Else
                Throw New System.Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
        Return sesiunea_342____343(versiuneNoua)
    End Function

    ''' <summary>
    ''' Builds SalvareAutomataBazaDate in three steps: create the table, add three columns, then add
    ''' CaleSalvare. Session 344 later drops and rebuilds the table.
    ''' </summary>
    Private Function sesiunea_343____344(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche

            Case "343"
                sesiunea_343_0000____343_0001_Dalrovio_CreezTabelSalvareAutomata()
                versiuneNoua = "343.0001"

            Case "343.0001"
                sesiunea_343_0001____343_0002_Dalrovio_AdaugColoaneSuplimentareSalvareAutomata()
                versiuneNoua = "343.0002"

            Case "343.0002"
                sesiunea_343_0002____343_0003_Dalrovio_AdaugColoaneSuplimentareSalvareAutomata()
                versiuneNoua = "343.0003"

            Case "343.0003"
                versiuneNoua = "344"

            Case "344"
                Return versiuneVeche
            Case Else
                Throw New System.Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
        Return sesiunea_343____344(versiuneNoua)
    End Function

    ''' <summary>
    ''' Creates the table with no primary key, and every column is nullable.
    ''' </summary>
    Private Sub sesiunea_343_0000____343_0001_Dalrovio_CreezTabelSalvareAutomata()

        Dim sql As String
        sql = "   CREATE TABLE SalvareAutomataBazaDate" & Chr(13) & Chr(10) _
            & "   (" & Chr(13) & Chr(10) _
            & "         Pozitie BIGINT" & Chr(13) & Chr(10) _
            & "       , TipPornire BIGINT" & Chr(13) & Chr(10) _
            & "       , DataPornirePrima DATETIME" & Chr(13) & Chr(10) _
            & "       , DataPornireUltima DATETIME" & Chr(13) & Chr(10) _
            & "       , DataUltimeiExecutiiEfectuate DATETIME" & Chr(13) & Chr(10) _
            & "       , NumarReincercari BIGINT" & Chr(13) & Chr(10) _
            & "       , TipPastrareSalvari BIGINT" & Chr(13) & Chr(10) _
            & "       , ValoarePastrareSalvari BIGINT" & Chr(13) & Chr(10) _
            & "   )"
        executeNonQuery(sql)

    End Sub

    ''' <summary>
    ''' Adds IntervalSalvare, ZileSelectateSalvare and DataUrmatoareiExecutiiDeEfectuat. It fails if
    ''' the table from step 343.0000 is missing.
    ''' </summary>
    Private Sub sesiunea_343_0001____343_0002_Dalrovio_AdaugColoaneSuplimentareSalvareAutomata()

        Dim sql As String
        sql = "   ALTER TABLE SalvareAutomataBazaDate" & Chr(13) & Chr(10) _
            & "   ADD " & Chr(13) & Chr(10) _
            & "         IntervalSalvare BIGINT" & Chr(13) & Chr(10) _
            & "       , ZileSelectateSalvare VARCHAR(255)" & Chr(13) & Chr(10) _
            & "       , DataUrmatoareiExecutiiDeEfectuat DATETIME"
        executeNonQuery(sql)

    End Sub

    ''' <summary>
    ''' Adds CaleSalvare as VARCHAR(MAX) to the same table.
    ''' </summary>
    Private Sub sesiunea_343_0002____343_0003_Dalrovio_AdaugColoaneSuplimentareSalvareAutomata()

        Dim sql As String
        sql = "   ALTER TABLE SalvareAutomataBazaDate" & Chr(13) & Chr(10) _
            & "   ADD " & Chr(13) & Chr(10) _
            & "         CaleSalvare VARCHAR(MAX)"
        executeNonQuery(sql)

    End Sub

    ''' <summary>
    ''' Rebuilds the backup table, then adds DataMax to PretUtilajOferta, then moves on to 345.
    ''' </summary>
    Private Function sesiunea_344____345(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche

            Case "344"
                sesiunea_344_0000____344_0001_Dalrovio_CreezTabelSalvareAutomata()
                versiuneNoua = "344.0001"

            Case "344.0001"
                sesiunea_344_0001____344_0002_Melrerix_AdaugareDataMaxPretUtilajOferta()
                versiuneNoua = "344.0002"

            Case "344.0002"
                versiuneNoua = "345"

            Case "345"
                Return versiuneVeche
            Case Else
                Throw New System.Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
        Return sesiunea_344____345(versiuneNoua)
    End Function

    ''' <summary>
    ''' Replaces SalvareAutomataBazaDate rather than altering it. Any rows it held are lost with
    ''' DROP TABLE. The new layout keys on Pozitie and keeps only the schedule columns.
    ''' </summary>
    Private Sub sesiunea_344_0000____344_0001_Dalrovio_CreezTabelSalvareAutomata()

        Dim sql As String
        sql = "   DROP TABLE SalvareAutomataBazaDate"
        executeNonQuery(sql)

        ' NumarReincercari, TipPastrareSalvari, ValoarePastrareSalvari and CaleSalvare are left
        ' out of this table, and the next statement adds them to Versiune instead. Pozitie as
        ' primary key means each position appears once.
        sql = "   CREATE TABLE SalvareAutomataBazaDate" & Chr(13) & Chr(10) _
            & "   (" & Chr(13) & Chr(10) _
            & "         Pozitie BIGINT" & Chr(13) & Chr(10) _
            & "       , TipPornire BIGINT" & Chr(13) & Chr(10) _
            & "       , DataPornirePrima DATETIME" & Chr(13) & Chr(10) _
            & "       , DataPornireUltima DATETIME" & Chr(13) & Chr(10) _
            & "       , DataUltimeiExecutiiEfectuate DATETIME" & Chr(13) & Chr(10) _
            & "       , DataUrmatoareiExecutiiDeEfectuat DATETIME" & Chr(13) & Chr(10) _
            & "       , IntervalSalvare BIGINT" & Chr(13) & Chr(10) _
            & "       , ZileSelectateSalvare VARCHAR(255)" & Chr(13) & Chr(10) _
            & "       PRIMARY KEY " & Chr(13) & Chr(10) _
            & "       (" & Chr(13) & Chr(10) _
            & "           Pozitie ASC" & Chr(13) & Chr(10) _
            & "       )" & Chr(13) & Chr(10) _
            & "   )"
        executeNonQuery(sql)

        ' These retention and path settings now live as columns of the Versiune table. Its
        ' existing rows get NULL for them until something writes values.
        sql = "   ALTER TABLE Versiune" & Chr(13) & Chr(10) _
            & "   ADD " & Chr(13) & Chr(10) _
            & "         NumarReincercari BIGINT" & Chr(13) & Chr(10) _
            & "       , TipPastrareSalvari BIGINT" & Chr(13) & Chr(10) _
            & "       , ValoarePastrareSalvari BIGINT" & Chr(13) & Chr(10) _
            & "       , CaleSalvare VARCHAR(MAX)"
        executeNonQuery(sql)

    End Sub

    ''' <summary>
    ''' Adds a nullable DataMax column, so existing PretUtilajOferta rows are unaffected apart from
    ''' holding NULL.
    ''' </summary>
    Private Sub sesiunea_344_0001____344_0002_Melrerix_AdaugareDataMaxPretUtilajOferta()
        Dim sql As String = "ALTER TABLE PretUtilajOferta ADD DataMax DATETIME NULL"
        executeNonQuery(sql)
    End Sub

    ''' <summary>
    ''' A single step at "345", then "345.0001" leads to "346", which is returned. Input outside
    ''' 345, 345.0001 and 346 throws.
    ''' </summary>
    Private Function sesiunea_345____346(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche

            Case "345"
                sesiunea_345_0000____345_0001_Dalrovio_AdaugSalvareAutomataDefault()
                versiuneNoua = "345.0001"

            Case "345.0001"
                versiuneNoua = "346"

            Case "346"
                Return versiuneVeche
            Case Else
                Throw New System.Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
        Return sesiunea_345____346(versiuneNoua)
    End Function

End Class
