' Loads a fixed-width estimate report into one dsImportDocLib per estimate and checks each content
' row before import. citesteFisierOferte and citesteFisierSituatiiPlata read and split the file,
' then run header processing, a row-length check and verificaDevize. The offer path detects the
' file type first, because the resource checks skip price fields when the file has no prices.
' verificaDevize sends each direct-resource row to verificaArticol, verificaResursaDirecta or
' verificaNormaCompusa. These share one randuriVerificate list of codLinie values, so rows
' consumed by one check are skipped by the others, and problems are flagged on rows through
' seteazaEroare while checking goes on. Option Compare Text makes string = and <> comparisons
' case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports System.IO

Partial Public Class frmImportDocLib
    Inherits System.Windows.Forms.Form

#Region "Coloane Fixe"
#End Region
#Region "Setari coloane randul resursa din reteta"
#End Region

    ''' <summary>
    ''' Validates a direct resource written as a four-row block: the given row and the three rows
    ''' after it. Each price field is read from a fixed row of the block: unit and material prices
    ''' from the first row, labour from the second, equipment from the third, and transport and
    ''' total from the fourth. The first failed check flags a row and returns, so a block gets at
    ''' most one error and none of its rows enter randuriVerificate. The row must have at least
    ''' three rows after it in the table.
    ''' </summary>
    Private Sub verificaResursaDirecta(ByVal row As dsImportDocLib.FisierRow, _
                    ByRef randuriVerificate As ArrayList)
        Dim ds As dsImportDocLib = row.Table.DataSet
        Dim indexRandPrincipal As Integer = ds.Fisier.Rows.IndexOf(row)
        'verificam doar pentru randurile: principal, material, manopera, utilaj.
        Dim randPozVerifRD As dsImportDocLib.FisierRow
        Dim randPrincipal As dsImportDocLib.FisierRow = ds.Fisier.Rows(indexRandPrincipal)
        Dim randMaterial As dsImportDocLib.FisierRow = ds.Fisier.Rows(indexRandPrincipal + 1)
        Dim randManopera As dsImportDocLib.FisierRow = ds.Fisier.Rows(indexRandPrincipal + 2)
        Dim randUtilaj As dsImportDocLib.FisierRow = ds.Fisier.Rows(indexRandPrincipal + 3)

        'verificari resursa principala
        If randPrincipal.Linie.Substring(_um.IndexInceput, _um.Lungime).Trim = "" Then
            seteazaEroare(row, "Eroare nu exista UM!")
            Exit Sub
        End If
        ' Quantity is checked for every file type; only the price fields depend on _tipFisierO60.
        If Not IsNumeric(Optim.FormatareNumar(randPrincipal.Linie.Substring(_cantitate.IndexInceput, _cantitate.Lungime))) Then
            seteazaEroare(row, "Eroare : cantitatea nu este un numar valid!")
            Exit Sub
        End If
        ' When the file has neither recipes nor prices, every price and total field is left
        ' unchecked, leaving only UM, quantity and the unknown-norm marker.
        If _tipFisierO60 <> tipFisierO60.faraRetetaFaraPreturi Then
            If Not IsNumeric(Optim.FormatareNumar(randPrincipal.Linie.Substring(_pu.IndexInceput, _pu.Lungime))) Then
                seteazaEroare(row, "Eroare : pretul unitar nu este un numar valid!")
                Exit Sub
            End If
        End If

        'verificari resursa material
        If _tipFisierO60 <> tipFisierO60.faraRetetaFaraPreturi Then
            If Not IsNumeric(Optim.FormatareNumar(randPrincipal.Linie.Substring(_material.IndexInceput, _material.Lungime))) Then
                seteazaEroare(row, "Eroare : pretul unitar pentru material nu este un numar valid!")
                Exit Sub
            End If
        End If
        ' The unknown-norm marker flags the row that carries it rather than the principal row, so
        ' the error lands on the exact line of the block.
        If randPrincipal.Linie.IndexOf("Norma negasita in NOR.DAT!") > -1 Then
            seteazaEroare(randPrincipal, "Eroare : Resursa necunoscuta!")
            Exit Sub
        End If

        'verificari resursa manopera
        If _tipFisierO60 <> tipFisierO60.faraRetetaFaraPreturi Then
            If Not IsNumeric(Optim.FormatareNumar(randMaterial.Linie.Substring(_manopera.IndexInceput, _manopera.Lungime))) Then
                seteazaEroare(row, "Eroare : pretul unitar pentru manopera nu este un numar valid!")
                Exit Sub
            End If
        End If
        If randMaterial.Linie.IndexOf("Norma negasita in NOR.DAT!") > -1 Then
            seteazaEroare(randMaterial, "Eroare : Resursa necunoscuta!")
            Exit Sub
        End If

        'verificri resursa utilaj
        If _tipFisierO60 <> tipFisierO60.faraRetetaFaraPreturi Then
            If Not IsNumeric(Optim.FormatareNumar(randManopera.Linie.Substring(_utilaj.IndexInceput, _utilaj.Lungime))) Then
                seteazaEroare(row, "Eroare : pretul unitar pentru utilaj nu este un numar valid!")
                Exit Sub
            End If
        End If
        If randManopera.Linie.IndexOf("Norma negasita in NOR.DAT!") > -1 Then
            seteazaEroare(randManopera, "Eroare : Resursa necunoscuta!")
            Exit Sub
        End If

        'verificari resursa transport
        If _tipFisierO60 <> tipFisierO60.faraRetetaFaraPreturi Then
            If Not IsNumeric(Optim.FormatareNumar(randUtilaj.Linie.Substring(_transport.IndexInceput, _transport.Lungime))) Then
                seteazaEroare(row, "Eroare : pretul unitar pentru transport nu este un numar valid!")
                Exit Sub
            End If
        End If
        If _tipFisierO60 <> tipFisierO60.faraRetetaFaraPreturi Then
            If Not IsNumeric(Optim.FormatareNumar(randUtilaj.Linie.Substring(_total.IndexInceput, _total.Lungime))) Then
                seteazaEroare(row, "Eroare : totalul nu este un numar valid!")
                Exit Sub
            End If
        End If
        If randUtilaj.Linie.IndexOf("Norma negasita in NOR.DAT!") > -1 Then
            seteazaEroare(randUtilaj, "Eroare : Resursa necunoscuta!")
            Exit Sub
        End If

        ' Only a block that passed every check is marked. Duplicates are avoided because
        ' verificaArticol and verificaNormaCompusa add the principal row before calling this.
        If randuriVerificate.IndexOf(randPrincipal.codLinie) = -1 Then
            randuriVerificate.Add(randPrincipal.codLinie)
        End If
        If randuriVerificate.IndexOf(randMaterial.codLinie) = -1 Then
            randuriVerificate.Add(randMaterial.codLinie)
        End If
        If randuriVerificate.IndexOf(randManopera.codLinie) = -1 Then
            randuriVerificate.Add(randManopera.codLinie)
        End If
        If randuriVerificate.IndexOf(randUtilaj.codLinie) = -1 Then
            randuriVerificate.Add(randUtilaj.codLinie)
        End If

        ' Trailing rows after the block belong to this resource and are marked too, up to the next
        ' direct resource, a dashed separator, a description header or a component marker. The
        ' dash run here is shorter than the one verificaArticol looks for, so a recipe's dashed
        ' line also stops this walk and is left for verificaArticol.
        randPozVerifRD = ds.Fisier.Rows(ds.Fisier.Rows.IndexOf(randUtilaj) + 1)
        While Not eResursaDirecta(randPozVerifRD) AndAlso randPozVerifRD.Linie.IndexOf("----------------------------------------------------") = -1 AndAlso _
        randPozVerifRD.Linie.IndexOf("- D E S C R I E R E:") = -1 AndAlso _
        randPozVerifRD.Linie.IndexOf(">>> componenta") = -1

            If randuriVerificate.IndexOf(randPozVerifRD.codLinie) = -1 Then
                randuriVerificate.Add(randPozVerifRD.codLinie)
            End If
            ' Stops at the last table row instead of indexing past it.
            If ds.Fisier.Rows.IndexOf(randPozVerifRD) + 1 >= ds.Fisier.Rows.Count Then
                Exit While
            End If
            randPozVerifRD = ds.Fisier.Rows(ds.Fisier.Rows.IndexOf(randPozVerifRD) + 1)
        End While
    End Sub
    ''' <summary>
    ''' Validates one row inside a recipe. A symbol starting with "00" is exempt from the unit-price
    ''' and UM checks but still needs a numeric consumption: "0015" only has its consumption
    ''' checked, while "1203" must also have a numeric price and a UM. The trimmed symbol is assumed
    ''' to have at least two characters for Substring(0, 2).
    ''' </summary>
    Private Sub verificaResursaReteta(ByRef row As dsImportDocLib.FisierRow)
        If row.Linie.IndexOf("Norma negasita in NOR.DAT!") > -1 Then
            seteazaEroare(row, "Eroare : Resursa necunoscuta!")
            Exit Sub
        End If
        Dim simbol As String = row.Linie.Substring(_simbolResReteta.IndexInceput, _simbolResReteta.Lungime).Trim
        If simbol = "" Then
            seteazaEroare(row, "Eroare : Resursa din reteta trebuie sa aiba un simbol!")
            Exit Sub
        End If
        If simbol.Substring(0, 2) <> "00" Then
            If Not IsNumeric(Optim.FormatareNumar(row.Linie.Substring(_puResReteta.IndexInceput, _puResReteta.Lungime))) Then
                seteazaEroare(row, "Eroare : Pret unitar invalid, trebuie sa fie un numar!")
                Exit Sub
            End If
        End If
        If Not IsNumeric(Optim.FormatareNumar(row.Linie.Substring(_consumResReteta.IndexInceput, _consumResReteta.Lungime))) Then
            seteazaEroare(row, "Eroare : Consum invalid, trebuie sa fie un numar!")
            Exit Sub
        End If
        If row.Linie.Substring(_umResReteta.IndexInceput, _umResReteta.Lungime).Trim = "" AndAlso simbol.IndexOf("00") <> 0 Then
            seteazaEroare(row, "Eroare : UM trebuie sapecificata!")
            Exit Sub
        End If


    End Sub
    ''' <summary>
    ''' Checks an article: its own four-row block, then the recipe after it. The recipe is expected
    ''' as a dashed line, a "Reteta normei:" line naming the article symbol, the resource rows and a
    ''' closing dashed line. An article with no recipe ends at the next "&gt;&gt;&gt; componenta"
    ''' row, the next direct resource or the footer. When a closing row is found, every row from the
    ''' article up to it is marked verified.
    ''' </summary>
    Private Sub verificaArticol(ByVal row As dsImportDocLib.FisierRow, ByRef randuriVerificate As ArrayList)
        randuriVerificate.Add(row.codLinie)
        'trebuie sa valideze linia si reteta acesteia
        'verifica linia resursa directa si ii adauga liniile in lista.
        verificaResursaDirecta(row, randuriVerificate)
        ' Only the article row's own Eroare flag is tested here, not that of the three rows below
        ' it.
        If row.Eroare Then
            Exit Sub
        End If
        Dim ds As dsImportDocLib = row.Table.DataSet
        Dim index As Integer = row.Linie.Substring(_index.IndexInceput, _index.Lungime)
        Dim simbol As String = row.Linie.Substring(_simbol.IndexInceput, _simbol.Lungime).Trim
        'determinam primul rand din reteta, adica randul urmator dupa randul de articol
        Dim randReteta As dsImportDocLib.FisierRow = ds.Fisier.Rows(ds.Fisier.Rows.IndexOf(row) + 1)
        Dim areReteta As Boolean = False
        Dim inceputRetetaRowFound As dsImportDocLib.FisierRow = Nothing
        Dim sfarsitRetetaRowFound As dsImportDocLib.FisierRow = Nothing
        'determinam codLinieIncepFooter
        Dim codLinieIncepFooter As Integer = DsStructImport.Devize.Select("coddeviz=" & randReteta.codDeviz)(0)("codLinieIncepfooter").ToString
        While Not eResursaDirecta(randReteta) AndAlso _
        randReteta.codLinie <= codLinieIncepFooter
            If randuriVerificate.IndexOf(randReteta.codLinie) > -1 Then
                'am mai verificat odata randul resp.
                randReteta = ds.Fisier.Rows(ds.Fisier.Rows.IndexOf(randReteta) + 1)
                Continue While
            End If
            'mai intai verificam sa nu fie un rand fals.
            If randReteta.Linie.IndexOf("Norma negasita in NOR.DAT!") > -1 Then
                seteazaEroare(randReteta, "Eroare : Resursa necunoscuta!")
                Exit While
            End If
            'apoi ne asiguram ca reteta nu are linie simpla, adica sa nu aiba o singura linie reteta
            If randReteta.Linie.IndexOf("--------------------------------------------------------") > -1 AndAlso Not areReteta Then
                'verificam sa nu fie retetele formata doar din 2 linii, adica begin rand sfarsit
                Dim randCurent As dsImportDocLib.FisierRow = ds.Fisier.Rows(ds.Fisier.Rows.IndexOf(randReteta) + 1)
                If randCurent.Linie.IndexOf("Norma negasita in NOR.DAT!") > -1 Then
                    seteazaEroare(randReteta, "Eroare : Resursa necunoscuta!")
                    Exit While
                End If

                If randCurent.Linie.IndexOf("Reteta normei:") = -1 OrElse randCurent.Linie.IndexOf(simbol) = -1 Then
                    seteazaEroare(row, "Eroare : Reteta invalida. Lipseste inceputul!")
                    Exit While
                End If
                ' From here the next row, the "Reteta normei:" line, falls into the branch that
                ' skips it. Comparing areReteta with Nothing there amounts to testing that it is
                ' True.
                areReteta = True
                inceputRetetaRowFound = randReteta
                randReteta = ds.Fisier.Rows(ds.Fisier.Rows.IndexOf(randReteta) + 1)
            ElseIf randReteta.Linie.IndexOf("Reteta normei:") > -1 AndAlso _
            randReteta.Linie.IndexOf(simbol) > -1 AndAlso areReteta <> Nothing Then
                'ignoram linia
                randReteta = ds.Fisier.Rows(ds.Fisier.Rows.IndexOf(randReteta) + 1)
            ElseIf areReteta AndAlso randReteta.codLinie > inceputRetetaRowFound.codLinie AndAlso _
                            randReteta.Linie.IndexOf("--------------------------------------------------------") > -1 Then
                'am ajuns la sfarsitul retetei
                sfarsitRetetaRowFound = randReteta
                Exit While
            ElseIf areReteta = False AndAlso randReteta.Linie.IndexOf(">>> componenta") > -1 Then
                ' Without a recipe, a component marker ends the article, and the row before the
                ' marker is taken as its last row.
                sfarsitRetetaRowFound = ds.Fisier.Rows(ds.Fisier.Rows.IndexOf(randReteta) - 1)
                Exit While
            Else
                ' Recipe rows are validated here but are marked verified only in the final Select,
                ' which runs only when a closing row was found.
                verificaResursaReteta(randReteta)
                randReteta = ds.Fisier.Rows(ds.Fisier.Rows.IndexOf(randReteta) + 1)
            End If
        End While
        'marcam randurile
        If sfarsitRetetaRowFound Is Nothing Then
            ' Leaving the loop without a closing row is an error only once a recipe start was
            ' seen. An article without a recipe leaves its remaining rows unmarked, and
            ' verificaDevize visits them again.
            If areReteta Then
                seteazaEroare(row, "Eroare : Reteta invalida. Lipseste sfarsitul!")
                Exit Sub
            End If
            'inseamna ca avem o singura linie reteta
        Else
            ' For an article at codLinie 100 whose closing dashed row is 110, rows 101 to 110 are
            ' marked, covering the block, the recipe header and each resource row. The filter
            ' compares codLinie, so it relies on codLinie rising with row order.
            For Each randTemp As dsImportDocLib.FisierRow In ds.Fisier.Select("codLinie>" & row.codLinie & " AND codLinie<= " & sfarsitRetetaRowFound.codLinie)
                randReteta = randTemp
                If randuriVerificate.IndexOf(randReteta.codLinie) = -1 Then
                    randuriVerificate.Add(randReteta.codLinie)
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Checks a compound norm: its own four-row block, then a description header, then each
    ''' "&gt;&gt;&gt; componenta" row followed by a component. The first unverified row after the
    ''' block must be the description header, or the norm is flagged. After it, each component
    ''' marker sends the next row to the matching check, and the first unverified row that is not a
    ''' marker ends the scan.
    ''' </summary>
    Private Sub verificaNormaCompusa(ByRef row As dsImportDocLib.FisierRow, ByRef randuriVerificate As ArrayList)
        Dim ds As dsImportDocLib = row.Table.DataSet
        If randuriVerificate.IndexOf(row.codLinie) = -1 Then
            randuriVerificate.Add(row.codLinie)
        End If
        'verificari resursa principala
        verificaResursaDirecta(row, randuriVerificate)
        Dim randPrimDescriere As dsImportDocLib.FisierRow = row
        Dim gasitElement As Boolean = False
        While True
            Try
                randPrimDescriere = ds.Fisier.Rows(ds.Fisier.Rows.IndexOf(randPrimDescriere) + 1)
            Catch ex As Exception
                ' The end of the table is recognised by the exception type or its message text.
                If TypeOf ex Is IndexOutOfRangeException OrElse ex.Message.StartsWith("There is no row at position") Then
                    Exit While
                End If
            End Try
            'daca randul a fost deja verificat continua procesarea
            If randuriVerificate.IndexOf(randPrimDescriere.codLinie) > -1 Then
                ' Rows marked by nested checks, such as a component's block and recipe, are passed
                ' over here.
                Continue While
            End If
            If Not gasitElement AndAlso randPrimDescriere.Linie.IndexOf("- D E S C R I E R E:") > -1 Then
                gasitElement = True
                If randuriVerificate.IndexOf(randPrimDescriere.codLinie) = -1 Then
                    randuriVerificate.Add(randPrimDescriere.codLinie)
                End If
            ElseIf Not gasitElement Then
                seteazaEroare(row, "Eroare : Norma compusa nu are descriere!")
                Exit While
            ElseIf randPrimDescriere.Linie.IndexOf(">>> componenta") > -1 Then
                'ne asiguram ca primul rand de componenta este resursa directa
                If randuriVerificate.IndexOf(randPrimDescriere.codLinie) = -1 Then
                    randuriVerificate.Add(randPrimDescriere.codLinie)
                End If
                randPrimDescriere = ds.Fisier.Rows(ds.Fisier.Rows.IndexOf(randPrimDescriere) + 1)
                ' The component row is routed by its symbol. A fully numeric symbol such as
                ' "4512", or one starting with "TRA" in any case such as "tra03", is a plain
                ' direct resource; anything else is checked as an article with its recipe. A row
                ' that is not a direct resource gets no check, and the next pass moves past it.
                If eResursaDirecta(randPrimDescriere) Then
                    Dim simbol As String = randPrimDescriere.Linie.Substring(_simbol.IndexInceput, _simbol.Lungime).Trim
                    If IsNumeric(simbol) Then
                        verificaResursaDirecta(randPrimDescriere, randuriVerificate)
                    ElseIf simbol.Trim.StartsWith("TRA", StringComparison.CurrentCultureIgnoreCase) Then
                        verificaResursaDirecta(randPrimDescriere, randuriVerificate)
                    Else
                        verificaArticol(randPrimDescriere, randuriVerificate)
                    End If
                End If
            Else
                ' Any other unverified row after the description ends the compound norm.
                Exit While
            End If
        End While
    End Sub
    ''' <summary>
    ''' Runs the structural checks for each estimate, each with a fresh randuriVerificate list. Only
    ''' rows from the content start up to, but not including, the footer start are scanned. The list
    ''' grows while the loop runs, so a row already consumed by an earlier article, resource or
    ''' compound norm check is skipped when its turn comes.
    ''' </summary>
    Private Sub verificaDevize()
        Dim randuriVerificate As System.Collections.ArrayList

        For Each ds As dsImportDocLib In arrDevize
            'sub verificare un deviz
            randuriVerificate = New ArrayList
            'citim
            'prima oara obtinem codLinieIncepcontinut si codLinieIncepFooter
            Dim codDeviz As Integer = arrDevize.IndexOf(ds) + 1
            Dim devizObiectRow As dsStructuraImportDocLib.DevizeRow = DsStructImport.Devize.Select("codDeviz=" & codDeviz)(0)
            Dim rand As dsImportDocLib.FisierRow
            For Each rand In ds.Fisier.Select("codLinie>=" & devizObiectRow.codLinieIncepContinut & " AND codLinie<" & devizObiectRow.codLinieIncepFooter)
                If randuriVerificate.IndexOf(rand.codLinie) > -1 Then
                    Continue For
                End If
                If eResursaDirecta(rand) Then
                    'care tip sa fie
                    Dim simbol As String = rand.Linie.Substring(_simbol.IndexInceput, _simbol.Lungime).Trim
                    Dim indexRandCurent As Integer = ds.Fisier.Rows.IndexOf(rand)
                    Dim randPrimDescriere As String = ""
                    ' The row four places down is the one right after the four-row block, where
                    ' verificaNormaCompusa expects a compound norm's description. An empty string
                    ' is passed to tipResursa when the table ends first.
                    If ds.Fisier.Rows.Count > indexRandCurent + 4 Then
                        randPrimDescriere = CType(ds.Fisier.Rows(indexRandCurent + 4), dsImportDocLib.FisierRow).Linie
                    End If
                    Dim tipResursa As String = Me.tipResursa(simbol, randPrimDescriere)
                    If tipResursa = _tipArticol Then
                        verificaArticol(rand, randuriVerificate)
                    ElseIf tipResursa = _tipMaterial OrElse tipResursa = _tipManopera OrElse _
                    tipResursa = _tipUtilaj OrElse tipResursa = _tipTransport OrElse _
                    tipResursa = _tipLista Then
                        verificaResursaDirecta(rand, randuriVerificate)
                    ElseIf tipResursa = _tipNormaCompusa Then
                        verificaNormaCompusa(rand, randuriVerificate)
                    ElseIf randuriVerificate.IndexOf(rand.codLinie) = -1 Then
                        randuriVerificate.Add(rand.codLinie)
                    End If
                ElseIf rand.Linie.IndexOf("Norma negasita in NOR.DAT!") > -1 Then
                    seteazaEroare(rand, "Eroare : Resursa necunoscuta!")
                    ' Checking goes on with the remaining rows and later estimates.
                    Continue For
                End If
            Next
        Next
        Me.dgvDocLib.Refresh()
    End Sub
    ''' <summary>
    ''' Flags each row of dsImportDL.Fisier whose Lungime is not one of the four accepted values.
    ''' The rows stay in place and the caller goes on with the import.
    ''' </summary>
    Private Function verificaLungimi() As Boolean
        For Each row As DataRow In dsImportDL.Fisier.Select("Lungime <> 1 AND Lungime <> 108 AND Lungime <> 73 AND Lungime <> 126")
            seteazaEroare(row, "Eroare lungime rand")
        Next
        Me.dgvDocLib.Refresh()
    End Function
    ''' <summary>
    ''' Derives the file type across all estimates. A "Reteta normei:" line in any estimate makes it
    ''' cuReteta. After that, any estimate whose first "TOTAL cu TVA" line holds nothing else once
    ''' that text is removed marks the file price-less. A recipe file then becomes
    ''' cuRetetaFaraPreturi and any other becomes faraRetetaFaraPreturi. For example, "TOTAL cu TVA"
    ''' alone leaves an empty string, while "TOTAL cu TVA   1.250,00" does not.
    ''' </summary>
    Private Function verificareTipFisierO60() As tipFisierO60
        Dim rez As tipFisierO60 = tipFisierO60.faraReteta
        For Each ds As dsImportDocLib In arrDevize
            If ds.Fisier.Select("Linie LIKE '%Reteta normei:%'").Length > 0 Then
                rez = tipFisierO60.cuReteta
            End If
        Next
        For Each ds As dsImportDocLib In arrDevize
            If ds.Fisier.Select("Linie LIKE '%TOTAL cu TVA%'").Length > 0 AndAlso _
            ds.Fisier.Select("Linie LIKE '%TOTAL cu TVA%'")(0)("Linie").ToString.ToLower.Replace("total cu tva", "").Trim = "" Then
                If rez = tipFisierO60.cuReteta OrElse rez = tipFisierO60.cuRetetaFaraPreturi Then
                    rez = tipFisierO60.cuRetetaFaraPreturi
                Else
                    rez = tipFisierO60.faraRetetaFaraPreturi
                End If
            End If
        Next
        Return rez
    End Function
    ''' <summary>
    ''' Reads an offer report and runs the import pipeline on it. Each "Formularul C5" or
    ''' "Formularul F3" line opens a new dataset in arrDevize, and every kept line after it goes
    ''' into that dataset's Fisier table. The first kept line must therefore be such a header, since
    ''' ds is Nothing until then.
    ''' </summary>
    Public Sub citesteFisierOferte(ByVal caleFisier As String)
        Dim sr As New StreamReader(caleFisier)
        Try
            Dim stringCitit As String = ""
            Dim ds As dsImportDocLib
            dsImportDL.Fisier.Clear()
            ds = Nothing
            arrDevize.Clear()
            Do
                stringCitit = sr.ReadLine

                ' Continue Do jumps to the Loop While test, so the Nothing read at end of file
                ' ends the loop instead of being stored.
                If stringCitit Is Nothing OrElse stringCitit.Trim = "" OrElse stringCitit.IndexOf("===========================================") > -1 OrElse _
                stringCitit.IndexOf(vbFormFeed) > -1 OrElse stringCitit.IndexOf("Total manopera la UM") > -1 Then
                    Continue Do
                End If
                ' A line longer than 105 characters whose first 105 are blank has text only in its
                ' tail and is dropped.
                If stringCitit.Length > 105 AndAlso stringCitit.Substring(0, 105).Trim = "" Then
                    Continue Do
                End If
                If stringCitit.IndexOf("Formularul C5") > -1 OrElse stringCitit.IndexOf("Formularul F3") > -1 Then
                    ds = New dsImportDocLib
                    arrDevize.Add(ds)
                End If
                ds.Fisier.AddFisierRow(0, stringCitit, False, 0, 0, 0, 0, _
                                                "", "", -1, "", -1, -1, "", _
                                                  0, 0, 0, 0, 0, _
                                                  0, 0, 0, 0, _
                                                    0, 0, "", "", "", 0, -1, 0, 0, 0, 0, "")
            Loop While Not stringCitit Is Nothing
        Finally
            ' The reader is closed even when a read or a row insert throws.
            sr.Close()
        End Try
        proceseazaHeader(arrDevize)
        proceseazaHeaderReteta(arrDevize)
        proceseazaDevizeOfertare()
        verificaLungimi()
        ' The file type must be known before verificaDevize, because verificaResursaDirecta skips
        ' every price check for faraRetetaFaraPreturi.
        _tipFisierO60 = verificareTipFisierO60()
        verificaDevize()
        ' Only a file with both recipes and prices shows the options dialog. Cancelling sets
        ' _importAnulat; otherwise the four radio choices are copied into the import settings.
        If _tipFisierO60 = tipFisierO60.cuReteta Then
            Dim frmOptiuniImportDevizeDoclib As New frmOptiuniImportDevizeDoclib
            frmOptiuniImportDevizeDoclib.ShowDialog()
            If frmOptiuniImportDevizeDoclib.DialogResult = Windows.Forms.DialogResult.Cancel Then
                _importAnulat = True
            Else
                _matDinLista_confISDP = frmOptiuniImportDevizeDoclib.rbtMatDinLista.Checked
                _aplicaMatMarunt_confISDP = frmOptiuniImportDevizeDoclib.rbtMatMaruntAplicat.Checked
                _preluareDenumire_C6 = frmOptiuniImportDevizeDoclib.rbtPreluareDenumireC6.Checked
                _preluarePU_C6 = frmOptiuniImportDevizeDoclib.rbtPreluarePU_C6.Checked
            End If
        End If

        ' Files without recipes, priced or not, ask for a pricing variant instead.
        ' cuRetetaFaraPreturi shows neither dialog and keeps the earlier settings.
        If _tipFisierO60 = tipFisierO60.faraReteta OrElse _tipFisierO60 = tipFisierO60.faraRetetaFaraPreturi Then
            Dim frmSetarePretDevizeDoclib As New frmSetarePretDevizeDoclib(_tipFisierO60)
            frmSetarePretDevizeDoclib.ShowDialog()
            If frmSetarePretDevizeDoclib.DialogResult = Windows.Forms.DialogResult.Cancel Then
                _importAnulat = True
            Else
                _matDinLista_confISDP = False
                _tipSetarePret = frmSetarePretDevizeDoclib.variantaSelectata
                _tipValResDinLista = frmSetarePretDevizeDoclib.getTipValoareProcurare
            End If
        End If
        ' The estimate tree is loaded even when a dialog was cancelled.
        incarcaTreeDevize()
    End Sub
    ''' <summary>
    ''' Builds a three-level tree of investments, their objects and the estimates under each object,
    ''' and tags each estimate node with its codDeviz. Estimates are filtered by both codInvestitie
    ''' and codObiect, so an object code used under two investments keeps their estimates apart.
    ''' </summary>
    Private Sub incarcaTreeDevize()
        For Each investRow As dsStructuraImportDocLib.InvestitiiRow In Me.DsStructImport.Investitii
            Dim treeNodeInvest As New TreeNode(investRow.Denumire)
            For Each objectRow As dsStructuraImportDocLib.ObiecteRow In Me.DsStructImport.Obiecte.Select("codInvestitie=" & investRow.codInvestitie)
                Dim treeNodeObiect As New TreeNode(objectRow.Denumire)
                For Each devizRow As dsStructuraImportDocLib.DevizeRow In Me.DsStructImport.Devize.Select("codInvestitie=" & investRow.codInvestitie & " AND codObiect=" & objectRow.codObiect)
                    Dim treeNodeDeviz As New TreeNode(devizRow.Denumire)
                    treeNodeDeviz.Tag = devizRow.codDeviz
                    treeNodeObiect.Nodes.Add(treeNodeDeviz)
                Next
                treeNodeInvest.Nodes.Add(treeNodeObiect)
            Next
            Me.trvDevize.Nodes.Add(treeNodeInvest)
        Next

    End Sub
    ''' <summary>
    ''' Reads a payment-statement report with the same steps as citesteFisierOferte, but a new
    ''' estimate starts at each "Obiectivul:" line and fewer kinds of line are dropped. The file
    ''' type is not detected here, so verificaDevize uses whatever _tipFisierO60 already holds.
    ''' </summary>
    Public Sub citesteFisierSituatiiPlata(ByVal caleFisier As String)
        Dim sr As New StreamReader(caleFisier)
        Try
            Dim stringCitit As String = ""
            Dim ds As dsImportDocLib
            dsImportDL.Fisier.Clear()
            ds = Nothing
            arrDevize.Clear()
            Do
                stringCitit = sr.ReadLine

                If stringCitit Is Nothing OrElse stringCitit.Trim = "" OrElse stringCitit.IndexOf("===========================================") > -1 OrElse _
                stringCitit.IndexOf(vbFormFeed) > -1 Then
                    Continue Do
                End If

                If stringCitit.IndexOf("Obiectivul:") > -1 Then
                    ds = New dsImportDocLib
                    arrDevize.Add(ds)
                End If
                ds.Fisier.AddFisierRow(0, stringCitit, False, 0, 0, 0, 0, _
                                                "", "", -1, "", -1, -1, "", _
                                                  0, 0, 0, 0, 0, _
                                                  0, 0, 0, 0, _
                                                    0, 0, "", "", "", 0, -1, 0, 0, 0, 0, "")
            Loop While Not stringCitit Is Nothing
        Finally
            sr.Close()
        End Try
        proceseazaHeader(arrDevize)
        proceseazaHeaderReteta(arrDevize)
        proceseazaDevizeSituatiiPlata()
        verificaLungimi()
        verificaDevize()
        incarcaGridInvestitieContractata_SitPlataDoclib()
    End Sub
End Class
