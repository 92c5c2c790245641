' Turns a fixed-column text import, held as one FisierRow per line, into typed estimate rows.
' populeazaDeviz, or populeazaDeviz_inclusivCodSursa, walks the rows in order. For each row that
' eResursaDirecta accepts, it picks a type through tipResursa and hands the row to
' populeazaArticol, populeazaResursaDirecta or populeazaResurseNormaCompusa. Every handler records
' the codLinie values it consumed in the shared randuriProcesate list, and the scans skip those
' lines. populeazaArticol calls populeazaResursaReteta for each recipe line under an article. The
' second scan also calls setCodSursa, which looks up source codes inside the caller's transaction.
' Option Compare Text makes the = and Select Case string tests case-insensitive, but StartsWith
' and IndexOf stay case-sensitive.
Option Compare Text

Imports Microsoft.Office.Interop
Imports System.Data.SqlClient
Imports Utilitare.Tehnic
Imports Utilitare.Siguranta
Imports GarneTo.Utilitare
Imports DevizeGeneral

Partial Public Class frmImportDocLib
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites one recipe line in place as a resource of article simbolArticol. It returns False
    ''' and changes nothing when the _simbolResReteta layout is not set, and True otherwise. Symbol,
    ''' name, unit, price and consumption come from fixed column slices (IndexInceput, Lungime) of
    ''' row.Linie. Prefixes already present in row.Simbol then override the symbol, type and name
    ''' taken from the columns.
    ''' </summary>
    Private Function populeazaResursaReteta(ByRef row As dsImportDocLib.FisierRow, ByVal simbolArticol As String, ByVal pozitie As Integer, ByVal componentaNC As Integer, ByVal codNorma As String) As Boolean
        If IsNothing(_simbolResReteta) Then Return False

        Dim simbolResursa As String
        Dim denumireResursa As String
        Dim tipResursa As String
        Dim PU As Decimal
        Dim umResursa As String

        simbolResursa = row.Linie.Substring(_simbolResReteta.IndexInceput, _simbolResReteta.Lungime).Trim
        Dim idxRand As Integer
        ' Rows.IndexOf is a linear search, so each call costs time in proportion to the position
        ' of the row.
        idxRand = dsImportDL.Fisier.Rows.IndexOf(row)
        Dim linieNext5 As String
        linieNext5 = ""
        ' The type hint is the line five rows below; the deviz scans use four rows below. Near the
        ' end of the table an empty string goes to tipResursa.
        If dsImportDL.Fisier.Rows.Count > idxRand + 5 Then linieNext5 = CType(dsImportDL.Fisier.Rows(idxRand + 5), dsImportDocLib.FisierRow).Linie
        tipResursa = Me.tipResursa(simbolResursa, linieNext5)
        denumireResursa = row.Linie.Substring(_denumireResReteta.IndexInceput, _denumireResReteta.Lungime).Trim

        ' Prefix rules are tried in this order: MDT, AUT, XA, then XC/XI/YC, then YB, TRA and NMB.
        ' For example, Simbol "AUT123" becomes symbol "123" with type _tipUtilaj.
        If row.Simbol.StartsWith("MDT") Then
            simbolResursa = row.Simbol
            tipResursa = frmImportDocLib._tipUtilaj
            denumireResursa = row.Denumire
        ElseIf row.Simbol.StartsWith("AUT") Then
            simbolResursa = row.Simbol.Replace("AUT", "")
            tipResursa = frmImportDocLib._tipUtilaj
            denumireResursa = row.Denumire
        ElseIf row.Simbol.StartsWith("XA") Then
            simbolResursa = row.Simbol
            tipResursa = frmImportDocLib._tipTransport
            denumireResursa = row.Denumire
        ElseIf row.Simbol.StartsWith("XC") OrElse row.Simbol.StartsWith("XI") OrElse row.Simbol.StartsWith("YC") Then
            ' material
            simbolResursa = row.Simbol
            tipResursa = frmImportDocLib._tipMaterial
            denumireResursa = row.Denumire
        Else
            ' A YB row becomes utilaj if its name contains "utilaj" or PUUtilaje is nonzero. This
            ' test runs before the manopera test, so a row that matches both becomes utilaj. GoTo
            ' sari skips the TRA/NMB/fallback branches. A YB row that matches neither test falls
            ' through to the fallback and keeps its column-derived type.
            If row.Simbol.StartsWith("YB") Then
                ' accesorii    sau  manopera/utilaj cop
                If row.Denumire.ToLower.IndexOf("utilaj") > -1 OrElse row.PUUtilaje <> 0 Then
                    simbolResursa = row.Simbol
                    tipResursa = frmImportDocLib._tipUtilaj
                    denumireResursa = row.Denumire
                    GoTo sari
                End If
            End If
            If row.Simbol.StartsWith("YB") Then
                If row.Denumire.ToLower.IndexOf("manopera") > -1 OrElse row.PUManopera <> 0 Then
                    simbolResursa = row.Simbol
                    tipResursa = frmImportDocLib._tipManopera
                    denumireResursa = row.Denumire
                    GoTo sari
                End If
            End If
            If row.Simbol.StartsWith("TRA") Then
                simbolResursa = row.Simbol
                tipResursa = frmImportDocLib._tipTransport
                denumireResursa = row.Denumire
            ElseIf row.Simbol.StartsWith("NMB") Then
                ' A numeric remainder is passed through Long, which drops leading zeros:
                ' "NMB00042" gives "42".
                If IsNumeric(row.Simbol.Replace("NMB", "")) Then
                    Dim nr As Long
                    nr = CLng(row.Simbol.Replace("NMB", ""))
                    simbolResursa = nr.ToString
                Else
                    simbolResursa = row.Simbol.Replace("NMB", "")
                End If
                tipResursa = frmImportDocLib._tipManopera
                denumireResursa = row.Denumire
            Else
                ' Fallback for symbols with no known prefix: utilaj symbols lose a leading "899"
                ' ("899123" becomes "123"), and lista symbols lose a leading "00".
                If tipResursa = frmImportDocLib._tipUtilaj AndAlso simbolResursa.StartsWith("899") Then
                    simbolResursa = simbolResursa.Substring(3)
                End If
                If tipResursa = frmImportDocLib._tipLista AndAlso simbolResursa.StartsWith("00") Then
                    simbolResursa = simbolResursa.Substring(2)
                End If
            End If
        End If

sari:
        Dim PUzero As Decimal = Decimal.Zero
        ' The unit is read from its column without trimming; prefixed rows replace it further
        ' down.
        umResursa = row.Linie.Substring(_umResReteta.IndexInceput, _umResReteta.Lungime)
        ' A lista row only gets its unit set to "buc" here. Because this branch comes first, its
        ' price stays zero whatever its prefix is.
        If tipResursa = frmImportDocLib._tipLista Then
            umResursa = "buc"
        ElseIf row.Simbol.StartsWith("AUT") OrElse row.Simbol.StartsWith("MDT") Then
            PUzero = row.PUUtilaje
        ElseIf row.Simbol.StartsWith("NMB") Then
            PUzero = row.PUManopera
        ElseIf row.Simbol.StartsWith("TRA") Then
            PUzero = row.PUTransport
        ElseIf row.Simbol.StartsWith("XA") Then
            PUzero = row.PUTransport
        ElseIf row.Simbol.StartsWith("XC") OrElse row.Simbol.StartsWith("XI") OrElse row.Simbol.StartsWith("YC") Then
            PUzero = row.PUMateriale
        ElseIf row.Simbol.StartsWith("YB") AndAlso tipResursa = _tipManopera Then
            PUzero = row.PUManopera
        ElseIf row.Simbol.StartsWith("YB") AndAlso tipResursa = _tipUtilaj Then
            PUzero = row.PUUtilaje
        Else
            ' Rows with no recognised prefix take their price from the price column, parsed by
            ' Optim.FormatareNumar.
            PUzero = Optim.FormatareNumar(row.Linie.Substring(_puResReteta.IndexInceput, _puResReteta.Lungime))
        End If
        PU = PUzero

        Dim cantitateRow As Decimal = Decimal.Zero
        ' Prefixed rows keep row.UM and a quantity of 1. This includes YB rows that fell through
        ' to the fallback type. All other rows parse the consumption column.
        If row.Simbol.StartsWith("AUT") OrElse row.Simbol.StartsWith("MDT") OrElse row.Simbol.StartsWith("TRA") Then
            umResursa = row.UM
            cantitateRow = Decimal.One
        ElseIf row.Simbol.StartsWith("NMB") Then
            umResursa = row.UM
            cantitateRow = Decimal.One
        ElseIf row.Simbol.StartsWith("XA") OrElse row.Simbol.StartsWith("XC") OrElse _
               row.Simbol.StartsWith("XI") OrElse row.Simbol.StartsWith("YB") OrElse row.Simbol.StartsWith("YC") Then
            ' material
            umResursa = row.UM
            cantitateRow = Decimal.One
        Else
            cantitateRow = Optim.FormatareNumar(row.Linie.Substring(_consumResReteta.IndexInceput, _consumResReteta.Lungime))
        End If

        ' BeginEdit/EndEdit group the field writes below into one DataRow edit, so change events
        ' and constraint checks run once, at EndEdit.
        row.BeginEdit()
        row.Simbol = simbolResursa
        row.Pozitie = pozitie
        row.NrComponenta = componentaNC
        row.codNormaCompusa = codNorma
        row.Tip = tipResursa
        row.Sursa = "R"

        row.UM = umResursa

        row.SimbolReteta = simbolArticol
        row.Cantitate = cantitateRow

        row.Denumire = denumireResursa

        ' If tipResursa matches none of the five cases, the row gets no price and no TipResursa.
        Select Case tipResursa
            Case _tipMaterial
                row.PUMateriale = PU
                Dim greutateMaterial As Decimal = Decimal.One
                Dim denumireMaterial As String = ""
                Dim PUMaterial As Decimal = Decimal.One
                ' The catalogue material is found by codMaterial and this row's codDeviz first,
                ' then by codMaterial alone; the first match is used. Single quotes are doubled
                ' for the DataTable filter syntax.
                If DsStructImport.Materiale.Select("codMaterial='" & simbolResursa.Replace("'", "''") & "' AND codDeviz=" & row.codDeviz).GetUpperBound(0) > -1 Then

                    Dim rowMaterial As DataRow
                    rowMaterial = DsStructImport.Materiale.Select("codMaterial='" & simbolResursa.Replace("'", "''") & "' AND codDeviz=" & row.codDeviz)(0)
                    ' The weight is converted from its string form, so an empty or non-numeric
                    ' Greutate makes this conversion throw.
                    greutateMaterial = CType(rowMaterial.Item("Greutate").ToString, Decimal)
                    ' _preluareDenumire_C6 and _preluarePU_C6 decide whether the catalogue name
                    ' and price replace the values from the file. The local PU is not changed, so
                    ' the % test below still uses the price from the file.
                    If Me._preluareDenumire_C6 Then
                        denumireMaterial = rowMaterial.Item("Denumire").ToString
                        row.Denumire = denumireMaterial
                    End If
                    If Me._preluarePU_C6 Then
                        PUMaterial = CType(rowMaterial.Item("PretUnitar").ToString, Decimal)
                        row.PUMateriale = PUMaterial
                    End If
                ElseIf DsStructImport.Materiale.Select("codMaterial='" & simbolResursa.Replace("'", "''") & "'").GetUpperBound(0) > -1 Then
                    Dim rowMaterial As DataRow
                    rowMaterial = DsStructImport.Materiale.Select("codMaterial='" & simbolResursa.Replace("'", "''") & "'")(0)
                    greutateMaterial = CType(rowMaterial.Item("Greutate").ToString, Decimal)
                    If Me._preluareDenumire_C6 Then
                        denumireMaterial = rowMaterial.Item("Denumire").ToString
                        row.Denumire = denumireMaterial
                    End If
                    If Me._preluarePU_C6 Then
                        PUMaterial = CType(rowMaterial.Item("PretUnitar").ToString, Decimal)
                        row.PUMateriale = PUMaterial
                    End If
                End If

                ' Percentage units: a quantity of 1 or more with zero price becomes 0. A quantity
                ' of 1 or more with a price keeps its value and gets unit "%_". A quantity below 1
                ' is scaled, so 0.05 becomes 5. The weight is fixed at 0.001.
                If row.UM.Trim = "%" OrElse row.UM.Trim = "%." Then
                    If row.Cantitate >= Decimal.One AndAlso PU = Decimal.Zero Then
                        row.Cantitate = Decimal.Zero
                    ElseIf row.Cantitate >= Decimal.One AndAlso PU <> Decimal.Zero Then
                        row.Cantitate = cantitateRow
                        row.UM = "%_"
                    ElseIf row.Cantitate < Decimal.One Then
                        row.Cantitate = row.Cantitate * 100
                    End If
                    ' Unless _aplicaMatMarunt_confISDP is set, every percentage material ends with
                    ' unit "%_", whichever branch ran above.
                    If Not Me._aplicaMatMarunt_confISDP Then row.UM = "%_"
                    row.Greutate = 0.001D
                Else
                    row.Greutate = greutateMaterial
                End If

                ' TipResursa takes codes 1 to 5, one per resource type. setCodSursa uses the 1..5
                ' range to choose how codResursa is built.
                row.TipResursa = CType(1, Long)
                If row.Denumire = "" Then row.Denumire = "material nedefinit"
            Case _tipManopera
                row.PUManopera = PU
                row.TipResursa = CType(2, Long)
                If row.Denumire = "" Then row.Denumire = "manopera nedefinita"
            Case _tipUtilaj
                row.PUUtilaje = PU
                row.TipResursa = CType(3, Long)
                If row.Denumire = "" Then row.Denumire = "utilaj nedefinit"
            ' Transport is the only type that gets no default name when the name is empty.
            Case _tipTransport
                row.PUTransport = PU
                row.TipResursa = CType(4, Long)
            Case _tipLista
                row.PULista = PU
                row.TipResursa = CType(5, Long)
                If row.Denumire = "" Then row.Denumire = "lista nedefinita"
        End Select
        row.EndEdit()
        Return True
    End Function

    ''' <summary>
    ''' Handles an article row. First the row itself is populated as a direct resource. Then the
    ''' scan starts four rows below and looks for the recipe block. A dash or "Reteta" line opens
    ''' the block, and a later line with the long dash run closes it. The lines in between become
    ''' recipe resources, and a following "** SPORURI **" line fills the article's markups.
    ''' </summary>
    Private Sub populeazaArticol(ByRef row As dsImportDocLib.FisierRow, ByRef randuriProcesate As ArrayList, ByVal nrComp As Integer, ByVal codNorma As String)
        'row va avea tipul articol
        populeazaResursaDirecta(row, randuriProcesate, nrComp, codNorma)
        Dim idxRand As Integer
        Dim rowNext3 As dsImportDocLib.FisierRow
        idxRand = dsImportDL.Fisier.Rows.IndexOf(row)
        ' This throws when fewer than five rows start at the article.
        rowNext3 = CType(dsImportDL.Fisier.Rows(idxRand + 4), dsImportDocLib.FisierRow)

        Dim simbolArticol As String
        Dim pozitie As Integer

        simbolArticol = row.Linie.Substring(_simbol.IndexInceput, _simbol.Lungime).Trim
        ' The position comes from the index column through CInt, so a blank or non-numeric index
        ' throws.
        pozitie = CInt(row.Linie.Substring(_index.IndexInceput, _index.Lungime).Trim)

        Dim blnStart As Boolean = False
        Dim sfArticol As dsImportDocLib.FisierRow
        sfArticol = Nothing
        ' The loop also stops on any row that eResursaDirecta accepts, which ends an article that
        ' has no closing line. A line with the 45-dash run but not the 58-dash run, or a "Reteta"
        ' line, is skipped once the block has started. Only the longer run ends the block.
        While Not eResursaDirecta(rowNext3)
            If randuriProcesate.IndexOf(rowNext3.codLinie) > -1 Then
                rowNext3 = CType(dsImportDL.Fisier.Rows(dsImportDL.Fisier.Rows.IndexOf(rowNext3) + 1), dsImportDocLib.FisierRow)
            ElseIf rowNext3.Linie.IndexOf("---------------------------------------------") > -1 OrElse _
                    rowNext3.Linie.IndexOf("Reteta") > -1 Then
                If Not blnStart Then
                    blnStart = True
                ElseIf rowNext3.Linie.IndexOf("----------------------------------------------------------") > -1 Then
                    sfArticol = rowNext3
                    Exit While
                End If
                rowNext3 = CType(dsImportDL.Fisier.Rows(dsImportDL.Fisier.Rows.IndexOf(rowNext3) + 1), dsImportDocLib.FisierRow)
            Else
                ' A line of unknown kind before the block opens ends the scan, and sfArticol stays
                ' Nothing.
                If Not blnStart Then
                    'raman randuri la care nu stiu ce sunt
                    Exit While
                Else
                    'resursele retetei
                    populeazaResursaReteta(rowNext3, simbolArticol, pozitie, nrComp, codNorma)
                    ' The result of populeazaResursaReteta is ignored here. Recipe lines are only
                    ' recorded by the codLinie range at the end, which is reached only when a
                    ' closing line was found.
                    rowNext3 = CType(dsImportDL.Fisier.Rows(dsImportDL.Fisier.Rows.IndexOf(rowNext3) + 1), dsImportDocLib.FisierRow)
                End If
            End If
        End While

        ' An article symbol with a resource prefix and no closing line is rewritten as a recipe
        ' resource of itself. The row is marked processed only when populeazaResursaReteta
        ' succeeds.
        If simbolArticol.StartsWith("AUT") OrElse simbolArticol.StartsWith("MDT") OrElse _
           simbolArticol.StartsWith("NMB") OrElse simbolArticol.StartsWith("XA") OrElse _
           simbolArticol.StartsWith("XC") OrElse simbolArticol.StartsWith("XI") OrElse _
           simbolArticol.StartsWith("YB") OrElse simbolArticol.StartsWith("YC") OrElse _
           simbolArticol.StartsWith("TRA") Then
            'avem un rand cu proprietate de resursa directa--echivalent resursa retate
            If sfArticol Is Nothing Then
                If populeazaResursaReteta(row, simbolArticol, pozitie, nrComp, codNorma) Then randuriProcesate.Add(row.codLinie)
            End If
        End If

        ' With no closing line, neither the markups nor the scanned recipe lines are recorded
        ' here.
        If sfArticol Is Nothing Then
            Return
        End If

        'Procesam ultimele randuri in care avem spor manopera/material/utilaj
        rowNext3 = CType(dsImportDL.Fisier.Rows(dsImportDL.Fisier.Rows.IndexOf(sfArticol) + 1), dsImportDocLib.FisierRow)
        If rowNext3.Linie.IndexOf("** SPORURI **") > -1 Then
            Dim strSporMaterial As String
            Dim strSporManopera As String
            Dim strSporUtilaj As String
            ' Each markup value is the seven characters that start five characters after its
            ' label. For example, in "MAT: 12.50", the text after "MAT: " gives "12.50 " padded to
            ' seven characters. Substring throws if the line is too short.
            strSporMaterial = rowNext3.Linie.Substring(rowNext3.Linie.IndexOf("MAT") + 5, 7)
            strSporManopera = rowNext3.Linie.Substring(rowNext3.Linie.IndexOf("MAN") + 5, 7)
            strSporUtilaj = rowNext3.Linie.Substring(rowNext3.Linie.IndexOf("UTI") + 5, 7)
            row.BeginEdit()
            ' An empty value, or one containing "****", gives 0. The `Or` operator evaluates both
            ' tests.
            row.SporMaterial = Optim.FormatareNumar(IIf(strSporMaterial = "" Or strSporMaterial.IndexOf("****") > -1, 0, strSporMaterial).ToString)
            row.SporManopera = Optim.FormatareNumar(IIf(strSporManopera = "" Or strSporManopera.IndexOf("****") > -1, 0, strSporManopera).ToString)
            row.SporUtilaj = Optim.FormatareNumar(IIf(strSporUtilaj = "" Or strSporUtilaj.IndexOf("****") > -1, 0, strSporUtilaj).ToString)
            row.EndEdit()
            randuriProcesate.Add(rowNext3.codLinie)
        End If

        ' Marks every line from the article to the closing line as processed, so the outer scans
        ' skip them. The range uses codLinie values, so it matches the block when codLinie rises
        ' with row order.
        For Each rw As DataRow In dsImportDL.Fisier.Select("codLinie >=" & row.codLinie & " AND codLinie<=" & sfArticol.codLinie)
            rowNext3 = CType(rw, dsImportDocLib.FisierRow)
            If randuriProcesate.IndexOf(rowNext3.codLinie) = -1 Then randuriProcesate.Add(rowNext3.codLinie)
        Next

    End Sub

    ''' <summary>
    ''' Handles a compound norm. The row is populated directly first. After a "- D E S C R I E R E:"
    ''' header, each "&gt;&gt;&gt; componenta N" line gives component number N. The row after it is
    ''' passed on with N and the norm's Simbol as codNorma. Any other line ends the scan.
    ''' </summary>
    Private Sub populeazaResurseNormaCompusa(ByRef row As dsImportDocLib.FisierRow, ByRef randuriProcesate As ArrayList)
        'row va avea tipul articol
        populeazaResursaDirecta(row, randuriProcesate, -1, "")

        Dim rwNext As dsImportDocLib.FisierRow
        rwNext = row
        Dim blnStart As Boolean = False

        While True
            ' Lines already processed are stepped over. Reaching the end of the table without a
            ' line that ends the loop makes this index throw.
            rwNext = CType(dsImportDL.Fisier.Rows(dsImportDL.Fisier.Rows.IndexOf(rwNext) + 1), dsImportDocLib.FisierRow)
            If randuriProcesate.IndexOf(rwNext.codLinie) > -1 Then
                Continue While
            ElseIf Not blnStart AndAlso rwNext.Linie.IndexOf("- D E S C R I E R E:") > -1 Then
                blnStart = True
                If randuriProcesate.IndexOf(rwNext.codLinie) = -1 Then randuriProcesate.Add(rwNext.codLinie)
            Else
                If Not blnStart Then
                    Exit While
                ElseIf rwNext.Linie.IndexOf(">>> componenta") > -1 Then
                    Dim nrComp As Integer
                    ' "componenta" is 10 characters long, so the text after it, trimmed, is the
                    ' number: ">>> componenta 3" gives 3.
                    nrComp = CInt(rwNext.Linie.Substring(rwNext.Linie.IndexOf("componenta") + 10).Trim)
                    If randuriProcesate.IndexOf(rwNext.codLinie) = -1 Then randuriProcesate.Add(rwNext.codLinie)
                    rwNext = CType(dsImportDL.Fisier.Rows(dsImportDL.Fisier.Rows.IndexOf(rwNext) + 1), dsImportDocLib.FisierRow)
                    If eResursaDirecta(rwNext) Then
                        Dim simbol As String
                        simbol = rwNext.Linie.Substring(_simbol.IndexInceput, _simbol.Lungime).Trim
                        ' A numeric symbol is treated as a plain resource. TRA symbols and every
                        ' other non-numeric symbol both go to populeazaArticol.
                        If IsNumeric(simbol) Then
                            'avem de a face cu resursa
                            populeazaResursaDirecta(rwNext, randuriProcesate, nrComp, row.Simbol)
                        ElseIf simbol.StartsWith("TRA", StringComparison.CurrentCultureIgnoreCase) Then
                            populeazaArticol(rwNext, randuriProcesate, nrComp, row.Simbol)
                        Else
                            'avem de a face cu articol si aici trebuie parsate resursele articolului
                            populeazaArticol(rwNext, randuriProcesate, nrComp, row.Simbol)
                        End If
                    End If
                    ' The scan resumes after the component row. Lines consumed by populeazaArticol
                    ' are in randuriProcesate and get skipped.
                    Continue While
                Else
                    Exit While
                End If
            End If
        End While
    End Sub

    ''' <summary>
    ''' Fills one estimate. arrDevize is indexed from codDeviz - 1, so codDeviz starts at 1. The
    ''' shared dsImportDL is set here, before any handler reads it. A row marked processed is
    ''' skipped, and a row that eResursaDirecta rejects is left untouched.
    ''' </summary>
    Private Sub populeazaDeviz(ByVal codDeviz As Integer)
        Dim randuriProcesate As New ArrayList

        dsImportDL = CType(arrDevize(codDeviz - 1), dsImportDocLib)
        Dim i As Integer = 0, j As Integer
        ' The loop stops while i < Count - 1, so the row at index Count - 1 is never examined.
        ' With an empty Fisier table, Rows(0) throws on the first pass.
        j = dsImportDL.Fisier.Rows.Count - 1
        Do
            Dim row As dsImportDocLib.FisierRow
            row = CType(dsImportDL.Fisier.Rows(i), dsImportDocLib.FisierRow)
            If randuriProcesate.IndexOf(row.codLinie) > -1 Then
                i += 1
                Continue Do
            End If

            If eResursaDirecta(row) Then
                Dim simbol As String
                Dim idxRand As Integer
                Dim linieNext5, tip As String

                Try
                    simbol = row.Linie.Substring(_simbol.IndexInceput, _simbol.Lungime).Trim

                    idxRand = dsImportDL.Fisier.Rows.IndexOf(row)
                    linieNext5 = ""
                    ' The type hint is the line four rows below; an empty string is used when the
                    ' table is too short.
                    If dsImportDL.Fisier.Rows.Count > idxRand + 4 Then linieNext5 = CType(dsImportDL.Fisier.Rows(idxRand + 4), dsImportDocLib.FisierRow).Linie
                    tip = Me.tipResursa(simbol, linieNext5)

                    If tip = _tipArticol Then
                        populeazaArticol(row, randuriProcesate, -1, "")
                    ElseIf tip = _tipMaterial OrElse tip = _tipManopera OrElse tip = _tipUtilaj OrElse tip = _tipTransport OrElse tip = _tipLista Then
                        populeazaResursaDirecta(row, randuriProcesate, -1, "")
                    ElseIf tip = _tipNormaCompusa Then
                        populeazaResurseNormaCompusa(row, randuriProcesate)
                    Else
                        ' Rows of unknown type are only marked processed, so they are not
                        ' revisited.
                        If randuriProcesate.IndexOf(row.codLinie) = -1 Then randuriProcesate.Add(row.codLinie)
                    End If
                Catch ex As Exception
                    ' The message is shown, and then a new Exception carrying only the message is
                    ' raised to the caller.
                    MessageBox.Show(ex.Message)
                    Throw New Exception(ex.Message)
                End Try
            End If  'if eresursa
            i += 1
        Loop While i < j    'randuri deviz

        ' The footer is handled after the rows. The Devize row is then flagged Populat;
        ' Select(...)(0) throws if no such row exists.
        populeazaFooterDevize(randuriProcesate, codDeviz)


        Dim rowDeviz As dsStructuraImportDocLib.DevizeRow
        rowDeviz = CType(Me.DsStructImport.Devize.Select("codDeviz=" & codDeviz)(0), dsStructuraImportDocLib.DevizeRow)
        rowDeviz.BeginEdit()
        rowDeviz.Populat = True
        rowDeviz.EndEdit()
    End Sub

    ''' <summary>
    ''' The same scan as populeazaDeviz, without the message box. After each article, resource or
    ''' compound norm it calls setCodSursa on the caller's connection and transaction. Each call
    ''' passes _tipArticol, so the lookup goes to Variante by Simbol. codGrupResursa is a counter
    ''' passed ByRef, so it carries on across rows and across calls.
    ''' </summary>
    Private Sub populeazaDeviz_inclusivCodSursa(ByVal codDeviz As Integer, _
                                                ByRef cnn As SqlClient.SqlConnection, _
                                                ByRef tran As SqlTransaction, _
                                                ByRef ListaCoduriSursaCuTip_Resurse As List(Of cls_CodSursa_CodEx), _
                                                ByRef ListaCoduriSursaCuTip_GrupResursa As List(Of cls_CodSursa_CodEx), _
                                                ByRef codGrupResursa As Long)
        Dim randuriProcesate As New ArrayList

        dsImportDL = CType(arrDevize(codDeviz - 1), dsImportDocLib)
        Dim i As Integer = 0, j As Integer
        j = dsImportDL.Fisier.Rows.Count - 1
        Do
            Dim row As dsImportDocLib.FisierRow
            row = CType(dsImportDL.Fisier.Rows(i), dsImportDocLib.FisierRow)
            If randuriProcesate.IndexOf(row.codLinie) > -1 Then
                i += 1
                Continue Do
            End If

            If eResursaDirecta(row) Then
                Dim simbol As String
                Dim idxRand As Integer
                Dim linieNext5, tip As String

                simbol = row.Linie.Substring(_simbol.IndexInceput, _simbol.Lungime).Trim

                idxRand = dsImportDL.Fisier.Rows.IndexOf(row)
                linieNext5 = ""
                ' The type hint is taken from the line four rows below, as in populeazaDeviz.
                If dsImportDL.Fisier.Rows.Count > idxRand + 4 Then linieNext5 = CType(dsImportDL.Fisier.Rows(idxRand + 4), dsImportDocLib.FisierRow).Linie
                tip = Me.tipResursa(simbol, linieNext5)

                If tip = _tipArticol Then
                    populeazaArticol(row, randuriProcesate, -1, "")
                    setCodSursa(cnn, tran, ListaCoduriSursaCuTip_Resurse, ListaCoduriSursaCuTip_GrupResursa, row, randuriProcesate, _tipArticol, codGrupResursa)
                ElseIf tip = _tipMaterial OrElse tip = _tipManopera OrElse tip = _tipUtilaj OrElse tip = _tipTransport OrElse tip = _tipLista Then
                    populeazaResursaDirecta(row, randuriProcesate, -1, "")
                    setCodSursa(cnn, tran, ListaCoduriSursaCuTip_Resurse, ListaCoduriSursaCuTip_GrupResursa, row, randuriProcesate, _tipArticol, codGrupResursa)
                ElseIf tip = _tipNormaCompusa Then
                    populeazaResurseNormaCompusa(row, randuriProcesate)
                    setCodSursa(cnn, tran, ListaCoduriSursaCuTip_Resurse, ListaCoduriSursaCuTip_GrupResursa, row, randuriProcesate, _tipArticol, codGrupResursa)
                Else
                    If randuriProcesate.IndexOf(row.codLinie) = -1 Then randuriProcesate.Add(row.codLinie)
                End If
            End If  'if eresursa
            i += 1
        Loop While i < j    'randuri deviz

        populeazaFooterDevize(randuriProcesate, codDeviz)


        Dim rowDeviz As dsStructuraImportDocLib.DevizeRow
        rowDeviz = CType(Me.DsStructImport.Devize.Select("codDeviz=" & codDeviz)(0), dsStructuraImportDocLib.DevizeRow)
        rowDeviz.BeginEdit()
        rowDeviz.Populat = True
        rowDeviz.EndEdit()
    End Sub

    ''' <summary>
    ''' Stamps codSursa and codResursa on the rows of the block just processed. The block runs from
    ''' row to the last codLinie in randuriProcesate, so it must be called right after the handler
    ''' that filled that list. An empty list makes the index throw.
    ''' </summary>
    Private Sub setCodSursa(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlTransaction, ByRef ListaCoduriSursaCuTip_Resurse As List(Of cls_CodSursa_CodEx), ByRef ListaCoduriSursaCuTip_GrupResursa As List(Of cls_CodSursa_CodEx), ByRef row As dsImportDocLib.FisierRow, ByRef randuriProcesate As ArrayList, ByVal tipResursa As String, ByRef codGrupResursa As Long)
        Dim sql As String = ""
        Select Case tipResursa
            Case _tipArticol
                sql = "SELECT TOP 1 codVarianta FROM Variante WHERE Simbol"
            Case _tipMaterial
                sql = "SELECT TOP 1 codMaterial FROM MaterialTehnologic WHERE codEx"
            Case _tipManopera
                sql = "SELECT TOP 1 codManopera FROM Manopera WHERE codEx"
            Case _tipUtilaj
                sql = "SELECT TOP 1 codUtilaj FROM Utilaj WHERE codEx"
            Case _tipTransport
                sql = "SELECT TOP 1 codTransport FROM Transport WHERE codEx"
            Case _tipLista
                sql = "SELECT TOP 1 codListaResurse FROM ListaResurse WHERE codEx"
            Case _tipNormaCompusa
                sql = "SELECT TOP 1 codNormaCompusa FROM NormaCompusa WHERE Simbol"
        End Select

        Dim lngCodSursa As Long = 0
        ' If Simbol is DBNull or the type has no query, lngCodSursa stays 0 before it goes to
        ' getCodResursa.
        If Not IsDBNull(row("Simbol")) AndAlso sql <> "" Then
            sql &= "='" & CStr(row("Simbol")).Replace("'", "''") & "'"
            lngCodSursa = Optim.getLongValue(utilDB.executeScalar(sql, cnn, tran))
        End If

        ' Rows with TipResursa 20, 30 or 40 resolve against the group list with base 80000000. All
        ' other rows use the resource list with base 90000000.
        If row.TipResursa = 20 OrElse row.TipResursa = 30 OrElse row.TipResursa = 40 Then
            lngCodSursa = getCodResursa(ListaCoduriSursaCuTip_GrupResursa, lngCodSursa, row.Simbol, row.Tip, 80000000).codResursaSursa
        Else
            lngCodSursa = getCodResursa(ListaCoduriSursaCuTip_Resurse, lngCodSursa, row.Simbol, CStr(row.TipResursa), 90000000).codResursaSursa
        End If

        Dim rwUpd As dsImportDocLib.FisierRow

        ' The codLinie range covers the handled row itself, so row.codSursa is set before the next
        ' loop reads it.
        For Each rwUpd In dsImportDL.Fisier.Select("codLinie>=" & row.codLinie & " AND codLinie<=" & randuriProcesate(randuriProcesate.Count - 1))
            rwUpd.codSursa = lngCodSursa
        Next

        If row.TipResursa >= 1 AndAlso row.TipResursa <= 5 Then
            For Each rwUpd In dsImportDL.Fisier.Select("codLinie>=" & row.codLinie & " AND codLinie<=" & randuriProcesate(randuriProcesate.Count - 1))
                ' For example, TipResursa 2 with codSursa 345 gives 200000345, so codes of
                ' different types cannot collide.
                rwUpd.codResursa = 100000000 * row.TipResursa + row.codSursa
            Next
        Else
            ' Other types share one new group number per call, taken by incrementing the caller's
            ' counter.
            codGrupResursa += 1
            For Each rwUpd In dsImportDL.Fisier.Select("codLinie>=" & row.codLinie & " AND codLinie<=" & randuriProcesate(randuriProcesate.Count - 1))
                rwUpd.codResursa = codGrupResursa
            Next
        End If

    End Sub

End Class
