' Rebuilds the editor's totals grid. It loads the VAT percent and point value for the editor type,
' resets the typed table _dtSumare, chains its computed column expressions and fills the base
' columns of its rows. It then binds the table to dgvTotaluri and rebuilds the column and row
' menus. For ecDecont the amounts come from a recalculation run inside a serializable transaction
' that is rolled back; for ecDeviz they are sums over _dtCorpDeviz plus two share rows. Option
' Compare Text makes string comparisons in this file case-insensitive, including the Select Case
' on column names.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.dsDeviz
Imports GarneTo.FormatareControale
Imports System.Data.SqlClient

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region "Functii generale"
    ''' <summary>
    ''' Everything is rebuilt on each run: menus, rows and column expressions. The markup percents
    ''' and the VAT percent are written into the expression text as they stand at that moment, so
    ''' later changes show only after this method runs again.
    ''' </summary>
    Private Sub setTotaluriEditor()

        Dim lastIndiceActualizare As Boolean = True

        ' _ProcentTVA feeds the TVA expression below. Offers and final estimates get 0, so their
        ' TVA column computes to 0 and Total_General equals Total_Actual.
        Select Case _tipEditor

            Case enum_TipEditor.ecOferta, enum_TipEditor.ecDevizFinal

                _ProcentTVA = 0
                _ValoarePunct = 0

            Case enum_TipEditor.ecDecont

                ' For a settlement, the VAT comes from the Decont row and the point value from the
                ' link row for this settlement and estimate pair.
                _ProcentTVA = Optim.getDecimalValue(utilDB.executeScalar("SELECT TVA FROM Decont WHERE codDecont=" & _codDecontSursa))
                _ValoarePunct = Optim.getDecimalValue(utilDB.executeScalar("SELECT ValoarePunct FROM Link_Decont_Deviz WHERE codDecont=" & _codDecontSursa & " AND codDeviz=" & _codDevizSursa))

            Case enum_TipEditor.ecDeviz

                _ProcentTVA = Optim.getDecimalValue(utilDB.executeScalar("SELECT TVA FROM Deviz WHERE codDeviz=" & _codDevizSursa))
                _ValoarePunct = Optim.getDecimalValue(utilDB.executeScalar("SELECT ValoarePunct FROM Deviz WHERE codDeviz=" & _codDevizSursa))

        End Select

        cmsTotaluriAfiseazaColoane.Items.Clear()        'Sterg meniul pentru coloane existente. Ele vor fi recreeate mai jos
        cmsTotaluriAfiseazaLinii.Items.Clear()          'Sterg meniu de linii

        _dtSumare.Clear()                               'Resetez Datatable

        ' Only the first summary row is created here. Its Tip is the name of tipuriSumare value 1
        ' with underscores turned into spaces, which is the same form every FindByTip lookup below
        ' builds, so names and lookups must keep that same replacement.
        For nrT As Integer = 1 To 1
            Dim r As dsDeviz.TotaluriDecontRow = _dtSumare.NewTotaluriDecontRow
            r.Tip = CType(nrT, tipuriSumare).ToString.Replace("_", " ")
            _dtSumare.AddTotaluriDecontRow(r)
        Next

        ' Direct costs include the client material counted before the recap. That column holds a
        ' negative amount, so it lowers the sum.
        Dim expr As String = "Material+Manopera+Utilaj+Transport+" & _dtSumare.Material_Beneficiar_InainteRecapColumn.ColumnName
        _dtSumare.Cheltuieli_DirecteColumn.Expression = expr

        expr = ""
        ' Each markup percent applies to its own cost column; the material percent applies to
        ' material plus client material. Example: Material 1000, client material -200, _sporMatDev
        ' 10 and the other markups 0 give Sporuri (1000-200)*10/100 = 80.
        expr &= "(Material+" & _dtSumare.Material_Beneficiar_InainteRecapColumn.ColumnName & ")*(" & utilDB.VirgulaInPunctDec(_sporMatDev) & "/100)"
        expr &= "+"
        expr &= "Manopera*(" & utilDB.VirgulaInPunctDec(_sporManDev) & "/100)"
        expr &= "+"
        expr &= "Utilaj*(" & utilDB.VirgulaInPunctDec(_sporUtiDev) & "/100)"
        expr &= "+"
        expr &= "Transport*(" & utilDB.VirgulaInPunctDec(_sporTraDev) & "/100)"

        _dtSumare.SporuriColumn.Expression = expr

        ' Continuing the example with Recapitulatie 150 and Cheltuieli_Directe 800: Total = 150 +
        ' 800 + 80 = 1030.
        expr = "Recapitulatie+Cheltuieli_Directe+" & _dtSumare.SporuriColumn.ColumnName
        _dtSumare.TotalColumn.Expression = expr

        ' A null Indice_Actualizare counts as 0. Example: Total 1000, index 5, client material
        ' after recap -100 and point value 0 give Total_Actual 1000*1.05 - 100 = 950.
        expr = "Total*(1+IIF(Indice_Actualizare IS NULL, 0, Indice_Actualizare)/100)+" & _
            _dtSumare.Material_Beneficiar_DupaRecapColumn.ColumnName & "+" & _
            _dtSumare.Valoare_PuncteColumn.ColumnName
        _dtSumare.Total_ActualColumn.Expression = expr

        ' Example: Total_Actual 950 with _ProcentTVA 20 gives TVA 190, and Total_General becomes
        ' 950 + 190 = 1140.
        expr = "Total_Actual*" & utilDB.VirgulaInPunctDec(_ProcentTVA) & "/100"
        _dtSumare.TVAColumn.Expression = expr

        _dtSumare.Total_GeneralColumn.Expression = "Total_Actual+TVA"

        ' Fills only the base columns; the computed ones follow from them. ecOferta and
        ' ecDevizFinal have no case here, so their single row keeps only its Tip and whatever the
        ' expressions yield.
        Select Case _tipEditor

            Case enum_TipEditor.ecDecont

                Dim vCalculDecont As New clsPreturiResurse

                Dim vRecapInDecont As Boolean = chkDecontTotalCuRecap.Checked
                Dim vRecapSporInDeviz As Boolean = chkDecontTotalCuSporDeviz.Checked
                Dim vProcTVA As Decimal = 0
                If chkDecontTotalCuTVA.Checked Or lastIndiceActualizare Then vProcTVA = _ProcentTVA

                ' The temporary connection carries its own transaction, so the recalculation and
                ' every read below share the same uncommitted data.
                Dim _tmpCon As New SqlConnection(_EdDevizDataBaseConnectionString)
                Dim _tmpTran As SqlTransaction = Nothing

                ' Appends the rows for tipuriSumare values 2 to 8, which makes eight rows with the
                ' first. The lookups that follow find them by the same underscore-free names.
                For nrT As Integer = 2 To 8
                    Dim t As dsDeviz.TotaluriDecontRow = _dtSumare.NewTotaluriDecontRow
                    t.Tip = CType(nrT, tipuriSumare).ToString.Replace("_", " ")
                    _dtSumare.AddTotaluriDecontRow(t)
                Next

1:              Dim trOfer As GarneTo.Utilitare.dsDeviz.TotaluriDecontRow = _dtSumare.FindByTip(tipuriSumare.Ofertat.ToString.Replace("_", " "))
2:              Dim traReDinDec As dsDeviz.TotaluriDecontRow = _dtSumare.FindByTip(tipuriSumare.Renuntat_Anterior.ToString.Replace("_", " "))
3:              Dim trEfectDevDeReal As dsDeviz.TotaluriDecontRow = _dtSumare.FindByTip(tipuriSumare.Renuntat.ToString.Replace("_", " "))
4:              Dim trReEfectDinDec As dsDeviz.TotaluriDecontRow = _dtSumare.FindByTip(tipuriSumare.Realizat_Anterior.ToString.Replace("_", " "))
5:              Dim trEfectReDinDec As dsDeviz.TotaluriDecontRow = _dtSumare.FindByTip(tipuriSumare.Realizat.ToString.Replace("_", " "))
6:              Dim trNEREDinDec As dsDeviz.TotaluriDecontRow = _dtSumare.FindByTip(tipuriSumare.Nerealizat.ToString.Replace("_", " "))
7:              Dim trSuplEFDeviz As dsDeviz.TotaluriDecontRow = _dtSumare.FindByTip(tipuriSumare.Suplimentat.ToString.Replace("_", " "))
8:              Dim trValoareActu As dsDeviz.TotaluriDecontRow = _dtSumare.FindByTip(tipuriSumare.Valoare_Actuala.ToString.Replace("_", " "))

                ' Serializable isolation holds locks on what the recalculation and the reads touch
                ' until the rollback, so all categories are read from one consistent state.
                _tmpCon.Open()
                _tmpTran = _tmpCon.BeginTransaction(Data.IsolationLevel.Serializable)

                ' There are three result holders per category (plain, with recap, updated) for six
                ' categories. Nerealizat and Valoare Actuala are derived afterwards rather than
                ' read. When a row's flag is off, its holder stays a freshly constructed instance,
                ' and the copy-out below still reads from it.
                Dim cOfe As New clsPreturiResurse
                Dim cOfeRecap As New clsPreturiResurse
                Dim cOfeActualizat As New clsPreturiResurse
                Dim cReDinDec As New clsPreturiResurse
                Dim cReDinDecRecap As New clsPreturiResurse
                Dim cReEfectDinDecActualizat As New clsPreturiResurse
                Dim cEfecDevDeRe As New clsPreturiResurse
                Dim cEfecDevDeReRecap As New clsPreturiResurse
                Dim cEfecDevDeReActualizat As New clsPreturiResurse
                Dim cReEfectDinDec As New clsPreturiResurse
                Dim cReEfectDinDecRecap As New clsPreturiResurse
                Dim cReDinDecActualizat As New clsPreturiResurse
                Dim cEfectReDinDec As New clsPreturiResurse
                Dim cEfectReDinDecRecap As New clsPreturiResurse
                Dim cEfectReDinDecActualizat As New clsPreturiResurse
                Dim cSplEFSupDec As New clsPreturiResurse
                Dim cSplEFSupDecRecap As New clsPreturiResurse
                Dim cSplEFSupDecActualizat As New clsPreturiResurse

                Try
                    ' Recalculates the settlement at offer prices inside the transaction. Whatever
                    ' it changes is seen by the reads below and discarded by the rollback.
                    utilCalculDecontDeviz.CalculareDeconturi(_tmpCon, _tmpTran, _codDecont.ToString, utilCalculDecontDeviz.tipPreturiCalculDecont.Preturi_Oferta, True)

                    Dim calculActualizat As Boolean = False

                    Dim tsObtineDateRecap As TimeSpan
                    Dim DateStartObtineDateRecap As DateTime = Now

                    ' A row's amounts are read only when its registry flag under the Linii key,
                    ' named by the row's Tip, reads as true; true is the default passed. The first
                    ' call gives the total without recap and with VAT 0, the second gives it with
                    ' recap, and their difference becomes Recapitulatie. Currency is lei or euro
                    ' according to the menu, at the current euro rate.
                    If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(getLocatieRegistriTotaluri(_tipEditor) & "\Linii", trOfer.Tip.ToString), True) Then
                        cOfe = utilCalculDecontDeviz.getValoareTotalaDecont(_tmpCon, _tmpTran, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Ofertat, False, utilCalculDecontDeviz.tipRecapitulatie.Fara_Recapitulatie, 0, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
                        cOfeRecap = utilCalculDecontDeviz.getValoareTotalaDecont(_tmpCon, _tmpTran, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Ofertat, True, utilCalculDecontDeviz.tipRecapitulatie.Cu_Recapitulatie, 0, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
                        If calculActualizat Then cOfeActualizat = utilCalculDecontDeviz.getValoareTotalaDecont(_tmpCon, _tmpTran, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Ofertat, vRecapSporInDeviz, IIf(vRecapInDecont, utilCalculDecontDeviz.tipRecapitulatie.Cu_Recapitulatie, utilCalculDecontDeviz.tipRecapitulatie.Fara_Recapitulatie), vProcTVA, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
                    End If

                    ' The Renuntat_Anterior category fills traReDinDec with the same pair of
                    ' calls.
                    If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(getLocatieRegistriTotaluri(_tipEditor) & "\Linii", traReDinDec.Tip.ToString), True) Then
                        cReDinDec = utilCalculDecontDeviz.getValoareTotalaDecont(_tmpCon, _tmpTran, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.RenuntatAnterior, False, utilCalculDecontDeviz.tipRecapitulatie.Fara_Recapitulatie, 0, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
                        cReDinDecRecap = utilCalculDecontDeviz.getValoareTotalaDecont(_tmpCon, _tmpTran, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.RenuntatAnterior, True, utilCalculDecontDeviz.tipRecapitulatie.Cu_Recapitulatie, 0, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
                        If calculActualizat Then cReDinDecActualizat = utilCalculDecontDeviz.getValoareTotalaDecont(_tmpCon, _tmpTran, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.RenuntatAnterior, vRecapSporInDeviz, IIf(vRecapInDecont, utilCalculDecontDeviz.tipRecapitulatie.Cu_Recapitulatie, utilCalculDecontDeviz.tipRecapitulatie.Fara_Recapitulatie), vProcTVA, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
                    End If

                    ' The Renuntat category fills trEfectDevDeReal.
                    If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(getLocatieRegistriTotaluri(_tipEditor) & "\Linii", trEfectDevDeReal.Tip.ToString), True) Then
                        cEfecDevDeRe = utilCalculDecontDeviz.getValoareTotalaDecont(_tmpCon, _tmpTran, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Renuntat, False, utilCalculDecontDeviz.tipRecapitulatie.Fara_Recapitulatie, 0, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
                        cEfecDevDeReRecap = utilCalculDecontDeviz.getValoareTotalaDecont(_tmpCon, _tmpTran, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Renuntat, True, utilCalculDecontDeviz.tipRecapitulatie.Cu_Recapitulatie, 0, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
                        If calculActualizat Then cEfecDevDeReActualizat = utilCalculDecontDeviz.getValoareTotalaDecont(_tmpCon, _tmpTran, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Renuntat, vRecapSporInDeviz, IIf(vRecapInDecont, utilCalculDecontDeviz.tipRecapitulatie.Cu_Recapitulatie, utilCalculDecontDeviz.tipRecapitulatie.Fara_Recapitulatie), vProcTVA, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
                    End If

                    ' The Realizat_Anterior category fills trReEfectDinDec.
                    If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(getLocatieRegistriTotaluri(_tipEditor) & "\Linii", trReEfectDinDec.Tip.ToString), True) Then
                        cReEfectDinDec = utilCalculDecontDeviz.getValoareTotalaDecont(_tmpCon, _tmpTran, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.RealizatAnterior, False, utilCalculDecontDeviz.tipRecapitulatie.Fara_Recapitulatie, 0, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
                        cReEfectDinDecRecap = utilCalculDecontDeviz.getValoareTotalaDecont(_tmpCon, _tmpTran, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.RealizatAnterior, True, utilCalculDecontDeviz.tipRecapitulatie.Cu_Recapitulatie, 0, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
                        If calculActualizat Then cReEfectDinDecActualizat = utilCalculDecontDeviz.getValoareTotalaDecont(_tmpCon, _tmpTran, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.RealizatAnterior, vRecapSporInDeviz, IIf(vRecapInDecont, utilCalculDecontDeviz.tipRecapitulatie.Cu_Recapitulatie, utilCalculDecontDeviz.tipRecapitulatie.Fara_Recapitulatie), vProcTVA, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
                    End If

                    ' The Realizat category fills trEfectReDinDec, whose computed Total later goes
                    ' to txtActualizareRealizat.
                    If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(getLocatieRegistriTotaluri(_tipEditor) & "\Linii", trEfectReDinDec.Tip.ToString), True) Then
                        cEfectReDinDec = utilCalculDecontDeviz.getValoareTotalaDecont(_tmpCon, _tmpTran, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Realizat, False, utilCalculDecontDeviz.tipRecapitulatie.Fara_Recapitulatie, 0, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
                        cEfectReDinDecRecap = utilCalculDecontDeviz.getValoareTotalaDecont(_tmpCon, _tmpTran, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Realizat, True, utilCalculDecontDeviz.tipRecapitulatie.Cu_Recapitulatie, 0, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
                        If calculActualizat Then cEfectReDinDecActualizat = utilCalculDecontDeviz.getValoareTotalaDecont(_tmpCon, _tmpTran, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Realizat, vRecapSporInDeviz, IIf(vRecapInDecont, utilCalculDecontDeviz.tipRecapitulatie.Cu_Recapitulatie, utilCalculDecontDeviz.tipRecapitulatie.Fara_Recapitulatie), vProcTVA, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
                    End If

                    ' The Suplimentat category fills trSuplEFDeviz. It is left out of Nerealizat
                    ' and added only into Valoare Actuala.
                    If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(getLocatieRegistriTotaluri(_tipEditor) & "\Linii", trSuplEFDeviz.Tip.ToString), True) Then
                        cSplEFSupDec = utilCalculDecontDeviz.getValoareTotalaDecont(_tmpCon, _tmpTran, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Suplimentat, False, utilCalculDecontDeviz.tipRecapitulatie.Fara_Recapitulatie, 0, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
                        cSplEFSupDecRecap = utilCalculDecontDeviz.getValoareTotalaDecont(_tmpCon, _tmpTran, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Suplimentat, True, utilCalculDecontDeviz.tipRecapitulatie.Cu_Recapitulatie, 0, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
                        If calculActualizat Then cSplEFSupDecActualizat = utilCalculDecontDeviz.getValoareTotalaDecont(_tmpCon, _tmpTran, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Suplimentat, vRecapSporInDeviz, IIf(vRecapInDecont, utilCalculDecontDeviz.tipRecapitulatie.Cu_Recapitulatie, utilCalculDecontDeviz.tipRecapitulatie.Fara_Recapitulatie), vProcTVA, IIf(tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
                    End If

                    tsObtineDateRecap = Now.Subtract(DateStartObtineDateRecap)

                    _tmpTran.Rollback()

                Finally

                    'ABANDON DATE RECAP
                    Try
                        ' After the Rollback in the Try block, this Rollback throws and the empty
                        ' Catch ignores it. If an exception occurs before that, this rollback
                        ' discards the recalculation.
                        _tmpTran.Rollback()
                    Catch
                    End Try

                    ' Closing sits in Finally, after the second rollback attempt, so the
                    ' connection is released even when a read throws.
                    _tmpCon.Close()
                End Try

                ' Material weight is divided by 1000 in every row, both read and derived.
                trOfer.Greutate_Materiale = cOfe.GreutateMateriale / 1000
                traReDinDec.Greutate_Materiale = cReDinDec.GreutateMateriale / 1000
                trEfectDevDeReal.Greutate_Materiale = cEfecDevDeRe.GreutateMateriale / 1000
                trReEfectDinDec.Greutate_Materiale = cReEfectDinDec.GreutateMateriale / 1000
                trEfectReDinDec.Greutate_Materiale = cEfectReDinDec.GreutateMateriale / 1000
                ' Nerealizat is what remains of the offer after earlier and current abandoned work
                ' and earlier and current completed work. Example: offered 1000, abandoned earlier
                ' 100, abandoned 50, completed earlier 300 and completed 400 give
                ' 1000-100-50-300-400 = 150.
                trNEREDinDec.Greutate_Materiale = trOfer.Greutate_Materiale - traReDinDec.Greutate_Materiale - trEfectDevDeReal.Greutate_Materiale - trReEfectDinDec.Greutate_Materiale - trEfectReDinDec.Greutate_Materiale
                trSuplEFDeviz.Greutate_Materiale = cSplEFSupDec.GreutateMateriale / 1000
                ' Valoare Actuala is current completed work plus extra work, so 400 completed and
                ' 80 extra give 480. Earlier completed work is not part of it.
                trValoareActu.Greutate_Materiale = trEfectReDinDec.Greutate_Materiale + trSuplEFDeviz.Greutate_Materiale

                ' Hours, Material, Manopera, Utilaj and Transport repeat the same pattern: five
                ' rows are copied from their holders, Nerealizat comes by subtraction and Valoare
                ' Actuala by addition.
                trOfer.Ore_Manopera = cOfe.OreManopera
                traReDinDec.Ore_Manopera = cReDinDec.OreManopera
                trEfectDevDeReal.Ore_Manopera = cEfecDevDeRe.OreManopera
                trReEfectDinDec.Ore_Manopera = cReEfectDinDec.OreManopera
                trEfectReDinDec.Ore_Manopera = cEfectReDinDec.OreManopera
                trNEREDinDec.Ore_Manopera = trOfer.Ore_Manopera - traReDinDec.Ore_Manopera - trEfectDevDeReal.Ore_Manopera - trReEfectDinDec.Ore_Manopera - trEfectReDinDec.Ore_Manopera
                trSuplEFDeviz.Ore_Manopera = cSplEFSupDec.OreManopera
                trValoareActu.Ore_Manopera = trEfectReDinDec.Ore_Manopera + trSuplEFDeviz.Ore_Manopera

                trOfer.Material = cOfe.Material
                traReDinDec.Material = cReDinDec.Material
                trEfectDevDeReal.Material = cEfecDevDeRe.Material
                trReEfectDinDec.Material = cReEfectDinDec.Material
                trEfectReDinDec.Material = cEfectReDinDec.Material
                trNEREDinDec.Material = trOfer.Material - traReDinDec.Material - trEfectDevDeReal.Material - trReEfectDinDec.Material - trEfectReDinDec.Material
                trSuplEFDeviz.Material = cSplEFSupDec.Material
                trValoareActu.Material = trEfectReDinDec.Material + trSuplEFDeviz.Material

                trOfer.Manopera = cOfe.Manopera
                traReDinDec.Manopera = cReDinDec.Manopera
                trEfectDevDeReal.Manopera = cEfecDevDeRe.Manopera
                trReEfectDinDec.Manopera = cReEfectDinDec.Manopera
                trEfectReDinDec.Manopera = cEfectReDinDec.Manopera
                trNEREDinDec.Manopera = trOfer.Manopera - traReDinDec.Manopera - trEfectDevDeReal.Manopera - trReEfectDinDec.Manopera - trEfectReDinDec.Manopera
                trSuplEFDeviz.Manopera = cSplEFSupDec.Manopera
                trValoareActu.Manopera = trEfectReDinDec.Manopera + trSuplEFDeviz.Manopera

                trOfer.Utilaj = cOfe.Utilaj
                traReDinDec.Utilaj = cReDinDec.Utilaj
                trEfectDevDeReal.Utilaj = cEfecDevDeRe.Utilaj
                trReEfectDinDec.Utilaj = cReEfectDinDec.Utilaj
                trEfectReDinDec.Utilaj = cEfectReDinDec.Utilaj
                trNEREDinDec.Utilaj = trOfer.Utilaj - traReDinDec.Utilaj - trEfectDevDeReal.Utilaj - trReEfectDinDec.Utilaj - trEfectReDinDec.Utilaj
                trSuplEFDeviz.Utilaj = cSplEFSupDec.Utilaj
                trValoareActu.Utilaj = trEfectReDinDec.Utilaj + trSuplEFDeviz.Utilaj

                trOfer.Transport = cOfe.Transport
                traReDinDec.Transport = cReDinDec.Transport
                trEfectDevDeReal.Transport = cEfecDevDeRe.Transport
                trReEfectDinDec.Transport = cReEfectDinDec.Transport
                trEfectReDinDec.Transport = cEfectReDinDec.Transport
                trNEREDinDec.Transport = trOfer.Transport - traReDinDec.Transport - trEfectDevDeReal.Transport - trReEfectDinDec.Transport - trEfectReDinDec.Transport
                trSuplEFDeviz.Transport = cSplEFSupDec.Transport
                trValoareActu.Transport = trEfectReDinDec.Transport + trSuplEFDeviz.Transport

                ' Client material is stored negative and goes into the before-recap column only
                ' when _tipMatBen is 0. Example: MaterialBeneficiar 500 gives -500 here. Any other
                ' _tipMatBen gives 0 here.
                trOfer.Material_Beneficiar_InainteRecap = -CDec(IIf(_tipMatBen = 0, cOfe.MaterialBeneficiar, 0))
                traReDinDec.Material_Beneficiar_InainteRecap = -CDec(IIf(_tipMatBen = 0, cReDinDec.MaterialBeneficiar, 0))
                trEfectDevDeReal.Material_Beneficiar_InainteRecap = -CDec(IIf(_tipMatBen = 0, cEfecDevDeRe.MaterialBeneficiar, 0))
                trReEfectDinDec.Material_Beneficiar_InainteRecap = -CDec(IIf(_tipMatBen = 0, cReEfectDinDec.MaterialBeneficiar, 0))
                trEfectReDinDec.Material_Beneficiar_InainteRecap = -CDec(IIf(_tipMatBen = 0, cEfectReDinDec.MaterialBeneficiar, 0))
                trNEREDinDec.Material_Beneficiar_InainteRecap = trOfer.Material_Beneficiar_InainteRecap - traReDinDec.Material_Beneficiar_InainteRecap - trEfectDevDeReal.Material_Beneficiar_InainteRecap - trReEfectDinDec.Material_Beneficiar_InainteRecap - trEfectReDinDec.Material_Beneficiar_InainteRecap
                trSuplEFDeviz.Material_Beneficiar_InainteRecap = -CDec(IIf(_tipMatBen = 0, cSplEFSupDec.MaterialBeneficiar, 0))
                trValoareActu.Material_Beneficiar_InainteRecap = trEfectReDinDec.Material_Beneficiar_InainteRecap + trSuplEFDeviz.Material_Beneficiar_InainteRecap

                ' With _tipMatBen 1 the negative client material lands here instead. Total_Actual
                ' adds this column after applying the update index, and neither the markups nor
                ' Cheltuieli_Directe include it.
                trOfer.Material_Beneficiar_DupaRecap = -CDec(IIf(_tipMatBen = 1, cOfe.MaterialBeneficiar, 0))
                traReDinDec.Material_Beneficiar_DupaRecap = -CDec(IIf(_tipMatBen = 1, cReDinDec.MaterialBeneficiar, 0))
                trEfectDevDeReal.Material_Beneficiar_DupaRecap = -CDec(IIf(_tipMatBen = 1, cEfecDevDeRe.MaterialBeneficiar, 0))
                trReEfectDinDec.Material_Beneficiar_DupaRecap = -CDec(IIf(_tipMatBen = 1, cReEfectDinDec.MaterialBeneficiar, 0))
                trEfectReDinDec.Material_Beneficiar_DupaRecap = -CDec(IIf(_tipMatBen = 1, cEfectReDinDec.MaterialBeneficiar, 0))
                trNEREDinDec.Material_Beneficiar_DupaRecap = trOfer.Material_Beneficiar_DupaRecap - traReDinDec.Material_Beneficiar_DupaRecap - trEfectDevDeReal.Material_Beneficiar_DupaRecap - trReEfectDinDec.Material_Beneficiar_DupaRecap - trEfectReDinDec.Material_Beneficiar_DupaRecap
                trSuplEFDeviz.Material_Beneficiar_DupaRecap = -CDec(IIf(_tipMatBen = 1, cSplEFSupDec.MaterialBeneficiar, 0))
                trValoareActu.Material_Beneficiar_DupaRecap = trEfectReDinDec.Material_Beneficiar_DupaRecap + trSuplEFDeviz.Material_Beneficiar_DupaRecap

                ' Recapitulatie is the total with recap minus the total without it. Example: 1200
                ' and 1000 give 200. Nerealizat and Valoare Actuala again derive by subtraction
                ' and addition.
                trOfer.Recapitulatie = cOfeRecap.Total - cOfe.Total
                traReDinDec.Recapitulatie = cReDinDecRecap.Total - cReDinDec.Total
                trEfectDevDeReal.Recapitulatie = cEfecDevDeReRecap.Total - cEfecDevDeRe.Total
                trReEfectDinDec.Recapitulatie = cReEfectDinDecRecap.Total - cReEfectDinDec.Total
                trEfectReDinDec.Recapitulatie = cEfectReDinDecRecap.Total - cEfectReDinDec.Total
                trNEREDinDec.Recapitulatie = trOfer.Recapitulatie - traReDinDec.Recapitulatie - trEfectDevDeReal.Recapitulatie - trReEfectDinDec.Recapitulatie - trEfectReDinDec.Recapitulatie
                trSuplEFDeviz.Recapitulatie = cSplEFSupDecRecap.Total - cSplEFSupDec.Total
                trValoareActu.Recapitulatie = trEfectReDinDec.Recapitulatie + trSuplEFDeviz.Recapitulatie

                ' Every settlement row gets 0 points, so Valoare_Puncte adds nothing to
                ' Total_Actual here.
                trOfer.Numar_Puncte = 0
                traReDinDec.Numar_Puncte = 0
                trEfectDevDeReal.Numar_Puncte = 0
                trReEfectDinDec.Numar_Puncte = 0
                trEfectReDinDec.Numar_Puncte = 0
                trNEREDinDec.Numar_Puncte = 0
                trSuplEFDeviz.Numar_Puncte = 0
                trValoareActu.Numar_Puncte = 0

                trOfer.Valoare_Puncte = 0
                traReDinDec.Valoare_Puncte = 0
                trEfectDevDeReal.Valoare_Puncte = 0
                trReEfectDinDec.Valoare_Puncte = 0
                trEfectReDinDec.Valoare_Puncte = 0
                trNEREDinDec.Valoare_Puncte = 0
                trSuplEFDeviz.Valoare_Puncte = 0
                trValoareActu.Valoare_Puncte = 0

                'Rezolvare intrari pct indice si actualizare aici
                CalculIndiciRecapitulatie()

                ' Total is the computed column, so it already reflects the amounts just set. The
                ' index chosen below changes Total_Actual but not this value.
                txtActualizareRealizat.Valoare = trEfectReDinDec.Total

                ' Chooses how Indice_Actualizare is set for the settlement kind. Three kinds run
                ' their calculation handler with placeholder arguments, the final-offer kind
                ' derives the index from exchange rates, and any other kind uses 0.
                Select Case _tipDecont
                    Case enum_tipDecont.deviz_oferta_capitol
                        btnCalculCAEN_Click(New Object, New EventArgs)
                    Case enum_tipDecont.deviz_oferta_finala
                        ' The offer rate is taken as the current euro rate.
                        txtActualizareEuroCursOferta.Valoare = _valoareCursEuroCurent.curs
                        If (txtActualizareEuroCursOferta.Valoare = 0) Then
                            ' A zero offer rate would leave the ratio undefined, so the index
                            ' becomes the constant 0.
                            _dtSumare.Indice_ActualizareColumn.Expression = "0"
                        Else
                            ' The index is the percent change from the offer rate to the
                            ' settlement rate, set as a constant expression shared by every row.
                            ' Example: settlement rate 5.2 and offer rate 5.0 give 4, so
                            ' Total_Actual multiplies Total by 1.04.
                            _dtSumare.Indice_ActualizareColumn.Expression = utilDB.VirgulaInPunctDec((txtActualizareEuroCursDecont.Valoare / txtActualizareEuroCursOferta.Valoare - 1) * 100)
                        End If
                    Case enum_tipDecont.deviz_oferta
                        btnCalculPolin_Click(New Object, New EventArgs)
                    Case enum_tipDecont.deviz_fara_oferta
                        btnCalculActualizarePretFerm_Click(New Object, New EventArgs)
                    Case Else
                        _dtSumare.Indice_ActualizareColumn.Expression = "0"

                End Select

            ' For an estimate, only the first row, found by its Ofertat name, receives amounts.
            Case enum_TipEditor.ecDeviz

                Dim r As dsDeviz.TotaluriDecontRow = _dtSumare.FindByTip(tipuriSumare.Ofertat.ToString.Replace("_", " "))
                ' euroCurs converts only the client material read from Deviz when totals are shown
                ' in euro; the sums from _dtCorpDeviz are used as they are. Example: rate 5 gives
                ' 0.2, so a stored 500 becomes -100 after the sign change.
                Dim euroCurs As Decimal = 1

                If tsmiCalculeazaInEuro.Checked Then

                    Dim Curs As Decimal = _valoareCursEuroCurent.curs
                    ' A zero rate leaves the factor at 1.
                    If Curs <> 0 Then euroCurs = 1 / Curs

                End If

                ' Sums over body rows with Tip 0 and Nivel 1. PretTotal1 to PretTotal4 feed
                ' Material, Manopera, Utilaj and Transport.
                r.Material = Optim.getDecimalValue(_dtCorpDeviz.Compute("SUM(PretTotal1)", "Tip=0 AND Nivel=1"))

                If _tipMatBen = 0 Then
                    ' Same rule as for settlements: the value is negative and goes before the
                    ' recap for _tipMatBen 0, after it for 1.
                    r.Material_Beneficiar_InainteRecap = -Optim.getDecimalValue(utilDB.executeScalar("SELECT ValoareMaterialBeneficiar FROM Deviz WHERE codDeviz=" & _codDeviz)) * euroCurs
                Else
                    r.Material_Beneficiar_InainteRecap = 0
                End If

                If _tipMatBen = 1 Then
                    r.Material_Beneficiar_DupaRecap = -Optim.getDecimalValue(utilDB.executeScalar("SELECT ValoareMaterialBeneficiar FROM Deviz WHERE codDeviz=" & _codDeviz)) * euroCurs
                Else
                    r.Material_Beneficiar_DupaRecap = 0
                End If

                r.Manopera = Optim.getDecimalValue(_dtCorpDeviz.Compute("SUM(PretTotal2)", "Tip=0 AND Nivel=1"))
                r.Utilaj = Optim.getDecimalValue(_dtCorpDeviz.Compute("SUM(PretTotal3)", "Tip=0 AND Nivel=1"))
                r.Transport = Optim.getDecimalValue(_dtCorpDeviz.Compute("SUM(PretTotal4)", "Tip=0 AND Nivel=1"))
                ' Weight is divided by 1000, as in the settlement rows.
                r.Greutate_Materiale = Optim.getDecimalValue(_dtCorpDeviz.Compute("SUM(TotalGreutateMateriale)", "Tip=0 AND Nivel=1")) / 1000
                r.Ore_Manopera = Optim.getDecimalValue(_dtCorpDeviz.Compute("SUM(TotalOreManopera)", "Tip=0 AND Nivel=1"))

                ' Unlike settlements, the estimate carries point count and value, and
                ' Valoare_Puncte is added into Total_Actual.
                r.Numar_Puncte = Optim.getDecimalValue(_dtCorpDeviz.Compute("SUM(TotalNumarPuncte)", "Tip=0 AND Nivel=1"))
                r.Valoare_Puncte = Optim.getDecimalValue(_dtCorpDeviz.Compute("SUM(TotalValoarePuncte)", "Tip=0 AND Nivel=1"))

                'Rezolvare intrari pct indice si actualizare aici
                CalculIndiciRecapitulatie()

                ' The two share rows are appended after r is filled, so the divisions below read
                ' r's computed totals.
                Dim r1 As dsDeviz.TotaluriDecontRow = _dtSumare.NewTotaluriDecontRow
                r1.Tip = "Pondere 1"
                _dtSumare.AddTotaluriDecontRow(r1)
                Dim r2 As dsDeviz.TotaluriDecontRow = _dtSumare.NewTotaluriDecontRow
                r2.Tip = "Pondere 2"
                _dtSumare.AddTotaluriDecontRow(r2)

                ' When the direct costs with the client material before recap sum to 0, the
                ' Pondere shares that would divide by them are set to 0.
                If (r.Material + r.Manopera + r.Utilaj + r.Transport + r.Material_Beneficiar_InainteRecap) = 0 Then

                    r1.Material = 0
                    r1.Manopera = 0
                    r1.Utilaj = 0
                    r1.Transport = 0

                    r2.Material = 0
                    r2.Manopera = 0
                    r2.Utilaj = 0
                    r2.Transport = 0

                    r2.Material_Beneficiar_InainteRecap = 0
                    r2.Material_Beneficiar_DupaRecap = 0

                Else

                    ' Pondere 1 splits the direct costs into percent shares. Example: 600, 300, 50
                    ' and 50 with no client material give 60, 30, 5 and 5.
                    r1.Material = 100 * r.Material / (r.Material + r.Manopera + r.Utilaj + r.Transport + r.Material_Beneficiar_InainteRecap)
                    r1.Manopera = 100 * r.Manopera / (r.Material + r.Manopera + r.Utilaj + r.Transport + r.Material_Beneficiar_InainteRecap)
                    r1.Utilaj = 100 * r.Utilaj / (r.Material + r.Manopera + r.Utilaj + r.Transport + r.Material_Beneficiar_InainteRecap)
                    r1.Transport = 100 * r.Transport / (r.Material + r.Manopera + r.Utilaj + r.Transport + r.Material_Beneficiar_InainteRecap)
                    r1.Material_Beneficiar_InainteRecap = 100 * r.Material_Beneficiar_InainteRecap / (r.Material + r.Manopera + r.Utilaj + r.Transport + r.Material_Beneficiar_InainteRecap)

                    ' Pondere 2 is filled only when Total is not 0. Each share is taken against
                    ' Total_General, which includes the update index and VAT.
                    If r.Total <> 0 Then
                        r2.Material = 100 * r.Material / r.Total_General
                        r2.Manopera = 100 * r.Manopera / r.Total_General
                        r2.Utilaj = 100 * r.Utilaj / r.Total_General
                        r2.Transport = 100 * r.Transport / r.Total_General
                        r2.Material_Beneficiar_InainteRecap = 100 * r.Material_Beneficiar_InainteRecap / r.Total_General
                        r2.Material_Beneficiar_DupaRecap = 100 * r.Material_Beneficiar_DupaRecap / r.Total_General
                        r2.Recapitulatie = 100 * r.Recapitulatie / r.Total_General
                    End If
                End If
        End Select

        ' Marks all rows unchanged before binding.
        _dtSumare.AcceptChanges()

        ' The view wraps the rebuilt table, and the grid binds to the view.
        dvwTotaluri.Table = _dtSumare
        dgvTotaluri.DataSource = dvwTotaluri


        ' Builds one menu item per grid column, titled with the column's final header text.
        For Each col As DataGridViewColumn In dgvTotaluri.Columns

            Dim menu As New ToolStripMenuItem

            Select Case col.DataPropertyName

                ' Both client material columns get the same header. Only the one matching
                ' _tipMatBen gets an enabled, visible menu item. Because the registry key below is
                ' the header text, the two columns share one visibility setting.
                Case _dtSumare.Material_Beneficiar_InainteRecapColumn.ColumnName

                    col.HeaderText = "Material beneficiar"

                    menu.Enabled = _tipMatBen = 0

                    menu.Visible = menu.Enabled


                Case _dtSumare.Material_Beneficiar_DupaRecapColumn.ColumnName

                    col.HeaderText = "Material beneficiar"

                    menu.Enabled = _tipMatBen = 1

                    menu.Visible = menu.Enabled

                Case Else

                    ' Other headers show underscores as spaces.
                    col.HeaderText = col.HeaderText.Replace("_", " ")

            End Select

            menu.Text = col.HeaderText

            ' An item is checked when its flag under Coloane reads false. With no stored flag, the
            ' default true leaves it unchecked.
            menu.Checked = Not Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(getLocatieRegistriTotaluri(_tipEditor) & "\Coloane", col.HeaderText), True)

            cmsTotaluriAfiseazaColoane.Items.Add(menu)

            ' Tag links the item to its column. It is set before the click handler is called below
            ' to apply the stored state.
            menu.Tag = col

            'Aplica vizibilitata coloana
            cmsTotaluriAfiseazaColoane_ItemClicked(cmsTotaluriAfiseazaColoane, New ToolStripItemClickedEventArgs(menu))

        Next


        ' Builds one menu item per table row, including the Pondere rows, keyed in the Linii
        ' registry area by the row's first column.
        For Each t As DataRow In _dtSumare.Rows

            ' Underscores in the first column become spaces again, so the text matches the names
            ' used for the Linii flags read earlier.
            t(0) = t(0).ToString.Replace("_", " ")

            Dim men As New ToolStripMenuItem(t(0).ToString)

            ' Same rule as for the columns: the item is checked when the stored Linii flag reads
            ' false. For settlement rows, the same flag also decided above whether their amounts
            ' were read.
            men.Checked = Not Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(getLocatieRegistriTotaluri(_tipEditor) & "\Linii", t(0).ToString), True)

            cmsTotaluriAfiseazaLinii.Items.Add(men)

            ' Tag links the item to its row before the handler call below applies the stored
            ' state.
            men.Tag = t

            'Aplica vizibilitate linie
            cmsTotaluriAfiseazaLinii_ItemClicked(cmsTotaluriAfiseazaLinii, New ToolStripItemClickedEventArgs(men))

        Next


    End Sub
#End Region

End Class
