' Reads a fixed-column materials listing and links its data to the rows of an imported estimate.
' citesteFisierMateriale loads the listing's non-blank lines into FisierMat, runs the header step,
' and then runs incarcaTabelaMateriale. That pass turns material lines into Materiale rows, each
' holding a weight ratio, a name and a unit price per material and estimate. tipResursa classifies
' a resource symbol by its shape. populeazaResursaDirecta groups the four-line block of one
' resource in dsImportDL.Fisier, plus any continuation lines, and stamps every row of the group
' with the parsed position, amounts, type and source, taking weight, name and price from Materiale
' for materials.
Option Compare Text

Imports DevizGeneral
Imports GarneTo.Utilitare
Imports ProiecteNoi.Exporturi
Imports System.IO
Imports DevizD.dsDevizuriOferte
Imports DevizD.dsFisiere
Imports DevizD.dsImportDocLib


Partial Public Class frmImportDocLib
    Inherits System.Windows.Forms.Form

#Region "Variabile"


#End Region

#Region "Procedee + Functii Fisier Materiale"
    ''' <summary>
    ''' Runs in two passes: it first maps each estimate to a span of listing lines, then walks every
    ''' line and builds one Materiale row per distinct symbol and estimate. Its results are read
    ''' later by populeazaResursaDirecta.
    ''' </summary>
    Private Sub incarcaTabelaMateriale()
        Dim cntMat As Integer
        Dim simbMat As String
        Dim greutate As Decimal
        ' Holds, for each estimate, the inclusive range of listing line codes that belong to it,
        ' so a material line can be traced to its estimate.
        Dim tabGreutati As New DataTable
        tabGreutati.Columns.Add("codDeviz", Type.GetType("System.Int32"))
        tabGreutati.Columns.Add("codLinieInceput", Type.GetType("System.Int32"))
        tabGreutati.Columns.Add("codLinieSfarsit", Type.GetType("System.Int32"))

        For Each drDev As dsStructuraImportDocLib.DevizeRow In DsStructImport.Devize.Rows
            ' An estimate's section starts at the first line mentioning both "Deviz" and the
            ' estimate's name; estimates with no such line get no span.
            If Me.DsStructImport.FisierMat.Select("Linie LIKE '%Deviz%' AND Linie LIKE '%" & utilDB.OptimizareStrForSql(drDev.Denumire, True) & "%'").GetUpperBound(0) > -1 Then
                Dim drFis As dsStructuraImportDocLib.FisierMatRow = CType(Me.DsStructImport.FisierMat.Select("Linie LIKE '%Deviz%' AND Linie LIKE '%" & utilDB.OptimizareStrForSql(drDev.Denumire, True) & "%'", "codLinie")(0), dsStructuraImportDocLib.FisierMatRow)
                Dim codLinieInceput As Integer = drFis.codLinie
                ' By default the span runs to the last line of the listing.
                Dim codLinieSfarsit As Integer = CInt(Me.DsStructImport.FisierMat.Compute("MAX(codLinie)", ""))
                ' The span ends at the next later line that mentions "Deviz" without this
                ' estimate's name.
                If Me.DsStructImport.FisierMat.Select("Linie LIKE '%Deviz%' AND Linie NOT LIKE '%" & utilDB.OptimizareStrForSql(drDev.Denumire, True) & "%' AND codLinie>" & drFis.codLinie).GetUpperBound(0) > -1 Then
                    Dim drFisLin As dsStructuraImportDocLib.FisierMatRow = CType(Me.DsStructImport.FisierMat.Select("Linie LIKE '%Deviz%' AND Linie NOT LIKE '%" & utilDB.OptimizareStrForSql(drDev.Denumire, True) & "%' AND codLinie>" & drFis.codLinie, "codLinie")(0), dsStructuraImportDocLib.FisierMatRow)
                    codLinieSfarsit = drFisLin.codLinie
                End If

                Dim drGreutati As DataRow = tabGreutati.NewRow
                drGreutati.BeginEdit()
                drGreutati("coddeviz") = drDev.codDeviz
                drGreutati("codLinieInceput") = codLinieInceput
                drGreutati("codLinieSfarsit") = codLinieSfarsit
                drGreutati.EndEdit()
                tabGreutati.Rows.Add(drGreutati)
            End If

        Next

        ' Pending-material state: symbol, estimate code, name, weight ratio and price, reset to 0,
        ' "", "", 1 and 1 after each store.
        cntMat = 0
        simbMat = ""
        Dim simbDen As String
        Dim preluareTt As Decimal
        simbDen = ""
        greutate = 1
        preluareTt = 1
        For Each dr As dsStructuraImportDocLib.FisierMatRow In DsStructImport.FisierMat.Rows
            ' A material line has a numeric index column and a non-empty symbol column; any other
            ' line may continue the name of the pending material.
            If IsNumeric(dr.Linie.Substring(_indexFisMat.IndexInceput, _indexFisMat.Lungime).Trim()) AndAlso dr.Linie.Substring(_simbolFisMat.IndexInceput, _simbolFisMat.Lungime).Trim() <> "" Then 'daca simbolul >''
                ' When names are collected, a material stays pending until the next material line,
                ' so that continuation lines can extend its name; this stores the previous one.
                If simbMat <> "" AndAlso _preluareDenumire_C6 = True Then
                    DsStructImport.Materiale.AddMaterialeRow(simbMat, greutate, cntMat, simbDen, preluareTt)
                    cntMat = 0
                    simbMat = ""
                    simbDen = ""
                    greutate = 1
                    preluareTt = 1

                End If

                simbMat = dr.Linie.Substring(_simbolFisMat.IndexInceput, _simbolFisMat.Lungime).Trim()
                ' cntMat is always 0 at this point, so lines outside every span are stored under
                ' estimate code 0; otherwise the first matching span gives the code.
                If tabGreutati.Select("codLinieInceput<=" & dr.codLinie & " AND codLinieSfarsit>=" & dr.codLinie).GetUpperBound(0) > -1 Then
                    cntMat = CInt(tabGreutati.Select("codLinieInceput<=" & dr.codLinie & " AND codLinieSfarsit>=" & dr.codLinie)(0)("codDeviz"))
                End If
                ' Only the first occurrence of a symbol within one estimate is kept; a repeat
                ' clears the pending symbol, so it is neither stored nor extended.
                If DsStructImport.Materiale.Select("codMaterial='" & simbMat.Replace("'", "''") & "' AND codDeviz=" & cntMat).GetUpperBound(0) <= -1 Then
                    If IsNumeric(dr.Linie.Substring(_consumFisMat.IndexInceput, _consumFisMat.Lungime).Trim()) AndAlso IsNumeric(dr.Linie.Substring(_greutateFisMat.IndexInceput, _greutateFisMat.Lungime).Trim()) Then
                        Try
                            Dim Gr As Decimal = CDec(Optim.FormatareNumar(dr.Linie.Substring(_greutateFisMat.IndexInceput, _greutateFisMat.Lungime).Trim()))
                            Dim ct As Decimal = CDec(Optim.FormatareNumar(dr.Linie.Substring(_consumFisMat.IndexInceput, _consumFisMat.Lungime).Trim()))
                            If ct <> 0 Then
                                ' Ratio = weight / consumption × 1000; for example, weight 5 and
                                ' consumption 2 give 2500. A zero ratio becomes 1, and zero
                                ' consumption gives 0. Parse errors are swallowed, leaving the
                                ' default 1.
                                greutate = CDec(IIf((Gr / ct) * 1000 = 0, 1, (Gr / ct) * 1000))
                            Else
                                greutate = 0
                            End If

                        Catch
                        End Try
                        Try
                            If _preluareDenumire_C6 Then
                                simbDen = dr.Linie.Substring(_denumireFisMat.IndexInceput, _denumireFisMat.Lungime).Trim()
                            End If

                        Catch ex As Exception
                        End Try
                        Try
                            If _preluarePU_C6 Then
                                ' Pipe characters are stripped before parsing the price; if
                                ' parsing fails, the price stays at its default of 1.
                                preluareTt = CDec(Optim.FormatareNumar(dr.Linie.Substring(_puFisMat.IndexInceput, _puFisMat.Lungime).Trim().Replace("|", "")))

                            End If

                        Catch ex As Exception
                        End Try


                    End If

                    ' Without name collection, the material is stored at once, so no pending state
                    ' carries over to the next line.
                    If _preluareDenumire_C6 = False Then
                        DsStructImport.Materiale.AddMaterialeRow(simbMat, greutate, cntMat, simbDen, preluareTt)
                        cntMat = 0
                        simbMat = ""
                        simbDen = ""
                        greutate = 1
                        preluareTt = 1

                    End If
                Else
                    ' Duplicate symbol: the state is cleared so that the end-of-loop store and
                    ' continuation lines ignore it.
                    cntMat = 0
                    simbMat = ""
                End If
            Else
                ' Continuation lines are longer than 56 characters, have blank index and symbol
                ' columns, and contain "|    | " starting before position 15.
                If dr.Linie.Length > 56 AndAlso dr.Linie.Substring(_indexFisMat.IndexInceput, _indexFisMat.Lungime).Trim() = "" AndAlso dr.Linie.Substring(_simbolFisMat.IndexInceput, _simbolFisMat.Lungime).Trim = "" Then
                    If dr.Linie.IndexOf("|    | ") > -1 AndAlso dr.Linie.IndexOf("|    | ") < 15 Then

                        ' Name text is appended with no separator, only while a name is already
                        ' pending and never from a TOTAL line.
                        If dr.Linie.Substring(_denumireFisMat.IndexInceput, _denumireFisMat.Lungime).Trim <> "" AndAlso dr.Linie.IndexOf("  T O T A L") = -1 AndAlso _preluareDenumire_C6 AndAlso simbDen <> "" Then
                            simbDen = simbDen & dr.Linie.Substring(_denumireFisMat.IndexInceput, _denumireFisMat.Lungime).Trim()
                        End If
                    End If

                End If

            End If

        Next
        ' simbMat can be non-empty here only when names are collected, because otherwise every
        ' material line clears it; this stores the last pending material.
        If simbMat <> "" Then
            If _preluareDenumire_C6 OrElse _preluarePU_C6 Then
                DsStructImport.Materiale.AddMaterialeRow(simbMat, greutate, cntMat, simbDen, preluareTt)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Entry point for a materials listing: it fills FisierMat from the file, then runs the header
    ''' step and the material pass on those rows.
    ''' </summary>
    Public Sub citesteFisierMateriale(ByVal caleFisier As String)
        Dim str As New StreamReader(caleFisier)
        Dim linie As String = ""
        ' Clears rows from any earlier listing, so repeated calls do not mix files.
        Me.DsStructImport.FisierMat.Clear()
        Do
            linie = str.ReadLine

            ' Lines with a form feed (page break) and blank lines are dropped; ReadLine returns
            ' Nothing at end of file, which also ends the loop.
            If Not linie Is Nothing AndAlso linie.IndexOf(ChrW(12)) = -1 AndAlso linie.Trim() <> "" Then
                Me.DsStructImport.FisierMat.AddFisierMatRow(linie)
            End If
        Loop Until linie Is Nothing
        str.Close()
        ' The header step runs before the material pass, and both work on the rows just loaded.
        procesareHeaderFisierMateriale()
        incarcaTabelaMateriale()
    End Sub

#End Region

#Region "Procedee + Functii DocLib"


    ''' <summary>
    ''' Starts from _tipArticol and moves to another type only when the symbol, or the marker in the
    ''' fifth line of its block, matches one of the rules below. _tipTransport is never returned.
    ''' </summary>
    Friend Shared Function tipResursa(ByVal simbol As String, ByVal linia5 As String) As String

        Dim tipRes As String = _tipArticol
        ' The last character of the trimmed symbol; an empty symbol throws here.
        Dim caracterUltim As Char = CChar(simbol.Trim.Substring(simbol.Trim.Length - 1))
        ' Composite-norm shapes include "$12", "L123" and "1234A" (digits followed by one letter).
        If simbol.IndexOf("$"c) = 0 OrElse simbol.IndexOf("COMASAT") = 0 OrElse simbol.IndexOf("COMASA") = 0 OrElse _
            (simbol.IndexOf("L"c) = 0 AndAlso IsNumeric(simbol.Substring(1))) OrElse (Char.IsLetter(caracterUltim) AndAlso IsNumeric(simbol.Trim.Substring(0, simbol.Trim.Length - 1))) Then
            tipRes = _tipNormaCompusa
        ElseIf IsNumeric(simbol) Then
            ' Numeric rules are tested in order. For example, "0012345" is a list because "00" is
            ' checked before length 7; "8991234" and "1234" are equipment, "1234567" is material,
            ' and "12345" is labour.
            If simbol.Length <= 3 AndAlso linia5.IndexOf("D E S C R I E R E:") > -1 Then
                tipRes = _tipNormaCompusa
            ElseIf simbol.IndexOf("00") = 0 Then
                tipRes = _tipLista
            ElseIf simbol.IndexOf("899") = 0 OrElse simbol.Length = 4 Then
                tipRes = _tipUtilaj
            ElseIf simbol.Length = 7 Then
                ' A 7-digit code starting with "889" matches no rule and stays an article, as does
                ' "123" when the description marker is absent.
                If (simbol.IndexOf("889") > 0 OrElse simbol.IndexOf("889") = -1) Then
                    tipRes = _tipMaterial
                End If
            ElseIf simbol.Length = 5 OrElse simbol.Length = 6 Then
                tipRes = _tipManopera
            End If
        ElseIf Not IsNumeric(simbol) Then
            If linia5.IndexOf("D E S C R I E R E:") > -1 Then
                tipRes = _tipNormaCompusa
            End If
        End If
        Return tipRes
    End Function


    ''' <summary>
    ''' Groups the rows of one resource that starts at row and writes the same parsed values into
    ''' each of them. It also records their line codes in randuriProcesate, so the caller can tell
    ''' which lines were consumed.
    ''' </summary>
    Private Sub populeazaResursaDirecta(ByRef row As dsImportDocLib.FisierRow, ByRef randuriProcesate As ArrayList, ByVal nrComp As Integer, ByVal codNorma As String)
        Try
            Dim randuriRD As New ArrayList
            Dim linie As Integer = CInt(row.Linie.Substring(_index.IndexInceput, _index.Lungime).Trim)
            Dim simbol As String = row.Linie.Substring(_simbol.IndexInceput, _simbol.Lungime).Trim
            Dim idx As Integer = Me.dsImportDL.Fisier.Rows.IndexOf(row)
            Dim lin As String = ""
            ' The fifth line of the block is passed to tipResursa; it is empty when the table ends
            ' first.
            If Me.dsImportDL.Fisier.Rows.Count > idx + 4 Then
                lin = CType(Me.dsImportDL.Fisier.Rows(idx + 4), dsImportDocLib.FisierRow).Linie
            End If
            Dim tip As String = Me.tipResursa(simbol, lin)

            Dim um As String = row.Linie.Substring(_um.IndexInceput, _um.Lungime).Trim().Replace(".", "")
            Dim Cant As Decimal = CDec(Optim.FormatareNumar(row.Linie.Substring(_cantitate.IndexInceput, _cantitate.Lungime).Trim()))
            Dim mat As Decimal = 0
            Dim pMat As Decimal = 0
            ' Amounts are parsed only in priced modes (payment statements, or offers with or
            ' without recipe). The unit price is total / quantity; for example, 150 over 3 gives
            ' 50, and zero quantity leaves 0.
            If (_tipImport = tipImportDoclib.situatiiplata) OrElse (_tipImport = tipImportDoclib.oferte AndAlso (_tipFisierO60 = tipFisierO60.cuReteta OrElse _tipFisierO60 = tipFisierO60.faraReteta)) Then
                mat = CDec(Optim.FormatareNumar(row.Linie.Substring(_material.IndexInceput, _material.Lungime).Trim()))
                If Cant <> 0 Then
                    pMat = mat / Cant
                End If
            End If
            Dim idx2 As Integer = Me.dsImportDL.Fisier.Rows.IndexOf(row)
            ' Block layout: row +1 holds labour, +2 equipment, +3 transport and total. These index
            ' reads throw if the block is cut short, and the handler below catches that.
            Dim rowM As dsImportDocLib.FisierRow = CType(Me.dsImportDL.Fisier.Rows(idx2 + 1), dsImportDocLib.FisierRow)
            Dim man As Decimal = 0
            Dim pMan As Decimal = 0
            If (_tipImport = tipImportDoclib.situatiiplata) OrElse (_tipImport = tipImportDoclib.oferte AndAlso (_tipFisierO60 = tipFisierO60.cuReteta OrElse _tipFisierO60 = tipFisierO60.faraReteta)) Then
                man = CDec(Optim.FormatareNumar(rowM.Linie.Substring(_manopera.IndexInceput, _manopera.Lungime).Trim()))
                If Cant <> 0 Then
                    pMan = man / Cant
                End If
            End If
            Dim rowU As dsImportDocLib.FisierRow = CType(Me.dsImportDL.Fisier.Rows(idx2 + 2), dsImportDocLib.FisierRow)
            Dim eMT As Boolean = False
            Dim utilaj As Decimal = 0
            Dim pUt As Decimal = 0
            If (_tipImport = tipImportDoclib.situatiiplata) OrElse (_tipImport = tipImportDoclib.oferte AndAlso (_tipFisierO60 = tipFisierO60.cuReteta OrElse _tipFisierO60 = tipFisierO60.faraReteta)) Then
                utilaj = CDec(Optim.FormatareNumar(rowU.Linie.Substring(_utilaj.IndexInceput, _utilaj.Lungime).Trim()))
                If Cant <> 0 Then
                    pUt = utilaj / Cant
                End If
            ElseIf _tipImport = tipImportDoclib.oferte AndAlso _tipFisierO60 = tipFisierO60.faraRetetaFaraPreturi AndAlso Me.eResursaDirecta(rowU) Then
                eMT = True
            End If

            Dim rowT As dsImportDocLib.FisierRow = CType(Me.dsImportDL.Fisier.Rows(idx2 + 3), dsImportDocLib.FisierRow)
            Dim eT As Boolean = False
            Dim transp As Decimal = 0
            Dim pTr As Decimal = 0
            If (_tipImport = tipImportDoclib.situatiiplata) OrElse (_tipImport = tipImportDoclib.oferte AndAlso (_tipFisierO60 = tipFisierO60.cuReteta OrElse _tipFisierO60 = tipFisierO60.faraReteta)) Then
                transp = CDec(Optim.FormatareNumar(rowT.Linie.Substring(_transport.IndexInceput, _transport.Lungime).Trim()))
                If Cant <> 0 Then
                    pTr = transp / Cant
                End If

            ElseIf _tipImport = tipImportDoclib.oferte AndAlso _tipFisierO60 = tipFisierO60.faraRetetaFaraPreturi AndAlso Me.eResursaDirecta(rowT) Then
                eT = True
            End If

            Dim total As Decimal = 0
            If (_tipImport = tipImportDoclib.situatiiplata) OrElse (_tipImport = tipImportDoclib.oferte AndAlso (_tipFisierO60 = tipFisierO60.cuReteta OrElse _tipFisierO60 = tipFisierO60.faraReteta)) Then
                total = CDec(Optim.FormatareNumar(rowT.Linie.Substring(_total.IndexInceput, _total.Lungime).Trim()))
            End If
            ' The default name joins the name columns of the three following lines with spaces.
            Dim den As String = rowM.Linie.Substring(_denumire.IndexInceput, _denumire.Lungime).Trim & " " & rowU.Linie.Substring(_denumire.IndexInceput, _denumire.Lungime).Trim & " " & rowT.Linie.Substring(_denumire.IndexInceput, _denumire.Lungime).Trim

            randuriRD.Add(row)
            randuriRD.Add(rowM)
            ' In unpriced mode, the name grows only over lines not flagged as another resource. If
            ' rowU starts one, both rowU and rowT are left out of the group.
            If _tipFisierO60 = tipFisierO60.faraRetetaFaraPreturi Then
                den = rowM.Linie.Substring(_denumire.IndexInceput, _denumire.Lungime).Trim
            End If
            If _tipFisierO60 = tipFisierO60.faraRetetaFaraPreturi AndAlso eMT = False Then
                randuriRD.Add(rowU)
                den = rowM.Linie.Substring(_denumire.IndexInceput, _denumire.Lungime).Trim & " " & rowU.Linie.Substring(_denumire.IndexInceput, _denumire.Lungime).Trim
            ElseIf (_tipImport = tipImportDoclib.situatiiplata) OrElse (_tipImport = tipImportDoclib.oferte AndAlso _tipFisierO60 <> tipFisierO60.faraRetetaFaraPreturi) Then
                randuriRD.Add(rowU)
            End If
            If _tipFisierO60 = tipFisierO60.faraRetetaFaraPreturi AndAlso eMT = False AndAlso eT = False Then
                randuriRD.Add(rowT)
                den = rowM.Linie.Substring(_denumire.IndexInceput, _denumire.Lungime).Trim & " " & rowU.Linie.Substring(_denumire.IndexInceput, _denumire.Lungime).Trim & " " & rowT.Linie.Substring(_denumire.IndexInceput, _denumire.Lungime).Trim
            ElseIf (_tipImport = tipImportDoclib.situatiiplata) OrElse (_tipImport = tipImportDoclib.oferte AndAlso _tipFisierO60 <> tipFisierO60.faraRetetaFaraPreturi) Then
                randuriRD.Add(rowT)
            End If
            ' Nothing follows the block, so there are no continuation lines to check.
            If Me.dsImportDL.Fisier.Rows.IndexOf(rowT) + 1 >= Me.dsImportDL.Fisier.Rows.Count Then
                GoTo completareRanduri
            End If
            Dim rowfin As dsImportDocLib.FisierRow = CType(Me.dsImportDL.Fisier.Rows(Me.dsImportDL.Fisier.Rows.IndexOf(rowT) + 1), dsImportDocLib.FisierRow)

            ' The limit comes from the estimate of the row after the block. It is that estimate's
            ' codLinieIncepFooter. When the block ends the file or that estimate is not in Devize,
            ' no continuation lines are taken.
            If Me.DsStructImport.Devize.Select("coddeviz=" & rowfin.codDeviz).Length = 0 Then
                GoTo completareRanduri
            End If
            Dim linieFin As Integer = CInt(Me.DsStructImport.Devize.Select("coddeviz=" & rowfin.codDeviz)(0)("codLinieIncepFooter").ToString)

            ' Continuation lines are gathered only in the priced modes.
            If Not (_tipImport = tipImportDoclib.situatiiplata OrElse _
            _tipImport = tipImportDoclib.oferte AndAlso (_tipFisierO60 = tipFisierO60.cuReteta OrElse _tipFisierO60 = tipFisierO60.faraReteta)) Then
                GoTo completareRanduri
            End If
            ' Continuation lines are gathered until the next resource, a dashed separator, the
            ' description marker, the component marker, or a line past the footer start. Each one
            ' adds its name text.
            While Not Me.eResursaDirecta(rowfin) AndAlso rowfin.Linie.IndexOf("----------------------------------------------------") = -1 AndAlso rowfin.Linie.IndexOf("- D E S C R I E R E:") = -1 AndAlso rowfin.codLinie <= linieFin AndAlso rowfin.Linie.IndexOf(">>> componenta") = -1
                den = den & " " & rowfin.Linie.Substring(_denumire.IndexInceput, _denumire.Lungime).Trim
                randuriRD.Add(rowfin)
                Dim idxFin As Integer = Me.dsImportDL.Fisier.Rows.IndexOf(rowfin) + 1
                If idxFin >= Me.dsImportDL.Fisier.Rows.Count Then
                    GoTo completareRanduri
                End If
                rowfin = CType(Me.dsImportDL.Fisier.Rows(Me.dsImportDL.Fisier.Rows.IndexOf(rowfin) + 1), dsImportDocLib.FisierRow)
            End While
