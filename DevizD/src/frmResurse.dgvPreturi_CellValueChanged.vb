' Writes an edited price, currency or ratio cell of the dgvPreturi grid back to the database. The
' handler first picks a target table from the node type returned by treeResurse.GetTipNod, then
' picks an UPDATE shape from the edited column's name, reads the row's key and value cells, and
' runs the statement through utilDB.executeNonQuery. Numbers pass through FormatareNumar and
' VirgulaInPunctDec before being concatenated, and text values have single quotes doubled. For
' technological materials it can also hand the new price to
' frmModificaPret.propagareModifPretReferinta and MaterialTehnologic.setarePretReferinta. Last,
' while the cell is still being edited, the value is spread over the selection by EditareSelectie,
' with the dgvPreturi_CellValueChanged_Activ flag guarding that step against re-entry.
Option Compare Text

Imports System.Data.SqlClient

Imports System.Xml.Serialization

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.utilAccess
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.SortingTypes
Imports GarneTo.ConstructiiVS.SetAplVolatile

Imports SO = GarneTo.ConstructiiVS.SetariObiect
Imports SA = GarneTo.ConstructiiVS.SetAnteviz
Imports SMM = GarneTo.Utilitare.SetariModificariMasive


Imports GarneTo.Utilitare.utilControale
Imports GarneTo.Utilitare.utilPreferinte.preferinteAplicatie
Imports GarneTo.ConstructiiVS
Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

    Private Sub dgvPreturi_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPreturi.CellValueChanged
        ' A RowIndex of -1 means the change is not in a data row, so nothing is written and the
        ' selection step at the end is skipped too.
        If e.RowIndex >= 0 Then

            ' Node types not listed here write nothing to the database, but an edit under them
            ' still reaches the selection step below.
            Select Case treeResurse.GetTipNod
                Case TipNodTree.Materiale, TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA, TipNodTree.ListaMateriale
                    ' Option Compare Text makes the column-name comparisons below
                    ' case-insensitive, so a column named "pret" matches "Pret" as well.
                    Dim NumeColoana As String = dgvPreturi.Columns(e.ColumnIndex).Name
                    If NumeColoana = "Pret" Then
                        'modificarea pretului din grid inseamna modificarea inclusiv a pretului normat
                        Dim codMaterial As Long = CType(dgvPreturi.CurrentRow.Cells("codMaterial").Value, Long)
                        Dim IndexPretReferinta As Long = CType(dgvPreturi.CurrentRow.Cells("IndexPretReferinta").Value, Long)
                        ' A cell whose Value is Nothing would throw on ToString here; a DBNull
                        ' value becomes an empty string and goes to FormatareNumar as such.
                        Dim valMostenirePretNormat As String = dgvPreturi.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
                        Dim valMostenireMoneda As String = dgvPreturi.Rows(e.RowIndex).Cells(_denumireColoanaMoneda).Value.ToString

                        ' Select Case DialogResult.Yes tests the dialog's return value against
                        ' Yes, so only a Yes answer takes the first branch and every other result
                        ' falls to Case Else. The bifat and rezultat members of
                        ' SetAplVolatile.editarePretReferinta are handed to the dialog together
                        ' with the checkbox caption.
                        Select Case DialogResult.Yes
                            Case GarneTo.CommonControlsSharp.MessageBoxCheckReference.Show( _
                                        SetAplVolatile.editarePretReferinta.bifat, SetAplVolatile.editarePretReferinta.rezultat, _
                                        "NU ma mai avertiza in aceasta privinta", _
                                        "Modificam si pretul de referinta?", "Intrebare", _
                                        MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                                ' On Yes no UPDATE is built in this method; the formatted price,
                                ' the row's currency and the reference index are all passed on to
                                ' propagareModifPretReferinta.
                                frmModificaPret.propagareModifPretReferinta(codMaterial, FormatareNumar(valMostenirePretNormat), _
                                                                    Moneda:=valMostenireMoneda, indexReferinta:=IndexPretReferinta)
                            Case Else
                                ' On any other answer only the single PretMaterialTehnologic row
                                ' that matches both codMaterial and IndexPretReferinta is
                                ' rewritten. Both Pret and Moneda are set, and a currency such as
                                ' O'x is written as 'O''x' so the quote stays inside the SQL
                                ' literal.
                                Dim strQuery = "UPDATE PretMaterialTehnologic SET Pret=" & VirgulaInPunctDec(FormatareNumar(valMostenirePretNormat)) & ", " & _
                                        "Moneda=" & "'" & Replace(valMostenireMoneda, "'", "''") & "'" & _
                                        " WHERE codMaterial=" & codMaterial & " AND IndexPretReferinta = " & IndexPretReferinta
                                utilDB.executeNonQuery(strQuery)
                        End Select
                        ' This runs after either dialog branch, but only while the toolbar button
                        ' is both enabled and checked. It converts the raw cell value to Decimal
                        ' with CType rather than reusing the formatted string, so a cell value
                        ' that cannot convert throws here.
                        If tsbtnSetarePreturi.Enabled And tsbtnSetarePreturi.Checked Then
                            MaterialTehnologic.setarePretReferinta(codMaterial, CType(dgvPreturi.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, Decimal), valMostenireMoneda)
                        End If
                    ElseIf NumeColoana = _denumireColoanaMoneda Then
                        ' A currency edit rewrites Pret as well as Moneda, reading Pret from the
                        ' same row's "Pret" cell, so the stored price and currency stay a matching
                        ' pair.
                        Dim codMaterial As Long = CType(dgvPreturi.CurrentRow.Cells("codMaterial").Value, Long)
                        Dim IndexPretReferinta As Long = CType(dgvPreturi.CurrentRow.Cells("IndexPretReferinta").Value, Long)
                        Dim valMostenireMoneda As String = dgvPreturi.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
                        Dim strQuery = "UPDATE PretMaterialTehnologic SET Pret=" & VirgulaInPunctDec(FormatareNumar(dgvPreturi.Rows(e.RowIndex).Cells("Pret").Value.ToString)) & ", " & _
                                    "Moneda=" & "'" & Replace(valMostenireMoneda, "'", "''") & "'" & _
                                    " WHERE codMaterial=" & codMaterial & " AND IndexPretReferinta = " & IndexPretReferinta
                        utilDB.executeNonQuery(strQuery)
                    ElseIf NumeColoana = "Raport" Then
                        ' The ratio lives in the link table, which is keyed by the pair
                        ' codMaterial and codMaterialOferta, so both cells must hold valid numeric
                        ' keys.
                        Dim codMaterial As Long = CType(dgvPreturi.CurrentRow.Cells("codMaterial").Value, Long)
                        Dim codMaterialOferta As Long = CType(dgvPreturi.CurrentRow.Cells("codMaterialOferta").Value, Long)
                        Dim valRaport As String = dgvPreturi.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString

                        Dim strQuery As String = "UPDATE Link_MaterialTehnologic_MaterialOferta SET Raport = " & _
                            VirgulaInPunctDec(FormatareNumar(valRaport)) & " WHERE codMaterial=" & codMaterial & " AND codMaterialOferta=" & codMaterialOferta
                        ' Only this branch catches errors. A failed update shows the exception
                        ' text and skips the refill, while in every other branch an exception from
                        ' executeNonQuery leaves the handler.
                        Try
                            utilDB.executeNonQuery(strQuery)
                            ' The grid is reloaded only after a successful update, so the rows it
                            ' shows then come back from the database.
                            fillPreturiMaterialeCAEN()
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                    End If
                Case TipNodTree.MatOferta, TipNodTree.MatOfertaCAEN, TipNodTree.MatOfertaCPSA, TipNodTree.MatOfertaJudet, TipNodTree.MatOfertaParteneri
                    'modificarile in grid vor fi fara propagare (atat pentru material, cat si pentru oferta), 
                    'deci vor fi modificate numai informatiile particulare ale ofertei si valoarea preturilor respective
                    MsgBox("Acest caz este temporar dezactivat deoarece editarea se face in gridul de resurse")

                    ' For offer materials, PretMaterialOferta is updated by codMaterialOferta
                    ' alone. Nothing here asks about a reference price or propagates the change.
                    Dim NumeColoana As String = dgvPreturi.Columns(e.ColumnIndex).Name

                    If NumeColoana = "Pret" Then
                        ' The price edit takes the currency from the row's currency column, so
                        ' both fields are written together.
                        Dim codMaterialOferta As Long = CType(dgvPreturi.CurrentRow.Cells("codMaterialOferta").Value, Long)

                        Dim valMostenirePretNormat As String = dgvPreturi.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString

                        Dim strQuery As String = "UPDATE PretMaterialOferta SET Pret=" & VirgulaInPunctDec(FormatareNumar(valMostenirePretNormat)) & ", " & _
                            "Moneda=" & "'" & Replace(dgvPreturi.Rows(e.RowIndex).Cells(_denumireColoanaMoneda).Value.ToString, "'", "''") & "'" & _
                            " WHERE codMaterialOferta=" & codMaterialOferta
                        utilDB.executeNonQuery(strQuery)
                    ElseIf NumeColoana = _denumireColoanaMoneda Then

                        ' The currency edit takes the new currency from the edited cell and
                        ' re-reads the row's "Pret" cell, so both fields are written together.
                        Dim codMaterialOferta As Long = CType(dgvPreturi.CurrentRow.Cells("codMaterialOferta").Value, Long)
                        Dim valMostenireMoneda As String = dgvPreturi.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
                        Dim strQuery = "UPDATE PretMaterialOferta SET Pret=" & VirgulaInPunctDec(FormatareNumar(dgvPreturi.Rows(e.RowIndex).Cells("Pret").Value.ToString)) & ", " & _
                                    "Moneda=" & "'" & Replace(valMostenireMoneda, "'", "''") & "'" & _
                                    " WHERE codMaterialOferta=" & codMaterialOferta
                        utilDB.executeNonQuery(strQuery)

                    End If
                Case TipNodTree.UtOferta, TipNodTree.UtOferta, TipNodTree.UtOfertaJudet, TipNodTree.UtOfertaParteneri
                    'modificarile in grid vor fi fara propagare (atat pentru utilaj, cat si pentru oferta), 
                    'deci vor fi modificate numai informatiile particulare ale ofertei si valoarea preturilor respective
                    MsgBox("Acest caz este temporar dezactivat deoarece editarea se face in gridul de resurse")

                    ' Offer equipment follows the same pattern as offer materials, against
                    ' PretUtilajOferta keyed by codUtilajOferta.
                    Dim NumeColoana As String = dgvPreturi.Columns(e.ColumnIndex).Name

                    If NumeColoana = "Pret" Then
                        Dim codUtilajOferta As Long = CType(dgvPreturi.CurrentRow.Cells("codUtilajOferta").Value, Long)

                        Dim valMostenirePretNormat As String = dgvPreturi.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString

                        Dim strQuery As String = "UPDATE PretUtilajOferta SET Pret=" & VirgulaInPunctDec(FormatareNumar(valMostenirePretNormat)) & ", " & _
                            "Moneda=" & "'" & Replace(dgvPreturi.Rows(e.RowIndex).Cells(_denumireColoanaMoneda).Value.ToString, "'", "''") & "'" & _
                            " WHERE codUtilajOferta=" & codUtilajOferta
                        utilDB.executeNonQuery(strQuery)
                    ElseIf NumeColoana = _denumireColoanaMoneda Then

                        ' As in the other currency branches, Pret is re-read from the row so the
                        ' full price and currency pair is written.
                        Dim codUtilajOferta As Long = CType(dgvPreturi.CurrentRow.Cells("codUtilajOferta").Value, Long)
                        Dim valMostenireMoneda As String = dgvPreturi.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
                        Dim strQuery = "UPDATE PretUtilajOferta SET Pret=" & VirgulaInPunctDec(FormatareNumar(dgvPreturi.Rows(e.RowIndex).Cells("Pret").Value.ToString)) & ", " & _
                                    "Moneda=" & "'" & Replace(valMostenireMoneda, "'", "''") & "'" & _
                                    " WHERE codUtilajOferta=" & codUtilajOferta
                        utilDB.executeNonQuery(strQuery)
                    End If
                Case TipNodTree.ManoperaCOR, TipNodTree.ManoperaCOR2

                    ' Labour prices in PretManopera also carry a date. Data is taken from the
                    ' row's "Data" cell through CDate and DataInString, so a value in that cell
                    ' that is not a date throws before any write.
                    Dim NumeColoana As String = dgvPreturi.Columns(e.ColumnIndex).Name

                    If NumeColoana = "Pret" Then
                        Dim CodPretManopera As Long = CType(dgvPreturi.CurrentRow.Cells("codPretManopera").Value, Long)
                        Dim valuePret As String = dgvPreturi.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString()

                        ' A price edit always stores Moneda as the fixed text 'lei', whatever the
                        ' row's currency cell holds.
                        Dim strQuery As String = "UPDATE PretManopera SET Pret=" & VirgulaInPunctDec(FormatareNumar(dgvPreturi.Rows(e.RowIndex).Cells("Pret").Value.ToString)) & ", " & _
                             " Moneda = 'lei', Data=" & DataInString(CDate(dgvPreturi.Rows(e.RowIndex).Cells("Data").Value)) & _
                            " WHERE codPretManopera=" & CodPretManopera
                        utilDB.executeNonQuery(strQuery)

                    ElseIf NumeColoana = _denumireColoanaMoneda Then

                        Dim CodPretManopera As Long = CType(dgvPreturi.CurrentRow.Cells("codPretManopera").Value, Long)
                        Dim valueMoneda As String = dgvPreturi.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString()

                        ' A currency edit, unlike the price edit above, writes the edited cell's
                        ' currency together with the row's price and date.
                        Dim strQuery As String = "UPDATE PretManopera SET Pret=" & VirgulaInPunctDec(FormatareNumar(dgvPreturi.Rows(e.RowIndex).Cells("Pret").Value.ToString)) & ", " & _
                             " Moneda = '" & Replace(valueMoneda, "'", "''") & "', Data=" & DataInString(CDate(dgvPreturi.Rows(e.RowIndex).Cells("Data").Value)) & _
                            " WHERE codPretManopera=" & CodPretManopera
                        utilDB.executeNonQuery(strQuery)
                    End If
                Case TipNodTree.EchipamenteJudet, TipNodTree.EchipamenteParteneri

                    ' Equipment prices in PretEchipament are keyed by codPretEchipament. Both
                    ' branches write price, currency and date from the row and differ only in
                    ' where the currency is read.
                    Dim NumeColoana As String = dgvPreturi.Columns(e.ColumnIndex).Name

                    If NumeColoana = "Pret" Then
                        Dim CodPretEchipament As Long = CType(dgvPreturi.CurrentRow.Cells("codPretEchipament").Value, Long)
                        Dim valuePret As String = dgvPreturi.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString()

                        Dim strQuery As String = "UPDATE PretEchipament SET Pret=" & VirgulaInPunctDec(FormatareNumar(dgvPreturi.Rows(e.RowIndex).Cells("Pret").Value.ToString)) & ", " & _
                             " Moneda = '" & Replace(dgvPreturi.Rows(e.RowIndex).Cells(_denumireColoanaMoneda).Value.ToString(), "'", "''") & "', Data=" & DataInString(CDate(dgvPreturi.Rows(e.RowIndex).Cells("Data").Value)) & _
                            " WHERE codPretEchipament=" & CodPretEchipament
                        utilDB.executeNonQuery(strQuery)

                    ElseIf NumeColoana = _denumireColoanaMoneda Then

                        Dim CodPretEchipament As Long = CType(dgvPreturi.CurrentRow.Cells("codPretEchipament").Value, Long)
                        Dim valueMoneda As String = dgvPreturi.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString()

                        Dim strQuery As String = "UPDATE PretEchipament SET Pret=" & VirgulaInPunctDec(FormatareNumar(dgvPreturi.Rows(e.RowIndex).Cells("Pret").Value.ToString)) & ", " & _
                             " Moneda = '" & Replace(valueMoneda, "'", "''") & "', Data=" & DataInString(CDate(dgvPreturi.Rows(e.RowIndex).Cells("Data").Value)) & _
                            " WHERE codPretEchipament=" & CodPretEchipament
                        utilDB.executeNonQuery(strQuery)
                    End If
                Case TipNodTree.FrahtGrupa

                    ' The FrahtGrupa rows map to PretAuto keyed by codPretAuto, with the same
                    ' price, currency and date statement as the equipment case.
                    Dim NumeColoana As String = dgvPreturi.Columns(e.ColumnIndex).Name

                    If NumeColoana = "Pret" Then
                        Dim CodPretAuto As Long = CType(dgvPreturi.CurrentRow.Cells("codPretAuto").Value, Long)
                        Dim valuePret As String = dgvPreturi.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString()

                        Dim strQuery As String = "UPDATE PretAuto SET Pret=" & VirgulaInPunctDec(FormatareNumar(dgvPreturi.Rows(e.RowIndex).Cells("Pret").Value.ToString)) & ", " & _
                             " Moneda = '" & Replace(dgvPreturi.Rows(e.RowIndex).Cells(_denumireColoanaMoneda).Value.ToString(), "'", "''") & "', Data=" & DataInString(CDate(dgvPreturi.Rows(e.RowIndex).Cells("Data").Value)) & _
                            " WHERE codPretAuto=" & CodPretAuto
                        utilDB.executeNonQuery(strQuery)

                    ElseIf NumeColoana = _denumireColoanaMoneda Then

                        Dim CodPretAuto As Long = CType(dgvPreturi.CurrentRow.Cells("codPretAuto").Value, Long)
                        Dim valueMoneda As String = dgvPreturi.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString()

                        Dim strQuery As String = "UPDATE PretAuto SET Pret=" & VirgulaInPunctDec(FormatareNumar(dgvPreturi.Rows(e.RowIndex).Cells("Pret").Value.ToString)) & ", " & _
                             " Moneda = '" & Replace(valueMoneda, "'", "''") & "', Data=" & DataInString(CDate(dgvPreturi.Rows(e.RowIndex).Cells("Data").Value)) & _
                            " WHERE codPretAuto=" & CodPretAuto
                        utilDB.executeNonQuery(strQuery)
                    End If
                Case TipNodTree.TransportGrupa

                    ' The TransportGrupa rows map to PretTransport keyed by codPretTransport, with
                    ' the same price, currency and date statement as the equipment case.
                    Dim NumeColoana As String = dgvPreturi.Columns(e.ColumnIndex).Name

                    If NumeColoana = "Pret" Then
                        Dim CodPretTransport As Long = CType(dgvPreturi.CurrentRow.Cells("codPretTransport").Value, Long)
                        Dim valuePret As String = dgvPreturi.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString()

                        Dim strQuery As String = "UPDATE PretTransport SET Pret=" & VirgulaInPunctDec(FormatareNumar(dgvPreturi.Rows(e.RowIndex).Cells("Pret").Value.ToString)) & ", " & _
                             " Moneda = '" & Replace(dgvPreturi.Rows(e.RowIndex).Cells(_denumireColoanaMoneda).Value.ToString(), "'", "''") & "', Data=" & DataInString(CDate(dgvPreturi.Rows(e.RowIndex).Cells("Data").Value)) & _
                            " WHERE codPretTransport=" & CodPretTransport
                        utilDB.executeNonQuery(strQuery)

                    ElseIf NumeColoana = _denumireColoanaMoneda Then

                        Dim CodPretTransport As Long = CType(dgvPreturi.CurrentRow.Cells("codPretTransport").Value, Long)
                        Dim valueMoneda As String = dgvPreturi.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString()

                        Dim strQuery As String = "UPDATE PretTransport SET Pret=" & VirgulaInPunctDec(FormatareNumar(dgvPreturi.Rows(e.RowIndex).Cells("Pret").Value.ToString)) & ", " & _
                             " Moneda = '" & Replace(valueMoneda, "'", "''") & "', Data=" & DataInString(CDate(dgvPreturi.Rows(e.RowIndex).Cells("Data").Value)) & _
                            " WHERE codPretTransport=" & CodPretTransport
                        utilDB.executeNonQuery(strQuery)

                    End If
                Case TipNodTree.UtilajeGrupa, TipNodTree.ListaUtilaje

                    ' A machine row is backed either by PretUtilaj or by PretUtilajOferta. Both
                    ' keys are cast before the column is checked, so an edit in any column needs
                    ' both cells to convert to Long.
                    Dim codPretUtilaj As Long = CType(dgvPreturi.CurrentRow.Cells("codPretUtilaj").Value, Long)
                    Dim codPretUtilajOferta As Long = CType(dgvPreturi.CurrentRow.Cells("codPretUtilajOferta").Value, Long)

                    ' An empty statement marks that no table applies. If both keys are 0, no
                    ' branch below fills it and nothing is written.
                    Dim strQuery As String = String.Empty
                    Dim NumeColoana As String = dgvPreturi.Columns(e.ColumnIndex).Name


                    If NumeColoana = "Pret" Then
                        Dim valuePret As String = dgvPreturi.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString()

                        ' A non-zero codPretUtilaj wins. For example, keys 15 and 8 update
                        ' PretUtilaj row 15, while keys 0 and 8 update PretUtilajOferta row 8.
                        If codPretUtilaj <> 0 Then
                            strQuery = "UPDATE PretUtilaj SET Pret=" & VirgulaInPunctDec(FormatareNumar(dgvPreturi.Rows(e.RowIndex).Cells("Pret").Value.ToString)) & ", " & _
                                 " Moneda = '" & Replace(dgvPreturi.Rows(e.RowIndex).Cells(_denumireColoanaMoneda).Value.ToString(), "'", "''") & "', Data=" & DataInString(CDate(dgvPreturi.Rows(e.RowIndex).Cells("Data").Value)) & _
                                " WHERE codPretUtilaj=" & codPretUtilaj
                        ElseIf codPretUtilajOferta <> 0 Then
                            ' The offer form sets only Pret and Moneda and leaves Data out. The
                            ' vbCrLf breaks and extra spaces are only layout inside the SQL text.
                            strQuery = "UPDATE    PretUtilajOferta" & vbCrLf & _
                                        "SET              Pret = " & VirgulaInPunctDec(FormatareNumar(dgvPreturi.Rows(e.RowIndex).Cells("Pret").Value.ToString)) & _
                                        ", Moneda = '" & Replace(dgvPreturi.Rows(e.RowIndex).Cells(_denumireColoanaMoneda).Value.ToString(), "'", "''") & "'" & vbCrLf & _
                                        "WHERE     (codPretUtilajOferta = " & codPretUtilajOferta & ")"
                        End If
                    ElseIf NumeColoana = _denumireColoanaMoneda Then

                        Dim valueMoneda As String = dgvPreturi.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString()

                        ' The same key priority as in the price branch applies, with the currency
                        ' taken from the edited cell.
                        If codPretUtilaj <> 0 Then
                            strQuery = "UPDATE PretUtilaj SET Pret=" & VirgulaInPunctDec(FormatareNumar(dgvPreturi.Rows(e.RowIndex).Cells("Pret").Value.ToString)) & ", " & _
                                 " Moneda = '" & Replace(valueMoneda, "'", "''") & "', Data=" & DataInString(CDate(dgvPreturi.Rows(e.RowIndex).Cells("Data").Value)) & _
                                " WHERE codPretUtilaj=" & codPretUtilaj
                        ElseIf codPretUtilajOferta <> 0 Then
                            strQuery = "UPDATE    PretUtilajOferta" & vbCrLf & _
                                        "SET              Pret = " & VirgulaInPunctDec(FormatareNumar(dgvPreturi.Rows(e.RowIndex).Cells("Pret").Value.ToString)) & _
                                        ", Moneda = '" & Replace(valueMoneda, "'", "''") & "'" & vbCrLf & _
                                        "WHERE     (codPretUtilajOferta = " & codPretUtilajOferta & ")"
                        End If
                    End If

                    ' The statement runs once here, after the branches above have chosen the
                    ' table.
                    If Not String.IsNullOrEmpty(strQuery) Then
                        utilDB.executeNonQuery(strQuery)
                    End If
            End Select

            ' The new value is spread over the selection only while the current cell is still in
            ' edit mode.
            If dgvPreturi.IsCurrentCellInEditMode Then
                ' The flag is cleared before EditareSelectie and set again after it, so any
                ' CellValueChanged raised while the selection is being edited skips this block
                ' instead of starting another spread.
                If dgvPreturi_CellValueChanged_Activ Then
                    dgvPreturi_CellValueChanged_Activ = False
                    ' The edited cell's value is handed to EditareSelectie with
                    ' NivelRaspandire.Selectie as the level of spreading.
                    EditareSelectie(dgvPreturi, dgvPreturi.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, NivelRaspandire.Selectie)
                    dgvPreturi_CellValueChanged_Activ = True
                End If
            End If

        End If
    End Sub

End Class
