' Builds the totals grid of the payment-situation editor for the node selected in the tree. It
' fills a typed summary table with eight rows, one per value 1 to 8 of frmDeviz.tipuriSumare, and
' sets expressions on its computed columns. For each structure under the node it finds the latest
' settlement and its linked estimate and asks utilCalculDecontDeviz for several kinds of totals.
' These are added into the rows, and the derived rows are recomputed from the running sums. The
' table is then bound to the grid, and the column and row menus are rebuilt from registry
' settings, with each item's state applied through its click handler. Option Compare Text makes
' every string comparison here ignore case, including the Select Case on column names and the
' empty-expression test.
Option Compare Text

Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports GarneTo.FormatareControale
Imports Microsoft.Win32
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilSQL
Imports GarneTo.PMClase
Imports GarneTo.Diagnoza
Imports GarneTo.DataSourceComponents

Partial Public Class frmSituatiiPlata
    Inherits System.Windows.Forms.Form

#Region "Totaluri devize"

    ''' <summary>
    ''' Rebuilds _dtSumareDeviz from scratch on every call, so repeated calls replace the rows, grid
    ''' binding and menu items rather than adding to them.
    ''' </summary>
    Private Sub setTotaluriEditor()
        ' With no selected node there is no codNod to query, so the table, grid and menus are left
        ' exactly as they were.
        If CType(trvInvestitiiDeviz, dataSourceTreeView).SelectedDataSourceNode Is Nothing Then
            Exit Sub
        End If
        ' FindByTip shows that Tip is the table's key, so the old rows must go before the same Tip
        ' values are added again; otherwise adding them would violate the key.
        _dtSumareDeviz.Clear()

        ' Only enum value 1 gets its row here, before the expressions are set; values 2 to 8
        ' follow below. Tip is the enum name with underscores turned into spaces, for example
        ' Valoare_Actuala becomes "Valoare Actuala".
        For co As Integer = 1 To 1
            Dim newRow As dsDeviz.TotaluriDecontRow
            newRow = _dtSumareDeviz.NewTotaluriDecontRow
            newRow.Tip = CType(co, frmDeviz.tipuriSumare).ToString.Replace("_", " ")
            _dtSumareDeviz.AddTotaluriDecontRow(newRow)
        Next


        Dim s As String
        ' Direct costs are the four resource columns plus the before-recap beneficiary material.
        ' That column holds negated amounts, so a beneficiary material of 50 lowers
        ' Cheltuieli_Directe by 50.
        s = "Material+Manopera+Utilaj+Transport+" & _dtSumareDeviz.Material_Beneficiar_InainteRecapColumn.ColumnName
        _dtSumareDeviz.Cheltuieli_DirecteColumn.Expression = s

        ' Total adds Recapitulatie, direct costs and Sporuri; this method never writes Sporuri
        ' beyond the zeroing step below.
        s = "Recapitulatie+Cheltuieli_Directe+" & _dtSumareDeviz.SporuriColumn.ColumnName
        _dtSumareDeviz.TotalColumn.Expression = s

        ' The update index is read as a percentage, and a null index counts as 0. Example: Total
        ' 1000, index 5, after-recap beneficiary material -40 and point value 0 give 1000*1.05-40
        ' = 1010.
        s = "Total*(1+IIF(Indice_Actualizare IS NULL, 0, Indice_Actualizare)/100)+" & _dtSumareDeviz.Material_Beneficiar_DupaRecapColumn.ColumnName & "+" & _dtSumareDeviz.Valoare_PuncteColumn.ColumnName
        _dtSumareDeviz.Total_ActualColumn.Expression = s

        ' Being DataColumn expressions, these four columns recompute by themselves whenever the
        ' accumulated source columns change; e.g. Total_Actual 1010 plus TVA 190 shows 1200.
        _dtSumareDeviz.Total_GeneralColumn.Expression = "Total_Actual+TVA"

        ' A single connection object is handed to every scalar query and every total calculation
        ' in the loop below; it is not opened in this method.
        Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)

        For co As Integer = 2 To 8
            Dim newRow As dsDeviz.TotaluriDecontRow

            newRow = _dtSumareDeviz.NewTotaluriDecontRow
            newRow.Tip = CType(co, frmDeviz.tipuriSumare).ToString.Replace("_", " ")
            _dtSumareDeviz.AddTotaluriDecontRow(newRow)
        Next

        ' The eight rows are fetched once by key and then changed in place on every pass of the
        ' structure loop. Each key string must be built with the same Replace as the Tip values
        ' above, or FindByTip would not match.
        Dim lastRowOfertat As dsDeviz.TotaluriDecontRow = _dtSumareDeviz.FindByTip(frmDeviz.tipuriSumare.Ofertat.ToString.Replace("_", " "))
        Dim lastRowRenuntatAnterior As dsDeviz.TotaluriDecontRow = _dtSumareDeviz.FindByTip(frmDeviz.tipuriSumare.Renuntat_Anterior.ToString.Replace("_", " "))
        Dim lastRowRenuntat As dsDeviz.TotaluriDecontRow = _dtSumareDeviz.FindByTip(frmDeviz.tipuriSumare.Renuntat.ToString.Replace("_", " "))
        Dim lastRowRealizatAnterior As dsDeviz.TotaluriDecontRow = _dtSumareDeviz.FindByTip(frmDeviz.tipuriSumare.Realizat_Anterior.ToString.Replace("_", " "))
        Dim lastRowRealizat As dsDeviz.TotaluriDecontRow = _dtSumareDeviz.FindByTip(frmDeviz.tipuriSumare.Realizat.ToString.Replace("_", " "))
        Dim lastRowNerealizat As dsDeviz.TotaluriDecontRow = _dtSumareDeviz.FindByTip(frmDeviz.tipuriSumare.Nerealizat.ToString.Replace("_", " "))
        Dim lastRowSuplimentat As dsDeviz.TotaluriDecontRow = _dtSumareDeviz.FindByTip(frmDeviz.tipuriSumare.Suplimentat.ToString.Replace("_", " "))
        Dim lastRowValoareActuala As dsDeviz.TotaluriDecontRow = _dtSumareDeviz.FindByTip(frmDeviz.tipuriSumare.Valoare_Actuala.ToString.Replace("_", " "))

        Dim row As dsDeviz.TotaluriDecontRow
        Dim drw As DataRow
        ' In every row, each Decimal column without an expression is set to 0, so the += sums and
        ' subtractions below start from zero instead of DBNull, which a typed row property refuses
        ' to read. Expression columns are skipped because they cannot be assigned.
        For Each drw In _dtSumareDeviz.Select
            row = CType(drw, dsDeviz.TotaluriDecontRow)
            For Each col As DataColumn In _dtSumareDeviz.Columns
                If col.Expression = "" Then
                    If col.DataType.ToString = "System.Decimal" Then
                        row.Item(col.ColumnName) = 0
                    End If
                End If
            Next
        Next

        ' The twelve accumulators form pairs, one pair per queried row type. The plain one comes
        ' from the Siruri recap with flag False, and the Deviz one from Categorii with flag True.
        ' They are declared outside the loop, so if a pair's line is switched off its objects are
        ' not reassigned: on later structures they keep the previous structure's values.
        Dim sumateOfertate As New clsPreturiResurse
        Dim sumateDeviz As New clsPreturiResurse
        Dim sumateRenuntateAnterior As New clsPreturiResurse
        Dim sumateRenuntateAnteriorDeviz As New clsPreturiResurse
        Dim sumateRenuntateTotal As New clsPreturiResurse
        Dim sumateRenuntateTotalDeviz As New clsPreturiResurse

        Dim sumateRealizateAnterior As New clsPreturiResurse
        Dim sumateRealizateAnteriorDeviz As New clsPreturiResurse
        Dim sumateRealizate As New clsPreturiResurse
        Dim sumateRealizateDeviz As New clsPreturiResurse
        Dim sumateSuplimentate As New clsPreturiResurse
        Dim sumateSuplimentateDeviz As New clsPreturiResurse


        'pentru fiecare structura din deviz calculez sumele dupa modurile setate de utilizator
        'iterez prin toate structurile de deviz, deoarece un deviz poate avea mai multe structuri
        For Each codStructDeviz As Long In getCoduriStructuriDecontDeviz(CType(trvInvestitiiDeviz, dataSourceTreeView).SelectedDataSourceNode.codNod)

            ' The structure's settlement is its highest codDecont, and its estimate is the highest
            ' codDeviz linked to that settlement. The numeric ids are concatenated straight into
            ' the SQL text.
            Dim codDecont As Long = Optim.getLongValue(utilDB.executeScalar("SELECT MAX(codDecont) FROM Decont WHERE codStructura=" & codStructDeviz, conn))

            Dim codDeviz As Long = Optim.getLongValue(utilDB.executeScalar("SELECT MAX(codDeviz) FROM Link_Decont_Deviz WHERE codDecont=" & codDecont, conn))

            ' The structure's exchange rate goes to every total call, together with "lei" or
            ' "euro" chosen by the check state of tsmiCalculeazaInLei.
            Dim strCursEuro As ClasaCursEuro = ClasaCursEuro.GetStructuraCursEuro(codStructDeviz)

            ' tipMat stays at the enum's zero member for every structure. The IIf tests below
            ' therefore send MaterialBeneficiar only to the column whose member equals 0, and the
            ' other column gets 0.
            Dim tipMat As enum_tipMaterialBeneficiar = 0

            ' TVA is a per-structure percentage, applied below to the recap-inclusive totals of
            ' each row type.
            Dim tva As Decimal = CType(Optim.getLongValue(utilDB.executeScalar("SELECT TVA FROM Structura WHERE codStructura=" & codStructDeviz, conn)), Decimal)

            Dim timpInc As DateTime = Now

            ' A pair of totals is computed only when the registry value for that row's Tip, under
            ' the totals location plus "\Linii", is True or missing (the default passed is True).
            ' The Nerealizat and Valoare Actuala rows have no query of their own; they are derived
            ' from the other rows.
            If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(frmDeviz.getLocatieRegistriTotaluri(enum_TipEditor.situatii_plata_proiect) & "\Linii", lastRowOfertat.Tip.ToString), True) = True Then
                ' Ofertat uses the Calculat quantity type. The Siruri result feeds the resource,
                ' weight and hours columns, and the Categorii result feeds only Recapitulatie and
                ' TVA.
                sumateOfertate = utilCalculDecontDeviz.getValoareTotalaDecont(conn, Nothing, codDecont, codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Calculat, False, utilCalculDecontDeviz.tipRecapitulatie.Siruri, 0, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, strCursEuro.curs)

                sumateDeviz = utilCalculDecontDeviz.getValoareTotalaDecont(conn, Nothing, codDecont, codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Calculat, True, utilCalculDecontDeviz.tipRecapitulatie.Categorii, 0, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, strCursEuro.curs)

            End If

            If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(frmDeviz.getLocatieRegistriTotaluri(enum_TipEditor.situatii_plata_proiect) & "\Linii", lastRowRenuntatAnterior.Tip.ToString), True) = True Then
                sumateRenuntateAnterior = utilCalculDecontDeviz.getValoareTotalaDecont(conn, Nothing, codDecont, codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Renuntate_Anterior, False, utilCalculDecontDeviz.tipRecapitulatie.Siruri, 0, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, strCursEuro.curs)

                sumateRenuntateAnteriorDeviz = utilCalculDecontDeviz.getValoareTotalaDecont(conn, Nothing, codDecont, codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Renuntate_Anterior, True, utilCalculDecontDeviz.tipRecapitulatie.Categorii, 0, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, strCursEuro.curs)
            End If

            If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(frmDeviz.getLocatieRegistriTotaluri(enum_TipEditor.situatii_plata_proiect) & "\Linii", lastRowRenuntat.Tip.ToString), True) = True Then
                sumateRenuntateTotal = utilCalculDecontDeviz.getValoareTotalaDecont(conn, Nothing, codDecont, codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Renuntate_Total, False, utilCalculDecontDeviz.tipRecapitulatie.Siruri, 0, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, strCursEuro.curs)

                sumateRenuntateTotalDeviz = utilCalculDecontDeviz.getValoareTotalaDecont(conn, Nothing, codDecont, codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Renuntate_Total, True, utilCalculDecontDeviz.tipRecapitulatie.Categorii, 0, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, strCursEuro.curs)
            End If

            If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(frmDeviz.getLocatieRegistriTotaluri(enum_TipEditor.situatii_plata_proiect) & "\Linii", lastRowRealizatAnterior.Tip.ToString), True) = True Then
                sumateRealizateAnterior = utilCalculDecontDeviz.getValoareTotalaDecont(conn, Nothing, codDecont, codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Realizate_Anterior, False, utilCalculDecontDeviz.tipRecapitulatie.Siruri, 0, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, strCursEuro.curs)

                sumateRealizateAnteriorDeviz = utilCalculDecontDeviz.getValoareTotalaDecont(conn, Nothing, codDecont, codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Realizate_Anterior, True, utilCalculDecontDeviz.tipRecapitulatie.Categorii, 0, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, strCursEuro.curs)
            End If

            If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(frmDeviz.getLocatieRegistriTotaluri(enum_TipEditor.situatii_plata_proiect) & "\Linii", lastRowRealizat.Tip.ToString), True) = True Then
                sumateRealizate = utilCalculDecontDeviz.getValoareTotalaDecont(conn, Nothing, codDecont, codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Realizate_Total, False, utilCalculDecontDeviz.tipRecapitulatie.Siruri, 0, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, strCursEuro.curs)

                sumateRealizateDeviz = utilCalculDecontDeviz.getValoareTotalaDecont(conn, Nothing, codDecont, codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Realizate_Total, True, utilCalculDecontDeviz.tipRecapitulatie.Categorii, 0, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, strCursEuro.curs)
            End If

            If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(frmDeviz.getLocatieRegistriTotaluri(enum_TipEditor.situatii_plata_proiect) & "\Linii", lastRowSuplimentat.Tip.ToString), True) = True Then
                sumateSuplimentate = utilCalculDecontDeviz.getValoareTotalaDecont(conn, Nothing, codDecont, codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Suplimentate, False, utilCalculDecontDeviz.tipRecapitulatie.Siruri, 0, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, strCursEuro.curs)

                sumateSuplimentateDeviz = utilCalculDecontDeviz.getValoareTotalaDecont(conn, Nothing, codDecont, codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Suplimentate, True, utilCalculDecontDeviz.tipRecapitulatie.Categorii, 0, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, strCursEuro.curs)
            End If

            Dim dataTimp As DateTime = Now
            Dim timp As TimeSpan = dataTimp.Subtract(timpInc)

            ' Weight is divided by 1000 before it is added. Every measure below follows the same
            ' order. The five queried rows accumulate across structures. Nerealizat is then
            ' reassigned as Ofertat minus the four renounced and realized rows. Suplimentat
            ' accumulates, and Valoare Actuala is reassigned last, so both derived rows show grand
            ' totals after the final structure.
            lastRowOfertat.Greutate_Materiale += sumateOfertate.GreutateMateriale / 1000
            lastRowRenuntatAnterior.Greutate_Materiale += sumateRenuntateAnterior.GreutateMateriale / 1000
            lastRowRenuntat.Greutate_Materiale += sumateRenuntateTotal.GreutateMateriale / 1000
            lastRowRealizatAnterior.Greutate_Materiale += sumateRealizateAnterior.GreutateMateriale / 1000
            lastRowRealizat.Greutate_Materiale += sumateRealizate.GreutateMateriale / 1000

            ' Example: Ofertat 100, Renuntat Anterior 10, Renuntat 5, Realizat Anterior 30 and
            ' Realizat 20 give Nerealizat 100-10-5-30-20 = 35.
            lastRowNerealizat.Greutate_Materiale = lastRowOfertat.Greutate_Materiale - lastRowRenuntatAnterior.Greutate_Materiale - lastRowRenuntat.Greutate_Materiale - lastRowRealizatAnterior.Greutate_Materiale - lastRowRealizat.Greutate_Materiale

            lastRowSuplimentat.Greutate_Materiale += sumateSuplimentate.GreutateMateriale / 1000

            ' Suplimentat must already hold this structure's amount, hence its place before this
            ' line. For example, Realizat 20 plus Suplimentat 8 gives 28.
            lastRowValoareActuala.Greutate_Materiale = lastRowRealizat.Greutate_Materiale + lastRowSuplimentat.Greutate_Materiale

            ' Labour hours are added unscaled, unlike weight.
            lastRowOfertat.Ore_Manopera += sumateOfertate.OreManopera
            lastRowRenuntatAnterior.Ore_Manopera += sumateRenuntateAnterior.OreManopera
            lastRowRenuntat.Ore_Manopera += sumateRenuntateTotal.OreManopera
            lastRowRealizatAnterior.Ore_Manopera += sumateRealizateAnterior.OreManopera
            lastRowRealizat.Ore_Manopera += sumateRealizate.OreManopera

            lastRowNerealizat.Ore_Manopera = lastRowOfertat.Ore_Manopera - lastRowRenuntatAnterior.Ore_Manopera - lastRowRenuntat.Ore_Manopera - lastRowRealizatAnterior.Ore_Manopera - lastRowRealizat.Ore_Manopera

            lastRowSuplimentat.Ore_Manopera += sumateSuplimentate.OreManopera

            lastRowValoareActuala.Ore_Manopera = lastRowRealizat.Ore_Manopera + lastRowSuplimentat.Ore_Manopera

            ' Material, labour, equipment and transport are the source columns of the
            ' Cheltuieli_Directe expression, so they change Total and Total_General without
            ' further code.
            lastRowOfertat.Material += sumateOfertate.Material
            lastRowRenuntatAnterior.Material += sumateRenuntateAnterior.Material
            lastRowRenuntat.Material += sumateRenuntateTotal.Material
            lastRowRealizatAnterior.Material += sumateRealizateAnterior.Material
            lastRowRealizat.Material += sumateRealizate.Material

            lastRowNerealizat.Material = lastRowOfertat.Material - lastRowRenuntatAnterior.Material - lastRowRenuntat.Material - lastRowRealizatAnterior.Material - lastRowRealizat.Material

            lastRowSuplimentat.Material += sumateSuplimentate.Material

            lastRowValoareActuala.Material = lastRowRealizat.Material + lastRowSuplimentat.Material

            lastRowOfertat.Manopera += sumateOfertate.Manopera
            lastRowRenuntatAnterior.Manopera += sumateRenuntateAnterior.Manopera
            lastRowRenuntat.Manopera += sumateRenuntateTotal.Manopera
            lastRowRealizatAnterior.Manopera += sumateRealizateAnterior.Manopera
            lastRowRealizat.Manopera += sumateRealizate.Manopera

            lastRowNerealizat.Manopera = lastRowOfertat.Manopera - lastRowRenuntatAnterior.Manopera - lastRowRenuntat.Manopera - lastRowRealizatAnterior.Manopera - lastRowRealizat.Manopera

            lastRowSuplimentat.Manopera += sumateSuplimentate.Manopera

            lastRowValoareActuala.Manopera = lastRowRealizat.Manopera + lastRowSuplimentat.Manopera

            lastRowOfertat.Utilaj += sumateOfertate.Utilaj
            lastRowRenuntatAnterior.Utilaj += sumateRenuntateAnterior.Utilaj
            lastRowRenuntat.Utilaj += sumateRenuntateTotal.Utilaj
            lastRowRealizatAnterior.Utilaj += sumateRealizateAnterior.Utilaj
            lastRowRealizat.Utilaj += sumateRealizate.Utilaj

            lastRowNerealizat.Utilaj = lastRowOfertat.Utilaj - lastRowRenuntatAnterior.Utilaj - lastRowRenuntat.Utilaj - lastRowRealizatAnterior.Utilaj - lastRowRealizat.Utilaj

            lastRowSuplimentat.Utilaj += sumateSuplimentate.Utilaj

            lastRowValoareActuala.Utilaj = lastRowRealizat.Utilaj + lastRowSuplimentat.Utilaj

            lastRowOfertat.Transport += sumateOfertate.Transport
            lastRowRenuntatAnterior.Transport += sumateRenuntateAnterior.Transport
            lastRowRenuntat.Transport += sumateRenuntateTotal.Transport
            lastRowRealizatAnterior.Transport += sumateRealizateAnterior.Transport
            lastRowRealizat.Transport += sumateRealizate.Transport

            lastRowNerealizat.Transport = lastRowOfertat.Transport - lastRowRenuntatAnterior.Transport - lastRowRenuntat.Transport - lastRowRealizatAnterior.Transport - lastRowRealizat.Transport

            lastRowSuplimentat.Transport += sumateSuplimentate.Transport

            lastRowValoareActuala.Transport = lastRowRealizat.Transport + lastRowSuplimentat.Transport

            ' Beneficiary material is negated before it is added, which is what makes it subtract
            ' inside the Cheltuieli_Directe expression.
            lastRowOfertat.Material_Beneficiar_InainteRecap += CDec(IIf(tipMat = enum_tipMaterialBeneficiar.Inainte_Recap, sumateOfertate.MaterialBeneficiar, 0)) * (-1)
            lastRowRenuntatAnterior.Material_Beneficiar_InainteRecap += CDec(IIf(tipMat = enum_tipMaterialBeneficiar.Inainte_Recap, sumateRenuntateAnterior.MaterialBeneficiar, 0)) * (-1)
            lastRowRenuntat.Material_Beneficiar_InainteRecap += CDec(IIf(tipMat = enum_tipMaterialBeneficiar.Inainte_Recap, sumateRenuntateTotal.MaterialBeneficiar, 0)) * (-1)
            lastRowRealizatAnterior.Material_Beneficiar_InainteRecap += CDec(IIf(tipMat = enum_tipMaterialBeneficiar.Inainte_Recap, sumateRealizateAnterior.MaterialBeneficiar, 0)) * (-1)
            lastRowRealizat.Material_Beneficiar_InainteRecap += CDec(IIf(tipMat = enum_tipMaterialBeneficiar.Inainte_Recap, sumateRealizate.MaterialBeneficiar, 0)) * (-1)

            ' Here the difference is negated once more. For example, Ofertat -50, Renuntat
            ' Anterior -10, Renuntat 0, Realizat Anterior -20 and Realizat -5 give
            ' (-50+10+0+20+5)*(-1) = 15, a positive value while the other rows of this column are
            ' negative.
            lastRowNerealizat.Material_Beneficiar_InainteRecap = (lastRowOfertat.Material_Beneficiar_InainteRecap - lastRowRenuntatAnterior.Material_Beneficiar_InainteRecap - lastRowRenuntat.Material_Beneficiar_InainteRecap - lastRowRealizatAnterior.Material_Beneficiar_InainteRecap - lastRowRealizat.Material_Beneficiar_InainteRecap) * (-1)

            lastRowSuplimentat.Material_Beneficiar_InainteRecap += CDec(IIf(tipMat = enum_tipMaterialBeneficiar.Inainte_Recap, sumateSuplimentate.MaterialBeneficiar, 0)) * (-1)

            lastRowValoareActuala.Material_Beneficiar_InainteRecap = lastRowRealizat.Material_Beneficiar_InainteRecap + lastRowSuplimentat.Material_Beneficiar_InainteRecap


            ' The after-recap column gets the same negation, but it enters Total_Actual after the
            ' update-index scaling rather than direct costs.
            lastRowOfertat.Material_Beneficiar_DupaRecap += CDec(IIf(tipMat = enum_tipMaterialBeneficiar.Dupa_Recap, sumateOfertate.MaterialBeneficiar, 0)) * (-1)
            lastRowRenuntatAnterior.Material_Beneficiar_DupaRecap += CDec(IIf(tipMat = enum_tipMaterialBeneficiar.Dupa_Recap, sumateRenuntateAnterior.MaterialBeneficiar, 0)) * (-1)
            lastRowRenuntat.Material_Beneficiar_DupaRecap += CDec(IIf(tipMat = enum_tipMaterialBeneficiar.Dupa_Recap, sumateRenuntateTotal.MaterialBeneficiar, 0)) * (-1)
            lastRowRealizatAnterior.Material_Beneficiar_DupaRecap += CDec(IIf(tipMat = enum_tipMaterialBeneficiar.Dupa_Recap, sumateRealizateAnterior.MaterialBeneficiar, 0)) * (-1)
            lastRowRealizat.Material_Beneficiar_DupaRecap += CDec(IIf(tipMat = enum_tipMaterialBeneficiar.Dupa_Recap, sumateRealizate.MaterialBeneficiar, 0)) * (-1)

            ' The double negation from the before-recap column applies here as well, so Nerealizat
            ' again has the opposite sign to the other rows.
            lastRowNerealizat.Material_Beneficiar_DupaRecap = (lastRowOfertat.Material_Beneficiar_DupaRecap - lastRowRenuntatAnterior.Material_Beneficiar_DupaRecap - lastRowRenuntat.Material_Beneficiar_DupaRecap - lastRowRealizatAnterior.Material_Beneficiar_DupaRecap - lastRowRealizat.Material_Beneficiar_DupaRecap) * (-1)

            lastRowSuplimentat.Material_Beneficiar_DupaRecap += CDec(IIf(tipMat = enum_tipMaterialBeneficiar.Dupa_Recap, sumateSuplimentate.MaterialBeneficiar, 0)) * (-1)

            lastRowValoareActuala.Material_Beneficiar_DupaRecap = lastRowRealizat.Material_Beneficiar_DupaRecap + lastRowSuplimentat.Material_Beneficiar_DupaRecap


            ' Recapitulatie is the Categorii total minus the Siruri total of the same quantity
            ' type, which is what the recapitulation adds above the plain sum. For example,
            ' 1150-1000 adds 150, which reaches Total through its expression.
            lastRowOfertat.Recapitulatie += sumateDeviz.Total - sumateOfertate.Total
            lastRowRenuntatAnterior.Recapitulatie += sumateRenuntateAnteriorDeviz.Total - sumateRenuntateAnterior.Total
            lastRowRenuntat.Recapitulatie += sumateRenuntateTotalDeviz.Total - sumateRenuntateTotal.Total
            lastRowRealizatAnterior.Recapitulatie += sumateRealizateAnteriorDeviz.Total - sumateRealizateAnterior.Total
            lastRowRealizat.Recapitulatie += sumateRealizateDeviz.Total - sumateRealizate.Total

            lastRowNerealizat.Recapitulatie = lastRowOfertat.Recapitulatie - lastRowRenuntatAnterior.Recapitulatie - lastRowRenuntat.Recapitulatie - lastRowRealizatAnterior.Recapitulatie - lastRowRealizat.Recapitulatie

            lastRowSuplimentat.Recapitulatie += sumateSuplimentateDeviz.Total - sumateSuplimentate.Total

            lastRowValoareActuala.Recapitulatie = lastRowRealizat.Recapitulatie + lastRowSuplimentat.Recapitulatie


            ' VAT is tva percent of the recap-inclusive Categorii total, not of the Total column;
            ' for example, 1000 at 19 gives 190.
            lastRowOfertat.TVA += (sumateDeviz.Total * tva) / 100
            lastRowRenuntatAnterior.TVA += (sumateRenuntateAnteriorDeviz.Total * tva) / 100
            lastRowRenuntat.TVA += (sumateRenuntateTotalDeviz.Total * tva) / 100
            lastRowRealizatAnterior.TVA += (sumateRealizateAnteriorDeviz.Total * tva) / 100
            lastRowRealizat.TVA += (sumateRealizateDeviz.Total * tva) / 100

            lastRowNerealizat.TVA = lastRowOfertat.TVA - lastRowRenuntatAnterior.TVA - lastRowRenuntat.TVA - lastRowRealizatAnterior.TVA - lastRowRealizat.TVA

            lastRowSuplimentat.TVA += (sumateSuplimentateDeviz.Total * tva) / 100

            lastRowValoareActuala.TVA = lastRowRealizat.TVA + lastRowSuplimentat.TVA


            ' Point count and point value are reset to 0 in all eight rows on every pass, so
            ' Valoare_Puncte adds nothing to Total_Actual.
            lastRowOfertat.Numar_Puncte = 0
            lastRowRenuntatAnterior.Numar_Puncte = 0
            lastRowRenuntat.Numar_Puncte = 0
            lastRowRealizatAnterior.Numar_Puncte = 0
            lastRowRealizat.Numar_Puncte = 0
            lastRowNerealizat.Numar_Puncte = 0
            lastRowSuplimentat.Numar_Puncte = 0
            lastRowValoareActuala.Numar_Puncte = 0

            lastRowOfertat.Valoare_Puncte = 0
            lastRowRenuntatAnterior.Valoare_Puncte = 0
            lastRowRenuntat.Valoare_Puncte = 0
            lastRowRealizatAnterior.Valoare_Puncte = 0
            lastRowRealizat.Valoare_Puncte = 0
            lastRowNerealizat.Valoare_Puncte = 0
            lastRowSuplimentat.Valoare_Puncte = 0
            lastRowValoareActuala.Valoare_Puncte = 0
        Next

        ' All accumulated edits are committed as the rows' current state before the table is
        ' attached to the view and the grid.
        _dtSumareDeviz.AcceptChanges()
        dvwTotaluri.Table = _dtSumareDeviz
        dgvTotaluriDeviz.DataSource = dvwTotaluri

        ' Both menus are emptied first, so repeated calls do not pile up duplicate items.
        cmsTotaluriAfiseazaColoane.Items.Clear()
        cmsTotaluriAfiseazaLinii.Items.Clear()

        For Each col As DataGridViewColumn In dgvTotaluriDeviz.Columns
            Dim itm As New ToolStripMenuItem
            ' Both beneficiary-material columns get the same header. Because the header text is
            ' the registry key under "\Coloane", the two columns share one visibility setting.
            Select Case col.DataPropertyName
                Case _dtSumareDeviz.Material_Beneficiar_InainteRecapColumn.ColumnName
                    col.HeaderText = "Material beneficiar"
                Case _dtSumareDeviz.Material_Beneficiar_DupaRecapColumn.ColumnName
                    col.HeaderText = "Material beneficiar"
                Case Else
                    col.HeaderText = col.HeaderText.Replace("_", " ")
            End Select
            itm.Text = col.HeaderText

            ' The item is checked only when the stored value is False. A missing value reads as
            ' True, so the item starts unchecked.
            itm.Checked = Not Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(frmDeviz.getLocatieRegistriTotaluri(enum_TipEditor.situatii_plata_proiect) & "\Coloane", col.HeaderText), True)
            cmsTotaluriAfiseazaColoane.Items.Add(itm)
            itm.Tag = col
            ' The click handler is called directly with a built ToolStripItemClickedEventArgs to
            ' apply the stored state straight away. The item is already in the menu and carries
            ' its grid column in Tag.
            cmsTotaluriAfiseazaColoane_ItemClicked(cmsTotaluriAfiseazaColoane, New System.Windows.Forms.ToolStripItemClickedEventArgs(itm))
        Next
        For Each rowTotal As DataRow In _dtSumareDeviz.Rows
            ' Underscores in each row's first cell become spaces; that text becomes the menu label
            ' and the key under "\Linii", the same subkey that decided above whether a row's
            ' totals were computed.
            rowTotal.Item(0) = rowTotal.Item(0).ToString.Replace("_", " ")

            Dim itm As New ToolStripMenuItem(rowTotal.Item(0).ToString)
            itm.Checked = Not Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(frmDeviz.getLocatieRegistriTotaluri(enum_TipEditor.situatii_plata_proiect) & "\Linii", rowTotal.Item(0).ToString), True)
            cmsTotaluriAfiseazaLinii.Items.Add(itm)
            itm.Tag = rowTotal
            ' The same replay applies to rows, with the DataRow itself in Tag.
            cmsTotaluriAfiseazaLinii_ItemClicked(cmsTotaluriAfiseazaLinii, New System.Windows.Forms.ToolStripItemClickedEventArgs(itm))
        Next
        ' The context menu is attached only after both item lists have been rebuilt.
        dgvTotaluriDeviz.ContextMenuStrip = cmsTotaluri
    End Sub

#End Region

End Class
