' Loads stored calculation inputs for the current price-list row into the "calculated price"
' panels, recomputes each value live, and copies freight data back into that row. For the
' machinery (Utilaj) and freight (Fraht) types, inputs fill the same machinery panel, which
' calculValoareUTIcalculat turns into an hourly price. Transport inputs fill a separate panel
' priced by calculValoareTRAcalculat. Each Fill_ routine reads the grid row, writes the controls,
' recomputes and disables btnApply, while control change handlers re-enable it. Offer rows can
' also be added or deleted, then the grid is refilled. Option Compare Text makes "=" on strings
' case-insensitive here, so "Euro" and "EURO" both match "euro".
Option Compare Text

Imports DevizD.GarneTo.Utilitare.Win32
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.ComTypes
Imports System.Drawing.Drawing2D
Imports ClipboardValues
Imports DevizD.LabelGradient
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports DevizD.dalreNor
Imports DevizD.ClGlobale
Imports ICSharpCode.SharpZipLib.Zip
Imports DevizD.cadExportIS
Imports DevizD.FormatareControale
Imports GarneTo.Utilitare

Partial Public Class frm_Caracteristici_2012

    ''' <summary>
    ''' Copies the selected dgv_Fraht row into the current FrahtRow of the list grid, writing each
    ''' value under the column name formed by getPrefixColoanaPret plus a base name, then moves on
    ''' with UrmatoareaResursa.
    ''' </summary>
    Private Sub Seteaza_Pret_Fraht()
        Dim fraht As dsLista_2012.FrahtRow

        fraht = CType(CType(_lista.gridCurent.CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.FrahtRow)

        Dim viewCurent As DataRow
        viewCurent = CType(dgv_Fraht.CurrentRow.DataBoundItem, DataRowView).Row

        Dim pret As Decimal = 0.0
        Dim moneda As String = "lei"
        Dim data As Date = Now()

        pret = Optim.getDecimalValue(viewCurent("Pret"))
        moneda = CStr(viewCurent("Moneda").ToString)
        data = Optim.getDateValue(viewCurent("Data"))

        ' Trim strips the padding from each literal, so the target column here is the prefix
        ' followed by exactly "DenumireAuto".
        fraht.Item(_lista.getPrefixColoanaPret + "DenumireAuto   ".Trim) = viewCurent("Denumire")
        fraht.Item(_lista.getPrefixColoanaPret + "TipAuto        ".Trim) = viewCurent("TipAuto")
        fraht.Item(_lista.getPrefixColoanaPret + "ProprietateAuto".Trim) = viewCurent("Proprietatea")
        fraht.Item(_lista.getPrefixColoanaPret + "VitezaAuto     ".Trim) = viewCurent("VitezaMedie")
        fraht.Item(_lista.getPrefixColoanaPret + "CapacitateAuto ".Trim) = viewCurent("Capacitatea")
        fraht.Item(_lista.getPrefixColoanaPret + "ConsumCarburant     ".Trim) = viewCurent("ConsumCarburant")
        fraht.Item(_lista.getPrefixColoanaPret + "PretManopera        ".Trim) = viewCurent("pretManopera")
        fraht.Item(_lista.getPrefixColoanaPret + "MonedaPretManopera  ".Trim) = viewCurent("pretManoperaMoneda")
        fraht.Item(_lista.getPrefixColoanaPret + "AlteCheltuieli      ".Trim) = viewCurent("pretAlteChelt")
        fraht.Item(_lista.getPrefixColoanaPret + "MonedaAlteCheltuieli".Trim) = viewCurent("pretAlteCheltMoneda")
        fraht.Item(_lista.getPrefixColoanaPret + "PretAuto       ".Trim) = viewCurent("Pret")
        fraht.Item(_lista.getPrefixColoanaPret + "MonedaPretAuto ".Trim) = viewCurent("Moneda")
        fraht.Item(_lista.getPrefixColoanaPret + "DataPretAuto   ".Trim) = viewCurent("Data")
        UrmatoareaResursa()
    End Sub

    ''' <summary>
    ''' Maps the criterion combo's position (0 to 3) to a filter kind; any other index, including -1
    ''' with nothing selected, returns the enum's default zero value.
    ''' </summary>
    Private Function getTipFiltruFraht() As utilListePreturi_2012.tipFiltruSelectat
        Dim tipSelectat As utilListePreturi_2012.tipFiltruSelectat

        Select Case cmb_Fraht_TipCriteriu.SelectedIndex
            Case 0
                tipSelectat = utilListePreturi_2012.tipFiltruSelectat.Pret
            Case 1
                tipSelectat = utilListePreturi_2012.tipFiltruSelectat.Data
            Case 2
                tipSelectat = utilListePreturi_2012.tipFiltruSelectat.TipAuto
            Case 3
                tipSelectat = utilListePreturi_2012.tipFiltruSelectat.VitezaAuto
        End Select

        Return tipSelectat
    End Function

    ''' <summary>
    ''' Consum rows share the machinery tab, because freight inputs are shown in the same fuel,
    ''' labour and other-costs controls as machinery.
    ''' </summary>
    Public Sub Fill_Pret_Calculat()
        Select Case _lista.getTipGridCurent
            Case utilListePreturi_2012.tipTabel.Utilaj
                checkTab(rbtPretCalculatUtilaj)
            Case utilListePreturi_2012.tipTabel.Transport
                checkTab(rbtPretCalculatTransport)
            Case utilListePreturi_2012.tipTabel.Consum
                checkTab(rbtPretCalculatUtilaj)
        End Select
    End Sub

    ''' <summary>
    ''' Material and ManoperaPM rows have no calculated price, so they leave the panels untouched,
    ''' while Consum rows go to the freight loader.
    ''' </summary>
    Private Sub Fill_Pret_Calculat_Comanda()
        Select Case _lista.getTipGridCurent
            Case utilListePreturi_2012.tipTabel.Material
            Case utilListePreturi_2012.tipTabel.ManoperaPM
            Case utilListePreturi_2012.tipTabel.Utilaj
                Fill_Pret_Calculat_Utilaj()
            Case utilListePreturi_2012.tipTabel.Transport
                Fill_Pret_Calculat_Transport()
            Case utilListePreturi_2012.tipTabel.Consum
                Fill_Pret_Calculat_Fraht()
        End Select
    End Sub

    ''' <summary>
    ''' Reads the fuel, labour and other-cost inputs and the euro rate from the current UtilajRow's
    ''' prefixed columns, shows them, and sets the quantity by editor mode. Example: in Normal mode
    ''' with TotalAdaugat 3 and Realizat 2 the quantity is 5, and a null column adds nothing.
    ''' </summary>
    Private Sub Fill_Pret_Calculat_Utilaj()
        Dim utilaj As dsLista_2012.UtilajRow

        Dim consum As Decimal = 0
        Dim pretCarb As Decimal = 0
        Dim monedaCarb As String = "lei"

        Dim pretMan As Decimal = 0
        Dim monedaPretMan As String = "lei"

        Dim alteChelt As Decimal = 0
        Dim monedaAlteChelt As String = "lei"

        utilaj = CType(CType(_lista.gridCurent.CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.UtilajRow)

        consum = Optim.getDecimalValue(utilaj.Item(_lista.getPrefixColoanaPret + "ConsumCarburant"))
        pretCarb = Optim.getDecimalValue(utilaj.Item(_lista.getPrefixColoanaPret + "PretCarburant"))
        monedaCarb = Optim.getStringValue(utilaj.Item(_lista.getPrefixColoanaPret + "MonedaCarburant"))

        pretMan = Optim.getDecimalValue(utilaj.Item(_lista.getPrefixColoanaPret + "PretManopera"))
        monedaPretMan = Optim.getStringValue(utilaj.Item(_lista.getPrefixColoanaPret + "MonedaPretManopera"))

        alteChelt = Optim.getDecimalValue(utilaj.Item(_lista.getPrefixColoanaPret + "AlteCheltuieli"))
        monedaAlteChelt = Optim.getStringValue(utilaj.Item(_lista.getPrefixColoanaPret + "MonedaAlteCheltuieli"))

        txtCursEuro.Valoare = Optim.getDecimalValue(utilaj.Item(_lista.getPrefixColoanaPret + "CursEuro"))

        ' An empty stored currency is shown as "lei", so calculValoareUTIcalculat never applies
        ' the euro rate to it.
        If monedaCarb = "" Then monedaCarb = "lei"
        If monedaPretMan = "" Then monedaPretMan = "lei"
        If monedaAlteChelt = "" Then monedaAlteChelt = "lei"

        txtConsumCarburant.Valoare = consum
        txtPretCarburant.Valoare = pretCarb
        cmbMonedaPretCarburant.Text = monedaCarb
        txtPretManopera.Valoare = pretMan
        cmbMonedaPretManopera.Text = monedaPretMan
        txtAlteCheltuieli.Valoare = alteChelt
        cmbMonedaAlteCheltuieli.Text = monedaAlteChelt
        txtCantitate.Valoare = 0

        Select Case _lista._tipLista
            Case enum_TipEditor.Normal
                If Not utilaj.IsTotalAdaugatNull Then txtCantitate.Valoare += utilaj.TotalAdaugat
                If Not utilaj.IsRealizatNull Then txtCantitate.Valoare += utilaj.Realizat
            Case enum_TipEditor.Oferta
                ' Offer mode prices a single unit regardless of the row's quantities.
                txtCantitate.Valoare = 1
            Case enum_TipEditor.Antemasuratoare, enum_TipEditor.Situratie
                If Not utilaj.IsCantitateCuSporNull Then txtCantitate.Valoare += utilaj.CantitateCuSpor
        End Select

        ' Assigning the controls can raise their change handlers, which enable btnApply. Disabling
        ' it last leaves a freshly loaded row unchanged until the user edits something.
        calculValoareUTIcalculat()
        btnApply.Enabled = False
    End Sub
    ''' <summary>
    ''' Transport inputs come either from separate prefixed columns or, when StringCalcul has text,
    ''' from its five ";"-separated fields in the order capacity;consumption;labour;other;vehicle
    ''' price, e.g. "10;2;40;30;1.5".
    ''' </summary>
    Private Sub Fill_Pret_Calculat_Transport()
        Dim utilaj As dsLista_2012.TransportRow

        Dim alteChelt As Decimal = 0

        Dim consumCarburant As Decimal = 0
        Dim repartizareTransport As Decimal = 0
        Dim capacitateTransport As Decimal = 0
        Dim pretTRA As Decimal = 0
        Dim pretManopera As Decimal = 0

        utilaj = CType(CType(_lista.gridCurent.CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.TransportRow)

        ' CantitateCuSpor is read through the typed accessor only when the column is not null;
        ' otherwise the value stays zero.
        If Not utilaj.IsCantitateCuSporNull Then repartizareTransport = utilaj.CantitateCuSpor

        ' A DBNull column's ToString is empty, so a null StringCalcul also takes the
        ' separate-column branch.
        If String.IsNullOrEmpty(utilaj.Item(_lista.getPrefixColoanaPret + "StringCalcul").ToString) = True Then
            capacitateTransport = Optim.getDecimalValue(utilaj.Item(_lista.getPrefixColoanaPret + "CapacitateAuto"))
            consumCarburant = Optim.getDecimalValue(utilaj.Item(_lista.getPrefixColoanaPret + "ConsumCarburant"))
            pretManopera = Optim.getDecimalValue(utilaj.Item(_lista.getPrefixColoanaPret + "PretManopera"))
            alteChelt = Optim.getDecimalValue(utilaj.Item(_lista.getPrefixColoanaPret + "AlteCheltuieli"))
            pretTRA = Optim.getDecimalValue(utilaj.Item(_lista.getPrefixColoanaPret + "PretAuto"))
        Else
            Dim stringCalcul As String = utilaj.Item(_lista.getPrefixColoanaPret + "StringCalcul").ToString
            Dim separator() As Char = {";"c}
            Dim valori() As String = stringCalcul.Split(separator)
            ' Any field count other than five leaves every input at zero.
            If valori.Length = 5 Then
                capacitateTransport = Optim.getDecimalValue(valori(0), 0)
                consumCarburant = Optim.getDecimalValue(valori(1), 0)
                pretManopera = Optim.getDecimalValue(valori(2), 0)
                alteChelt = Optim.getDecimalValue(valori(3), 0)
                pretTRA = Optim.getDecimalValue(valori(4), 0)
            End If
        End If

        txtToneTransportate.Valoare = 0
        Select Case _lista._tipLista
            Case enum_TipEditor.Normal
                If Not utilaj.IsTotalAdaugatNull Then txtToneTransportate.Valoare += utilaj.TotalAdaugat
                If Not utilaj.IsRealizatNull Then txtToneTransportate.Valoare += utilaj.Realizat
            Case enum_TipEditor.Oferta
                txtToneTransportate.Valoare = 1
            Case enum_TipEditor.Antemasuratoare, enum_TipEditor.Situratie
                If Not utilaj.IsCantitateCuSporNull Then txtToneTransportate.Valoare += utilaj.CantitateCuSpor
        End Select

        txtToneTransportate.Valoare = repartizareTransport
        ' The stored names do not match the panel's meanings. ConsumCarburant feeds hours per
        ' trip, PretManopera feeds the hourly labour rate, AlteCheltuieli feeds km per trip, and
        ' PretAuto feeds the per-km rate, as calculValoareTRAcalculat uses them.
        txtCapacitateAuto.Valoare = capacitateTransport
        txtOreFunctionare.Valoare = consumCarburant
        txtPretManoperaTRA.Valoare = pretManopera
        txtKmParcursi.Valoare = alteChelt
        txtCheltuieliTransport.Valoare = pretTRA

        calculValoareTRAcalculat()
        btnApply.Enabled = False
    End Sub
    ''' <summary>
    ''' Same loading as the machinery routine, but StringCalcul, when present, holds seven fields:
    ''' consumption;fuel price;currency;labour;currency;other;currency. Currencies are taken as
    ''' stored with no "lei" fallback.
    ''' </summary>
    Private Sub Fill_Pret_Calculat_Fraht()
        Dim utilaj As dsLista_2012.FrahtRow

        Dim consum As Decimal = 0
        Dim pretCarb As Decimal = 0
        Dim monedaCarb As String = "lei"

        Dim pretMan As Decimal = 0
        Dim monedaPretMan As String = "lei"

        Dim alteChelt As Decimal = 0
        Dim monedaAlteChelt As String = "lei"

        utilaj = CType(CType(_lista.gridCurent.CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.FrahtRow)

        If String.IsNullOrEmpty(utilaj.Item(_lista.getPrefixColoanaPret + "StringCalcul").ToString) = True Then
            consum = Optim.getDecimalValue(utilaj.Item(_lista.getPrefixColoanaPret + "ConsumCarburant"))
            pretCarb = Optim.getDecimalValue(utilaj.Item(_lista.getPrefixColoanaPret + "PretCarburant"))
            monedaCarb = Optim.getStringValue(utilaj.Item(_lista.getPrefixColoanaPret + "MonedaCarburant"))

            pretMan = Optim.getDecimalValue(utilaj.Item(_lista.getPrefixColoanaPret + "PretManopera"))
            monedaPretMan = Optim.getStringValue(utilaj.Item(_lista.getPrefixColoanaPret + "MonedaPretManopera"))

            alteChelt = Optim.getDecimalValue(utilaj.Item(_lista.getPrefixColoanaPret + "AlteCheltuieli"))
            monedaAlteChelt = Optim.getStringValue(utilaj.Item(_lista.getPrefixColoanaPret + "MonedaAlteCheltuieli"))
        Else
            Dim stringCalcul As String = utilaj.Item(_lista.getPrefixColoanaPret + "StringCalcul").ToString
            Dim separator() As Char = {";"c}
            Dim valori() As String = stringCalcul.Split(separator)
            ' With any field count other than seven, the values stay zero and the currencies stay
            ' "lei".
            If valori.Length = 7 Then
                consum = Optim.getDecimalValue(valori(0), 0)
                pretCarb = Optim.getDecimalValue(valori(1), 0)
                monedaCarb = valori(2)
                pretMan = Optim.getDecimalValue(valori(3), 0)
                monedaPretMan = valori(4)
                alteChelt = Optim.getDecimalValue(valori(5), 0)
                monedaAlteChelt = valori(6)
            End If
        End If

        txtCursEuro.Valoare = Optim.getDecimalValue(utilaj.Item(_lista.getPrefixColoanaPret + "CursEuro"))

        txtConsumCarburant.Valoare = consum
        txtPretCarburant.Valoare = pretCarb
        cmbMonedaPretCarburant.Text = monedaCarb
        txtPretManopera.Valoare = pretMan
        cmbMonedaPretManopera.Text = monedaPretMan
        txtAlteCheltuieli.Valoare = alteChelt
        cmbMonedaAlteCheltuieli.Text = monedaAlteChelt
        txtCantitate.Valoare = 0

        ' Freight quantity is weight times distance. Example: in Normal mode with TotalAdaugat 4,
        ' Realizat 1 and DistantaAuto 20, the quantity is 4*20 + 1*20 = 100. A term is skipped
        ' when either of its factors is null.
        Select Case _lista._tipLista
            Case enum_TipEditor.Normal
                If Not utilaj.IsTotalAdaugatNull AndAlso Not utilaj.IsDistantaAutoNull Then
                    txtCantitate.Valoare += utilaj.TotalAdaugat * utilaj.DistantaAuto
                End If
                If Not utilaj.IsRealizatNull AndAlso Not utilaj.IsDistantaAutoNull Then
                    txtCantitate.Valoare += utilaj.Realizat * utilaj.DistantaAuto
                End If
            Case enum_TipEditor.Oferta
                txtCantitate.Valoare = 1
            Case enum_TipEditor.Antemasuratoare, enum_TipEditor.Situratie
                If Not utilaj.IsGreutateCuSporNull AndAlso Not utilaj.IsDistantaAutoNull Then
                    txtCantitate.Valoare += utilaj.GreutateCuSpor * utilaj.DistantaAuto
                End If
        End Select

        calculValoareUTIcalculat()
        btnApply.Enabled = False
    End Sub

    ''' <summary>
    ''' Builds the unit price from the panel, converting each "euro" amount by txtCursEuro and
    ''' treating any other currency text as lei. Example: consumption 2 at 1.5 euro with rate 5
    ''' gives 15; labour 50 lei; other costs 10 euro gives 50; unit price 115; quantity 4 gives 460
    ''' lei.
    ''' </summary>
    Private Sub calculValoareUTIcalculat()
        Dim textFormula As String = ""
        Dim pretUnitar As Decimal = 0
        Dim valoare As Decimal = 0

        textFormula = ""

        pretUnitar = txtConsumCarburant.Valoare * CDec(IIf(cmbMonedaPretCarburant.Text = "euro", txtPretCarburant.Valoare * txtCursEuro.Valoare, txtPretCarburant.Valoare)) +
                    CDec(IIf(cmbMonedaPretManopera.Text = "euro", txtPretManopera.Valoare * txtCursEuro.Valoare, txtPretManopera.Valoare)) +
                    CDec(IIf(cmbMonedaAlteCheltuieli.Text = "euro", txtAlteCheltuieli.Valoare * txtCursEuro.Valoare, txtAlteCheltuieli.Valoare))

        textFormula = "PretUnitar = Consum_carburant l/ora * Pret_carburant lei/l + Pret_manopera lei/ora + Alte_cheltuieli lei/ora" & vbCrLf
        textFormula &= "PretUnitar = " & Format(pretUnitar, "#,##0.00") & " lei/ora" & vbCrLf & vbCrLf

        textFormula &= "Valoare    = Ore_consum * (Consum_carburant l/ora * Pret_carburant lei/l + Pret_manopera lei/ora + Alte_cheltuieli lei/ora)" & vbCrLf
        textFormula &= "Valoare    = " & Format((txtCantitate.Valoare * pretUnitar), "#,##0.00") & " lei"

        txtFormulaCalculUti.Text = textFormula
    End Sub

    ''' <summary>
    ''' The number of trips is tonnage divided by capacity, rounded up. Example: 25 t over 10 t
    ''' gives 3 trips; 2 h × 40 + 30 km × 1.5 = 125 per trip; value 375; price per tonne 15.
    ''' </summary>
    Private Sub calculValoareTRAcalculat()
        Dim textFormula As String = ""
        Dim valoare As Decimal = 0

        textFormula = ""

        ' A zero capacity skips the division and leaves the value at 0.
        If txtCapacitateAuto.Valoare <> 0 Then
            valoare = Math.Ceiling(txtToneTransportate.Valoare / txtCapacitateAuto.Valoare) * (txtOreFunctionare.Valoare * txtPretManoperaTRA.Valoare + txtKmParcursi.Valoare * txtCheltuieliTransport.Valoare)
        End If

        textFormula = "Valoare   = Rotunjire_prin_adaos(Tone_transportate / Capacitate_auto) * (Ore_cursa * Tarif_manopera_ora + Km_cursa * Tarif_km)"

        textFormula &= vbCrLf & "Valoare   = " & Format((valoare), "#,##0.00") & " lei"
        textFormula &= vbCrLf & vbCrLf & "Pret tona = Valoare / Tone_transportate"
        ' A zero tonnage shows 0 per tonne instead of dividing.
        textFormula &= vbCrLf & "Pret tona = " & Format(If(txtToneTransportate.Valoare <> 0, valoare / txtToneTransportate.Valoare, 0D), "#,##0.00") & " lei/tona"

        txtFormulaCalculTRA.Text = textFormula
    End Sub

    ''' <summary>
    ''' Any edit to a machinery or freight input marks the panel as changed and redraws the formula
    ''' text.
    ''' </summary>
    Private Sub txt_PretCalculatUtilaj_ValoareModificata(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPretManopera.ValoareModificata, txtAlteCheltuieli.ValoareModificata,
                                                                                                                    txtConsumCarburant.ValoareModificata, txtPretCarburant.ValoareModificata
        btnApply.Enabled = True
        calculValoareUTIcalculat()
    End Sub

    Private Sub cmbMonedaAlteCheltuieli_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbMonedaAlteCheltuieli.SelectedIndexChanged, cmbMonedaPretManopera.SelectedIndexChanged, cmbMonedaPretCarburant.SelectedIndexChanged
        btnApply.Enabled = True
        calculValoareUTIcalculat()
    End Sub

    ''' <summary>
    ''' Same for the transport inputs, which recompute the trip-based value.
    ''' </summary>
    Private Sub txtCheltuieliTransport_ValoareModificata(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCheltuieliTransport.ValoareModificata, txtKmParcursi.ValoareModificata, txtPretManoperaTRA.ValoareModificata, txtOreFunctionare.ValoareModificata, txtCapacitateAuto.ValoareModificata
        btnApply.Enabled = True
        calculValoareTRAcalculat()
    End Sub

    ''' <summary>
    ''' Sends "set price on resource" to the routine for the active source tab; for other tabs
    ''' nothing happens.
    ''' </summary>
    Private Sub tsmiSeteazaPretLaResursa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSeteazaPretLaResursa.Click
        Select Case getTipTabCurent()
            Case tipTabCurent.Referinta
                Seteaza_Pret_Referinta()
            Case tipTabCurent.Favorite
                Seteaza_Pret_Favorit()
            Case tipTabCurent.Furnizori
                Seteaza_Pret_Furnizor()
            Case tipTabCurent.Fraht
                Seteaza_Pret_Fraht()
        End Select
    End Sub
#Region "PRET OFERTE"
    ''' <summary>
    ''' Clears always-on-top while the modal wizard runs and restores it on either result. After OK
    ''' it refills the grid and scrolls to the new offer, matching on codMaterialOferta.
    ''' </summary>
    Private Sub tsmiAdaugaOferta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugaOferta.Click
        Dim frmWizardOferte As New frmWizardOferte("addofertaconsultarepret")

        Dim alwaysOnTop As Boolean = chkAlwaysOnTop.Checked
        chkAlwaysOnTop.Checked = False
        If frmWizardOferte.ShowDialog() = Windows.Forms.DialogResult.OK Then
            chkAlwaysOnTop.Checked = alwaysOnTop

            Dim codOferta As Long
            codOferta = frmWizardOferte.CodMaterialOferta

            Refill_Grid_Curent()

            ' Stops at the first row with the new code; if none matches, the current cell is not
            ' moved.
            For Each rowCurent As DataGridViewRow In dgv_Pret_Furnizor.Rows
                If Optim.getLongValue(CType(rowCurent.DataBoundItem, DataRowView).Row("codMaterialOferta")) = codOferta Then
                    dgv_Pret_Furnizor.FirstDisplayedCell = rowCurent.Cells(dgvtbc_Consultare_CodEx.Name)
                    dgv_Pret_Furnizor.CurrentCell = rowCurent.Cells(dgvtbc_Consultare_CodEx.Name)
                    dgv_Pret_Furnizor.CurrentCell.Selected = True
                    Exit For
                End If
            Next

        End If
        chkAlwaysOnTop.Checked = alwaysOnTop
    End Sub

    Private Sub tsmiStergeOferta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStergeOferta.Click
        If dgv_Pret_Furnizor.CurrentCell Is Nothing Then Exit Sub

        ' The flag is False while the confirmation box is open and is set back to True only when
        ' the user confirms.
        _refillActivatLaActivareFereastra = False
        If MessageBox.Show("Stergeti resursele selectate?", "Stergere", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        _refillActivatLaActivareFereastra = True


        ' With rows selected, every delete runs in one transaction so that either all of them are
        ' applied or none are. Otherwise only the current row is deleted. The table and key are
        ' chosen by the grid type: MaterialOferta for material and labour, UtilajOferta for the
        ' others.
        If dgv_Pret_Furnizor.SelectedRows.Count > 0 Then
            Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
            conn.Open()
            Dim trans As SqlTransaction
            trans = conn.BeginTransaction
            Try
                Dim s_query As String
                For Each row As DataGridViewRow In dgv_Pret_Furnizor.SelectedRows
                    Dim rowCurent As DataRow
                    rowCurent = CType(row.DataBoundItem, DataRowView).Row

                    Select Case _lista.getTipGridCurent
                        Case utilListePreturi_2012.tipTabel.Material, utilListePreturi_2012.tipTabel.ManoperaPM
                            s_query = "DELETE FROM MaterialOferta WHERE codMaterialOferta = " & Optim.getLongValue(rowCurent("codMaterialOferta")).ToString
                        Case utilListePreturi_2012.tipTabel.Utilaj, utilListePreturi_2012.tipTabel.Transport, utilListePreturi_2012.tipTabel.Consum
                            s_query = "DELETE FROM UtilajOferta WHERE codUtilajOferta = " & Optim.getLongValue(rowCurent("codUtilajOferta")).ToString
                        Case Else
                            s_query = String.Empty
                    End Select
                    utilDB.executeNonQuery(s_query, conn, trans)
                Next
                trans.Commit()
            Finally
                ' Rollback runs in every case. After a successful Commit it throws, and the empty
                ' Catch discards that, so only an uncommitted transaction is actually undone
                ' before the connection closes.
                Try
                    trans.Rollback()
                Catch
                End Try
                conn.Close()
            End Try
        Else
            Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
            Dim rowCurent As DataRow
            rowCurent = CType(dgv_Pret_Furnizor.CurrentRow.DataBoundItem, DataRowView).Row
            Dim s_query As String
            Select Case _lista.getTipGridCurent
                Case utilListePreturi_2012.tipTabel.Material, utilListePreturi_2012.tipTabel.ManoperaPM
                    s_query = "DELETE FROM MaterialOferta WHERE codMaterialOferta = " & Optim.getLongValue(rowCurent("codMaterialOferta")).ToString
                Case utilListePreturi_2012.tipTabel.Utilaj, utilListePreturi_2012.tipTabel.Transport, utilListePreturi_2012.tipTabel.Consum
                    s_query = "DELETE FROM UtilajOferta WHERE codUtilajOferta = " & Optim.getLongValue(rowCurent("codUtilajOferta")).ToString
                Case Else
                    s_query = String.Empty
            End Select
            utilDB.executeNonQuery(s_query, conn)
        End If

        ' The grid is refilled with _trecLaUrmatorulCuvant forced off, and the Finally restores it
        ' even if the refill throws.
        Dim trecLaUrmator As Boolean = _trecLaUrmatorulCuvant
        _trecLaUrmatorulCuvant = False
        Try
            Refill_Grid_Curent()
        Finally
            _trecLaUrmatorulCuvant = trecLaUrmator
        End Try

    End Sub

#End Region


    ''' <summary>
    ''' Returns 1 when both units match ignoring case, without showing a dialog. Otherwise it asks
    ''' for the ratio: 1 / Raport when Inversat is set (a Raport of 1000 gives 0.001), Raport as
    ''' entered when it is not, and -1 when the dialog is not confirmed with OK.
    ''' </summary>
    Private Function getRaportUM_MaterialOferta_MaterialTehnologic(ByVal denumireTehnologic As String, ByVal umTehnologic As String,
                                                                   ByVal denumireOferta As String, ByVal umOferta As String) As Decimal
        Dim raportUM As Decimal = 1

        If umTehnologic.ToLower <> umOferta.ToLower Then

            Dim frmRaportUM As New frmRaportUM("1 " & umOferta & " " & denumireOferta, umTehnologic & " " & denumireTehnologic, "?,???")

            Dim alwaysOnTop As Boolean = chkAlwaysOnTop.Checked
            chkAlwaysOnTop.Checked = False
            If frmRaportUM.ShowDialog = Windows.Forms.DialogResult.OK Then
                chkAlwaysOnTop.Checked = alwaysOnTop
                If frmRaportUM.Inversat = True Then
                    raportUM = 1 / frmRaportUM.Raport
                Else
                    raportUM = frmRaportUM.Raport
                End If
            Else
                raportUM = -1
            End If
            chkAlwaysOnTop.Checked = alwaysOnTop

            frmRaportUM.Dispose()
        End If

        Return raportUM
    End Function
End Class
