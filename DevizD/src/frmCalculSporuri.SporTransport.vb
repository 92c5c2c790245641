' Keeps each cost group's increase percentage and increased value consistent, for material,
' labour, equipment, transport and the transport parts _TRA, _Fraht and _Santier. A percentage
' comes from a value as (increased / initial - 1) * 100, and a value comes from a percentage as (1
' + percentage / 100) * initial. After either, CalculeazaValoareArticol re-sums the direct-cost
' total. Change handlers run these only while _activeazaEvenimentePeTextBoxuri is set, and the two
' buttons run every group in a fixed order before reconciling the transport total with its parts.
' The calculate check boxes decide which boxes are editable, and that read-only state decides
' which way transport is synchronised.
Imports GarneTo.Utilitare

Partial Public Class frmCalculSporuri
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Derives the _TRA percentage from its increased value. Example: initial 200 and increased 230
    ''' give (230 / 200 - 1) * 100 = 15, while initial 200 and increased 200 give 0.
    ''' </summary>
    Private Sub ModificaSporDinValoareTransport_TRA()

        ' A zero initial value would make the ratio divide by zero, so the percentage is set
        ' straight to 0 instead.
        If Me.txtValIniDirTransport_TRA.Valoare = 0 Then
            Me.txtSporTransport_TRA.Valoare = 0
        Else
            ' With ckbPretInitial_dif_PretFinal checked, the numbers parsed from the two boxes'
            ' Text are compared first. If they are equal, the percentage is forced to exactly 0;
            ' otherwise the ratio formula is used. With the box unchecked, the formula is always
            ' applied.
            If Me.ckbPretInitial_dif_PretFinal.Checked = True AndAlso Optim.getDecimalValue(Me.txtValSporitaDirTransport_TRA.Text) <> Optim.getDecimalValue(Me.txtValIniDirTransport_TRA.Text) Then
                Me.txtSporTransport_TRA.Valoare = ((Me.txtValSporitaDirTransport_TRA.Valoare / Me.txtValIniDirTransport_TRA.Valoare) - 1) * 100
            ElseIf Me.ckbPretInitial_dif_PretFinal.Checked = True AndAlso Optim.getDecimalValue(Me.txtValSporitaDirTransport_TRA.Text) = Optim.getDecimalValue(Me.txtValIniDirTransport_TRA.Text) Then
                Me.txtSporTransport_TRA.Valoare = 0
            ElseIf Me.ckbPretInitial_dif_PretFinal.Checked = False Then
                Me.txtSporTransport_TRA.Valoare = ((Me.txtValSporitaDirTransport_TRA.Valoare / Me.txtValIniDirTransport_TRA.Valoare) - 1) * 100
            End If
        End If

        ' Runs after every branch, including the zero-initial case, so the direct-cost total is
        ' refreshed whenever this percentage is recalculated.
        Me.CalculeazaValoareArticol()
    End Sub
    ''' <summary>
    ''' Same rule as ModificaSporDinValoareTransport_TRA, applied to the _Fraht initial, increased
    ''' and percentage boxes.
    ''' </summary>
    Private Sub ModificaSporDinValoareTransport_Fraht()

        If Me.txtValIniDirTransport_Fraht.Valoare = 0 Then
            Me.txtSporTransport_Fraht.Valoare = 0
        Else
            If Me.ckbPretInitial_dif_PretFinal.Checked = True AndAlso Optim.getDecimalValue(Me.txtValSporitaDirTransport_Fraht.Text) <> Optim.getDecimalValue(Me.txtValIniDirTransport_Fraht.Text) Then
                Me.txtSporTransport_Fraht.Valoare = ((Me.txtValSporitaDirTransport_Fraht.Valoare / Me.txtValIniDirTransport_Fraht.Valoare) - 1) * 100
            ElseIf Me.ckbPretInitial_dif_PretFinal.Checked = True AndAlso Optim.getDecimalValue(Me.txtValSporitaDirTransport_Fraht.Text) = Optim.getDecimalValue(Me.txtValIniDirTransport_Fraht.Text) Then
                Me.txtSporTransport_Fraht.Valoare = 0
            ElseIf Me.ckbPretInitial_dif_PretFinal.Checked = False Then
                Me.txtSporTransport_Fraht.Valoare = ((Me.txtValSporitaDirTransport_Fraht.Valoare / Me.txtValIniDirTransport_Fraht.Valoare) - 1) * 100
            End If
        End If

        Me.CalculeazaValoareArticol()
    End Sub
    ''' <summary>
    ''' Same rule as ModificaSporDinValoareTransport_TRA, applied to the _Santier initial, increased
    ''' and percentage boxes.
    ''' </summary>
    Private Sub ModificaSporDinValoareTransport_Santier()

        If Me.txtValIniDirTransport_Santier.Valoare = 0 Then
            Me.txtSporTransport_Santier.Valoare = 0
        Else
            If Me.ckbPretInitial_dif_PretFinal.Checked = True AndAlso Optim.getDecimalValue(Me.txtValSporitaDirTransport_Santier.Text) <> Optim.getDecimalValue(Me.txtValIniDirTransport_Santier.Text) Then
                Me.txtSporTransport_Santier.Valoare = ((Me.txtValSporitaDirTransport_Santier.Valoare / Me.txtValIniDirTransport_Santier.Valoare) - 1) * 100
            ElseIf Me.ckbPretInitial_dif_PretFinal.Checked = True AndAlso Optim.getDecimalValue(Me.txtValSporitaDirTransport_Santier.Text) = Optim.getDecimalValue(Me.txtValIniDirTransport_Santier.Text) Then
                Me.txtSporTransport_Santier.Valoare = 0
            ElseIf Me.ckbPretInitial_dif_PretFinal.Checked = False Then
                Me.txtSporTransport_Santier.Valoare = ((Me.txtValSporitaDirTransport_Santier.Valoare / Me.txtValIniDirTransport_Santier.Valoare) - 1) * 100
            End If
        End If

        Me.CalculeazaValoareArticol()
    End Sub

    ''' <summary>
    ''' An edited increased value recomputes its percentage only while
    ''' _activeazaEvenimentePeTextBoxuri is set, so values assigned with the flag cleared leave the
    ''' percentage untouched. The same event is also handled by
    ''' txtValSporitaDirRes_ValoareInModificare, which recomputes the total under the same flag.
    ''' </summary>
    Private Sub txtValSporitaDirMat_ValoareInModificare(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValSporitaDirMaterial.ValoareInModificare
        'Valori Calculate (Sporite) Materiale
        If Me._activeazaEvenimentePeTextBoxuri Then
            Me.ModificaSporDinValoareMaterial()
        End If
    End Sub
    Private Sub txtValSporitaDirMan_ValoareInModificare(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValSporitaDirManopera.ValoareInModificare
        'Valori Calculate (Sporite) Manopera
        If Me._activeazaEvenimentePeTextBoxuri Then
            Me.ModificaSporDinValoareManopera()
        End If
    End Sub
    Private Sub txtValSporitaDirUti_ValoareInModificare(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValSporitaDirUtilaj.ValoareInModificare
        'Valori Calculate (Sporite) Utilaj
        If Me._activeazaEvenimentePeTextBoxuri Then
            Me.ModificaSporDinValoareUtilaj()
        End If
    End Sub
    ''' <summary>
    ''' The percentage update is gated by the flag, but the split into parts runs every time.
    ''' SetareValoareDefalcateDinTransport itself writes only while the total box is editable.
    ''' </summary>
    Private Sub txtValSporitaDirTransport_ValoareInModificare(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValSporitaDirTransport.ValoareInModificare
        'Valori Calculate (Sporite) Transport
        If Me._activeazaEvenimentePeTextBoxuri Then
            Me.ModificaSporDinValoareTransport()
        End If
        Me.SetareValoareDefalcateDinTransport()
    End Sub
    ''' <summary>
    ''' A change to any transport part re-sums the total outside the flag check.
    ''' SetareValoareTransportDinDefalcate writes only when at least one part box is editable.
    ''' </summary>
    Private Sub txtValSporitaDirTransport_TRA_ValoareInModificare(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValSporitaDirTransport_TRA.ValoareInModificare
        'Valori Calculate (Sporite) Transport
        If Me._activeazaEvenimentePeTextBoxuri Then
            Me.ModificaSporDinValoareTransport_TRA()
        End If
        Me.SetareValoareTransportDinDefalcate()
    End Sub
    Private Sub txtValSporitaDirTransport_Fraht_ValoareInModificare(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValSporitaDirTransport_Fraht.ValoareInModificare
        'Valori Calculate (Sporite) Transport
        If Me._activeazaEvenimentePeTextBoxuri Then
            Me.ModificaSporDinValoareTransport_Fraht()
        End If
        Me.SetareValoareTransportDinDefalcate()
    End Sub
    Private Sub txtValSporitaDirTransport_Santier_ValoareInModificare(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValSporitaDirTransport_Santier.ValoareInModificare
        'Valori Calculate (Sporite) Transport
        If Me._activeazaEvenimentePeTextBoxuri Then
            Me.ModificaSporDinValoareTransport_Santier()
        End If
        Me.SetareValoareTransportDinDefalcate()
    End Sub

    ''' <summary>
    ''' Sets the increased transport total to the sum of the three increased parts. For example,
    ''' parts of 360, 120 and 60 give 540.
    ''' </summary>
    Private Sub SetareValoareTransportDinDefalcate()
        ' Acts only when at least one part is editable. The check-box handlers below make the
        ' total editable only with chkTransportDetaliat unchecked, and the parts editable only
        ' with it checked. So, as those handlers set things, only one direction of synchronisation
        ' writes.
        If (Not Me.txtValSporitaDirTransport_Fraht.ReadOnly) Or _
            (Not Me.txtValSporitaDirTransport_TRA.ReadOnly) Or _
            (Not Me.txtValSporitaDirTransport_Santier.ReadOnly) Then
            Me.txtValSporitaDirTransport.Valoare = Me.txtValSporitaDirTransport_TRA.Valoare + Me.txtValSporitaDirTransport_Fraht.Valoare + Me.txtValSporitaDirTransport_Santier.Valoare
        End If
    End Sub
    ''' <summary>
    ''' Spreads the increased total over the parts in proportion to their initial values. Example:
    ''' an initial total of 500 raised to 600 gives a factor of 1.2, so a _TRA initial of 300
    ''' becomes 360.
    ''' </summary>
    Private Sub SetareValoareDefalcateDinTransport()
        If Me.txtValSporitaDirTransport.ReadOnly = False Then
            ' A zero initial total leaves the parts as they are rather than dividing by zero.
            If Me.txtValIniDirTransport.Valoare <> 0 Then
                Dim sporTransportTotal As Decimal = Me.txtValSporitaDirTransport.Valoare / Me.txtValIniDirTransport.Valoare
                Me.txtValSporitaDirTransport_TRA.Valoare = sporTransportTotal * Me.txtValIniDirTransport_TRA.Valoare
                ' _TRA is always rescaled here. _Fraht and _Santier are rescaled only when their
                ' calculate boxes are checked, and those boxes are forced off outside
                ' CalculSporPreturi.
                If Me.ckbCalculeazaSporTransport_Fraht.Checked = True Then
                    Me.txtValSporitaDirTransport_Fraht.Valoare = sporTransportTotal * Me.txtValIniDirTransport_Fraht.Valoare
                End If
                If Me.ckbCalculeazaSporTransport_Santier.Checked = True Then
                    Me.txtValSporitaDirTransport_Santier.Valoare = sporTransportTotal * Me.txtValIniDirTransport_Santier.Valoare
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Handles the increased-value events of the four main groups, so an edit to any of them
    ''' recomputes the direct-cost total while _activeazaEvenimentePeTextBoxuri is set.
    ''' </summary>
    Private Sub txtValSporitaDirRes_ValoareInModificare(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValSporitaDirManopera.ValoareInModificare, txtValSporitaDirUtilaj.ValoareInModificare, txtValSporitaDirTransport.ValoareInModificare, txtValSporitaDirMaterial.ValoareInModificare
        If Me._activeazaEvenimentePeTextBoxuri Then
            Me.CalculeazaValoareArticol()
        End If
    End Sub
    ''' <summary>
    ''' Only the four main groups are summed. The transport parts reach this total only through
    ''' txtValSporitaDirTransport.
    ''' </summary>
    Private Sub CalculeazaValoareArticol()
        Me.txtValSporitaCheltuieliDirecte.Valoare = Me.txtValSporitaDirMaterial.Valoare + Me.txtValSporitaDirManopera.Valoare + Me.txtValSporitaDirUtilaj.Valoare + Me.txtValSporitaDirTransport.Valoare
    End Sub
    ''' <summary>
    ''' Derives every percentage from the current values first, then updates weight and hours. In
    ''' CalculSporCantitati, ModificaGreutateMaterialeDinSpor then overwrites the _Fraht and
    ''' _Santier percentages and values from the material percentage.
    ''' </summary>
    Private Sub btnCalculeazaSporuriDinPret_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalculeazaSporuriDinPret.Click
        Me.ModificaSporDinValoareMaterial()
        Me.ModificaSporDinValoareManopera()
        Me.ModificaSporDinValoareUtilaj()
        Me.ModificaSporDinValoareTransport()
        Me.ModificaSporDinValoareTransport_TRA()
        Me.ModificaSporDinValoareTransport_Fraht()
        Me.ModificaSporDinValoareTransport_Santier()

        Me.ModificaGreutateMaterialeDinSpor()
        Me.ModificaOreManoperaDinSpor()

        ' Transport is reconciled last. Parts are summed into the total when a part is editable,
        ' then the total is spread into the parts when the total is editable.
        Me.SetareValoareTransportDinDefalcate()
        Me.SetareValoareDefalcateDinTransport()
    End Sub

    ''' <summary>
    ''' Example: a percentage of 15 on an initial 200 gives (1 + 15 / 100) * 200 = 230. Nothing is
    ''' divided by an input here, so a zero initial value simply yields 0.
    ''' </summary>
    Private Sub ModificaValoareDinSporMaterial()
        Me.txtValSporitaDirMaterial.Valoare = (1 + Me.txtSporMaterial.Valoare / 100) * Me.txtValIniDirMaterial.Valoare
        Me.CalculeazaValoareArticol()
    End Sub
    Private Sub ModificaValoareDinSporManopera()
        Me.txtValSporitaDirManopera.Valoare = (1 + Me.txtSporManopera.Valoare / 100) * Me.txtValIniDirManopera.Valoare
        Me.CalculeazaValoareArticol()
    End Sub
    Private Sub ModificaValoareDinSporUtilaj()
        Me.txtValSporitaDirUtilaj.Valoare = (1 + Me.txtSporUtilaj.Valoare / 100) * Me.txtValIniDirUtilaj.Valoare
        Me.CalculeazaValoareArticol()
    End Sub
    Private Sub ModificaValoareDinSporTransport()
        Me.txtValSporitaDirTransport.Valoare = (1 + Me.txtSporTransport.Valoare / 100) * Me.txtValIniDirTransport.Valoare
        Me.CalculeazaValoareArticol()
    End Sub
    ''' <summary>
    ''' The transport-part variants use the same formula. This method does not itself update
    ''' txtValSporitaDirTransport; SetareValoareTransportDinDefalcate does that.
    ''' </summary>
    Private Sub ModificaValoareDinSporTransport_TRA()
        Me.txtValSporitaDirTransport_TRA.Valoare = (1 + Me.txtSporTransport_TRA.Valoare / 100) * Me.txtValIniDirTransport_TRA.Valoare
        Me.CalculeazaValoareArticol()
    End Sub
    Private Sub ModificaValoareDinSporTransport_Fraht()
        Me.txtValSporitaDirTransport_Fraht.Valoare = (1 + Me.txtSporTransport_Fraht.Valoare / 100) * Me.txtValIniDirTransport_Fraht.Valoare
        Me.CalculeazaValoareArticol()
    End Sub
    Private Sub ModificaValoareDinSporTransport_Santier()
        Me.txtValSporitaDirTransport_Santier.Valoare = (1 + Me.txtSporTransport_Santier.Valoare / 100) * Me.txtValIniDirTransport_Santier.Valoare
        Me.CalculeazaValoareArticol()
    End Sub

    ''' <summary>
    ''' For the three quantity-type modes, the material weight is scaled by the material percentage;
    ''' for example, a weight of 1000 at 15 gives 1150. Any other mode copies the initial weight
    ''' unchanged.
    ''' </summary>
    Private Sub ModificaGreutateMaterialeDinSpor()
        Select Case Me._tipSporire
            Case TipSporireValori.CalculSporCantitati, TipSporireValori.IndexareCantitateArticol, TipSporireValori.IndexareConsumuriResurseArticol
                Me.txtValSporitaGreutate.Valoare = Me.txtValIniGreutate.Valoare * (1 + (Me.txtSporMaterial.Valoare / 100))
            Case Else
                Me.txtValSporitaGreutate.Valoare = Me.txtValIniGreutate.Valoare
        End Select
        ' In CalculSporCantitati, the _Fraht and _Santier percentages follow the material
        ' percentage, and their increased values are recomputed from it straight away.
        If Me._tipSporire = TipSporireValori.CalculSporCantitati Then
            Me.txtSporTransport_Fraht.Valoare = Me.txtSporMaterial.Valoare
            Me.ModificaValoareDinSporTransport_Fraht()
            Me.txtSporTransport_Santier.Valoare = Me.txtSporMaterial.Valoare
            Me.ModificaValoareDinSporTransport_Santier()
        End If
    End Sub
    ''' <summary>
    ''' Applies the same mode rule to labour hours, driven by the labour percentage; for example, 40
    ''' hours at 10 give 44.
    ''' </summary>
    Private Sub ModificaOreManoperaDinSpor()
        Select Case Me._tipSporire
            Case TipSporireValori.CalculSporCantitati, TipSporireValori.IndexareCantitateArticol, TipSporireValori.IndexareConsumuriResurseArticol
                Me.txtValSporitaOre.Valoare = Me.txtValIniOre.Valoare * (1 + (Me.txtSporManopera.Valoare / 100))
            Case Else
                Me.txtValSporitaOre.Valoare = Me.txtValIniOre.Valoare
        End Select
    End Sub

    ''' <summary>
    ''' An edited percentage recomputes the matching increased value, and through it the total, only
    ''' while _activeazaEvenimentePeTextBoxuri is set.
    ''' </summary>
    Private Sub txtSporMat_ValoareInModificare(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSporMaterial.ValoareInModificare
        'Sporuri calculate Material
        If Me._activeazaEvenimentePeTextBoxuri Then
            Me.ModificaValoareDinSporMaterial()
        End If
    End Sub
    Private Sub txtSporMan_ValoareInModificare(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSporManopera.ValoareInModificare
        'Sporuri calculate Manopera
        If Me._activeazaEvenimentePeTextBoxuri Then
            Me.ModificaValoareDinSporManopera()
        End If
    End Sub
    Private Sub txtSporUti_ValoareInModificare(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSporUtilaj.ValoareInModificare
        'Sporuri calculate Utilaj
        If Me._activeazaEvenimentePeTextBoxuri Then
            Me.ModificaValoareDinSporUtilaj()
        End If
    End Sub
    Private Sub txtSporTr_ValoareInModificare(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSporTransport.ValoareInModificare
        'Sporuri calculate Transport
        If Me._activeazaEvenimentePeTextBoxuri Then
            Me.ModificaValoareDinSporTransport()
        End If
    End Sub
    Private Sub txtSporTr_TRA_ValoareInModificare(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSporTransport_TRA.ValoareInModificare
        'Sporuri calculate Transport
        If Me._activeazaEvenimentePeTextBoxuri Then
            Me.ModificaValoareDinSporTransport_TRA()
        End If
    End Sub
    Private Sub txtSporTr_Fraht_ValoareInModificare(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSporTransport_Fraht.ValoareInModificare
        'Sporuri calculate Transport
        If Me._activeazaEvenimentePeTextBoxuri Then
            Me.ModificaValoareDinSporTransport_Fraht()
        End If
    End Sub
    Private Sub txtSporTr_Santier_ValoareInModificare(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSporTransport_Santier.ValoareInModificare
        'Sporuri calculate Transport
        If Me._activeazaEvenimentePeTextBoxuri Then
            Me.ModificaValoareDinSporTransport_Santier()
        End If
    End Sub
    ''' <summary>
    ''' Works as the reverse of btnCalculeazaSporuriDinPret_Click: values are derived from
    ''' percentages first, then weight, hours and the transport reconciliation follow in the same
    ''' order.
    ''' </summary>
    Private Sub btnCalculeazaPreturiDinSpor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalculeazaPreturiDinSpor.Click
        Me.ModificaValoareDinSporMaterial()
        Me.ModificaValoareDinSporManopera()
        Me.ModificaValoareDinSporUtilaj()
        Me.ModificaValoareDinSporTransport()
        Me.ModificaValoareDinSporTransport_TRA()
        Me.ModificaValoareDinSporTransport_Fraht()
        Me.ModificaValoareDinSporTransport_Santier()
        ' Runs after the _Fraht and _Santier values were computed from their own percentages, so
        ' in CalculSporCantitati the material percentage wins for those two parts.
        Me.ModificaGreutateMaterialeDinSpor()
        Me.ModificaOreManoperaDinSpor()
        Me.SetareValoareTransportDinDefalcate()
        Me.SetareValoareDefalcateDinTransport()
    End Sub

    ''' <summary>
    ''' When checked, both the increased value and the percentage become editable. When unchecked,
    ''' both are frozen and switched to the read-only background colour.
    ''' </summary>
    Private Sub ckbIngheataSporMat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbCalculeazaSporMaterial.CheckedChanged
        If Me.ckbCalculeazaSporMaterial.Checked Then
            Me.txtValSporitaDirMaterial.ReadOnly = False
            Me.txtValSporitaDirMaterial.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
            Me.txtSporMaterial.ReadOnly = False
            Me.txtSporMaterial.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Else
            Me.txtValSporitaDirMaterial.ReadOnly = True
            Me.txtValSporitaDirMaterial.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
            Me.txtSporMaterial.ReadOnly = True
            Me.txtSporMaterial.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        End If
    End Sub
    Private Sub ckbIngheataSporMan_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbCalculeazaSporManopera.CheckedChanged
        If Me.ckbCalculeazaSporManopera.Checked Then
            Me.txtValSporitaDirManopera.ReadOnly = False
            Me.txtValSporitaDirManopera.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
            Me.txtSporManopera.ReadOnly = False
            Me.txtSporManopera.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Else
            Me.txtValSporitaDirManopera.ReadOnly = True
            Me.txtValSporitaDirManopera.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
            Me.txtSporManopera.ReadOnly = True
            Me.txtSporManopera.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        End If
    End Sub
    Private Sub ckbIngheataSporUti_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbCalculeazaSporUtilaj.CheckedChanged
        If Me.ckbCalculeazaSporUtilaj.Checked Then
            Me.txtValSporitaDirUtilaj.ReadOnly = False
            Me.txtValSporitaDirUtilaj.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
            Me.txtSporUtilaj.ReadOnly = False
            Me.txtSporUtilaj.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Else
            Me.txtValSporitaDirUtilaj.ReadOnly = True
            Me.txtValSporitaDirUtilaj.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
            Me.txtSporUtilaj.ReadOnly = True
            Me.txtSporUtilaj.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        End If
    End Sub
    ''' <summary>
    ''' The transport total is editable only when chkTransportDetaliat is unchecked. The part
    ''' handlers require it to be checked, so when these handlers run they never leave the total and
    ''' its parts editable together.
    ''' </summary>
    Private Sub ckbIngheataSporTr_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbCalculeazaSporTransport.CheckedChanged
        If Me.ckbCalculeazaSporTransport.Checked And (Not Me.chkTransportDetaliat.Checked) Then
            Me.txtValSporitaDirTransport.ReadOnly = False
            Me.txtValSporitaDirTransport.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
            Me.txtSporTransport.ReadOnly = False
            Me.txtSporTransport.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Else
            Me.txtValSporitaDirTransport.ReadOnly = True
            Me.txtValSporitaDirTransport.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
            Me.txtSporTransport.ReadOnly = True
            Me.txtSporTransport.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        End If
    End Sub
    ''' <summary>
    ''' _TRA becomes editable only when its own box and chkTransportDetaliat are both checked.
    ''' Unlike _Fraht and _Santier, it is never disabled by the mode.
    ''' </summary>
    Private Sub ckbIngheataSporTr_TRA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbCalculeazaSporTransport_TRA.CheckedChanged
        If Me.ckbCalculeazaSporTransport_TRA.Checked And Me.chkTransportDetaliat.Checked Then
            Me.txtValSporitaDirTransport_TRA.ReadOnly = False
            Me.txtValSporitaDirTransport_TRA.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
            Me.txtSporTransport_TRA.ReadOnly = False
            Me.txtSporTransport_TRA.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Else
            Me.txtValSporitaDirTransport_TRA.ReadOnly = True
            Me.txtValSporitaDirTransport_TRA.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
            Me.txtSporTransport_TRA.ReadOnly = True
            Me.txtSporTransport_TRA.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        End If
    End Sub
    ''' <summary>
    ''' Only CalculSporPreturi lets the user enable _Fraht; in any other mode the box is disabled
    ''' and unchecked. Setting Checked to False here raises this handler once more if the box was
    ''' checked. That second pass finds it already unchecked, so the chain ends.
    ''' </summary>
    Private Sub ckbIngheataSporTr_Fraht_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbCalculeazaSporTransport_Fraht.CheckedChanged
        If Me._tipSporire = TipSporireValori.CalculSporPreturi Then
            Me.ckbCalculeazaSporTransport_Fraht.Enabled = True
        Else
            Me.ckbCalculeazaSporTransport_Fraht.Enabled = False
            Me.ckbCalculeazaSporTransport_Fraht.Checked = False
        End If
        If Me.ckbCalculeazaSporTransport_Fraht.Checked And Me.chkTransportDetaliat.Checked Then
            Me.txtValSporitaDirTransport_Fraht.ReadOnly = False
            Me.txtValSporitaDirTransport_Fraht.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
            Me.txtSporTransport_Fraht.ReadOnly = False
            Me.txtSporTransport_Fraht.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Else
            Me.txtValSporitaDirTransport_Fraht.ReadOnly = True
            Me.txtValSporitaDirTransport_Fraht.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
            Me.txtSporTransport_Fraht.ReadOnly = True
            Me.txtSporTransport_Fraht.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        End If
    End Sub
    ''' <summary>
    ''' Follows the same mode and detail rules as the _Fraht handler, applied to the _Santier boxes.
    ''' </summary>
    Private Sub ckbIngheataSporTr_Santier_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbCalculeazaSporTransport_Santier.CheckedChanged
        If Me._tipSporire = TipSporireValori.CalculSporPreturi Then
            Me.ckbCalculeazaSporTransport_Santier.Enabled = True
        Else
            Me.ckbCalculeazaSporTransport_Santier.Enabled = False
            Me.ckbCalculeazaSporTransport_Santier.Checked = False
        End If
        If Me.ckbCalculeazaSporTransport_Santier.Checked And Me.chkTransportDetaliat.Checked Then
            Me.txtValSporitaDirTransport_Santier.ReadOnly = False
            Me.txtValSporitaDirTransport_Santier.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
            Me.txtSporTransport_Santier.ReadOnly = False
            Me.txtSporTransport_Santier.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Else
            Me.txtValSporitaDirTransport_Santier.ReadOnly = True
            Me.txtValSporitaDirTransport_Santier.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
            Me.txtSporTransport_Santier.ReadOnly = True
            Me.txtSporTransport_Santier.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        End If
    End Sub

End Class
