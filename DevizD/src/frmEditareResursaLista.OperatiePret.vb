' Applies a calculated or chosen price to the transport or freight line selected in the price-list
' editor. Each operation casts the current row of _dgv to its typed row and checks that the
' matching price cell in the list form's grid is editable. It then copies the values into that row
' and calls AcceptChanges. Last, it runs one UPDATE on the temporary table _denumTabTemp, limited
' to the estimates in _coduriDevize and to the line's resource, code, alternative name and UM. In
' a settlement list the suffix Decontare sends every write to the settlement columns, and Option
' Compare Text makes the "euro" checks case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Partial Public Class frmEditareResursaLista
    Inherits System.Windows.Forms.Form

    ' variabilele globale

    ' prelucrarea operatiei de pret
    Private Structure OperatiePret

        ''' <summary>
        ''' Names the kind of operation that _cod belongs to; of the three operation methods below,
        ''' only the freight copy reads the code, through _operatiePretCurenta.
        ''' </summary>
        Public Enum tipOperatie
            Nimic
            Oferte
            Favorite
            Referinta
            Fraht
            PretCalculat
        End Enum

        ''' <summary>
        ''' Both fields are public and set together by the constructor; being a Structure, an
        ''' OperatiePret is copied on assignment.
        ''' </summary>
        Public _op As tipOperatie
        ''' <summary>
        ''' In the freight copy query this is matched against PretAuto.codPretAuto and concatenated
        ''' into the SQL as a plain number.
        ''' </summary>
        Public _cod As Long

        Public Sub New(ByVal op As tipOperatie, ByVal cod As Long)
            _op = op
            _cod = cod
        End Sub
    End Structure

    ' realizeaza operatia de pret calculat pentru transport
    Private Sub executaOperatiePretCalculatTransport()
        ' Column suffix: empty for ordinary lists and Decontare in a settlement list, so the
        ' UPDATE targets for example PretUnitarDecontare instead of PretUnitar.
        Dim cmd As String = ""
        If _lista._tipLista = enum_TipEditor.Decontare Then
            cmd = "Decontare"
        End If

        ' Only the final UPDATE uses this connection, and it is passed to utilDB.executeNonQuery
        ' without being opened here.
        Dim MyCon As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmdUpdate As String = ""

        ' The grid under _dgv must be bound through a DataRowView over the typed Transport table,
        ' or this double cast throws.
        Dim rowCurent As dsListaPreturi.TransportRow = CType(CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.TransportRow)

        Dim pretNou As Decimal = 0
        ' Set when the target price cell is read-only; the row values, AcceptChanges and the
        ' UPDATE are then all skipped.
        Dim operatieInvalida As Boolean = False
        Dim StringCalcul As String = ""

        If _lista._tipLista = enum_TipEditor.Decontare Then
            ' Editability is read from the current row of the list form's transport grid, while
            ' the values go to the current row of _dgv, so both must stand on the same line.
            If Not CType(_lista.dgvListaPreturiTransport, DataGridView).CurrentRow.Cells(_lista.dgvtbcTransport_PretDecontare.Name).ReadOnly Then
                ' The five inputs are stored in the row's settlement columns, except
                ' CapacitateFraht, which is the same column in both list types and in the UPDATE.
                rowCurent.CapacitateFraht = txtCapacitateAuto.Valoare
                rowCurent.ConsumCarburantDecontare = txtOreFunctionare.Valoare
                rowCurent.PretManoperaDecontare = txtPretManoperaTRA.Valoare
                rowCurent.AlteCheltuieliDecontare = txtKmParcursi.Valoare
                rowCurent.PretFrahtDecontare = txtCheltuieliTransport.Valoare

                ' The inputs are joined with ';' in this order; the labour price and the transport
                ' cost use the text as typed rather than Valoare.
                StringCalcul = txtCapacitateAuto.Valoare & ";" & txtOreFunctionare.Valoare & ";" & txtPretManoperaTRA.Text & ";" & txtKmParcursi.Valoare & ";" & txtCheltuieliTransport.Text

                rowCurent.StringCalculDecontare = StringCalcul

                ' A zero capacity or zero line quantity skips the division, so the unit price is
                ' written as 0.
                If txtCapacitateAuto.Valoare <> 0 AndAlso rowCurent.Cantitate <> 0 Then
                    ' Trips are rounded up, multiplied by the per-trip cost and spread over the
                    ' line quantity. Example: 25 t at capacity 10 gives Ceiling(2.5) = 3 trips; 4
                    ' h × 50 + 100 km × 2 = 400 per trip; 3 × 400 = 1200, divided by Cantitate 25
                    ' gives 48.
                    pretNou = (Math.Ceiling(txtToneTransportate.Valoare / txtCapacitateAuto.Valoare) * (txtOreFunctionare.Valoare * txtPretManoperaTRA.Valoare + txtKmParcursi.Valoare * txtCheltuieliTransport.Valoare)) / rowCurent.Cantitate
                End If

                ' The calculated price is always in lei and is tagged with the PretCalculat source
                ' name, both on the row and in the UPDATE.
                rowCurent.PretUnitarDecontare = pretNou
                rowCurent.MonedaDecontare = "lei"
                rowCurent.SursaPretDecontare = utilListePreturi.SursaPret.PretCalculat.ToString

                ' preluam data modificarii
                rowCurent.DataSetarePretDecontare = Today

                ' proprietatea codpretsursa trebuie initializata
                ' pentru a denota pretul ca manual
                rowCurent.codPretSursaDecontare = 0
            Else
                ' The warning is shown by the list form; the row keeps its previous values.
                operatieInvalida = True
                _lista.AfiseazaAvertizarePretReadOnly()
                cmdUpdate = ""
            End If
        Else
            ' Same steps as the settlement branch, but checked against the ordinary price cell and
            ' written to the ordinary price columns.
            If Not CType(_lista.dgvListaPreturiTransport, DataGridView).CurrentRow.Cells(_lista.dgvtbcTransport_Pret.Name).ReadOnly Then
                rowCurent.CapacitateFraht = txtCapacitateAuto.Valoare
                rowCurent.ConsumCarburant = txtOreFunctionare.Valoare
                rowCurent.PretManopera = txtPretManoperaTRA.Valoare
                rowCurent.AlteCheltuieli = txtKmParcursi.Valoare
                rowCurent.PretFraht = txtCheltuieliTransport.Valoare

                StringCalcul = txtCapacitateAuto.Valoare & ";" & txtOreFunctionare.Valoare & ";" & txtPretManoperaTRA.Text & ";" & txtKmParcursi.Valoare & ";" & txtCheltuieliTransport.Text

                rowCurent.StringCalcul = StringCalcul

                If txtCapacitateAuto.Valoare <> 0 AndAlso rowCurent.Cantitate <> 0 Then
                    ' Same formula as in the settlement case, with the same zero-capacity and
                    ' zero-quantity rule.
                    pretNou = (Math.Ceiling(txtToneTransportate.Valoare / txtCapacitateAuto.Valoare) * (txtOreFunctionare.Valoare * txtPretManoperaTRA.Valoare + txtKmParcursi.Valoare * txtCheltuieliTransport.Valoare)) / rowCurent.Cantitate
                End If

                rowCurent.PretUnitar = pretNou
                rowCurent.Moneda = "lei"
                rowCurent.SursaPret = utilListePreturi.SursaPret.PretCalculat.ToString

                ' preluam data modificarii
                rowCurent.DataSetarePret = Today

                ' proprietatea codpretsursa trebuie initializata
                ' pentru a denota pretul ca manual
                rowCurent.codPretSursa = 0
            Else
                operatieInvalida = True
                _lista.AfiseazaAvertizarePretReadOnly()
                cmdUpdate = ""
            End If
        End If

        ' The UPDATE repeats the row's values in the temporary table for every estimate in
        ' _coduriDevize that holds this line. Decimals go through VirgulaInPunctDec and text
        ' through OptimizareStrForSql, and DataSetarePret gets GETDATE() with its time, while the
        ' row keeps only today's date.
        If Not operatieInvalida Then
            ' din diverse motive, unele aplicatii nu pot mentine 
            ' un pret manual :-(
            cmdUpdate = "UPDATE " & _denumTabTemp & " SET " & _
                        "     CapacitateFraht = " & _
                          utilDB.VirgulaInPunctDec(txtCapacitateAuto.Valoare) & _
                      vbCrLf & "   , ConsumCarburant" & cmd & " = " & _
                          utilDB.VirgulaInPunctDec(txtOreFunctionare.Valoare) & _
                      vbCrLf & "   , PretManopera" & cmd & " = " & _
                          utilDB.VirgulaInPunctDec(txtPretManoperaTRA.Valoare) & _
                      vbCrLf & "   , AlteCheltuieli" & cmd & " = " & _
                          utilDB.VirgulaInPunctDec(txtKmParcursi.Valoare) & _
                      vbCrLf & "   , PretFraht" & cmd & " = " & _
                          utilDB.VirgulaInPunctDec(txtCheltuieliTransport.Valoare) & _
                      vbCrLf & "   , PretUnitar" & cmd & " = " & _
                          utilDB.VirgulaInPunctDec(pretNou) & _
                      vbCrLf & "   , Moneda" & cmd & " = '" & _
                          utilDB.OptimizareStrForSql("lei", True) & "'" & _
                      vbCrLf & "   , StringCalcul" & cmd & " = '" & _
                          utilDB.OptimizareStrForSql(StringCalcul, False) & "'" & _
                      vbCrLf & vbTab & ", DataSetarePret" & cmd & " = GETDATE()" & _
                      vbCrLf & vbTab & ", codPretSursa" & cmd & " = 0 " & _
                      vbCrLf & vbTab & ", SursaPret" & cmd & " = '" & utilListePreturi.SursaPret.PretCalculat.ToString & "'" & _
                      vbCrLf & " WHERE codResursa = " & rowCurent.codResursa & _
                      "   AND codDeviz IN (" & _coduriDevize & ")" & _
                      "    AND Tip = " & rowCurent.Tip & _
                      "   AND Cod='" & utilDB.OptimizareStrForSql(rowCurent.Cod.ToString, False) & "'" & _
                      "   AND DenumireAlternativa='" & _
                          utilDB.OptimizareStrForSql( _
                            rowCurent.DenumireAlternativa.ToString, False) & "'" & _
                      "   AND UM='" & utilDB.OptimizareStrForSql(rowCurent.UM.ToString, False) & "'"
            ' Runs before the UPDATE, so the row is already committed in memory even if the
            ' statement below throws.
            rowCurent.AcceptChanges()

            If cmdUpdate <> "" Then
                utilDB.executeNonQuery(cmdUpdate, MyCon)
            End If
        End If

    End Sub

    ' realizeaza operatia de copiere a pretului la fraht
    Private Sub executaOperatieFraht()
        ' Same column suffix rule as in the transport calculation.
        Dim cmd As String = ""
        If _lista._tipLista = enum_TipEditor.Decontare Then
            cmd = "Decontare"
        End If

        ' Loads the vehicle and its price for the chosen PretAuto code. The left joins keep a
        ' vehicle with no type, but the WHERE on PretAuto drops any vehicle without a matching
        ' price.
        Dim cmdPreturiFraht As String = _
        vbTab & "SELECT ParcAuto.codAuto, PretAuto.codPretAuto, ParcAuto.Capacitatea, ParcAuto.Denumire, TipAuto.Denumire AS TipAuto, ParcAuto.Proprietatea, " & vbCrLf & _
        vbTab & vbTab & "ParcAuto.VitezaMedie, ParcAuto.pretAlteCheltMoneda, ParcAuto.pretManoperaMoneda, ParcAuto.pretAlteChelt, ParcAuto.pretManopera, " & vbCrLf & _
        vbTab & vbTab & "ParcAuto.ConsumCarburant, PretAuto.Data, PretAuto.Moneda, PretAuto.Pret" & vbCrLf & _
        vbTab & "FROM ParcAuto LEFT OUTER JOIN" & vbCrLf & _
        vbTab & vbTab & "TipAuto ON ParcAuto.codTipAuto = TipAuto.codTipAuto LEFT OUTER JOIN" & vbCrLf & _
        vbTab & vbTab & "PretAuto ON ParcAuto.codAuto = PretAuto.codAuto" & vbCrLf & _
        "   WHERE PretAuto.codPretAuto = " & _operatiePretCurenta._cod

        Dim MyCon As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim MyComm As New SqlCommand(cmdPreturiFraht, MyCon)
        Dim cmdUpdate As String = ""
        ' Stays Nothing if Open or ExecuteReader throws, which the Finally block has to tolerate.
        Dim MyReader As SqlDataReader = Nothing

        ' citim din tabela pretul ales
        ' pentru toate resursele care intra in calculul devizului curent
        Try
            MyCon.Open()
            MyReader = MyComm.ExecuteReader()
            ' Only the first row is used; if none is found, cmdUpdate stays empty and neither the
            ' row nor the table is touched.
            If MyReader.Read Then

                ' Freight lines are bound through the typed Materiale table, so the grid must hold
                ' Materiale rows here.
                Dim rowCurent As dsListaPreturi.MaterialeRow = _
                    CType(CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, _
                          dsListaPreturi.MaterialeRow)

                ' In a settlement list IIf drops the capacity, vehicle name, type, ownership and
                ' speed columns, matching the settlement branch below, which sets none of them on
                ' the row. IIf returns Object, hence the ToString. The SET values come from the
                ' derived table PreturiFraht, built on the server and labelled with
                ' _codResursaCurenta so it joins to the resource lines. Only lines with Tip = 1
                ' and UM other than '%' are updated.
                Dim updateComun As String = "   UPDATE " & _denumTabTemp & _
                                            "   SET " & vbCrLf & "         " & _
                                            IIf(cmd.Length > 0, "", _
                                                     "     CapacitateFraht" & cmd & " = PreturiFraht.Capacitatea" & vbCrLf & _
                                            vbTab & "    ,      MijlocTransport" & cmd & " = PreturiFraht.Denumire" & vbCrLf & _
                                            "       ,             TipFraht" & cmd & " = PreturiFraht.TipAuto" & vbCrLf & _
                                            "       ,     ProprietateFraht" & cmd & " = PreturiFraht.Proprietatea" & vbCrLf & _
                                            "       ,     VitezaMedieFraht" & cmd & " = PreturiFraht.VitezaMedie" & vbCrLf & _
                                            "       , ").ToString & _
                                            "MonedaAlteCheltuieli" & cmd & " = PreturiFraht.pretAlteCheltMoneda" & vbCrLf & _
                                            "       ,   MonedaPretManopera" & cmd & " = PreturiFraht.pretManoperaMoneda" & vbCrLf & _
                                            "       ,       AlteCheltuieli" & cmd & " = PreturiFraht.pretAlteChelt" & vbCrLf & _
                                            "       ,         PretManopera" & cmd & " = PreturiFraht.pretManopera" & vbCrLf & _
                                            "       ,      ConsumCarburant" & cmd & " = PreturiFraht.ConsumCarburant" & vbCrLf & _
                                            "       ,            DataFraht" & cmd & " = PreturiFraht.Data" & vbCrLf & _
                                            "       ,          MonedaFraht" & cmd & " = PreturiFraht.Moneda" & vbCrLf & _
                                            "       ,            PretFraht" & cmd & " = PreturiFraht.Pret" & vbCrLf & _
                                            "   FROM " & _denumTabTemp & " res INNER JOIN  " & vbCrLf & _
                                            "   (" & vbCrLf & _
                                            "       SELECT " & _codResursaCurenta & " AS codResursa, ParcAuto.codAuto, PretAuto.codPretAuto, " & vbCrLf & _
                                            vbTab & "    " & vbTab & "ParcAuto.Capacitatea, ParcAuto.Denumire, TipAuto.Denumire AS TipAuto, ParcAuto.Proprietatea, " & vbCrLf & _
                                            vbTab & "    " & vbTab & "ParcAuto.VitezaMedie, ParcAuto.pretAlteCheltMoneda, ParcAuto.pretManoperaMoneda, ParcAuto.pretAlteChelt, " & vbCrLf & _
                                            vbTab & "    " & vbTab & "ParcAuto.pretManopera, ParcAuto.ConsumCarburant, PretAuto.Data, PretAuto.Moneda, PretAuto.Pret" & vbCrLf & _
                                            vbTab & "    FROM ParcAuto LEFT OUTER JOIN" & vbCrLf & _
                                            vbTab & "    " & vbTab & "TipAuto ON ParcAuto.codTipAuto = TipAuto.codTipAuto LEFT OUTER JOIN" & vbCrLf & _
                                            vbTab & "    " & vbTab & "PretAuto ON ParcAuto.codAuto = PretAuto.codAuto" & vbCrLf & _
                                            "       WHERE PretAuto.codPretAuto = " & _operatiePretCurenta._cod & vbCrLf & _
                                            "   ) AS PreturiFraht ON Res.codResursa = PreturiFraht.codResursa" & vbCrLf & _
                                            "   WHERE codDeviz IN (" & _coduriDevize & ") AND res.codResursa = " & _codResursaCurenta & vbCrLf & _
                                            "       AND res.Tip = 1 AND res.UM <> '%'"

                ' The line filter uses the form's current code, alternative name and UM fields
                ' rather than the row, each passed through OptimizareStrForSql.
                cmdUpdate = updateComun & vbCrLf & _
                                        "       AND res.Cod='" & utilDB.OptimizareStrForSql(_codCurent, False) & "'" & _
                                        "       AND res.DenumireAlternativa='" & utilDB.OptimizareStrForSql(_denumireAlternativaCurenta, False) & "'" & _
                                        "       AND res.UM='" & utilDB.OptimizareStrForSql(_umCurent, False) & "'"

                ' propagarea pe randurile nelistate a pretului din editor
                If _lista._tipLista = enum_TipEditor.Decontare Then
                    ' In a settlement list only the currencies, costs, consumption, freight date
                    ' and freight price are copied to the row, mirroring the reduced SET list.
                    If Not CType(_lista.dgvListaPreturiFraht, DataGridView).CurrentRow.Cells(_lista.dgvtbcFraht_PretFrahtDecontare.Name).ReadOnly Then

                        ' completam si campurile de afisaj
                        rowCurent.MonedaAlteCheltuieliDecontare = MyReader("pretAlteCheltMoneda").ToString()
                        rowCurent.MonedaPretManoperaDecontare = MyReader("pretManoperaMoneda").ToString()
                        rowCurent.AlteCheltuieliDecontare = Optim.getDecimalValue(MyReader("pretAlteChelt"))
                        rowCurent.PretManoperaDecontare = Optim.getDecimalValue(MyReader("pretManopera"))
                        rowCurent.ConsumCarburantDecontare = Optim.getDecimalValue(MyReader("ConsumCarburant"))
                        rowCurent.DataFrahtDecontare = Optim.getDateValue(MyReader("Data"))
                        rowCurent.MonedaFrahtDecontare = MyReader("Moneda").ToString()
                        rowCurent.PretFrahtDecontare = Optim.getDecimalValue(MyReader("Pret"))
                    Else
                        ' A read-only cell clears cmdUpdate, so the table is left unchanged,
                        ' though the row still gets AcceptChanges.
                        _lista.AfiseazaAvertizarePretReadOnly()
                        cmdUpdate = ""
                    End If
                Else
                    If Not CType(_lista.dgvListaPreturiFraht, DataGridView).CurrentRow.Cells(_lista.dgvtbcFraht_PretFraht.Name).ReadOnly Then
                        ' completam atat datele ascunse (interogate de functiile ulterioare)
                        ' cat si datele afisate
                        rowCurent.CapacitateFraht = Optim.getDecimalValue(MyReader("Capacitatea"))
                        rowCurent.MijlocTransport = MyReader("Denumire").ToString()
                        rowCurent.TipFraht = MyReader("TipAuto").ToString()
                        rowCurent.ProprietateFraht = MyReader("Proprietatea").ToString()
                        rowCurent.VitezaMedieFraht = Optim.getDecimalValue(MyReader("VitezaMedie"))
                        rowCurent.MonedaAlteCheltuieli = MyReader("pretAlteCheltMoneda").ToString()
                        rowCurent.MonedaPretManopera = MyReader("pretManoperaMoneda").ToString()
                        rowCurent.AlteCheltuieli = Optim.getDecimalValue(MyReader("pretAlteChelt"))
                        rowCurent.PretManopera = Optim.getDecimalValue(MyReader("pretManopera"))
                        rowCurent.ConsumCarburant = Optim.getDecimalValue(MyReader("ConsumCarburant"))
                        rowCurent.DataFraht = Optim.getDateValue(MyReader("Data"))
                        rowCurent.MonedaFraht = MyReader("Moneda").ToString()
                        rowCurent.PretFraht = Optim.getDecimalValue(MyReader("Pret"))
                    Else
                        _lista.AfiseazaAvertizarePretReadOnly()
                        cmdUpdate = ""
                    End If
                End If

                ' Runs whether or not the price cell was editable, once a price row was read.
                rowCurent.AcceptChanges()
            End If

        Finally
            ' If Open or ExecuteReader threw, Close on Nothing fails, and the empty Catch keeps
            ' that from hiding the first exception.
            Try
                MyReader.Close()
            Catch : End Try
            ' Closed before the UPDATE, which runs after the Try block and reuses the same
            ' connection object.
            MyCon.Close()
        End Try

        ' executam updateurile
        If cmdUpdate <> "" Then
            utilDB.executeNonQuery(cmdUpdate, MyCon)
        End If
    End Sub

    ' realizeaza operatia de calcul pret pentru fraht
    Private Sub executaOperatiePretCalculatFraht()
        ' Same column suffix rule as in the other operations.
        Dim cmd As String = ""
        If _lista._tipLista = enum_TipEditor.Decontare Then
            cmd = "Decontare"
        End If

        Dim MyCon As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmdUpdate As String = ""

        ' As in the freight copy, _dgv must be bound to the typed Materiale table.
        Dim rowCurent As dsListaPreturi.MaterialeRow = _
            CType(CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, _
                  dsListaPreturi.MaterialeRow)

        ' aflam cursul euro..
        Dim curs As Decimal = 1
        ' The euro rate comes from the current Structura record, with ISNULL giving 1 for a null
        ' rate. In a reference list it is not read and stays 1, so euro amounts count at face
        ' value.
        If _lista._tipLista <> enum_TipEditor.Referinta Then
            ' cmdUpdate briefly holds the rate query and is overwritten once the UPDATE is built.
            cmdUpdate = "SELECT ISNULL(CursEuro,1) AS CursEuro FROM Structura WHERE codStructura = " & _codStructura
            curs = CType(utilDB.executeScalar(cmdUpdate, MyCon), Decimal)
        End If

        ' calculam fraht din carburant
        Dim PretFraht As Decimal = 0
        Dim operatieInvalida As Boolean = False
        Dim stringCalcul As String = ""
        If _lista._tipLista = enum_TipEditor.Decontare Then
            ' Editability is checked on the list form's freight grid against its settlement price
            ' cell.
            If Not CType(_lista.dgvListaPreturiFraht, DataGridView).CurrentRow.Cells(_lista.dgvtbcFraht_PretFrahtDecontare.Name).ReadOnly Then
                ' afisajul nu mai necesita actualizari suplimentare
                ' avand campurile in tabela !!!
                rowCurent.MonedaCarburantDecontare = Me.cmbMonedaPretCarburant.Text
                ' The settlement columns take the seven inputs as entered, before any currency
                ' conversion.
                rowCurent.ConsumCarburantDecontare = txtConsumCarburant.Valoare
                rowCurent.PretCarburantDecontare = txtPretCarburant.Valoare
                rowCurent.PretManoperaDecontare = txtPretManopera.Valoare
                rowCurent.MonedaPretManoperaDecontare = Me.cmbMonedaPretManopera.Text
                rowCurent.AlteCheltuieliDecontare = txtAlteCheltuieli.Valoare
                rowCurent.MonedaAlteCheltuieliDecontare = Me.cmbMonedaAlteCheltuieli.Text

                ' Seven fields joined with ';', in order: consumption, fuel price, fuel currency,
                ' labour, labour currency, other costs, other-costs currency.
                stringCalcul = txtConsumCarburant.Valoare & ";" & txtPretCarburant.Valoare & ";" & _
                        Me.cmbMonedaPretCarburant.Text & ";" & txtPretManopera.Valoare & ";" & _
                        Me.cmbMonedaPretManopera.Text & ";" & txtAlteCheltuieli.Valoare & ";" & Me.cmbMonedaAlteCheltuieli.Text

                rowCurent.StringCalculDecontare = stringCalcul

                ' Each amount whose currency is euro is multiplied by curs; fuel is priced per
                ' unit of consumption, labour and other costs are added once. IIf returns Object,
                ' hence the CType. Example: 30 × (1.5 euro × 5) = 225, plus 100 lei labour, plus 2
                ' euro × 5 = 10, gives 335 lei.
                PretFraht = Me.txtConsumCarburant.Valoare * CType(IIf(Me.cmbMonedaPretCarburant.Text = "euro", Me.txtPretCarburant.Valoare * curs, Me.txtPretCarburant.Valoare), Decimal) + _
                                CType(IIf(Me.cmbMonedaPretManopera.Text = "euro", Me.txtPretManopera.Valoare * curs, Me.txtPretManopera.Valoare), Decimal) + _
                                CType(IIf(Me.cmbMonedaAlteCheltuieli.Text = "euro", Me.txtAlteCheltuieli.Valoare * curs, Me.txtAlteCheltuieli.Valoare), Decimal)
                ' The result goes to the freight price column, not to the unit price, and the line
                ' currency is set to lei.
                rowCurent.PretFrahtDecontare = PretFraht

                rowCurent.MonedaDecontare = "lei"
                rowCurent.SursaPretDecontare = utilListePreturi.SursaPret.PretCalculat.ToString

                ' preluam data modificarii
                rowCurent.DataSetarePretDecontare = Today

                ' proprietatea codpretsursa trebuie initializata
                ' pentru a denota pretul ca manual
                rowCurent.codPretSursaDecontare = 0

            Else
                ' A read-only cell leaves both the row and the table unchanged and only shows the
                ' list form's warning.
                operatieInvalida = True
                _lista.AfiseazaAvertizarePretReadOnly()
                cmdUpdate = ""
            End If
        Else
            ' Same steps on the ordinary columns, checked against the ordinary freight price cell.
            If Not CType(_lista.dgvListaPreturiFraht, DataGridView).CurrentRow.Cells(_lista.dgvtbcFraht_PretFraht.Name).ReadOnly Then
                ' afisajul nu mai necesita actualizari suplimentare
                ' avand campurile in tabela !!!
                rowCurent.MonedaCarburant = Me.cmbMonedaPretCarburant.Text
                rowCurent.ConsumCarburant = txtConsumCarburant.Valoare
                rowCurent.PretCarburant = txtPretCarburant.Valoare
                rowCurent.PretManopera = txtPretManopera.Valoare
                rowCurent.MonedaPretManopera = Me.cmbMonedaPretManopera.Text
                rowCurent.AlteCheltuieli = txtAlteCheltuieli.Valoare
                rowCurent.MonedaAlteCheltuieli = Me.cmbMonedaAlteCheltuieli.Text

                stringCalcul = txtConsumCarburant.Valoare & ";" & txtPretCarburant.Valoare & ";" & _
                        Me.cmbMonedaPretCarburant.Text & ";" & txtPretManopera.Valoare & ";" & _
                        Me.cmbMonedaPretManopera.Text & ";" & txtAlteCheltuieli.Valoare & ";" & Me.cmbMonedaAlteCheltuieli.Text

                rowCurent.StringCalcul = stringCalcul

                ' Same formula; any currency text other than euro, such as lei, counts at a rate
                ' of 1.
                PretFraht = Me.txtConsumCarburant.Valoare * CType(IIf(Me.cmbMonedaPretCarburant.Text = "euro", Me.txtPretCarburant.Valoare * curs, Me.txtPretCarburant.Valoare), Decimal) + _
                                CType(IIf(Me.cmbMonedaPretManopera.Text = "euro", Me.txtPretManopera.Valoare * curs, Me.txtPretManopera.Valoare), Decimal) + _
                                CType(IIf(Me.cmbMonedaAlteCheltuieli.Text = "euro", Me.txtAlteCheltuieli.Valoare * curs, Me.txtAlteCheltuieli.Valoare), Decimal)
                rowCurent.PretFraht = PretFraht

                rowCurent.Moneda = "lei"
                rowCurent.SursaPret = utilListePreturi.SursaPret.PretCalculat.ToString

                ' preluam data modificarii
                rowCurent.DataSetarePret = Today

                ' proprietatea codpretsursa trebuie initializata
                ' pentru a denota pretul ca manual
                rowCurent.codPretSursa = 0
            Else
                operatieInvalida = True
                _lista.AfiseazaAvertizarePretReadOnly()
                cmdUpdate = ""
            End If
        End If

        ' Writes the inputs, their currencies, the result and lei to the temporary table for every
        ' chosen estimate holding this line. DataSetarePret gets GETDATE() with its time.
        If Not operatieInvalida Then
            ' din diverse motive, unele aplicatii nu pot mentine
            ' un pret manual :-(
            cmdUpdate = "UPDATE " & _denumTabTemp & " SET " & _
                        "     ConsumCarburant" & cmd & " = " & _
                          utilDB.VirgulaInPunctDec(txtConsumCarburant.Valoare) & _
                      vbCrLf & "   , Pretcarburant" & cmd & " = " & _
                          utilDB.VirgulaInPunctDec(txtPretCarburant.Valoare) & _
                      vbCrLf & "   , MonedaCarburant" & cmd & " = '" & _
                          utilDB.OptimizareStrForSql(cmbMonedaPretCarburant.Text, True) & "'" & _
                      vbCrLf & "   , PretManopera" & cmd & " = " & _
                          utilDB.VirgulaInPunctDec(txtPretManopera.Valoare) & _
                      vbCrLf & "   , MonedaPretManopera" & cmd & " = '" & _
                          utilDB.OptimizareStrForSql(cmbMonedaPretManopera.Text, True) & "'" & _
                      vbCrLf & "   , AlteCheltuieli" & cmd & " = " & _
                          utilDB.VirgulaInPunctDec(txtAlteCheltuieli.Valoare) & _
                      vbCrLf & "   , MonedaAlteCheltuieli" & cmd & " = '" & _
                          utilDB.OptimizareStrForSql(cmbMonedaAlteCheltuieli.Text, True) & "'" & _
                      vbCrLf & "   , PretFraht" & cmd & " = " & _
                          utilDB.VirgulaInPunctDec(PretFraht) & _
                      vbCrLf & "   , Moneda" & cmd & " = '" & _
                          utilDB.OptimizareStrForSql("lei", True) & "'" & _
                      vbCrLf & "   , StringCalcul" & cmd & " = '" & _
                          utilDB.OptimizareStrForSql(stringCalcul, False) & "'" & _
                      vbCrLf & vbTab & ", DataSetarePret" & cmd & " = GETDATE()" & _
                      vbCrLf & vbTab & ", codPretSursa" & cmd & " = 0 " & _
                      vbCrLf & vbTab & ", SursaPret" & cmd & " = '" & utilListePreturi.SursaPret.PretCalculat.ToString & "'" & _
                      vbCrLf & " WHERE codResursa = " & rowCurent.codResursa & _
                      "   AND codDeviz IN (" & _coduriDevize & ")" & _
                      "    AND Tip = " & rowCurent.Tip & _
                      "   AND Cod='" & utilDB.OptimizareStrForSql(rowCurent.Cod.ToString, False) & "'" & _
                      "   AND DenumireAlternativa='" & _
                          utilDB.OptimizareStrForSql( _
                            rowCurent.DenumireAlternativa.ToString, False) & "'" & _
                      "   AND UM='" & utilDB.OptimizareStrForSql(rowCurent.UM.ToString, False) & "'"

            ' Committed before the UPDATE runs, so if the statement throws, the row keeps values
            ' the table does not have.
            rowCurent.AcceptChanges()

            If cmdUpdate <> "" Then
                utilDB.executeNonQuery(cmdUpdate, MyCon)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Toggling the validity filter reloads the offer results so the list reflects the checkbox
    ''' state.
    ''' </summary>
    Private Sub cbOferteInValabilitate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOferteInValabilitate.CheckedChanged
        fillRezultateConsultarePreturiOferte()
    End Sub

End Class
