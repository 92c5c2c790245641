' Fills classification, quantity, price and name columns of the rows of the imported text table
' (dsImportWD.Fisier, one row per line), reading values from fixed-width columns described by the
' field descriptors (_index, _simbol, _um and the others). Each routine starts from one line,
' reads the lines that belong to it, and writes the same parsed values into each of them. The
' direct-resource and chapter routines add each updated row's codLinie to randuriProcesate. They
' look up the footer start in DsStructImport.Devize and material weights in
' DsStructImport.Materiale. populeazaResursaReteta reads surcharges from the article row and sums
' material rows already tagged at the same position, so its results depend on which rows were
' populated before it runs. Option Compare Text makes the =, <> and Select Case string tests below
' ignore case; .NET methods such as IndexOf and StartsWith are not affected.
Option Compare Text
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports GarneTo.Utilitare.Optim
Partial Public Class frmImportWinDev
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Labels written to FisierRow.Tip; together with the manopera, utilaj and transport labels
    ''' they choose the Sursa and TipResursa codes.
    ''' </summary>
    Private Const _tipMaterial As String = "Material"
    Private Const _tipArticol As String = "Articol"
    Private Const _tipLista As String = "Lista"
    Private Const _tipNormaCompusa As String = "NormaCompusa"
    Private Const _tipCapitol As String = "Capitol"

    ''' <summary>
    ''' Parses a direct-resource block of five consecutive lines: the given line (position, symbol,
    ''' unit, quantity, materials value), then labour with optional surcharges, equipment, transport
    ''' and total. Continuation name lines follow. Each unit price is that line's value divided by
    ''' the quantity. Nothing is written until the final loop, so a parse error caught below leaves
    ''' the rows untouched unless it happens inside that loop.
    ''' </summary>
    Private Sub populeazaResursaDirecta(ByRef row As dsImportWinDev.FisierRow, ByRef randuriProcesate As System.Collections.ArrayList, ByVal nrComp As Integer, ByVal codNorma As String, ByVal pozNC As Integer, ByVal tipResursaDir As String)
        Try
            Dim cantitate, pum, pumanop, pumutil, pumtransp As Decimal
            Dim denumire As String

            Dim coresp As Integer
            Dim rowManopera, rowUtilaj, rowTransp, rowTotal As dsImportWinDev.FisierRow
            Dim collProc As New ArrayList
            ' CInt throws on a blank or non-numeric position column; the Catch then shows its
            ' message and the block is skipped.
            Dim pozitie As Integer = CInt(row.Linie.Substring(_index.IndexInceput, _index.Lungime).Trim)
            Dim simbol As String = row.Linie.Substring(_simbol.IndexInceput, _simbol.Lungime).Trim

            Dim tip As String = ""
            ' A caller-supplied type wins; the value "nedefinit" (any case) means the type is
            ' derived from the symbol instead.
            If tipResursaDir <> "nedefinit" Then
                tip = tipResursaDir
            Else
                tip = tipResursa(simbol)
            End If

            Dim um As String

            ' Dots are dropped from the unit, so "buc." becomes "buc"; an empty unit defaults to
            ' "buc".
            um = row.Linie.Substring(_um.IndexInceput, _um.Lungime).Trim.Replace(".", "")
            If um = "" Then um = "buc"

            cantitate = FormatareNumarComplexa(row.Linie.Substring(_cantitate.IndexInceput, _cantitate.Lungime).Trim)
            Dim materiale As Decimal = FormatareNumarComplexa(row.Linie.Substring(_material.IndexInceput, row.Linie.Length - _material.IndexInceput).Trim)
            ' Example: materials 250.00 over quantity 10 gives a unit price of 25. A zero quantity
            ' makes the Decimal division throw, which ends in the Catch.
            pum = materiale / cantitate
            ' The four lines below the resource line are taken by table index, so the block must
            ' be complete and in file order.
            Dim idx As Integer = dsImportWD.Fisier.Rows.IndexOf(row)
            rowManopera = dsImportWD.Fisier.Rows(idx + 1)
            Dim manopera As Decimal = FormatareNumarComplexa(rowManopera.Linie.Substring(_manopera.IndexInceput, rowManopera.Linie.Length - _manopera.IndexInceput).Trim)
            pumanop = manopera / cantitate
            ' 0 stays when the labour line has no surcharge block, and zero values are left unwritten.
            Dim sporMat As Decimal = 0
            Dim sporMan As Decimal = 0
            Dim sporUtil As Decimal = 0
            ' Surcharges are read only when "Sp.mat" first appears at column 13 of the labour
            ' line. Each value is the fixed-width slice after its six-character label: six
            ' characters for materials and labour, seven for equipment. A value containing "**"
            ' counts as 0.
            If rowManopera.Linie.IndexOf("Sp.mat") = 13 Then
                'material
                Dim val As String = rowManopera.Linie.Substring(rowManopera.Linie.IndexOf("Sp.mat") + 6, 6).Trim
                If val.IndexOf("**") > -1 Then
                    sporMat = 0
                Else
                    sporMat = FormatareNumarComplexa(val)
                End If

                'manopera
                val = rowManopera.Linie.Substring(rowManopera.Linie.IndexOf("Sp.man") + 6, 6).Trim
                If val.IndexOf("**") > -1 Then
                    sporMan = 0
                Else
                    sporMan = FormatareNumarComplexa(val)
                End If

                'utilaj
                val = rowManopera.Linie.Substring(rowManopera.Linie.IndexOf("Sp.uti") + 6, 7).Trim
                If val.IndexOf("**") > -1 Then
                    sporUtil = 0
                Else
                    sporUtil = FormatareNumarComplexa(val)
                End If
            End If

            rowUtilaj = dsImportWD.Fisier.Rows(idx + 2)
            Dim utilaj As Decimal = FormatareNumarComplexa(rowUtilaj.Linie.Substring(_utilaj.IndexInceput, rowUtilaj.Linie.Length - _utilaj.IndexInceput).Trim)
            pumutil = utilaj / cantitate

            rowTransp = dsImportWD.Fisier.Rows(idx + 3)
            Dim transp As Decimal = FormatareNumarComplexa(rowTransp.Linie.Substring(_transport.IndexInceput, rowTransp.Linie.Length - _transport.IndexInceput).Trim)
            pumtransp = transp / cantitate

            ' Unless the line is an article or compound norm, the type becomes the first non-zero
            ' unit price in the order materials, labour, equipment, transport. Transport is chosen
            ' only when tipResursa does not class the symbol as material. Example: pum 0 and
            ' pumanop 12.5 give the labour type, even if the caller passed material. If all four
            ' are zero, tip keeps its earlier value.
            If tip <> _tipArticol AndAlso tip <> _tipNormaCompusa Then
                If pum <> 0 Then
                    tip = _tipMaterial
                ElseIf pumanop <> 0 Then
                    tip = _tipManopera
                ElseIf pumutil <> 0 Then
                    tip = _tipUtilaj
                ElseIf pumtransp <> 0 AndAlso tipResursa(simbol) <> _tipMaterial Then
                    tip = _tipTransport
                End If
            End If

            rowTotal = dsImportWD.Fisier.Rows(idx + 4)
            Dim total As Decimal = FormatareNumarComplexa(rowTotal.Linie.Substring(_total.IndexInceput, rowTotal.Linie.Length - _total.IndexInceput).Trim)

            ' The name joins the name columns of the equipment, transport and total lines with no
            ' separator between them.
            denumire = rowUtilaj.Linie.Substring(_denumire.IndexInceput, _denumire.Lungime).Trim & rowTransp.Linie.Substring(_denumire.IndexInceput, _denumire.Lungime).Trim & rowTotal.Linie.Substring(_denumire.IndexInceput, _denumire.Lungime).Trim

            'verificam daca avem denumirea goala
            If denumire.Trim = "" Then
                denumire = "articol nedefinit"
            ElseIf denumire.Trim <> "" Then
                'verificam daca incepe cu cifra -> e numar si trebuie eliminat
                If IsNumeric(denumire.Substring(0, 1)) Then
                    Dim continua As Boolean = True
                    While continua
                        denumire = denumire.Substring(1).Trim
                        If denumire = "" OrElse Not IsNumeric(denumire.Substring(0, 1)) Then
                            continua = False
                        End If
                    End While
                End If
            End If

            ' collProc holds every line of the block so the loop below can write identical values
            ' into all of them.
            collProc.Add(row)
            collProc.Add(rowManopera)
            collProc.Add(rowUtilaj)
            collProc.Add(rowTransp)
            collProc.Add(rowTotal)

            'Citim denumirea in cazul in care e pe mai multe linii, iar caracterul ">" e marcat
            Dim rowDir As dsImportWinDev.FisierRow = dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(rowTotal) + 1)
            coresp = DsStructImport.Devize.Select("coddeviz=" & rowDir.codDeviz)(0)("codLinieIncepFooter").ToString
            While Not eResursaDirecta(rowDir, False) AndAlso rowDir.Linie.IndexOf("Extras") = -1 AndAlso _
                rowDir.Linie.IndexOf("TOTAL") = -1 AndAlso rowDir.Linie.IndexOf("- D E S C R I E R E:") = -1 _
                AndAlso rowDir.codLinie <= coresp AndAlso rowDir.Linie.IndexOf(">>> componenta") = -1

                If rowDir.Linie.IndexOf("L:") = -1 Then
                    ' Lungime is the row's own length column. When the name slice would run past
                    ' the line, the rest of the line is taken instead, which avoids a Substring
                    ' exception.
                    If _denumire.IndexInceput + _denumire.Lungime <= rowDir.Lungime Then
                        denumire &= " " & rowDir.Linie.Substring(_denumire.IndexInceput, _denumire.Lungime).Trim
                    Else
                        denumire &= " " & rowDir.Linie.Substring(_denumire.IndexInceput).Trim
                    End If
                End If

                collProc.Add(rowDir)
                ' Stops at the last table row so the next index never goes past the end.
                If dsImportWD.Fisier.Rows.IndexOf(rowDir) + 1 >= dsImportWD.Fisier.Rows.Count Then Exit While
                rowDir = dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(rowDir) + 1)
            End While

            For Each rr As dsImportWinDev.FisierRow In collProc
                rr.BeginEdit()

                ' Rows inside a compound norm (non-empty codNorma) get the caller's pozNC; other
                ' rows get the position parsed from the line.
                If (Not IsDBNull(codNorma) AndAlso codNorma <> "") Then
                    rr.Pozitie = pozNC
                Else
                    rr.Pozitie = pozitie
                End If
                rr.Simbol = simbol
                rr.Tip = tip
                rr.UM = um
                rr.Cantitate = cantitate
                rr.PUMateriale = pum
                rr.PUManopera = pumanop
                rr.PUUtilaje = pumutil
                rr.PUTransport = pumtransp

                rr.TotalMateriale = materiale
                rr.TotalManopera = manopera
                rr.TotalUtilaje = utilaj
                rr.TotalTransport = transp
                rr.Total = total
                rr.Denumire = denumire

                If sporMat <> 0 Then rr.SporMaterial = sporMat
                If sporMan <> 0 Then rr.SporManopera = sporMan
                If sporUtil <> 0 Then rr.SporUtilaj = sporUtil

                ' Articles get "A"/30 and compound norms "NC"/20. Any other row gets "L" plus a
                ' code from 1 to 4 when the table already holds an article or compound norm row
                ' with the same parsed Pozitie; otherwise it gets "D"/40. That match uses pozitie,
                ' not pozNC, so parent rows must be tagged before their components.
                Select Case tip
                    Case _tipArticol
                        rr.Sursa = "A"
                        rr.TipResursa = 30
                    Case _tipNormaCompusa
                        rr.Sursa = "NC"
                        rr.TipResursa = 20
                    Case Else
                        If dsImportWD.Fisier.Select("Pozitie=" & pozitie & " AND (Tip='" & _tipArticol & "' OR Tip='" & _tipNormaCompusa & "')").Length > 0 Then
                            'linia face parte dintr-un articol sau dintr-o norma compusa (avem articole compuse din resurse directe si norme compuse)

                            rr.Sursa = "L"                'proprietatea "Sursa" este data egala cu "L"
                            ' A tip outside these four labels leaves TipResursa unchanged on the
                            ' "L" branch.
                            Select Case tip
                                Case _tipMaterial
                                    rr.TipResursa = 1
                                Case _tipManopera
                                    rr.TipResursa = 2
                                Case _tipUtilaj
                                    rr.TipResursa = 3
                                Case _tipTransport
                                    rr.TipResursa = 4
                            End Select
                        Else
                            rr.Sursa = "D"
                            rr.TipResursa = 40

                        End If
                End Select

                'daca avem tipul de resursa "Material" trebuie cautata in tabela "Materiale" pentru a lua greutatea
                If tip = _tipMaterial Then
                    ' Weight comes from the first Materiale row with the same code in this deviz,
                    ' then from any deviz, else 1. Apostrophes in the symbol are doubled so the
                    ' DataTable filter expression stays valid.
                    Dim greutate As Decimal = 1
                    If DsStructImport.Materiale.Select("codMaterial='" & simbol.Replace("'", "''") & "' AND codDeviz=" & row.codDeviz).GetUpperBound(0) > -1 Then
                        greutate = CDec(DsStructImport.Materiale.Select("codMaterial='" & simbol.Replace("'", "''") & "' AND codDeviz=" & row.codDeviz)(0)("Greutate").ToString)
                    ElseIf DsStructImport.Materiale.Select("codMaterial='" & simbol.Replace("'", "''") & "'").GetUpperBound(0) > -1 Then
                        greutate = CDec(DsStructImport.Materiale.Select("codMaterial='" & simbol.Replace("'", "''") & "'")(0)("Greutate").ToString)
                    End If

                    rr.Greutate = greutate
                End If

                rr.NrComponenta = nrComp
                rr.codNormaCompusa = codNorma
                rr.EndEdit()
                ' randuriProcesate lets the caller skip every line this block consumed.
                randuriProcesate.Add(rr.codLinie)
            Next
        Catch ex As Exception
            ' Only a fixed message is shown; rows already edited in the loop above keep their new
            ' values.
            MessageBox.Show("err populeazaResursaDirecta")
        End Try

    End Sub

    ''' <summary>
    ''' Handles a chapter header: up to four name lines, then a TOTAL line that gives the chapter's
    ''' unit and quantity. The symbol is read from the symbol column widened by seven characters,
    ''' with the word "Capitolul" removed. pozSfCapitol returns the codLinie of the line four rows
    ''' below that TOTAL line. pozCAPinDeviz is only read here and becomes every header row's
    ''' Pozitie.
    ''' </summary>
    Private Sub populeazaResursaCapitol(ByRef row As dsImportWinDev.FisierRow, ByRef randuriProcesate As System.Collections.ArrayList, ByVal nrComp As Integer, ByVal codNorma As String, ByRef pozSfCapitol As Long, ByRef pozCAPinDeviz As Integer)
        Try
            Dim collProc As New ArrayList
            Dim simbolCap As String = row.Linie.Substring(_simbol.IndexInceput, _simbol.Lungime + 7).Trim
            simbolCap = simbolCap.Replace("Capitolul", "").Trim
            Dim tip As String = _tipCapitol
            Dim coresp As Integer
            ' These defaults stay when no matching TOTAL line is found before the footer, giving
            ' unit "xxx" and quantity 1.
            Dim um As String = "xxx"
            Dim cant As Decimal = 1
            Dim matcap As Decimal = 1
            Dim mancap As Decimal = 1
            Dim utilcap As Decimal = 1
            Dim transpcap As Decimal = 1

            collProc.Add(row)
            Dim idxRowCap As Integer = dsImportWD.Fisier.Rows.IndexOf(row)
            Dim denCap As String = row.Linie.Substring(_denumireCapitol.IndexInceput).Trim

            Dim nextRow As dsImportWinDev.FisierRow = dsImportWD.Fisier.Rows(idxRowCap + 1)
            Dim lastRow As dsImportWinDev.FisierRow = nextRow
            ' A blank index column marks a continuation of the chapter name. Up to three such
            ' lines are followed, and lastRow ends on the first line that is not part of the name.
            If nextRow.Linie.Substring(_index.IndexInceput, _index.Lungime).Trim = "" Then
                denCap &= " " & nextRow.Linie.Substring(_denumireCapitol.IndexInceput).Trim
                collProc.Add(nextRow)

                Dim rowCap As dsImportWinDev.FisierRow = dsImportWD.Fisier.Rows(idxRowCap + 2)
                lastRow = rowCap
                If rowCap.Linie.Substring(_index.IndexInceput, _index.Lungime).Trim = "" Then
                    denCap &= " " & rowCap.Linie.Substring(_denumireCapitol.IndexInceput).Trim
                    collProc.Add(rowCap)
                    Dim rowCap1 As dsImportWinDev.FisierRow = dsImportWD.Fisier.Rows(idxRowCap + 3)
                    lastRow = rowCap1
                    If rowCap1.Linie.Substring(_index.IndexInceput, _index.Lungime).Trim = "" Then
                        denCap &= " " & rowCap1.Linie.Substring(_denumireCapitol.IndexInceput).Trim
                        collProc.Add(rowCap1)
                        Dim rowCap2 As dsImportWinDev.FisierRow = dsImportWD.Fisier.Rows(idxRowCap + 4)
                        lastRow = rowCap2
                        If rowCap2.Linie.Substring(_index.IndexInceput, _index.Lungime).Trim = "" Then
                            denCap &= " " & rowCap2.Linie.Substring(_denumireCapitol.IndexInceput).Trim
                            collProc.Add(rowCap2)
                        End If
                    End If
                End If
            End If

            'verificam daca avem denumirea goala
            If denCap.Trim = "" Then
                denCap = "articol nedefinit"
            ElseIf denCap.Trim <> "" Then
                'verificam daca incepe cu cifra -> e numar si trebuie eliminat
                If IsNumeric(denCap.Substring(0, 1)) Then
                    Dim continua As Boolean = True
                    While continua
                        denCap = denCap.Substring(1).Trim
                        If denCap = "" OrElse Not IsNumeric(denCap.Substring(0, 1)) Then
                            continua = False
                        End If
                    End While
                End If
            End If

            ' Scans from lastRow to the deviz's footer start for a line where the chapter symbol
            ' appears after "TOTAL". It reads the unit from column 28 and the quantity from the
            ' quantity column.
            coresp = DsStructImport.Devize.Select("coddeviz=" & lastRow.codDeviz)(0)("codLinieIncepFooter").ToString
            While lastRow.codLinie <= coresp
                If lastRow.Linie.IndexOf("TOTAL") > -1 AndAlso lastRow.Linie.IndexOf(simbolCap) > -1 _
                AndAlso lastRow.Linie.IndexOf(simbolCap) > lastRow.Linie.IndexOf("TOTAL") Then
                    um = lastRow.Linie.Substring(28, _um.Lungime).Trim
                    cant = FormatareNumarComplexa(lastRow.Linie.Substring(_cantitate.IndexInceput, _cantitate.Lungime).Trim)
                    Dim rowL As dsImportWinDev.FisierRow = dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(lastRow) + 4)
                    pozSfCapitol = rowL.codLinie

                    Exit While
                End If
                ' Ends the scan at the last table row rather than indexing past it.
                If dsImportWD.Fisier.Rows.IndexOf(lastRow) + 1 >= dsImportWD.Fisier.Rows.Count Then
                    Exit While
                Else
                    lastRow = dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(lastRow) + 1)
                End If

            End While
            For Each rr As dsImportWinDev.FisierRow In collProc
                rr.BeginEdit()
                rr.Pozitie = pozCAPinDeviz
                rr.Simbol = simbolCap
                rr.Tip = tip
                rr.UM = um
                rr.Cantitate = cant
                ' Every chapter total is 1, so each unit price is 1 divided by the quantity.
                ' Example: quantity 4 gives 0.25. A zero quantity throws and ends in the Catch.
                rr.PUMateriale = matcap / cant
                rr.PUManopera = mancap / cant
                rr.PUUtilaje = utilcap / cant
                rr.PUTransport = transpcap / cant
                rr.TotalMateriale = matcap
                rr.TotalManopera = mancap
                rr.TotalUtilaje = utilcap
                rr.TotalTransport = transpcap
                rr.Total = 4

                rr.Denumire = denCap
                ' Chapter rows take the same "NC"/20 source and resource codes as compound norms
                ' in populeazaResursaDirecta.
                rr.Sursa = "NC"
                Select Case tip
                    Case _tipCapitol
                        rr.TipResursa = 20
                End Select
                rr.NrComponenta = nrComp
                rr.codNormaCompusa = codNorma
                rr.EndEdit()
                randuriProcesate.Add(rr.codLinie)
            Next
        Catch ex As Exception
            MessageBox.Show("err populeazaResursaCapitol")
        End Try
    End Sub

    ''' <summary>
    ''' Fills one recipe component line of the article rowArt, using the lines just before and after
    ''' it. It returns False only when no recipe symbol column is defined. It returns True in every
    ''' other case, including after an exception, so the caller cannot tell a failed parse from a
    ''' good one.
    ''' </summary>
    Private Function populeazaResursaReteta(ByRef row As dsImportWinDev.FisierRow, ByRef rowArt As dsImportWinDev.FisierRow, ByVal simbolArticol As String, ByVal pozitie As Integer, ByVal componentaNC As Integer, ByVal codNorma As String, ByVal tip As String) As Boolean
        Try
            If IsNothing(_simbolResReteta) Then Return False
            Dim simbol As String = row.Linie.Substring(_simbolResReteta.IndexInceput, _simbolResReteta.Lungime).Trim
            Dim prevRow As dsImportWinDev.FisierRow = dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(row) - 1)
            Dim nextRow As dsImportWinDev.FisierRow = dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(row) + 1)
            Dim denumire As String = ""
            Dim pu As Decimal
            Dim umRes As String
            Dim cant As Decimal
            ' List components take their name from the previous row further down, so the recipe
            ' name column is read only for other types.
            If tip <> _tipLista Then
                denumire = row.Linie.Substring(_denumireResReteta.IndexInceput, _denumireResReteta.Lungime).Trim
            End If

            ' A row already tagged with a "TRA" symbol keeps its own symbol, name, unit and
            ' transport price and becomes transport. The comparison is case-sensitive.
            If row.Simbol.StartsWith("TRA") Then
                simbol = row.Simbol
                tip = _tipTransport
                denumire = row.Denumire
            ElseIf tip = _tipManopera AndAlso IsNumeric(simbol) Then
                Dim simbMan As Integer = CInt(simbol)
                simbol = simbMan.ToString
            ElseIf tip = _tipUtilaj AndAlso IsNumeric(simbol) Then
                Dim simbUti As Integer = CInt(simbol)
                simbol = simbUti.ToString
            End If

            pu = 0
            umRes = ""
            Dim valoare As Decimal = 0

            ' A list component takes its symbol from the line with the label removed. Its name is
            ' the first word of the previous row's name, its quantity is that row's quantity, its
            ' unit is "buc" and its value is 0.
            If tip = _tipLista Then
                simbol = row.Linie.Replace("Componenta listei anexa", "").Trim
                umRes = "buc"
                If prevRow.Denumire.Trim.IndexOf(" ") = -1 Then
                    denumire = prevRow.Denumire.Trim
                Else
                    denumire = prevRow.Denumire.Substring(0, prevRow.Denumire.IndexOf(" ")).Trim
                End If

                valoare = 0
            ElseIf tip = _tipMaterial AndAlso nextRow.Linie.IndexOf("Aplicat la") > -1 Then
                umRes = "%"
                pu = 1
                valoare = getDecimalValue(FormatareNumarComplexa(row.Linie.Substring(_valoareResReteta.IndexInceput, row.Linie.Length - _valoareResReteta.IndexInceput)))
            ElseIf row.Simbol.StartsWith("TRA") Then
                pu = row.PUTransport
            Else
                valoare = FormatareNumarComplexa(row.Linie.Substring(_valoareResReteta.IndexInceput, row.Linie.Length - _valoareResReteta.IndexInceput))
                umRes = row.Linie.Substring(_umResReteta.IndexInceput, _umResReteta.Lungime)
                pu = FormatareNumarComplexa(row.Linie.Substring(_puResReteta.IndexInceput, _puResReteta.Lungime))
            End If

            cant = 0
            If row.Simbol.StartsWith("TRA") Then
                umRes = row.UM
                cant = 1
            ElseIf tip = _tipLista Then
                cant = prevRow.Cantitate
            ElseIf tip = _tipMaterial AndAlso nextRow.Linie.IndexOf("Aplicat la") > -1 Then
                ' The percentage is the line's value over the sum of Total for rows already tagged
                ' TipResursa 1 at this Pozitie, times 100. Example: value 15 against a materials
                ' sum of 300 gives 5. A zero sum gives quantity 0 and avoids a division by zero.
                Dim materiale As Decimal = getDecimalValue(dsImportWD.Fisier.Compute("SUM(Total)", "TipResursa=1 AND Pozitie=" & pozitie), 1)
                If materiale = 0 Then
                    'ultimul material are -100%
                    cant = 0
                ElseIf umRes = "%" Then
                    cant = FormatareNumarComplexa(row.Linie.Substring(_valoareResReteta.IndexInceput, row.Linie.Length - _valoareResReteta.IndexInceput)) / materiale * 100
                ElseIf umRes <> "%" Then
                    cant = 1
                End If
            Else
                ' Regular components read value, unit, unit price and consumption from their own
                ' fixed columns.
                cant = FormatareNumarComplexa(row.Linie.Substring(_consumResReteta.IndexInceput, _consumResReteta.Lungime))
            End If

            If denumire.Trim = "" Then denumire = "nedefinit"

            row.BeginEdit()
            row.Simbol = simbol
            row.Pozitie = pozitie
            row.NrComponenta = componentaNC
            row.codNormaCompusa = codNorma
            row.Tip = tip
            ' The component becomes a list entry ("L") when the next line starts a list annex,
            ' otherwise a recipe entry ("R").
            If nextRow.Linie.IndexOf("Componenta listei anexa") = -1 Then
                row.Sursa = "R"
            Else
                row.Sursa = "L"
            End If

            row.UM = umRes
            row.SimbolReteta = simbolArticol
            row.Cantitate = cant
            row.Denumire = denumire
            row.Total = valoare

            Select Case tip
                Case _tipMaterial
                    ' The article's surcharge is taken out of the consumption. Example: surcharge
                    ' 10 and consumption 2.2 give 2.2 / 1.10 = 2. A value of -100 is skipped
                    ' because it would make the divisor zero. Percentage rows keep their quantity.
                    If rowArt.SporMaterial <> 0 AndAlso rowArt.SporMaterial <> -100 AndAlso nextRow.Linie.IndexOf("Aplicat la") = -1 Then row.Cantitate = row.Cantitate / (1 + rowArt.SporMaterial / 100)
                    row.PUMateriale = pu

                    Dim greutate As Decimal = 1
                    If DsStructImport.Materiale.Select("codMaterial='" & simbol.Replace("'", "''") & "' AND codDeviz=" & row.codDeviz).GetUpperBound(0) > -1 Then
                        greutate = CDec(DsStructImport.Materiale.Select("codMaterial='" & simbol.Replace("'", "''") & "' AND codDeviz=" & row.codDeviz)(0)("Greutate").ToString)
                    ElseIf DsStructImport.Materiale.Select("codMaterial='" & simbol.Replace("'", "''") & "'").GetUpperBound(0) > -1 Then
                        greutate = CDec(DsStructImport.Materiale.Select("codMaterial='" & simbol.Replace("'", "''") & "'")(0)("Greutate").ToString)
                    End If
                    ' Rows with unit "%" get a fixed weight of 0.001 instead of the looked-up
                    ' weight.
                    If row.UM.Trim = "%" Then
                        row.Greutate = 0.001D
                    Else
                        row.Greutate = greutate
                    End If
                    row.TipResursa = 1
                Case _tipManopera
                    If rowArt.SporManopera <> 0 AndAlso rowArt.SporManopera <> -100 Then row.Cantitate = row.Cantitate / (1 + rowArt.SporManopera / 100)
                    row.PUManopera = pu
                    row.TipResursa = 2
                Case _tipUtilaj
                    If rowArt.SporUtilaj <> 0 AndAlso rowArt.SporUtilaj <> -100 Then row.Cantitate = row.Cantitate / (1 + rowArt.SporUtilaj / 100)
                    row.PUUtilaje = pu
                    row.TipResursa = 3
                Case _tipTransport
                    row.PUTransport = pu
                    row.TipResursa = 4
                Case _tipLista

                    ' The list branch above never changes pu, so list rows store 0 here.
                    row.PULista = pu
                    row.TipResursa = 5
            End Select
            row.EndEdit()
        Catch ex As Exception
            ' The full exception text is shown; the row may be left partly edited, and True is
            ' still returned.
            MessageBox.Show(ex.ToString)
        End Try
        Return True
    End Function

End Class
