' Connects the investment form's menus, toolbar buttons, grids, timers and background worker to
' the Adaugare_, Handler_ and SabloneProiect_ methods of the same class, so most members here only
' forward the event. The "new" submenus create 1, 5 or 10 items on a click, or any positive whole
' count typed into a text box and confirmed with Enter. The Shared tables and the copy/cut state
' exist once per type, so every instance of the form sees them. DeschidereGantt opens frmPM for a
' selected investment after a lock check and an optional merge dialog. The last handler clears the
' explicit-norm flag for every estimate under a structure.
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare

Partial Public Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

#Region "Declarari"
    ''' <summary>
    ''' Shared, so this table and the ones below are created once when the type initialises and then
    ''' kept for the rest of the run. They do not belong to one form instance, so a change made
    ''' through one window is visible to every other window of this form.
    ''' </summary>
    Private Shared _dtNiveluri As New dsMeniuInvestitii.NiveluriDataTable
    ''' <summary>
    ''' This table is untyped, unlike its neighbours, so its columns come from whatever fills it and
    ''' not from the dsMeniuInvestitii schema.
    ''' </summary>
    Private Shared _dtVersiuneXML As New DataTable
    ''' <summary>
    ''' The next four fields share one typed schema, TabelSetariDataTable, but each is its own
    ''' instance, so filling one leaves the other three unchanged.
    ''' </summary>
    Private Shared _dtAntemasuratoare As New dsMeniuInvestitii.TabelSetariDataTable
    Private Shared _dtOfertare As New dsMeniuInvestitii.TabelSetariDataTable
    Private Shared _dtDecontare As New dsMeniuInvestitii.TabelSetariDataTable
    Private Shared _dtSabloaneDG As New dsMeniuInvestitii.TabelSetariDataTable
    ''' <summary>
    ''' Two separate GrupuriColoane tables are kept, this one and _dtGrupuriColoaneConfigurareSP
    ''' below, and each holds its own rows.
    ''' </summary>
    Private Shared _dtGrupuriColoane As New dsMeniuInvestitii.GrupuriColoaneDataTable
    ''' <summary>
    ''' Codes collected for copy and for cut are kept in two separate lists, so a later paste can
    ''' tell which operation they came from. Because the lists are Shared, they outlive the window
    ''' that filled them.
    ''' </summary>
    Private Shared _coduri_Copy As New List(Of Long)
    Private Shared _coduri_Cut As New List(Of Long)
    ''' <summary>
    ''' This field has no initializer, so it holds the enum's zero value until a paste path assigns
    ''' it.
    ''' </summary>
    Private Shared _nivelParintePaste As enum_NivelStructuri
    ''' <summary>
    ''' Both window-type markers start at Nimic, which means no copy source and no paste destination
    ''' has been recorded yet.
    ''' </summary>
    Private Shared _tipSursaCopiere As enum_TipFereastraInvestitii = enum_TipFereastraInvestitii.Nimic
    Private Shared _tipDestinatieLipire As enum_TipFereastraInvestitii = enum_TipFereastraInvestitii.Nimic
    Private Shared _dtGrupuriColoaneConfigurareSP As New dsMeniuInvestitii.GrupuriColoaneDataTable
