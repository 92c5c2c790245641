' Unifies the prices of material and labour lines when the same resource appears on several lines
' of the dsLista_2012 tables. Each shared method takes one triggering row and builds a DataTable
' filter for all rows of that resource. It stops if that row is already marked DeSters or the
' resource has only one line. Otherwise it picks a target price (weighted average, newest,
' highest, lowest or first row) and walks the matching rows. Each row either has that price
' written to its database records through utilListePreturi_2012, or keeps its price and gets a
' recomputed markup. Every visited row is marked DeSters, so a later call started from any row of
' a handled group returns at once, and Option Compare Text makes the VB string equality tests
' below ignore letter case.
Option Compare Text

Imports Microsoft.Office.Interop
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports System.Data.SqlClient
Imports System.IO.Ports
Imports System.Data.OleDb

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilExcel

Imports GarneTo.ClipboardValues



Partial Public Class frmLista_2012
    Inherits Form


#Region "Uniformizare pretui resurse"

#Region "Material"
    ''' <summary>
    ''' Handles one material row. The target price, currency, date, partner and price source come
    ''' either from a weighted average or from one chosen row, and are then applied to every
    ''' matching row. resetareSporPret only matters in the database-update mode, and
    ''' setarePretCuSpor only when the price comes from a chosen row.
    ''' </summary>
    Private Shared Sub UniformizarePreturiMaterial(ByVal coduriDeviz As String, _
                                                   ByVal coduriDecont As String, _
                                                   ByVal tipLista As enum_TipEditor, _
                                                   ByVal tipActualizare As enum_tipDecont, _
                                                   ByVal dtMaterial As dsLista_2012.MaterialDataTable, _
                                                   ByVal monedaCalcul As String, _
                                                   ByVal linieMaterial As dsLista_2012.MaterialRow, _
                                                   ByVal tipIdentificareResurse As frmTipUniformizarePreturi_2012.enum_TipIdentificareResurse, _
                                                   ByVal tipPretDorit As frmTipUniformizarePreturi_2012.enum_TipPretDorit, _
                                                   ByVal tipUniformizare As frmTipUniformizarePreturi_2012.enum_TipUniformizare, _
                                                   ByVal resetareSporPret As Boolean, _
                                                   ByVal setarePretCuSpor As Boolean)
        Dim denumireAlternativa As String = ""


        Dim Pret As Decimal = 0D
        Dim rowMoneda As String = ""
        Dim dataPret As Date = Today
        Dim denumirePartener As String = ""
        Dim sursaPret As String = ""

        Dim cantitateCuSpor, valoareInTotal As Decimal

        Dim where As String
        where = ""

        ' Starting from the always-true 1=1 lets every condition below be appended the same way
        ' with AND, giving the form 1=1 AND <symbol column> = '...' AND <unit column> = '...'.
        where = "1=1"

        'denumire
        If linieMaterial.IsSimbolNull Then
            where += " AND " + dtMaterial.SimbolColumn.ColumnName + " IS NULL"
        Else
            where += " AND " + dtMaterial.SimbolColumn.ColumnName + " = '" + utilDB.OptimizareStrForSql(linieMaterial.Simbol, True) + "'"
        End If

        ' OrElse keeps Trim from running on a null Simbol. The name joins the filter for
        ' SimbolDenumireUM or when the symbol is missing or blank; under SimbolUM with a real
        ' symbol, differently named rows fall into one group.
        If tipIdentificareResurse = frmTipUniformizarePreturi_2012.enum_TipIdentificareResurse.SimbolDenumireUM OrElse linieMaterial.IsSimbolNull OrElse linieMaterial.Simbol.Trim.Length = 0 Then
            If linieMaterial.IsDenumireAlternativaNull Then
                where += " AND " + dtMaterial.DenumireAlternativaColumn.ColumnName + " IS NULL"
            Else
                where += " AND " + dtMaterial.DenumireAlternativaColumn.ColumnName + " = '" + utilDB.OptimizareStrForSql(linieMaterial.DenumireAlternativa, True) + "'"
            End If
        End If

        'um
        If linieMaterial.IsUMNull Then
            where += " AND " + dtMaterial.UMColumn.ColumnName + " IS NULL"
        Else
            where += " AND " + dtMaterial.UMColumn.ColumnName + " = '" + utilDB.OptimizareStrForSql(linieMaterial.UM, True) + "'"
        End If

        'stergerea de preturui, este deci al doilea pas, normal este ordinea inversa
        If Not linieMaterial.IsDeStersNull AndAlso linieMaterial.DeSters = True Then Return

        'daca exista cel putin doua randuri pentru acelasi material
        Dim rowsMaterial() As DataRow = dtMaterial.Select(where)
        ' A single line has nothing to be made equal to, and requiring two or more rows also
        ' guarantees that the Select(...)(0) calls below find a row.
        If rowsMaterial.Length <= 1 Then Return

        'caut pretul minimi si moneda pentru acel pret minim
        If tipPretDorit = frmTipUniformizarePreturi_2012.enum_TipPretDorit.PretMediuPonderat Then
            ' Weighted average over the group: total ValoareIn divided by total CantitateCuSpor,
            ' e.g. lines of 2 and 3 units worth 20 and 45 give 65 / 5 = 13.
            cantitateCuSpor = Optim.getDecimalValue(dtMaterial.Compute("SUM(" + dtMaterial.CantitateCuSporColumn.ColumnName + ")", where))
            valoareInTotal = Optim.getDecimalValue(dtMaterial.Compute("SUM(" + dtMaterial.ValoareInColumn.ColumnName + ")", where))
            ' Guards the division. With a total quantity of 0 no average can be taken, so the
            ' group is left as it is.
            If cantitateCuSpor <> 0D Then
                ' The average belongs to no single row, so the name and manual price date come
                ' from the triggering row. The currency is monedaCalcul, the partner comes from
                ' the manual-price setting, and the source is marked as a manual supplier price,
                ' which later decides which date and partner fields are written.
                denumireAlternativa = linieMaterial(dtMaterial.DenumireAlternativaColumn.ColumnName).ToString
                Pret = valoareInTotal / cantitateCuSpor
                rowMoneda = monedaCalcul
                dataPret = Optim.getDateValue(linieMaterial(dtMaterial.DataPretManualColumn.ColumnName))
                denumirePartener = SetariFormatare.PretManual_Furnizor
                sursaPret = utilListePreturi_2012.SursaPret.PretManual_Furnizor.ToString
            Else
                Return
            End If
        Else
            Dim linieMaterialGasita As dsLista_2012.MaterialRow
            Select Case tipPretDorit
                Case frmTipUniformizarePreturi_2012.enum_TipPretDorit.PretActual
                    ' Each sort puts the wanted row first: newest DataPret, or highest or lowest
                    ' PretUnitarIn; any other choice takes the first matching row. All target
                    ' values are read from that one row, so price, currency, date, partner and
                    ' source stay consistent.
                    linieMaterialGasita = dtMaterial.Select(where, dtMaterial.DataPretColumn.ColumnName & " DESC")(0)
                Case frmTipUniformizarePreturi_2012.enum_TipPretDorit.PretMaxim
                    linieMaterialGasita = dtMaterial.Select(where, dtMaterial.PretUnitarInColumn.ColumnName & " DESC")(0)
                Case frmTipUniformizarePreturi_2012.enum_TipPretDorit.PretMinim
                    linieMaterialGasita = dtMaterial.Select(where, dtMaterial.PretUnitarInColumn.ColumnName & " ASC")(0)
                Case Else
                    linieMaterialGasita = dtMaterial.Select(where)(0)
            End Select

            denumireAlternativa = linieMaterialGasita(dtMaterial.DenumireAlternativaColumn.ColumnName).ToString
            ' The row is ranked by PretUnitarIn, but the value copied is PretCuSpor when
            ' setarePretCuSpor is set and Pret otherwise.
            If setarePretCuSpor Then
                Pret = Optim.getDecimalValue(linieMaterialGasita(dtMaterial.PretCuSporColumn.ColumnName))
            Else
                Pret = Optim.getDecimalValue(linieMaterialGasita(dtMaterial.PretColumn.ColumnName))
            End If
            rowMoneda = linieMaterialGasita(dtMaterial.MonedaColumn.ColumnName).ToString
            dataPret = Optim.getDateValue(linieMaterialGasita(dtMaterial.DataPretColumn.ColumnName))
            denumirePartener = linieMaterialGasita(dtMaterial.DenumirePartenerColumn.ColumnName).ToString
            sursaPret = linieMaterialGasita(dtMaterial.SursaPretColumn.ColumnName).ToString
        End If

        Dim denumireVeche As String = Nothing
        ' Sorting by DenumireAlternativa puts equal names next to each other. Only the first line
        ' of each name reaches the price step; later lines with the same name are only marked
        ' DeSters, except when the price is kept and every line gets its markup.
        For Each linieMaterialA As dsLista_2012.MaterialRow In dtMaterial.Select(where, dtMaterial.DenumireAlternativaColumn.ColumnName & " ASC")

            'daca linia noua denumirella coreseunde cu o denumire existenta atunci se skip linia
            If denumireVeche IsNot Nothing AndAlso tipUniformizare <> frmTipUniformizarePreturi_2012.enum_TipUniformizare.PastrarePretSetareSporPret _
                AndAlso linieMaterialA(dtMaterial.DenumireAlternativaColumn.ColumnName).ToString = denumireVeche Then
                ' Under Option Compare Text, names differing only in letter case count as equal,
                ' so such a row is skipped here with no save.
                linieMaterialA.DeSters = True
                Continue For
            Else
                denumireVeche = linieMaterialA(dtMaterial.DenumireAlternativaColumn.ColumnName).ToString
            End If


            '----------------------------------------moficare pret----------------------------------------------------------
            If tipUniformizare = frmTipUniformizarePreturi_2012.enum_TipUniformizare.ModificarePretResetareSporPret Then

                Dim update As String

                ' SET fragment for the records aliased R: the price is formatted by
                ' VirgulaInPunctDec, the currency is quoted, and DataSetarePret is stamped with
                ' today; more assignments are appended below as ", field = value" lines.
                update = "" & vbCrLf & _
                         "            R.Pret                = " + utilDB.VirgulaInPunctDec(Pret) & vbCrLf & _
                         "       ,    R.Moneda              = '" + utilDB.OptimizareStrForSql(rowMoneda, True) + "'" & vbCrLf & _
                         "       ,    R.DataSetarePret      = " + Optim.DataInString(Today) & ""

                ' For a manual supplier price, DataPret and DenumirePartener are overwritten only
                ' when the matching settings flags allow it, and then take the settings' values;
                ' any other source copies the chosen row's date and partner.
                If sursaPret = utilListePreturi_2012.SursaPret.PretManual_Furnizor.ToString Then

                    If SetariFormatare.PretManual_ModificareDataPret Then
                        update += vbCrLf + "       ,    R.DataPret            = " + Optim.DataInString(SetariFormatare.PretManual_DataPret)
                    End If

                    If SetariFormatare.PretManual_ModificareFurnizor Then
                        update += vbCrLf + "       ,    R.DenumirePartener    = '" + utilDB.OptimizareStrForSql(SetariFormatare.PretManual_Furnizor, True) + "'"
                    End If

                Else
                    update += vbCrLf + "       ,    R.DataPret            = " + Optim.DataInString(dataPret) + vbCrLf + "       ,    R.DenumirePartener    = '" + utilDB.OptimizareStrForSql(denumirePartener, True) + "'"
                End If


                ' Under SimbolUM the group may hold differently named rows, so writing the chosen
                ' name leaves the records with one name.
                If tipIdentificareResurse = frmTipUniformizarePreturi_2012.enum_TipIdentificareResurse.SimbolUM Then
                    update += vbCrLf + "       ,    R.DenumireAlternativa = '" + utilDB.OptimizareStrForSql(denumireAlternativa, True) + "'"
                End If
                update += vbCrLf + "       ,    R.SursaPret           = '" + utilDB.OptimizareStrForSql(sursaPret, True) + "'"

                Dim where1 As String = "", where2 As String = ""
                ' The helper fills where1 from this row and the list and settlement codes; where1
                ' then filters both saves, so the price and the markup reset reach the same
                ' records.
                utilListePreturi_2012.get_Where_Material_Identificare_In_Deviz(coduriDeviz, coduriDecont, linieMaterialA, where1, where2, tipLista, tipActualizare, utilListePreturi_2012.tipIdentificareSalvare.Implicit)
                utilListePreturi_2012.SalvareValoareEditataInBazaDate(coduriDeviz, coduriDecont, "R", update, where1)

                ' Sets IndexMaterial to 0 on the records aliased LGRR, using the same filter.
                If resetareSporPret Then
                    Dim update_SporPret As String = vbCrLf & _
                         "         LGRR.IndexMaterial       = " + utilDB.VirgulaInPunctDec(0D)

                    utilListePreturi_2012.SalvareValoareEditataInBazaDate(coduriDeviz, coduriDecont, "LGRR", update_SporPret, where1)
                End If
                '----------------------------------------modificare si pastrarea pretului pe linia minima, adica setarea spor pret---------------------------------------------------------
            ElseIf tipUniformizare = frmTipUniformizarePreturi_2012.enum_TipUniformizare.PastrarePretSetareSporPret Then

                ' This mode writes nothing to the database here; it only edits the in-memory row,
                ' keeping its price and changing SporPret.
                If tipIdentificareResurse = frmTipUniformizarePreturi_2012.enum_TipIdentificareResurse.SimbolUM Then
                    linieMaterialA.DenumireAlternativa = denumireAlternativa
                End If

                ' Solves PretUnitarIn × (1 + new/100) = Pret × (1 + old/100). Example: old
                ' SporPret 10, target Pret 12 and PretUnitarIn 10 give (1.1 × 12 / 10 − 1) × 100 =
                ' 32. A zero unit price would divide by zero, so such a row keeps its markup.
                If linieMaterialA.PretUnitarIn <> 0D Then
                    linieMaterialA.SporPret = (((1 + linieMaterialA.SporPret / 100) * Pret) / linieMaterialA.PretUnitarIn - 1) * 100
                End If
            End If

            ' Reached in every mode, so each row of the group ends marked, and a later call from
            ' any of them returns at the DeSters check.
            linieMaterialA.DeSters = True
        Next linieMaterialA
    End Sub

