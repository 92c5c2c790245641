' Spreads a target increase (spor) of direct costs across cost categories and reports a percentage
' for each category. Init picks one of four clsImputValoriCalculSporuri snapshots, optionally
' divides it per unit and adds VAT, and writes the initial values for materials, labour, equipment
' and transport. When the user enters an increased total, CalculeazaValoriPeTipDinTotaluri scales
' every checked category by one common coefficient and writes back the values and percentages.
' Timer1's single tick after Load formats the fields, locks zero-value categories and restores the
' unit/total choice from the registry, and OK saves that choice again. The read-only properties
' let the caller read the results.
Partial Public Class frmCalculSporuri
    Inherits System.Windows.Forms.Form

#Region "Miscelaneous"
    ''' <summary>
    ''' Holds one set of eight source totals. Init chooses one instance, divides its fields by the
    ''' quantity and copies them into the initial-value boxes. Transport is kept as three parts
    ''' (TRA, Fraht, Santier), and their sum fills the combined transport field.
    ''' </summary>
    Public Class clsImputValoriCalculSporuri
        Public _valoareMateriale As Decimal = 0
        Public _valoareManopera As Decimal = 0
        Public _valoareUtilaj As Decimal = 0
        Public _valoareTRA As Decimal = 0
        Public _valoareFraht As Decimal = 0
        Public _valoareSantier As Decimal = 0
        ''' <summary>
        ''' Weight and hours are divided by the quantity in Init like the money fields, but the VAT
        ''' factor is never applied to them.
        ''' </summary>
        Public _GreutateMateriale As Decimal = 0
        Public _OreManopera As Decimal = 0

        ''' <summary>
        ''' Copies each argument into the field of the same name, with no checks, so zero or
        ''' negative totals pass through unchanged.
        ''' </summary>
        Public Sub New(ByVal valoareMateriale As Decimal, _
                      ByVal valoareManopera As Decimal, _
                      ByVal valoareUtilaj As Decimal, _
                      ByVal valoareTRA As Decimal, _
                      ByVal valoareFraht As Decimal, _
                      ByVal valoareSantier As Decimal, _
                      ByVal GreutateMateriale As Decimal, _
                      ByVal OreManopera As Decimal)
            _valoareMateriale = valoareMateriale
            _valoareManopera = valoareManopera
            _valoareUtilaj = valoareUtilaj

            _valoareTRA = valoareTRA
            _valoareFraht = valoareFraht
            _valoareSantier = valoareSantier

            _GreutateMateriale = GreutateMateriale
            _OreManopera = OreManopera

        End Sub
    End Class

#End Region

#Region "Propertii"

#End Region

#Region "Metode"

    ''' <summary>
    ''' Splits the target in txtValSporitaCheltuieliDirecte into fixed categories, which keep their
    ''' initial value, and scalable ones, which share one coefficient. Example: material 100 and
    ''' labour 50 are checked, equipment 30 and transport 20 are not, and the target is 250. The
    ''' fixed sum is 50 and the scalable sum is 150, so the coefficient is (250-50)/150 = 1.3333.
    ''' Material becomes 133.33 and labour 66.67, each with a spor of 33.33.
    ''' </summary>
    Private Sub CalculeazaValoriPeTipDinTotaluri()
        Dim valoareNesporitaMateriale As Decimal = 0
        Dim valoareNesporitaResurse As Decimal = 0
        ' The target is read once, before any field is rewritten, so later writes cannot change
        ' the value used for the coefficient.
        Dim val As Decimal = txtValSporitaCheltuieliDirecte.Valoare
        ' A category is fixed when its box is unchecked or its initial value is zero. It then
        ' keeps its initial value and a spor of 0, and its value goes into
        ' valoareNesporitaMateriale instead of the scalable sum valoareNesporitaResurse.
        If ckbCalculeazaSporMaterial.Checked = False OrElse txtValIniDirMaterial.Valoare = 0 Then
            valoareNesporitaMateriale += txtValIniDirMaterial.Valoare
            txtValSporitaDirMaterial.Valoare = txtValIniDirMaterial.Valoare
            txtSporMaterial.Valoare = 0
        Else
            valoareNesporitaResurse += txtValIniDirMaterial.Valoare
        End If
        If ckbCalculeazaSporManopera.Checked = False OrElse txtValIniDirManopera.Valoare = 0 Then
            valoareNesporitaMateriale += txtValIniDirManopera.Valoare
            txtValSporitaDirManopera.Valoare = txtValIniDirManopera.Valoare
            txtSporManopera.Valoare = 0
        Else
            valoareNesporitaResurse += txtValIniDirManopera.Valoare
        End If
        If ckbCalculeazaSporUtilaj.Checked = False OrElse txtValIniDirUtilaj.Valoare = 0 Then
            valoareNesporitaMateriale += txtValIniDirUtilaj.Valoare
            txtValSporitaDirUtilaj.Valoare = txtValIniDirUtilaj.Valoare
            txtSporUtilaj.Valoare = 0
        Else
            valoareNesporitaResurse += txtValIniDirUtilaj.Valoare
        End If
        ' Transport enters the sums either as the combined field or as its three detailed parts,
        ' never both, so it is not counted twice.
        If Me.chkTransportDetaliat.Checked = False Then
            If ckbCalculeazaSporTransport.Checked = False OrElse txtValIniDirTransport.Valoare = 0 Then
                valoareNesporitaMateriale += txtValIniDirTransport.Valoare
                txtValSporitaDirTransport.Valoare = txtValIniDirTransport.Valoare
                txtSporTransport.Valoare = 0
            Else
                valoareNesporitaResurse += txtValIniDirTransport.Valoare
            End If

        Else
            If ckbCalculeazaSporTransport_TRA.Checked = False OrElse txtValIniDirTransport_TRA.Valoare = 0 Then
                valoareNesporitaMateriale += txtValIniDirTransport_TRA.Valoare
                txtValSporitaDirTransport_TRA.Valoare = txtValIniDirTransport_TRA.Valoare
                txtSporTransport_TRA.Valoare = 0
            Else
                valoareNesporitaResurse += txtValIniDirTransport_TRA.Valoare
            End If

            If ckbCalculeazaSporTransport_Fraht.Checked = False OrElse txtValIniDirTransport_Fraht.Valoare = 0 Then
                valoareNesporitaMateriale += txtValIniDirTransport_Fraht.Valoare
                txtValSporitaDirTransport_Fraht.Valoare = txtValIniDirTransport_Fraht.Valoare
                txtSporTransport_Fraht.Valoare = 0
            Else
                valoareNesporitaResurse += txtValIniDirTransport_Fraht.Valoare
            End If
            If ckbCalculeazaSporTransport_Santier.Checked = False OrElse txtValIniDirTransport_Santier.Valoare = 0 Then
                valoareNesporitaMateriale += txtValIniDirTransport_Santier.Valoare
                txtValSporitaDirTransport_Santier.Valoare = txtValIniDirTransport_Santier.Valoare
                txtSporTransport_Santier.Valoare = 0
            Else
                valoareNesporitaResurse += txtValIniDirTransport_Santier.Valoare

            End If
        End If
        ' When the scalable sum is zero, no coefficient is computed, which avoids a division by
        ' zero, and the checked fields keep whatever they already held.
        If valoareNesporitaResurse <> 0 Then
            ' The fixed part of the target is removed first, so the scaled categories plus the
            ' fixed ones add up to the target again: 133.33 + 66.67 + 30 + 20 = 250.
            Dim Coeficient As Decimal = (val - valoareNesporitaMateriale) / valoareNesporitaResurse
            If ckbCalculeazaSporMaterial.Checked = True AndAlso txtValIniDirMaterial.Valoare <> 0 Then
                txtValSporitaDirMaterial.Valoare = txtValIniDirMaterial.Valoare * Coeficient
                ' The percentage comes straight from the coefficient: 1.25 gives 25 and 0.9 gives
                ' -10.
                txtSporMaterial.Valoare = (Coeficient - 1) * 100

            End If
            If ckbCalculeazaSporManopera.Checked = True AndAlso txtValIniDirManopera.Valoare <> 0 Then
                txtValSporitaDirManopera.Valoare = txtValIniDirManopera.Valoare * Coeficient
                txtSporManopera.Valoare = (Coeficient - 1) * 100

            End If
            If ckbCalculeazaSporUtilaj.Checked = True AndAlso txtValIniDirUtilaj.Valoare <> 0 Then
                txtValSporitaDirUtilaj.Valoare = txtValIniDirUtilaj.Valoare * Coeficient
                txtSporUtilaj.Valoare = (Coeficient - 1) * 100

            End If

            If Me.chkTransportDetaliat.Checked = False Then

                If ckbCalculeazaSporTransport.Checked = True AndAlso txtValIniDirTransport.Valoare <> 0 Then
                    txtValSporitaDirTransport.Valoare = txtValIniDirTransport.Valoare * Coeficient
                    txtSporTransport.Valoare = (Coeficient - 1) * 100
                Else
                    txtValSporitaDirTransport.Valoare = txtValIniDirTransport.Valoare
                    txtSporTransport.Valoare = 0

                    txtValSporitaDirTransport_TRA.Valoare = txtValIniDirTransport_TRA.Valoare
                    txtSporTransport_TRA.Valoare = 0

                    txtValSporitaDirTransport_Fraht.Valoare = txtValIniDirTransport_Fraht.Valoare
                    txtSporTransport_Fraht.Valoare = 0

                    txtValSporitaDirTransport_Santier.Valoare = txtValIniDirTransport_Santier.Valoare
                    txtSporTransport_Santier.Valoare = 0

                End If

            ElseIf Me.chkTransportDetaliat.Checked = True Then

                ' In detailed mode each transport part is scaled on its own with the same
                ' coefficient, and the combined transport field is not updated in this block.
                If ckbCalculeazaSporTransport_TRA.Checked = True AndAlso txtValIniDirTransport_TRA.Valoare <> 0 Then
                    Me.txtValSporitaDirTransport_TRA.Valoare = Me.txtValIniDirTransport_TRA.Valoare * Coeficient
                    Me.txtSporTransport_TRA.Valoare = (Coeficient - 1) * 100
                Else
                    Me.txtValSporitaDirTransport_TRA.Valoare = Me.txtValIniDirTransport_TRA.Valoare
                    Me.txtSporTransport_TRA.Valoare = 0

                End If

                If ckbCalculeazaSporTransport_Fraht.Checked = True AndAlso txtValIniDirTransport_Fraht.Valoare <> 0 Then
                    Me.txtValSporitaDirTransport_Fraht.Valoare = Me.txtValIniDirTransport_Fraht.Valoare * Coeficient
                    Me.txtSporTransport_Fraht.Valoare = (Coeficient - 1) * 100
                Else
                    Me.txtValSporitaDirTransport_Fraht.Valoare = Me.txtValIniDirTransport_Fraht.Valoare
                    Me.txtSporTransport_Fraht.Valoare = 0
                End If

                If ckbCalculeazaSporTransport_Santier.Checked = True AndAlso txtValIniDirTransport_Santier.Valoare <> 0 Then
                    Me.txtValSporitaDirTransport_Santier.Valoare = Me.txtValIniDirTransport_Santier.Valoare * Coeficient
                    Me.txtSporTransport_Santier.Valoare = (Coeficient - 1) * 100
                Else
                    Me.txtValSporitaDirTransport_Santier.Valoare = Me.txtValIniDirTransport_Santier.Valoare
                    Me.txtSporTransport_Santier.Valoare = 0
                End If

            End If


        End If

        ' Weight and hours are refreshed last, after every category percentage above is final.
        ModificaGreutateMaterialeDinSpor()
        ModificaOreManoperaDinSpor()

    End Sub


