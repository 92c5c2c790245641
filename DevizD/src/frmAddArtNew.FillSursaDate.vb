' Builds and runs the resource search behind the form's result grid. fillSursaDate turns each
' checked source option into one SQL SELECT. Every SELECT starts with the same columns and with a
' marker that is later replaced by a TOP clause and a computed Pozitie column. The rows of every
' query are then filled into the shared CautareResurse table, which the grid shows through a fresh
' DataView. The search text and match type come from cmbCriteriuCautare and cmbTipCautare through
' clsFiltreCautare.getConditieFiltru, extra filters come from cmbFiltruResurse and
' _dtFiltreDisponibile, and _NrMaximLiniiTabel caps the rows. Afterwards the search text is saved
' to the history table.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports System.Data.DataRow
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class frmAddArtNew
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the search results in two phases. First it collects one SQLStringFill (query text
    ''' plus ordering column) per checked source. Then it runs them in order into
    ''' _dsSursaCautare.CautareResurse. Every query yields the same four zero columns plus
    ''' codResursa and a constant TipResursa, so rows from different sources can share one table.
    ''' The TipResursa values are 0 Variante, 10 NormaCompusa, 1 material, 2 manopera, 3 utilaj, 4
    ''' transport, 5 ListaResurse, 11 material oferta and 12 utilaj oferta.
    ''' </summary>
    Private Sub fillSursaDate()
        ' Index 3 becomes the default match type when nothing is selected, because every
        ' getConditieFiltru call below reads cmbTipCautare. The combo must hold at least four
        ' items.
        If cmbTipCautare.SelectedIndex = -1 Then cmbTipCautare.SelectedIndex = 3
        ' Each query text carries this marker right after SELECT. The fetch loop replaces it, so
        ' the row cap and the Pozitie column are decided per query when it runs, not while the
        ' text is built.
        Const prefCampuri As String = "<><><><><><><><><><><><><><><><><><>"
        ' Rows from the previous search are cleared, and a new view is bound to the grid later, so
        ' results never mix between searches.
        _dsSursaCautare.Clear()
        _dvwSursaCautare = New DataView(_dsSursaCautare.CautareResurse)
        Dim SQLString As String
        ' Each checked option adds one entry here, and the entries run in this order: articole,
        ' NC, material, manopera, utilaj, transport, lists, oferta, utilaj oferta.
        Dim listaSrc As New List(Of SQLStringFill)
        ' Variante rows carry ValoareEstimata as Pret. When
        ' SetariFormatare.AddArt_Provenienta_Art_NC is set, they also carry the indicator and
        ' chapter text, each built as Simbol + '.' + Denumire.
        If rdbArticol.Checked Then
            SQLString = "   SELECT " + prefCampuri + vbCrLf + _
                        "       0 AS codListaResurse, 0 AS codResursaDinLista, 0 AS TipResursaDinLista, " + vbCrLf + _
                        "       0 AS PozitieAdaugare, Variante.codVarianta AS codResursa, " & 0L _
                        & " AS TipResursa, " + vbCrLf + _
                        IIf(SetariFormatare.AddArt_Provenienta_Art_NC, "Indicatoare.Simbol + '.' + Indicatoare.Denumire AS Indicator, Capitole.Simbol + '.' + Capitole.Denumire AS Capitol, ", "").ToString + vbCrLf + _
                        "       Variante.Simbol, Variante.Denumire, Variante.Um, Variante.ValoareEstimata AS Pret" + vbCrLf + _
                        "   FROM  Variante" + vbCrLf
            ' The Articole, Capitole and Indicatoare joins are needed both for the provenance
            ' columns and whenever a resource filter with value 10 or more is active. Either
            ' condition adds them.
            If SetariFormatare.AddArt_Provenienta_Art_NC OrElse (cmbFiltruResurse.Visible AndAlso CType(cmbFiltruResurse.SelectedValue, Long) >= 10) Then
                SQLString += _
                      "                   INNER JOIN Articole ON Variante.codArticol = Articole.codArticol" + vbCrLf + _
                      "                   INNER JOIN Capitole ON Articole.codCapitol = Capitole.codCapitol " + vbCrLf + _
                      "                   INNER JOIN Indicatoare ON Indicatoare.codIndicator = Capitole.codIndicator" + vbCrLf
            End If
            SQLString += "   WHERE"
            ' For a filter value of 10 or more, the Filtru text of the _dtFiltreDisponibile row
            ' whose cod equals that value is wrapped in parentheses and joined by AND in front of
            ' the search condition. A row with that cod must exist, because Select(...)(0) is
            ' indexed directly.
            If cmbFiltruResurse.Visible AndAlso CType(cmbFiltruResurse.SelectedValue, Long) >= 10 Then _
                SQLString += " (" + _dtFiltreDisponibile.Select("cod=" + cmbFiltruResurse.SelectedValue.ToString)(0).Item("Filtru").ToString + ") AND " + vbCrLf + "               "

            ' getConditieFiltru receives the code column, the name column, the raw search text and
            ' the match-type combo, and its result closes the WHERE clause.
            SQLString += clsFiltreCautare.getConditieFiltru("Variante.Simbol", "Variante.Denumire", cmbCriteriuCautare.Text, cmbTipCautare)
            ' Variante keeps its code in a Simbol column, so the grid Tag is used unchanged as the
            ' ordering column. For example, Tag "Denumire" gives Variante.Denumire.
            listaSrc.Add(New SQLStringFill(SQLString, "Variante." + dtgvRezultatCautare.Tag.ToString.Trim.Replace("Simbol", "Simbol")))
        End If
        ' Norme compuse have no price column. Unlike articole, they never apply cmbFiltruResurse;
        ' the provenance joins depend only on the formatting setting.
        If rdbNC.Checked Then
            SQLString = "   SELECT  " + prefCampuri + vbCrLf + _
                        "       0 AS codListaResurse, 0 AS codResursaDinLista, 0 AS TipResursaDinLista, " + vbCrLf + _
                        "       0 AS PozitieAdaugare, NormaCompusa.codNormaCompusa AS codResursa, " + CLng(10).ToString + " AS TipResursa, " + vbCrLf + _
                        IIf(SetariFormatare.AddArt_Provenienta_Art_NC, "Indicatoare.Simbol + '.' + Indicatoare.Denumire AS Indicator, Capitole.Simbol + '.' + Capitole.Denumire AS Capitol, ", "").ToString + vbCrLf + _
                        "       NormaCompusa.Simbol, NormaCompusa.Denumire, NormaCompusa.Um" + vbCrLf + _
                        "   FROM NormaCompusa" + vbCrLf
            If SetariFormatare.AddArt_Provenienta_Art_NC Then
                SQLString += _
                          "       INNER JOIN Articole ON NormaCompusa.codArticol = Articole.codArticol" + vbCrLf + _
                          "       INNER JOIN Capitole ON Articole.codCapitol = Capitole.codCapitol " + vbCrLf + _
                          "       INNER JOIN Indicatoare ON Indicatoare.codIndicator = Capitole.codIndicator" + vbCrLf
            End If
            ' Here the search text is trimmed before it is passed on, while the other sources pass
            ' cmbCriteriuCautare.Text as typed.
            SQLString += _
                        "   WHERE " + clsFiltreCautare.getConditieFiltru("NormaCompusa.Simbol", "NormaCompusa.Denumire", cmbCriteriuCautare.Text.Trim, cmbTipCautare)
            listaSrc.Add(New SQLStringFill(SQLString, "NormaCompusa." + dtgvRezultatCautare.Tag.ToString.Trim.Replace("Simbol", "Simbol")))
        End If
        ' Materials return weight, the reference-price date, currency and price. The inner joins
        ' keep only materials that have a PretMaterialTehnologic row whose IndexPretReferinta
        ' matches both an IndexReferinta row and Versiune.PrefixPretRef.
        If rdbMaterial.Checked Then
            SQLString = "   SELECT " + prefCampuri + vbCrLf + _
                        "       0 AS codListaResurse, 0 AS codResursaDinLista, 0 AS TipResursaDinLista, " + vbCrLf + _
                        "       0 AS PozitieAdaugare, MaterialTehnologic.codMaterial AS codResursa, " & 1L _
                        & " AS TipResursa, " + vbCrLf + _
                        "       MaterialTehnologic.codEx AS Simbol, MaterialTehnologic.Denumire, MaterialTehnologic.UM, " + vbCrLf + _
                        "       MaterialTehnologic.Greutate, " + vbCrLf + _
                        "       IndexReferinta.DataPretReferinta AS Data, PretMaterialTehnologic.Moneda, PretMaterialTehnologic.Pret" + vbCrLf + _
                        "   FROM MaterialTehnologic INNER JOIN" + vbCrLf + _
                        "       PretMaterialTehnologic ON  " + vbCrLf + _
                        "       MaterialTehnologic.codMaterial = PretMaterialTehnologic.codMaterial INNER JOIN " + vbCrLf + _
                        "       IndexReferinta ON PretMaterialTehnologic.IndexPretReferinta = IndexReferinta.IndexPretReferinta INNER JOIN " + vbCrLf + _
                        "       Versiune ON IndexReferinta.IndexPretReferinta = Versiune.PrefixPretRef   " + vbCrLf + _
                        "   WHERE " + clsFiltreCautare.getConditieFiltru("MaterialTehnologic.codEx", "MaterialTehnologic.Denumire", cmbCriteriuCautare.Text, cmbTipCautare)
            ' Material codes are stored in codEx, so "Simbol" in the grid Tag is mapped to codEx
            ' for ordering. For example, Tag "Simbol" gives MaterialTehnologic.codEx.
            listaSrc.Add(New SQLStringFill(SQLString, "MaterialTehnologic." + dtgvRezultatCautare.Tag.ToString.Trim.Replace("Simbol", "codEx")))
        End If
        ' The derived table renames PretManopera.IndexPretReferinta to PrefixPretRef so it can be
        ' joined to Versiune. As a result, only labour items that have a price under a prefix
        ' present in Versiune are returned.
        If rdbManopera.Checked Then
            SQLString = "   SELECT " + prefCampuri + vbCrLf + _
                        "       0 AS codListaResurse, 0 AS codResursaDinLista, 0 AS TipResursaDinLista, " + vbCrLf + _
                        "       0 AS PozitieAdaugare, Manopera.codManopera AS codResursa, " & 2L _
                        & " AS TipResursa, " + vbCrLf + _
                        "       Manopera.codEx AS Simbol, Manopera.Denumire, Manopera.UM, " + vbCrLf + _
                        "       PreturiRefActual.Data, PreturiRefActual.Moneda, PreturiRefActual.Pret" + vbCrLf + _
                        "   FROM Manopera INNER JOIN" + vbCrLf + _
                        "       (   SELECT IndexPretReferinta AS PrefixPretRef, codManopera, codPretManopera, Data, Moneda, Pret" + vbCrLf + _
                        "           FROM PretManopera" + vbCrLf + _
                        "       ) AS PreturiRefActual ON Manopera.codManopera = PreturiRefActual.codManopera INNER JOIN" + vbCrLf + _
                        "       Versiune ON PreturiRefActual.PrefixPretRef = Versiune.PrefixPretRef" + vbCrLf + _
                        "   WHERE " + clsFiltreCautare.getConditieFiltru("Manopera.codEx", "Manopera.Denumire", cmbCriteriuCautare.Text, cmbTipCautare)
            listaSrc.Add(New SQLStringFill(SQLString, "Manopera." + dtgvRezultatCautare.Tag.ToString.Trim.Replace("Simbol", "codEx")))
        End If
        ' Utilaj uses the same price pattern as manopera, with PretUtilaj renamed and joined to
        ' Versiune through PrefixPretRef.
        If rdbUtilaj.Checked Then
            SQLString = "   SELECT " + prefCampuri + vbCrLf + _
                        "       0 AS codListaResurse, 0 AS codResursaDinLista, 0 AS TipResursaDinLista, " + vbCrLf + _
                        "       0 AS PozitieAdaugare, Utilaj.codUtilaj AS codResursa, " & 3L _
                        & " AS TipResursa, " + vbCrLf + _
                        "       Utilaj.codEx AS Simbol, Utilaj.Denumire, Utilaj.UM, " + vbCrLf + _
                        "       PreturiRefActual.Data, PreturiRefActual.Moneda, PreturiRefActual.Pret" + vbCrLf + _
                        "   FROM Utilaj INNER JOIN" + vbCrLf + _
                        "       (   SELECT IndexPretReferinta AS PrefixPretRef, codUtilaj, codPretUtilaj, Data, Moneda, Pret" + vbCrLf + _
                        "           FROM PretUtilaj" + vbCrLf + _
                        "       ) AS PreturiRefActual ON Utilaj.codUtilaj = PreturiRefActual.codUtilaj INNER JOIN" + vbCrLf + _
                        "       Versiune ON PreturiRefActual.PrefixPretRef = Versiune.PrefixPretRef" + vbCrLf + _
                        "   WHERE " + clsFiltreCautare.getConditieFiltru("Utilaj.codEx", "Utilaj.Denumire", cmbCriteriuCautare.Text, cmbTipCautare)
            listaSrc.Add(New SQLStringFill(SQLString, "Utilaj." + dtgvRezultatCautare.Tag.ToString.Trim.Replace("Simbol", "codEx")))
        End If
        ' Transport uses the same pattern again, with PretTransport as the price source.
        If rdbTransport.Checked Then
            SQLString = "   SELECT " + prefCampuri + vbCrLf + _
                        "       0 AS codListaResurse, 0 AS codResursaDinLista, 0 AS TipResursaDinLista, " + vbCrLf + _
                        "       0 AS PozitieAdaugare, Transport.codTransport AS codResursa, " & 4L _
                        & " AS TipResursa, " + vbCrLf + _
                        "       Transport.codEx AS Simbol, Transport.Denumire, Transport.UM, " + vbCrLf + _
                        "       PreturiRefActual.Data, PreturiRefActual.Moneda, PreturiRefActual.Pret" + vbCrLf + _
                        "   FROM Transport INNER JOIN" + vbCrLf + _
                        "       (   SELECT IndexPretReferinta AS PrefixPretRef, codTransport, codPretTransport, Data, Moneda, Pret" + vbCrLf + _
                        "           FROM PretTransport" + vbCrLf + _
                        "       ) AS PreturiRefActual ON Transport.codTransport = PreturiRefActual.codTransport INNER JOIN" + vbCrLf + _
                        "       Versiune ON PreturiRefActual.PrefixPretRef = Versiune.PrefixPretRef" + vbCrLf + _
                        "   WHERE " + clsFiltreCautare.getConditieFiltru("Transport.codEx", "Transport.Denumire", cmbCriteriuCautare.Text, cmbTipCautare)
            listaSrc.Add(New SQLStringFill(SQLString, "Transport." + dtgvRezultatCautare.Tag.ToString.Trim.Replace("Simbol", "codEx")))
        End If
        ' Within the lists option, _tipCautare chooses between two searches. In Liste mode the
        ' search browses the contents of the list _codListaResurse. In any other mode it searches
        ' the ListaResurse table itself.
        If rdbListeResurse.Checked Then
            Select Case _tipCautare
                Case enum_TipAdaugareResursa.Liste
                    ' The list's Tip, read by a separate scalar query, decides which resource
                    ' table the list links to. Tip values 1 to 4 give material, manopera, utilaj
                    ' and transport. Any other value adds no query, so the grid stays empty.
                    Select Case CInt(utilDB.executeScalar("SELECT Tip FROM ListaResurse WHERE codListaResurse=" + _codListaResurse.ToString))
                        Case 1
                            ' The list position is prefixed to the name by adding 10000 and
                            ' dropping the first character. For example, Pozitie 7 becomes
                            ' "10007", then "0007", and the Denumire reads "0007." followed by
                            ' eight spaces and the material name. Rows are ordered by that
                            ' Pozitie.
                            SQLString = "   SELECT " + prefCampuri + vbCrLf + _
                                          "       0 AS codListaResurse, 0 AS codResursaDinLista, 0 AS TipResursaDinLista, " + vbCrLf + _
                                          "       0 AS PozitieAdaugare, MaterialTehnologic.codMaterial AS codResursa, " & 1L _
                                          & " AS TipResursa, " + vbCrLf + _
                                          "       MaterialTehnologic.codEx AS Simbol, SUBSTRING(CAST(10000+Pozitie AS VARCHAR),2, 10)+'.'+'    '+'    '+MaterialTehnologic.Denumire AS Denumire, MaterialTehnologic.UM, " + vbCrLf + _
                                          "       MaterialTehnologic.Greutate, Link_ListaResurse_Material.Pozitie,  " + vbCrLf + _
                                          "       IndexReferinta.DataPretReferinta AS Data, PretMaterialTehnologic.Moneda, PretMaterialTehnologic.Pret" + vbCrLf + _
                                          "   FROM Link_ListaResurse_Material INNER JOIN MaterialTehnologic" + vbCrLf + _
                                          "       ON Link_ListaResurse_Material.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" + vbCrLf + _
                                          "       PretMaterialTehnologic ON  " + vbCrLf + _
                                          "       MaterialTehnologic.codMaterial = PretMaterialTehnologic.codMaterial INNER JOIN " + vbCrLf + _
                                          "       IndexReferinta ON PretMaterialTehnologic.IndexPretReferinta = IndexReferinta.IndexPretReferinta INNER JOIN " + vbCrLf + _
                                          "       Versiune ON IndexReferinta.IndexPretReferinta = Versiune.PrefixPretRef   " + vbCrLf + _
                                          "   WHERE " + clsFiltreCautare.getConditieFiltru("MaterialTehnologic.codEx", "MaterialTehnologic.Denumire", cmbCriteriuCautare.Text, cmbTipCautare) + " AND " + vbCrLf + _
                                          "       Link_ListaResurse_Material.codListaResurse=" + _codListaResurse.ToString + vbCrLf + _
                                          "   ORDER BY Link_ListaResurse_Material.Pozitie"
                            listaSrc.Add(New SQLStringFill(SQLString, "MaterialTehnologic." + dtgvRezultatCautare.Tag.ToString.Trim.Replace("Simbol", "codEx")))

                        ' Same layout as the material list, taken from Link_ListaResurse_Manopera
                        ' with the manopera reference prices.
                        Case 2
                            SQLString = "   SELECT " + prefCampuri + vbCrLf + _
                                            "       0 AS codListaResurse, 0 AS codResursaDinLista, 0 AS TipResursaDinLista, " + vbCrLf + _
                                            "       0 AS PozitieAdaugare, Manopera.codManopera AS codResursa, " & 2L _
                                            & " AS TipResursa, " + vbCrLf + _
                                            "       Manopera.codEx AS Simbol, SUBSTRING(CAST(10000+Pozitie AS VARCHAR),2, 10)+'.'+'    '+'    '+Manopera.Denumire AS Denumire, Manopera.UM, " + vbCrLf + _
                                            "       PreturiRefActual.Data, PreturiRefActual.Moneda, PreturiRefActual.Pret, Link_ListaResurse_Manopera.Pozitie" + vbCrLf + _
                                            "   FROM Link_ListaResurse_Manopera INNER JOIN Manopera " + vbCrLf + _
                                            "       ON Link_ListaResurse_Manopera.codManopera = Manopera.codManopera INNER JOIN" + vbCrLf + _
                                            "       (   SELECT IndexPretReferinta AS PrefixPretRef, codManopera, codPretManopera, Data, Moneda, Pret" + vbCrLf + _
                                            "           FROM PretManopera" + vbCrLf + _
                                            "       ) AS PreturiRefActual ON Manopera.codManopera = PreturiRefActual.codManopera INNER JOIN" + vbCrLf + _
                                            "       Versiune ON PreturiRefActual.PrefixPretRef = Versiune.PrefixPretRef" + vbCrLf + _
                                            "   WHERE " + clsFiltreCautare.getConditieFiltru("Manopera.codEx", "Manopera.Denumire", cmbCriteriuCautare.Text, cmbTipCautare) + " AND " + vbCrLf + _
                                            "       Link_ListaResurse_Manopera.codListaResurse = " + _codListaResurse.ToString + vbCrLf + _
                                            "   ORDER BY Link_ListaResurse_Manopera.Pozitie"
                            listaSrc.Add(New SQLStringFill(SQLString, "Manopera." + dtgvRezultatCautare.Tag.ToString.Trim.Replace("Simbol", "codEx")))
                        ' Same layout, taken from Link_ListaResurse_Utilaj with the utilaj
                        ' reference prices.
                        Case 3
                            SQLString = "   SELECT " + prefCampuri + vbCrLf + _
                                          "       0 AS codListaResurse, 0 AS codResursaDinLista, 0 AS TipResursaDinLista, " + vbCrLf + _
                                          "       0 AS PozitieAdaugare, Utilaj.codUtilaj AS codResursa, " & 3L _
                                          & " AS TipResursa, " + vbCrLf + _
                                          "       Utilaj.codEx AS Simbol, SUBSTRING(CAST(10000+Pozitie AS VARCHAR),2, 10)+'.'+'    '+'    '+Utilaj.Denumire AS Denumire, Utilaj.UM, " + vbCrLf + _
                                          "       PreturiRefActual.Data, PreturiRefActual.Moneda, PreturiRefActual.Pret, Link_ListaResurse_Utilaj.Pozitie" + vbCrLf + _
                                          "   FROM Link_ListaResurse_Utilaj INNER JOIN Utilaj" + vbCrLf + _
                                          "   ON Link_ListaResurse_Utilaj.codUtilaj = Utilaj.codUtilaj INNER JOIN" + vbCrLf + _
                                          "       (   SELECT IndexPretReferinta AS PrefixPretRef, codUtilaj, codPretUtilaj, Data, Moneda, Pret" + vbCrLf + _
                                          "           FROM PretUtilaj" + vbCrLf + _
                                          "       ) AS PreturiRefActual ON Utilaj.codUtilaj = PreturiRefActual.codUtilaj INNER JOIN" + vbCrLf + _
                                          "       Versiune ON PreturiRefActual.PrefixPretRef = Versiune.PrefixPretRef" + vbCrLf + _
                                          "   WHERE " + clsFiltreCautare.getConditieFiltru("Utilaj.codEx", "Utilaj.Denumire", cmbCriteriuCautare.Text, cmbTipCautare) + " AND " + vbCrLf + _
                                          "       Link_ListaResurse_Utilaj.codListaResurse = " + _codListaResurse.ToString + vbCrLf + _
                                          "   ORDER BY Link_ListaResurse_Utilaj.Pozitie"
                            listaSrc.Add(New SQLStringFill(SQLString, "Utilaj." + dtgvRezultatCautare.Tag.ToString.Trim.Replace("Simbol", "codEx")))
                        ' Same layout, taken from Link_ListaResurse_Transport with the transport
                        ' reference prices.
                        Case 4
                            SQLString = "   SELECT " + prefCampuri + vbCrLf + _
                                          "       0 AS codListaResurse, 0 AS codResursaDinLista, 0 AS TipResursaDinLista, " + vbCrLf + _
                                          "       0 AS PozitieAdaugare, Transport.codTransport AS codResursa, " & 4L _
                                          & " AS TipResursa, " + vbCrLf + _
                                          "       Transport.codEx AS Simbol, SUBSTRING(CAST(10000+Pozitie AS VARCHAR),2, 10)+'.'+'    '+'    '+Transport.Denumire AS Denumire, Transport.UM, " + vbCrLf + _
                                          "       PreturiRefActual.Data, PreturiRefActual.Moneda, PreturiRefActual.Pret, Link_ListaResurse_Transport.Pozitie" + vbCrLf + _
                                          "   FROM Link_ListaResurse_Transport INNER JOIN Transport" + vbCrLf + _
                                          "       ON Link_ListaResurse_Transport.codTransport = Transport.codTransport INNER JOIN" + vbCrLf + _
                                          "       (   SELECT IndexPretReferinta AS PrefixPretRef, codTransport, codPretTransport, Data, Moneda, Pret" + vbCrLf + _
                                          "           FROM PretTransport" + vbCrLf + _
                                          "       ) AS PreturiRefActual ON Transport.codTransport = PreturiRefActual.codTransport INNER JOIN" + vbCrLf + _
                                          "       Versiune ON PreturiRefActual.PrefixPretRef = Versiune.PrefixPretRef" + vbCrLf + _
                                          "   WHERE " + clsFiltreCautare.getConditieFiltru("Transport.codEx", "Transport.Denumire", cmbCriteriuCautare.Text, cmbTipCautare) + " AND " + vbCrLf + _
                                          "       Link_ListaResurse_Transport.codListaResurse = " + _codListaResurse.ToString + vbCrLf + _
                                          "   ORDER BY Link_ListaResurse_Transport.Pozitie"
                            listaSrc.Add(New SQLStringFill(SQLString, "Transport." + dtgvRezultatCautare.Tag.ToString.Trim.Replace("Simbol", "codEx")))
                    End Select
                    ' _filledLista is set after the list branch whatever Tip was read, including
                    ' when no query was added.
                    _filledLista = True
                Case Else
                    ' Lists themselves are returned as resources with TipResursa 5 and
                    ' codListaResurse as codResursa.
                    SQLString = "   SELECT " + prefCampuri + vbCrLf + _
                                "       0 AS codListaResurse, 0 AS codResursaDinLista, 0 AS TipResursaDinLista, " + vbCrLf + _
                                "       0 AS PozitieAdaugare, ListaResurse.codListaResurse AS codResursa, " & 5L _
                                & " AS TipResursa, " + vbCrLf + _
                                "       ListaResurse.codEx AS Simbol, ListaResurse.Denumire, ListaResurse.UM " + vbCrLf + _
                                "   FROM ListaResurse" + vbCrLf + _
                                "   WHERE " + clsFiltreCautare.getConditieFiltru("ListaResurse.codEx", "ListaResurse.Denumire", "Lista: " + cmbCriteriuCautare.Text, cmbTipCautare)
                    listaSrc.Add(New SQLStringFill(SQLString, "ListaResurse." + dtgvRezultatCautare.Tag.ToString.Trim.Replace("Simbol", "codEx")))
            End Select
        End If
        '------------------------------- get oferta ------------------------------
        If rdbOferta.Checked Then
            ' Offer materials use the PretMaterialOferta key as codResursa, so each price row
            ' appears as its own result. They also carry the partner code and the price date.
            SQLString = "   SELECT " + prefCampuri + vbCrLf + _
                        "       0 AS codListaResurse, 0 AS codResursaDinLista, 0 AS TipResursaDinLista, " + vbCrLf + _
                        "       0 AS PozitieAdaugare, PretMaterialOferta.codPretMaterialOferta AS codResursa, " & 11L _
                        & " AS TipResursa, " + vbCrLf + _
                        "       MaterialOferta.codEx AS Simbol, MaterialOferta.Denumire, MaterialOferta.UM, " + vbCrLf + _
                        "       MaterialOferta.codPartener, " + vbCrLf + _
                        "       PretMaterialOferta.Data, PretMaterialOferta.Moneda, PretMaterialOferta.Pret" + vbCrLf + _
                        "   FROM MaterialOferta INNER JOIN" + vbCrLf + _
                        "       PretMaterialOferta ON MaterialOferta.codMaterialOferta = PretMaterialOferta.codMaterialOferta" + vbCrLf
            ' The Parteneri join is added only under the same condition that adds the filter text
            ' two steps below, so the two must keep matching conditions.
            If cmbFiltruResurse.Visible AndAlso CType(cmbFiltruResurse.SelectedValue, Long) >= 10 Then _
                SQLString += "                   INNER JOIN Parteneri ON MaterialOferta.codPartener = Parteneri.codPartener" + vbCrLf

            SQLString += "   WHERE " + vbCrLf
            If cmbFiltruResurse.Visible AndAlso CType(cmbFiltruResurse.SelectedValue, Long) >= 10 Then _
                SQLString += " (" + _dtFiltreDisponibile.Select("cod=" + cmbFiltruResurse.SelectedValue.ToString)(0).Item("Filtru").ToString + ") AND " + vbCrLf

            ' Offers whose codPartener is 10 are always excluded, before the search condition is
            ' added.
            SQLString += "(MaterialOferta.codPartener<>10) AND " + clsFiltreCautare.getConditieFiltru("MaterialOferta.codEx", "MaterialOferta.Denumire", cmbCriteriuCautare.Text, cmbTipCautare)
            listaSrc.Add(New SQLStringFill(SQLString, "MaterialOferta." + dtgvRezultatCautare.Tag.ToString.Trim.Replace("Simbol", "codEx")))
        End If
        ' Offer equipment returns Tip, Pret and Moneda but no Data column. It uses the same
        ' partner join and filter rules as offer materials.
        If rdbOfertaUt.Checked Then
            SQLString = _
            "   SELECT " + prefCampuri + vbCrLf + _
            "       0 AS codListaResurse, 0 AS codResursaDinLista, 0 AS TipResursaDinLista, " + vbCrLf + _
            "       0 AS PozitieAdaugare, PretUtilajOferta.codPretUtilajOferta AS codResursa, " & 12L _
            & " AS TipResursa, " + vbCrLf + _
            "       UtilajOferta.codEx AS Simbol, UtilajOferta.Denumire, UtilajOferta.UM, " + vbCrLf + _
            "       UtilajOferta.Tip, " + vbCrLf + _
            "       PretUtilajOferta.Pret, PretUtilajOferta.Moneda" + vbCrLf + _
            "   FROM UtilajOferta INNER JOIN" + vbCrLf + _
            "       PretUtilajOferta ON UtilajOferta.codUtilajOferta = PretUtilajOferta.codUtilajOferta " & vbCrLf
            If cmbFiltruResurse.Visible AndAlso CType(cmbFiltruResurse.SelectedValue, Long) >= 10 Then _
                SQLString += "                   INNER JOIN Parteneri ON UtilajOferta.codPartener = Parteneri.codPartener" + vbCrLf

            SQLString += "   WHERE " + vbCrLf
            If cmbFiltruResurse.Visible AndAlso CType(cmbFiltruResurse.SelectedValue, Long) >= 10 Then _
                SQLString += " (" + _dtFiltreDisponibile.Select("cod=" + cmbFiltruResurse.SelectedValue.ToString)(0).Item("Filtru").ToString + ") AND " + vbCrLf

            SQLString += "(UtilajOferta.codPartener<>10) AND" + clsFiltreCautare.getConditieFiltru("UtilajOferta.codEx", "UtilajOferta.Denumire", cmbCriteriuCautare.Text, cmbTipCautare)
            listaSrc.Add(New SQLStringFill(SQLString, "UtilajOferta." + dtgvRezultatCautare.Tag.ToString.Trim.Replace("Simbol", "codEx")))
        End If
        ' The grid is bound before filling, so it shows rows as each query appends them to the
        ' view's table.
        dtgvRezultatCautare.DataSource = _dvwSursaCautare
        ' One adapter is reused for every query, with only its CommandText changed.
        ' SqlDataAdapter.Fill opens and closes the connection itself.
        Dim da As New SqlClient.SqlDataAdapter("", utilDB.dataBaseConnectionString)
        Dim lngCount As Long = 0
        Dim topSection As String
        For Each itam In listaSrc
            SQLString = itam.SQLString
            ' In Liste mode no TOP is used, so a list always loads in full. With no limit set
            ' (Int32.MaxValue), no TOP is used either.
            If _NrMaximLiniiTabel <> Int32.MaxValue AndAlso _tipCautare <> enum_TipAdaugareResursa.Liste Then ' lista se incarca toata
                ' One row more than the limit is requested. lngCount starts at 0, so with
                ' _NrMaximLiniiTabel = 500 the query reads TOP 501.
                topSection = "TOP " + (_NrMaximLiniiTabel + 1 - lngCount).ToString
            Else
                topSection = ""
            End If
            ' The marker becomes the optional TOP plus a text Pozitie equal to the row number in
            ' coloanaOrdonare order plus ten times the limit. For example, with a limit of 500,
            ' the first row gets "5001".
            da.SelectCommand.CommandText = SQLString.Replace(prefCampuri, topSection + " CAST((row_number() over(order by " + itam.coloanaOrdonare + "))+" + _NrMaximLiniiTabel.ToString + "*10 AS Varchar) AS Pozitie, ")
            ' Every query appends to the same CautareResurse table, so Count below is the running
            ' total across sources.
            da.Fill(_dsSursaCautare.CautareResurse)
            ' Outside Liste mode, once the accumulated rows reach the limit, the red message is
            ' shown and the remaining sources are skipped. For example, with a limit of 500, a
            ' first query returning 501 rows stops the loop.
            If _tipCautare <> enum_TipAdaugareResursa.Liste AndAlso _NrMaximLiniiTabel > 0 AndAlso _dsSursaCautare.CautareResurse.Count >= _NrMaximLiniiTabel Then
                Me.lblMesajRosuDepasireLiniiCautare.Text = "Rezultat limitat la " + _NrMaximLiniiTabel.ToString + " de inregistrari   "
                Exit For
            End If
            ' The message is cleared after any query that stays under the limit, so it only
            ' remains when the loop was stopped.
            lblMesajRosuDepasireLiniiCautare.Text = ""
        Next
        ' A nonzero row count converts to True, and only then does the result grid become the
        ' selected component.
        If _dsSursaCautare.CautareResurse.Count Then
            Me.componentaSelectata = dtgvRezultatCautare
        End If
        ' The text just searched is remembered in _cmbFiltrare_Text.
        _cmbFiltrare_Text = cmbCriteriuCautare.Text
        ' The criterion is stored in the history table named by _DenumireTabelaIstoricCautare,
        ' after passing through utilDB.OptimizareStrForSql with True.
        updateIstoric(_DenumireTabelaIstoricCautare, utilDB.OptimizareStrForSql(cmbCriteriuCautare.Text, True))
    End Sub
End Class
