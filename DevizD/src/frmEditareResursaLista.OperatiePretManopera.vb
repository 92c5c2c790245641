' These methods apply the price operation picked for the current grid row (a material reference
' price, a favourite labour price or a labour reference price). Each one reads the source price
' with a SELECT keyed on _codSursa and/or _operatiePretCurenta._cod, builds an UPDATE on the
' temporary table _denumTabTemp, and copies the same values into the typed row bound to
' _dgv.CurrentRow. The UPDATE targets every temp-table row with the same resource, Cod,
' DenumireAlternativa and UM across the estimates in _coduriDevize. In settlement mode
' (_lista._tipLista = ListaDeconta) the "Decontare" column set is written instead. If the target
' price cell is read-only, a warning is shown and no UPDATE is run. The UPDATE runs only after the
' reader and connection are closed. Option Compare Text makes the string comparisons in this file,
' such as strUpdate <> "", case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare

Partial Public Class frmEditareResursaLista
    Inherits System.Windows.Forms.Form

    'operatii pret

    Private Sub executaOperatiePretReferintaMaterial()

        ' The suffix is appended to every column name in the UPDATE. For example, "PretUnitar" &
        ' "Decontare" gives PretUnitarDecontare, the same column the in-memory branch sets through
        ' rwRes.PretUnitarDecontare.
        Dim prefixDecontare As String = ""
        If _lista._tipLista = enum_TipEditor.ListaDeconta Then prefixDecontare = "Decontare"

        ' All joins are INNER, so a material with no PretMaterialTehnologic row for this index, or
        ' no CPSA/CAEN link, returns no row. In that case neither the grid row nor the database is
        ' changed.
        Dim strSelect As String = "   SELECT PMT.Pret" & vbCrLf & _
        "       , PMT.Moneda" & vbCrLf & _
        "       , IR.DataPretReferinta" & vbCrLf & _
        "       , MT.codEx" & vbCrLf & _
        "       , MT.Denumire" & vbCrLf & _
        "       , MT.UM" & vbCrLf & _
        "       , CAEN.codCAEN" & vbCrLf & _
        "       , CPSA.codCPSA" & vbCrLf & _
        "       , CAEN.Denumire AS DenumireCAEN" & vbCrLf & _
        "       , CPSA.Denumire AS DenumireCPSA" & vbCrLf & _
        "       , IR.IndexPretReferinta " & vbCrLf & _
        "   FROM MaterialTehnologic MT " & vbCrLf & _
        "       INNER JOIN PretMaterialTehnologic PMT " & vbCrLf & _
        "	        ON MT.codMaterial = PMT.codMaterial " & vbCrLf & _
        "	    INNER JOIN IndexReferinta IR " & vbCrLf & _
        "	        ON PMT.IndexPretReferinta = IR.IndexPretReferinta " & vbCrLf & _
        "	    INNER JOIN Link_MaterialTehnologic_CPSA LMTC " & vbCrLf & _
        "	        ON Mt.codMaterial = LMTC.codMaterial " & vbCrLf & _
        "	    INNER JOIN CPSA " & vbCrLf & _
        "	        ON LMTC.codCPSA = CPSA.codCPSA " & vbCrLf & _
        "	       AND LMTC.codCAEN = CPSA.codCAEN " & vbCrLf & _
        "       INNER JOIN CAEN " & vbCrLf & _
        "	        ON CPSA.codCAEN = CAEN.codCAEN " & vbCrLf & _
        "   WHERE MT.codMaterial = " & _codSursa & " AND IR.IndexPretReferinta = " & _operatiePretCurenta._cod

        ' dtr starts as Nothing so the Finally block can still try to close it when Open or
        ' ExecuteReader throws.
        Dim conn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmmd As New SqlClient.SqlCommand(strSelect, conn)
        Dim strUpdate As String = ""
        Dim dtr As SqlClient.SqlDataReader = Nothing

        Try
            conn.Open()
            dtr = cmmd.ExecuteReader

            ' Only the first row of the result is used for the in-memory values. When no row is
            ' read, strUpdate stays empty and the final UPDATE is skipped.
            If dtr.Read() Then

                ' Takes the DataRow behind the current grid row. The cast throws if the grid is
                ' not bound to the Materiale table of dsListaPreturi.
                Dim rwRes As dsListaPreturi.MaterialeRow = CType(CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow)

                ' The SET values here come from the joined tables on the server, not from the
                ' reader. The reader values feed only the in-memory row. The same index filter is
                ' repeated so that both sides pick the same price. res.Tip limits the statement to
                ' material rows, and rows whose UM is '%' are never updated by it.
                strUpdate = _
                "   UPDATE " & _denumTabTemp & " " & vbCrLf & _
                "	SET " & vbCrLf & _
                "	      PretUnitar" & prefixDecontare & " = PMT.Pret" & vbCrLf & _
                "	    , Moneda" & prefixDecontare & " = PMT.Moneda" & vbCrLf & _
                "	    , SursaPret" & prefixDecontare & " = '" & CType(utilListePreturi.SursaPret.PRET_REFERINTA_MATERIAL, utilListePreturi.SursaPret).ToString & "'" & vbCrLf & _
                "	    , DataSetarePret" & prefixDecontare & " = GETDATE()" & vbCrLf & _
                "	    , Data" & prefixDecontare & " = IR.DataPretReferinta" & vbCrLf & _
                "	    , SimbolOferta" & prefixDecontare & " = MT.codEx" & vbCrLf & _
                "	    , DenumireOferta" & prefixDecontare & " = MT.Denumire" & vbCrLf & _
                "	    , UMOferta" & prefixDecontare & " = MT.UM" & vbCrLf & _
                "	    , codPartener" & prefixDecontare & " = 0" & vbCrLf & _
                "	    , Furnizor" & prefixDecontare & " = 'Pret de referinta'" & vbCrLf & _
                "	    , codGrup1Oferta" & prefixDecontare & " = CAEN.codCAEN" & vbCrLf & _
                "	    , codGrup2Oferta" & prefixDecontare & " = CPSA.codCPSA" & vbCrLf & _
                "	    , DenumireGrup1Oferta" & prefixDecontare & " = CAEN.Denumire" & vbCrLf & _
                "	    , DenumireGrup2Oferta" & prefixDecontare & " = CPSA.Denumire" & vbCrLf & _
                "	    , IndexPretReferinta" & prefixDecontare & " = IR.IndexPretReferinta" & vbCrLf & _
                "	    , codPretSursa" & prefixDecontare & " = 0 " & vbCrLf & _
                "   FROM " & _denumTabTemp & " res " & vbCrLf & _
                "	    INNER JOIN MaterialTehnologic MT " & vbCrLf & _
                "	        ON res.codSursa = MT.codMaterial " & vbCrLf & _
                "	    INNER JOIN PretMaterialTehnologic PMT " & vbCrLf & _
                "	        ON MT.codMaterial = PMT.codMaterial " & vbCrLf & _
                "	    INNER JOIN IndexReferinta IR " & vbCrLf & _
                "	        ON PMT.IndexPretReferinta = IR.IndexPretReferinta " & vbCrLf & _
                "	    INNER JOIN Link_MaterialTehnologic_CPSA LMTC " & vbCrLf & _
                "	        ON Mt.codMaterial = LMTC.codMaterial " & vbCrLf & _
                "	    INNER JOIN CPSA " & vbCrLf & _
                "	        ON LMTC.codCPSA = CPSA.codCPSA " & vbCrLf & _
                "	       AND LMTC.codCAEN = CPSA.codCAEN " & vbCrLf & _
                "       INNER JOIN CAEN " & vbCrLf & _
                "	        ON CPSA.codCAEN = CAEN.codCAEN " & vbCrLf & _
                "   WHERE MT.codMaterial = " & _codSursa & " " & vbCrLf & _
                "	    AND codDeviz IN (" & _coduriDevize & ") " & vbCrLf & _
                "	    AND res.codResursa = " & _codResursaCurenta & vbCrLf & _
                "       AND IR.IndexPretReferinta = " & _operatiePretCurenta._cod & " " & vbCrLf & _
                "	    AND res.Tip = " & CType(utilListeMateriale.enum_LM_Columns_Tip.Material, Integer) & " " & vbCrLf & _
                "	    AND res.UM <> '%'"

                ' Narrows the UPDATE to rows sharing the current code, alternative name and UM.
                ' Each value has its single quotes doubled so it stays one SQL literal; for
                ' example, a name of 2'' becomes '2'''''.
                strUpdate &= vbCrLf & _
                "       AND res.Cod='" & Replace(_codCurent, "'", "''") & _
                "'       AND res.DenumireAlternativa='" & Replace(_denumireAlternativaCurenta, "'", "''") & _
                "'       AND res.UM='" & Replace(_umCurent, "'", "''") & "'"

                ' Settlement mode writes the *Decontare fields. Otherwise it writes the plain
                ' price fields, matching the column names produced by prefixDecontare.
                If _lista._tipLista = enum_TipEditor.ListaDeconta Then

                    ' The read-only check looks at the price cell of the current row in _lista's
                    ' material grid, not in _dgv. A read-only cell blocks both the in-memory
                    ' change and the UPDATE.
                    If Not CType(_lista.dgvListaPreturiMateriale, DataGridView).CurrentRow.Cells(_lista.dgvtbcMaterial_PretUnitarDecontare.Name).ReadOnly Then

                        ' Pret is converted through its string form with Optim.getDecimalValue.
                        ' DataPretReferinta is parsed back from its string form with a Date
                        ' conversion, which throws if that text cannot be parsed as a date.
                        rwRes.PretUnitarDecontare = Optim.getDecimalValue(dtr("Pret").ToString)
                        rwRes.MonedaDecontare = dtr("Moneda").ToString
                        rwRes.SursaPretDecontare = CType(utilListePreturi.SursaPret.PRET_REFERINTA_MATERIAL, utilListePreturi.SursaPret).ToString
                        ' The in-memory setting date is today's local date with no time, while the
                        ' UPDATE stores the server's GETDATE() including the time.
                        rwRes.DataSetarePretDecontare = DateAndTime.Today
                        rwRes.DataDecontare = CType(dtr("DataPretReferinta").ToString, Date)
                        rwRes.SimbolOfertaDecontare = dtr("codEx").ToString
                        rwRes.DenumireOfertaDecontare = dtr("Denumire").ToString
                        rwRes.UMOfertaDecontare = dtr("UM").ToString
                        rwRes.codPartenerDecontare = 0
                        rwRes.FurnizorDecontare = "Pret de referinta"
                        rwRes.codGrup1OfertaDecontare = Optim.getIntegerValue(dtr("codCAEN"))
                        rwRes.codGrup2OfertaDecontare = Optim.getIntegerValue(dtr("codCPSA"))
                        rwRes.DenumireGrup1OfertaDecontare = dtr("DenumireCAEN").ToString
                        rwRes.DenumireGrup2OfertaDecontare = dtr("DenumireCPSA").ToString
                        rwRes.IndexPretReferintaDecontare = Optim.getIntegerValue(dtr("IndexPretReferinta"))
                        rwRes.codPretSursaDecontare = 0

                    Else

                        ' Clearing strUpdate is what stops the database write. AcceptChanges below
                        ' still runs, but the row has no field changes on this path.
                        Call _lista.AfiseazaAvertizarePretReadOnly()
                        strUpdate = ""

                    End If

                Else

                    If Not CType(_lista.dgvListaPreturiMateriale, DataGridView).CurrentRow.Cells(_lista.dgvtbcMaterial_Pret.Name).ReadOnly Then

                        rwRes.PretUnitar = Optim.getDecimalValue(dtr("Pret").ToString)
                        rwRes.Moneda = dtr("Moneda").ToString
                        rwRes.SursaPret = CType(utilListePreturi.SursaPret.PRET_REFERINTA_MATERIAL, utilListePreturi.SursaPret).ToString
                        rwRes.DataSetarePret = DateAndTime.Today
                        rwRes.Data = CType(dtr("DataPretReferinta").ToString, Date)
                        rwRes.SimbolOferta = dtr("codEx").ToString
                        rwRes.DenumireOferta = dtr("Denumire").ToString
                        rwRes.UMOferta = dtr("UM").ToString
                        rwRes.codPartener = 0
                        rwRes.Furnizor = "Pret de referinta"
                        rwRes.codGrup1Oferta = Optim.getIntegerValue(dtr("codCAEN"))
                        rwRes.codGrup2Oferta = Optim.getIntegerValue(dtr("codCPSA"))
                        rwRes.DenumireGrup1Oferta = dtr("DenumireCAEN").ToString
                        rwRes.DenumireGrup2Oferta = dtr("DenumireCPSA").ToString
                        rwRes.IndexPretReferinta = Optim.getIntegerValue(dtr("IndexPretReferinta"))
                        rwRes.codPretSursa = 0

                    Else

                        Call _lista.AfiseazaAvertizarePretReadOnly()
                        strUpdate = ""

                    End If

                End If

                ' Marks the edited row Unchanged, so the DataSet does not treat these edits as
                ' pending. Persistence happens only through the explicit UPDATE.
                rwRes.AcceptChanges()

            End If

        Finally
            ' Close is wrapped in its own Try because dtr is still Nothing when the failure
            ' happened before ExecuteReader returned. The empty Catch swallows that error so
            ' conn.Close always runs.
            Try
                dtr.Close()
            Catch
            End Try
            conn.Close()
        End Try

        ' The UPDATE is issued after the reader and connection are closed, and it is passed the
        ' same conn object. It runs only when a source row was found and the target cell was
        ' editable.
        If strUpdate <> "" Then utilDB.executeNonQuery(strUpdate, conn)

    End Sub

    ''' <summary>
    ''' Applies a favourite labour price, chosen by its codPretManopera alone, to the current labour
    ''' row. The price is scaled by a unit-of-measure ratio between the favourite item and the
    ''' current row.
    ''' </summary>
    Private Sub executaOperatiePretFavoriteManopera()

        Dim prefixDecontare As String = ""
        If _lista._tipLista = enum_TipEditor.ListaDeconta Then prefixDecontare = "Decontare"

        ' The nested join first pairs Manopera with PretManopera and then attaches that pair to
        ' Link_Manopera_COR. The price row must therefore belong to a labour item that is linked
        ' to a COR2/COR group, or nothing is returned.
        Dim strSelect As String = "   SELECT Mn.codEx" & vbCrLf & _
        "       , Mn.Denumire" & vbCrLf & _
        "       , Mn.UM" & vbCrLf & _
        "       , COR2.codCOR2" & vbCrLf & _
        "       , COR2.Denumire AS DenumireCOR2" & vbCrLf & _
        "       , COR.codCOR" & vbCrLf & _
        "       , COR.Denumire AS DenumireCOR" & vbCrLf & _
        "       , PMn.Pret" & vbCrLf & _
        "       , PMn.Data" & vbCrLf & _
        "       , PMn.Moneda" & vbCrLf & _
        "       , PMn.IndexPretReferinta" & vbCrLf & _
        "       , PMn.codPretManopera" & vbCrLf & _
        "   FROM COR2 " & vbCrLf & _
        "       INNER JOIN COR" & vbCrLf & _
        "            ON COR2.codCOR = COR.codCOR" & vbCrLf & _
        "       INNER JOIN Link_Manopera_COR AS L_Mn_COR" & vbCrLf & _
        "            ON COR2.codCOR = L_Mn_COR.codCOR " & vbCrLf & _
        "           AND COR2.codCOR2 = L_Mn_COR.codCOR2" & vbCrLf & _
        "       INNER JOIN Manopera AS Mn" & vbCrLf & _
        "       INNER JOIN PretManopera AS PMn" & vbCrLf & _
        "        ON Mn.codManopera = PMn.codManopera" & vbCrLf & _
        "        ON L_Mn_COR.codManopera = Mn.codManopera" & vbCrLf & _
        "   WHERE PMn.codPretManopera = " & _operatiePretCurenta._cod

        Dim conn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmmd As New SqlClient.SqlCommand(strSelect, conn)
        Dim strUpdate As String = ""
        Dim dtr As SqlClient.SqlDataReader = Nothing

        Try
            conn.Open()
            dtr = cmmd.ExecuteReader

            If dtr.Read() Then

                ' Requires the grid to be bound to the Manopera table of dsListaPreturi. Its
                ' DenumireAlternativa and UM feed the unit conversion below.
                Dim rwRes As dsListaPreturi.ManoperaRow = CType(CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.ManoperaRow)

                Dim coeficient As Decimal

                ' getRaportUM compares the favourite item's name and UM with the current row's
                ' alternative name and UM. It returns a multiplier, and -1 is treated as "no
                ' usable conversion".
                coeficient = getRaportUM(dtr("Denumire").ToString, dtr("UM").ToString, rwRes.DenumireAlternativa, rwRes.UM)

                ' When the ratio is -1, no UPDATE is built and the row is left untouched. This
                ' includes skipping AcceptChanges.
                If coeficient <> -1D Then

                    ' Unlike the reference variants, every SET value is a literal taken from the
                    ' reader, so the UPDATE has no FROM or joins. For example, Pret 40 with
                    ' coeficient 0.5 writes 20, passed through utilDB.VirgulaInPunctDec before it
                    ' is embedded. Text values have their quotes doubled. ConsultOfertaMat and
                    ' OfertaNoua are reset without the Decontare suffix, so both modes write those
                    ' same two columns.
                    strUpdate = _
                    "   UPDATE " & _denumTabTemp & vbCrLf & _
                    "   SET " & vbCrLf & _
                    "         PretUnitar" & prefixDecontare & "=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(dtr("Pret").ToString) * coeficient) & vbCrLf & _
                    "       , Moneda" & prefixDecontare & "='" & Replace(dtr("Moneda").ToString, "'", "''") & "'" & vbCrLf & _
                    "       , SursaPret" & prefixDecontare & "='" & CType(utilListePreturi.SursaPret.PRET_FAVORIT_MANOPERA, utilListePreturi.SursaPret).ToString & "'" & vbCrLf & _
                    "       , DataSetarePret" & prefixDecontare & "=GETDATE()" & vbCrLf & _
                    "       , Data" & prefixDecontare & "=" & Optim.DataInString(CType(dtr("Data").ToString, Date)) & vbCrLf & _
                    "       , SimbolOferta" & prefixDecontare & "='" & Replace(dtr("codEx").ToString, "'", "''") & "'" & vbCrLf & _
                    "       , DenumireOferta" & prefixDecontare & "='" & Replace(dtr("Denumire").ToString, "'", "''") & "'" & vbCrLf & _
                    "       , UMOferta" & prefixDecontare & "='" & Replace(dtr("UM").ToString, "'", "''") & "'" & vbCrLf & _
                    "       , codGrup1Oferta" & prefixDecontare & "=" & dtr("codCOR").ToString & vbCrLf & _
                    "       , codGrup2Oferta" & prefixDecontare & "=" & dtr("codCOR2").ToString & vbCrLf & _
                    "       , DenumireGrup1Oferta" & prefixDecontare & "='" & Replace(dtr("DenumireCOR").ToString, "'", "''") & "'" & vbCrLf & _
                    "       , DenumireGrup2Oferta" & prefixDecontare & "='" & Replace(dtr("DenumireCOR2").ToString, "'", "''") & "'" & vbCrLf & _
                    "       , IndexPretReferinta" & prefixDecontare & " = " & dtr("IndexPretReferinta").ToString & vbCrLf & _
                    "       , codPretSursa" & prefixDecontare & "=" & dtr("codPretManopera").ToString & vbCrLf & _
                    "       , ConsultOfertaMat = 0" & vbCrLf & _
                    "       , OfertaNoua = 0" & vbCrLf & _
                    "   WHERE codResursa=" & _codResursaCurenta & _
                    "       AND codDeviz IN(" & _coduriDevize & ")"

                    ' This string is appended directly after the closing parenthesis of the IN
                    ' list, and its leading spaces keep the SQL tokens apart.
                    strUpdate &= _
                    "       AND Cod='" & Replace(_codCurent, "'", "''") & _
                    "'       AND DenumireAlternativa='" & Replace(_denumireAlternativaCurenta, "'", "''") & _
                    "'       AND UM='" & Replace(_umCurent, "'", "''") & "'"

                    ' The mode is checked after the UPDATE text is built. The text already carries
                    ' the right column suffix, so this branch only decides whether to keep it and
                    ' which in-memory fields to set.
                    If _lista._tipLista = enum_TipEditor.ListaDeconta Then

                        If Not CType(_lista.dgvListaPreturiManopera, DataGridView).CurrentRow.Cells(_lista.dgvtbcManopera_PretDecontare.Name).ReadOnly Then

                            ' The in-memory price uses the same scaled value as the UPDATE, so the
                            ' grid and the temp table agree. Here Pret is multiplied as a Decimal,
                            ' not formatted as text.
                            rwRes.PretUnitarDecontare = Optim.getDecimalValue(dtr("Pret").ToString) * coeficient
                            rwRes.MonedaDecontare = dtr("Moneda").ToString
                            rwRes.SursaPretDecontare = CType(utilListePreturi.SursaPret.PRET_FAVORIT_MANOPERA, utilListePreturi.SursaPret).ToString
                            rwRes.DataSetarePretDecontare = DateAndTime.Today
                            ' Data is parsed from the reader's string form. A null date would
                            ' yield an empty string and make this conversion throw.
                            rwRes.DataDecontare = CType(dtr("Data").ToString, Date)
                            rwRes.IndexPretReferintaDecontare = Optim.getIntegerValue(dtr("IndexPretReferinta"))
                            ' Settlement mode also stores the source price code in memory. The
                            ' plain-mode branch below sets only price, currency, source, dates and
                            ' index, leaving the offer and group columns to the UPDATE alone.
                            rwRes.codPretSursaDecontare = Optim.getLongValue(dtr("codPretManopera"))

                        Else

                            Call _lista.AfiseazaAvertizarePretReadOnly()
                            strUpdate = ""

                        End If

                    Else

                        If Not CType(_lista.dgvListaPreturiManopera, DataGridView).CurrentRow.Cells(_lista.dgvtbcManopera_Pret.Name).ReadOnly Then

                            rwRes.PretUnitar = Optim.getDecimalValue(dtr("Pret").ToString) * coeficient
                            rwRes.Moneda = dtr("Moneda").ToString
                            rwRes.SursaPret = CType(utilListePreturi.SursaPret.PRET_FAVORIT_MANOPERA, utilListePreturi.SursaPret).ToString
                            rwRes.DataSetarePret = DateAndTime.Today
                            rwRes.Data = CType(dtr("Data").ToString, Date)
                            rwRes.IndexPretReferinta = Optim.getIntegerValue(dtr("IndexPretReferinta"))

                        Else

                            Call _lista.AfiseazaAvertizarePretReadOnly()
                            strUpdate = ""

                        End If

                    End If

                    ' Runs only when a conversion ratio was found, even if the read-only branch
                    ' cleared strUpdate.
                    rwRes.AcceptChanges()

                End If

            End If

        Finally
            Try
                dtr.Close()
            Catch
            End Try
            conn.Close()
        End Try

        ' The conditional execution matches the other two methods: no source row, ratio -1 or a
        ' read-only cell all leave strUpdate empty.
        If strUpdate <> "" Then utilDB.executeNonQuery(strUpdate, conn)

    End Sub

    ''' <summary>
    ''' Applies the reference price of labour item _codSursa at index _operatiePretCurenta._cod to
    ''' the current labour row. It follows the same read, mirror, close and update sequence as the
    ''' material reference method, but without any group joins.
    ''' </summary>
    Private Sub executaOperatiePretReferintaManopera()

        Dim prefixDecontare As String = ""
        If _lista._tipLista = enum_TipEditor.ListaDeconta Then prefixDecontare = "Decontare"

        ' Only the price and index tables are joined here, so a labour item with a price for this
        ' index always qualifies. No COR link is required.
        Dim strSelect As String = "   SELECT PMn.Pret, PMn.Moneda, IR.DataPretReferinta, Mn.codEx, Mn.Denumire, Mn.UM," & vbCrLf & _
        "	    IR.IndexPretReferinta " & vbCrLf & _
        "   FROM Manopera Mn " & vbCrLf & _
        "       INNER JOIN PretManopera PMn " & vbCrLf & _
        "	        ON Mn.codManopera = PMn.codManopera " & vbCrLf & _
        "	    INNER JOIN IndexReferinta IR " & vbCrLf & _
        "	        ON PMn.IndexPretReferinta = IR.IndexPretReferinta " & vbCrLf & _
        "   WHERE Mn.codManopera = " & _codSursa & " AND IR.IndexPretReferinta = " & _operatiePretCurenta._cod

        Dim conn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmmd As New SqlClient.SqlCommand(strSelect, conn)
        Dim strUpdate As String = ""
        Dim dtr As SqlClient.SqlDataReader = Nothing

        Try
            conn.Open()
            dtr = cmmd.ExecuteReader

            If dtr.Read() Then

                Dim rwRes As dsListaPreturi.ManoperaRow = CType(CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.ManoperaRow)

                ' The price and date come from the joined tables on the server. The offer,
                ' supplier and group columns are reset to empty strings and zeros. SursaPret is
                ' written with the same PRET_REFERINTA_MATERIAL value used by the material
                ' reference method. res.Tip limits the statement to labour rows.
                strUpdate = _
                "   UPDATE " & _denumTabTemp & " " & vbCrLf & _
                "	SET " & vbCrLf & _
                "	      PretUnitar" & prefixDecontare & " = PMn.Pret" & vbCrLf & _
                "	    , Moneda" & prefixDecontare & " = PMn.Moneda" & vbCrLf & _
                "	    , SursaPret" & prefixDecontare & " = '" & CType(utilListePreturi.SursaPret.PRET_REFERINTA_MATERIAL, utilListePreturi.SursaPret).ToString & "'" & vbCrLf & _
                "	    , DataSetarePret" & prefixDecontare & " = GETDATE()" & vbCrLf & _
                "	    , Data" & prefixDecontare & " = IR.DataPretReferinta" & vbCrLf & _
                "	    , SimbolOferta" & prefixDecontare & " = ''" & vbCrLf & _
                "	    , DenumireOferta" & prefixDecontare & " = ''" & vbCrLf & _
                "	    , UMOferta" & prefixDecontare & " = ''" & vbCrLf & _
                "	    , codPartener" & prefixDecontare & " = 0" & vbCrLf & _
                "	    , Furnizor" & prefixDecontare & " = ''" & vbCrLf & _
                "	    , codGrup1Oferta" & prefixDecontare & " = 0" & vbCrLf & _
                "	    , codGrup2Oferta" & prefixDecontare & " = 0" & vbCrLf & _
                "	    , DenumireGrup1Oferta" & prefixDecontare & " = ''" & vbCrLf & _
                "	    , DenumireGrup2Oferta" & prefixDecontare & " = ''" & vbCrLf & _
                "	    , IndexPretReferinta" & prefixDecontare & " = IR.IndexPretReferinta" & vbCrLf & _
                "	    , codPretSursa" & prefixDecontare & " = 0 " & vbCrLf & _
                "   FROM " & _denumTabTemp & " res " & vbCrLf & _
                "	    INNER JOIN Manopera Mn " & vbCrLf & _
                "	        ON res.codSursa = Mn.codManopera " & vbCrLf & _
                "	    INNER JOIN PretManopera PMn " & vbCrLf & _
                "	        ON Mn.codManopera = PMn.codManopera " & vbCrLf & _
                "	    INNER JOIN IndexReferinta IR " & vbCrLf & _
                "	        ON PMn.IndexPretReferinta = IR.IndexPretReferinta " & vbCrLf & _
                "   WHERE Mn.codManopera = " & _codSursa & " " & vbCrLf & _
                "	    AND codDeviz IN (" & _coduriDevize & ") " & vbCrLf & _
                "	    AND res.codResursa = " & _codResursaCurenta & vbCrLf & _
                "       AND IR.IndexPretReferinta = " & _operatiePretCurenta._cod & " " & vbCrLf & _
                "	    AND res.Tip = " & CType(utilListeMateriale.enum_LM_Columns_Tip.Manopera, Integer)

                ' Adds the same code, alternative name and UM filter as the other methods, with
                ' quotes doubled in each literal.
                strUpdate &= vbCrLf & _
                "       AND res.Cod='" & Replace(_codCurent, "'", "''") & _
                "'       AND res.DenumireAlternativa='" & Replace(_denumireAlternativaCurenta, "'", "''") & _
                "'       AND res.UM='" & Replace(_umCurent, "'", "''") & "'"

                ' The in-memory copy sets only price, currency, source, dates and index. The
                ' emptied offer and group columns are changed only in the temp table by the
                ' UPDATE.
                If _lista._tipLista = enum_TipEditor.ListaDeconta Then

                    ' The editability check uses the settlement price column of _lista's labour
                    ' grid, and the plain-mode branch below checks the ordinary price column.
                    If Not CType(_lista.dgvListaPreturiManopera, DataGridView).CurrentRow.Cells(_lista.dgvtbcManopera_PretDecontare.Name).ReadOnly Then

                        ' Pret is copied unscaled. The reference path applies no unit conversion,
                        ' unlike the favourite path.
                        rwRes.PretUnitarDecontare = Optim.getDecimalValue(dtr("Pret").ToString)
                        rwRes.MonedaDecontare = dtr("Moneda").ToString
                        rwRes.SursaPretDecontare = CType(utilListePreturi.SursaPret.PRET_REFERINTA_MATERIAL, utilListePreturi.SursaPret).ToString
                        rwRes.DataSetarePretDecontare = DateAndTime.Today
                        rwRes.DataDecontare = CType(dtr("DataPretReferinta").ToString, Date)
                        rwRes.IndexPretReferintaDecontare = Optim.getIntegerValue(dtr("IndexPretReferinta"))
                        ' The settlement branch also clears the source price code in memory. The
                        ' plain branch below leaves codPretSursa to the UPDATE.
                        rwRes.codPretSursaDecontare = 0

                    Else

                        Call _lista.AfiseazaAvertizarePretReadOnly()
                        strUpdate = ""

                    End If

                Else

                    ' Same gate as above for the plain price column: a read-only cell shows the
                    ' warning and empties strUpdate.
                    If Not CType(_lista.dgvListaPreturiManopera, DataGridView).CurrentRow.Cells(_lista.dgvtbcManopera_Pret.Name).ReadOnly Then

                        rwRes.PretUnitar = Optim.getDecimalValue(dtr("Pret").ToString)
                        rwRes.Moneda = dtr("Moneda").ToString
                        rwRes.SursaPret = CType(utilListePreturi.SursaPret.PRET_REFERINTA_MATERIAL, utilListePreturi.SursaPret).ToString
                        rwRes.DataSetarePret = DateAndTime.Today
                        rwRes.Data = CType(dtr("DataPretReferinta").ToString, Date)
                        rwRes.IndexPretReferinta = Optim.getIntegerValue(dtr("IndexPretReferinta"))

                    Else

                        Call _lista.AfiseazaAvertizarePretReadOnly()
                        strUpdate = ""

                    End If

                End If

                ' Clears the row's pending-change state after the in-memory copy, mirroring the
                ' other two methods.
                rwRes.AcceptChanges()

            End If

        Finally
            Try
                dtr.Close()
            Catch
            End Try
            conn.Close()
        End Try

        ' Runs the UPDATE with the closed conn object, and only when a reference price row was
        ' found and the price cell was editable.
        If strUpdate <> "" Then utilDB.executeNonQuery(strUpdate, conn)

    End Sub

End Class
