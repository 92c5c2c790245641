' Handles the price-update part of the estimate form. Settled prices are compared with offer
' prices in three ways: a euro-rate ratio, a polynomial sum of a·k terms, and CAEN-index or
' firm-price totals per category. Input boxes raise ValoareInModificare, and their handlers
' recompute percentage differences. In polynomial and CAEN modes the resulting percentage becomes
' the Indice_Actualizare column expression of _dtSumare. The total-reading buttons work inside a
' transaction that is rolled back in a Finally block, so only the figures read back reach the
' form; the file also holds report menu entries and two grid helpers. Option Compare Text makes VB
' string comparisons here, such as the Sursa and column-name checks, case-insensitive.
Option Compare Text
Imports System.Data.SqlClient
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare.utilTextBox
Imports GarneTo.Utilitare
Imports Microsoft.Office.Interop


Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region "Events for partial classes"
#Region "Actualizare Curs"
    ''' <summary>
    ''' Opens the euro-rate picker. Only a Retry result counts as a chosen rate; its value and date
    ''' are copied into the settled-rate boxes.
    ''' </summary>
    Private Sub btnActualizareCursSelCursDecont_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnActualizareCursSelCursDecont.Click
        Dim frm As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.CursEuro, True)
        Dim rez As DialogResult = frm.ShowDialog
        If rez = Windows.Forms.DialogResult.Retry Then
            txtActualizareEuroCursDecont.Valoare = frm.ValoareCursEuro
            dtpActualizareEuroDataCursDecont.Value = frm.DataCursEuro
            ' Calls the difference handler directly, so the percentage is refreshed with the new
            ' rate right after both value and date are set.
            txtActualizareEuro_ValoareModificata(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Shared by both rate boxes. Gives the percentage by which the settled rate exceeds the offer
    ''' rate: settled 5.00 and offer 4.90 give (5.00/4.90 − 1)·100 ≈ 2.04. A settled rate of 0 sets
    ''' the difference to 0 and records no undo point.
    ''' </summary>
    Private Sub txtActualizareEuro_ValoareModificata(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActualizareEuroCursDecont.ValoareInModificare, txtActualizareEuroCursOferta.ValoareInModificare
        If txtActualizareEuroCursDecont.Valoare = 0 Then
            txtActualizareEuroDiferentaCurs.Valoare = 0
        Else
            ' Captured before any value changes, while addUndoPoint runs after them, so the undo
            ' point records the new state.
            SetCurrentRowLiniiSelectateGridPunctUndo()
            ' The offer rate is reset from _valoareCursEuroCurent before the division, so a value
            ' typed into the offer box is replaced by the current rate.
            txtActualizareEuroCursOferta.Valoare = _valoareCursEuroCurent.curs
            txtActualizareEuroDiferentaCurs.Valoare = (txtActualizareEuroCursDecont.Valoare / txtActualizareEuroCursOferta.Valoare - 1) * 100
            SetSaveRequired = True
            addUndoPoint("Modificare valoare curs euro decontat")
        End If
    End Sub
#End Region 'Actualizare curs euro

#Region "Calcul Polinomiala"
    ''' <summary>
    ''' Any of the eight A/K boxes triggers this. The difference is the weighted sum minus one, as a
    ''' percent: A = 0.4, 0.3, 0.2, 0.1 with K = 1.05, 1.10, 1.00, 1.20 gives 0.42 + 0.33 + 0.20 +
    ''' 0.12 = 1.07, so 7.
    ''' </summary>
    Private Sub txtActualizarePolin_ValoareModificata(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActualizarePolinA1.ValoareInModificare, txtActualizarePolinA2.ValoareInModificare, txtActualizarePolinA3.ValoareInModificare, txtActualizarePolinA4.ValoareInModificare, txtActualizarePolinK1.ValoareInModificare, txtActualizarePolinK2.ValoareInModificare, txtActualizarePolinK3.ValoareInModificare, txtActualizarePolinK4.ValoareInModificare
        SetCurrentRowLiniiSelectateGridPunctUndo()
        txtActualizarePolinDiferenta.Valoare = (txtActualizarePolinA1.Valoare * txtActualizarePolinK1.Valoare + txtActualizarePolinA2.Valoare * txtActualizarePolinK2.Valoare + txtActualizarePolinA3.Valoare * txtActualizarePolinK3.Valoare + txtActualizarePolinA4.Valoare * txtActualizarePolinK4.Valoare - 1) * 100
        If _tipDecont = enum_tipDecont.Polinomica Then
            ' In polynomial mode the percentage becomes a constant DataColumn expression, so every
            ' row of _dtSumare computes the same value. VirgulaInPunctDec swaps the decimal comma
            ' for the point that expression syntax needs. AcceptChanges then marks the rows
            ' unchanged.
            _dtSumare.Indice_ActualizareColumn.Expression = utilDB.VirgulaInPunctDec(txtActualizarePolinDiferenta.Valoare)
            _dtSumare.AcceptChanges()
        End If
        ' Every edit of an A or K box marks the estimate as needing a save and adds an undo point,
        ' even when the sum is unchanged.
        SetSaveRequired = True
        addUndoPoint("Actualizare parametri decont K")
    End Sub
    ''' <summary>
    ''' Fetches the a and k coefficients for the current decont and estimate through
    ''' RezultatActualizareK.claculFactoriK and fills the eight boxes. The VAT percent is passed
    ''' only when the VAT box is checked, otherwise 0. The currency string follows the lei menu
    ''' option, and the current euro rate is passed along.
    ''' </summary>
    Private Sub btnCalculPolin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalculPolin.Click
        Dim t As Decimal
        t = 0
        If chkDecontTotalCuTVA.Checked Then
            t = _ProcentTVA
        End If
        Dim tipTotal As utilCalculDecontDeviz.tipRecapitulatie
        Dim coef As New RezultatActualizareK()
        ' Uses CuRecapitulatie, whereas the CAEN and firm-price totals use CuRecapitulatieCapitole
        ' when the same box is checked.
        If chkDecontTotalCuRecap.Checked Then
            tipTotal = utilCalculDecontDeviz.tipRecapitulatie.CuRecapitulatie
        Else
            tipTotal = utilCalculDecontDeviz.tipRecapitulatie.Standard
        End If
        coef = RezultatActualizareK.claculFactoriK(_codDecont, _codDeviz, tipTotal, t, _EdDevizDataBaseConnectionString, IIf(Me.tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs, False)
        txtActualizarePolinA1.Valoare = coef.a1
        txtActualizarePolinA2.Valoare = coef.a2
        txtActualizarePolinA3.Valoare = coef.a3
        txtActualizarePolinA4.Valoare = coef.a4
        txtActualizarePolinK1.Valoare = coef.k1
        txtActualizarePolinK2.Valoare = coef.k2
        txtActualizarePolinK3.Valoare = coef.k3
        txtActualizarePolinK4.Valoare = coef.k4
        ' This button records no undo point itself.
        SetSaveRequired = True
    End Sub
#End Region 'calcul polinomiala

#Region "Actualizare CAEN"
    ''' <summary>
    ''' Opens the price lists in FromActualizareK1 mode. Unlike the K2 and K3 buttons, it records no
    ''' undo point and runs no recomputation.
    ''' </summary>
    Private Sub btnModifPretMatLista_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModifPretMatLista.Click
        openListePreturi(enum_pornireInitialaListeResurse.FromActualizareK1)
        SetSaveRequired = True
    End Sub
    ''' <summary>
    ''' Opens the price lists in FromActualizareK2 mode, reruns the CAEN calculation, marks the
    ''' estimate dirty and records an undo point.
    ''' </summary>
    Private Sub btnICAEN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnICAEN.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()
        openListePreturi(enum_pornireInitialaListeResurse.FromActualizareK2)
        ' Calling the click handler directly reuses its whole sequence, including the index
        ' UPDATEs on ResursaDecont.
        btnCalculCAEN_Click(sender, e)
        SetSaveRequired = True
        addUndoPoint("Actualizare indici CAEN")
    End Sub
    ''' <summary>
    ''' Two UPDATE statements first rewrite the settled prices of this estimate's ResursaDecont rows
    ''' from the CAEN and total indices. Offer and settled totals per category are then computed and
    ''' shown. The UPDATEs go through utilDB before the transaction below exists, so its rollback
    ''' does not cover them.
    ''' </summary>
    Private Sub btnCalculCAEN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalculCAEN.Click
        Dim conn As New SqlConnection(_EdDevizDataBaseConnectionString)
        Dim totalOfertaMaterial As Decimal
        Dim totalOfertaManopera As Decimal
        Dim totalOfertaUtilaj As Decimal
        Dim totalOfertaTransport As Decimal
        Dim totalDecontMaterial As Decimal
        Dim totalDecontManopera As Decimal
        Dim totalDecontUtilaj As Decimal
        Dim totalDecontTransport As Decimal
        ' Copies the total indices onto each resource row: the offer side from Link_Decont_Deviz
        ' and the settled side from Decont. Each falls back to 1 when null or 0, so the later
        ' divisions by these indices never divide by zero.
        Dim query As String = "" & _
              "   UPDATE R " & vbNewLine & _
              "   SET " & vbNewLine & _
              "       IndiceTotalOferta = CASE WHEN (LDD.ValoareIndiceTotal IS NULL OR LDD.ValoareIndiceTotal=0) THEN 1 ELSE LDD.ValoareIndiceTotal END, " & vbNewLine & _
              "       IndiceTotalDecont = CASE WHEN (  D.ValoareIndiceTotal IS NULL OR   D.ValoareIndiceTotal=0) THEN 1 ELSE   D.ValoareIndiceTotal END" & vbNewLine & _
              "   FROM ResursaDecont R INNER JOIN " & vbNewLine & _
              "           Link_Decont_Deviz LDD ON R.codDecont=LDD.codDecont AND R.codDeviz=LDD.codDeviz INNER JOIN " & vbNewLine & _
              "           Decont D ON R.codDecont=D.codDecont" & vbNewLine & _
              "   WHERE R.codDeviz=" & _codDeviz & " AND R.codDecont=" & _codDecont
        utilDB.executeNonQuery(query, conn)
        ' Ratio of the CAEN index change to the total index change, with each zero denominator
        ' replaced by 1. For example, CAEN 110 settled over 100 offered gives 1.10, total 105 over
        ' 100 gives 1.05, and the factor is 1.10/1.05 ≈ 1.048.
        Dim formulaIndiceTotal As String = "(R.IndiceCAENDecont/(CASE WHEN R.IndiceCAENOferta=0 THEN 1 ELSE R.IndiceCAENOferta END))/((CASE WHEN R.IndiceTotalDecont=0 THEN 1 ELSE R.IndiceTotalDecont END)/(CASE WHEN R.IndiceTotalOferta=0 THEN 1 ELSE R.IndiceTotalOferta END))"
        ' Only the ProcentEnergieElectrica share of the price moves, by the energy index change
        ' relative to the total index change. For example, a 20 share with the energy index up 1.2
        ' times and the total unchanged gives 0.8 + 0.2·1.2 = 1.04.
        Dim formulaEnergie As String = "(1-(D.ProcentEnergieElectrica/100))+((D.ProcentEnergieElectrica/100)*(  D.ValoareIndiceTotalEnergie/(CASE WHEN   LDD.ValoareIndiceTotalEnergie=0 THEN 1 ELSE   LDD.ValoareIndiceTotalEnergie END))/((CASE WHEN R.IndiceTotalDecont=0 THEN 1 ELSE R.IndiceTotalDecont END)/(CASE WHEN R.IndiceTotalOferta=0 THEN 1 ELSE R.IndiceTotalOferta END)))"
        ' Same shape as the energy formula, with ProcentTransport as the share and the fuel index
        ' in place of the energy index.
        Dim formulaCarburant As String = "(1-(       D.ProcentTransport/100))+((       D.ProcentTransport/100)*(D.ValoareIndiceTotalCarburant/(CASE WHEN LDD.ValoareIndiceTotalCarburant=0 THEN 1 ELSE LDD.ValoareIndiceTotalCarburant END))/((CASE WHEN R.IndiceTotalDecont=0 THEN 1 ELSE R.IndiceTotalDecont END)/(CASE WHEN R.IndiceTotalOferta=0 THEN 1 ELSE R.IndiceTotalOferta END)))"
        ' DecontarePret is OfertarePret times a factor chosen by Tip: Tip 1 uses the CAEN ratio,
        ' Tip 3 uses the energy formula only when TipUtilaj is 'electric', Tip 4 uses the fuel
        ' formula, and any other Tip gets 1. A null or zero factor is replaced by 1, so no price
        ' is zeroed. DecontarePretAuto moves by the fuel formula only for Tip 1.
        query = "" & _
            "   UPDATE R" & vbNewLine & _
            "   SET" & vbNewLine & _
            "       R.DecontarePret=R.OfertarePret*" & vbNewLine & _
            "           CASE R.Tip" & vbNewLine & _
            "               WHEN 1 THEN CASE WHEN (" & formulaIndiceTotal & " IS NULL OR " & formulaIndiceTotal & "=0) THEN 1 ELSE " & formulaIndiceTotal & " END" & vbNewLine & _
            "               WHEN 3 THEN CASE WHEN (TipUtilaj<>'electric' OR " & formulaEnergie & " IS NULL OR " & formulaEnergie & "=0) THEN 1 ELSE " & formulaEnergie & " END" & vbNewLine & _
            "               WHEN 4 THEN CASE WHEN (" & formulaCarburant & " IS NULL OR " & formulaCarburant & "=0) THEN 1 ELSE " & formulaCarburant & " END" & vbNewLine & _
            "               ELSE 1 " & vbNewLine & _
            "           END, " & vbNewLine & _
            "       R.DecontarePretAuto=R.OfertarePretAuto*" & vbNewLine & _
            "           CASE R.Tip" & vbNewLine & _
            "               WHEN 1 THEN CASE WHEN (" & formulaCarburant & " IS NULL OR " & formulaCarburant & "=0) THEN 1 ELSE " & formulaCarburant & " END" & vbNewLine & _
            "               ELSE 1 " & vbNewLine & _
            "           END" & vbNewLine & _
            "   FROM ResursaDecont R INNER JOIN " & vbNewLine & _
            "           Link_Decont_Deviz LDD ON R.codDecont=LDD.codDecont AND R.codDeviz=LDD.codDeviz INNER JOIN " & vbNewLine & _
            "           Decont D ON R.codDecont=D.codDecont" & vbNewLine & _
            "   WHERE R.codDeviz=" & _codDeviz & " AND R.codDecont=" & _codDecont
        utilDB.executeNonQuery(query, conn)

        ' Opened only after both UPDATEs. The reads below run inside this transaction.
        conn.Open()
        Dim trans As SqlTransaction = conn.BeginTransaction
        Try
            Dim t As Decimal
            t = 0
            If chkDecontTotalCuTVA.Checked Then
                t = _ProcentTVA
            End If
            ' Recalculates with offer prices, then reads offered quantities; the next read adds
            ' supplementary quantities, so each offer box holds the sum of both.
            utilCalculDecontDeviz.CalculareDeconturi(conn, trans, _codDecont.ToString, utilCalculDecontDeviz.tipPreturiCalculDecont.Oferta, True)
            Dim te As clsPreturiResurse = utilCalculDecontDeviz.getValoareTotalaDecont(conn, trans, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Ofertata, True, IIf(chkDecontTotalCuRecap.Checked, utilCalculDecontDeviz.tipRecapitulatie.CuRecapitulatieCapitole, utilCalculDecontDeviz.tipRecapitulatie.Standard), t, IIf(Me.tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
            totalOfertaMaterial = te.Material
            totalOfertaManopera = te.Manopera
            totalOfertaUtilaj = te.Utilaj
            totalOfertaTransport = te.Transport
            te = utilCalculDecontDeviz.getValoareTotalaDecont(conn, trans, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Suplimentara, True, IIf(chkDecontTotalCuRecap.Checked, utilCalculDecontDeviz.tipRecapitulatie.CuRecapitulatieCapitole, utilCalculDecontDeviz.tipRecapitulatie.Standard), t, IIf(Me.tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
            totalOfertaMaterial = totalOfertaMaterial + te.Material
            totalOfertaManopera = totalOfertaManopera + te.Manopera
            totalOfertaUtilaj = totalOfertaUtilaj + te.Utilaj
            totalOfertaTransport = totalOfertaTransport + te.Transport

            ' Switching the price basis to Decont before the second pair of reads is what makes
            ' these the settled totals. The two sets differ only by price basis, so the order of
            ' these calls matters.
            utilCalculDecontDeviz.CalculareDeconturi(conn, trans, _codDecont.ToString, utilCalculDecontDeviz.tipPreturiCalculDecont.Decont, True)
            te = utilCalculDecontDeviz.getValoareTotalaDecont(conn, trans, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Ofertata, True, IIf(chkDecontTotalCuRecap.Checked, utilCalculDecontDeviz.tipRecapitulatie.CuRecapitulatieCapitole, utilCalculDecontDeviz.tipRecapitulatie.Standard), t, IIf(Me.tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
            totalDecontMaterial = te.Material
            totalDecontManopera = te.Manopera
            totalDecontUtilaj = te.Utilaj
            totalDecontTransport = te.Transport
            te = utilCalculDecontDeviz.getValoareTotalaDecont(conn, trans, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Suplimentara, True, IIf(chkDecontTotalCuRecap.Checked, utilCalculDecontDeviz.tipRecapitulatie.CuRecapitulatieCapitole, utilCalculDecontDeviz.tipRecapitulatie.Standard), t, IIf(Me.tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
            totalDecontMaterial = totalDecontMaterial + te.Material
            totalDecontManopera = totalDecontManopera + te.Manopera
            totalDecontUtilaj = totalDecontUtilaj + te.Utilaj
            totalDecontTransport = totalDecontTransport + te.Transport
        Finally
            ' The rollback undoes whatever CalculareDeconturi changed in the transaction, keeping
            ' only the totals held in locals. The boxes are filled even when an exception escapes
            ' the Try. In that case any category not yet read shows 0, and the exception still
            ' propagates afterwards.
            trans.Rollback()
            conn.Close()
            txtActualizareCAENMaterialOferta.Valoare = totalOfertaMaterial
            txtActualizareCAENManoperaOferta.Valoare = totalOfertaManopera
            txtActualizareCAENUtilajOferta.Valoare = totalOfertaUtilaj
            txtActualizareCAENTransportOferta.Valoare = totalOfertaTransport
            txtActualizareCAENMaterialDecont.Valoare = totalDecontMaterial
            txtActualizareCAENManoperaDecont.Valoare = totalDecontManopera
            txtActualizareCAENUtilajDecont.Valoare = totalDecontUtilaj
            txtActualizareCAENTransportDecont.Valoare = totalDecontTransport
        End Try
    End Sub
    ''' <summary>
    ''' Adds up the four offer categories whenever any offer category box changes.
    ''' </summary>
    Private Sub txtActualizareCAENOferta_ValoareModificata(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActualizareCAENMaterialOferta.ValoareInModificare, txtActualizareCAENManoperaOferta.ValoareInModificare, txtActualizareCAENTransportOferta.ValoareInModificare, txtActualizareCAENUtilajOferta.ValoareInModificare
        txtActualizareCAENTotalOferta.Valoare = txtActualizareCAENMaterialOferta.Valoare + txtActualizareCAENManoperaOferta.Valoare + txtActualizareCAENUtilajOferta.Valoare + txtActualizareCAENTransportOferta.Valoare
    End Sub
    ''' <summary>
    ''' Settled-side counterpart of the offer total, fed by the four settled category boxes.
    ''' </summary>
    Private Sub txtActualizareCAENDecont_ValoareModificata(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActualizareCAENMaterialDecont.ValoareInModificare, txtActualizareCAENManoperaDecont.ValoareInModificare, txtActualizareCAENTransportDecont.ValoareInModificare, txtActualizareCAENUtilajDecont.ValoareInModificare
        txtActualizareCAENTotalDecont.Valoare = txtActualizareCAENMaterialDecont.Valoare + txtActualizareCAENManoperaDecont.Valoare + txtActualizareCAENUtilajDecont.Valoare + txtActualizareCAENTransportDecont.Valoare
    End Sub
    ''' <summary>
    ''' Percentage change for material. For example, 1,000 offered and 1,080 settled give 8. An
    ''' offered value of 0 yields 0 instead of a division; the labour, equipment and transport
    ''' handlers below follow the same rule.
    ''' </summary>
    Private Sub txtActualizareCAENMaterial_ValoareModificata(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActualizareCAENMaterialDecont.ValoareInModificare, txtActualizareCAENMaterialOferta.ValoareInModificare
        If txtActualizareCAENMaterialOferta.Valoare = 0 Then
            txtActualizareCAENDiferentaMaterial.Valoare = 0
        Else
            txtActualizareCAENDiferentaMaterial.Valoare = (txtActualizareCAENMaterialDecont.Valoare / txtActualizareCAENMaterialOferta.Valoare - 1) * 100
        End If
    End Sub
    Private Sub txtActualizareCAENManopera_ValoareModificata(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActualizareCAENManoperaDecont.ValoareInModificare, txtActualizareCAENManoperaOferta.ValoareInModificare
        If txtActualizareCAENManoperaOferta.Valoare = 0 Then
            txtActualizareCAENDiferentaManopera.Valoare = 0
        Else
            txtActualizareCAENDiferentaManopera.Valoare = (txtActualizareCAENManoperaDecont.Valoare / txtActualizareCAENManoperaOferta.Valoare - 1) * 100
        End If
    End Sub
    Private Sub txtActualizareCAENUtilaj_ValoareModificata(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActualizareCAENUtilajDecont.ValoareInModificare, txtActualizareCAENUtilajOferta.ValoareInModificare
        If txtActualizareCAENUtilajOferta.Valoare = 0 Then
            txtActualizareCAENDiferentaUtilaj.Valoare = 0
        Else
            txtActualizareCAENDiferentaUtilaj.Valoare = (txtActualizareCAENUtilajDecont.Valoare / txtActualizareCAENUtilajOferta.Valoare - 1) * 100
        End If
    End Sub
    Private Sub txtActualizareCAENTransport_ValoareModificata(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActualizareCAENTransportDecont.ValoareInModificare, txtActualizareCAENTransportOferta.ValoareInModificare
        If txtActualizareCAENTransportOferta.Valoare = 0 Then
            txtActualizareCAENDiferentaTransport.Valoare = 0
        Else
            txtActualizareCAENDiferentaTransport.Valoare = (txtActualizareCAENTransportDecont.Valoare / txtActualizareCAENTransportOferta.Valoare - 1) * 100
        End If
    End Sub
    ''' <summary>
    ''' The total difference is the one that drives the summary: in CAEN mode it becomes the
    ''' constant Indice_Actualizare expression, as in the polynomial handler.
    ''' </summary>
    Private Sub txtActualizareCAENTotal_ValoareModificata(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActualizareCAENTotalDecont.ValoareInModificare, txtActualizareCAENTotalOferta.ValoareInModificare
        If txtActualizareCAENTotalOferta.Valoare = 0 Then
            txtActualizareCAENDiferentaTotal.Valoare = 0
        Else
            txtActualizareCAENDiferentaTotal.Valoare = (txtActualizareCAENTotalDecont.Valoare / txtActualizareCAENTotalOferta.Valoare - 1) * 100
        End If
        If tipDecont = enum_tipDecont.CAEN Then
            _dtSumare.Indice_ActualizareColumn.Expression = utilDB.VirgulaInPunctDec(txtActualizareCAENDiferentaTotal.Valoare)
            _dtSumare.AcceptChanges()
        End If
    End Sub
#End Region '"Actualizare CAEN"

#Region "Actualizare Oferta"
    ''' <summary>
    ''' Same pattern as the CAEN button: opens the lists in FromActualizareK3 mode, recomputes the
    ''' firm-price totals, marks the estimate dirty and records an undo point.
    ''' </summary>
    Private Sub btnActualizareOferta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnActualizareOferta.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()
        openListePreturi(enum_pornireInitialaListeResurse.FromActualizareK3)
        btnCalculActualizarePretFerm_Click(sender, e)
        SetSaveRequired = True
        addUndoPoint("Actualizare preturi oferta decont")
    End Sub
    ''' <summary>
    ''' Same totals calculation as the CAEN button, without the index UPDATEs. Prices are
    ''' recalculated on the offer basis and then the settled basis, and offered and supplementary
    ''' quantities are summed per category.
    ''' </summary>
    Private Sub btnCalculActualizarePretFerm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalculActualizarePretFerm.Click
        Dim conn As New SqlConnection(_EdDevizDataBaseConnectionString)
        ' Here the connection is opened and the transaction begun before the Try. A failure at
        ' this point therefore leaves the boxes untouched.
        conn.Open()
        Dim trans As SqlTransaction = conn.BeginTransaction
        Dim totalOfertaMaterial As Decimal
        Dim totalOfertaManopera As Decimal
        Dim totalOfertaUtilaj As Decimal
        Dim totalOfertaTransport As Decimal
        Dim totalDecontMaterial As Decimal
        Dim totalDecontManopera As Decimal
        Dim totalDecontUtilaj As Decimal
        Dim totalDecontTransport As Decimal
        Try
            Dim t As Decimal
            t = 0
            If chkDecontTotalCuTVA.Checked Then
                t = _ProcentTVA
            End If
            utilCalculDecontDeviz.CalculareDeconturi(conn, trans, _codDecont.ToString, utilCalculDecontDeviz.tipPreturiCalculDecont.Oferta, True)
            Dim te As clsPreturiResurse = utilCalculDecontDeviz.getValoareTotalaDecont(conn, trans, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Ofertata, True, IIf(chkDecontTotalCuRecap.Checked, utilCalculDecontDeviz.tipRecapitulatie.CuRecapitulatieCapitole, utilCalculDecontDeviz.tipRecapitulatie.Standard), t, IIf(Me.tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
            totalOfertaMaterial = te.Material
            totalOfertaManopera = te.Manopera
            totalOfertaUtilaj = te.Utilaj
            totalOfertaTransport = te.Transport
            te = utilCalculDecontDeviz.getValoareTotalaDecont(conn, trans, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Suplimentara, True, IIf(chkDecontTotalCuRecap.Checked, utilCalculDecontDeviz.tipRecapitulatie.CuRecapitulatieCapitole, utilCalculDecontDeviz.tipRecapitulatie.Standard), t, IIf(Me.tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
            totalOfertaMaterial = totalOfertaMaterial + te.Material
            totalOfertaManopera = totalOfertaManopera + te.Manopera
            totalOfertaUtilaj = totalOfertaUtilaj + te.Utilaj
            totalOfertaTransport = totalOfertaTransport + te.Transport

            utilCalculDecontDeviz.CalculareDeconturi(conn, trans, _codDecont.ToString, utilCalculDecontDeviz.tipPreturiCalculDecont.Decont, True)
            te = utilCalculDecontDeviz.getValoareTotalaDecont(conn, trans, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Ofertata, True, IIf(chkDecontTotalCuRecap.Checked, utilCalculDecontDeviz.tipRecapitulatie.CuRecapitulatieCapitole, utilCalculDecontDeviz.tipRecapitulatie.Standard), t, IIf(Me.tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
            totalDecontMaterial = te.Material
            totalDecontManopera = te.Manopera
            totalDecontUtilaj = te.Utilaj
            totalDecontTransport = te.Transport
            te = utilCalculDecontDeviz.getValoareTotalaDecont(conn, trans, _codDecont, _codDeviz, utilCalculDecontDeviz.tipCantitateCalculDecont.Suplimentara, True, IIf(chkDecontTotalCuRecap.Checked, utilCalculDecontDeviz.tipRecapitulatie.CuRecapitulatieCapitole, utilCalculDecontDeviz.tipRecapitulatie.Standard), t, IIf(Me.tsmiCalculeazaInLei.Checked, "lei", "euro").ToString, _valoareCursEuroCurent.curs)
            totalDecontMaterial = totalDecontMaterial + te.Material
            totalDecontManopera = totalDecontManopera + te.Manopera
            totalDecontUtilaj = totalDecontUtilaj + te.Utilaj
            totalDecontTransport = totalDecontTransport + te.Transport
        Finally
            ' The rollback leaves the recalculations out of the database. The boxes receive the
            ' totals gathered so far, with 0 for any not reached.
            trans.Rollback()
            conn.Close()
            txtActualizarePretFermMaterialOferta.Valoare = totalOfertaMaterial
            txtActualizarePretFermManoperaOferta.Valoare = totalOfertaManopera
            txtActualizarePretFermUtilajOferta.Valoare = totalOfertaUtilaj
            txtActualizarePretFermTransportOferta.Valoare = totalOfertaTransport
            txtActualizarePretFermMaterialDecont.Valoare = totalDecontMaterial
            txtActualizarePretFermManoperaDecont.Valoare = totalDecontManopera
            txtActualizarePretFermUtilajDecont.Valoare = totalDecontUtilaj
            txtActualizarePretFermTransportDecont.Valoare = totalDecontTransport
        End Try
    End Sub
#End Region 'actualizare Strict

#Region "openRaportDeviz"
#Region "stuctura ampleuri disponibile"
    ''' <summary>
    ''' The code and short name pass straight to openRaportDeviz, where the code selects the report
    ''' file.
    ''' </summary>
    Private Sub cmsC5AM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsC5AM.Click
        openRaportDeviz(25, "AM")
    End Sub
    Private Sub cmsC6AM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsC6AM.Click
        openRaportDeviz(26, "C6")
    End Sub
    Private Sub cmsC7AM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsC7AM.Click
        openRaportDeviz(27, "C7")
    End Sub
    Private Sub cmsC8AM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsC8AM.Click
        openRaportDeviz(28, "C8")
    End Sub
    Private Sub cmsC9AM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsC9AM.Click
        openRaportDeviz(29, "C9")
    End Sub
#End Region

    ''' <summary>
    ''' The menu entries differ only in the file code and short name they pass.
    ''' </summary>
    Private Sub mnuC4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuC4.Click
        openRaportDeviz(4, "C4")
    End Sub
    Private Sub mnuC5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuC5.Click
        openRaportDeviz(5, "C5")
    End Sub
    Private Sub mnuC6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuC6.Click
        openRaportDeviz(6, "C6")
    End Sub
    Private Sub mnuC7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuC7.Click
        openRaportDeviz(7, "C7")
    End Sub
    Private Sub mnuC8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuC8.Click
        openRaportDeviz(8, "C8")
    End Sub
    Private Sub mnuC9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuC9.Click
        openRaportDeviz(9, "C9")
    End Sub
    Private Sub mnuLA4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLA4.Click
        openRaportDeviz(44, "LA4")
    End Sub
    Private Sub mnuLA5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLA5.Click
        openRaportDeviz(45, "LA5")
    End Sub
    Private Sub mnuP5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuP5.Click
        openRaportDeviz(47, "P5")
    End Sub
    ''' <summary>
    ''' Builds the report from the Devize category for the current structure and its source
    ''' structure. It is added as a tab of the shared viewer from GetInstance, titled and keyed by
    ''' the short name joined to the returned tab name, such as "C5-" followed by that name.
    ''' </summary>
    Private Sub openRaportDeviz(ByVal codFisier As Long, ByVal numeRaport As String)
        Dim AppParent As Garneto.ReportTools.frmReportViewer = Garneto.ReportTools.frmReportViewer.GetInstance
        Dim rez As utilsRapoarte.RezultatRaport = utilsRapoarte.getRaport(utilsRapoarte.enum_categorieRaport.Devize, codFisier, getCodStructura, getCodStructuraSursa, False, True, clsDrepturiAplicatie.drepturiAplicatie.Demo, numeRaport, -1, False, False)
        AppParent.addReport(clsDrepturiAplicatie.drepturiAplicatie.Demo, rez.Raport, numeRaport & "-" & rez.NumeTab, -1, numeRaport & "-" & rez.NumeTab)
    End Sub
#End Region

    ''' <summary>
    ''' Moves the recapitulation example row up when the spinner value rises and down otherwise,
    ''' with valoareVeke as the previous value. valoareVeke must be stored after each move, or the
    ''' next comparison would use a stale value.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        If valoareVeke < Me.NumericUpDown1.Value Then
            Me.DataGridViewExempluRecapitulatie1.MutaPozitie(enum_MutarePozitie.Sus)
        Else
            Me.DataGridViewExempluRecapitulatie1.MutaPozitie(enum_MutarePozitie.Jos)
        End If
        valoareVeke = Me.NumericUpDown1.Value
    End Sub

    ''' <summary>
    ''' Does nothing unless ActiveazaISDP2010 is on. The first check uses the grid's current cell;
    ''' the second uses the row being edited, from e.RowIndex.
    ''' </summary>
    Private Sub dgvCorpDeviz_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgvCorpDeviz.CellBeginEdit
        If SetariFormatare.ActiveazaISDP2010 = False Then
            Return
        End If
        Dim CurrentRow As dsDeviz.corpDevizRow
        Dim CurrentCellRow As dsDeviz.corpDevizRow
        ' DirectCast throws if the bound item is not a DataRowView over a corpDeviz row.
        CurrentCellRow = DirectCast(DirectCast(dgvCorpDeviz.CurrentCell.OwningRow.DataBoundItem, System.Data.DataRowView).Row, dsDeviz.corpDevizRow)
        ' For rows whose Sursa is "G", editing Simbol or DenumireAlternativa first fills the
        ' expert dataset for adding a direct resource.
        If CurrentCellRow.Sursa = "G" Then
            If dgvCorpDeviz.CurrentCell.OwningColumn.Name = Me.dgvCD_col_Simbol.Name OrElse dgvCorpDeviz.CurrentCell.OwningColumn.Name = Me.dgvCD_col_DenumireAlternativa.Name Then
                Me.fillDatasetAdaugareExpert_resursaDirectaInDeviz()
            End If
        End If
        Dim CurrentDataGridViewRow As DataGridViewRow
        CurrentDataGridViewRow = Me.dgvCorpDeviz.Rows(e.RowIndex)
        CurrentRow = DirectCast(DirectCast(CurrentDataGridViewRow.DataBoundItem, System.Data.DataRowView).Row, dsDeviz.corpDevizRow)
        Dim tipResursa As enum_TipResursaSelectat
        tipResursa = CurrentRow.Tip
        ' Rows of type Label are never edited: the edit is cancelled before it starts.
        If tipResursa = enum_TipResursaSelectat.Label Then
            e.Cancel = True
        End If
    End Sub
#End Region
End Class
