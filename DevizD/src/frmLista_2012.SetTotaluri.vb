' Recalculates the totals of the selected estimates or settlements inside one SQL transaction,
' then rebuilds the totals grid and its column and row visibility menus. The calculation button
' runs the shared calculation routine, commits, and calls SetTotaluri. SetTotaluri picks the
' settlement or estimate builder; both leave a table in dvw_Totaluri, which SetTotaluri binds to
' the grid. The estimate builder reads one Structura row for the selected tree node and fills a
' typed totals table whose derived columns are DataColumn expressions, plus two rows of percentage
' shares. _tipLista selects the branch in both the button handler and SetTotaluri.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.dsDeviz
Imports GarneTo.DataSourceComponents
Imports GarneTo.FormatareControale.clsFormatareCheckBox
Imports DevizD.frmDeviz

Partial Public Class frmLista_2012
    Inherits System.Windows.Forms.Form

    Private Sub tsbtnCalcul_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnCalcul.Click
        Dim con As New SqlClient.SqlConnection(dataBaseConnectionString)

        con.Open()
        ' One transaction covers the whole calculation, so a failure partway through leaves none
        ' of its writes in place.
        Dim sqlTranz As SqlTransaction = con.BeginTransaction()

        Try
            Dim sqlCmd As New SqlCommand("", con, sqlTranz)

            ' Settlements are recalculated from _coduriDecont with offered prices; every other
            ' list type recalculates estimates from _coduriDeviz through a command bound to the
            ' same transaction.
            If _tipLista = enum_TipEditor.Decont_denominalizat Then
                Call utilCalculDecontDeviz.CalculareDeconturi(con, sqlTranz, Me._coduriDecont, utilCalculDecontDeviz.tipPreturiCalculDecont.Ofertate, True)
            Else
                Call utilCalculDecontDeviz.CalculareDevize(Me._coduriDeviz, sqlCmd, True)
            End If

            ' SetTotaluriDeviz reads Structura through its own connection, so the results are
            ' committed first; otherwise that read would not see them or would wait on this
            ' transaction's locks.
            sqlTranz.Commit()

            ' calc Totaluri DONE

            Call Me.SetTotaluri()

        Finally
            ' When an exception skipped the commit, this rollback undoes the partial calculation.
            ' After a commit, Rollback raises an error, which the empty Catch absorbs. The
            ' original exception still propagates after the Finally block.
            Try
                sqlTranz.Rollback()
            Catch
            End Try

            con.Close()
            ' FillGrid runs whether or not the calculation succeeded, so the list always reflects
            ' what is stored.
            Me.FillGrid()
        End Try
    End Sub


    ''' <summary>
    ''' Builds the totals table for the current list type, then rebuilds both context menus from the
    ''' bound grid. Each menu item's checked state comes from the registry, and the item is passed
    ''' straight to the matching click handler so the saved visibility applies at once.
    ''' </summary>
    Private Sub SetTotaluri()
        If _tipLista = enum_TipEditor.Decont_denominalizat Then
            Call SetTotaluriDecont()
        Else
            Call Me.SetTotaluriDeviz()
        End If

        dgv_Totaluri.DataSource = dvw_Totaluri
        Me.cms_Totaluri_Afiseaza_Coloane.Items.Clear()
        Me.cms_Totaluri_Afiseaza_Linii.Items.Clear()
        For Each cl As DataGridViewColumn In dgv_Totaluri.Columns
            Dim menuItem As New ToolStripMenuItem
            ' The comparison ignores case. Both beneficiary-material columns get the same header,
            ' so they share one menu text and one registry value.
            If cl.DataPropertyName.ToLower.StartsWith("Material_beneficiar".ToLower) Then
                cl.HeaderText = "Material beneficiar"
            Else
                cl.HeaderText = cl.HeaderText.Replace("_", " ")
            End If
            menuItem.Text = cl.HeaderText
            ' The value is read from the Coloane key under the registry location returned for
            ' Decont_denominalizat, keyed by header text, and the menu item shows its negation.
            menuItem.Checked = Not Optim.getBoolValue(regKey_DevizD_Value(getLocatieRegistriTotaluri(enum_TipEditor.Decont_denominalizat) & "\Coloane", cl.HeaderText), True)
            Me.cms_Totaluri_Afiseaza_Coloane.Items.Add(menuItem)
            ' The click handler finds the column through Tag, so Tag must be set before the direct
            ' call below.
            menuItem.Tag = cl
            Me.cmsTotaluriAfiseazaColoane_ItemClicked(Me.cms_Totaluri_Afiseaza_Coloane, New System.Windows.Forms.ToolStripItemClickedEventArgs(menuItem))

            ' Every column, including the first one, gets the total-price number format and right
            ' alignment.
            cl.DefaultCellStyle.Format = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretTotal)
            cl.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next

        For Each dr As DataRow In dvw_Totaluri.Table.Rows
            ' This writes back into the bound table, so row names show spaces, and menu texts and
            ' registry value names use the spaced form.
            dr(0) = dr(0).ToString.Replace("_", " ")
            Dim menuItem As New ToolStripMenuItem(dr(0).ToString)
            menuItem.Checked = Not Optim.getBoolValue(regKey_DevizD_Value(getLocatieRegistriTotaluri(enum_TipEditor.Decont_denominalizat) & "\Linii", dr(0).ToString), True)
            Me.cms_Totaluri_Afiseaza_Linii.Items.Add(menuItem)
            menuItem.Tag = dr
            Me.cmsTotaluriAfiseazaLinii_ItemClicked(Me.cms_Totaluri_Afiseaza_Linii, New System.Windows.Forms.ToolStripItemClickedEventArgs(menuItem))
        Next
        dgv_Totaluri.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        dgv_Totaluri.ContextMenuStrip = Me.cms_Totaluri
    End Sub


    ''' <summary>
    ''' Exits without touching the grid when the selected node has no Structura row. Otherwise it
    ''' replaces dvw_Totaluri.Table with a fresh table.
    ''' </summary>
    Private Sub SetTotaluriDeviz()
        Dim TVA As Decimal
        Dim indexManopera As Decimal
        Dim procentUtilaj As Decimal
        Dim procentTransport As Decimal
        Dim indexUtilaj As Decimal
        Dim preturi As New dsDeviz.TotaluriDecontDataTable
        Dim ddtTemp As New DataTable
        Dim sdaTemp As New SqlDataAdapter("", dataBaseConnectionString)
        sdaTemp.SelectCommand.CommandText = "   SELECT * FROM Structura WHERE codStructura=@codStructura"
        sdaTemp.SelectCommand.Parameters.AddWithValue("@codStructura", trvDevize.SelectedDataSourceNode.codNod)
        sdaTemp.Fill(ddtTemp)
        If ddtTemp.Select().Length = 0 Then Exit Sub
        Dim drTemp As DataRow = ddtTemp.Rows(0)

        TVA = Optim.getDecimalValue(drTemp("TVA"))
        Dim valoarePunct As Decimal = Optim.getDecimalValue(drTemp("ValoarePunct"))

        Me.cms_Totaluri_Afiseaza_Coloane.Items.Clear()
        Me.cms_Totaluri_Afiseaza_Linii.Items.Clear()

        preturi.Clear()
        For i As Integer = 1 To 1
            Dim randNou As dsDeviz.TotaluriDecontRow = preturi.NewTotaluriDecontRow
            ' Tip holds the enum member's name with spaces for underscores. FindByTip below
            ' depends on the Ofertat row's Tip being formed the same way.
            randNou.Tip = CType(i, tipuriSumare).ToString.Replace("_", " ")
            preturi.AddTotaluriDecontRow(randNou)
        Next

        Dim strExpression As String
        strExpression = ("Material" & "+" & "Manopera" & "+" & "Utilaj" & "+" & "Transport" & "+" _
                                                        & preturi.Material_Beneficiar_InainteRecapColumn.ColumnName)
        ' Example: Material 1000, Manopera 500, Utilaj 200, Transport 100, with beneficiary
        ' material of 300 stored as -300, gives Cheltuieli_Directe 1500.
        preturi.Cheltuieli_DirecteColumn.Expression = strExpression
        strExpression = ""
        ' Expression text parses decimal literals with a point whatever the culture, so each
        ' percentage goes through VirgulaInPunctDec before being embedded.
        strExpression = strExpression & "(" & "Material" & "+" & preturi.Material_Beneficiar_InainteRecapColumn.ColumnName & ")*(" & VirgulaInPunctDec(procentUtilaj) & "/100)"
        strExpression = strExpression & "+"
        strExpression = strExpression & "Manopera" & "*" & "(" & VirgulaInPunctDec(indexManopera) & "/100)"
        strExpression = strExpression & "+"
        strExpression = strExpression & "Utilaj" & "*" & "(" & VirgulaInPunctDec(indexUtilaj) & "/100)"
        strExpression = strExpression & "+"
        strExpression = strExpression & "Transport" & "*" & "(" & VirgulaInPunctDec(procentTransport) & "/100)"
        preturi.SporuriColumn.Expression = strExpression

        preturi.TotalColumn.Expression = "Recapitulatie" & "+" & "Cheltuieli_Directe" & "+" & preturi.SporuriColumn.ColumnName

        ' A null Indice_Actualizare counts as zero. Example: Total 1500, index 10, nothing after
        ' recap and no points gives Total_Actual 1650.
        strExpression = ("Total" & "*" & "(" & "1" & "+" & "IIF(Indice_Actualizare IS NULL, 0, Indice_Actualizare)/100" & ")" & "+" & preturi.Material_Beneficiar_DupaRecapColumn.ColumnName) & "+" & preturi.Valoare_PuncteColumn.ColumnName
        preturi.Total_ActualColumn.Expression = strExpression

        ' Continuing the example with TVA 19: TVA is 1650*19/100 = 313.5, and Total_General is
        ' 1963.5.
        preturi.TVAColumn.Expression = "Total_Actual" & "*" & VirgulaInPunctDec(TVA) & "/100"
        preturi.Total_GeneralColumn.Expression = "Total_Actual" & "+" & "TVA"

        Dim totalRow As dsDeviz.TotaluriDecontRow = preturi.FindByTip(CType(tipuriSumare.Ofertat, frmDeviz.tipuriSumare).ToString.Replace("_", " "))
        Dim curs As Decimal = 1
        If Me._moneda <> "lei" Then
            Dim c As Decimal = ClasaCursEuro.GetStructuraCursEuro(trvDevize.SelectedDataSourceNode.codNod).curs
            If c <> 0 Then
                curs = 1 / c
            End If
        End If

        With totalRow
            .Material = Optim.getDecimalValue(drTemp("CheltDirMaterial"))
            ' Beneficiary material is stored negated, so adding it in the expressions subtracts it
            ' from the direct costs.
            .Material_Beneficiar_InainteRecap = -Optim.getDecimalValue(drTemp("ValoareMaterialBeneficiar"))
            .Material_Beneficiar_DupaRecap = 0
            .Manopera = Optim.getDecimalValue(drTemp("CheltDirManopera"))
            .Utilaj = Optim.getDecimalValue(drTemp("CheltDirUtilaj"))
            .Transport = Optim.getDecimalValue(drTemp("CheltDirTransport"))
            ' Divides by 1000 before display, so the weight is shown in units one thousand times
            ' larger than those stored.
            .Greutate_Materiale = Optim.getDecimalValue(drTemp("GreutateMateriale")) / 1000
            .Ore_Manopera = Optim.getDecimalValue(drTemp("OreManopera"))
            .Numar_Puncte = Optim.getDecimalValue(drTemp("NumarPuncte"))
            ' Set after Numar_Puncte on the previous line, which this product reads.
            .Valoare_Puncte = .Numar_Puncte * valoarePunct
            .Recapitulatie = Optim.getDecimalValue(drTemp("ValoareRecapitulatieMaterial")) + _
                             Optim.getDecimalValue(drTemp("ValoareRecapitulatieManopera")) + _
                             Optim.getDecimalValue(drTemp("ValoareRecapitulatieUtilaj")) + _
                             Optim.getDecimalValue(drTemp("ValoareRecapitulatieTransport"))
        End With

        ' The two share rows are added after the Ofertat row, so they appear below it in the grid.
        Dim ponderi1 As TotaluriDecontRow = preturi.NewTotaluriDecontRow
        ponderi1.Tip = "Pondere 1"
        preturi.AddTotaluriDecontRow(ponderi1)

        Dim ponderi2 As TotaluriDecontRow = preturi.NewTotaluriDecontRow
        ponderi2.Tip = "Pondere 2"
        preturi.AddTotaluriDecontRow(ponderi2)

        ' The guard checks the same sum as the divisor below. When it is zero, every share is set to
        ' zero instead of being divided.
        If totalRow.Material + totalRow.Manopera + totalRow.Utilaj + totalRow.Transport + totalRow.Material_Beneficiar_InainteRecap = 0 Then
            ponderi1.Material = 0
            ponderi1.Manopera = 0
            ponderi1.Utilaj = 0
            ponderi1.Transport = 0

            ponderi2.Material = 0
            ponderi2.Manopera = 0
            ponderi2.Utilaj = 0
            ponderi2.Transport = 0
            ponderi2.Material_Beneficiar_InainteRecap = 0
            ponderi2.Material_Beneficiar_DupaRecap = 0
        Else
            ' Pondere 1 is each direct cost as a percentage of the direct-cost sum. With the
            ' example above, Material is 100*1000/1500, about 66.67.
            ponderi1.Material = (100 * totalRow.Material / (totalRow.Material + totalRow.Manopera + totalRow.Utilaj + totalRow.Transport + totalRow.Material_Beneficiar_InainteRecap))
            ponderi1.Manopera = (100 * totalRow.Manopera / (totalRow.Material + totalRow.Manopera + totalRow.Utilaj + totalRow.Transport + totalRow.Material_Beneficiar_InainteRecap))
            ponderi1.Utilaj = (100 * totalRow.Utilaj / (totalRow.Material + totalRow.Manopera + totalRow.Utilaj + totalRow.Transport + totalRow.Material_Beneficiar_InainteRecap))
            ponderi1.Transport = (100 * totalRow.Transport / (totalRow.Material + totalRow.Manopera + totalRow.Utilaj + totalRow.Transport + totalRow.Material_Beneficiar_InainteRecap))
            ponderi1.Material_Beneficiar_InainteRecap = (100 * totalRow.Material_Beneficiar_InainteRecap / (totalRow.Material + totalRow.Manopera + totalRow.Utilaj + totalRow.Transport + totalRow.Material_Beneficiar_InainteRecap))

            ' Pondere 2 expresses each value as a percentage of Total_General. When Total is zero,
            ' these fields are left unset.
            If totalRow.Total <> 0 Then
                ponderi2.Material = (100 * totalRow.Material / totalRow.Total_General)
                ponderi2.Manopera = (100 * totalRow.Manopera / totalRow.Total_General)
                ponderi2.Utilaj = (100 * totalRow.Utilaj / totalRow.Total_General)
                ponderi2.Transport = (100 * totalRow.Transport / totalRow.Total_General)
                ponderi2.Material_Beneficiar_InainteRecap = (100 * totalRow.Material_Beneficiar_InainteRecap / totalRow.Total_General)
                ponderi2.Material_Beneficiar_DupaRecap = (100 * totalRow.Material_Beneficiar_DupaRecap / totalRow.Total_General)
                ponderi2.Recapitulatie = (100 * totalRow.Recapitulatie / totalRow.Total_General)
            End If
        End If

        ' Marks all rows unchanged, so the bound view starts with no pending edits.
        preturi.AcceptChanges()
        Me.dvw_Totaluri.Table = preturi
    End Sub


End Class