#End Region
#Region "Adaugari noi"
    'pentru submeniurile "meniu Nou"
    Private Sub tsmiAdaugareNou_Proiect_n_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tsmiAdaugareNou_Proiect_n.KeyDown
        ' Only Enter acts. Other keys are left to the text box, so the user can type the count
        ' before confirming it.
        If e.KeyCode = Keys.Enter Then
            ' AndAlso short-circuits, so CLng only runs on text that IsNumeric accepted. Comparing
            ' CLng with CDec rejects fractions: "2.5" rounds to 2 against 2.5 and fails, "4.0"
            ' gives 4 = 4 and passes. The last test rejects "0" and "-3".
            If IsNumeric(CType(sender, ToolStripTextBox).Text) AndAlso CLng(CType(sender, ToolStripTextBox).Text) = CDec(CType(sender, ToolStripTextBox).Text) AndAlso CLng(CType(sender, ToolStripTextBox).Text) > 0 Then
                ' The text is converted again here instead of being kept from the check. The value
                ' is the same whole number that passed validation, so the count passed on is
                ' always at least 1.
                Adaugare_Proiect(CLng(CType(sender, ToolStripTextBox).Text))
            Else
                ' Invalid input only shows this message. Nothing is created, and the typed text
                ' stays in the box so it can be corrected.
                MessageBox.Show("Introduceti un numar intreg si pozitiv")
            End If
        End If
    End Sub

    'tsmiAdaugareNou_DecontInvestitie_*
    Private Sub tsmiAdaugareNou_DecontInvestitie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_DecontInvestitie.Click
        ' A click on the parent menu item behaves exactly like its "_1" child and creates a single
        ' item.
        Adaugare_DecontInvestitie(1)
    End Sub
    ''' <summary>
    ''' The _1, _5 and _10 items hard-code their counts. The _n text box covers any other count.
    ''' </summary>
    Private Sub tsmiAdaugareNou_DecontInvestitie_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_DecontInvestitie_1.Click
        Adaugare_DecontInvestitie(1)
    End Sub
    Private Sub tsmiAdaugareNou_DecontInvestitie_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_DecontInvestitie_5.Click
        Adaugare_DecontInvestitie(5)
    End Sub
    Private Sub tsmiAdaugareNou_DecontInvestitie_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_DecontInvestitie_10.Click
        Adaugare_DecontInvestitie(10)
    End Sub
    ''' <summary>
    ''' This uses the same Enter-and-validate pattern as the project box, and only the target
    ''' Adaugare_ method differs. A change to the validation rule has to be repeated in every _n
    ''' handler of this file.
    ''' </summary>
    Private Sub tsmiAdaugareNou_DecontInvestitie_n_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tsmiAdaugareNou_DecontInvestitie_n.KeyDown
        If e.KeyCode = Keys.Enter Then
            If IsNumeric(CType(sender, ToolStripTextBox).Text) AndAlso CLng(CType(sender, ToolStripTextBox).Text) = CDec(CType(sender, ToolStripTextBox).Text) AndAlso CLng(CType(sender, ToolStripTextBox).Text) > 0 Then
                Adaugare_DecontInvestitie(CLng(CType(sender, ToolStripTextBox).Text))
            Else
                MessageBox.Show("Introduceti un numar intreg si pozitiv")
            End If
        End If
    End Sub

    'tsmiAdaugareNou_BazaDePret_*
    Private Sub tsmiAdaugareNou_BazaDePret_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_BazaDePret.Click
        ' Price-base items follow the same 1/5/10/n scheme as the other kinds, and the parent
        ' click again means one.
        Adaugare_BazaDePret(1)
    End Sub
    Private Sub tsmiAdaugareNou_BazaDePret_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_BazaDePret_1.Click
        Adaugare_BazaDePret(1)
    End Sub
    Private Sub tsmiAdaugareNou_BazaDePret_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_BazaDePret_5.Click
        Adaugare_BazaDePret(5)
    End Sub
    Private Sub tsmiAdaugareNou_BazaDePret_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_BazaDePret_10.Click
        Adaugare_BazaDePret(10)
    End Sub
    Private Sub tsmiAdaugareNou_BazaDePret_n_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tsmiAdaugareNou_BazaDePret_n.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Leading zeros are accepted: "05" passes every test and creates 5 price bases.
            If IsNumeric(CType(sender, ToolStripTextBox).Text) AndAlso CLng(CType(sender, ToolStripTextBox).Text) = CDec(CType(sender, ToolStripTextBox).Text) AndAlso CLng(CType(sender, ToolStripTextBox).Text) > 0 Then
                Adaugare_BazaDePret(CLng(CType(sender, ToolStripTextBox).Text))
            Else
                MessageBox.Show("Introduceti un numar intreg si pozitiv")
            End If
        End If
    End Sub

    'tsmiAdaugareNou_Obiecte_*
    Private Sub tsmiAdaugareNou_Obiecte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_Obiecte.Click
        ' For objects, the parent item, _1, _5, _10 and the typed box all end in Adaugare_Obiecte,
        ' and only the count differs.
        Adaugare_Obiecte(1)
    End Sub
    Private Sub tsmiAdaugareNou_Obiecte_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_Obiecte_1.Click
        Adaugare_Obiecte(1)
    End Sub
    Private Sub tsmiAdaugareNou_Obiecte_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_Obiecte_5.Click
        Adaugare_Obiecte(5)
    End Sub
    Private Sub tsmiAdaugareNou_Obiecte_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_Obiecte_10.Click
        Adaugare_Obiecte(10)
    End Sub
    Private Sub tsmiAdaugareNou_Obiecte_n_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tsmiAdaugareNou_Obiecte_n.KeyDown
        If e.KeyCode = Keys.Enter Then
            If IsNumeric(CType(sender, ToolStripTextBox).Text) AndAlso CLng(CType(sender, ToolStripTextBox).Text) = CDec(CType(sender, ToolStripTextBox).Text) AndAlso CLng(CType(sender, ToolStripTextBox).Text) > 0 Then
                Adaugare_Obiecte(CLng(CType(sender, ToolStripTextBox).Text))
            Else
                MessageBox.Show("Introduceti un numar intreg si pozitiv")
            End If
        End If
    End Sub

    'tsmiAdaugareNou_DevizGeneral_*
    Private Sub tsmiAdaugareNou_DevizGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_DevizGeneral.Click
        ' The general-estimate group repeats the scheme, with a count of 1 for the bare parent
        ' click.
        Adaugare_DevizGeneral(1)
    End Sub
    Private Sub tsmiAdaugareNou_DevizGeneral_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_DevizGeneral_1.Click
        Adaugare_DevizGeneral(1)
    End Sub
    Private Sub tsmiAdaugareNou_DevizGeneral_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_DevizGeneral_5.Click
        Adaugare_DevizGeneral(5)
    End Sub
    Private Sub tsmiAdaugareNou_DevizGeneral_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_DevizGeneral_10.Click
        Adaugare_DevizGeneral(10)
    End Sub
    Private Sub tsmiAdaugareNou_DevizGeneral_n_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tsmiAdaugareNou_DevizGeneral_n.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' For example, typing "10" and pressing Enter has the same effect as the _10 menu item
            ' above.
            If IsNumeric(CType(sender, ToolStripTextBox).Text) AndAlso CLng(CType(sender, ToolStripTextBox).Text) = CDec(CType(sender, ToolStripTextBox).Text) AndAlso CLng(CType(sender, ToolStripTextBox).Text) > 0 Then
                Adaugare_DevizGeneral(CLng(CType(sender, ToolStripTextBox).Text))
            Else
                MessageBox.Show("Introduceti un numar intreg si pozitiv")
            End If
        End If
    End Sub

    'tsmiAdaugareNou_DosarRaportare_*
    Private Sub tsmiAdaugareNou_DosarRaportare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_DosarRaportare.Click
        ' The reporting-folder group uses the same count conventions as the groups above.
        Adaugare_DosarRaportare(1)
    End Sub
    Private Sub tsmiAdaugareNou_DosarRaportare_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_DosarRaportare_1.Click
        Adaugare_DosarRaportare(1)
    End Sub
    Private Sub tsmiAdaugareNou_DosarRaportare_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_DosarRaportare_5.Click
        Adaugare_DosarRaportare(5)
    End Sub
    Private Sub tsmiAdaugareNou_DosarRaportare_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_DosarRaportare_10.Click
        Adaugare_DosarRaportare(10)
    End Sub
    Private Sub tsmiAdaugareNou_DosarRaportare_n_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tsmiAdaugareNou_DosarRaportare_n.KeyDown
        If e.KeyCode = Keys.Enter Then
            If IsNumeric(CType(sender, ToolStripTextBox).Text) AndAlso CLng(CType(sender, ToolStripTextBox).Text) = CDec(CType(sender, ToolStripTextBox).Text) AndAlso CLng(CType(sender, ToolStripTextBox).Text) > 0 Then
                Adaugare_DosarRaportare(CLng(CType(sender, ToolStripTextBox).Text))
            Else
                MessageBox.Show("Introduceti un numar intreg si pozitiv")
            End If
        End If
    End Sub

    'tsmiAdaugareNou_ComparativInvestitii_*
    Private Sub tsmiAdaugareNou_ComparativInvestitii_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_ComparativInvestitii.Click
        ' The comparison group follows the same pattern, so a plain click and the "_1" item are
        ' interchangeable.
        Adaugare_ComparativInvestitii(1)
    End Sub
    Private Sub tsmiAdaugareNou_ComparativInvestitii_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_ComparativInvestitii_1.Click
        Adaugare_ComparativInvestitii(1)
    End Sub
    Private Sub tsmiAdaugareNou_ComparativInvestitii_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_ComparativInvestitii_5.Click
        Adaugare_ComparativInvestitii(5)
    End Sub
    Private Sub tsmiAdaugareNou_ComparativInvestitii_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_ComparativInvestitii_10.Click
        Adaugare_ComparativInvestitii(10)
    End Sub
    Private Sub tsmiAdaugareNou_ComparativInvestitii_n_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tsmiAdaugareNou_ComparativInvestitii_n.KeyDown
        If e.KeyCode = Keys.Enter Then
            If IsNumeric(CType(sender, ToolStripTextBox).Text) AndAlso CLng(CType(sender, ToolStripTextBox).Text) = CDec(CType(sender, ToolStripTextBox).Text) AndAlso CLng(CType(sender, ToolStripTextBox).Text) > 0 Then
                Adaugare_ComparativInvestitii(CLng(CType(sender, ToolStripTextBox).Text))
            Else
                MessageBox.Show("Introduceti un numar intreg si pozitiv")
            End If
        End If
    End Sub

    'tsmiAdaugareNou_Antemasuratoare_*
    Private Sub tsmiAdaugareNou_Antemasuratoare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_Antemasuratoare.Click
        ' The pre-measurement group is another copy of the same count scheme.
        Adaugare_Antemasuratoare(1)
    End Sub
    Private Sub tsmiAdaugareNou_Antemasuratoare_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_Antemasuratoare_1.Click
        Adaugare_Antemasuratoare(1)
    End Sub
    Private Sub tsmiAdaugareNou_Antemasuratoare_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_Antemasuratoare_5.Click
        Adaugare_Antemasuratoare(5)
    End Sub
    Private Sub tsmiAdaugareNou_Antemasuratoare_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_Antemasuratoare_10.Click
        Adaugare_Antemasuratoare(10)
    End Sub
    Private Sub tsmiAdaugareNou_Antemasuratoare_n_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tsmiAdaugareNou_Antemasuratoare_n.KeyDown
        If e.KeyCode = Keys.Enter Then
            If IsNumeric(CType(sender, ToolStripTextBox).Text) AndAlso CLng(CType(sender, ToolStripTextBox).Text) = CDec(CType(sender, ToolStripTextBox).Text) AndAlso CLng(CType(sender, ToolStripTextBox).Text) > 0 Then
                Adaugare_Antemasuratoare(CLng(CType(sender, ToolStripTextBox).Text))
            Else
                MessageBox.Show("Introduceti un numar intreg si pozitiv")
            End If
        End If
    End Sub

    'tsmiAdaugareNou_Devize_*
    Private Sub tsmiAdaugareNou_Devize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_Devize.Click
        ' The estimate group repeats it once more and forwards to Adaugare_Devize.
        Adaugare_Devize(1)
    End Sub
    Private Sub tsmiAdaugareNou_Devize_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_Devize_1.Click
        Adaugare_Devize(1)
    End Sub
    Private Sub tsmiAdaugareNou_Devize_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_Devize_5.Click
        Adaugare_Devize(5)
    End Sub
    Private Sub tsmiAdaugareNou_Devize_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_Devize_10.Click
        Adaugare_Devize(10)
    End Sub
    Private Sub tsmiAdaugareNou_Devize_n_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tsmiAdaugareNou_Devize_n.KeyDown
        If e.KeyCode = Keys.Enter Then
            If IsNumeric(CType(sender, ToolStripTextBox).Text) AndAlso CLng(CType(sender, ToolStripTextBox).Text) = CDec(CType(sender, ToolStripTextBox).Text) AndAlso CLng(CType(sender, ToolStripTextBox).Text) > 0 Then
                Adaugare_Devize(CLng(CType(sender, ToolStripTextBox).Text))
            Else
                MessageBox.Show("Introduceti un numar intreg si pozitiv")
            End If
        End If
    End Sub

    'tsmiAdaugareNou_ListaEchipamente_*
    Private Sub tsmiAdaugareNou_ListaEchipamente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_ListaEchipamente.Click
        ' The equipment-list items forward their fixed counts to Adaugare_ListaEchipamente.
        Adaugare_ListaEchipamente(1)
    End Sub
    Private Sub tsmiAdaugareNou_ListaEchipamente_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_ListaEchipamente_1.Click
        Adaugare_ListaEchipamente(1)
    End Sub
    Private Sub tsmiAdaugareNou_ListaEchipamente_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_ListaEchipamente_5.Click
        Adaugare_ListaEchipamente(5)
    End Sub
    Private Sub tsmiAdaugareNou_ListaEchipamente_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_ListaEchipamente_10.Click
        Adaugare_ListaEchipamente(10)
    End Sub
    ''' <summary>
    ''' The method name mentions Obiecte, but its Handles clause binds it to the ListaEchipamente_n
    ''' box and it calls Adaugare_ListaEchipamente. Dispatch follows the Handles clause, not the
    ''' method name.
    ''' </summary>
    Private Sub tsmiAdaugareNou_ListaEchipamente_Obiecte_n_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tsmiAdaugareNou_ListaEchipamente_n.KeyDown
        If e.KeyCode = Keys.Enter Then
            If IsNumeric(CType(sender, ToolStripTextBox).Text) AndAlso CLng(CType(sender, ToolStripTextBox).Text) = CDec(CType(sender, ToolStripTextBox).Text) AndAlso CLng(CType(sender, ToolStripTextBox).Text) > 0 Then
                Adaugare_ListaEchipamente(CLng(CType(sender, ToolStripTextBox).Text))
            Else
                MessageBox.Show("Introduceti un numar intreg si pozitiv")
            End If
        End If
    End Sub

    'tsmiAdaugareNou_SablonDG_*
    Private Sub tsmiAdaugareNou_SablonDG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_SablonDG.Click
        ' The SablonDG item offers only this plain click, with a count of 1. It calls
        ' Adaugare_Sablon_Click, and this file gives it no 5, 10 or typed-count variants.
        Adaugare_Sablon_Click(1)
    End Sub

    ''' <summary>
    ''' From here on, each event method only forwards to a Handler_ method and drops the sender, so
    ''' the logic lives outside the designer-bound signatures.
    ''' </summary>
    Private Sub tsmiDGprincipal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDGprincipal.Click
        Handler_tsmiDGprincipal_Click()
    End Sub
    Private Sub tsmiEditare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEditare.Click
        Handler_tsmiEditare_Click()
    End Sub
    ''' <summary>
    ''' One method serves both the toolbar button and the menu item through a combined Handles
    ''' clause, so both controls always run the same action.
    ''' </summary>
    Private Sub tsmiBazaDePret_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnListaResurse.Click, tsmiBazaDePret.Click
        Handler_tsmiBazaDePret_Click()
    End Sub
    Private Sub tsmiBazaDePretEchipamente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiBazaDePretEchipamente.Click
        Handler_tsmiBazaDePretEchipamente_Click()
    End Sub
    ''' <summary>
    ''' Renaming is likewise reachable from a toolbar button and a menu item, and both lead to the
    ''' same handler.
    ''' </summary>
    Private Sub tsmiRedenumire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRedenumire.Click, tsmiRedenumire.Click
        Handler_tsmiRedenumire_Click()
    End Sub
    Private Sub tsmiInlocuireArticoleInDeviz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiInlocuireArticoleInDeviz.Click
        Handler_tsmiInlocuireArticoleInDeviz_Click()
    End Sub
    Private Sub tsmiPreluareArticoleDinDeviz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreluareArticoleDinDeviz.Click
        Handler_tsmiPreluareArticoleDinDeviz_Click()
    End Sub
    Private Sub tsmiGenerareTransport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiGenerareTransport.Click
        Handler_tsmiGenerareTransport_Click()
    End Sub
    Private Sub tsmiPreluareAliasuriDinDevize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreluareAliasuriDinDevize.Click
        Handler_tsmiPreluareAliasuriDinDevize_Click()
    End Sub
    Private Sub tsmiModificaPozitie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiModificaPozitie.Click
        Handler_tsmiModificaPozitie_Click()
    End Sub
    Private Sub tsmiModificaSimbol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiModificaSimbol.Click
        Handler_tsmiModificaSimbol_Click()
    End Sub
    ''' <summary>
    ''' Symbol recalculation shares one handler between its toolbar button and its menu item.
    ''' </summary>
    Private Sub tsmiRecalculareSimbol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRecalculareSimbol.Click, tsmiRecalculareSimbol.Click
        Handler_tsmiRecalculareSimbol_Click()
    End Sub
    Private Sub tsmiSincronizareResurseBPResurseSurse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSincronizareResurseBPResurseSurse.Click
        Handler_tsmiSincronizareResurseBPResurseSurse_Click()
    End Sub
    ''' <summary>
    ''' Unlocking and locking an investment are separate menu items with separate handlers. Neither
    ''' wrapper checks the current lock state itself.
    ''' </summary>
    Private Sub tsmiDeblocareInvestitie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDeblocareInvestitie.Click
        Handler_tsmiDeblocareInvestitie_Click()
    End Sub
    Private Sub tsmiBlocareInvestitie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiBlocareInvestitie.Click
        Handler_tsmiBlocareInvestitie_Click()
    End Sub
    Private Sub tsmiPropagaCantitateDevizLaArticole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPropagaCantitateDevizLaArticole.Click
        Handler_tsmiPropagaCantitateDevizLaArticole_Click()
    End Sub
    Private Sub tsmiPropagaCantitateDemultiplicatoareLaArticole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPropagaCantitateDemultiplicatoareLaArticole.Click
        ' The call has no arguments, so it resolves to a parameterless overload of the same name
        ' and does not re-enter this two-parameter event handler.
        tsmiPropagaCantitateDemultiplicatoareLaArticole_Click()
    End Sub

    ''' <summary>
    ''' The cancel-capable arguments are forwarded, so the handler can set e.Cancel and stop the
    ''' edit before it starts.
    ''' </summary>
    Private Sub dgvInvestitiiStructura_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgvInvestitiiStructura.CellBeginEdit
        Handler_dgvInvestitiiStructura_CellBeginEdit(e)
    End Sub

    ''' <summary>
    ''' CellEndEdit fires when editing closes, and CellValueChanged below fires when the committed
    ''' value changes. The two events go to separate handlers.
    ''' </summary>
    Private Sub dgvInvestitiiStructura_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInvestitiiStructura.CellEndEdit
        Handler_dgvInvestitiiStructura_CellEndEdit(e)
    End Sub

    Private Sub dgvInvestitiiStructura_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInvestitiiStructura.CellValueChanged
        Handler_dgvInvestitiiStructura_CellValueChanged(e)
    End Sub

    ''' <summary>
    ''' CurrentCellChanged carries no cell data, so its handler has to read the grid's current cell
    ''' itself.
    ''' </summary>
    Private Sub dgvInvestitiiStructura_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvInvestitiiStructura.CurrentCellChanged
        Handler_dgvInvestitiiStructura_CurrentCellChanged()
    End Sub

    Private Sub dgvInvestitiiStructura_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInvestitiiStructura.CellContentClick
        Handler_dgvInvestitiiStructura_CellContentClick(e)
    End Sub

    ''' <summary>
    ''' Edits in the properties grid reach their handler with the row and column indexes in e.
    ''' </summary>
    Private Sub dgvProprietati_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvProprietati.CellValueChanged
        Handler_dgvProprietati_CellValueChanged(e)
    End Sub

    ''' <summary>
    ''' Both timers forward every Tick. Whether a timer stops after one tick depends on its handler
    ''' and its settings.
    ''' </summary>
    Private Sub TimerSelectareCelulaProprietati_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerSelectareCelulaProprietati.Tick
        Handler_TimerSelectareCelulaProprietati_Tick()
    End Sub

    Private Sub TimerFillGridRapoarte_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerFillGridRapoarte.Tick
        Handler_TimerFillGridRapoarte_Tick()
    End Sub

    Private Sub dgvProprietati_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvProprietati.CurrentCellChanged
        Handler_dgvProprietati_CurrentCellChanged()
    End Sub

    ''' <summary>
    ''' The CancelEventArgs is not passed on, so the Opening handler cannot use it to stop the
    ''' context menu from showing.
    ''' </summary>
    Private Sub cmsConsultaGrid_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsConsultaGrid.Opening
        Handler_cmsConsultaGrid_Opening()
    End Sub
    Private Sub tsmiConsultaBeneficiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConsultaBeneficiar.Click
        Handler_tsmiConsultaBeneficiar_Click()
    End Sub
    Private Sub tsmiConsultaExecutant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConsultaExecutant.Click
        Handler_tsmiConsultaExecutant_Click()
    End Sub
    Private Sub tsmiConsultaProiectant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConsultaProiectant.Click
        Handler_tsmiConsultaProiectant_Click()
    End Sub
    Private Sub tsmiConsultaSubcontractant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConsultaSubcontractant.Click
        Handler_tsmiConsultaSubcontractant_Click()
    End Sub
    Private Sub tsmiConsultaUM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConsultaUM.Click
        Handler_tsmiConsultaUM_Click()
    End Sub
    Private Sub tsmiConsultaCursEuro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConsultaCursEuro.Click
        Handler_tsmiConsultaCursEuro_Click()
    End Sub
    Private Sub tsmiConsultaRecapitulatie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConsultaRecapitulatie.Click
        Handler_tsmiConsultaRecapitulatie_Click()
    End Sub
    Private Sub tsmiEditeazaRecapitulatie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEditeazaRecapitulatie.Click
        Handler_tsmiEditeazaRecapitulatie_Click()
    End Sub
    Private Sub tsmiConsultaCPV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConsultaCPV.Click
        Handler_tsmiConsultaCPV_Click()
    End Sub
    Private Sub tsmiConsultaCatagoriiDeLucrari_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConsultaCatagoriiDeLucrari.Click
        Handler_tsmiConsultaCatagoriiDeLucrari_Click()
    End Sub
    Private Sub tsmiConsultaSeturiDeCoeficienti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConsultaSeturiDeCoeficienti.Click
        Handler_tsmiConsultaSeturiDeCoeficienti_Click()
    End Sub
    Private Sub tsmiConsultaBazaDePret_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConsultaBazaDePret.Click
        Handler_tsmiConsultaBazaDePret_Click()
    End Sub
    ''' <summary>
    ''' Emptying the collection is available from both the toolbar and the menu.
    ''' </summary>
    Private Sub tsmiGolireColectie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGolireColectie.Click, tsmiGolireColectie.Click
        Handler_tsmiGolireColectie_Click()
    End Sub

    ''' <summary>
    ''' Deletion is also wired to both a menu item and a toolbar button.
    ''' </summary>
    Private Sub tsmiStergere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStergere.Click, tsbStergere.Click
        Handler_tsmiStergere_Click()
    End Sub
    Private Sub tsmiArhivare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiArhivare.Click
        Handler_tsmiArhivare_Click()
    End Sub

    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so its handler must not touch the form's controls
    ''' directly. Results and errors travel back through e.
    ''' </summary>
    Private Sub bgwArhivare_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwArhivare.DoWork
        Handler_bgwArhivare_DoWork(e)
    End Sub
    ''' <summary>
    ''' ProgressChanged and RunWorkerCompleted are raised through the synchronization context
    ''' captured when the worker started, normally the UI thread, so their handlers may update
    ''' controls.
    ''' </summary>
    Private Sub bgwArhivare_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwArhivare.ProgressChanged
        Handler_bgwArhivare_ProgressChanged(e)
    End Sub
    Private Sub bgwArhivare_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwArhivare.RunWorkerCompleted
        Handler_bgwArhivare_RunWorkerCompleted(e)
    End Sub

    Private Sub tsmiRestaurare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRestaurare.Click
        Handler_tsmiRestaurare_Click()
    End Sub

    ''' <summary>
    ''' Ten template menu items share one handler. The clicked item is cast and passed on, so the
    ''' callee can tell which of the ten was chosen.
    ''' </summary>
    Private Sub tsmiAdaugareNou_Sablon_Sablon_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou_Sablon_Sablon_1.Click, tsmiAdaugareNou_Sablon_Sablon_2.Click, tsmiAdaugareNou_Sablon_Sablon_3.Click, tsmiAdaugareNou_Sablon_Sablon_4.Click, tsmiAdaugareNou_Sablon_Sablon_5.Click, tsmiAdaugareNou_Sablon_Sablon_6.Click, tsmiAdaugareNou_Sablon_Sablon_7.Click, tsmiAdaugareNou_Sablon_Sablon_8.Click, tsmiAdaugareNou_Sablon_Sablon_9.Click, tsmiAdaugareNou_Sablon_Sablon_10.Click
        Adaugare_Sablon_NumeSablon(CType(sender, ToolStripMenuItem))
    End Sub

    ''' <summary>
    ''' The template menu forwards to the SabloneProiect_ methods. The calculation-parameters item
    ''' calls the ...Diversi method, not a method named after calculation.
    ''' </summary>
    Private Sub tsmiSabloaneDeProiect_SalvareCaSablon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSabloaneDeProiect_SalvareCaSablon.Click
        SabloneProiect_SalvareCa()
    End Sub
    Private Sub tsmiSabloaneDeProiect_PreluareParametriDeRaportare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSabloaneDeProiect_PreluareParametriDeRaportare.Click
        SabloneProiect_PreluareParametriiRaportare()
    End Sub
    Private Sub tsmiSabloaneDeProiect_PreluareParametriDeAntet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSabloaneDeProiect_PreluareParametriDeAntet.Click
        SabloneProiect_PreluareParametriiAntet()
    End Sub
    Private Sub tsmiSabloaneDeProiect_PreluareParametriDeCalcul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSabloaneDeProiect_PreluareParametriDeCalcul.Click
        SabloneProiect_PreluareParametriiDiversi()
    End Sub

    ''' <summary>
    ''' The security items set rights, finalize an investment and reverse finalization, each through
    ''' its own handler.
    ''' </summary>
    Private Sub tsmiSecuritate_SetareDrepturi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSecuritate_SetareDrepturi.Click
        Handler_tsmiSecuritate_SetareDrepturi_Click()
    End Sub

    Private Sub tsmiSecuritate_FinalizareInvestitie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSecuritate_FinalizareInvestitie.Click
        Handler_tsmiSecuritate_FinalizareInvestitie_Click()
    End Sub

    Private Sub tsmiSecuritate_DefinalizareInvestitie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSecuritate_DefinalizareInvestitie.Click
        Handler_tsmiSecuritate_DefinalizareInvestitie_Click()
    End Sub

    ''' <summary>
    ''' This method is public, so it can be called from outside the form as well as from its own
    ''' menus. It opens the chart only when a node is selected, the node is at investment level and
    ''' the lock check reports nothing blocked.
    ''' </summary>
    Public Sub DeschidereGantt()

        ' SelectedNode is checked before any cast, so the case with no selection ends in the last
        ' message box.
        If Not IsNothing(trvInvestitii.SelectedNode) Then
            ' The tree is cast to dataSourceTreeView to reach SelectedDataSourceNode, which
            ' supplies codNod and the DataSource row used below.
            Dim node = CType(trvInvestitii, dataSourceTreeView).SelectedDataSourceNode
            ' Nivel is compared with the enum converted to Long. Any level other than Investitie
            ' shows the information message instead.
            If CType(node, DataSourceTreeNode).DataSource.Nivel = CLng(enum_NivelStructuri.Investitie) Then
                ' apAsocieri stays False and is passed unchanged to frmPM.getInstance.
                Dim apAsocieri As Boolean = False
                Dim codStructura As Long = CType(node, DataSourceTreeNode).codNod
                ' proiectEPM and message are handed to the lock check, and this method does not
                ' read either of them again.
                Dim proiectEPM As Boolean = False
                Dim ifm As frmPM
                Dim CountProprietati As Integer
                Dim sql As String

                Dim message As String = String.Empty
                ' When the check returns True, nothing more happens here and this method shows no
                ' message.
                If Not (Structura.AreDevizeVerishoriBlocateDeAltii(codStructura, proiectEPM, message)) Then

                    'Testare Gantt
                    sql = "SELECT     COUNT(*) AS Numar" & vbCrLf & _
                            "FROM         ProprietatiInvestitiePM" & vbCrLf & _
                            "WHERE     (codStructura = " & CType(node, DataSourceTreeNode).codNod & ")"
                    ' The count query is built by concatenating the node code, so codNod 42 gives
                    ' WHERE (codStructura = 42). getIntegerValue turns the scalar result into an
                    ' Integer.
                    CountProprietati = Optim.getIntegerValue(utilDB.executeScalar(sql))
                    ' With no property rows for this structure, the merge dialog must be confirmed
                    ' first. Any result other than OK leaves without opening the chart, and Using
                    ' disposes the dialog on both paths.
                    If CountProprietati = 0 Then
                        'Comasare
                        Using fComasare As frmComasare = New frmComasare(CType(node, DataSourceTreeNode).codNod)
                            If fComasare.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                                Exit Sub
                            End If
                        End Using
                    End If

                    ' The chart window comes from getInstance rather than New, with the node's
                    ' parent code, the node code and apAsocieri.
                    ifm = frmPM.getInstance(CType(node, DataSourceTreeNode).DataSource.codParinte, CType(node, DataSourceTreeNode).codNod, apAsocieri)
                    ' Sharing this form's MdiParent makes the chart a child of the same MDI
                    ' container. BringToFront then raises it above the other children.
                    ifm.MdiParent = Me.MdiParent
                    ifm.Show()
                    ifm.BringToFront()
                End If
            Else
                ' This message is reached for a selected node at any non-investment level.
                MessageBox.Show("Graficul se poate vizualiza doar la nivel de investitie", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            MessageBox.Show("Nu este niciun nod selectat", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Shows the structure-code columns. The two ConfigurareSP columns are checked for Nothing
    ''' first, so the item also works when they have not been assigned. Nothing in this handler
    ''' hides the columns again.
    ''' </summary>
    Private Sub AfiseazaCodStructuraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AfiseazaCodStructuraToolStripMenuItem.Click
        dgcolcodStructura.Visible = True
        If Not dgColConfigurareSP_codStructura Is Nothing Then dgColConfigurareSP_codStructura.Visible = True
        If Not dgColConfigurareSP_codStructuraDecont Is Nothing Then dgColConfigurareSP_codStructuraDecont.Visible = True
    End Sub

    Private Sub DebifareExplicitareArticoleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDebifareExplicitareArticole.Click
        ' The update runs only after OK. Cancel leaves the data untouched. The vbTab only indents
        ' the prompt text.
        If MsgBox(vbTab & "Aceasta functie are ca efect eliminarea bifei din coloana norme explicitate din editor deviz. Continuati?", MsgBoxStyle.OkCancel, "Explicitare norme in rapoarte...") = MsgBoxResult.Ok Then
            ' The selected node's code is the root of the update, and every structure below it is
            ' included.
            Dim codStruct As Long = CType(trvInvestitii, dataSourceTreeView).SelectedDataSourceNode.codNod
            ' getCoduriSubStructuri receives the code as text plus True, and its result feeds
            ' getCoduriDeviz. The returned string is pasted straight into the IN list, so it has
            ' to be a comma-separated list of numeric codes.
            Dim coduri As String = getCoduriDeviz(getCoduriSubStructuri(codStruct.ToString, True))
            Dim sql As String
            ' Every Link_Deviz_GrupResursa row whose codDeviz is in that list gets Explicitat = 0,
            ' whatever its earlier value. Rows of other estimates are not touched.
            sql = "UPDATE Link_Deviz_GrupResursa SET Explicitat = 0 WHERE codDeviz in ( " & coduri & ")"
            ' A failing update is only reported in a message box with the exception text, and the
            ' exception is not rethrown. This is the method's only statement that writes data.
            Try
                utilDB.executeNonQuery(sql)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Information)
            End Try
        End If
    End Sub
#End Region
End Class