#End Region


#Region "Manopera"
    ''' <summary>
    ''' Same procedure as the material version, applied to labour rows. No partner is read or
    ''' written, and the reset targets IndexManopera; the filter, price choice, name grouping and
    ''' DeSters marking follow the same rules.
    ''' </summary>
    Private Shared Sub UniformizarePreturiManopera(ByVal coduriDeviz As String, _
                                                   ByVal coduriDecont As String, _
                                                   ByVal tipLista As enum_TipEditor, _
                                                   ByVal tipActualizare As enum_tipDecont, _
                                                   ByVal dtManopera As dsLista_2012.ManoperaDataTable, _
                                                   ByVal monedaCalcul As String, _
                                                   ByVal linieManopera As dsLista_2012.ManoperaRow, _
                                                   ByVal tipIdentificareResurse As frmTipUniformizarePreturi_2012.enum_TipIdentificareResurse, _
                                                   ByVal tipPretDorit As frmTipUniformizarePreturi_2012.enum_TipPretDorit, _
                                                   ByVal tipUniformizare As frmTipUniformizarePreturi_2012.enum_TipUniformizare, _
                                                   ByVal resetareSporPret As Boolean, _
                                                   ByVal setarePretCuSpor As Boolean)

        Dim denumireAlternativa As String = ""


        Dim Pret As Decimal = 0D
        Dim rowMoneda As String = ""
        Dim dataPret As Date = Today
        Dim sursaPret As String = ""

        Dim cantitateCuSpor, valoareInTotal As Decimal

        Dim where As String
        where = ""

        where = "1=1"

        'denumire
        If linieManopera.IsSimbolNull Then
            where += " AND " + dtManopera.SimbolColumn.ColumnName + " IS NULL"
        Else
            where += " AND " + dtManopera.SimbolColumn.ColumnName + " = '" + utilDB.OptimizareStrForSql(linieManopera.Simbol, True) + "'"
        End If

        ' OrElse keeps Trim from running on a null Simbol. The name is added for SimbolDenumireUM
        ' or when the symbol is missing or blank.
        If tipIdentificareResurse = frmTipUniformizarePreturi_2012.enum_TipIdentificareResurse.SimbolDenumireUM OrElse linieManopera.IsSimbolNull OrElse linieManopera.Simbol.Trim.Length = 0 Then
            If linieManopera.IsDenumireAlternativaNull Then
                where += " AND " + dtManopera.DenumireAlternativaColumn.ColumnName + " IS NULL"
            Else
                where += " AND " + dtManopera.DenumireAlternativaColumn.ColumnName + " = '" + utilDB.OptimizareStrForSql(linieManopera.DenumireAlternativa, True) + "'"
            End If
        End If

        'um
        If linieManopera.IsUMNull Then
            where += " AND " + dtManopera.UMColumn.ColumnName + " IS NULL"
        Else
            where += " AND " + dtManopera.UMColumn.ColumnName + " = '" + utilDB.OptimizareStrForSql(linieManopera.UM, True) + "'"
        End If

        'stergerea de preturui, este deci al doilea pas, normal este ordinea inversa
        If Not linieManopera.IsDeStersNull AndAlso linieManopera.DeSters = True Then Return

        'daca exista cel putin doua randuri pentru aceeasi manopera
        Dim rowsManopera() As DataRow = dtManopera.Select(where)
        ' Fewer than two matching rows means nothing to unify, and the (0) index below would then
        ' have no row.
        If rowsManopera.Length <= 1 Then Return

        'caut pretul minimi si moneda pentru acel pret minim
        If tipPretDorit = frmTipUniformizarePreturi_2012.enum_TipPretDorit.PretMediuPonderat Then
            ' Weighted average of ValoareIn over CantitateCuSpor across the group; a zero total
            ' quantity leaves the group untouched.
            cantitateCuSpor = Optim.getDecimalValue(dtManopera.Compute("SUM(" + dtManopera.CantitateCuSporColumn.ColumnName + ")", where))
            valoareInTotal = Optim.getDecimalValue(dtManopera.Compute("SUM(" + dtManopera.ValoareInColumn.ColumnName + ")", where))
            If cantitateCuSpor <> 0D Then
                ' No single row owns the averaged price, so the name and manual price date come
                ' from the triggering row and the currency from monedaCalcul.
                denumireAlternativa = linieManopera(dtManopera.DenumireAlternativaColumn.ColumnName).ToString
                Pret = valoareInTotal / cantitateCuSpor
                rowMoneda = monedaCalcul
                dataPret = Optim.getDateValue(linieManopera(dtManopera.DataPretManualColumn.ColumnName))
                sursaPret = utilListePreturi_2012.SursaPret.PretManual_Furnizor.ToString
            Else
                Return
            End If
        Else
            Dim linieManoperaGasita As dsLista_2012.ManoperaRow
            Select Case tipPretDorit
                Case frmTipUniformizarePreturi_2012.enum_TipPretDorit.PretActual
                    ' The chosen row supplies price, currency, date and source together. Ranking
                    ' uses DataPret or PretUnitarIn, while the copied price is PretCuSpor or Pret,
                    ' depending on setarePretCuSpor.
                    linieManoperaGasita = dtManopera.Select(where, dtManopera.DataPretColumn.ColumnName & " DESC")(0)
                Case frmTipUniformizarePreturi_2012.enum_TipPretDorit.PretMaxim
                    linieManoperaGasita = dtManopera.Select(where, dtManopera.PretUnitarInColumn.ColumnName & " DESC")(0)
                Case frmTipUniformizarePreturi_2012.enum_TipPretDorit.PretMinim
                    linieManoperaGasita = dtManopera.Select(where, dtManopera.PretUnitarInColumn.ColumnName & " ASC")(0)
                Case Else
                    linieManoperaGasita = dtManopera.Select(where)(0)
            End Select
            denumireAlternativa = linieManoperaGasita(dtManopera.DenumireAlternativaColumn.ColumnName).ToString
            If setarePretCuSpor Then
                Pret = Optim.getDecimalValue(linieManoperaGasita(dtManopera.PretCuSporColumn.ColumnName))
            Else
                Pret = Optim.getDecimalValue(linieManoperaGasita(dtManopera.PretColumn.ColumnName))
            End If
            rowMoneda = linieManoperaGasita(dtManopera.MonedaColumn.ColumnName).ToString
            dataPret = Optim.getDateValue(linieManoperaGasita(dtManopera.DataPretColumn.ColumnName))
            sursaPret = linieManoperaGasita(dtManopera.SursaPretColumn.ColumnName).ToString
        End If

        Dim denumireVeche As String = Nothing
        ' Sorting by name makes equal names adjacent. Outside the keep-price mode only the first
        ' row per name is saved; the rest are only marked DeSters.
        For Each linieManoperaA As dsLista_2012.ManoperaRow In dtManopera.Select(where, dtManopera.DenumireAlternativaColumn.ColumnName & " ASC")

            'daca linia noua denumirella coreseunde cu o denumire existenta atunci se skip linia
            If denumireVeche IsNot Nothing AndAlso tipUniformizare <> frmTipUniformizarePreturi_2012.enum_TipUniformizare.PastrarePretSetareSporPret _
                AndAlso linieManoperaA(dtManopera.DenumireAlternativaColumn.ColumnName).ToString = denumireVeche Then
                ' Case-insensitive under Option Compare Text, like the material version.
                linieManoperaA.DeSters = True
                Continue For
            Else
                denumireVeche = linieManoperaA(dtManopera.DenumireAlternativaColumn.ColumnName).ToString
            End If


            '----------------------------------------moficare pret----------------------------------------------------------
            If tipUniformizare = frmTipUniformizarePreturi_2012.enum_TipUniformizare.ModificarePretResetareSporPret Then

                Dim update As String

                ' SET fragment for alias R: the price with a decimal point, the quoted currency
                ' and today's DataSetarePret.
                update = "" & vbCrLf & _
                         "            R.Pret                = " + utilDB.VirgulaInPunctDec(Pret) & vbCrLf & _
                         "       ,    R.Moneda              = '" + utilDB.OptimizareStrForSql(rowMoneda, True) + "'" & vbCrLf & _
                         "       ,    R.DataSetarePret      = " + Optim.DataInString(Today) & ""

                ' A manual price changes DataPret only when the setting allows it, and no partner
                ' field is written for labour; other sources copy the chosen row's date.
                If sursaPret = utilListePreturi_2012.SursaPret.PretManual_Furnizor.ToString Then
                    If SetariFormatare.PretManual_ModificareDataPret Then
                        update += vbCrLf + "       ,    R.DataPret            = " + Optim.DataInString(SetariFormatare.PretManual_DataPret)
                    End If
                Else
                    update += vbCrLf + "       ,    R.DataPret            = " + Optim.DataInString(dataPret)
                End If

                ' Under SimbolUM, writing the chosen name gives the differently named rows of the
                ' group one name.
                If tipIdentificareResurse = frmTipUniformizarePreturi_2012.enum_TipIdentificareResurse.SimbolUM Then
                    update += vbCrLf + "       ,    R.DenumireAlternativa = '" + utilDB.OptimizareStrForSql(denumireAlternativa, True) + "'"
                End If


                update += vbCrLf + "       ,    R.SursaPret           = '" + utilDB.OptimizareStrForSql(sursaPret, True) + "'"

                Dim where1 As String = "", where2 As String = ""
                ' where1 is built from this row and reused for the markup reset, so both saves
                ' touch the same records.
                utilListePreturi_2012.get_Where_Manopera_Identificare_In_Deviz(coduriDeviz, coduriDecont, linieManoperaA, where1, where2, tipLista, tipActualizare, utilListePreturi_2012.tipIdentificareSalvare.Implicit)
                utilListePreturi_2012.SalvareValoareEditataInBazaDate(coduriDeviz, coduriDecont, "R", update, where1)

                ' Sets IndexManopera to 0 on the LGRR records.
                If resetareSporPret Then
                    Dim update_SporPret As String = vbCrLf & _
                         "         LGRR.IndexManopera       = " + utilDB.VirgulaInPunctDec(0D)

                    utilListePreturi_2012.SalvareValoareEditataInBazaDate(coduriDeviz, coduriDecont, "LGRR", update_SporPret, where1)
                End If

                '----------------------------------------modificare si pastrarea pretului pe linia minima, adica setarea spor pret---------------------------------------------------------
            ElseIf tipUniformizare = frmTipUniformizarePreturi_2012.enum_TipUniformizare.PastrarePretSetareSporPret Then

                ' In-memory only: the row keeps its price and gets a markup that matches the
                ' target.
                If tipIdentificareResurse = frmTipUniformizarePreturi_2012.enum_TipIdentificareResurse.SimbolUM Then
                    linieManoperaA.DenumireAlternativa = denumireAlternativa
                End If

                ' Same formula as for materials: old SporPret 0, Pret 15 and PretUnitarIn 12 give
                ' (1 × 15 / 12 − 1) × 100 = 25. Rows with a zero unit price keep their markup.
                If linieManoperaA.PretUnitarIn <> 0D Then
                    linieManoperaA.SporPret = (((1 + linieManoperaA.SporPret / 100) * Pret) / linieManoperaA.PretUnitarIn - 1) * 100
                End If

            End If

            ' Marks every visited row, so a later call from any of them stops at the DeSters
            ' check.
            linieManoperaA.DeSters = True
        Next linieManoperaA
    End Sub
#End Region

#End Region

End Class
