' Turns the parsed lines of imported files into import structures, then writes the selected devize
' to the database in one transaction. populeazaDevize walks the checked deviz nodes of the tree
' and loads each deviz's line table into the shared dsImportWD field. It dispatches each line that
' eResursaDirecta accepts to a populating helper by resource type, and ends with
' populeazaFooterDevize, which turns the footer section into Recapitulatii rows and the TVA rate.
' For one deviz, all these steps share a list of processed line codes, so lines consumed as
' continuations are not read again. Option Compare Text makes VB's own = and <> string comparisons
' case-insensitive; IndexOf, StartsWith and DataTable filter expressions are not affected.
Option Compare Text

Imports System.Data.SqlClient
Imports Microsoft.Office.Interop


Imports System.Data.OleDb

Imports GarneTo.Utilitare


Partial Public Class frmImportWinDev
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region ' Declarations()

#Region "Populate devize"

    ''' <summary>
    ''' Three nested loops follow the tree shape investment, object, deviz, and only checked deviz
    ''' nodes are imported. A node's Tag is its 1-based position in arrDevize, hence the -1 below,
    ''' and the same Tag is later passed as the deviz code.
    ''' </summary>
    Private Sub populeazaDevize()
        For Each nodInvestitie As TreeNode In trvDevize.Nodes
            For Each nodObiect As TreeNode In nodInvestitie.Nodes
                For Each nodDeviz As TreeNode In nodObiect.Nodes
                    If nodDeviz.Checked Then
                        Dim indexRand, primulRand, ultimulRand As Integer
                        ' Holds line codes already consumed, either by this loop or by the helpers
                        ' it calls; the helpers add continuation lines here so that this loop
                        ' skips them. A fresh list per deviz keeps the codes of different devize
                        ' apart.
                        Dim randuriProcesate As New ArrayList
                        ' The shared field must be assigned here, because the populate helpers and
                        ' populeazaFooterDevize read dsImportWD rather than a parameter. It
                        ' therefore has to stay on this deviz until its footer has been read.
                        dsImportWD = CType(arrDevize(CInt(nodDeviz.Tag) - 1), dsImportWinDev)
                        primulRand = 0
                        ultimulRand = dsImportWD.Fisier.Rows.Count - 1
                        indexRand = primulRand
                        Do While indexRand <= ultimulRand
                            Dim rand As dsImportWinDev.FisierRow = CType(dsImportWD.Fisier.Rows(indexRand), dsImportWinDev.FisierRow)
                            ' A skipped row still reports one progress unit, so each row visited
                            ' by this loop produces one ReportProgress(1) from it.
                            If randuriProcesate.IndexOf(rand.codLinie) > -1 Then
                                indexRand += 1
                                bwPrelucrareFisWinDev.ReportProgress(1)
                            Else
                                If eResursaDirecta(rand, False) Then
                                    ' The symbol is cut from the fixed columns described by
                                    ' _simbol; tipResursa maps it to one of the type constants
                                    ' that the Select Case dispatches on.
                                    Dim simbol As String = rand.Linie.Substring(_simbol.IndexInceput, _simbol.Lungime).Trim()
                                    Dim tip As String = tipResursa(simbol)
                                    Select Case tip
                                        Case _tipArticol
                                            populeazaArticol(rand, randuriProcesate, -1, "", -1)
                                        Case _tipMaterial, _tipManopera, _tipUtilaj, _tipTransport, _tipLista
                                            populeazaResursaDirecta(rand, randuriProcesate, -1, "", -1, "nedefinit")
                                        Case _tipNormaCompusa
                                            populeazaResurseNormaCompusa(rand, randuriProcesate)
                                        ' Lines of any other type are only marked as processed, so
                                        ' the footer pass will not read them as items.
                                        Case Else
                                            If randuriProcesate.IndexOf(rand.codLinie) = -1 Then
                                                randuriProcesate.Add(rand.codLinie)
                                            End If
                                    End Select
                                End If
                                indexRand += 1
                                bwPrelucrareFisWinDev.ReportProgress(1)
                            End If
                        Loop
                        ' Runs after every row of this deviz has been visited, so the footer pass
                        ' sees the complete processed list.
                        populeazaFooterDevize(randuriProcesate, CInt(nodDeviz.Tag.ToString()))
                    End If
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Returns the non-blank elements of arr, in order and untrimmed; for example {"Profit", "", "
    ''' ", "5"} gives {"Profit", "5"}. An empty or all-blank input gives a zero-length array,
    ''' because rezultat starts as rezultat(-1).
    ''' </summary>
    Private Function eliminareSpatiiArrString(ByVal arr() As String) As String()
        Dim rezultat(-1) As String
        Dim contor As Integer = 0
        Dim element As String
        For Each element In arr
            If element.Trim() <> "" Then
                ' Grows the array by one slot per kept element; Preserve keeps the elements
                ' already copied.
                ReDim Preserve rezultat(contor)
                rezultat(contor) = element
                contor += 1
            End If
        Next
        Return rezultat
    End Function

    ''' <summary>
    ''' Reads the lines between the 'Alte cheltuieli directe:' and 'Total cheltuieli directe:'
    ''' markers into Recapitulatii rows, each added with 0 as the last argument. It then reads the
    ''' indirect or overhead rate (added with 1), the profit rate (added with 2) and the TVA rate
    ''' from lines after that total. It skips lines already in randuriProcesate and adds every line
    ''' it consumes.
    ''' </summary>
    Private Sub populeazaFooterDevize(ByRef randuriProcesate As ArrayList, ByVal codDeviz As Integer)
        Dim rowDeviz As dsImportWinDev.DevizeRow = CType(DsStructImport.Devize.Select("codDeviz=" & codDeviz)(0), dsImportWinDev.DevizeRow)
        ' Without an 'Alte cheltuieli directe:' line, nothing is added for this deviz and its TVA
        ' is left unchanged.
        If dsImportWD.Fisier.Select("coddeviz=" & rowDeviz.codDeviz & " AND Linie LIKE '%Alte cheltuieli directe:%'").GetUpperBound(0) = -1 Then
            Exit Sub
        End If
        Dim valori() As String
        ' The section is bounded by line codes rather than row positions, and the end marker must
        ' exist because its first match is indexed directly.
        Dim codLinieInceput As Integer = CInt(dsImportWD.Fisier.Select("coddeviz=" & rowDeviz.codDeviz & " AND Linie LIKE '%Alte cheltuieli directe:%'")(0)("codLinie").ToString())
        Dim codLinieSfarsit As Integer = CInt(dsImportWD.Fisier.Select("coddeviz=" & rowDeviz.codDeviz & " AND Linie LIKE '%Total cheltuieli directe:%'")(0)("codLinie").ToString())
        Dim indexIndirecte, indexProfit, indexTVA As Integer
        Dim linie As String
        Dim procentIndirecte, procentProfit, cotaTVA As Decimal
        Dim textProfit, textTVA As String

        ' The filter is strict, so neither marker line is ever read as an item.
        For Each rand As dsImportWinDev.FisierRow In dsImportWD.Fisier.Select("codLinie > " & codLinieInceput & " AND codLinie < " & codLinieSfarsit)
            If randuriProcesate.IndexOf(rand.codLinie) <= -1 Then
                randuriProcesate.Add(rand.codLinie)
                Dim denumire As String = ""
                Dim valoare As Decimal = 0D
                Dim aplicatMaterial As Boolean = False
                Dim aplicatManopera As Boolean = False
                Dim aplicatUtilaj As Boolean = False
                Dim aplicatTransport As Boolean = False
                Dim aplicatGreutateMaterial As Boolean = False
                Dim aplicatOreManopera As Boolean = False
                Dim textLinie As String = rand.Linie.Trim()
                ' Lookahead below works by position in the Fisier table, while the section bounds
                ' above use codLinie.
                Dim indexRand As Integer = dsImportWD.Fisier.Rows.IndexOf(rand)
                Dim randUrmator As dsImportWinDev.FisierRow = CType(dsImportWD.Fisier.Rows(indexRand + 1), dsImportWinDev.FisierRow)
                ' A following row is joined as a continuation while it has no '*', no '+' and no
                ' '-' at or before column _index.IndexInceput, or whenever it contains '%'. Each
                ' joined row is marked processed, and randUrmator stops on the first row that is
                ' not a continuation.
                While (randUrmator.Linie.IndexOf("*") = -1 AndAlso randUrmator.Linie.IndexOf("+") = -1 AndAlso (randUrmator.Linie.IndexOf("-"c) = -1 OrElse randUrmator.Linie.IndexOf("-") > _index.IndexInceput)) OrElse randUrmator.Linie.IndexOf("%") > -1
                    indexRand += 1
                    textLinie &= randUrmator.Linie.Trim()
                    randuriProcesate.Add(randUrmator.codLinie)
                    randUrmator = CType(dsImportWD.Fisier.Rows(indexRand + 1), dsImportWinDev.FisierRow)
                End While
                ' randUrmator and randUrmator2 are the two rows after the joined item text.
                ' Exception rules can point to them with NrLinie 1 and 2, and the dialog shows
                ' them.
                Dim randUrmator2 As dsImportWinDev.FisierRow = CType(dsImportWD.Fisier.Rows(indexRand + 2), dsImportWinDev.FisierRow)
                ' The text is split on - : % = and space, blanks are dropped, and the words before
                ' the first numeric word form the name.
                Dim cuvinte() As String = eliminareSpatiiArrString(textLinie.Split(New Char() {"-"c, ":"c, "%"c, "="c, " "c}))
                Dim indexCuvant As Integer
                For indexCuvant = 0 To cuvinte.GetUpperBound(0)
                    If IsNumeric(cuvinte(indexCuvant).Trim()) Then Exit For
                    denumire = denumire & cuvinte(indexCuvant).Trim() & " "
                Next
                denumire = denumire.Trim()
                ' Branching depends on where the first number sits. A number before the last word
                ' takes this branch. A number that is the last word takes the Else branch: 'Cota
                ' aprovizionare: 2 %' gives the words Cota, aprovizionare, 2, and indexCuvant 2
                ' equals the upper bound. When there is no number at all, indexCuvant ends one
                ' past the bound and the value stays 0.
                If indexCuvant < cuvinte.GetUpperBound(0) Then
                    valoare = CDec(Optim.FormatareNumarComplexa(cuvinte(indexCuvant)))
                    Dim denInvestitie As String = CStr(DsStructImport.Investitii.Select("codInvestitie=" & rand.codInvestitie)(0)("Denumire"))
                    Dim denObiect As String = CStr(DsStructImport.Obiecte.Select("codObiect=" & rand.codObiect)(0)("Denumire"))
                    Dim denDeviz As String = rowDeviz.Denumire
                    Dim textComplet As String = rand.Linie & vbCrLf & randUrmator.Linie & vbCrLf & randUrmator2.Linie
                    Dim denIndice As String = denumire
                    Dim valoareImplicita As Decimal = 0D
                    ' An exception stored for this name with Retine set can supply the value.
                    ' NrLinie picks the item line (0), the next row (1) or, for any other value,
                    ' the row after that; Index picks the piece after splitting on '=' and '*'.
                    ' Its value and flags are used only when that piece is numeric.
                    If DsStructImport.Exceptii.Select("Denumire='" & denumire.Trim().Replace("'", "''") & "' AND Retine=TRUE").GetUpperBound(0) > -1 Then
                        Dim exceptie As dsImportWinDev.ExceptiiRow = CType(DsStructImport.Exceptii.Select("Denumire='" & denumire.Trim().Replace("'", "''") & "'")(0), dsImportWinDev.ExceptiiRow)
                        Dim linieExceptie As String = CStr(IIf(exceptie.NrLinie = 0, rand.Linie, IIf(exceptie.NrLinie = 1, randUrmator.Linie, randUrmator2.Linie)))
                        Dim parti() As String = linieExceptie.Split(New Char() {"="c, "*"c})
                        If parti.GetUpperBound(0) >= exceptie.Index AndAlso IsNumeric(parti(exceptie.Index).Trim()) Then
                            valoare = CDec(parti(exceptie.Index).Trim())
                            aplicatMaterial = exceptie.AplicatMaterial
                            aplicatManopera = exceptie.AplicatManopera
                            aplicatUtilaj = exceptie.AplicatUtilaj
                            aplicatTransport = exceptie.AplicatTransport
                            aplicatGreutateMaterial = exceptie.AplicatGreutateMaterial
                            aplicatOreManopera = exceptie.AplicatOreManopera
                        End If
                    End If
                    ' If the value is still zero, the user is asked through the dialog. On Cancel
                    ' the row is still added below, with value 0 and the flags unchanged.
                    If valoare = 0 Then
                        Dim frm As frmEditIndiceRecapImpDocLib = New frmEditIndiceRecapImpDocLib(denInvestitie, denObiect, denDeviz, textComplet, denIndice, valoareImplicita, aplicatMaterial, aplicatManopera, aplicatUtilaj, aplicatTransport, aplicatGreutateMaterial, aplicatOreManopera, rowDeviz.codDeviz, DsStructImport.Recapitulatii, DsStructImport.Exceptii)
                        If frm.ShowDialog() = DialogResult.OK Then
                            denumire = frm.txtDenumireIndice.Text
                            valoare = CDec(Optim.FormatareNumarComplexa(frm.txtValoare.Text))
                            ' Names with these prefixes always apply to material, or to material
                            ' weight, whatever the checkbox says.
                            If denumire.StartsWith("Cota aprovizionare") Then
                                aplicatMaterial = True
                            Else
                                aplicatMaterial = frm.chkMaterial.Checked
                            End If
                            aplicatManopera = frm.chkManopera.Checked
                            aplicatUtilaj = frm.chkUtilaj.Checked
                            aplicatTransport = frm.chkTransport.Checked
                            If denumire.StartsWith("MANIPULARE MANUALA") OrElse denumire.StartsWith("MANIPULARE MECANICA") Then
                                aplicatGreutateMaterial = True
                            Else
                                aplicatGreutateMaterial = frm.chkGreutMat.Checked
                            End If
                            aplicatOreManopera = frm.chkOreManop.Checked
                        End If
                    End If
                    ' The prefix rule is repeated here so names valued from the text or from an
                    ' exception get the same forced flags; StartsWith is case-sensitive despite
                    ' Option Compare Text.
                    If denumire.StartsWith("Cota aprovizionare") Then
                        aplicatMaterial = True
                    End If
                    If denumire.StartsWith("MANIPULARE MANUALA") OrElse denumire.StartsWith("MANIPULARE MECANICA") Then
                        aplicatGreutateMaterial = True
                    End If
                    DsStructImport.Recapitulatii.AddRecapitulatiiRow(denumire, valoare, rowDeviz.codDeviz, aplicatMaterial, aplicatManopera, aplicatUtilaj, aplicatTransport, aplicatGreutateMaterial, aplicatOreManopera, 0)
                    ' A calculation row is marked processed only when it has no '-' at or before
                    ' _index.IndexInceput. A row that does have one is still read as an item of
                    ' its own by this loop.
                    If randUrmator.Linie.IndexOf("-"c) = -1 OrElse randUrmator.Linie.IndexOf("-") > _index.IndexInceput Then
                        randuriProcesate.Add(randUrmator.codLinie)
                    End If
                    If randUrmator2.Linie.IndexOf("-"c) = -1 OrElse randUrmator2.Linie.IndexOf("-") > _index.IndexInceput Then
                        randuriProcesate.Add(randUrmator2.codLinie)
                    End If
                Else
                    If indexCuvant = cuvinte.GetUpperBound(0) Then
                        valoare = CDec(Optim.FormatareNumarComplexa(cuvinte(indexCuvant).Trim()))
                    End If
                    If randUrmator.Linie.IndexOf("-"c) = -1 OrElse randUrmator.Linie.IndexOf("-") > _index.IndexInceput Then
                        If randUrmator2.Linie.IndexOf("-"c) = -1 OrElse randUrmator2.Linie.IndexOf("-") > _index.IndexInceput Then
                            If randUrmator.Linie.IndexOf("Total cheltuieli directe:") = -1 AndAlso randUrmator2.Linie.IndexOf("Total cheltuieli directe:") = -1 Then
                                Dim textRanduri As String = randUrmator.Linie.Trim() & randUrmator2.Linie.Trim()
                                ' The two joined rows are scanned between the first '(' and the
                                ' first ')', and that text is split on '+' into manopera, utilaj
                                ' and transport terms, in that order; three terms are needed. A
                                ' term whose factor after '*' parses to zero turns its flag off,
                                ' and any other term turns it on. For '(x*1+y*0+z*1)' the factors
                                ' are 1, 0 and 1, so only utilaj is off.
                                Dim componente() As String = textRanduri.Substring(textRanduri.IndexOf("("c) + 1, textRanduri.IndexOf(")"c) - textRanduri.IndexOf("("c) - 1).Split(New Char() {"+"c, "("c, ")"c})
                                If componente(0).IndexOf("*"c) > -1 AndAlso CDec(Optim.FormatareNumarComplexa(componente(0).Substring(componente(0).IndexOf("*"c) + 1))) = 0 Then
                                    aplicatManopera = False
                                Else
                                    aplicatManopera = True
                                End If
                                If componente(1).IndexOf("*"c) > -1 AndAlso CDec(Optim.FormatareNumarComplexa(componente(1).Substring(componente(1).IndexOf("*"c) + 1))) = 0 Then
                                    aplicatUtilaj = False
                                Else
                                    aplicatUtilaj = True
                                End If
                                If componente(2).IndexOf("*"c) > -1 AndAlso CDec(Optim.FormatareNumarComplexa(componente(2).Substring(componente(2).IndexOf("*"c) + 1))) = 0 Then
                                    aplicatTransport = False
                                Else
                                    aplicatTransport = True
                                End If
                                If valoare = 0 Then
                                    ' When the item line gave no value, the factor between ')' and
                                    ' '=' is read as a fraction and scaled to a percentage, so a
                                    ' factor of 0.05 is stored as 5.
                                    Dim textProcent As String = textRanduri.Substring(textRanduri.IndexOf(")"c) + 1, textRanduri.IndexOf("="c) - textRanduri.IndexOf(")"c) - 1).Trim().Replace("*"c, " "c)
                                    valoare = CDec(Optim.FormatareNumarComplexa(textProcent.Trim())) * 100
                                End If
                                randuriProcesate.Add(randUrmator.codLinie)
                                randuriProcesate.Add(randUrmator2.codLinie)
                            End If
                        End If
                    End If
                    ' This is the same exception and dialog fallback as the first branch, but
                    ' names do not force material flags here. Rows holding the 'Total cheltuieli
                    ' directe:' text are never marked processed.
                    If valoare = 0 Then
                        Dim denInvestitie As String = CStr(DsStructImport.Investitii.Select("codInvestitie=" & rand.codInvestitie)(0)("Denumire"))
                        Dim denObiect As String = CStr(DsStructImport.Obiecte.Select("codObiect=" & rand.codObiect)(0)("Denumire"))
                        Dim denDeviz As String = rowDeviz.Denumire
                        Dim textComplet As String = rand.Linie & vbCrLf & randUrmator.Linie & vbCrLf & randUrmator2.Linie
                        Dim denIndice As String = denumire
                        Dim valoareImplicita As Decimal = 0D
                        If DsStructImport.Exceptii.Select("Denumire='" & denumire.Trim().Replace("'", "''") & "' AND Retine=TRUE").GetUpperBound(0) > -1 Then
                            Dim exceptie As dsImportWinDev.ExceptiiRow = CType(DsStructImport.Exceptii.Select("Denumire='" & denumire.Trim().Replace("'", "''") & "'")(0), dsImportWinDev.ExceptiiRow)
                            Dim linieExceptie As String = CStr(IIf(exceptie.NrLinie = 0, rand.Linie, IIf(exceptie.NrLinie = 1, randUrmator.Linie, randUrmator2.Linie)))
                            Dim parti() As String = linieExceptie.Split(New Char() {"="c, "*"c})
                            If parti.GetUpperBound(0) >= exceptie.Index AndAlso IsNumeric(parti(exceptie.Index).Trim()) Then
                                valoare = CDec(parti(exceptie.Index).Trim())
                                aplicatMaterial = exceptie.AplicatMaterial
                                aplicatManopera = exceptie.AplicatManopera
                                aplicatUtilaj = exceptie.AplicatUtilaj
                                aplicatTransport = exceptie.AplicatTransport
                                aplicatGreutateMaterial = exceptie.AplicatGreutateMaterial
                                aplicatOreManopera = exceptie.AplicatOreManopera
                            End If
                        End If
                        If valoare = 0 Then
                            Dim frm As frmEditIndiceRecapImpDocLib = New frmEditIndiceRecapImpDocLib(denInvestitie, denObiect, denDeviz, textComplet, denIndice, valoareImplicita, aplicatMaterial, aplicatManopera, aplicatUtilaj, aplicatTransport, aplicatGreutateMaterial, aplicatOreManopera, rowDeviz.codDeviz, DsStructImport.Recapitulatii, DsStructImport.Exceptii)
                            If frm.ShowDialog() = DialogResult.OK Then
                                denumire = frm.txtDenumireIndice.Text
                                valoare = CDec(Optim.FormatareNumarComplexa(frm.txtValoare.Text))
                                aplicatMaterial = frm.chkMaterial.Checked
                                aplicatManopera = frm.chkManopera.Checked
                                aplicatUtilaj = frm.chkUtilaj.Checked
                                aplicatTransport = frm.chkTransport.Checked
                                aplicatGreutateMaterial = frm.chkGreutMat.Checked
                                aplicatOreManopera = frm.chkOreManop.Checked
                            End If
                        End If
                        If randUrmator.Linie.IndexOf("-"c) = -1 OrElse randUrmator.Linie.IndexOf("-") > _index.IndexInceput Then
                            If randUrmator.Linie.IndexOf("Total cheltuieli directe:") = -1 Then
                                randuriProcesate.Add(randUrmator.codLinie)
                            End If
                        End If
                        If randUrmator2.Linie.IndexOf("-"c) = -1 OrElse randUrmator2.Linie.IndexOf("-") > _index.IndexInceput Then
                            If randUrmator2.Linie.IndexOf("Total cheltuieli directe:") = -1 Then
                                randuriProcesate.Add(randUrmator2.codLinie)
                            End If
                        End If
                        DsStructImport.Recapitulatii.AddRecapitulatiiRow(denumire, valoare, rowDeviz.codDeviz, aplicatMaterial, aplicatManopera, aplicatUtilaj, aplicatTransport, aplicatGreutateMaterial, aplicatOreManopera, 0)
                    Else
                        DsStructImport.Recapitulatii.AddRecapitulatiiRow(denumire, valoare, rowDeviz.codDeviz, aplicatMaterial, aplicatManopera, aplicatUtilaj, aplicatTransport, aplicatGreutateMaterial, aplicatOreManopera, 0)
                    End If
                End If
            End If
        Next

        ' The indirect rate comes from the row after the first 'Cheltuieli indirecte:' line past
        ' the direct total, falling back to 'Regie intreprindere:'. The second-to-last piece after
        ' splitting on '*' and '=' is the fraction: '1000 * 0.10 = 100' yields 0.10, which is
        ' stored as 10. If neither line exists, no indirect row is added.
        If dsImportWD.Fisier.Select("coddeviz=" & rowDeviz.codDeviz & " AND Linie LIKE '%Cheltuieli indirecte:%' AND codLinie >" & codLinieSfarsit).Length > 0 Then
            indexIndirecte = dsImportWD.Fisier.Rows.IndexOf(dsImportWD.Fisier.Select("coddeviz=" & rowDeviz.codDeviz & " AND Linie LIKE '%Cheltuieli indirecte:%' AND codLinie >" & codLinieSfarsit)(0))
            linie = dsImportWD.Fisier.Rows(indexIndirecte + 1)("Linie").ToString()
            valori = linie.Split(New Char() {"*"c, "="c})
            procentIndirecte = CDec(Optim.FormatareNumarComplexa(valori(valori.GetUpperBound(0) - 1))) * 100
            DsStructImport.Recapitulatii.AddRecapitulatiiRow("Cheltuieli indirecte", procentIndirecte, rowDeviz.codDeviz, True, True, True, True, False, False, 1)
        ElseIf dsImportWD.Fisier.Select("coddeviz=" & rowDeviz.codDeviz & " AND Linie LIKE '%Regie intreprindere:%' AND codLinie >" & codLinieSfarsit).Length > 0 Then
            indexIndirecte = dsImportWD.Fisier.Rows.IndexOf(dsImportWD.Fisier.Select("coddeviz=" & rowDeviz.codDeviz & " AND Linie LIKE '%Regie intreprindere:%' AND codLinie >" & codLinieSfarsit)(0))
            linie = dsImportWD.Fisier.Rows(indexIndirecte + 1)("Linie").ToString()
            valori = linie.Split(New Char() {"*"c, "="c})
            procentIndirecte = CDec(Optim.FormatareNumarComplexa(valori(valori.GetUpperBound(0) - 1))) * 100
            DsStructImport.Recapitulatii.AddRecapitulatiiRow("Regie intreprindere", procentIndirecte, rowDeviz.codDeviz, True, True, True, True, False, False, 1)
        End If

        ' A 'Profit:' line after the direct total must exist, because the first match is indexed
        ' directly. The rate is the text between the first '*' and the first '=' on the next row,
        ' times 100.
        indexProfit = dsImportWD.Fisier.Rows.IndexOf(dsImportWD.Fisier.Select("coddeviz=" & rowDeviz.codDeviz & " AND Linie LIKE '%Profit:%' AND codLinie >" & codLinieSfarsit)(0))
        linie = dsImportWD.Fisier.Rows(indexProfit + 1)("Linie").ToString()
        textProfit = linie.Substring(linie.IndexOf("*") + 1, linie.IndexOf("=") - linie.IndexOf("*") - 1)
        procentProfit = CDec(Optim.FormatareNumarComplexa(textProfit.Trim())) * 100
        DsStructImport.Recapitulatii.AddRecapitulatiiRow("Profit", procentProfit, rowDeviz.codDeviz, True, True, True, True, False, False, 2)

        ' When there is no TVA line, the lookup throws; the empty Catch then leaves indexTVA at 0,
        ' which selects the default rate of 19.
        Try
            indexTVA = Optim.getIntegerValue(dsImportWD.Fisier.Rows.IndexOf(dsImportWD.Fisier.Select("coddeviz=" & rowDeviz.codDeviz & " AND Linie LIKE '%TVA%' AND codLinie >" & codLinieSfarsit)(0)))
        Catch ex As Exception
        End Try
        If indexTVA = 0 Then
            cotaTVA = 19
        Else
            ' Unlike profit, the TVA rate is read from the matched line itself and is already a
            ' percentage, so '%' is removed and no scaling is applied.
            linie = dsImportWD.Fisier.Rows(indexTVA)("Linie").ToString()
            textTVA = linie.Substring(linie.IndexOf("*") + 1, linie.IndexOf("=") - linie.IndexOf("*") - 1)
            cotaTVA = CDec(Optim.FormatareNumarComplexa(textTVA.Replace("%", "").Trim()))
        End If
        rowDeviz.TVA = cotaTVA
    End Sub

#End Region ' Poopulate devize

    ''' <summary>
    ''' Runs the database side of the import over one connection and transaction.
    ''' transferDevizeSelectate returns the investment code, the codes of its devize are looked up,
    ''' and these are recalculated and passed to updateCodSursa before the commit. Any exception is
    ''' shown with its full text.
    ''' </summary>
    Private Sub importaWinDev()
        Dim con As New SqlConnection(utilDB.dataBaseConnectionString)
        con.Open()
        Dim codInvestitieImport As Long
        Dim tran As SqlTransaction = con.BeginTransaction()
        Try
            codInvestitieImport = transferDevizeSelectate(con, tran)
            clsGetCod.SalvareCod()
            Dim cmd As SqlCommand
            Dim coduriDeviz As String = UtilInv.getCoduriDeviz(codInvestitieImport.ToString(), con, tran)
            ' The command is bound to the open transaction, which SqlClient requires for commands
            ' on a connection with a pending transaction. The connection's connect timeout, in
            ' seconds, is reused as the command timeout.
            cmd = New SqlCommand("", con, tran)
            cmd.CommandTimeout = con.ConnectionTimeout
            utilCalculDecontDeviz.CalculareDevize(coduriDeviz, cmd, True)
            updateCodSursa(coduriDeviz, cmd)
            tran.Commit()
        Catch ex As Exception
            MessageBox.Show(ex.ToString())
        Finally
            ' Rollback runs on every path: after a failure it undoes the work. After a successful
            ' Commit it throws because the transaction has completed, and the empty Catch swallows
            ' that.
            Try
                tran.Rollback()
            Catch ex As Exception
            End Try
            con.Close()
        End Try
    End Sub

End Class
