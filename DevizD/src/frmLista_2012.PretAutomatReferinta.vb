' Reprices a resource grid automatically, from either reference prices or updated (Favorit)
' prices, and Option Compare Text makes string comparisons in this file ignore case. For each
' grid, a parent menu item keeps a parametriSetarePretAutomat object in its Tag, which holds the
' chosen price kind and currency between clicks. Clicking an Actual, Maxim, Mediu or Minim
' sub-item goes through a CheckSelected helper. The helper leaves that sub-item as the checked
' one, writes the kind and the form's current _moneda into the Tag object, then calls the grid's
' SeteazaPretAutomat method with the matching SursaPret. Clicking the parent reruns that method
' with the settings the Tag already holds. The generic tsmiPret...ReferintaResursa commands pick a
' helper by the grid that getTipGridCurent reports.
Option Compare Text

Imports GarneTo.Utilitare
Imports CarlosAg.ExcelXmlWriter
Imports GarneTo.Utilitare.utilListePreturi_2012
Imports GarneTo.Utilitare.SapIDocs

Partial Public Class frmLista_2012
    Inherits System.Windows.Forms.Form

#Region "Determinare Pret Automat Referinta"
    ''' <summary>
    ''' Makes the four equipment reference sub-items behave like a radio group, then reprices
    ''' dgv_Utilaj. sender must be a ToolStripMenuItem, and the parent item's Tag must already hold
    ''' a parametriSetarePretAutomat, or the casts fail; a Tag of Nothing gives a
    ''' NullReferenceException on the field assignment. Example: choosing Mediu clears Actual, Maxim
    ''' and Minim, checks Mediu, stores tipPret.Mediu and the current _moneda, then reprices with
    ''' SursaPret.Referinta.
    ''' </summary>
    Private Sub Execute_tsmi_Utilaj_Pret_Automat_Referinta_CheckSelected(ByVal sender As System.Object, ByVal tipPret As parametriSetarePretAutomat.tipPret)
        ' All four sub-items are cleared before sender is checked. This leaves exactly one set
        ' when sender is one of them; in the opposite order the sender itself would be cleared.
        tsmi_Utilaj_Pret_Automat_Referinta_Actual.Checked = False
        tsmi_Utilaj_Pret_Automat_Referinta_Maxim.Checked = False
        tsmi_Utilaj_Pret_Automat_Referinta_Mediu.Checked = False
        tsmi_Utilaj_Pret_Automat_Referinta_Minim.Checked = False
        ' The generic handlers further down pass the parent item as sender, so in that case the
        ' parent gets the check mark and all four sub-items stay cleared.
        CType(sender, ToolStripMenuItem).Checked = True
        ' The kind is kept on the parent item's Tag, so a later click on the parent reprices with
        ' it without asking again.
        CType(tsmi_Utilaj_Pret_Automat_Referinta.Tag, parametriSetarePretAutomat)._tipPret = tipPret
        ' The currency is refreshed from the form on every sub-item pick. The parent-click path
        ' does not refresh it, so it prices with whatever currency was stored here last.
        CType(tsmi_Utilaj_Pret_Automat_Referinta.Tag, parametriSetarePretAutomat)._Moneda = _moneda
        ' Runs after both Tag fields are written, so SeteazaPretAutomatUtilaj receives the object
        ' with the new kind and currency already set.
        SeteazaPretAutomatUtilaj(dgv_Utilaj, tsmi_Utilaj_Pret_Automat_Referinta.Tag, getPrefixColoanaPret, SursaPret.Referinta)
    End Sub
    ''' <summary>
    ''' Reapplies the stored reference settings to dgv_Utilaj and changes no check mark, kind or
    ''' currency.
    ''' </summary>
    Private Sub tsmi_Utilaj_Pret_Automat_Referinta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Utilaj_Pret_Automat_Referinta.Click
        SeteazaPretAutomatUtilaj(dgv_Utilaj, tsmi_Utilaj_Pret_Automat_Referinta.Tag, getPrefixColoanaPret, SursaPret.Referinta)
    End Sub
    ''' <summary>
    ''' Each sub-item handler only forwards its fixed tipPret; all state changes happen in the
    ''' helper.
    ''' </summary>
    Private Sub tsmi_Utilaj_Pret_Automat_Referinta_Actual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Utilaj_Pret_Automat_Referinta_Actual.Click
        Execute_tsmi_Utilaj_Pret_Automat_Referinta_CheckSelected(sender, parametriSetarePretAutomat.tipPret.Actual)
    End Sub
    Private Sub tsmi_Utilaj_Pret_Automat_Referinta_Maxim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Utilaj_Pret_Automat_Referinta_Maxim.Click
        Execute_tsmi_Utilaj_Pret_Automat_Referinta_CheckSelected(sender, parametriSetarePretAutomat.tipPret.Maxim)
    End Sub
    Private Sub tsmi_Utilaj_Pret_Automat_Referinta_Mediu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Utilaj_Pret_Automat_Referinta_Mediu.Click
        Execute_tsmi_Utilaj_Pret_Automat_Referinta_CheckSelected(sender, parametriSetarePretAutomat.tipPret.Mediu)
    End Sub
    Private Sub tsmi_Utilaj_Pret_Automat_Referinta_Minim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Utilaj_Pret_Automat_Referinta_Minim.Click
        Execute_tsmi_Utilaj_Pret_Automat_Referinta_CheckSelected(sender, parametriSetarePretAutomat.tipPret.Minim)
    End Sub
    Private Sub tsmi_Utilaj_Pret_Automat_Referinta_LimitareData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Utilaj_Pret_Automat_Referinta_LimitareData.Click
    End Sub

    ''' <summary>
    ''' Same radio-group pattern as the equipment helper, applied to the transport reference
    ''' sub-items, the Tag of tsmi_Transport_Pret_Automat_Referinta, and dgv_Transport. The same
    ''' preconditions on sender and Tag apply.
    ''' </summary>
    Private Sub Execute_tsmi_Transport_Pret_Automat_Referinta_CheckSelected(ByVal sender As System.Object, ByVal tipPret As parametriSetarePretAutomat.tipPret)
        tsmi_Transport_Pret_Automat_Referinta_Actual.Checked = False
        tsmi_Transport_Pret_Automat_Referinta_Maxim.Checked = False
        tsmi_Transport_Pret_Automat_Referinta_Mediu.Checked = False
        tsmi_Transport_Pret_Automat_Referinta_Minim.Checked = False
        CType(sender, ToolStripMenuItem).Checked = True
        CType(tsmi_Transport_Pret_Automat_Referinta.Tag, parametriSetarePretAutomat)._tipPret = tipPret
        ' As with equipment, the currency stored here is what a later click on the transport
        ' parent item will use.
        CType(tsmi_Transport_Pret_Automat_Referinta.Tag, parametriSetarePretAutomat)._Moneda = _moneda
        SeteazaPretAutomatTransport(dgv_Transport, tsmi_Transport_Pret_Automat_Referinta.Tag, getPrefixColoanaPret, SursaPret.Referinta)
    End Sub
    ''' <summary>
    ''' Reprices dgv_Transport from reference prices using the kind and currency last stored on the
    ''' parent's Tag.
    ''' </summary>
    Private Sub tsmi_Transport_Pret_Automat_Referinta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Transport_Pret_Automat_Referinta.Click
        SeteazaPretAutomatTransport(dgv_Transport, tsmi_Transport_Pret_Automat_Referinta.Tag, getPrefixColoanaPret, SursaPret.Referinta)
    End Sub
    Private Sub tsmi_Transport_Pret_Automat_Referinta_Actual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Transport_Pret_Automat_Referinta_Actual.Click
        Execute_tsmi_Transport_Pret_Automat_Referinta_CheckSelected(sender, parametriSetarePretAutomat.tipPret.Actual)
    End Sub
    Private Sub tsmi_Transport_Pret_Automat_Referinta_Maxim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Transport_Pret_Automat_Referinta_Maxim.Click
        Execute_tsmi_Transport_Pret_Automat_Referinta_CheckSelected(sender, parametriSetarePretAutomat.tipPret.Maxim)
    End Sub
    Private Sub tsmi_Transport_Pret_Automat_Referinta_Mediu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Transport_Pret_Automat_Referinta_Mediu.Click
        Execute_tsmi_Transport_Pret_Automat_Referinta_CheckSelected(sender, parametriSetarePretAutomat.tipPret.Mediu)
    End Sub
    Private Sub tsmi_Transport_Pret_Automat_Referinta_Minim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Transport_Pret_Automat_Referinta_Minim.Click
        Execute_tsmi_Transport_Pret_Automat_Referinta_CheckSelected(sender, parametriSetarePretAutomat.tipPret.Minim)
    End Sub
    Private Sub tsmi_Transport_Pret_Automat_Referinta_LimitareData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Transport_Pret_Automat_Referinta_LimitareData.Click
    End Sub

    ''' <summary>
    ''' Freight variant: only the Actual sub-item is cleared before sender is checked. The generic
    ''' handlers below also pass Maxim, Mediu and Minim here. Whatever kind arrives is stored on the
    ''' Tag and handed to SeteazaPretAutomatFraht, whichever menu item ends up checked.
    ''' </summary>
    Private Sub Execute_tsmi_Fraht_Pret_Automat_Referinta_CheckSelected(ByVal sender As System.Object, ByVal tipPret As parametriSetarePretAutomat.tipPret)
        tsmi_Fraht_Pret_Automat_Referinta_Actual.Checked = False
        CType(sender, ToolStripMenuItem).Checked = True
        CType(tsmi_Fraht_Pret_Automat_Referinta.Tag, parametriSetarePretAutomat)._tipPret = tipPret
        CType(tsmi_Fraht_Pret_Automat_Referinta.Tag, parametriSetarePretAutomat)._Moneda = _moneda
        ' Reprices dgv_Fraht from reference prices with the kind and currency just written to the
        ' Tag.
        SeteazaPretAutomatFraht(dgv_Fraht, tsmi_Fraht_Pret_Automat_Referinta.Tag, getPrefixColoanaPret, SursaPret.Referinta)
    End Sub

    ''' <summary>
    ''' Reapplies the stored freight reference settings without touching any check mark.
    ''' </summary>
    Private Sub tsmi_Fraht_Pret_Automat_Referinta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Fraht_Pret_Automat_Referinta.Click
        SeteazaPretAutomatFraht(dgv_Fraht, tsmi_Fraht_Pret_Automat_Referinta.Tag, getPrefixColoanaPret, SursaPret.Referinta)
    End Sub

    ''' <summary>
    ''' Routes the freight Actual sub-item through the helper with tipPret.Actual.
    ''' </summary>
    Private Sub tsmi_Fraht_Pret_Automat_Referinta_Actual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Fraht_Pret_Automat_Referinta_Actual.Click
        Execute_tsmi_Fraht_Pret_Automat_Referinta_CheckSelected(sender, parametriSetarePretAutomat.tipPret.Actual)
    End Sub

    ''' <summary>
    ''' Applies the actual reference price to the grid that getTipGridCurent reports, calling that
    ''' grid's CheckSelected helper with the grid's parent menu item as sender. Because the parent
    ''' is passed, the parent gets the check mark and the grid's kind sub-items are cleared. If the
    ''' current grid matches none of the five Case values, nothing happens, since there is no Case
    ''' Else.
    ''' </summary>
    Private Sub tsmiPretActualReferintaResursa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretActualReferintaResursa.Click
        Select Case getTipGridCurent()
            Case utilListePreturi_2012.tipTabel.Material
                Execute_tsmi_Material_Pret_Automat_Referinta_CheckSelected(tsmi_Material_Pret_Automat_Referinta, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Actual)
            Case utilListePreturi_2012.tipTabel.Manopera
                Execute_tsmi_Manopera_Pret_Automat_Referinta_CheckSelected(tsmi_Manopera_Pret_Automat_Referinta, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Actual)
            Case utilListePreturi_2012.tipTabel.Utilaj
                Execute_tsmi_Utilaj_Pret_Automat_Referinta_CheckSelected(tsmi_Utilaj_Pret_Automat_Referinta, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Actual)
            Case utilListePreturi_2012.tipTabel.Transport
                Execute_tsmi_Transport_Pret_Automat_Referinta_CheckSelected(tsmi_Transport_Pret_Automat_Referinta, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Actual)
            Case utilListePreturi_2012.tipTabel.Fraht
                Execute_tsmi_Fraht_Pret_Automat_Referinta_CheckSelected(tsmi_Fraht_Pret_Automat_Referinta, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Actual)
        End Select
    End Sub
    ''' <summary>
    ''' Same dispatch as the actual-price command, but it stores tipPret.Maxim on the chosen grid's
    ''' reference Tag before repricing. For Fraht, Maxim is stored even though that helper clears
    ''' only the Actual item.
    ''' </summary>
    Private Sub tsmiPretMaximReferintaResursa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretMaximReferintaResursa.Click
        Select Case getTipGridCurent()
            Case utilListePreturi_2012.tipTabel.Material
                Execute_tsmi_Material_Pret_Automat_Referinta_CheckSelected(tsmi_Material_Pret_Automat_Referinta, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Maxim)

            Case utilListePreturi_2012.tipTabel.Manopera
                Execute_tsmi_Manopera_Pret_Automat_Referinta_CheckSelected(tsmi_Manopera_Pret_Automat_Referinta, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Maxim)

            Case utilListePreturi_2012.tipTabel.Utilaj
                Execute_tsmi_Utilaj_Pret_Automat_Referinta_CheckSelected(tsmi_Utilaj_Pret_Automat_Referinta, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Maxim)

            Case utilListePreturi_2012.tipTabel.Transport
                Execute_tsmi_Transport_Pret_Automat_Referinta_CheckSelected(tsmi_Transport_Pret_Automat_Referinta, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Maxim)

            Case utilListePreturi_2012.tipTabel.Fraht
                Execute_tsmi_Fraht_Pret_Automat_Referinta_CheckSelected(tsmi_Fraht_Pret_Automat_Referinta, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Maxim)

        End Select
    End Sub
    ''' <summary>
    ''' Same dispatch, storing tipPret.Mediu. Example: with the transport grid current,
    ''' tsmi_Transport_Pret_Automat_Referinta becomes checked, its four sub-items are cleared, and
    ''' dgv_Transport is repriced with the mean reference price in _moneda.
    ''' </summary>
    Private Sub tsmiPretMediuReferintaResursa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretMediuReferintaResursa.Click
        Select Case getTipGridCurent()
            Case utilListePreturi_2012.tipTabel.Material
                Execute_tsmi_Material_Pret_Automat_Referinta_CheckSelected(tsmi_Material_Pret_Automat_Referinta, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Mediu)

            Case utilListePreturi_2012.tipTabel.Manopera
                Execute_tsmi_Manopera_Pret_Automat_Referinta_CheckSelected(tsmi_Manopera_Pret_Automat_Referinta, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Mediu)

            Case utilListePreturi_2012.tipTabel.Utilaj
                Execute_tsmi_Utilaj_Pret_Automat_Referinta_CheckSelected(tsmi_Utilaj_Pret_Automat_Referinta, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Mediu)

            Case utilListePreturi_2012.tipTabel.Transport
                Execute_tsmi_Transport_Pret_Automat_Referinta_CheckSelected(tsmi_Transport_Pret_Automat_Referinta, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Mediu)

            Case utilListePreturi_2012.tipTabel.Fraht
                Execute_tsmi_Fraht_Pret_Automat_Referinta_CheckSelected(tsmi_Fraht_Pret_Automat_Referinta, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Mediu)

        End Select
    End Sub
    ''' <summary>
    ''' Same dispatch, storing tipPret.Minim. Grids other than the five listed are ignored.
    ''' </summary>
    Private Sub tsmiPretMinimReferintaResursa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretMinimReferintaResursa.Click
        Select Case getTipGridCurent()
            Case utilListePreturi_2012.tipTabel.Material
                Execute_tsmi_Material_Pret_Automat_Referinta_CheckSelected(tsmi_Material_Pret_Automat_Referinta, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Minim)

            Case utilListePreturi_2012.tipTabel.Manopera
                Execute_tsmi_Manopera_Pret_Automat_Referinta_CheckSelected(tsmi_Manopera_Pret_Automat_Referinta, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Minim)

            Case utilListePreturi_2012.tipTabel.Utilaj
                Execute_tsmi_Utilaj_Pret_Automat_Referinta_CheckSelected(tsmi_Utilaj_Pret_Automat_Referinta, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Minim)

            Case utilListePreturi_2012.tipTabel.Transport
                Execute_tsmi_Transport_Pret_Automat_Referinta_CheckSelected(tsmi_Transport_Pret_Automat_Referinta, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Minim)

            Case utilListePreturi_2012.tipTabel.Fraht
                Execute_tsmi_Fraht_Pret_Automat_Referinta_CheckSelected(tsmi_Fraht_Pret_Automat_Referinta, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Minim)

        End Select
    End Sub
