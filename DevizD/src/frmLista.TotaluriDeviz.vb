' Fills the totals table _dtSumare for the estimate and shows it in dgvTotaluri. setTotaluriDeviz
' clears the table and adds the offered row. It defines the computed columns (direct costs, total,
' updated total, VAT and grand total) as DataColumn expressions, then writes the raw values into
' the row. It gets the recapitulation amount from CalculIndiciRecapitulatie and adds two rows of
' shares in percent. Binding the table through dvwTotaluri lets the DataSourceChanged handler
' size, title and hide the columns, and setTotaluriDeviz then applies the final number format.
Option Compare Text

Imports GarneTo
Imports GarneTo.Utilitare

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The four base values come without their surcharges, which arrive separately and are summed
    ''' into Sporuri. The weight comes in kilograms, and ProcentTVA is a percentage such as 19.
    ''' </summary>
    Private Sub setTotaluriDeviz(ByVal ValoareMaterialeFaraSpor As Decimal, _
                ByVal ValoareManoperaFaraSpor As Decimal, ByVal ValoareUtilajFaraSpor As Decimal, ByVal ValoareTransportFaraSpor As Decimal, _
                ByVal ValoareRecapitulatie As Decimal, _
                ByVal ValoareSporMateriale As Decimal, ByVal ValoareSporManopera As Decimal, ByVal ValoareSporUtilaj As Decimal, ByVal ValoareSporTransport As Decimal, _
                ByVal ProcentTVA As Decimal, ByVal ValoareMaterialBeneficiarInainteRecap As Decimal, ByVal ValoareMaterialBeneficiarDupaRecap As Decimal, _
                ByVal GreutatematerialeInKG As Decimal, ByVal OreManopera As Decimal)
        ' Fixed at True, so the formatting loop at the end treats every column, visible or not.
        Dim DetaliereSpor As Boolean = True

        ' Clearing first lets the method run again without leftover rows; FindByTip and Rows(0)
        ' below depend on the offered row being the first and only row at that point.
        _dtSumare.Clear()
        ' Runs once: the Tip text is the name of tipuriSumare value 1 with underscores turned into
        ' spaces, and it must equal the key FindByTip looks up below.
        For k As Long = 1 To 1
            Dim tempTotaluriDecont As Utilitare.dsDeviz.TotaluriDecontRow = _dtSumare.NewTotaluriDecontRow()
            tempTotaluriDecont.Tip = CType(k, frmDeviz.tipuriSumare).ToString.Replace("_", " ")
            _dtSumare.AddTotaluriDecontRow(tempTotaluriDecont)
        Next
        Dim expressionCheltuieli As String = "Material+Manopera+Utilaj+Transport+" & _
                _dtSumare.Material_Beneficiar_InainteRecapColumn.ColumnName
        ' Because these are expressions, the computed columns recalculate whenever their inputs
        ' change, so later assignments of Material, Recapitulatie and the rest flow into Total and
        ' onward without further code.
        _dtSumare.Cheltuieli_DirecteColumn.Expression = expressionCheltuieli
        _dtSumare.TotalColumn.Expression = "Recapitulatie+Cheltuieli_Directe+" & _dtSumare.SporuriColumn.ColumnName

        ' A missing Indice_Actualizare counts as 0; for example, Total 1000 with index 5 and 20 of
        ' material after recap gives Total_Actual 1070.
        expressionCheltuieli = "Total*(1+IIF(Indice_Actualizare IS NULL, 0, Indice_Actualizare)/100)+" & _
                _dtSumare.Material_Beneficiar_DupaRecapColumn.ColumnName
        _dtSumare.Total_ActualColumn.Expression = expressionCheltuieli
        ' The VAT percent is written into the expression text through utilDB.VirgulaInPunctDec, so
        ' it changes only when this method runs again; Total_Actual 1000 at 19 gives TVA 190 and
        ' Total_General 1190.
        _dtSumare.TVAColumn.Expression = "Total_Actual*" & Utilitare.utilDB.VirgulaInPunctDec(ProcentTVA) & "/100"
        _dtSumare.Total_GeneralColumn.Expression = "Total_Actual+TVA"

        ' Returns Nothing unless the Tip written in the loop matches this name, and then the
        ' assignments below fail.
        Dim dataRowOfertat As GarneTo.Utilitare.dsDeviz.TotaluriDecontRow = _
            _dtSumare.FindByTip(frmDeviz.tipuriSumare.Ofertat.ToString.Replace("_", " "))
        dataRowOfertat.Material = ValoareMaterialeFaraSpor
        dataRowOfertat.Manopera = ValoareManoperaFaraSpor
        dataRowOfertat.Utilaj = ValoareUtilajFaraSpor
        dataRowOfertat.Transport = ValoareTransportFaraSpor
        ' Kilograms to tonnes: 2500 kg is stored as 2.5.
        dataRowOfertat.Greutate_Materiale = GreutatematerialeInKG / 1000
        dataRowOfertat.Ore_Manopera = OreManopera
        dataRowOfertat.Material_Beneficiar_InainteRecap = ValoareMaterialBeneficiarInainteRecap
        dataRowOfertat.Material_Beneficiar_DupaRecap = ValoareMaterialBeneficiarDupaRecap
        dataRowOfertat.Sporuri = ValoareSporMateriale + ValoareSporManopera + ValoareSporUtilaj + ValoareSporTransport

        ' Greutate_Materiale and Ore_Manopera must already be set, because
        ' CalculIndiciRecapitulatie reads them from this same row. The material figure also
        ' includes beneficiary material before recap, and each group includes its surcharge.
        CalculIndiciRecapitulatie(ValoareMaterialeFaraSpor + ValoareMaterialBeneficiarInainteRecap + ValoareSporMateriale, _
                                  ValoareManoperaFaraSpor + ValoareSporManopera, _
                                  ValoareUtilajFaraSpor + ValoareSporUtilaj, _
                                  ValoareTransportFaraSpor + ValoareSporTransport)

        Dim dataRowPonderea1 As GarneTo.Utilitare.dsDeviz.TotaluriDecontRow = _dtSumare.NewTotaluriDecontRow
        dataRowPonderea1.Tip = "Pondere 1"
        _dtSumare.AddTotaluriDecontRow(dataRowPonderea1)

        Dim dataRowPonderea2 As GarneTo.Utilitare.dsDeviz.TotaluriDecontRow = _dtSumare.NewTotaluriDecontRow
        dataRowPonderea2.Tip = "Pondere 2"
        _dtSumare.AddTotaluriDecontRow(dataRowPonderea2)

        With dataRowPonderea1
            ' When the sum the shares divide by is zero, the shares are set to 0 instead of dividing.
            If dataRowOfertat.Material + dataRowOfertat.Manopera + dataRowOfertat.Utilaj + dataRowOfertat.Transport + dataRowOfertat.Material_Beneficiar_InainteRecap = 0 Then
                .Material = 0
                .Manopera = 0
                .Utilaj = 0
                .Transport = 0

                dataRowPonderea2.Material = 0
                dataRowPonderea2.Manopera = 0
                dataRowPonderea2.Utilaj = 0
                dataRowPonderea2.Transport = 0
                dataRowPonderea2.Material_Beneficiar_InainteRecap = 0
                dataRowPonderea2.Material_Beneficiar_DupaRecap = 0
            Else
                ' Pondere 1 splits the direct costs: each component over their sum, in percent.
                ' Material 600, Manopera 300, Utilaj 100 and nothing else give 60, 30 and 10.
                .Material = 100 * dataRowOfertat.Material / (dataRowOfertat.Material + dataRowOfertat.Manopera + dataRowOfertat.Utilaj + dataRowOfertat.Transport + dataRowOfertat.Material_Beneficiar_InainteRecap)
                .Manopera = 100 * dataRowOfertat.Manopera / (dataRowOfertat.Material + dataRowOfertat.Manopera + dataRowOfertat.Utilaj + dataRowOfertat.Transport + dataRowOfertat.Material_Beneficiar_InainteRecap)
                .Utilaj = 100 * dataRowOfertat.Utilaj / (dataRowOfertat.Material + dataRowOfertat.Manopera + dataRowOfertat.Utilaj + dataRowOfertat.Transport + dataRowOfertat.Material_Beneficiar_InainteRecap)
                .Transport = 100 * dataRowOfertat.Transport / (dataRowOfertat.Material + dataRowOfertat.Manopera + dataRowOfertat.Utilaj + dataRowOfertat.Transport + dataRowOfertat.Material_Beneficiar_InainteRecap)
                .Material_Beneficiar_InainteRecap = 100 * dataRowOfertat.Material_Beneficiar_InainteRecap / (dataRowOfertat.Material + dataRowOfertat.Manopera + dataRowOfertat.Utilaj + dataRowOfertat.Transport + dataRowOfertat.Material_Beneficiar_InainteRecap)

                ' Pondere 2 gives each amount, Sporuri and Recapitulatie included, as a percent of
                ' Total_General; Material 595 against 1190 becomes 50. When Total is 0 these
                ' fields are left unset.
                If dataRowOfertat.Total <> 0 Then
                    dataRowPonderea2.Material = 100 * dataRowOfertat.Material / dataRowOfertat.Total_General
                    dataRowPonderea2.Manopera = 100 * dataRowOfertat.Manopera / dataRowOfertat.Total_General
                    dataRowPonderea2.Utilaj = 100 * dataRowOfertat.Utilaj / dataRowOfertat.Total_General
                    dataRowPonderea2.Transport = 100 * dataRowOfertat.Transport / dataRowOfertat.Total_General
                    dataRowPonderea2.Material_Beneficiar_InainteRecap = 100 * dataRowOfertat.Material_Beneficiar_InainteRecap / dataRowOfertat.Total_General
                    dataRowPonderea2.Sporuri = 100 * dataRowOfertat.Sporuri / dataRowOfertat.Total_General
                    dataRowPonderea2.Material_Beneficiar_DupaRecap = 100 * dataRowOfertat.Material_Beneficiar_DupaRecap / dataRowOfertat.Total_General
                    dataRowPonderea2.Recapitulatie = 100 * dataRowOfertat.Recapitulatie / dataRowOfertat.Total_General
                End If
            End If
        End With

        ' Leaves every row, computed values included, in the Unchanged state before binding.
        _dtSumare.AcceptChanges()

        dvwTotaluri.Table = _dtSumare
        ' When this assignment raises DataSourceChanged, the handler below runs first and gives
        ' every column a two-decimal format; the loop that follows then overrides the numeric
        ' columns.
        dgvTotaluri.DataSource = dvwTotaluri
        For Each column As DataGridViewColumn In dgvTotaluri.Columns
            If column.Visible Or DetaliereSpor Then
                ' Only Double and Decimal columns get the N format with NumarZecimalePretTotal
                ' decimals and right alignment; other columns keep the handler's settings.
                If column.ValueType Is Type.GetType("System.Double") OrElse _
                   column.ValueType Is Type.GetType("System.Decimal") Then
                    column.DefaultCellStyle.Format = "N" & SetariFormatare.NumarZecimalePretTotal
                    column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If
            End If
        Next
    End Sub
    Private Sub dgvTotaluri_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvTotaluri.DataSourceChanged
        ' Autosizing is switched off while widths are set by hand, and set back to Fill at the
        ' end.
        dgvTotaluri.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        'Stabilire latime coloane
        Dim ColCnt As Long = dgvTotaluri.ColumnCount + 1
        For Each tempColumn As DataGridViewColumn In dgvTotaluri.Columns
            ' ColCnt is one more than the column count so the first column can take an extra
            ' share: with 9 columns on a 1000-pixel grid each gets 100, and the first later gets
            ' 190.
            tempColumn.Width = dgvTotaluri.Width / ColCnt
            tempColumn.SortMode = DataGridViewColumnSortMode.NotSortable
            tempColumn.DefaultCellStyle.Format = SetariFormatare.getFormatNumere(2)
            tempColumn.HeaderText = tempColumn.DataPropertyName.Replace("_", " ")
            'Stabilire afisare sau nu pe coloane
            Select Case tempColumn.DataPropertyName
                Case _dtSumare.Ore_ManoperaColumn.ColumnName, _dtSumare.Greutate_MaterialeColumn.ColumnName
                    ' Hours and weight are hidden in the Ofertare editor, while the update index
                    ' and updated total appear only there.
                    tempColumn.Visible = Not (_tipLista = GarneTo.Utilitare.enum_TipEditor.Ofertare)
                Case _dtSumare.Indice_ActualizareColumn.ColumnName, _dtSumare.Total_ActualColumn.ColumnName
                    tempColumn.Visible = (_tipLista = GarneTo.Utilitare.enum_TipEditor.Ofertare)
            End Select
        Next
        If dgvTotaluri.ColumnCount <> 0 Then
            dgvTotaluri.Columns(0).Frozen = False
            ' The first column is drawn bold and widened to 1.9 shares.
            dgvTotaluri.Columns(0).DefaultCellStyle.Font = New Font(dgvTotaluri.DefaultCellStyle.Font, FontStyle.Bold)
            dgvTotaluri.Columns(0).Width = dgvTotaluri.Width * 1.9 / ColCnt
        End If
        dgvTotaluri.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
    End Sub
    Private Sub CalculIndiciRecapitulatie(ByVal valoareMateriale As Decimal, ByVal valoaremanopera As Decimal, ByVal valoareUtilaj As Decimal, ByVal valoareTransport As Decimal)
        ' Without indices the row's Recapitulatie field is not written at all.
        If Me._dtIndiciRecapitulatie Is Nothing Then
            Exit Sub
        End If
        ' Rows(0) is the offered row filled by setTotaluriDeviz, the only row when that method
        ' calls this one.
        Dim totalCD As Utilitare.dsDeviz.TotaluriDecontRow = _
            DirectCast(Me._dtSumare.Rows(0), Utilitare.dsDeviz.TotaluriDecontRow)
        If totalCD Is Nothing Then
            Exit Sub
        End If
        'Completare recapitulatie
        If Me._dtIndiciRecapitulatie.Rows.Count > 0 Then
            ' The recapitulation code is taken from the first index row only.
            Dim codRecapitulatie As Long = Utilitare.Optim.getLongValue(Me._dtIndiciRecapitulatie.Rows(0).Item("codRecapitulatie"))
            DataGridViewExempluRecapitulatie1.Setup(Me._dtIndiciRecapitulatie, Me._dtNivelRecapitulatie, codRecapitulatie, valoareMateriale, valoaremanopera, valoareUtilaj, valoareTransport, totalCD.Greutate_Materiale, totalCD.Ore_Manopera)
            ' Recapitulatie is what the recapitulation adds on top of the inputs: grid total minus
            ' input, summed over the four groups. Totals 1100, 500, 200 and 50 against inputs
            ' 1000, 450, 180 and 50 give 170.
            totalCD.Recapitulatie = _
                DataGridViewExempluRecapitulatie1.TotalMaterial - valoareMateriale + _
                DataGridViewExempluRecapitulatie1.TotalManopera - valoaremanopera + _
                DataGridViewExempluRecapitulatie1.TotalUtilaj - valoareUtilaj + _
                DataGridViewExempluRecapitulatie1.TotalTransport - valoareTransport
        Else
            ' With no index rows there is no recapitulation, so 0 keeps Total equal to direct
            ' costs plus Sporuri.
            totalCD.Recapitulatie = 0
        End If
    End Sub
End Class
