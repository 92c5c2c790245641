' Handles the material-price actions of the price-list form: filling in favorite or reference
' prices from menu items, remembering which price kind is the default, and opening the
' price-consultation dialog to copy a chosen offer or reference price onto a material. Every price
' write is an UPDATE of the temporary resource table named by _denumTabelResursaTMP. It is limited
' to the estimate codes from getCoduriDeviz and to rows whose codResursa, Cod, DenumireAlternativa
' and UM match the grid row. When _tipLista is 2, the same columns with the suffix "Decontare" are
' written instead. After a write, fillMateriale reloads the grid and EnableBtnSalvare re-evaluates
' the save button. Option Compare Text makes this file's string comparisons, such as the menu-text
' match, case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.clsAnalizaResurse
Imports GarneTo.Utilitare.utilListePreturi

Imports System.Data.SqlClient

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form


#Region "Preturi Favorite"
    ''' <summary>
    ''' Sets each chosen material's price to the average of all offer prices linked to it, with euro
    ''' offers converted to lei. All rows are written inside one transaction, so either every row's
    ''' UPDATE is kept or none is. With Selectie only the selected grid rows are used; any other
    ''' value uses every row.
    ''' </summary>
    Private Sub pretFavoritMaterialMediu(ByVal tipAplicare As tipAplicarePret)

        ' Comma-separated estimate codes, spliced into "codDeviz IN (...)". A single grid row can
        ' therefore update matching rows in several estimates at once.
        Dim _codeDeviz As String = getCoduriDeviz()
        ' The euro rate belongs to the estimate node selected in the tree, so the same offers can
        ' average differently under another estimate.
        Dim cursEuro As Decimal = ClasaCursEuro.GetStructuraCursEuro(trvDevize.SelectedDataSourceNode.DataSource.codNod).curs
        ' The rate is spliced into the SQL text as a literal. For example, with a rate of 5,
        ' offers of 100 lei and 20 euro give AVG(100, 20*5) = 100.
        Dim cursEuroVirgula As String = utilDB.VirgulaInPunctDec(cursEuro)
        Dim connect As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)

        connect.Open()
        ' The transaction is opened before the loop so that every row's UPDATE shares it and the
        ' single Commit below.
        Dim sqlTmpTranz As SqlClient.SqlTransaction = connect.BeginTransaction

        Dim sqlCom As String

        Try
            Dim _listaRows As IEnumerable

            If tipAplicare = tipAplicarePret.Selectie Then
                _listaRows = dgvListaPreturiMateriale.SelectedRows
            Else
                _listaRows = dgvListaPreturiMateriale.Rows
            End If

            ' Iterating SelectedRows or Rows through the untyped IEnumerable lets one loop serve
            ' both modes.
            For Each rowView As DataGridViewRow In _listaRows

                Dim _row As dsListaPreturi.MaterialeRow = DirectCast(DirectCast(rowView.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow)
                ' Rows marked as deleted from the resources module have no source material to
                ' average over, so they are skipped silently.
                If _row.codSursa = _valoareCodSursa_ResursaStearsa Then Continue For

                ' Rows whose target price cell is read-only are skipped after a warning, and the
                ' remaining rows are still processed. The decontare column is checked for list
                ' type 2, and the normal price column otherwise.
                If _tipLista = 2 Then
                    If rowView.Cells(dgvtbcMaterial_PretUnitarDecontare.Name).ReadOnly = True Then
                        AfiseazaAvertizarePretReadOnly()
                        Continue For
                    End If
                Else
                    If rowView.Cells(dgvtbcMaterial_Pret.Name).ReadOnly = True Then
                        AfiseazaAvertizarePretReadOnly()
                        Continue For
                    End If
                End If

                ' The suffix chooses between the two parallel sets of price columns. For example,
                ' PretUnitar becomes PretUnitarDecontare.
                Dim _extensieRegStr As String = ""
                If _tipLista = 2 Then _extensieRegStr = "Decontare"

                ' The derived table "pret" averages PretMaterialOferta over every offer linked to
                ' this material through Link_MaterialTehnologic_MaterialOferta. Each CASE converts
                ' euro prices before averaging, and the result is stored in lei with partner 0 and
                ' a fixed supplier label.
                sqlCom = "   " & _
                         "UPDATE " & _denumTabelResursaTMP & _
                         vbCrLf & _
                         "   SET " & _
                         "      PretUnitar" & _extensieRegStr & " = pret.Pret" & _
                         "    , Moneda" & _extensieRegStr & " = 'lei'" & _
                         "    , SursaPret" & _extensieRegStr & " = '" & GarneTo.Utilitare.utilListePreturi.SursaPret.PretMediuFavorit.ToString & "'" & _
                         "    , DataSetarePret" & _extensieRegStr & " = GETDATE()" & _
                         "    , Data" & _extensieRegStr & " = GETDATE()" & _
                         "    , SimbolOferta" & _extensieRegStr & " = MT.codEx" & _
                         "    , DenumireOferta" & _extensieRegStr & " = MT.Denumire" & _
                         "    , UMOferta" & _extensieRegStr & " = MT.UM" & _
                         "    , codPartener" & _extensieRegStr & " = 0" & _
                         "    , Furnizor" & _extensieRegStr & " = 'Pret Mediu Favorit'" & _
                         "    , codGrup1Oferta" & _extensieRegStr & " = CAEN.codCAEN" & _
                         "    , codGrup2Oferta" & _extensieRegStr & " = CPSA.codCPSA" & _
                         "    , DenumireGrup1Oferta" & _extensieRegStr & " = CAEN.Denumire" & _
                         "    , DenumireGrup2Oferta" & _extensieRegStr & " = CPSA.Denumire" & _
                         "    , IndexPretReferinta" & _extensieRegStr & " = 0" & _
                         "    , codPretSursa" & _extensieRegStr & " = 0 " & _
                         "   FROM " & _denumTabelResursaTMP & " res " & _
                         "	    INNER JOIN " & vbCrLf & _
                         "	        (" & vbCrLf & _
                            "               SELECT LMTMO.codMaterial, AVG(CASE WHEN PMO.Moneda='euro' THEN PMO.Pret*" & cursEuroVirgula & " ELSE PMO.Pret END) AS Pret" & vbCrLf & _
                         "               FROM PretMaterialOferta PMO INNER JOIN MaterialOferta MO ON  " & vbCrLf & _
                            "                   PMO.codMaterialOferta = MO.codMaterialOferta INNER JOIN " & vbCrLf & _
                         "                   Link_MaterialTehnologic_MaterialOferta LMTMO ON MO.codMaterialOferta = " & vbCrLf & _
                         "                   LMTMO.codMaterialOferta " & vbCrLf & _
                         "               WHERE LMTMO.codMaterial=" & _row.codSursa

                ' The date-limit menu item's Tag holds the interval chosen earlier. When it is
                ' Nothing, all offers are averaged regardless of date.
                If tsmiPretFavoriteLimitareDataMaterial.Tag IsNot Nothing Then
                    'utilizare filtru de date
                    Dim frm As frmInterval.ProprietatiInterval = DirectCast(tsmiPretFavoriteLimitareDataMaterial.Tag, frmInterval.ProprietatiInterval)

                    ' BETWEEN includes both ends, so offers dated exactly on the start or end date
                    ' are included.
                    sqlCom = sqlCom & vbCrLf & "                       AND Data BETWEEN " & Optim.DataInString(frm.DataInceput) & " AND " & Optim.DataInString(frm.DataSfarsit)
                End If

                ' The inner joins mean no row is changed when the material has no offers in range,
                ' or no CPSA/CAEN link. In those cases the old price stays.
                sqlCom = sqlCom & vbCrLf & "               GROUP BY LMTMO.codMaterial) pret " & vbCrLf & _
                         "	         ON res.codSursa = pret.codMaterial " & vbCrLf & _
                         "	    INNER JOIN MaterialTehnologic MT" & vbCrLf & _
                         "	         ON res.codSursa = MT.codMaterial" & vbCrLf & _
                         "	    INNER JOIN Link_MaterialTehnologic_CPSA LMTC" & vbCrLf & _
                         "	         ON MT.codMaterial = LMTC.codMaterial" & vbCrLf & _
                         "	    INNER JOIN CPSA" & vbCrLf & _
                         "	         ON LMTC.codCPSA = CPSa.codCPSA" & vbCrLf & _
                     "	        AND LMTC.codCAEN = CPSA.codCAEN" & vbCrLf & _
                         "       INNER JOIN CAEN" & vbCrLf & _
                         "	     ON CPSA.codCAEN = CAEN.codCAEN" & vbCrLf & _
                         "   WHERE codDeviz IN (" & _codeDeviz & ") " & vbCrLf & _
                         "	    AND res.codResursa = " & _row.codResursa & vbCrLf & _
                         "       AND res.Tip = 1 AND res.UM <> '%'"

                ' Quotes are doubled so that text values containing apostrophes stay valid SQL
                ' literals and match the stored text.
                sqlCom = sqlCom & _
               "       AND res.Cod='" & _row.Cod.ToString.Replace("'", "''") & "'" & _
               "       AND res.DenumireAlternativa='" & _row.DenumireAlternativa.ToString.Replace("'", "''") & "'" & _
               "       AND res.UM='" & _row.UM.ToString.Replace("'", "''") & "'"

                ' Each statement runs on the shared connection and transaction, so a failure on
                ' any row leaves the loop before Commit.
                utilDB.executeNonQuery(sqlCom, connect, sqlTmpTranz)

            Next

            ' Reached only after every row has been processed without an exception.
            sqlTmpTranz.Commit()

        Finally
            ' After a successful Commit the Rollback throws and is swallowed. After a failure it
            ' undoes every UPDATE already run in the loop, so this block serves both paths.
            Try
                sqlTmpTranz.Rollback()
            Catch
            End Try

            connect.Close()
        End Try

        ' These reloads run only when no exception escaped. After a failure the form keeps its
        ' previous data.
        fillFurnizori()
        fillMateriale()
        EnableBtnSalvare()
    End Sub


    ''' <summary>
    ''' Remembers which reference-price kind is the default. The chosen item goes into the parent
    ''' menu's Tag, which the parent's Click handler replays, and its text is persisted under the
    ''' registry value "tipPretReferintaAutomat".
    ''' </summary>
    Private Sub tsmiPretReferintaMaterial_CheckedChanged( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles _
        tsmiPretMinimReferintaMaterial.CheckedChanged, _
        tsmiPretMediuReferintaMaterial.CheckedChanged, _
        tsmiPretMaximReferintaMaterial.CheckedChanged, _
        tsmiPretActualReferintaMaterial.CheckedChanged

        Dim menuItem As System.Windows.Forms.ToolStripMenuItem = CType(sender, System.Windows.Forms.ToolStripMenuItem)
        ' Unchecking is ignored because the newly checked sibling raises its own CheckedChanged
        ' and overwrites the Tag and the registry value.
        If menuItem.Checked Then
            tsmiPreturiReferintaMaterial.Tag = menuItem
            GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("", "tipPretReferintaAutomat") = menuItem.Text
        Else
            'fac nimic, celalalt control face treaba (cel ce era selectat si se deselecteaza
        End If
    End Sub

    ''' <summary>
    ''' Same mechanism as the reference handler, for the favorite-price kinds. It uses the Tag of
    ''' tsmiPreturiFavoriteMaterial and the registry value "tipPretFavoritAutomat".
    ''' </summary>
    Private Sub tsmiPretFavoriteMaterial_CheckedChanged( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles _
        tsmiPretMinimFavoriteMaterial.CheckedChanged, _
        tsmiPretMediuFavoriteMaterial.CheckedChanged, _
        tsmiPretMaximFavoriteMaterial.CheckedChanged, _
        tsmiPretActualFavoriteMaterial.CheckedChanged

        Dim menuItem As System.Windows.Forms.ToolStripMenuItem = CType(sender, System.Windows.Forms.ToolStripMenuItem)
        If menuItem.Checked Then
            'setez noul pret favorit (indiferent care)
            tsmiPreturiFavoriteMaterial.Tag = menuItem
            ' The stored text is the menu item's caption, so it depends on the captions staying as
            ' they are.
            GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("", "tipPretFavoritAutomat") = menuItem.Text
        Else
            'fac nimic, celalalt control face treaba (cel ce era selectat si se deselecteaza
        End If
    End Sub

    ''' <summary>
    ''' Makes the submenu behave like a radio group: only the clicked item ends up checked, which in
    ''' turn fires the CheckedChanged handler above. The same Click also reaches the item's own
    ''' _Click handler, so the price is applied as well.
    ''' </summary>
    Private Sub tsmiPretReferintaMaterial_Items_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles _
        tsmiPretMaximReferintaMaterial.Click, _
        tsmiPretMinimReferintaMaterial.Click, _
        tsmiPretMediuReferintaMaterial.Click, _
        tsmiPretActualReferintaMaterial.Click

        'doar una bifata
        For Each tmp As System.Windows.Forms.ToolStripItem In tsmiPreturiReferintaMaterial.DropDownItems
            ' Separators and other non-menu items in the drop-down are skipped.
            If TypeOf tmp Is System.Windows.Forms.ToolStripMenuItem Then
                ' Items are matched by caption, not by reference. Under Option Compare Text this
                ' is case-insensitive, so two items with the same text would both be checked.
                If tmp.Text = DirectCast(sender, System.Windows.Forms.ToolStripItem).Text Then
                    DirectCast(tmp, System.Windows.Forms.ToolStripMenuItem).Checked = True
                Else
                    DirectCast(tmp, System.Windows.Forms.ToolStripMenuItem).Checked = False
                End If
            End If
        Next

        ' Called after the checks are updated, so it sees the final checked item.
        setareTipPretAutomat()
    End Sub
    ''' <summary>
    ''' Radio-group behaviour for the favorite-price submenu, identical to the reference version but
    ''' over tsmiPreturiFavoriteMaterial.
    ''' </summary>
    Private Sub tsmiPretFavoriteMaterial_Items_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles _
        tsmiPretMaximFavoriteMaterial.Click, _
        tsmiPretMediuFavoriteMaterial.Click, _
        tsmiPretActualFavoriteMaterial.Click, _
        tsmiPretMinimFavoriteMaterial.Click

        'doar una bifata
        For Each tmp As System.Windows.Forms.ToolStripItem In tsmiPreturiFavoriteMaterial.DropDownItems
            If TypeOf tmp Is System.Windows.Forms.ToolStripMenuItem Then
                If tmp.Text = DirectCast(sender, System.Windows.Forms.ToolStripItem).Text Then
                    DirectCast(tmp, System.Windows.Forms.ToolStripMenuItem).Checked = True
                Else
                    DirectCast(tmp, System.Windows.Forms.ToolStripMenuItem).Checked = False
                End If
            End If
        Next

        setareTipPretAutomat()
    End Sub

    ''' <summary>
    ''' Clicking the parent menu itself repeats the remembered default action. For example, if the
    ''' Tag holds tsmiPretMediuFavoriteMaterial, this calls tsmiPretMediuFavoriteMaterial_Click,
    ''' which runs pretFavoritMaterialMediu(Selectie).
    ''' </summary>
    Private Sub tsmiPreturiReferintaFavoriteMaterial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreturiFavoriteMaterial.Click, tsmiPreturiReferintaMaterial.Click
        ' The Tag stays Nothing until one of the submenu items has been checked, and in that case
        ' the click does nothing.
        If Not DirectCast(sender, System.Windows.Forms.ToolStripMenuItem).Tag Is Nothing Then
            ' The method name is built from the item's Name plus "_Click" and resolved by late
            ' binding at run time. Renaming a menu item or its handler breaks this only when the
            ' parent is clicked. The target handlers are Public so this late-bound call can reach
            ' them.
            CallByName(Me, _
                        DirectCast(DirectCast(sender, System.Windows.Forms.ToolStripMenuItem).Tag, System.Windows.Forms.ToolStripMenuItem).Name & "_Click", _
                        CallType.Method, _
                        sender, e)
        End If
    End Sub
#End Region

#Region " ### Preturi Favorite cu limitare de data ### "
    ''' <summary>
    ''' Each handler in this region applies one price kind to the selected rows only, and is also
    ''' the target of the late-bound call from the parent menus.
    ''' </summary>
    Public Sub tsmiPretActualReferintaMaterial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretActualReferintaMaterial.Click
        pretReferintaMaterialActual(tipAplicarePret.Selectie)
    End Sub
    Public Sub tsmiPretActualFavoriteMaterial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretActualFavoriteMaterial.Click
        pretFavoritMaterialActual(tipAplicarePret.Selectie)
    End Sub

    Public Sub tsmiPretMinimReferintaMaterial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretMinimReferintaMaterial.Click
        pretReferintaMaterialMinim(tipAplicarePret.Selectie)
    End Sub
    ''' <summary>
    ''' Minimum and maximum favorite prices go through pretFavoritMaterial with the SQL aggregate to
    ''' use, while the average has its own method that also converts euro prices.
    ''' </summary>
    Public Sub tsmiPretMinimFavoriteMaterial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretMinimFavoriteMaterial.Click
        pretFavoritMaterial(tipFunctieSQLPretAutomat.MIN, tipAplicarePret.Selectie)
    End Sub

    Public Sub tsmiPretMediuReferintaMaterial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretMediuReferintaMaterial.Click
        pretReferintaMaterialMediu(tipAplicarePret.Selectie)
    End Sub
    ''' <summary>
    ''' The average favorite price uses pretFavoritMaterialMediu, the transactional method above,
    ''' with the date limit and euro conversion.
    ''' </summary>
    Public Sub tsmiPretMediuFavoriteMaterial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretMediuFavoriteMaterial.Click
        pretFavoritMaterialMediu(tipAplicarePret.Selectie)
    End Sub

    Public Sub tsmiPretMaximFavoriteMaterial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretMaximFavoriteMaterial.Click
        pretFavoritMaterial(tipFunctieSQLPretAutomat.MAX, tipAplicarePret.Selectie)
    End Sub
    Public Sub tsmiPretMaximReferintaMaterial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretMaximReferintaMaterial.Click
        pretReferintaMaterialMaxim(tipAplicarePret.Selectie)
    End Sub

#End Region

#Region "METODE"

    ''' <summary>
    ''' Opens the price-consultation dialog for the current material. If the user confirms an offer
    ''' price, that offer's data is copied onto the matching temporary-table rows. When favorite is
    ''' True the search is limited to favorite offers and deleted materials are refused; otherwise
    ''' all offers are searched.
    ''' </summary>
    Private Sub consultareOferta(ByVal favorite As Boolean)
        If dgvListaPreturiMateriale.CurrentRow Is Nothing Then Exit Sub

        Dim denumireOfertaInitiala As String = CStr(dgvListaPreturiMateriale.CurrentRow.Cells(dgvtbcMaterial_DenumireAlternativa.Name).Value)
        ' Only the first space-separated word of the name is used as the search text. For example,
        ' "Ciment Portland 42.5" searches "Ciment", and an empty name gives an empty search.
        Dim denumMaterial As String = denumireOfertaInitiala.Split(" "c)(0)
        Dim fltTipCautare As frmConsultaPreturi.enum_Cautare
        ' The value comes from the codSursa column, despite the variable name, and is what the
        ' dialog searches by.
        Dim codResursa As Long = CLng(dgvListaPreturiMateriale.CurrentRow.Cells(dgvtbcMaterial_codSursa.Name).Value)

        Dim row As dsListaPreturi.MaterialeRow = DirectCast(DirectCast(dgvListaPreturiMateriale.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow)

        If favorite Then

            fltTipCautare = frmConsultaPreturi.enum_Cautare.MaterialFavorite
            ' Favorite prices are tied to the source material, so a material deleted from the
            ' resources module cannot be consulted in favorite mode.
            If row.codSursa = _valoareCodSursa_ResursaStearsa Then
                Dezactivare_AlwaysOnTop_Caracteristici()
                MessageBox.Show("Nu pot fi consultate preturile favorite pentru ca materialul selectat a fost sters din modulul resurse!")
                Reactivare_AlwaysOnTop_Caracteristici()
                Exit Sub
            End If
        Else
            fltTipCautare = frmConsultaPreturi.enum_Cautare.MaterialOferte
        End If


        ' The dialog searches by the "Denumire" field with the first-word text, and its caption
        ' shows the full alternative name.
        Dim frmConsulta As New frmConsultaPreturi( _
            codResursa, _
            "Denumire", _
            denumMaterial, _
            fltTipCautare, _
            "Material : " & row.DenumireAlternativa _
        )
        ' Always-on-top windows are turned off while the modal dialog is open, so it is not hidden
        ' behind them. They are turned back on at every exit.
        Dezactivare_AlwaysOnTop_Caracteristici()

        ' The dialog's CodPret identifies the chosen PretMaterialOferta row. The code below reads
        ' only that one price and its offer, supplier and CPSA/CAEN data.
        If frmConsulta.ShowDialog() = DialogResult.OK Then
            Reactivare_AlwaysOnTop_Caracteristici()


            Dim _codeDeviz As String = getCoduriDeviz()

            Dim sqlCom As String = _
                "SELECT codEx, MO.Denumire, UM, MO.codPartener, P.Denumire AS Furnizor, CAEN.Denumire AS DenumCAEN, CAEN.codCAEN, " & vbCrLf & _
                "   CPSA.codCPSA, CPSA.Denumire AS DenumCPSA, PMO.Pret, PMO.Data, PMO.Moneda, PMO.IndexPretReferinta, PMO.codPretMaterialOferta " & vbCrLf & _
                "FROM MaterialOferta MO INNER JOIN PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta INNER JOIN " & vbCrLf & _
                "   Parteneri P ON MO.codPartener = P.codPartener INNER JOIN Link_MaterialOferta_CPSA LMOC ON " & vbCrLf & _
                "   MO.codMaterialOferta = LMOC.codMaterialOferta INNER JOIN CPSA ON LMOC.codCAEN = CPSA.codCAEN AND " & vbCrLf & _
                "   LMOC.codCPSA = CPSA.codCPSA INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN " & vbCrLf & _
                "WHERE PMO.codPretMaterialOferta=" & frmConsulta.CodPret

            Dim cnn As New System.Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
            Dim cmd As New SqlClient.SqlCommand(sqlCom, cnn)

            Dim dR As System.Data.SqlClient.SqlDataReader
            Dim extensieReg As String
            Dim gasit As Boolean = False

            Try
                cnn.Open()
                dR = cmd.ExecuteReader()
                Try
                    ' Only the first row is read. If nothing matches, gasit stays False and no
                    ' UPDATE is run.
                    If dR.Read Then
                        gasit = True
                        extensieReg = ""
                        If _tipLista = 2 Then extensieReg = "Decontare"
                        ' Unlike the average price, this keeps the offer's own currency and date,
                        ' its real partner and supplier, and its price id in codPretSursa. The SET
                        ' clause is built here, and the WHERE clause is added after the reader
                        ' closes.
                        sqlCom = "UPDATE " & _denumTabelResursaTMP & " SET PretUnitar" & extensieReg & "=" & utilDB.VirgulaInPunctDec(CDec(dR("Pret").ToString)) & _
                            ", Moneda" & extensieReg & "='" & dR("Moneda").ToString.Replace("'", "''") & "', SursaPret" & extensieReg & "='" & GarneTo.Utilitare.utilListePreturi.SursaPret.PretUnitarConsultOferte.ToString & "'" & _
                            ", DataSetarePret" & extensieReg & "=GETDATE(), Data" & extensieReg & "=" & Optim.DataInString(CDate(dR("Data").ToString)) & _
                            ", SimbolOferta" & extensieReg & "='" & dR("codEx").ToString.Replace("'", "''") & "', DenumireOferta" & extensieReg & "='" & dR("Denumire").ToString.Replace("'", "''") & "'" & _
                            ", UMOferta" & extensieReg & "='" & dR("UM").ToString.Replace("'", "''") & "', codPartener" & extensieReg & "=" & dR("codPartener").ToString & _
                            ", Furnizor" & extensieReg & "='" & dR("Furnizor").ToString.Replace("'", "''") & "', codGrup1Oferta" & extensieReg & "=" & dR("codCAEN").ToString & "" & _
                            ", codGrup2Oferta" & extensieReg & "=" & dR("codCPSA").ToString & _
                            ", DenumireGrup1Oferta" & extensieReg & "='" & dR("DenumCAEN").ToString.Replace("'", "''") & "', DenumireGrup2Oferta" & extensieReg & "='" & dR("DenumCPSA").ToString.Replace("'", "''") & "'" & vbCrLf & _
                             ", IndexPretReferinta" & extensieReg & " = " & dR("IndexPretReferinta").ToString & _
                             ", codPretSursa" & extensieReg & "=" & dR("codPretMaterialOferta").ToString
                    End If
                Finally
                    ' The reader and the connection are closed before the UPDATE, which is sent
                    ' afterwards through utilDB.executeNonQuery.
                    dR.Close()
                End Try
            Finally
                cnn.Close()
            End Try

            ' Both branches build the same clearing flags and WHERE clause, matching every row in
            ' the listed estimates with this codResursa, Cod, DenumireAlternativa and UM. If no
            ' row was read, this text is appended to the SELECT statement, which is why the
            ' execution below checks gasit.
            If codResursa = _valoareCodSursa_ResursaStearsa Then
                'materialul a fost sters - marchez un flag
                sqlCom &= ", ConsultOfertaMat = 0, OfertaNoua = 0" & vbCrLf & _
                            "WHERE codResursa=" & dgvListaPreturiMateriale.CurrentRow.Cells(dgvtbcMaterial_codResursa.Name).Value.ToString & _
                            " AND codDeviz IN(" & _codeDeviz & ")"

                sqlCom &= " AND Cod='" & dgvListaPreturiMateriale.CurrentRow.Cells(dgvtbcMaterial_Cod.Name).Value.ToString.Replace("'", "''") & _
                "' AND DenumireAlternativa='" & _
                utilDB.OptimizareStrForSql(dgvListaPreturiMateriale.CurrentRow.Cells(dgvtbcMaterial_DenumireAlternativa.Name).Value.ToString, False) & _
                "' AND UM='" & dgvListaPreturiMateriale.CurrentRow.Cells(dgvtbcMaterial_UM.Name).Value.ToString.Replace("'", "''") & "'"
            Else
                'materialul nu a fost sters
                sqlCom &= ", ConsultOfertaMat = 0, OfertaNoua = 0" & vbCrLf & _
                            "WHERE codResursa=" & dgvListaPreturiMateriale.CurrentRow.Cells(dgvtbcMaterial_codResursa.Name).Value.ToString & _
                            " AND codDeviz IN(" & _codeDeviz & ")"

                sqlCom &= " AND Cod='" & dgvListaPreturiMateriale.CurrentRow.Cells(dgvtbcMaterial_Cod.Name).Value.ToString.Replace("'", "''") & _
                "' AND DenumireAlternativa='" & _
                utilDB.OptimizareStrForSql(dgvListaPreturiMateriale.CurrentRow.Cells(dgvtbcMaterial_DenumireAlternativa.Name).Value.ToString, False) & _
                "' AND UM='" & dgvListaPreturiMateriale.CurrentRow.Cells(dgvtbcMaterial_UM.Name).Value.ToString.Replace("'", "''") & "'"
            End If

            ' The statement is executed only if an offer row was found.
            If gasit Then utilDB.executeNonQuery(sqlCom, cnn)

            ' The grid is reloaded on every OK, even when nothing was written.
            fillMateriale()
            EnableBtnSalvare()
        End If
        ' The dialog is disposed whichever button closed it.
        frmConsulta.Dispose()


        ' Restores always-on-top on the Cancel path as well. On the OK path it has already been
        ' restored once above.
        Reactivare_AlwaysOnTop_Caracteristici()
    End Sub

    ''' <summary>
    ''' Consults every offer for the current material, not only the favorites.
    ''' </summary>
    Private Sub ToateOferteleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)

        Call consultareOferta(False)

    End Sub

    ''' <summary>
    ''' Opens the consultation dialog in reference-price mode for the current material. It then
    ''' copies the chosen reference-price index, with its price, currency and date, onto the
    ''' matching temporary-table rows. Materials deleted from the resources module are refused
    ''' before the dialog opens.
    ''' </summary>
    Private Sub consultarePreturiReferinta()
        If dgvListaPreturiMateriale.CurrentRow Is Nothing Then Exit Sub

        Dim _codeDeviz As String = getCoduriDeviz()
        Dim codResursa As Long = CLng(dgvListaPreturiMateriale.CurrentRow.Cells(dgvtbcMaterial_codSursa.Name).Value)
        Dim row As dsListaPreturi.MaterialeRow = DirectCast(DirectCast(dgvListaPreturiMateriale.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow)

        If row.codSursa = _valoareCodSursa_ResursaStearsa Then
            Dezactivare_AlwaysOnTop_Caracteristici()
            MessageBox.Show("Nu pot fi consultate preturile de referinta deoarece aceste material a fost sters din modulul resurse!")
            Reactivare_AlwaysOnTop_Caracteristici()
            Exit Sub
        End If

        ' No search field or text is passed. The dialog is driven only by the source material's
        ' code and the MaterialReferinta mode.
        Dim frmConsulta As New frmConsultaPreturi( _
            row.codSursa, _
            "", "", _
            frmConsultaPreturi.enum_Cautare.MaterialReferinta, _
            "Material : " & row.DenumireAlternativa _
        )

        Dezactivare_AlwaysOnTop_Caracteristici()
        ' On OK the dialog's IndexPretReferinta selects which PretMaterialTehnologic price to
        ' copy.
        If frmConsulta.ShowDialog() = DialogResult.OK Then
            Reactivare_AlwaysOnTop_Caracteristici()

            Dim _extensieReg As String = ""
            If _tipLista = 2 Then _extensieReg = "Decontare"
            ' The price and currency come from PretMaterialTehnologic for the chosen index, and
            ' the date from IndexReferinta.DataPretReferinta. The partner and source price are 0,
            ' and the supplier gets a fixed label. The inner joins leave the row unchanged if the
            ' material has no price for that index or no CPSA/CAEN link.
            Dim sqlCom As String = _
                "   " & _
                "UPDATE " & _denumTabelResursaTMP & " " & vbCrLf & _
                "	SET PretUnitar" & _extensieReg & " = PMT.Pret" & vbCrLf & _
                "	    , Moneda" & _extensieReg & " = PMT.Moneda" & vbCrLf & _
                "	    , SursaPret" & _extensieReg & " = '" & GarneTo.Utilitare.utilListePreturi.SursaPret.PretIndexReferintaSimplu.ToString & "'" & vbCrLf & _
                "	    , DataSetarePret" & _extensieReg & " = GETDATE()" & vbCrLf & _
                "	    , Data" & _extensieReg & " = IR.DataPretReferinta" & vbCrLf & _
                "	    , SimbolOferta" & _extensieReg & " = MT.codEx" & vbCrLf & _
                "	    , DenumireOferta" & _extensieReg & " = MT.Denumire" & vbCrLf & _
                "	    , UMOferta" & _extensieReg & " = MT.UM" & vbCrLf & _
                "	    , codPartener" & _extensieReg & " = 0" & vbCrLf & _
                "	    , Furnizor" & _extensieReg & " = 'Pret de referinta'" & vbCrLf & _
                "	    , codGrup1Oferta" & _extensieReg & " = CAEN.codCAEN" & vbCrLf & _
                "	    , codGrup2Oferta" & _extensieReg & " = CPSA.codCPSA" & vbCrLf & _
                "	    , DenumireGrup1Oferta" & _extensieReg & " = CAEN.Denumire" & vbCrLf & _
                "	    , DenumireGrup2Oferta" & _extensieReg & " = CPSA.Denumire" & vbCrLf & _
                "	    , IndexPretReferinta" & _extensieReg & " = IR.IndexPretReferinta" & vbCrLf & _
                "	    , codPretSursa" & _extensieReg & " = 0 " & vbCrLf & _
                "   FROM " & _denumTabelResursaTMP & " res INNER JOIN MaterialTehnologic MT ON res.codSursa = MT.codMaterial INNER JOIN " & vbCrLf & _
                "	    PretMaterialTehnologic PMT ON MT.codMaterial = PMT.codMaterial INNER JOIN " & vbCrLf & _
                       "       IndexReferinta IR ON PMT.IndexPretReferinta = IR.IndexPretReferinta INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON " & vbCrLf & _
                       "       Mt.codMaterial = LMTC.codMaterial INNER JOIN CPSA ON LMTC.codCPSA = CPSA.codCPSA AND LMTC.codCAEN = CPSA.codCAEN " & vbCrLf & _
                       "       INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN " & vbCrLf & _
                       "   WHERE MT.codMaterial = " & row.codSursa & " AND codDeviz IN (" & _codeDeviz & ") AND res.codResursa = " & row.codResursa & vbCrLf & _
                       "       AND IR.IndexPretReferinta = " & frmConsulta.IndexPretReferinta & " AND res.Tip = 1 AND res.UM <> '%'"


            ' The same key match as the other writes: Cod, DenumireAlternativa and UM, with
            ' apostrophes doubled.
            sqlCom = sqlCom & _
                    "       AND res.Cod='" & row.Cod.ToString.Replace("'", "''") & "'" & _
                    "       AND res.DenumireAlternativa='" & row.DenumireAlternativa.ToString.Replace("'", "''") & "'" & _
                    "       AND res.UM='" & row.UM.ToString.Replace("'", "''") & "'"

            ' Runs on a fresh connection without a transaction, since only one statement is
            ' involved.
            utilDB.executeNonQuery(sqlCom, New System.Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString))

            fillMateriale()
            EnableBtnSalvare()
        End If
        frmConsulta.Dispose()


        Reactivare_AlwaysOnTop_Caracteristici()
    End Sub


#End Region

End Class
