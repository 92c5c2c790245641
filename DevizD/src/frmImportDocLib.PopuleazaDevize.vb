' Walks the three-level tree of deviz nodes and, for each checked leaf, loads that deviz's parsed
' file rows and hands each not-yet-handled row to a type-specific routine, then builds its footer.
' The list lc is shared with those routines, so rows they record are skipped here. Progress is
' reported once per visited row on the background worker. A helper also filters blank strings out
' of an array.
Option Compare Text

Partial Public Class frmImportDocLib
    Inherits System.Windows.Forms.Form

    Private Sub populeazaDevize()
        Dim nodTip As TreeNode
        Dim nodTitlu As TreeNode
        Dim nodDeviz As TreeNode
        Dim ixFisier As Integer
        Dim lc As ArrayList
        Dim tempRowFisier As dsImportDocLib.FisierRow
        Dim nrLinii As Integer
        Dim pozLin As Integer
        Dim liniiResursa As String
        Dim referinta As String


        For Each nodTip In trvDevize.Nodes
            For Each nodTitlu In nodTip.Nodes
                'Verificam daca are deviz selectat:
                For Each nodDeviz In nodTitlu.Nodes
                    If nodDeviz.Checked Then
                        'Populam Deviz:
                        lc = New ArrayList
                        ' Tag holds a 1-based position, hence the -1 for arrDevize; the same Tag
                        ' is passed unchanged to the footer.
                        dsImportDL = arrDevize(CInt(nodDeviz.Tag) - 1)

                        'Populam devizul pe grid;
                        ixFisier = 0
                        nrLinii = dsImportDL.Fisier.Rows.Count - 1
                        If nrLinii >= 0 Then
                        Do

                            tempRowFisier = dsImportDL.Fisier.Rows(ixFisier)
                            ' Rows whose codLinie a called routine has already recorded in lc are
                            ' only counted for progress, not reprocessed.
                            If Not lc.IndexOf(tempRowFisier.codLinie) > -1 Then

                                'Verificam daca este resursa directa;
                                If eResursaDirecta(tempRowFisier) Then
                                    ' The resource type is read from a fixed-width column of the
                                    ' line and trimmed.
                                    liniiResursa = tempRowFisier.Linie.Substring(_simbol.IndexInceput, _simbol.Lungime).Trim
                                    pozLin = dsImportDL.Fisier.Rows.IndexOf(tempRowFisier)
                                    referinta = ""
                                    ' The reference line sits four rows after the resource row and
                                    ' stays empty when the table ends before that. For example,
                                    ' with 10 rows, pozLin 7 gets no reference since 10 > 11
                                    ' fails, while pozLin 5 reads row 9.
                                    If dsImportDL.Fisier.Rows.Count > pozLin + 4 Then
                                        referinta = CType(dsImportDL.Fisier.Rows(pozLin + 4), dsImportDocLib.FisierRow).Linie
                                    End If

                                    Select Case tipResursa(liniiResursa, referinta)
                                        Case _tipArticol
                                            populeazaArticol(tempRowFisier, lc, -1, "")
                                        Case _tipMaterial, _tipManopera, _tipUtilaj, _tipTransport, _tipLista
                                            populeazaResursaDirecta(tempRowFisier, lc, -1, "")
                                        Case _tipNormaCompusa
                                            populeazaResurseNormaCompusa(tempRowFisier, lc)
                                        Case Else
                                            ' Unrecognised types are still marked as seen so the
                                            ' same codLinie is not classified again.
                                            If lc.IndexOf(tempRowFisier.codLinie) = -1 Then
                                                lc.Add(tempRowFisier.codLinie)
                                            End If
                                    End Select

                                End If

                                ixFisier = ixFisier + 1
                                ' One progress tick per visited row, whether it was processed or
                                ' skipped.
                                bwPrelucrareFisDocLib.ReportProgress(1)

                            Else
                                'S-a deja adaugat.
                                ixFisier = ixFisier + 1
                                bwPrelucrareFisDocLib.ReportProgress(1)
                            End If

                        Loop While ixFisier < nrLinii
                        End If

                        ' The footer receives every codLinie gathered in lc for this deviz.
                        populeazaFooterDevize(lc, CInt(nodDeviz.Tag.ToString))

                    End If
                Next
            Next
        Next


    End Sub


    ''' <summary>
    ''' Returns a new array holding only the entries that are non-blank after trimming, kept
    ''' untrimmed and in their original order. An empty or all-blank input yields an empty array.
    ''' </summary>
    Private Function eliminareSpatiiArrString(ByVal arr As String()) As String()
        Dim arrNewString As String() = {}
        Dim i As Integer = 0
        For Each sir As String In arr
            If sir.Trim <> "" Then
                ' The array grows by one per kept item, so i always equals the count kept so far.
                ReDim Preserve arrNewString(i)
                arrNewString(i) = sir
                i = i + 1
            End If
        Next
        Return arrNewString
    End Function

End Class