' Every grouped row gets identical values, so any of its lines identifies the resource.
completareRanduri:
            For Each dr As dsImportDocLib.FisierRow In randuriRD
                dr.BeginEdit()
                dr.Pozitie = linie
                dr.Simbol = simbol
                dr.Tip = tip
                dr.UM = um
                dr.Cantitate = Cant
                dr.PUMateriale = pMat
                dr.PUManopera = pMan
                dr.PUUtilaje = pUt
                dr.PUTransport = pTr
                dr.TotalMateriale = mat
                dr.TotalManopera = man
                dr.TotalUtilaje = utilaj
                dr.TotalTransport = transp
                dr.Total = total
                dr.Denumire = den
                Select Case tip
                    Case _tipArticol
                        dr.Sursa = "A"
                        dr.TipResursa = 30
                    Case _tipNormaCompusa
                        dr.Sursa = "NC"
                        dr.TipResursa = 20
                    Case Else
                        ' Other types count as recipe lines ("L") when the table already has a row
                        ' at the same position typed with the literal 'Articol' or 'NormaCompusa'.
                        ' Otherwise they are direct resources ("D", 40). For types outside the
                        ' inner list, TipResursa is left unchanged.
                        If Me.dsImportDL.Fisier.Select("Pozitie=" & linie & " AND (Tip='Articol' OR Tip='NormaCompusa')").Length > 0 Then
                            dr.Sursa = "L"
                            Select Case tip
                                Case _tipMaterial
                                    dr.TipResursa = 1
                                Case _tipManopera
                                    dr.TipResursa = 2
                                Case _tipUtilaj
                                    dr.TipResursa = 3
                                Case _tipTransport
                                    dr.TipResursa = 4
                            End Select
                        Else
                            dr.Sursa = "D"
                            dr.TipResursa = 40
                        End If

                End Select
                ' Materials take weight, name and price from Materiale, matching first by symbol
                ' and the row's estimate, then by symbol alone. Without a match, weight and price
                ' are 1 and the name is empty; with the name flag on, that empty name replaces the
                ' one built above.
                If tip = _tipMaterial Then
                    Dim greut As Decimal = 1
                    Dim den2 As String = ""
                    Dim PU As Decimal = 1
                    If Me.DsStructImport.Materiale.Select("codMaterial='" & simbol & "' AND codDeviz=" & row.codDeviz).GetUpperBound(0) > -1 Then
                        Dim drGreutate As DataRow = Me.DsStructImport.Materiale.Select("codMaterial='" & simbol & "' AND codDeviz=" & row.codDeviz)(0)
                        greut = CDec(drGreutate("Greutate").ToString)
                        If _preluareDenumire_C6 Then den2 = drGreutate("Denumire").ToString
                        If _preluarePU_C6 Then PU = CDec(drGreutate("PretUnitar").ToString)
                    ElseIf Me.DsStructImport.Materiale.Select("codMaterial='" & simbol & "'").GetUpperBound(0) > -1 Then
                        Dim drGreutate As DataRow = Me.DsStructImport.Materiale.Select("codMaterial='" & simbol & "'")(0)
                        greut = CDec(drGreutate("Greutate").ToString)
                        If _preluareDenumire_C6 Then den2 = drGreutate("Denumire").ToString
                        If _preluarePU_C6 Then PU = CDec(drGreutate("PretUnitar").ToString)
                    End If
                    dr.Greutate = greut
                    If _preluareDenumire_C6 Then dr.Denumire = den2
                    If _preluarePU_C6 Then dr.PUMateriale = PU
                End If

                ' Links every grouped row to the component number and composite norm supplied by
                ' the caller.
                dr.NrComponenta = nrComp
                dr.codNormaCompusa = codNorma
                dr.EndEdit()
                ' Records each consumed line code so the caller can skip these lines.
                randuriProcesate.Add(dr.codLinie)
            Next
        Catch ex As Exception
            ' Any failure shows its message and ends the method; rows already stamped keep their
            ' new values.
            MessageBox.Show(ex.Message)
        End Try

    End Sub
#End Region

End Class