#End Region

#Region "Evenimente"
    ''' <summary>
    ''' After recalculating, the indexing field mirrors the material percentage, but only while it
    ''' is visible.
    ''' </summary>
    Private Sub CalculeazaPreturiPeTipDinPretArticol_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CalculeazaPreturiPeTipDinPretArticol.Click
        CalculeazaValoriPeTipDinTotaluri()
        If txtIndexareCantArticole.Visible = True Then
            txtIndexareCantArticole.Valoare = txtSporMaterial.Valoare
        End If
    End Sub

    ''' <summary>
    ''' Typing a new target total triggers the spread only once _activeazaEvenimentePeTextBoxuri is
    ''' True. In this file that flag is set by the txtIndexareCantArticole handler.
    ''' </summary>
    Private Sub txtValSporitaCheltuieliDirecte_ValoareModoficata(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValSporitaCheltuieliDirecte.ValoareModificata
        If _activeazaEvenimentePeTextBoxuri = True Then
            CalculeazaValoriPeTipDinTotaluri()

        End If
    End Sub



    ''' <summary>
    ''' Load only starts the timer, and the setup runs on its first tick.
    ''' </summary>
    Private Sub frmCalculSporuri_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True


    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is switched off first, so the setup below runs exactly once.
        Timer1.Enabled = False
        ' The unit/total choice is offered only for exactly one selected article with a non-zero
        ' quantity. This is the same condition under which Init divides by the quantity.
        bnlPUPT.Enabled = (_nrArticoleSelectate = 1 And _CantitateArticoleSelectate <> 0)
        bnlPUPT.Visible = (_nrArticoleSelectate = 1 And _CantitateArticoleSelectate <> 0)



        Dim formatNumarZecimale As String = GarneTo.Utilitare.SetariFormatare.getFormatNumere(GarneTo.Utilitare.SetariFormatare.NumarZecimalePretTotal)
        Dim formatNumarZecimaleUnit As String = GarneTo.Utilitare.SetariFormatare.getFormatNumere(GarneTo.Utilitare.SetariFormatare.NumarZecimalePretUnitar)

        ' Init has to run before the zero checks below, because those checks read the initial
        ' values that Init writes.
        Init()

        Me.txtValIniDirMaterial.NumberFormat = formatNumarZecimale
        ' Unchecking and disabling a zero-value category makes CalculeazaValoriPeTipDinTotaluri
        ' treat it as fixed, and the user cannot turn it back on.
        If Me.txtValIniDirMaterial.Valoare = 0 Then
            Me.txtValSporitaDirMaterial.Enabled = False
            Me.txtSporMaterial.Enabled = False
            Me.ckbCalculeazaSporMaterial.Enabled = False
            Me.ckbCalculeazaSporMaterial.Checked = False
        End If

        Me.txtValIniDirManopera.NumberFormat = formatNumarZecimale
        If Me.txtValIniDirManopera.Valoare = 0 Then
            Me.txtValSporitaDirManopera.Enabled = False
            Me.txtSporManopera.Enabled = False
            Me.ckbCalculeazaSporManopera.Enabled = False
            Me.ckbCalculeazaSporManopera.Checked = False
        End If

        Me.txtValIniDirUtilaj.NumberFormat = formatNumarZecimale
        If Me.txtValIniDirUtilaj.Valoare = 0 Then
            Me.txtValSporitaDirUtilaj.Enabled = False
            Me.txtSporUtilaj.Enabled = False
            Me.ckbCalculeazaSporUtilaj.Enabled = False
            Me.ckbCalculeazaSporUtilaj.Checked = False
        End If


        Me.txtValIniDirTransport.NumberFormat = formatNumarZecimale
        If Me.txtValIniDirTransport.Valoare = 0 Then
            Me.txtValSporitaDirTransport.Enabled = False
            Me.txtSporTransport.Enabled = False
            Me.ckbCalculeazaSporTransport.Enabled = False
            Me.ckbCalculeazaSporTransport.Checked = False

        End If
        Me.txtValIniDirTransport_TRA.NumberFormat = formatNumarZecimale
        If Me.txtValIniDirTransport_TRA.Valoare = 0 Then
            Me.txtValSporitaDirTransport_TRA.Enabled = False
            Me.txtSporTransport_TRA.Enabled = False
            Me.ckbCalculeazaSporTransport_TRA.Enabled = False
            Me.ckbCalculeazaSporTransport_TRA.Checked = False

        End If
        Me.txtValIniDirTransport_Fraht.NumberFormat = formatNumarZecimale
        If Me.txtValIniDirTransport_Fraht.Valoare = 0 Then
            Me.txtValSporitaDirTransport_Fraht.Enabled = False
            Me.txtSporTransport_Fraht.Enabled = False
            Me.ckbCalculeazaSporTransport_Fraht.Enabled = False
            Me.ckbCalculeazaSporTransport_Fraht.Checked = False

        End If
        Me.txtValIniDirTransport_Santier.NumberFormat = formatNumarZecimale
        If Me.txtValIniDirTransport_Santier.Valoare = 0 Then
            Me.txtValSporitaDirTransport_Santier.Enabled = False
            Me.txtSporTransport_Santier.Enabled = False
            Me.ckbCalculeazaSporTransport_Santier.Enabled = False
            Me.ckbCalculeazaSporTransport_Santier.Checked = False

        End If

        Me.txtValIniGreutate.NumberFormat = formatNumarZecimale
        Me.txtValIniOre.NumberFormat = formatNumarZecimale

        Me.txtValIniCheltuieliDirecte.NumberFormat = formatNumarZecimale
        Me.txtValSporitaDirMaterial.NumberFormat = formatNumarZecimale
        Me.txtValSporitaDirManopera.NumberFormat = formatNumarZecimale
        Me.txtValSporitaDirUtilaj.NumberFormat = formatNumarZecimale
        Me.txtValSporitaDirTransport.NumberFormat = formatNumarZecimale
        Me.txtValSporitaDirTransport_TRA.NumberFormat = formatNumarZecimale
        Me.txtValSporitaDirTransport_Fraht.NumberFormat = formatNumarZecimale
        Me.txtValSporitaDirTransport_Santier.NumberFormat = formatNumarZecimale

        Me.txtValSporitaCheltuieliDirecte.NumberFormat = formatNumarZecimale
        Me.txtValSporitaGreutate.NumberFormat = formatNumarZecimale
        Me.txtValSporitaOre.NumberFormat = formatNumarZecimale


        ' Percentage fields use the unit-price decimal format, while all money, weight and hour
        ' fields above use the total-price format.
        Me.txtSporMaterial.NumberFormat = formatNumarZecimaleUnit
        Me.txtSporManopera.NumberFormat = formatNumarZecimaleUnit
        Me.txtSporUtilaj.NumberFormat = formatNumarZecimaleUnit
        Me.txtSporTransport.NumberFormat = formatNumarZecimaleUnit
        Me.txtSporTransport_Fraht.NumberFormat = formatNumarZecimaleUnit
        Me.txtSporTransport_Santier.NumberFormat = formatNumarZecimaleUnit
        Me.txtSporTransport_TRA.NumberFormat = formatNumarZecimaleUnit
        Me.txtIndexareCantArticole.NumberFormat = formatNumarZecimaleUnit
        ' The registry is read last. If the stored choice differs from the current radio state,
        ' the CheckedChanged handler runs Init again in the restored mode.
        incarcareSetariRegistry()


    End Sub

    ''' <summary>
    ''' Reads the stored boolean and sets the two radio buttons to opposite states, so exactly one
    ''' of them is checked.
    ''' </summary>
    Private Sub incarcareSetariRegistry()
        Dim CalculSporesc_pretUnitar As Boolean
        CalculSporesc_pretUnitar = GarneTo.Utilitare.Optim.getBoolValue( _
                                                                            GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("\Editor Deviz\Calcul Sporuri", "Calculeaza Pret Unitar"))

        Me.rbtSporestePretUnitar.Checked = CalculSporesc_pretUnitar

        Me.rbtSporestePretTotal.Checked = Not CalculSporesc_pretUnitar


    End Sub
    ''' <summary>
    ''' Writes the same key and value name that incarcareSetariRegistry reads, storing whether
    ''' unit-price mode is selected.
    ''' </summary>
    Private Sub salveazaSetariRegistry()
        GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("\Editor Deviz\Calcul Sporuri", "Calculeaza Pret Unitar") = rbtSporestePretUnitar.Checked

    End Sub
    ''' <summary>
    ''' The preference is saved only when validation succeeds. Setting DialogResult then closes the
    ''' form when it is shown modally.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If ValidareImputuri() = True Then
            salveazaSetariRegistry()
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Cancel closes the form without saving the unit/total preference.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Function ValidareImputuri() As Boolean
        Dim bResult As Boolean = True


        Return bResult

    End Function

    ''' <summary>
    ''' Any of these five option controls changes which snapshot, divisor or VAT factor applies, so
    ''' each one rebuilds the initial values through Init.
    ''' </summary>
    Private Sub chkTipSporire_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSporestePretTotalCuRecapitulatie.CheckedChanged, chkIncludeTVA.CheckedChanged, chkSporesteValoareInclusivResursaDinLista.CheckedChanged, rbtSporestePretUnitar.CheckedChanged, rbtSporestePretTotal.CheckedChanged
        Init()

    End Sub

    ''' <summary>
    ''' Rebuilds every initial-value field from the selected snapshot, then recomputes the total
    ''' direct costs and refreshes the dependent fields. It runs on the first timer tick and again
    ''' on every option change.
    ''' </summary>
    Private Sub Init()

        ' Without the base snapshot, the method returns before touching any field.
        If _valoareCuResrusaListaFaraRecap Is Nothing Then Exit Sub

        Dim nrCantitati As Decimal = 1
        ' The divisor stays 1 unless unit-price mode is on with one article of non-zero quantity.
        ' Example: a quantity of 4 turns a material total of 1000 into 250 per unit.
        If rbtSporestePretUnitar.Checked = True And _CantitateArticoleSelectate <> 0 And _nrArticoleSelectate = 1 Then
            nrCantitati = _CantitateArticoleSelectate
        End If

        Dim valoareSelectata As clsImputValoriCalculSporuri
        ' The list checkbox chooses between the snapshots with and without the list resource. The
        ' recap checkbox then picks the recap variant only if it exists, and otherwise falls back
        ' to the one without recap.
        If chkSporesteValoareInclusivResursaDinLista.Checked = True Then
            If chkSporestePretTotalCuRecapitulatie.Checked = True AndAlso _valoareCuResrusaListaCuRecap IsNot Nothing Then
                valoareSelectata = _valoareCuResrusaListaCuRecap
            Else
                valoareSelectata = _valoareCuResrusaListaFaraRecap
            End If
        Else
            If chkSporestePretTotalCuRecapitulatie.Checked = True AndAlso _valoareFaraResrusaListaCuRecap IsNot Nothing Then
                valoareSelectata = _valoareFaraResrusaListaCuRecap
            Else
                valoareSelectata = _valoareFaraResrusaListaFaraRecap
            End If
        End If
        If valoareSelectata IsNot Nothing Then
            With valoareSelectata
                txtValIniDirMaterial.Valoare = ._valoareMateriale / nrCantitati
                txtValIniDirManopera.Valoare = ._valoareManopera / nrCantitati
                txtValIniDirUtilaj.Valoare = ._valoareUtilaj / nrCantitati
                ' The combined transport field is the per-unit sum of the three parts, so it
                ' matches the detailed fields before VAT is applied.
                txtValIniDirTransport.Valoare = ((._valoareTRA + ._valoareFraht + ._valoareSantier) / nrCantitati)
                txtValIniDirTransport_TRA.Valoare = (._valoareTRA / nrCantitati)
                txtValIniDirTransport_Fraht.Valoare = (._valoareFraht / nrCantitati)
                txtValIniDirTransport_Santier.Valoare = (._valoareSantier / nrCantitati)

                txtValIniGreutate.Valoare = ._GreutateMateriale / nrCantitati
                txtValIniOre.Valoare = ._OreManopera / nrCantitati
                ' VAT is applied as a factor to every money field after the division by quantity.
                ' For example, _TVA = 19 multiplies each value by 1.19.
                If chkIncludeTVA.Checked = True Then
                    txtValIniDirMaterial.Valoare *= 1 + _TVA / 100
                    txtValIniDirManopera.Valoare *= 1 + _TVA / 100
                    txtValIniDirUtilaj.Valoare *= 1 + _TVA / 100
                    txtValIniDirTransport.Valoare *= 1 + _TVA / 100
                    txtValIniDirTransport_TRA.Valoare *= 1 + _TVA / 100
                    txtValIniDirTransport_Fraht.Valoare *= 1 + _TVA / 100
                    txtValIniDirTransport_Santier.Valoare *= 1 + _TVA / 100
                End If
            End With
        End If
        ' The direct-cost total adds the combined transport field rather than its parts, so it is
        ' the same in both transport modes. It is computed even when no snapshot was selected,
        ' from whatever the fields already hold.
        txtValIniCheltuieliDirecte.Valoare = ( _
         txtValIniDirMaterial.Valoare + _
         txtValIniDirManopera.Valoare + _
         txtValIniDirUtilaj.Valoare + _
         txtValIniDirTransport.Valoare)

        ' These calls come after every initial value and the total are set, so they work from the
        ' new base values.
        Me.ModificaValoareDinSporMaterial()
        Me.ModificaValoareDinSporManopera()
        Me.ModificaValoareDinSporUtilaj()
        Me.ModificaValoareDinSporTransport()
        Me.ModificaValoareDinSporTransport_TRA()
        Me.ModificaValoareDinSporTransport_Fraht()
        Me.ModificaValoareDinSporTransport_Santier()

        Me.ModificaGreutateMaterialeDinSpor()
        Me.ModificaOreManoperaDinSpor()

    End Sub
    ''' <summary>
    ''' The keypad decimal key is swallowed and replaced by the current culture's separator, so a
    ''' comma culture gets "," instead of ".". Returning True stops the original key from being
    ''' handled as well.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.Decimal
                Windows.Forms.SendKeys.Send(System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                Return True

        End Select

        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

    ''' <summary>
    ''' Turns on the guard for the target-total handler and copies the indexing percentage into the
    ''' four main spor fields. The three detailed transport parts are not set here.
    ''' </summary>
    Private Sub txtIndexareCantArticole_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIndexareCantArticole.ValoareInModificare
        _activeazaEvenimentePeTextBoxuri = True

        Me.txtSporMaterial.Valoare = Me.txtIndexareCantArticole.Valoare
        Me.txtSporManopera.Valoare = Me.txtIndexareCantArticole.Valoare
        Me.txtSporUtilaj.Valoare = Me.txtIndexareCantArticole.Valoare
        Me.txtSporTransport.Valoare = Me.txtIndexareCantArticole.Valoare
    End Sub

    ''' <summary>
    ''' m_btnradioActiv becomes 1 in combined transport mode and 2 in detailed mode.
    ''' </summary>
    Private Sub chkTransportDetaliat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTransportDetaliat.CheckedChanged
        If Me.chkTransportDetaliat.Checked = False Then
            m_btnradioActiv = 1
        Else m_btnradioActiv = 2
        End If

        Me.pnlTransportDetaliat.Visible = Me.chkTransportDetaliat.Checked
        ' The form and panVal grow or shrink by the panel height relative to their current size,
        ' so the layout stays right only while each check is followed by an uncheck.
        If Me.chkTransportDetaliat.Checked = True Then
            Me.Height += Me.pnlTransportDetaliat.Height
            Me.panVal.Height += Me.pnlTransportDetaliat.Height
        Else
            Me.Height -= Me.pnlTransportDetaliat.Height
            Me.panVal.Height -= Me.pnlTransportDetaliat.Height
        End If

        ' Each of the four transport freeze handlers is re-run with this event's arguments to
        ' match the new mode.
        ckbIngheataSporTr_CheckedChanged(sender, e)
        ckbIngheataSporTr_TRA_CheckedChanged(sender, e)
        ckbIngheataSporTr_Fraht_CheckedChanged(sender, e)
        ckbIngheataSporTr_Santier_CheckedChanged(sender, e)

    End Sub

#End Region

#Region "Proprietati"
    Public WriteOnly Property textLabelcheltuieliDirecte() As String
        Set(ByVal value As String)
            lblValoareCheltuieliDirecte.Text = value
        End Set
    End Property
    Public WriteOnly Property VizibilitatePanouTipPretUnitarTotal() As Boolean
        Set(ByVal value As Boolean)
            bnlPUPT.Visible = value
        End Set
    End Property
    Public ReadOnly Property SporMaterial() As Decimal
        Get
            Return txtSporMaterial.Valoare
        End Get
    End Property


    Public ReadOnly Property SporManopera() As Decimal
        Get
            Return txtSporManopera.Valoare
        End Get
    End Property

    Public ReadOnly Property SporUtilaj() As Decimal
        Get
            Return txtSporUtilaj.Valoare
        End Get
    End Property

    Public ReadOnly Property SporTransport() As Decimal
        Get
            Return txtSporTransport.Valoare
        End Get
    End Property

    Public ReadOnly Property SporTransport_TRA() As Decimal
        Get
            Return txtSporTransport_TRA.Valoare
        End Get
    End Property
    Public ReadOnly Property SporTransport_Fraht() As Decimal
        Get
            Return txtSporTransport_Fraht.Valoare
        End Get
    End Property
    Public ReadOnly Property SporTransport_Santier() As Decimal
        Get
            Return txtSporTransport_Santier.Valoare
        End Get
    End Property

    Public ReadOnly Property SporesteResurseDinLista() As Boolean
        Get
            Return chkSporesteValoareInclusivResursaDinLista.Checked
        End Get
    End Property

    ''' <summary>
    ''' Ratio of the increased total to the initial total, for example 250 / 200 = 1.25. It returns
    ''' 0 when the initial total is zero, to avoid a division by zero.
    ''' </summary>
    Public ReadOnly Property ValoareIndexareCantitate() As Decimal
        Get
            If txtValIniCheltuieliDirecte.Valoare <> 0 Then
                Return (txtValSporitaCheltuieliDirecte.Valoare) / (txtValIniCheltuieliDirecte.Valoare)
            Else : Return 0
            End If
        End Get
    End Property

    Public ReadOnly Property ProcentIndexareCantitateArticole() As Decimal
        Get
            Return txtIndexareCantArticole.Valoare
        End Get
    End Property

#End Region



    ''' <summary>
    ''' Each member has an explicit value from 0 to 3, so the numbers stay fixed even if members are
    ''' reordered.
    ''' </summary>
    Enum TipSporireValori
        CalculSporPreturi = 0
        CalculSporCantitati = 1
        IndexareCantitateArticol = 2
        IndexareConsumuriResurseArticol = 3
    End Enum

End Class
