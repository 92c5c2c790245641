' Builds the table of settlement totals shown in the form's totals grid, summed over every node at
' level 1002 of the structure tree. One row is created for each summary type, and computed columns
' derive direct costs, total, updated total and grand total from the stored columns. For each node
' it looks up the latest settlement and its linked estimate, then asks utilCalculDecontDeviz for
' values twice per type, once without and once with recapitulation. It accumulates those values
' into the rows, derives the unrealised and current-value rows from the running sums, and then
' binds the finished table to dvw_Totaluri.
Option Compare Text

Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale
Imports GarneTo.DataSourceComponents
Imports tvwTreeNode = System.Windows.Forms.TreeNode

Partial Public Class frmLista_2012
    Inherits System.Windows.Forms.Form

#Region "Totaluri"
    ''' <summary>
    ''' Stabileste tipurile de totaluri in locul functiei de verificare
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetTotaluriDecont()
        ' Cream verificatorul de totaluri
        Dim conn As SqlConnection
        ' A fresh table is built on every call, so totals from an earlier run never carry over
        ' into this one.
        Dim dtsT As New dsDeviz.TotaluriDecontDataTable

        ' Golim tabela pentru a avea complet unde stabili relatiile
        dtsT.Clear()

        ' Setam coloanele initial fara expresii, ca sa nu genereze eroare
        Dim t As dsDeviz.TotaluriDecontRow
        ' Only the type with value 1 gets its row before the column expressions are set; the rows
        ' for types 2 to 8 are added after them.
        For i As Integer = 1 To 1
            ' Nu cautam nici o linie deja existenta, adaugam toate tipurile chiar daca nu le pun sumele
            t = dtsT.NewTotaluriDecontRow
            ' The Tip text is the enum member name with underscores turned into spaces, for
            ' example Renuntat_Anterior becomes "Renuntat Anterior"; every later FindByTip lookup
            ' must apply the same transform to match.
            t.Tip = CType(i, frmDeviz.tipuriSumare).ToString.Replace("_", " ")
            dtsT.AddTotaluriDecontRow(t)
        Next

        ' Setam relatia de recapitulatie pentru toata lumea
        Dim strFormula As String = _
            "Material+Manopera+Utilaj+Transport+" & dtsT.Material_Beneficiar_InainteRecapColumn.ColumnName
        ' Cheltuieli_Directe is computed from the four resource columns plus
        ' Material_Beneficiar_InainteRecap; a column with an Expression is read-only, so it is
        ' never assigned in the loop below.
        dtsT.Cheltuieli_DirecteColumn.Expression = strFormula

        ' Abia aici mai avem linia suplimentara
        dtsT.TotalColumn.Expression = "Recapitulatie+Cheltuieli_Directe+" & dtsT.SporuriColumn.ColumnName

        ' Total actual = (total general actualizat)
        ' Total actualizat = Total * Indice_Actualizare
        strFormula = "Total*(1+IIF(Indice_Actualizare IS NULL, 0, Indice_Actualizare)/100)+" & dtsT.Material_Beneficiar_DupaRecapColumn.ColumnName & "+" & dtsT.Valoare_PuncteColumn.ColumnName
        ' A null update index counts as 0, so with Total 1000 and Indice_Actualizare 5 this gives
        ' 1000*1.05 = 1050, plus Material_Beneficiar_DupaRecap and Valoare_Puncte.
        dtsT.Total_ActualColumn.Expression = strFormula

        ' Total general = (Total_Actual + TVA)
        dtsT.Total_GeneralColumn.Expression = "Total_Actual+TVA"

        ' This one connection is shared by every scalar query and every calculation call in the
        ' loop below.
        conn = New SqlConnection(utilDB.dataBaseConnectionString)

        ' Initializam toate liniile
        For i As Integer = 2 To 8
            ' Rows for types 2 to 8 complete the set, so every FindByTip below has a row to find.
            t = dtsT.NewTotaluriDecontRow
            t.Tip = CType(i, frmDeviz.tipuriSumare).ToString.Replace("_", " ")
            dtsT.AddTotaluriDecontRow(t)
        Next

        ' Gasim liniile pentru fiecare tip
        Dim r_Ofertat As dsDeviz.TotaluriDecontRow = dtsT.FindByTip(frmDeviz.tipuriSumare.Ofertat.ToString.Replace("_", " "))
        Dim r_Renuntat_Anterior As dsDeviz.TotaluriDecontRow = dtsT.FindByTip(frmDeviz.tipuriSumare.Renuntat_Anterior.ToString.Replace("_", " "))
        Dim r_Renuntat As dsDeviz.TotaluriDecontRow = dtsT.FindByTip(frmDeviz.tipuriSumare.Renuntat.ToString.Replace("_", " "))
        Dim r_Realizat_Anterior As dsDeviz.TotaluriDecontRow = dtsT.FindByTip(frmDeviz.tipuriSumare.Realizat_Anterior.ToString.Replace("_", " "))
        Dim r_Realizat As dsDeviz.TotaluriDecontRow = dtsT.FindByTip(frmDeviz.tipuriSumare.Realizat.ToString.Replace("_", " "))
        Dim r_Nerealizat As dsDeviz.TotaluriDecontRow = dtsT.FindByTip(frmDeviz.tipuriSumare.Nerealizat.ToString.Replace("_", " "))
        Dim r_Suplimentat As dsDeviz.TotaluriDecontRow = dtsT.FindByTip(frmDeviz.tipuriSumare.Suplimentat.ToString.Replace("_", " "))
        Dim r_Valoare_Actuala As dsDeviz.TotaluriDecontRow = dtsT.FindByTip(frmDeviz.tipuriSumare.Valoare_Actuala.ToString.Replace("_", " "))

        ' Initializam coloanele numerice cu zero
        For Each tir As dsDeviz.TotaluriDecontRow In dtsT.Select()
            For Each col As DataColumn In dtsT.Columns
                ' Only stored Decimal columns are zeroed, because expression columns cannot be
                ' assigned. Without this step the += accumulations below would read DBNull through
                ' the typed row properties and fail.
                If col.Expression = "" AndAlso col.DataType.ToString = "System.Decimal" Then
                    tir(col.ColumnName) = 0
                End If
            Next
        Next

        ' Each summary type gets a pair of price sets, one calculated without recapitulation and
        ' one with it; their difference is the recapitulation amount.
        Dim preturi_Ofertat As New clsPreturiResurse
        Dim preturi_Ofertat_Recap As New clsPreturiResurse
        Dim preturi_Renuntat_Anterior As New clsPreturiResurse
        Dim preturi_Renuntat_Anterior_Recap As New clsPreturiResurse
        Dim preturi_Renuntat As New clsPreturiResurse
        Dim preturi_Renuntat_Recap As New clsPreturiResurse
        Dim preturi_Realizat_Anterior As New clsPreturiResurse
        Dim preturi_Realizat_Anterior_Recap As New clsPreturiResurse
        Dim preturi_Realizat As New clsPreturiResurse
        Dim preturi_Realizat_Recap As New clsPreturiResurse
        Dim preturi_Suplimentat As New clsPreturiResurse
        Dim preturi_Suplimentat_Recap As New clsPreturiResurse

        Dim codDecont As Long
        Dim codDeviz As Long
        Dim structura As DSDate.TreeViewSourceRow
        Dim moneda_decont As enum_tipMaterialBeneficiar
        Dim structuraCurs As ClasaCursEuro
        Dim TVA As Decimal
        Dim start As DateTime
        Dim timpIndividual As TimeSpan
        ' Only tree rows with Nivel 1002 are summed, and each of them adds its settlement values
        ' onto the same eight rows.
        For Each structura In CType(CType(trvDevize, dataSourceTreeView).DataSource, DataTable).Select("Nivel=" & 1002L)
            ' The highest codDecont recorded for the node's structure is taken as its settlement.
            codDecont = Optim.getLongValue(utilDB.executeScalar("SELECT MAX(codDecont) FROM Decont WHERE codStructura=" & structura.codNod, conn))
            ' The highest codDeviz linked to that settlement is taken as the estimate paired with
            ' it in the calculations.
            codDeviz = Optim.getLongValue(utilDB.executeScalar("SELECT MAX(codDeviz) FROM Link_Decont_Deviz WHERE codDecont=" & codDecont, conn))
            ' The exchange rate is looked up per structure and passed to every calculation call
            ' for that structure.
            structuraCurs = ClasaCursEuro.GetStructuraCursEuro(structura.codNod)
            moneda_decont = enum_tipMaterialBeneficiar.Material
            ' TVA is the structure's VAT percentage; it is applied below to the totals that
            ' include recapitulation.
            TVA = Optim.getLongValue(utilDB.executeScalar("SELECT TVA FROM Structura WHERE codStructura=" & structura.codNod, conn))
            ' start and timpIndividual bracket the calculation calls, measuring how long they take
            ' for the current structure.
            start = Now
            ' La total ofertat adaugam decementele
            If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(frmDeviz.getLocatieRegistriTotaluri(enum_TipEditor.Decont) & "\Linii", r_Ofertat.Tip.ToString), True) Then
                ' This call passes False with Recapitulatie_zero and gives the values without
                ' recapitulation; these feed the resource columns and material-beneficiary
                ' columns.
                preturi_Ofertat = utilCalculDecontDeviz.getValoareTotalaDecont(conn, Nothing, codDecont, codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Ofertat, False, utilCalculDecontDeviz.tipRecapitulatie.Recapitulatie_zero, 0D, _moneda, structuraCurs.curs)
                ' This call passes True with Recapitulatie_Normala and gives the total with
                ' recapitulation, which is used for the Recapitulatie and TVA columns.
                preturi_Ofertat_Recap = utilCalculDecontDeviz.getValoareTotalaDecont(conn, Nothing, codDecont, codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Ofertat, True, utilCalculDecontDeviz.tipRecapitulatie.Recapitulatie_Normala, 0D, _moneda, structuraCurs.curs)
            End If

            If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(frmDeviz.getLocatieRegistriTotaluri(enum_TipEditor.Decont) & "\Linii", r_Renuntat_Anterior.Tip.ToString), True) Then
                preturi_Renuntat_Anterior = utilCalculDecontDeviz.getValoareTotalaDecont(conn, Nothing, codDecont, codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.RenuntatAnterior, False, utilCalculDecontDeviz.tipRecapitulatie.Recapitulatie_zero, 0D, _moneda, structuraCurs.curs)
                preturi_Renuntat_Anterior_Recap = utilCalculDecontDeviz.getValoareTotalaDecont(conn, Nothing, codDecont, codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.RenuntatAnterior, True, utilCalculDecontDeviz.tipRecapitulatie.Recapitulatie_Normala, 0D, _moneda, structuraCurs.curs)
            End If

            If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(frmDeviz.getLocatieRegistriTotaluri(enum_TipEditor.Decont) & "\Linii", r_Renuntat.Tip.ToString), True) Then
                preturi_Renuntat = utilCalculDecontDeviz.getValoareTotalaDecont(conn, Nothing, codDecont, codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Renuntat, False, utilCalculDecontDeviz.tipRecapitulatie.Recapitulatie_zero, 0D, _moneda, structuraCurs.curs)
                preturi_Renuntat_Recap = utilCalculDecontDeviz.getValoareTotalaDecont(conn, Nothing, codDecont, codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Renuntat, True, utilCalculDecontDeviz.tipRecapitulatie.Recapitulatie_Normala, 0D, _moneda, structuraCurs.curs)
            End If

            If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(frmDeviz.getLocatieRegistriTotaluri(enum_TipEditor.Decont) & "\Linii", r_Realizat_Anterior.Tip.ToString), True) Then
                preturi_Realizat_Anterior = utilCalculDecontDeviz.getValoareTotalaDecont(conn, Nothing, codDecont, codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.RealizatAnterior, False, utilCalculDecontDeviz.tipRecapitulatie.Recapitulatie_zero, 0D, _moneda, structuraCurs.curs)
                preturi_Realizat_Anterior_Recap = utilCalculDecontDeviz.getValoareTotalaDecont(conn, Nothing, codDecont, codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.RealizatAnterior, True, utilCalculDecontDeviz.tipRecapitulatie.Recapitulatie_Normala, 0D, _moneda, structuraCurs.curs)
            End If

            If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(frmDeviz.getLocatieRegistriTotaluri(enum_TipEditor.Decont) & "\Linii", r_Realizat.Tip.ToString), True) Then
                preturi_Realizat = utilCalculDecontDeviz.getValoareTotalaDecont(conn, Nothing, codDecont, codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Realizat, False, utilCalculDecontDeviz.tipRecapitulatie.Recapitulatie_zero, 0D, _moneda, structuraCurs.curs)
                preturi_Realizat_Recap = utilCalculDecontDeviz.getValoareTotalaDecont(conn, Nothing, codDecont, codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Realizat, True, utilCalculDecontDeviz.tipRecapitulatie.Recapitulatie_Normala, 0D, _moneda, structuraCurs.curs)
            End If

            If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(frmDeviz.getLocatieRegistriTotaluri(enum_TipEditor.Decont) & "\Linii", r_Suplimentat.Tip.ToString), True) Then
                preturi_Suplimentat = utilCalculDecontDeviz.getValoareTotalaDecont(conn, Nothing, codDecont, codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Suplimentat, False, utilCalculDecontDeviz.tipRecapitulatie.Recapitulatie_zero, 0D, _moneda, structuraCurs.curs)
                preturi_Suplimentat_Recap = utilCalculDecontDeviz.getValoareTotalaDecont(conn, Nothing, codDecont, codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Suplimentat, True, utilCalculDecontDeviz.tipRecapitulatie.Recapitulatie_Normala, 0D, _moneda, structuraCurs.curs)
            End If
            ' The elapsed time covers only the calculation calls, not the accumulation that
            ' follows.
            timpIndividual = Now.Subtract(start)

            ' Lucram in ore fractionale si in unitate de greutate
            r_Ofertat.Greutate_Materiale += preturi_Ofertat.GreutateMateriale / 1000
            r_Renuntat_Anterior.Greutate_Materiale += preturi_Renuntat_Anterior.GreutateMateriale / 1000
            r_Renuntat.Greutate_Materiale += preturi_Renuntat.GreutateMateriale / 1000
            r_Realizat_Anterior.Greutate_Materiale += preturi_Realizat_Anterior.GreutateMateriale / 1000
            r_Realizat.Greutate_Materiale += preturi_Realizat.GreutateMateriale / 1000
            ' Nerealizat is reassigned rather than accumulated, from the running sums, so after
            ' the last node it reflects all nodes. For example, Ofertat 100 less 10, 5, 30 and 20
            ' gives 35. Each block must update the five source rows before this line reads them.
            r_Nerealizat.Greutate_Materiale = r_Ofertat.Greutate_Materiale - r_Renuntat_Anterior.Greutate_Materiale - r_Renuntat.Greutate_Materiale - r_Realizat_Anterior.Greutate_Materiale - r_Realizat.Greutate_Materiale
            r_Suplimentat.Greutate_Materiale += preturi_Suplimentat.GreutateMateriale / 1000
            ' Valoare_Actuala is likewise reassigned each pass as Realizat plus Suplimentat, so
            ' Suplimentat must be updated first.
            r_Valoare_Actuala.Greutate_Materiale = r_Realizat.Greutate_Materiale + r_Suplimentat.Greutate_Materiale

            ' Copiem strict echivalentele
            r_Ofertat.Ore_Manopera += preturi_Ofertat.OreManopera
            r_Renuntat_Anterior.Ore_Manopera += preturi_Renuntat_Anterior.OreManopera
            r_Renuntat.Ore_Manopera += preturi_Renuntat.OreManopera
            r_Realizat_Anterior.Ore_Manopera += preturi_Realizat_Anterior.OreManopera
            r_Realizat.Ore_Manopera += preturi_Realizat.OreManopera
            r_Nerealizat.Ore_Manopera = r_Ofertat.Ore_Manopera - r_Renuntat_Anterior.Ore_Manopera - r_Renuntat.Ore_Manopera - r_Realizat_Anterior.Ore_Manopera - r_Realizat.Ore_Manopera
            r_Suplimentat.Ore_Manopera += preturi_Suplimentat.OreManopera
            r_Valoare_Actuala.Ore_Manopera = r_Realizat.Ore_Manopera + r_Suplimentat.Ore_Manopera

            ' Copiem strict echivalentele
            r_Ofertat.Material += preturi_Ofertat.Material
            r_Renuntat_Anterior.Material += preturi_Renuntat_Anterior.Material
            r_Renuntat.Material += preturi_Renuntat.Material
            r_Realizat_Anterior.Material += preturi_Realizat_Anterior.Material
            r_Realizat.Material += preturi_Realizat.Material
            r_Nerealizat.Material = r_Ofertat.Material - r_Renuntat_Anterior.Material - r_Renuntat.Material - r_Realizat_Anterior.Material - r_Realizat.Material
            r_Suplimentat.Material += preturi_Suplimentat.Material
            r_Valoare_Actuala.Material = r_Realizat.Material + r_Suplimentat.Material

            ' Copiem strict echivalentele
            r_Ofertat.Manopera += preturi_Ofertat.Manopera
            r_Renuntat_Anterior.Manopera += preturi_Renuntat_Anterior.Manopera
            r_Renuntat.Manopera += preturi_Renuntat.Manopera
            r_Realizat_Anterior.Manopera += preturi_Realizat_Anterior.Manopera
            r_Realizat.Manopera += preturi_Realizat.Manopera
            r_Nerealizat.Manopera = r_Ofertat.Manopera - r_Renuntat_Anterior.Manopera - r_Renuntat.Manopera - r_Realizat_Anterior.Manopera - r_Realizat.Manopera
            r_Suplimentat.Manopera += preturi_Suplimentat.Manopera
            r_Valoare_Actuala.Manopera = r_Realizat.Manopera + r_Suplimentat.Manopera

            ' Equipment is derived the same way as materials and labour.
            r_Ofertat.Utilaj += preturi_Ofertat.Utilaj
            r_Renuntat_Anterior.Utilaj += preturi_Renuntat_Anterior.Utilaj
            r_Renuntat.Utilaj += preturi_Renuntat.Utilaj
            r_Realizat_Anterior.Utilaj += preturi_Realizat_Anterior.Utilaj
            r_Realizat.Utilaj += preturi_Realizat.Utilaj
            r_Nerealizat.Utilaj = r_Ofertat.Utilaj - r_Renuntat_Anterior.Utilaj - r_Renuntat.Utilaj - r_Realizat_Anterior.Utilaj - r_Realizat.Utilaj
            r_Suplimentat.Utilaj += preturi_Suplimentat.Utilaj
            r_Valoare_Actuala.Utilaj = r_Realizat.Utilaj + r_Suplimentat.Utilaj

            ' Transport follows the same accumulate, subtract and sum pattern.
            r_Ofertat.Transport += preturi_Ofertat.Transport
            r_Renuntat_Anterior.Transport += preturi_Renuntat_Anterior.Transport
            r_Renuntat.Transport += preturi_Renuntat.Transport
            r_Realizat_Anterior.Transport += preturi_Realizat_Anterior.Transport
            r_Realizat.Transport += preturi_Realizat.Transport
            r_Nerealizat.Transport = r_Ofertat.Transport - r_Renuntat_Anterior.Transport - r_Renuntat.Transport - r_Realizat_Anterior.Transport - r_Realizat.Transport
            r_Suplimentat.Transport += preturi_Suplimentat.Transport
            r_Valoare_Actuala.Transport = r_Realizat.Transport + r_Suplimentat.Transport

            ' moneda_decont is set to Material for every node, so here MaterialBeneficiar is
            ' always taken and negated. A value of 250 lowers InainteRecap, and through the
            ' expression Cheltuieli_Directe, by 250. IIf returns Object, hence the CDec.
            r_Ofertat.Material_Beneficiar_InainteRecap += -CDec(IIf(moneda_decont = enum_tipMaterialBeneficiar.Material, preturi_Ofertat.MaterialBeneficiar, 0))
            r_Renuntat_Anterior.Material_Beneficiar_InainteRecap += -CDec(IIf(moneda_decont = enum_tipMaterialBeneficiar.Material, preturi_Renuntat_Anterior.MaterialBeneficiar, 0))
            r_Renuntat.Material_Beneficiar_InainteRecap += -CDec(IIf(moneda_decont = enum_tipMaterialBeneficiar.Material, preturi_Renuntat.MaterialBeneficiar, 0))
            r_Realizat_Anterior.Material_Beneficiar_InainteRecap += -CDec(IIf(moneda_decont = enum_tipMaterialBeneficiar.Material, preturi_Realizat_Anterior.MaterialBeneficiar, 0))
            r_Realizat.Material_Beneficiar_InainteRecap += -CDec(IIf(moneda_decont = enum_tipMaterialBeneficiar.Material, preturi_Realizat.MaterialBeneficiar, 0))
            r_Nerealizat.Material_Beneficiar_InainteRecap = r_Ofertat.Material_Beneficiar_InainteRecap - r_Renuntat_Anterior.Material_Beneficiar_InainteRecap - r_Renuntat.Material_Beneficiar_InainteRecap - r_Realizat_Anterior.Material_Beneficiar_InainteRecap - r_Realizat.Material_Beneficiar_InainteRecap
            r_Suplimentat.Material_Beneficiar_InainteRecap += -CDec(IIf(moneda_decont = enum_tipMaterialBeneficiar.Material, preturi_Suplimentat.MaterialBeneficiar, 0))
            r_Valoare_Actuala.Material_Beneficiar_InainteRecap = r_Realizat.Material_Beneficiar_InainteRecap + r_Suplimentat.Material_Beneficiar_InainteRecap

            ' With moneda_decont fixed to Material, this comparison with manopera is false, so
            ' each DupaRecap row adds zero, and Total_Actual gains nothing from this column.
            r_Ofertat.Material_Beneficiar_DupaRecap += -CDec(IIf(moneda_decont = enum_tipMaterialBeneficiar.manopera, preturi_Ofertat.MaterialBeneficiar, 0))
            r_Renuntat_Anterior.Material_Beneficiar_DupaRecap += -CDec(IIf(moneda_decont = enum_tipMaterialBeneficiar.manopera, preturi_Renuntat_Anterior.MaterialBeneficiar, 0))
            r_Renuntat.Material_Beneficiar_DupaRecap += -CDec(IIf(moneda_decont = enum_tipMaterialBeneficiar.manopera, preturi_Renuntat.MaterialBeneficiar, 0))
            r_Realizat_Anterior.Material_Beneficiar_DupaRecap += -CDec(IIf(moneda_decont = enum_tipMaterialBeneficiar.manopera, preturi_Realizat_Anterior.MaterialBeneficiar, 0))
            r_Realizat.Material_Beneficiar_DupaRecap += -CDec(IIf(moneda_decont = enum_tipMaterialBeneficiar.manopera, preturi_Realizat.MaterialBeneficiar, 0))
            r_Nerealizat.Material_Beneficiar_DupaRecap = r_Ofertat.Material_Beneficiar_DupaRecap - r_Renuntat_Anterior.Material_Beneficiar_DupaRecap - r_Renuntat.Material_Beneficiar_DupaRecap - r_Realizat_Anterior.Material_Beneficiar_DupaRecap - r_Realizat.Material_Beneficiar_DupaRecap
            r_Suplimentat.Material_Beneficiar_DupaRecap += -CDec(IIf(moneda_decont = enum_tipMaterialBeneficiar.manopera, preturi_Suplimentat.MaterialBeneficiar, 0))
            r_Valoare_Actuala.Material_Beneficiar_DupaRecap = r_Realizat.Material_Beneficiar_DupaRecap + r_Suplimentat.Material_Beneficiar_DupaRecap

            ' Initializam valoarea recapitulatiei
            r_Ofertat.Recapitulatie += preturi_Ofertat_Recap.Total - preturi_Ofertat.Total
            r_Renuntat_Anterior.Recapitulatie += preturi_Renuntat_Anterior_Recap.Total - preturi_Renuntat_Anterior.Total
            r_Renuntat.Recapitulatie += preturi_Renuntat_Recap.Total - preturi_Renuntat.Total
            r_Realizat_Anterior.Recapitulatie += preturi_Realizat_Anterior_Recap.Total - preturi_Realizat_Anterior.Total
            r_Realizat.Recapitulatie += preturi_Realizat_Recap.Total - preturi_Realizat.Total
            ' Deriving Nerealizat this way keeps it consistent with the five accumulated
            ' recapitulation rows.
            r_Nerealizat.Recapitulatie = r_Ofertat.Recapitulatie - r_Renuntat_Anterior.Recapitulatie - r_Renuntat.Recapitulatie - r_Realizat_Anterior.Recapitulatie - r_Realizat.Recapitulatie
            r_Suplimentat.Recapitulatie += preturi_Suplimentat_Recap.Total - preturi_Suplimentat.Total
            r_Valoare_Actuala.Recapitulatie = r_Realizat.Recapitulatie + r_Suplimentat.Recapitulatie

            ' VAT is taken on the total that includes recapitulation, so a recap total of 1000 at
            ' TVA 19 adds 190. Total_General then adds this to Total_Actual.
            r_Ofertat.TVA += preturi_Ofertat_Recap.Total * TVA / 100
            r_Renuntat_Anterior.TVA += preturi_Renuntat_Anterior_Recap.Total * TVA / 100
            r_Renuntat.TVA += preturi_Renuntat_Recap.Total * TVA / 100
            r_Realizat_Anterior.TVA += preturi_Realizat_Anterior_Recap.Total * TVA / 100
            r_Realizat.TVA += preturi_Realizat_Recap.Total * TVA / 100
            r_Nerealizat.TVA = r_Ofertat.TVA - r_Renuntat_Anterior.TVA - r_Renuntat.TVA - r_Realizat_Anterior.TVA - r_Realizat.TVA
            r_Suplimentat.TVA += preturi_Suplimentat_Recap.Total * TVA / 100
            r_Valoare_Actuala.TVA = r_Realizat.TVA + r_Suplimentat.TVA

            ' Numar de puncte nu se aplica la decont
            r_Ofertat.Numar_Puncte = 0D
            r_Renuntat_Anterior.Numar_Puncte = 0D
            r_Renuntat.Numar_Puncte = 0D
            r_Realizat_Anterior.Numar_Puncte = 0D
            r_Realizat.Numar_Puncte = 0D
            r_Nerealizat.Numar_Puncte = 0D
            r_Suplimentat.Numar_Puncte = 0D
            r_Valoare_Actuala.Numar_Puncte = 0D

            ' Valoarea punctelor
            r_Ofertat.Valoare_Puncte = 0D
            r_Renuntat_Anterior.Valoare_Puncte = 0D
            r_Renuntat.Valoare_Puncte = 0D
            r_Realizat_Anterior.Valoare_Puncte = 0D
            r_Realizat.Valoare_Puncte = 0D
            r_Nerealizat.Valoare_Puncte = 0D
            r_Suplimentat.Valoare_Puncte = 0D
            r_Valoare_Actuala.Valoare_Puncte = 0D
        Next
        ' AcceptChanges marks every row as unchanged, so the bound view starts with no pending
        ' edits.
        dtsT.AcceptChanges()

        ' Binding the view to the new table makes the expression columns compute from the
        ' accumulated values when they are displayed.
        dvw_Totaluri.Table = dtsT
    End Sub
#End Region

End Class ' frmLista_2012
