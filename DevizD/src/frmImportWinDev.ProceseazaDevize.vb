' Turns fixed-width estimate text files into the DsStructImport tables and checks their lines;
' each file is one dsImportWinDev held in arrDevize, whose Fisier table stores one Linie per text
' line. proceseazaDevizeOfertare uses getInvestitiiObiecte to build the Investitii and Obiecte
' rows and their 1-based codes, then adds one Devize row per file and stamps every Fisier row with
' its codes. proceseazaHeader and proceseazaHeaderReteta read header lines to set the shared
' column positions. eResursaDirecta, verificaResursaDirecta and verificaResursaReteta slice lines
' by those positions, so both header routines must run before them. Problems are attached to the
' offending row through seteazaEroare. Option Compare Text makes the = and <> string comparisons
' here case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare

Partial Public Class frmImportWinDev
    Inherits System.Windows.Forms.Form

#Region "variabile"

    ''' <summary>
    ''' Header words searched by proceseazaHeader to find where the labour, equipment and transport
    ''' value columns start.
    ''' </summary>
    Private Const _tipManopera As String = "Manopera"
    Private Const _tipUtilaj As String = "Utilaj"
    Private Const _tipTransport As String = "Transport"
#End Region

#Region "functii proprietati"
    ''' <summary>
    ''' Collects distinct investment and object names across all files, in order of first
    ''' appearance. A name's code is its position in the list plus one, so proceseazaDevizeOfertare
    ''' can turn a name back into its code with IndexOf + 1.
    ''' </summary>
    Private Sub getInvestitiiObiecte(ByRef arrInv As ArrayList, ByRef arrOb As ArrayList)
        Dim numeInvObi As String
        Dim rowFisier As dsImportWinDev.FisierRow
        For Each dsWD As dsImportWinDev In arrDevize
            ' The name is everything after column 15, trimmed; the same cut is used in
            ' proceseazaDevizeOfertare, so both sides produce identical strings for the lookup.
            For Each rowFisier In dsWD.Fisier.Select("Linie LIKE '%OBIECTIV:%'")
                numeInvObi = rowFisier.Linie.Substring(15).Trim
                If arrInv.IndexOf(numeInvObi) = -1 Then
                    arrInv.Add(numeInvObi)
                    ' arrInv.Count right after Add is the new item's 1-based position, e.g. the
                    ' third distinct name gets code 3.
                    DsStructImport.Investitii.AddInvestitiiRow(arrInv.Count, numeInvObi, False)
                End If
            Next
            For Each rowFisier In dsWD.Fisier.Select("Linie LIKE '%Obiectul:%'")
                numeInvObi = rowFisier.Linie.Substring(15).Trim
                If arrOb.IndexOf(numeInvObi) = -1 Then
                    arrOb.Add(numeInvObi)
                    ' Objects are added without an investment here; proceseazaDevizeOfertare fills
                    ' codInvestitie from the first estimate that names the object.
                    DsStructImport.Obiecte.AddObiecteRow(arrOb.Count, numeInvObi, 0, False, False)
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the Investitii, Obiecte and Devize tables from scratch, one Devize row per file
    ''' with codDeviz 1, 2, 3… in arrDevize order. Each file's first Fisier row collects that file's
    ''' structural errors.
    ''' </summary>
    Private Sub proceseazaDevizeOfertare()
        Dim arrInvestitii As New ArrayList
        Dim arrObiecte As New ArrayList
        DsStructImport.Investitii.Rows.Clear()
        DsStructImport.Obiecte.Rows.Clear()
        DsStructImport.Devize.Rows.Clear()
        getInvestitiiObiecte(arrInvestitii, arrObiecte)
        Dim codDeviz As Integer = 0
        Dim codInvestitie As Integer
        Dim codObiect As Integer
        Dim numeDeviz As String
        Dim numeInvestitie As String
        Dim numeObiect As String
        Dim RowDeviz As dsImportWinDev.DevizeRow
        Dim rowFisier As dsImportWinDev.FisierRow
        Dim rowErr As dsImportWinDev.FisierRow
        Dim ExInv As Boolean
        Dim ExOb As Boolean
        Dim ExDev As Boolean
        Dim TotalA As Boolean
        Dim TVA As Boolean
        Dim Eroare As String
        Dim RowObiect As dsImportWinDev.ObiecteRow
        Dim CuContract As Boolean
        For Each dsWD As dsImportWinDev In arrDevize
            codInvestitie = 0
            codObiect = 0
            ' The first line is never a candidate for the title; scanning starts on the line after
            ' it.
            rowErr = dsWD.Fisier.Rows(0)
            numeInvestitie = ""
            numeObiect = ""
            codDeviz += 1
            rowFisier = dsWD.Fisier.Rows(dsWD.Fisier.Rows.IndexOf(rowErr) + 1)
            numeDeviz = ""

            ' Walks forward until the first line with "Categoria de lucrari:" at column 5, keeping
            ' the most recent investment and object names seen on the way. The loop stops only at
            ' that line.
            While (True)
                If rowFisier.Linie.IndexOf("OBIECTIV: ") > -1 Then
                    numeInvestitie = rowFisier.Linie.Substring(15).Trim
                End If
                If rowFisier.Linie.IndexOf("Obiectul:") > -1 Then
                    numeObiect = rowFisier.Linie.Substring(15).Trim
                End If
                If rowFisier.Linie.IndexOf("Categoria de lucrari:") = 5 Then
                    ' The title starts at column 27, and the currency tag is stripped in any of
                    ' its four forms. "[ ron ]" is removed before "[ ron" so that the longer form
                    ' does not leave a stray " ]". Example: "Terasamente [ lei ]" gives
                    ' "Terasamente".
                    numeDeviz = rowFisier.Linie.Substring(27).Replace("[ ron ]", "").Trim
                    numeDeviz = numeDeviz.Replace("[ ron", "").Trim
                    numeDeviz = numeDeviz.Replace("[ lei ]", "").Trim
                    numeDeviz = numeDeviz.Replace("[ lei", "").Trim
                    Exit While
                End If
                rowFisier = dsWD.Fisier.Rows(dsWD.Fisier.Rows.IndexOf(rowFisier) + 1)
            End While

            ' Turns names into the codes given by getInvestitiiObiecte; a name not in the list,
            ' including an empty one, gives 0.
            codInvestitie = arrInvestitii.IndexOf(numeInvestitie) + 1
            codObiect = arrObiecte.IndexOf(numeObiect) + 1
            RowObiect = DsStructImport.Obiecte.Select("codObiect=" & codObiect)(0)
            ' Only the first estimate that reaches an object links it to an investment; later
            ' estimates of the same object leave the link unchanged.
            If RowObiect.codInvestitie = 0 Then
                RowObiect.BeginEdit()
                RowObiect.codInvestitie = codInvestitie
                RowObiect.EndEdit()
            End If

            CuContract = False
            ' Every estimate row is created with the fixed VAT value 24.
            Dim TVADeviz As Decimal = 24
            ' The estimate is flagged as CuContract only when the file has both a chapter line
            ' (seven spaces before "Capitolul ") and a "Reteta normei" line.
            If dsWD.Fisier.Select("Linie LIKE '%       Capitolul %'").Length > 0 AndAlso dsWD.Fisier.Select("Linie LIKE '%Reteta normei%'").Length > 0 Then
                CuContract = True
            End If
            RowDeviz = DsStructImport.Devize.AddDevizeRow(codDeviz, numeDeviz, codObiect, codInvestitie, 0, 0, 0, _
                                                          0, False, False, False, False, TVADeviz, 0, 0, 0, 0, CuContract)

            TotalA = False
            TVA = False
            ExDev = False
            ExInv = False
            ExOb = False
            ExDev = False

            ' Stamps every line of the file with the estimate, investment and object codes, and
            ' records the content and footer boundaries. If a marker occurs more than once, the
            ' last occurrence wins.
            For Each rowFisier In dsWD.Fisier
                rowFisier.BeginEdit()
                rowFisier.codDeviz = codDeviz
                rowFisier.codInvestitie = codInvestitie
                rowFisier.codObiect = codObiect
                rowFisier.EndEdit()
                If rowFisier.Linie.IndexOf("SECTIUNE TEHNICA") > -1 Then
                    RowDeviz.BeginEdit()
                    ' Content starts on the line after "SECTIUNE TEHNICA"; the footer starts on
                    ' the line before "TOTAL A:".
                    RowDeviz.codLinieIncepContinut = rowFisier.codLinie + 1
                    RowDeviz.EndEdit()
                End If
                If rowFisier.Linie.IndexOf("TOTAL A:") > -1 Then
                    RowDeviz.BeginEdit()
                    RowDeviz.codLinieIncepFooter = rowFisier.codLinie - 1
                    RowDeviz.EndEdit()
                End If
                If rowFisier.Linie.IndexOf("OBIECTIV:") > -1 Then
                    ExInv = True
                End If
                If rowFisier.Linie.IndexOf("Obiectul:") > -1 Then
                    ExOb = True
                End If
                If rowFisier.Linie.IndexOf("Categoria de lucrari:") > -1 Then
                    ExDev = True
                End If
                TVA = True
            Next

            ' Only presence is checked: each flag turns true as soon as one line has its marker.
            ' All messages are joined, one per line, and stored once on the file's first row.
            Eroare = ""
            If ExInv = False Then
                Eroare &= "Obiectivul nu apare sau apare de mai multe ori." & vbNewLine
            End If
            If ExOb = False Then
                Eroare &= "Obiectul nu apare sau apare de mai multe ori." & vbNewLine
            End If
            If ExDev = False Then
                Eroare &= "Denumirea devizului nu apare sau apare de mai multe ori." & vbNewLine
            End If
            If TVA = False Then
                Eroare &= "TVA nu apare sau apare de mai multe ori." & vbNewLine
            End If

            If Eroare <> "" Then
                seteazaEroare(rowErr, Eroare)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets the main column positions for all files from the first file in the list that has a
    ''' currency line. The first " ron" line by codLinie is preferred over the first " lei" line,
    ''' and the line below it is read as the column header. The method returns after the first
    ''' match, so every file is read with that one layout.
    ''' </summary>
    Private Sub proceseazaHeader(ByVal arrDevize As ArrayList)
        Dim rowFisier As dsImportWinDev.FisierRow
        Dim rowHeader As DataRow
        Dim rowHeaderDdata As DataRow
        For Each dsWD As dsImportWinDev In arrDevize
            If dsWD.Fisier.Select("Linie LIKE '% ron%'").GetUpperBound(0) > -1 Then
                rowHeader = dsWD.Fisier.Select("Linie LIKE '% ron%'", "codLinie")(0)
                rowFisier = dsWD.Fisier.Rows(dsWD.Fisier.Rows.IndexOf(rowHeader) + 1)

                _index = New PozitieElement(rowFisier.Linie.IndexOf("Nr."), 4)

                _simbol = New PozitieElement(rowFisier.Linie.IndexOf("Capitolul"), 13)

                ' The fixed shifts and widths place each value column relative to its header word.
                ' For example, "Materiale" at column 60 gives a materials column that starts at 56
                ' and is 14 wide.
                _um = New PozitieElement(rowFisier.Linie.IndexOf("U. M.") - 3, 10)

                _cantitate = New PozitieElement(rowFisier.Linie.IndexOf("Cantitatea"), 12)

                _pu = New PozitieElement(rowFisier.Linie.IndexOf("Pretul unitar"), 14)

                'Denumirea
                _denumire = New PozitieElement(_index.IndexInceput, (_cantitate.IndexInceput + _cantitate.Lungime) - _index.IndexInceput)

                _material = New PozitieElement(rowFisier.Linie.IndexOf("Materiale") - 4, 14)

                _manopera = New PozitieElement(rowFisier.Linie.IndexOf(_tipManopera) - 4, 12)

                _utilaj = New PozitieElement(rowFisier.Linie.IndexOf(_tipUtilaj) - 4, 13)

                _transport = New PozitieElement(rowFisier.Linie.IndexOf(_tipTransport) - 4, 12)

                _total = New PozitieElement(rowFisier.Linie.IndexOf("TOTAL") - 8, 13)
                Return
            ElseIf dsWD.Fisier.Select("Linie LIKE '% lei%'").GetUpperBound(0) > -1 Then
                rowHeaderDdata = dsWD.Fisier.Select("Linie LIKE '% lei%'", "codLinie")(0)
                rowFisier = dsWD.Fisier.Rows(dsWD.Fisier.Rows.IndexOf(rowHeaderDdata) + 1)

                _index = New PozitieElement(rowFisier.Linie.IndexOf("Nr."), 4)

                _simbol = New PozitieElement(rowFisier.Linie.IndexOf("Capitolul"), 13)

                _um = New PozitieElement(rowFisier.Linie.IndexOf("U. M.") - 3, 10)

                _cantitate = New PozitieElement(rowFisier.Linie.IndexOf("Cantitatea"), 12)

                _pu = New PozitieElement(rowFisier.Linie.IndexOf("Pretul unitar"), 14)

                'Denumirea
                _denumire = New PozitieElement(_index.IndexInceput, (_cantitate.IndexInceput + _cantitate.Lungime) - _index.IndexInceput)

                _material = New PozitieElement(rowFisier.Linie.IndexOf("Materiale") - 4, 14)

                _manopera = New PozitieElement(rowFisier.Linie.IndexOf(_tipManopera) - 4, 12)

                _utilaj = New PozitieElement(rowFisier.Linie.IndexOf(_tipUtilaj) - 4, 13)

                _transport = New PozitieElement(rowFisier.Linie.IndexOf(_tipTransport) - 4, 12)

                _total = New PozitieElement(rowFisier.Linie.IndexOf("TOTAL") - 8, 13)
                Return
            End If
        Next
    End Sub


    ''' <summary>
    ''' Sets the recipe-resource column positions from the first extract header found, trying a
    ''' materials extract first, then labour, then equipment. A materials header counts only if it
    ''' begins at column 5. If no header is found, the previous positions stay.
    ''' </summary>
    Private Sub proceseazaHeaderReteta(ByVal arrDevize As ArrayList)

        For Each dsCurent As dsImportWinDev In arrDevize
            If dsCurent.Fisier.Select("Linie LIKE '%Extras MATERIALE%'").GetUpperBound(0) > -1 Then
                Dim rowHeader As dsImportWinDev.FisierRow = dsCurent.Fisier.Select("Linie LIKE '%Extras MATERIALE%'", "codLinie ASC")(0)
                If rowHeader.Linie.IndexOf("Extras MATERIALE") = 5 Then
                    ' With the header at column 5, the symbol occupies columns 5–11 and the name
                    ' starts at 13 with width 60. The unit column starts one character after the
                    ' consumption column ends.
                    _simbolResReteta = New PozitieElement(rowHeader.Linie.IndexOf("Extras MATERIALE"), 7)
                    _denumireResReteta = New PozitieElement(_simbolResReteta.IndexInceput + _simbolResReteta.Lungime + 1, 60)
                    _consumResReteta = New PozitieElement(rowHeader.Linie.IndexOf("Consum specific"), 15)
                    _puResReteta = New PozitieElement(rowHeader.Linie.IndexOf("Pret unitar"), 11)
                    _umResReteta = New PozitieElement(_consumResReteta.IndexInceput + _consumResReteta.Lungime + 1, 9)
                    _valoareResReteta = New PozitieElement(rowHeader.Linie.IndexOf("Valoare") - 8, 15)
                    Exit Sub
                End If
            End If
        Next

        For Each dsCurent As dsImportWinDev In arrDevize
            If dsCurent.Fisier.Select("Linie LIKE '%Extras  MANOPERA%'").GetUpperBound(0) > -1 Then
                ' Unlike the materials pass, this pass and the equipment pass take the first
                ' selected row without sorting by codLinie.
                Dim rowHeader As dsImportWinDev.FisierRow = dsCurent.Fisier.Select("Linie LIKE '%Extras  MANOPERA%'")(0)
                _simbolResReteta = New PozitieElement(rowHeader.Linie.IndexOf("Extras  MANOPERA"), 7)
                _denumireResReteta = New PozitieElement(_simbolResReteta.IndexInceput + _simbolResReteta.Lungime + 1, 60)
                _consumResReteta = New PozitieElement(rowHeader.Linie.IndexOf("Consum specific"), 15)
                _puResReteta = New PozitieElement(rowHeader.Linie.IndexOf("Pret unitar"), 11)
                _umResReteta = New PozitieElement(_consumResReteta.IndexInceput + _consumResReteta.Lungime + 1, 9)
                _valoareResReteta = New PozitieElement(rowHeader.Linie.IndexOf("Valoare") - 8, 15)
                Exit Sub
            End If
        Next

        For Each dsCurent As dsImportWinDev In arrDevize
            If dsCurent.Fisier.Select("Linie LIKE '%Extras   UTILAJE%'").GetUpperBound(0) > -1 Then
                Dim rowHeader As dsImportWinDev.FisierRow = dsCurent.Fisier.Select("Linie LIKE '%Extras   UTILAJE%'")(0)

                _simbolResReteta = New PozitieElement(rowHeader.Linie.IndexOf("Extras   UTILAJE"), 7)
                _denumireResReteta = New PozitieElement(_simbolResReteta.IndexInceput + _simbolResReteta.Lungime + 1, 60)
                _consumResReteta = New PozitieElement(rowHeader.Linie.IndexOf("Consum specific"), 15)
                _puResReteta = New PozitieElement(rowHeader.Linie.IndexOf("Pret unitar"), 11)
                _umResReteta = New PozitieElement(_consumResReteta.IndexInceput + _consumResReteta.Lungime + 1, 9)
                _valoareResReteta = New PozitieElement(rowHeader.Linie.IndexOf("Valoare") - 8, 15)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Decides whether a line starts a direct resource or a chapter in the estimate body; with
    ''' inRetetaNC it applies only the looser recipe test. It relies on the positions set by
    ''' proceseazaHeader.
    ''' </summary>
    Private Function eResursaDirecta(ByVal row As dsImportWinDev.FisierRow, Optional ByVal inRetetaNC As Boolean = False) As Boolean
        Dim dsWDCurent As dsImportWinDev = row.Table.DataSet

        If dsWDCurent.Fisier.Rows.IndexOf(row) > 0 Then
            ' The index used is the row's own, so this reads the row itself: a line containing
            ' "SECTIUNE TEHNICA" is never a resource. The first line of the table skips this
            ' check.
            Dim rowPrev As dsImportWinDev.FisierRow = dsWDCurent.Fisier.Rows(dsWDCurent.Fisier.Rows.IndexOf(row))
            If rowPrev.Linie.IndexOf("SECTIUNE TEHNICA") > -1 Then
                Return False
            End If
        End If
        ' Resource line: at least 75 characters without trailing spaces, a numeric index column
        ' followed by a blank, and a non-blank first symbol character. For example, with the index
        ' at columns 5–8, column 9 must be a space.
        If Not inRetetaNC AndAlso row.Linie.TrimEnd.Length >= 75 AndAlso row.Linie.Chars(_index.IndexInceput + _index.Lungime) = " " AndAlso _
                        IsNumeric(row.Linie.Substring(_index.IndexInceput, _index.Lungime)) AndAlso row.Linie.Chars(_simbol.IndexInceput) <> " " Then
            Return True
        End If
        ' Chapter line: the symbol column starts with "Capitolul " but not with "Capitolul de ",
        ' after the same blank following the index column.
        If Not inRetetaNC AndAlso row.Linie.TrimEnd.Length > 39 AndAlso row.Linie.Chars(_index.IndexInceput + _index.Lungime) = " " AndAlso _
                        row.Linie.Substring(_simbol.IndexInceput, _simbol.Lungime).IndexOf("Capitolul ") = 0 AndAlso row.Linie.Substring(_simbol.IndexInceput, _simbol.Lungime).IndexOf("Capitolul de ") = -1 Then
            Return True
        End If

        ' Inside a recipe, a line of at least 30 characters whose six characters from the index
        ' start are numeric counts.
        If inRetetaNC AndAlso row.Linie.TrimEnd.Length >= 30 AndAlso IsNumeric(row.Linie.Substring(_index.IndexInceput, 6)) Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' A direct resource spans six consecutive lines: the materials line (also holding quantity and
    ''' unit price), then labour, equipment, transport, the total and one further line. On the first
    ''' non-numeric value the row gets an error and nothing is added to randuriVerificate. Otherwise
    ''' the codLinie of each line used is added once to randuriVerificate, including the recipe
    ''' lines that follow.
    ''' </summary>
    Private Sub verificaResursaDirecta(ByVal row As dsImportWinDev.FisierRow, ByRef randuriVerificate As ArrayList)
        Dim dsWDCurent As dsImportWinDev = row.Table.DataSet
        Dim indexRowCurent As Integer = dsWDCurent.Fisier.Rows.IndexOf(row)
        Dim RowCurentMaterial As dsImportWinDev.FisierRow = dsWDCurent.Fisier.Rows(indexRowCurent)
        Dim RowManopera As dsImportWinDev.FisierRow = dsWDCurent.Fisier.Rows(indexRowCurent + 1)
        Dim RowUtilaj As dsImportWinDev.FisierRow = dsWDCurent.Fisier.Rows(indexRowCurent + 2)
        Dim RowTransport As dsImportWinDev.FisierRow = dsWDCurent.Fisier.Rows(indexRowCurent + 3)
        Dim RowTotal As dsImportWinDev.FisierRow = dsWDCurent.Fisier.Rows(indexRowCurent + 4)
        Dim RowRementariRes As dsImportWinDev.FisierRow = dsWDCurent.Fisier.Rows(indexRowCurent + 5)

        ' Each value is normalised by Optim.FormatareNumarComplexa before IsNumeric. The value
        ' columns are read from their start to the end of the line, whereas quantity and unit
        ' price use their fixed widths.
        If Not IsNumeric(Optim.FormatareNumarComplexa(RowCurentMaterial.Linie.Substring(_cantitate.IndexInceput, _cantitate.Lungime))) Then
            seteazaEroare(row, "Eroare : cantitatea nu este un numar valid!")
            Exit Sub
        End If

        If Not IsNumeric(Optim.FormatareNumarComplexa(RowCurentMaterial.Linie.Substring(_pu.IndexInceput, _pu.Lungime))) Then
            seteazaEroare(row, "Eroare : pretul unitar nu este un numar valid!")
            Exit Sub
        End If

        If Not IsNumeric(Optim.FormatareNumarComplexa(RowCurentMaterial.Linie.Substring(_material.IndexInceput, RowCurentMaterial.Linie.Length - _material.IndexInceput))) Then
            seteazaEroare(row, "Eroare : valoarea materialelor nu este un numar valid!")
            Exit Sub
        End If

        If Not IsNumeric(Optim.FormatareNumarComplexa(RowManopera.Linie.Substring(_manopera.IndexInceput, RowManopera.Linie.Length - _manopera.IndexInceput))) Then
            seteazaEroare(row, "Eroare : valoarea manoperei nu este un numar valid!")
            Exit Sub
        End If

        If Not IsNumeric(Optim.FormatareNumarComplexa(RowUtilaj.Linie.Substring(_utilaj.IndexInceput, RowUtilaj.Linie.Length - _utilaj.IndexInceput))) Then
            seteazaEroare(row, "Eroare : valoarea utilajelor nu este un numar valid!")
            Exit Sub
        End If

        If Not IsNumeric(Optim.FormatareNumarComplexa(RowTransport.Linie.Substring(_transport.IndexInceput, RowTransport.Linie.Length - _transport.IndexInceput))) Then
            seteazaEroare(row, "Eroare : valoarea transportului nu este un numar valid!")
            Exit Sub
        End If

        If Not IsNumeric(Optim.FormatareNumarComplexa(RowTotal.Linie.Substring(_total.IndexInceput, RowTotal.Linie.Length - _total.IndexInceput))) Then
            seteazaEroare(row, "Eroare : totalul nu este un numar valid!")
            Exit Sub
        End If

        If randuriVerificate.IndexOf(RowCurentMaterial.codLinie) = -1 Then
            randuriVerificate.Add(RowCurentMaterial.codLinie)
        End If

        If randuriVerificate.IndexOf(RowManopera.codLinie) = -1 Then
            randuriVerificate.Add(RowManopera.codLinie)
        End If

        If randuriVerificate.IndexOf(RowUtilaj.codLinie) = -1 Then
            randuriVerificate.Add(RowUtilaj.codLinie)
        End If

        If randuriVerificate.IndexOf(RowTransport.codLinie) = -1 Then
            randuriVerificate.Add(RowTransport.codLinie)
        End If

        If randuriVerificate.IndexOf(RowTotal.codLinie) = -1 Then
            randuriVerificate.Add(RowTotal.codLinie)
        End If

        ' An unverified sixth line that holds no "Extras" belongs to the resource. One with
        ' "Extras" at column 5 starts an extract, so the recipe scan is skipped. Any other case
        ' falls through to the scan.
        If randuriVerificate.IndexOf(RowRementariRes.codLinie) = -1 AndAlso RowRementariRes.Linie.IndexOf("Extras") = -1 Then
            randuriVerificate.Add(RowRementariRes.codLinie)
        ElseIf randuriVerificate.IndexOf(RowRementariRes.codLinie) = -1 AndAlso RowRementariRes.Linie.IndexOf("Extras") = 5 Then
            Exit Sub
        End If

        'verificare reteta resursa directa

        Dim rowPrevCurent As dsImportWinDev.FisierRow = dsWDCurent.Fisier.Rows(dsWDCurent.Fisier.Rows.IndexOf(RowRementariRes) + 1)
        ' Marks following lines as recipe lines until the next direct resource, a description
        ' line, the "TOTAL A:" line or the end of the table, whichever comes first.
        While Not eResursaDirecta(rowPrevCurent) AndAlso rowPrevCurent.Linie.IndexOf("- D E S C R I E R E:") = -1 AndAlso rowPrevCurent.Linie.IndexOf("TOTAL A:") = -1

            If randuriVerificate.IndexOf(rowPrevCurent.codLinie) = -1 Then
                randuriVerificate.Add(rowPrevCurent.codLinie)
            End If
            If dsWDCurent.Fisier.Rows.IndexOf(rowPrevCurent) + 1 < dsWDCurent.Fisier.Rows.Count Then
                rowPrevCurent = dsWDCurent.Fisier.Rows(dsWDCurent.Fisier.Rows.IndexOf(rowPrevCurent) + 1)
            Else
                Exit While
            End If
        End While
    End Sub

    ''' <summary>
    ''' Checks one recipe resource line against the positions set by proceseazaHeaderReteta,
    ''' stopping at the first failure and setting a single error on the row.
    ''' </summary>
    Private Sub verificaResursaReteta(ByRef row As dsImportWinDev.FisierRow, ByRef rowNext As dsImportWinDev.FisierRow)
        If row.Linie.IndexOf("Componenta listei anexa") > -1 Then 'sa nu mai fie verificat
            Exit Sub
        End If

        If row.Linie.IndexOf("Aplicat la") > -1 Then 'sa nu mai fie verificat
            Exit Sub
        End If

        'denumire
        If row.Linie.Substring(_denumireResReteta.IndexInceput, _denumireResReteta.Lungime).Trim = "" Then
            seteazaEroare(row, "Eroare : Resursa din reteta trebuie sa aiba denumire!")
            Exit Sub
        End If

        ' Name and symbol are read as trimmed fixed-width slices; a blank name has already been
        ' rejected above.
        Dim denumire As String = row.Linie.Substring(_denumireResReteta.IndexInceput, _denumireResReteta.Lungime).Trim
        Dim simbol As String = row.Linie.Substring(_simbolResReteta.IndexInceput, _simbolResReteta.Lungime).Trim
        'simbol
        If simbol = "" Then
            seteazaEroare(row, "Eroare : Resursa din reteta trebuie sa aiba un simbol!")
            Exit Sub
        End If

        ' When the next line contains "Aplicat la", the unit price and consumption are not checked
        ' for this line.
        If rowNext.Linie.IndexOf("Aplicat la") = -1 AndAlso Not IsNumeric(Optim.FormatareNumarComplexa(row.Linie.Substring(_puResReteta.IndexInceput, _puResReteta.Lungime))) Then
            seteazaEroare(row, "Eroare : Pret unitar invalid, trebuie sa fie un numar!")
            Exit Sub
        End If
        If rowNext.Linie.IndexOf("Aplicat la") = -1 AndAlso Not IsNumeric(Optim.FormatareNumarComplexa(row.Linie.Substring(_consumResReteta.IndexInceput, _consumResReteta.Lungime))) Then
            seteazaEroare(row, "Eroare : Consum invalid, trebuie sa fie un numar!")
            Exit Sub
        End If
        ' A unit is required unless the symbol begins with "00"; for example, symbol "00123" with
        ' a blank unit passes.
        If row.Linie.Substring(_umResReteta.IndexInceput, _umResReteta.Lungime).Trim = "" AndAlso simbol.IndexOf("00") <> 0 Then
            seteazaEroare(row, "Eroare : UM trebuie specificata!")
            Exit Sub
        End If
    End Sub

#End Region

End Class