#End Region

#Region "Determinare Pret Automat Actualizat"
    ''' <summary>
    ''' Radio-group helper for the material sub-items of the updated-price menu. It works on the Tag
    ''' of tsmi_Material_Pret_Automat_Favorit, not on a reference menu item, and reprices
    ''' dgv_Material with SursaPret.Actualizat. sender must be a ToolStripMenuItem, and the Tag must
    ''' hold a parametriSetarePretAutomat.
    ''' </summary>
    Private Sub Execute_tsmi_Material_Pret_Automat_Favorit_CheckSelected(ByVal sender As System.Object, ByVal tipPret As parametriSetarePretAutomat.tipPret)
        ' The other sub-items are cleared first so that only sender stays checked.
        tsmi_Material_Pret_Automat_Favorit_Actual.Checked = False
        tsmi_Material_Pret_Automat_Favorit_Maxim.Checked = False
        tsmi_Material_Pret_Automat_Favorit_Mediu.Checked = False
        tsmi_Material_Pret_Automat_Favorit_Minim.Checked = False
        CType(sender, ToolStripMenuItem).Checked = True
        CType(tsmi_Material_Pret_Automat_Favorit.Tag, parametriSetarePretAutomat)._tipPret = tipPret
        ' The currency comes from the form at pick time; a later click on the parent item reuses
        ' this stored value.
        CType(tsmi_Material_Pret_Automat_Favorit.Tag, parametriSetarePretAutomat)._Moneda = _moneda
        ' SursaPret.Actualizat is what separates this path from the reference one; the grid, Tag
        ' and prefix arguments follow the same pattern.
        SeteazaPretAutomatMaterial(dgv_Material, tsmi_Material_Pret_Automat_Favorit.Tag, getPrefixColoanaPret, SursaPret.Actualizat)
    End Sub
    ''' <summary>
    ''' Reprices dgv_Material from updated prices with the settings already on the parent item's
    ''' Tag; the check marks and _moneda are not touched.
    ''' </summary>
    Private Sub tsmi_Material_Pret_Automat_Favorit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Material_Pret_Automat_Favorit.Click
        SeteazaPretAutomatMaterial(dgv_Material, tsmi_Material_Pret_Automat_Favorit.Tag, getPrefixColoanaPret, SursaPret.Actualizat)
    End Sub
    ''' <summary>
    ''' These handlers only forward a fixed tipPret to the material helper.
    ''' </summary>
    Private Sub tsmi_Material_Pret_Automat_Favorit_Actual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_Pret_Automat_Favorit_Actual.Click
        Execute_tsmi_Material_Pret_Automat_Favorit_CheckSelected(sender, parametriSetarePretAutomat.tipPret.Actual)
    End Sub
    Private Sub tsmi_Material_Pret_Automat_Favorit_Maxim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_Pret_Automat_Favorit_Maxim.Click
        Execute_tsmi_Material_Pret_Automat_Favorit_CheckSelected(sender, parametriSetarePretAutomat.tipPret.Maxim)
    End Sub
    Private Sub tsmi_Material_Pret_Automat_Favorit_Mediu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_Pret_Automat_Favorit_Mediu.Click
        Execute_tsmi_Material_Pret_Automat_Favorit_CheckSelected(sender, parametriSetarePretAutomat.tipPret.Mediu)
    End Sub
    Private Sub tsmi_Material_Pret_Automat_Favorit_Minim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_Pret_Automat_Favorit_Minim.Click
        Execute_tsmi_Material_Pret_Automat_Favorit_CheckSelected(sender, parametriSetarePretAutomat.tipPret.Minim)
    End Sub
    Private Sub tsmi_Material_Pret_Automat_Favorit_LimitareData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_Pret_Automat_Favorit_LimitareData.Click
    End Sub

    ''' <summary>
    ''' Labour counterpart of the material helper: it clears the four labour sub-items, checks
    ''' sender, stores the kind and _moneda on the Tag of tsmi_Manopera_Pret_Automat_Favorit, and
    ''' reprices dgv_Manopera from updated prices.
    ''' </summary>
    Private Sub Execute_tsmi_Manopera_Pret_Automat_Favorit_CheckSelected(ByVal sender As System.Object, ByVal tipPret As parametriSetarePretAutomat.tipPret)
        tsmi_Manopera_Pret_Automat_Favorit_Actual.Checked = False
        tsmi_Manopera_Pret_Automat_Favorit_Maxim.Checked = False
        tsmi_Manopera_Pret_Automat_Favorit_Mediu.Checked = False
        tsmi_Manopera_Pret_Automat_Favorit_Minim.Checked = False
        CType(sender, ToolStripMenuItem).Checked = True
        CType(tsmi_Manopera_Pret_Automat_Favorit.Tag, parametriSetarePretAutomat)._tipPret = tipPret
        CType(tsmi_Manopera_Pret_Automat_Favorit.Tag, parametriSetarePretAutomat)._Moneda = _moneda
        ' Called last, so SeteazaPretAutomatManopera sees the new kind and currency on the Tag
        ' object.
        SeteazaPretAutomatManopera(dgv_Manopera, tsmi_Manopera_Pret_Automat_Favorit.Tag, getPrefixColoanaPret, SursaPret.Actualizat)
    End Sub
    ''' <summary>
    ''' Reapplies the stored updated-price settings to dgv_Manopera without refreshing the currency.
    ''' </summary>
    Private Sub tsmi_Manopera_Pret_Automat_Favorit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Manopera_Pret_Automat_Favorit.Click
        SeteazaPretAutomatManopera(dgv_Manopera, tsmi_Manopera_Pret_Automat_Favorit.Tag, getPrefixColoanaPret, SursaPret.Actualizat)
    End Sub
    ''' <summary>
    ''' Forwards the labour Actual choice; the helper does the unchecking and storing.
    ''' </summary>
    Private Sub tsmi_Manopera_Pret_Automat_Favorit_Actual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Manopera_Pret_Automat_Favorit_Actual.Click
        Execute_tsmi_Manopera_Pret_Automat_Favorit_CheckSelected(sender, parametriSetarePretAutomat.tipPret.Actual)
    End Sub
    Private Sub tsmi_Manopera_Pret_Automat_Favorit_Maxim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Manopera_Pret_Automat_Favorit_Maxim.Click
        Execute_tsmi_Manopera_Pret_Automat_Favorit_CheckSelected(sender, parametriSetarePretAutomat.tipPret.Maxim)
    End Sub
    Private Sub tsmi_Manopera_Pret_Automat_Favorit_Mediu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Manopera_Pret_Automat_Favorit_Mediu.Click
        Execute_tsmi_Manopera_Pret_Automat_Favorit_CheckSelected(sender, parametriSetarePretAutomat.tipPret.Mediu)
    End Sub
    Private Sub tsmi_Manopera_Pret_Automat_Favorit_Minim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Manopera_Pret_Automat_Favorit_Minim.Click
        Execute_tsmi_Manopera_Pret_Automat_Favorit_CheckSelected(sender, parametriSetarePretAutomat.tipPret.Minim)
    End Sub
    Private Sub tsmi_Manopera_Pret_Automat_Favorit_LimitareData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Manopera_Pret_Automat_Favorit_LimitareData.Click
    End Sub

    ''' <summary>
    ''' Equipment helper for the updated-price menu. It follows the same steps and preconditions as
    ''' the reference one but uses the Tag of tsmi_Utilaj_Pret_Automat_Favorit and
    ''' SursaPret.Actualizat.
    ''' </summary>
    Private Sub Execute_tsmi_Utilaj_Pret_Automat_Favorit_CheckSelected(ByVal sender As System.Object, ByVal tipPret As parametriSetarePretAutomat.tipPret)
        tsmi_Utilaj_Pret_Automat_Favorit_Actual.Checked = False
        tsmi_Utilaj_Pret_Automat_Favorit_Maxim.Checked = False
        tsmi_Utilaj_Pret_Automat_Favorit_Mediu.Checked = False
        tsmi_Utilaj_Pret_Automat_Favorit_Minim.Checked = False
        ' Checked only after the four resets, so the clicked sub-item is left as the single
        ' checked kind.
        CType(sender, ToolStripMenuItem).Checked = True
        CType(tsmi_Utilaj_Pret_Automat_Favorit.Tag, parametriSetarePretAutomat)._tipPret = tipPret
        CType(tsmi_Utilaj_Pret_Automat_Favorit.Tag, parametriSetarePretAutomat)._Moneda = _moneda
        ' Reprices dgv_Utilaj once the Tag holds the chosen kind and currency.
        SeteazaPretAutomatUtilaj(dgv_Utilaj, tsmi_Utilaj_Pret_Automat_Favorit.Tag, getPrefixColoanaPret, SursaPret.Actualizat)
    End Sub
    ''' <summary>
    ''' Reuses the kind and currency last stored on the equipment updated-price Tag.
    ''' </summary>
    Private Sub tsmi_Utilaj_Pret_Automat_Favorit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Utilaj_Pret_Automat_Favorit.Click
        SeteazaPretAutomatUtilaj(dgv_Utilaj, tsmi_Utilaj_Pret_Automat_Favorit.Tag, getPrefixColoanaPret, SursaPret.Actualizat)
    End Sub
    Private Sub tsmi_Utilaj_Pret_Automat_Favorit_Actual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Utilaj_Pret_Automat_Favorit_Actual.Click
        Execute_tsmi_Utilaj_Pret_Automat_Favorit_CheckSelected(sender, parametriSetarePretAutomat.tipPret.Actual)
    End Sub
    Private Sub tsmi_Utilaj_Pret_Automat_Favorit_Maxim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Utilaj_Pret_Automat_Favorit_Maxim.Click
        Execute_tsmi_Utilaj_Pret_Automat_Favorit_CheckSelected(sender, parametriSetarePretAutomat.tipPret.Maxim)
    End Sub
    Private Sub tsmi_Utilaj_Pret_Automat_Favorit_Mediu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Utilaj_Pret_Automat_Favorit_Mediu.Click
        Execute_tsmi_Utilaj_Pret_Automat_Favorit_CheckSelected(sender, parametriSetarePretAutomat.tipPret.Mediu)
    End Sub
    Private Sub tsmi_Utilaj_Pret_Automat_Favorit_Minim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Utilaj_Pret_Automat_Favorit_Minim.Click
        Execute_tsmi_Utilaj_Pret_Automat_Favorit_CheckSelected(sender, parametriSetarePretAutomat.tipPret.Minim)
    End Sub
    Private Sub tsmi_Utilaj_Pret_Automat_Favorit_LimitareData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Utilaj_Pret_Automat_Favorit_LimitareData.Click
    End Sub

    ''' <summary>
    ''' Transport helper for the updated-price menu. It clears the four transport sub-items, checks
    ''' sender, stores the kind and _moneda on the Tag of tsmi_Transport_Pret_Automat_Favorit, and
    ''' reprices dgv_Transport with SursaPret.Actualizat.
    ''' </summary>
    Private Sub Execute_tsmi_Transport_Pret_Automat_Favorit_CheckSelected(ByVal sender As System.Object, ByVal tipPret As parametriSetarePretAutomat.tipPret)
        tsmi_Transport_Pret_Automat_Favorit_Actual.Checked = False
        tsmi_Transport_Pret_Automat_Favorit_Maxim.Checked = False
        tsmi_Transport_Pret_Automat_Favorit_Mediu.Checked = False
        tsmi_Transport_Pret_Automat_Favorit_Minim.Checked = False
        CType(sender, ToolStripMenuItem).Checked = True
        CType(tsmi_Transport_Pret_Automat_Favorit.Tag, parametriSetarePretAutomat)._tipPret = tipPret
        CType(tsmi_Transport_Pret_Automat_Favorit.Tag, parametriSetarePretAutomat)._Moneda = _moneda
        ' Runs after both Tag fields are written, so the new kind and currency are in place when
        ' the grid is repriced.
        SeteazaPretAutomatTransport(dgv_Transport, tsmi_Transport_Pret_Automat_Favorit.Tag, getPrefixColoanaPret, SursaPret.Actualizat)
    End Sub
    ''' <summary>
    ''' Reprices dgv_Transport from updated prices with the stored settings; check marks and
    ''' currency stay as they are.
    ''' </summary>
    Private Sub tsmi_Transport_Pret_Automat_Favorit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Transport_Pret_Automat_Favorit.Click
        SeteazaPretAutomatTransport(dgv_Transport, tsmi_Transport_Pret_Automat_Favorit.Tag, getPrefixColoanaPret, SursaPret.Actualizat)
    End Sub
    ''' <summary>
    ''' Each transport sub-item handler forwards its fixed tipPret; the helper performs all the
    ''' state changes.
    ''' </summary>
    Private Sub tsmi_Transport_Pret_Automat_Favorit_Actual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Transport_Pret_Automat_Favorit_Actual.Click
        Execute_tsmi_Transport_Pret_Automat_Favorit_CheckSelected(sender, parametriSetarePretAutomat.tipPret.Actual)
    End Sub
    Private Sub tsmi_Transport_Pret_Automat_Favorit_Maxim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Transport_Pret_Automat_Favorit_Maxim.Click
        Execute_tsmi_Transport_Pret_Automat_Favorit_CheckSelected(sender, parametriSetarePretAutomat.tipPret.Maxim)
    End Sub
    ''' <summary>
    ''' Mediu routes through the same helper, so choosing it clears the other transport sub-items
    ''' and stores tipPret.Mediu on the Tag.
    ''' </summary>
    Private Sub tsmi_Transport_Pret_Automat_Favorit_Mediu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Transport_Pret_Automat_Favorit_Mediu.Click
        Execute_tsmi_Transport_Pret_Automat_Favorit_CheckSelected(sender, parametriSetarePretAutomat.tipPret.Mediu)
    End Sub
#End Region

End Class
