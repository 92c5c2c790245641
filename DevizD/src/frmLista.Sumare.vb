' Computes the totals panel of the list form and lets the user hide rows and columns of it.
' populeazaSumare runs a series of scalar SUM queries over the temporary resource table, limited
' to the estimate codes from getCoduriDeviz, and hands the results to setTotaluriDeviz. It then
' rebuilds two context menus, one item per column and per row of the totals grid. The click
' handlers flip an item, store its state in the registry and apply it, and populeazaSumare calls
' them once per new item to restore saved choices. Showing the panel through the toolbar button
' triggers the whole recomputation, while formateazaAfisareDate right-aligns numeric and date
' columns of the price grids.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents
Imports GarneTo.FormatareControale
Imports System.Data.SqlClient
Imports GarneTo.ClipboardValues

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Exits at once for the investment comparison list or while the panel is hidden, so no query
    ''' runs for a panel nobody sees. Every other call recomputes all totals from scratch and
    ''' rebuilds both menus.
    ''' </summary>
    Private Sub populeazaSumare()
        If _tipLista = enum_TipEditor.Comparativ_Investitii Or Not pnlSumare.Visible Then Exit Sub

        ' Both menus are rebuilt on every showing; without clearing, each showing would append a
        ' duplicate set of items.
        cmsTotaluriAfiseazaColoane.Items.Clear()
        cmsTotaluriAfiseazaLinii.Items.Clear()

        ' One connection object is passed to every executeScalar call below; the TVA lookup uses
        ' the overload without it.
        Dim conn As New SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)

        Dim CoduriDeviz As String = getCoduriDeviz()
        ' Exchange rate of the selected tree node, passed through utilDB.VirgulaInPunctDec because
        ' it is spliced literally into the SQL text as a multiplier and must parse there as a
        ' number.
        Dim c_Euro As String = utilDB.VirgulaInPunctDec(CDec(Optim.FormatareNumar(ClasaCursEuro.GetStructuraCursEuro(Me.trvDevize.SelectedDataSourceNode.DataSource.codNod).curs.ToString)))

        Dim sumaMaterialeDirectSPM As Decimal
        Dim sumaMaterialeDirectSIM As Decimal

        Dim batog As Decimal
        Dim sumaHamalDirect As Decimal
        Dim sumaTransportMaterialIndirect As Decimal
        Dim sumaUtilaj As Decimal
        Dim sumaMaterialeDirect As Decimal
        Dim sumaFraht As Decimal
        Dim sumaManoperaDirect As Decimal
        Dim suma_Sp As Decimal
        Dim suma_Su As Decimal
        Dim suma_St As Decimal
        Dim sumaTransportUtilaj As Decimal
        Dim sumaTransportManopera As Decimal

        Dim Tva As Decimal
        Dim sql As String

        ' SQL fragment for quantity with NULL read as 0, so a missing quantity yields 0 rather
        ' than a NULL product inside the sums.
        Dim resMat As String = "CASE WHEN " & _denumTabelResursaTMP & ".Cantitate IS NULL THEN 0 ELSE " & _
                                _denumTabelResursaTMP & ".Cantitate END"

        ' Same NULL-to-0 guard for the beneficiary quantity, used by the beneficiary material
        ' queries and the material surcharge.
        Dim resMatBen As String = "CASE WHEN " & _denumTabelResursaTMP & ".CantitateBeneficiar IS NULL THEN 0 ELSE " & _
                                _denumTabelResursaTMP & ".CantitateBeneficiar END"


        ' Unit price fragment: NULL becomes 0, and prices with Moneda 'euro' are multiplied by the
        ' rate. Example: PretUnitar 10 in euro with rate 4.9 gives 49; a non-euro price of 10
        ' stays 10.
        Dim eMatBenMat As String = _
            "CASE WHEN " & _denumTabelResursaTMP & ".PretUnitar IS NULL THEN 0 ELSE " & _
                       "CASE WHEN " & _denumTabelResursaTMP & ".Moneda='euro' THEN " & _
                            _denumTabelResursaTMP & ".PretUnitar*" & c_Euro & " ELSE " & _
                            _denumTabelResursaTMP & ".PretUnitar END " & _
                   "END"

        ' Unit weight with NULL read as 0; a material without a weight contributes nothing to the
        ' haulage and weight sums.
        Dim mTransp As String = "CASE WHEN " & _denumTabelResursaTMP & ".GreutateUnitar IS NULL THEN 0 ELSE " & _
                                            _denumTabelResursaTMP & ".GreutateUnitar END"

        ' Freight price converted like eMatBenMat, but driven by its own currency column
        ' MonedaFraht.
        Dim ePretFraht As String = _
            "CASE WHEN " & _denumTabelResursaTMP & ".PretFraht IS NULL THEN 0 ELSE " & _
                       "CASE WHEN " & _denumTabelResursaTMP & ".MonedaFraht='euro' THEN " & _
                            _denumTabelResursaTMP & ".PretFraht*" & c_Euro & " ELSE " & _
                            _denumTabelResursaTMP & ".PretFraht END " & _
                       "END"

        ' Freight distance with NULL read as 0.
        Dim dTransp As String = "CASE WHEN " & _denumTabelResursaTMP & ".DistantaFraht IS NULL THEN 0 ELSE " & _
                                            _denumTabelResursaTMP & ".DistantaFraht END"


        ' Never assigned below, so setTotaluriDeviz always receives 0 here.
        Dim valPTVA As Decimal = 0

        ' VAT rate of the source structure, looked up by concatenating CodStructuraSursa into the
        ' SQL.
        Tva = Optim.getDecimalValue(utilDB.executeScalar("SELECT TVA FROM Structura WHERE codStructura=" & CodStructuraSursa))

        'Suma materiale directe
        sql = "   SELECT SUM(" & resMat & " * " & eMatBenMat & ")" & _
              "    FROM " & _denumTabelResursaTMP & _
              "   WHERE " & _denumTabelResursaTMP & ".codDeviz IN (" & CoduriDeviz & ") AND " & _
                              _denumTabelResursaTMP & ".Tip = " & CInt(GarneTo.Utilitare.enum_tipResursa.Material) & " AND " & _
                              _denumTabelResursaTMP & ".UM<>'%'"

        ' Material value is quantity times converted price. Rows whose unit is '%' are left out of
        ' this and of every other material query in this method.
        sumaMaterialeDirect = Optim.getDecimalValue(utilDB.executeScalar(sql, conn))

        'Suma manopera directã
        sql = "   SELECT SUM(" & resMat & " * " & eMatBenMat & ")" & _
              "    FROM " & _denumTabelResursaTMP & _
              "   WHERE " & _denumTabelResursaTMP & ".codDeviz IN (" & CoduriDeviz & ") AND " & _
                              _denumTabelResursaTMP & ".Tip = " & CInt(GarneTo.Utilitare.enum_tipResursa.Manopera)

        sumaManoperaDirect = Optim.getDecimalValue(utilDB.executeScalar(sql, conn))

        'Suma utilaj
        sql = "   SELECT SUM(" & resMat & " * " & eMatBenMat & ")" & _
              "    FROM " & _denumTabelResursaTMP & _
              "   WHERE " & _denumTabelResursaTMP & ".codDeviz IN (" & CoduriDeviz & ") AND " & _
                              _denumTabelResursaTMP & ".Tip = " & CInt(GarneTo.Utilitare.enum_tipResursa.Utilaj)

        sumaUtilaj = Optim.getDecimalValue(utilDB.executeScalar(sql, conn))

        'Suma transport
        sql = "   SELECT SUM(" & resMat & " * " & eMatBenMat & ")" & _
              "    FROM " & _denumTabelResursaTMP & _
              "   WHERE " & _denumTabelResursaTMP & ".codDeviz IN (" & CoduriDeviz & ") AND " & _
                              _denumTabelResursaTMP & ".Tip = " & CInt(GarneTo.Utilitare.enum_tipResursa.Transport)
        ' Value of transport-type resources; it is later added to the direct haulage before being
        ' passed on.
        sumaTransportUtilaj = Optim.getDecimalValue(utilDB.executeScalar(sql, conn))

        'Suma hamal direct
        sql = "   SELECT SUM(" & resMat & " * " & ePretFraht & " * " & _
                                 dTransp & " * " & _
                                 mTransp & " / 1000)" & _
              "    FROM " & _denumTabelResursaTMP & _
              "   WHERE " & _denumTabelResursaTMP & ".codDeviz IN (" & CoduriDeviz & ") AND " & _
                              _denumTabelResursaTMP & ".Tip = " & CInt(GarneTo.Utilitare.enum_tipResursa.Material) & " AND " & _
                              _denumTabelResursaTMP & ".UM<>'%'"

        ' Direct haulage per material row is quantity × freight price × distance × unit weight /
        ' 1000. Example: quantity 2, price 0.3, distance 10, weight 500 gives 2×0.3×10×500/1000 =
        ' 3.
        sumaHamalDirect = Optim.getDecimalValue(utilDB.executeScalar(sql, conn))

        'Suma for suplimentar de materiale
        sql = "   SELECT SUM(" & resMatBen & " * " & eMatBenMat & ")" & _
              "    FROM " & _denumTabelResursaTMP & _
              "   WHERE " & _denumTabelResursaTMP & ".codDeviz IN (" & CoduriDeviz & ") AND " & _
                              _denumTabelResursaTMP & ".Tip = " & CInt(GarneTo.Utilitare.enum_tipResursa.Material) & " AND " & _
                              _denumTabelResursaTMP & ".UM<>'%'        AND " & _
                              _denumTabelResursaTMP & ".codDeviz IN " & _
                          "          (" & _
                          "               SELECT codDeviz " & _
                          "               FROM Deviz " & _
                          "               WHERE codDeviz IN(" & CoduriDeviz & ")" & _
                          "                    AND Deviz.TipMaterialBeneficiar=" & CInt(enum_TipMaterialBeneficiar.Beneficiar) & _
                          "           )"

        ' Beneficiary material value, counted only for estimates whose TipMaterialBeneficiar is
        ' Beneficiar. It uses the beneficiary quantity and is stored negated.
        sumaMaterialeDirectSIM = -Optim.getDecimalValue(utilDB.executeScalar(sql, conn))

        ' The same as the query above, but for beneficiary material after the recapitulation. It is also negated.
        sql = "   SELECT SUM(" & resMatBen & " * " & eMatBenMat & ")" & _
              "    FROM " & _denumTabelResursaTMP & _
              "   WHERE " & _denumTabelResursaTMP & ".codDeviz IN (" & CoduriDeviz & ") AND " & _
                              _denumTabelResursaTMP & ".Tip = " & CInt(GarneTo.Utilitare.enum_tipResursa.Material) & " AND " & _
                              _denumTabelResursaTMP & ".UM<>'%'        AND " & _
                              _denumTabelResursaTMP & ".codDeviz IN " & _
                          "          (" & _
                          "               SELECT codDeviz " & _
                          "               FROM Deviz " & _
                          "               WHERE codDeviz IN(" & CoduriDeviz & ")" & _
                          "                    AND Deviz.TipMaterialBeneficiar=" & CInt(enum_TipMaterialBeneficiar.Dupa_recapitulatie_si_sporuri) & _
                          "           )"

        sumaMaterialeDirectSPM = -Optim.getDecimalValue(utilDB.executeScalar(sql, conn))

        'Suma spor de materiale 
        sql = "   SELECT SUM((" & resMat & " * " & eMatBenMat & _
                            " - CASE WHEN Deviz.TipMaterialBeneficiar=" & enum_TipMaterialBeneficiar.Beneficiar & " THEN " & resMatBen & " * " & eMatBenMat & " ELSE 0 END" & _
                            ")* Deviz.SporMat/100)" & _
              "    FROM " & _denumTabelResursaTMP & " INNER JOIN Deviz ON deviz.codDeviz=" & _denumTabelResursaTMP & ".codDeviz" & _
              "    WHERE " & _denumTabelResursaTMP & ".codDeviz IN (" & CoduriDeviz & ") AND " & _
                              _denumTabelResursaTMP & ".Tip = " & CInt(GarneTo.Utilitare.enum_tipResursa.Material) & " AND " & _
                              _denumTabelResursaTMP & ".UM<>'%'"

        ' Material surcharge per row is (material value minus beneficiary value) × SporMat / 100,
        ' taken from each row's own estimate through the join. The beneficiary part is subtracted
        ' only for Beneficiar-type estimates. Example: 10 × 5 = 50, beneficiary 4 × 5 = 20,
        ' SporMat 10 gives (50 − 20) × 10 / 100 = 3.
        suma_Sp = Optim.getDecimalValue(utilDB.executeScalar(sql, conn))

        'Suma spor de manoperã
        sql = "   SELECT SUM(" & resMat & " * " & eMatBenMat & " * Deviz.SporMan/100)" & _
              "    FROM " & _denumTabelResursaTMP & " INNER JOIN Deviz ON deviz.codDeviz=" & _denumTabelResursaTMP & ".codDeviz" & _
              "    WHERE " & _denumTabelResursaTMP & ".codDeviz IN (" & CoduriDeviz & ") AND " & _
                              _denumTabelResursaTMP & ".Tip = " & CInt(GarneTo.Utilitare.enum_tipResursa.Manopera)

        ' Labour surcharge uses each estimate's own SporMan percentage, so estimates with
        ' different rates sum correctly in one query.
        suma_Su = Optim.getDecimalValue(utilDB.executeScalar(sql, conn))

        'Suma spor de utilaj
        sql = "   SELECT SUM(" & resMat & " * " & eMatBenMat & " * Deviz.SporUti/100)" & _
              "    FROM " & _denumTabelResursaTMP & " INNER JOIN Deviz ON deviz.codDeviz=" & _denumTabelResursaTMP & ".codDeviz" & _
              "    WHERE " & _denumTabelResursaTMP & ".codDeviz IN (" & CoduriDeviz & ") AND " & _
                              _denumTabelResursaTMP & ".Tip = " & CInt(GarneTo.Utilitare.enum_tipResursa.Utilaj)

        ' Equipment surcharge, same pattern with SporUti.
        suma_St = Optim.getDecimalValue(utilDB.executeScalar(sql, conn))

        'Suma spor de transport
        sql = "   SELECT SUM(" & resMat & " * " & eMatBenMat & " * Deviz.SporTra/100)" & _
              "    FROM " & _denumTabelResursaTMP & " INNER JOIN Deviz ON deviz.codDeviz=" & _denumTabelResursaTMP & ".codDeviz" & _
              "    WHERE " & _denumTabelResursaTMP & ".codDeviz IN (" & CoduriDeviz & ") AND " & _
                              _denumTabelResursaTMP & ".Tip = " & CInt(GarneTo.Utilitare.enum_tipResursa.Transport)

        ' Transport surcharge on transport resources, using SporTra.
        sumaTransportManopera = Optim.getDecimalValue(utilDB.executeScalar(sql, conn))

        'Suma spor transport direct
        sql = "   SELECT SUM(" & resMat & " * " & ePretFraht & " * " & _
                                  dTransp & " * " & _
                                  mTransp & " / 1000" & _
                            " * Deviz.SporTra/100)" & _
              "    FROM " & _denumTabelResursaTMP & " INNER JOIN Deviz ON deviz.codDeviz=" & _denumTabelResursaTMP & ".codDeviz" & _
              "    WHERE " & _denumTabelResursaTMP & ".codDeviz IN (" & CoduriDeviz & ") AND " & _
                              _denumTabelResursaTMP & ".Tip = " & CInt(GarneTo.Utilitare.enum_tipResursa.Material) & " AND " & _
                              _denumTabelResursaTMP & ".UM<>'%'"

        ' The direct haulage formula from above scaled by each estimate's SporTra. Example:
        ' haulage 3 with SporTra 20 gives 0.6. It is combined with the transport surcharge when
        ' passed on.
        sumaTransportMaterialIndirect = Optim.getDecimalValue(utilDB.executeScalar(sql, conn))

        'Suma fraht
        sql = "   SELECT SUM(" & resMat & ")" & _
              "    FROM " & _denumTabelResursaTMP & _
              "   WHERE " & _denumTabelResursaTMP & ".codDeviz IN (" & CoduriDeviz & ") AND " & _
                              _denumTabelResursaTMP & ".Tip = " & CInt(GarneTo.Utilitare.enum_tipResursa.Manopera)

        ' Sums only the quantities of labour rows, with no price factor, and passes the result on
        ' as sumaFraht.
        sumaFraht = Optim.getDecimalValue(utilDB.executeScalar(sql, conn))

        'Suma hamal fraht
        sql = "   SELECT SUM(" & resMat & " * " & mTransp & ")" & _
              "    FROM " & _denumTabelResursaTMP & _
              "   WHERE " & _denumTabelResursaTMP & ".codDeviz IN (" & CoduriDeviz & ") AND " & _
                              _denumTabelResursaTMP & ".Tip = " & CInt(GarneTo.Utilitare.enum_tipResursa.Material) & " AND " & _
                              _denumTabelResursaTMP & ".UM<>'%'"

        ' Total weight of the non-percentage materials as quantity × unit weight, with no /1000
        ' scaling. Example: 2 units of 500 give 1000.
        batog = Optim.getDecimalValue(utilDB.executeScalar(sql, conn))


        ' Transport is passed as transport resources plus direct haulage, and the transport
        ' surcharge as both transport surcharges added together; every other value is passed as
        ' computed.
        setTotaluriDeviz(sumaMaterialeDirect, _
                         sumaManoperaDirect, sumaUtilaj, _
                         sumaTransportUtilaj + sumaHamalDirect, _
                         valPTVA, suma_Sp, suma_Su, suma_St, _
                         sumaTransportManopera + sumaTransportMaterialIndirect, _
                         Tva, sumaMaterialeDirectSIM, sumaMaterialeDirectSPM, batog, sumaFraht)

        ' One menu item per totals column; its text is the column header, which is also the
        ' registry value name for that column.
        For Each c As DataGridViewColumn In dgvTotaluri.Columns


            Dim cmsItem As New ToolStripMenuItem


            ' Option Compare Text makes these Case matches case-insensitive. Both beneficiary
            ' columns get the same header, so they also share one registry value and one saved
            ' visibility.
            Select Case c.DataPropertyName
                Case _dtSumare.Material_Beneficiar_InainteRecapColumn.ColumnName
                    c.HeaderText = "Material beneficiar"
                Case _dtSumare.Material_Beneficiar_DupaRecapColumn.ColumnName
                    c.HeaderText = "Material beneficiar"
                Case Else
                    c.HeaderText = c.HeaderText.Replace("_", " ")
            End Select

            cmsItem.Text = c.HeaderText
            ' Checked is set to the inverse of the stored value (default True) because the handler
            ' called below flips it back. Example: stored True gives Checked False; the handler
            ' flips it to True, writes True and shows the column.
            cmsItem.Checked = Not Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(frmDeviz.getLocatieRegistriTotaluri(_tipLista) & "\Coloane", c.HeaderText), True)

            cmsTotaluriAfiseazaColoane.Items.Add(cmsItem)

            ' Tag must hold the column before the handler runs, since the handler casts Tag to
            ' DataGridViewColumn.
            cmsItem.Tag = c 'cÎn Tag-ul colonei salÎm obiectul coloanã corespunzÎtoare

            cmsTotaluriAfiseazaColoane_ItemClicked(cmsTotaluriAfiseazaColoane, New ToolStripItemClickedEventArgs(cmsItem))
        Next

        ' Underscores are replaced directly in the first cell of the DataTable row, so the row
        ' filter built by the handler compares against the same text as the menu item.
        For Each r As DataRow In _dtSumare.Rows
            r(0) = r(0).ToString.Replace("_", " ")

            Dim cmsItem As New ToolStripMenuItem(r(0).ToString) 'cÎ textul din prima celulã (coloanã) a liniei
            ' Same inversion as for columns, keyed by the row's first-cell text under the rows
            ' registry path.
            cmsItem.Checked = Not Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(frmDeviz.getLocatieRegistriTotaluri(_tipLista) & "\Linii", r(0).ToString), True)

            cmsTotaluriAfiseazaLinii.Items.Add(cmsItem)

            cmsItem.Tag = r 'cÎn Tag-ul itemului salÎm obiectul linie corespunzÎtoare

            ' Each call rebuilds the row filter from the items added so far, so the filter is
            ' complete after the last row.
            cmsTotaluriAfiseazaLinii_ItemClicked(cmsTotaluriAfiseazaLinii, New ToolStripItemClickedEventArgs(cmsItem))
        Next
    End Sub

    ''' <summary>
    ''' Flips the clicked row item, saves it, then rebuilds the whole RowFilter from every item in
    ''' the menu rather than patching the current one.
    ''' </summary>
    Private Sub cmsTotaluriAfiseazaLinii_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsTotaluriAfiseazaLinii.ItemClicked
        Dim item As ToolStripMenuItem = CType(e.ClickedItem, ToolStripMenuItem)

        item.Checked = Not item.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(frmDeviz.getLocatieRegistriTotaluri(_tipLista) & "\Linii", item.Text) = item.Checked

        ' Starting from FALSE lets each checked item append an OR clause; with nothing checked,
        ' every row is hidden. Example: items A and B checked give "FALSE  OR <col>='A' OR
        ' <col>='B'".
        Dim filtru As String = "FALSE "

        For Each x As ToolStripMenuItem In cmsTotaluriAfiseazaLinii.Items
            If x.Checked Then
                ' The filter column is the data property of the first grid column, the one whose
                ' values populeazaSumare rewrote. The IIf always yields "=" because only checked
                ' items reach this line.
                filtru &= " OR " & dgvTotaluri.Columns(0).DataPropertyName & IIf(x.Checked, "=", "<>").ToString & "'" & x.Text & "'"
            End If
        Next
        dvwTotaluri.RowFilter = filtru
    End Sub

    ''' <summary>
    ''' Flips the clicked column item, saves the new state and applies it to the column stored in
    ''' Tag.
    ''' </summary>
    Private Sub cmsTotaluriAfiseazaColoane_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsTotaluriAfiseazaColoane.ItemClicked
        Dim item As ToolStripMenuItem = CType(e.ClickedItem, ToolStripMenuItem)

        item.Checked = Not item.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(frmDeviz.getLocatieRegistriTotaluri(_tipLista) & "\Coloane", item.Text) = item.Checked
        ' A column is shown only while its item is both checked and enabled.
        CType(item.Tag, DataGridViewColumn).Visible = item.Checked And item.Enabled
    End Sub

    ''' <summary>
    ''' Handles closing for both menus; cancelling when the cause is an item click keeps the menu
    ''' open so several items can be toggled in a row.
    ''' </summary>
    Private Sub cmsTotaluriAfiseazaLinii_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosingEventArgs) Handles cmsTotaluriAfiseazaColoane.Closing, cmsTotaluriAfiseazaLinii.Closing
        If e.CloseReason = ToolStripDropDownCloseReason.ItemClicked Then
            e.Cancel = True
        End If
    End Sub
 
    ''' <summary>
    ''' Splitter and panel follow the button together; making the panel visible fires its
    ''' VisibleChanged handler, which recomputes the totals.
    ''' </summary>
    Private Sub tsbtnAfiseazaSumare_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnAfiseazaSumare.CheckedChanged
        Splitter3.Visible = tsbtnAfiseazaSumare.Checked
        pnlSumare.Visible = tsbtnAfiseazaSumare.Checked
    End Sub

    Private Sub colpnlSumare_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlSumare.VisibleChanged
        ' Totals are recomputed on each showing and not on hiding, so they reflect the estimate
        ' selected at that moment.
        If pnlSumare.Visible Then populeazaSumare()
    End Sub
 

    ''' <summary>
    ''' Right-aligns every visible column whose value type is Double, Decimal, Int32, Int64 or
    ''' DateTime in each price grid; hidden columns keep their alignment.
    ''' </summary>
    Private Sub formateazaAfisareDate()
        For Each colonã As DataGridViewColumn In dgvListaPreturiMateriale.Columns
            If colonã.Visible Then
                If colonã.ValueType Is Type.GetType("System.Double") Or _
                   colonã.ValueType Is Type.GetType("System.Decimal") Or _
                   colonã.ValueType Is Type.GetType("System.Int32") Or _
                   colonã.ValueType Is Type.GetType("System.Int64") Or _
                   colonã.ValueType Is Type.GetType("System.DateTime") Then

                    colonã.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If
            End If
        Next

        ' In the Sintetic and Deviz_General start modes only the material grid is aligned; the
        ' labour, equipment, transport and freight grids are skipped.
        If _pornireInitialaListeResurse = enum_pornireInitialaListeResurse.Sintetic Or _
           _pornireInitialaListeResurse = enum_pornireInitialaListeResurse.Deviz_General Then Exit Sub

        For Each colonã As DataGridViewColumn In dgvListaPreturiManopera.Columns
            If colonã.Visible Then
                If colonã.ValueType Is Type.GetType("System.Double") Or _
                       colonã.ValueType Is Type.GetType("System.Decimal") Or _
                       colonã.ValueType Is Type.GetType("System.Int32") Or _
                       colonã.ValueType Is Type.GetType("System.Int64") Or _
                       colonã.ValueType Is Type.GetType("System.DateTime") Then

                    colonã.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If
            End If
        Next

        For Each colonã As DataGridViewColumn In dgvListaPreturiUtilaj.Columns
            If colonã.Visible Then
                If colonã.ValueType Is Type.GetType("System.Double") Or _
                       colonã.ValueType Is Type.GetType("System.Decimal") Or _
                       colonã.ValueType Is Type.GetType("System.Int32") Or _
                       colonã.ValueType Is Type.GetType("System.Int64") Or _
                       colonã.ValueType Is Type.GetType("System.DateTime") Then

                    colonã.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If
            End If
        Next

        For Each colonã As DataGridViewColumn In dgvListaPreturiTransport.Columns
            If colonã.Visible Then
                If colonã.ValueType Is Type.GetType("System.Double") Or _
                       colonã.ValueType Is Type.GetType("System.Decimal") Or _
                       colonã.ValueType Is Type.GetType("System.Int32") Or _
                       colonã.ValueType Is Type.GetType("System.Int64") Or _
                       colonã.ValueType Is Type.GetType("System.DateTime") Then

                    colonã.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If
            End If
        Next

        For Each colonã As DataGridViewColumn In dgvListaPreturiFraht.Columns
            If colonã.Visible Then
                If colonã.ValueType Is Type.GetType("System.Double") Or _
                       colonã.ValueType Is Type.GetType("System.Decimal") Or _
                       colonã.ValueType Is Type.GetType("System.Int32") Or _
                       colonã.ValueType Is Type.GetType("System.Int64") Or _
                       colonã.ValueType Is Type.GetType("System.DateTime") Then

                    colonã.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If
            End If
        Next
    End Sub


End Class
