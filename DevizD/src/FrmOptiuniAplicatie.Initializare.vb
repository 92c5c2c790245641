' Builds the application options dialog and loads the stored settings into its controls. The
' constructor runs the designer setup, then fills the combo lists, then builds the category tree,
' then copies the current settings into the controls, then applies colours. Each tree node's Tag
' holds a tab page name, so picking a node shows that page. Almost every change handler only
' enables btnApply, so that button marks unsaved edits. Loading values into controls fires those
' same handlers, which is why IncarcaSetari disables btnApply again at its end, and why salvare
' disables it after saving and reloading.
Imports ErrorReporting
Imports GarneTo.Utilitare.SetariFormatare

Imports System.Runtime.InteropServices.Marshal
Imports GarneTo.Utilitare

Imports GarneTo.FormatareControale
Imports GarneTo.ConstructPM

Partial Public Class frmOptiuniAplicatie
    Inherits System.Windows.Forms.Form

    Sub New()

        ' ACest apel este cerut de Windows Form Designer.
        InitializeComponent()
        ' The unused page is taken out of the tab control, so no tree node can select it and
        ' TabPages lookups by name cannot find it.
        tcOptiuni.TabPages.Remove(tpNeutilizate)
        ' Puts pnlAscundeSus on top of its sibling controls in the z-order.
        pnlAscundeSus.BringToFront()

        ' Panel8 is shown only while the ActiveazaISDP2010 setting is on.
        Me.Panel8.Visible = ActiveazaISDP2010

        ' Order matters here. The combo lists and the supplier tables must exist before
        ' IncarcaSetari sets their SelectedIndex and Text, or those assignments would point at
        ' empty lists.
        fillCmbTipData()
        fillFurnizori()
        IncarcaCopac()
        IncarcaSetari()
        Initializare()
    End Sub

    ''' <summary>
    ''' Applies the current colour settings and a fixed visibility to the form's controls. It runs
    ''' at construction and again after each save, so the colours follow the newly loaded settings.
    ''' </summary>
    Private Sub Initializare()
        Me.BackColor = CuloareFundalFereastraAplicatie

        tvCateg.BackColor = CuloareFundalTabeleReadOnly
        tpDescriere.BackColor = CuloareFundalFereastraAplicatie
        tpGenerale.BackColor = CuloareFundalFereastraAplicatie
        tpProiecte.BackColor = CuloareFundalFereastraAplicatie
        tpFormatari.BackColor = CuloareFundalFereastraAplicatie
        tpFormatareBP.BackColor = CuloareFundalFereastraAplicatie
        ' The page is still coloured although the constructor removed it from the tab control.
        tpNeutilizate.BackColor = CuloareFundalFereastraAplicatie
        tpAcad.BackColor = CuloareFundalFereastraAplicatie

        cmbFurnizorResurse.BackColor = CuloareFundalTabeleEditabil
        cmbFurnizorEchipamente.BackColor = CuloareFundalTabeleEditabil
        txtExempluFormatariGrid.BackColor = CuloareFundalTabeleEditabil

        FormateazaDataGridViewExport(Me.dgvSelectieCalculAutomat)
        Me.btnTmpUpdateCoduri.Visible = False
        Me.btnTmpUpdateCoduri.Enabled = False

        Me.Button2.Visible = False
        Me.Button2.Enabled = False

        btnCheckCoerenta.Visible = False
        btnCheckCoerenta.Enabled = False

        Dim formatare As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance()

        Dim ID_FISIER_SURSA As String = formatare.getID_HASP(System.Type.GetType("System.Int64")).ToString()
        ' Only the serial HASP type shows the license server release panel. Nothing here hides the
        ' panel again, so a rerun after saving leaves an earlier True in place.
        If formatare.getTipHASP() = clsFormatareCelulaGrid.tipuriHASP.HASP_SERIAL Then
            Me.panEliberareLicentaServer.Visible = True
            Me.panEliberareLicentaServer.Enabled = True
        End If

        btnTmpConfigurareDiagnoza.Visible = True
        btnTmpConfigurareDiagnoza.Enabled = True

        ' Column generation is turned off before binding, so the grid keeps only its designer
        ' columns when the table is attached.
        Me.dgvSelectieCalculAutomat.AutoGenerateColumns = False
        Me.dgvSelectieCalculAutomat.DataSource = dtCalculAutomatInvestitie
    End Sub

    ''' <summary>
    ''' In-memory table behind the category tree. Each row holds id, idParinte, PozitieInParinte,
    ''' Denumire and Panou, where Panou is the name of the tab page to show. It is filled once, from
    ''' the constructor, so calling IncarcaCopac again would add the same rows a second time.
    ''' </summary>
    Private _dtCategorii As New MeniuriDataSet.CategoriiDataTable
    Private Sub IncarcaCopac()

        ' Row 10 is the root. For example, its children are ordered by position: Diverse (id 11,
        ' pos 1), then Formatãri (13, pos 2), then Proiecte (12, pos 3). So the tree order follows
        ' PozitieInParinte, not id.
        _dtCategorii.AddCategoriiRow(10, 0, 1, "Setari", tpGenerale.Name)
        _dtCategorii.AddCategoriiRow(11, 10, 1, "Diverse", tpGenerale.Name)
        _dtCategorii.AddCategoriiRow(13, 10, 2, "Formatãri aplicatie", tpFormatari.Name)
        _dtCategorii.AddCategoriiRow(12, 10, 3, "Proiecte", tpProiecte.Name)
        _dtCategorii.AddCategoriiRow(16, 12, 1, "Diverse", tpProiecte.Name)
        _dtCategorii.AddCategoriiRow(15, 12, 2, "Calcul automat", tpCalculAutomat.Name)
        _dtCategorii.AddCategoriiRow(17, 12, 3, "Formatare Baza de pret", tpFormatareBP.Name)
        _dtCategorii.AddCategoriiRow(14, 12, 4, "DWG (Import cote din planse autocad)", tpAcad.Name)

        ' The root node is built by hand from row 10. The recursive loader then adds only rows
        ' whose parent is 10, and so on down.
        Dim nodCalc As String = _dtCategorii.Select("id = 10")(0)("Denumire").ToString
        tvCateg.Nodes.Add(nodCalc)
        tvCateg.Nodes(0).Tag = _dtCategorii.Select("id = 10")(0)("Panou").ToString()
        ' The root gets the node name "2" instead of its id. The child nodes are named by their
        ' row id in the recursive loader.
        tvCateg.Nodes(0).Name = "2"
        IncarcaNoduriRecursiv(tvCateg.Nodes(0), "10", _dtCategorii)
        tvCateg.ExpandAll()
        ' Opens on the page named by the root's Panou value, which is tpGenerale.
        tcOptiuni.SelectedTab = tcOptiuni.TabPages(tvCateg.Nodes(0).Tag.ToString)
    End Sub

    ''' <summary>
    ''' Adds under parinte every row whose idParinte equals id, sorted by PozitieInParinte, then
    ''' recurses into each new node. The recursion stops at rows that have no children. For example,
    ''' id "12" gives the filter "idParinte = 12", which yields rows 16, 15, 17 and 14 in that
    ''' order. Each of those then yields no rows.
    ''' </summary>
    Private Sub IncarcaNoduriRecursiv(ByVal parinte As TreeNode, ByVal id As String, _
                                      ByVal dt As DataTable)
        Dim rows() As DataRow
        Dim child As TreeNode
        ' The filter is built by joining strings, so id must be a plain numeric value for the
        ' expression to parse.
        rows = dt.Select("idParinte = " + id, "PozitieInParinte")
        For Each row As DataRow In rows

            child = New TreeNode(row("Denumire").ToString)
            ' Tag receives the raw Panou value. tvCateg_AfterSelect later turns it back into a tab
            ' page name with ToString.
            child.Tag = row("Panou")
            child.Name = row("id").ToString

            ' A row captioned "Resurse" gets node name "5" whatever its id. None of the rows added
            ' in IncarcaCopac has that caption.
            If row("Denumire").ToString.Equals("Resurse") Then
                child.Name = "5"
            End If

            parinte.Nodes.Add(child)
            Me.IncarcaNoduriRecursiv(child, row("id").ToString, dt)
        Next
    End Sub


    ''' <summary>
    ''' Both date-type combos get the first three TipSetarePret values as text, with underscores
    ''' shown as spaces. Item index therefore equals the enum value, and index 2 is the choice that
    ''' enables the date pickers in the handlers below.
    ''' </summary>
    Private Sub fillCmbTipData()
        Me.cmbTipDataResurse.Items.Clear()
        Me.cmbTipDataEchipamente.Items.Clear()

        For i As Integer = 0 To 2
            Me.cmbTipDataResurse.Items.Add(CType(i, GarneTo.Utilitare.SetariFormatare.TipSetarePret).ToString.Replace("_", " "))
            Me.cmbTipDataEchipamente.Items.Add(CType(i, GarneTo.Utilitare.SetariFormatare.TipSetarePret).ToString.Replace("_", " "))

        Next
    End Sub

    ''' <summary>
    ''' Loads the partners whose Atribute contains an F, sorted by name, into both supplier combos.
    ''' The adapter's Fill opens and closes the connection by itself.
    ''' </summary>
    Private Sub fillFurnizori()

        Dim sql As String

        sql = "   SELECT codPartener, Denumire " & vbCrLf & _
              "   FROM Parteneri " & vbCrLf & _
              "   WHERE Atribute LIKE '%F%'  " & vbCrLf & _
              "   ORDER BY Denumire"

        Dim da As New SqlClient.SqlDataAdapter(sql, utilDB.dataBaseConnectionString)

        _dtFurnizori = New DataTable
        da.Fill(_dtFurnizori)

        ' The equipment combo gets its own copy of the table. Two combos bound to the same object
        ' would share one CurrencyManager, so a pick in one would move the other.
        Me._dtFurnizoriEchipamente = _dtFurnizori.Copy

        Me.cmbFurnizorResurse.DataSource = Me._dtFurnizori
        ' Binding selects the first row by default. Setting -1 leaves the combo empty until a
        ' stored supplier name is written into its Text.
        Me.cmbFurnizorResurse.SelectedIndex = -1

        Me.cmbFurnizorEchipamente.DataSource = Me._dtFurnizoriEchipamente
        Me.cmbFurnizorEchipamente.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Re-reads the formatting settings from the registry and copies each value into its control.
    ''' It also builds the colour-scheme grid and the start-window list. It ends with btnApply
    ''' disabled, because the assignments above fire change handlers that enable it.
    ''' </summary>
    Private Sub IncarcaSetari()
        SetariFormatare.IncarcaSetariFormatareDinRegistri()

        Me.dgvSetariCuloare.AutoGenerateColumns = False
        DsOptiuniAplicatie1.SetariCuloare.Clear()
        ' The "Actual" row captures the current three background colours as ARGB integers. The
        ' other rows are fixed preset schemes in the same column order: window, read-only tables,
        ' editable tables.
        DsOptiuniAplicatie1.SetariCuloare.AddSetariCuloareRow("Actual", CuloareFundalFereastraAplicatie.ToArgb, CuloareFundalTabeleReadOnly.ToArgb, CuloareFundalTabeleEditabil.ToArgb)
        DsOptiuniAplicatie1.SetariCuloare.AddSetariCuloareRow("Gri", -2236963, -855310, -1509121)
        DsOptiuniAplicatie1.SetariCuloare.AddSetariCuloareRow("Brun", -17545, -6194, -35)
        DsOptiuniAplicatie1.SetariCuloare.AddSetariCuloareRow("Albastru", -4596481, -1903876, -197153)
        Me.dgvSetariCuloare.DataSource = Me.DsOptiuniAplicatie1.SetariCuloare

        Me.cmbFereastraInitiala.Items.Clear()
        For i As Integer = 0 To 12
            ' Items read like "3. Name" and are taken from TipuriFerestreInitiale values 0 to 12.
            ' The next line relies on the stored value being equal to the item index.
            Me.cmbFereastraInitiala.Items.Add(i.ToString + ". " + CType(i, TipuriFerestreInitiale).ToString.Replace("_", " "))
        Next i
        Me.cmbFereastraInitiala.SelectedIndex = Fereastra_Initiala

        ' In VB, True converts to -1, so negating it maps True to index 1 and False to index 0.
        Me.cmbTipMesajeAvertizare.SelectedIndex = -CInt(Mesaje_de_avertizare_inactive)

        Me.chkCodResurse.Checked = CodResurse
        Me.cbPermiteSimboluriAlfanumerice.Checked = SetariFormatare.PermiteSimboluriAlfanumerice

        Me.chkSaveAutomatDeviz.Checked = (NrMinuteSaveAutomatDeviz > 0)

        Me.chkAddArt_BufferPermanent.Checked = AddArt_BufferPermanent
        Me.chkAddArt_Provenienta_Art_NC.Checked = AddArt_Provenienta_Art_NC

        Me.cmbZecCant.SelectedIndex = SetariFormatare.NumarZecimaleCantitate
        Me.cmbZecPU.SelectedIndex = SetariFormatare.NumarZecimalePretUnitar
        Me.cmbZecTotal.SelectedIndex = SetariFormatare.NumarZecimalePretTotal
        Me.cmbZecCurs.SelectedIndex = SetariFormatare.NumarZecimaleCursEuro

        Me.txtIntervalSaveDev.Value = NrMinuteSaveAutomatDeviz
        ' Recomputes the checkbox from the value the numeric box actually took, which overrides
        ' the assignment made a few lines above.
        Me.chkSaveAutomatDeviz.Checked = (Me.txtIntervalSaveDev.Value <> 0)

        ' The stored delay is in milliseconds and the box shows seconds, so 1500 becomes 1.5. A
        ' value of 0 leaves the checkbox cleared.
        Me.txtDelayAdaugareExpert.Value = CDec(IntervalAdaugareExpertMilisecunde) / 1000
        Me.chkTimpAdaugareExpert.Checked = (Me.txtDelayAdaugareExpert.Value <> 0)

        ' A stored count that matches an item's text is selected as is. A count of 0 selects the
        ' last item, and any other unlisted count falls back to the first item.
        If Me.cmbUndo.Items.Contains(NrPuncteUndoSalvate.ToString) Then
            Me.cmbUndo.Text = NrPuncteUndoSalvate.ToString
        ElseIf NrPuncteUndoSalvate = 0 Then
            Me.cmbUndo.SelectedIndex = Me.cmbUndo.Items.Count - 1
        Else
            Me.cmbUndo.SelectedIndex = 0
        End If

        Me.cmbTipStergereAG.SelectedIndex = StergereArticoleGenericeDinDeviz

        ' Each price panel keeps the chosen colour in BackColor and its default colour in
        ' ForeColor. resetCuloriBtn_Click restores the defaults from ForeColor.
        Me.pretNouPanel.BackColor = CuloarePretNou
        Me.pretNouPanel.ForeColor = CuloarePretNou_Default
        Me.pretManualPanel.BackColor = CuloarePretManual
        Me.pretManualPanel.ForeColor = CuloarePretManual_Default
        Me.pretBazaPretPanel.BackColor = CuloarePretBazaPret
        Me.pretBazaPretPanel.ForeColor = CuloarePretBazaPret_Default
        Me.pretReferintaPanel.BackColor = CuloarePretReferinta
        Me.pretReferintaPanel.ForeColor = CuloarePretReferinta_Default
        Me.pretOfertaPanel.BackColor = CuloarePretOferta
        Me.pretOfertaPanel.ForeColor = CuloarePretOferta_Default
        Me.pretImportPanel.BackColor = CuloarePretImport
        Me.pretImportPanel.ForeColor = CuloarePretImport_Default

        Me.chkBifaParteneriResurse.Checked = PretManual_ModificareFurnizor
        Me.chkBifaParteneriEchipamente.Checked = PretManual_ModificareFurnizorEchipamente

        Me.cmbFurnizorResurse.Text = PretManual_Furnizor
        Me.cmbFurnizorEchipamente.Text = PretManual_FurnizorEchipamente

        Me.chkBifaDataResurse.Checked = PretManual_ModificareDataPret
        Me.chkBifaDataEchipamente.Checked = PretManual_ModificareDataPretEchipamente

        Me.cmbTipDataResurse.SelectedIndex = PretManual_tipSetDataPret
        Me.cmbTipDataEchipamente.SelectedIndex = PretManual_tipSetDataPretEchipamente

        Me.dtpDataResurse.Value = PretManual_DataPret
        Me.dtpDataEchipamente.Value = PretManual_DataPretEchipamente

        _filledResurse = True

        Me.chkWBS.Checked = Afiseaza_WBS

        ' The Tag holds the Font object that btnModificaFormatariGrid_Click reads back. Setting
        ' Font raises txt_FontChanged, which rewrites the description text.
        Me.txtExempluFormatariGrid.Tag = FontTabele
        Me.txtExempluFormatariGrid.Font = FontTabele

        Me.pnlFundalAplicatieGeneral.BackColor = CuloareFundalFereastraAplicatie
        Me.pnlFundalAplicatieEditabil.BackColor = CuloareFundalTabeleEditabil
        Me.pnlFundalAplicatieReadOnly.BackColor = CuloareFundalTabeleReadOnly

        Me.cmbInaltimeButoane.Text = InaltimeButonBara.ToString

        Me.chkAfiseazaTextButoane.Checked = AfiseazaTextButonBara
        Me.chkCereConfirmareInchidereAplicatie.Checked = CereConfirmareInchidereAplicatie
        Me.chkEliberareProgramDePeHasp_NET50.Checked = EliberareProgramInchidereAplicate_DePeLicentaServer

        Me.cmbZecimaleAcad.SelectedIndex = numarZecimaleACAD
        Me.ckbInsertUltimOperator.Checked = insertUltimOperatorAcad
        Me.ckbSelectEntitateLaClick.Checked = SelectAcadEntitateUnClick
        Me.cmbTipTextACAD.Text = tipFormatareACAD

        btnApply.Enabled = False
    End Sub

    Private Sub tvCateg_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvCateg.AfterSelect
        ' Relies on every node's Tag naming a page still present in tcOptiuni. A name that is not
        ' found gives Nothing as the tab.
        Me.tcOptiuni.SelectedTab = Me.tcOptiuni.TabPages(Me.tvCateg.SelectedNode.Tag.ToString)
    End Sub

    Private Sub cmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFereastraInitiala.SelectedIndexChanged, cmbTipMesajeAvertizare.SelectedIndexChanged, cmbUndo.SelectedIndexChanged, cmbZecTotal.SelectedIndexChanged, cmbZecPU.SelectedIndexChanged, cmbZecCant.SelectedIndexChanged, cmbZecCurs.SelectedIndexChanged, cmbTipStergereAG.SelectedIndexChanged
        btnApply.Enabled = True

    End Sub

    Private Sub cmbTipData_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipDataResurse.SelectedIndexChanged
        ' The date picker is editable only when the date checkbox is ticked and the type index is
        ' 2. This is re-evaluated only when the type selection changes.
        Me.dtpDataResurse.Enabled = (chkBifaDataResurse.Checked And cmbTipDataResurse.SelectedIndex = 2)
        btnApply.Enabled = True

    End Sub


    Private Sub cmbTipDataEchipamente_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipDataEchipamente.SelectedIndexChanged
        Me.dtpDataEchipamente.Enabled = (chkBifaDataEchipamente.Checked And cmbTipDataEchipamente.SelectedIndex = 2)
        btnApply.Enabled = True
    End Sub

    Private Sub cmbFurnizor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFurnizorResurse.TextChanged, cmbFurnizorEchipamente.TextChanged
        btnApply.Enabled = True
    End Sub

    Private Sub tb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btnApply.Enabled = True
    End Sub
    Private Sub nud_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIntervalSaveDev.ValueChanged, txtDelayAdaugareExpert.ValueChanged
        btnApply.Enabled = True
    End Sub


    ''' <summary>
    ''' The cast to Panel holds because every event in the Handles list comes from a panel.
    ''' Cancelling the dialog leaves both the colour and btnApply unchanged.
    ''' </summary>
    Private Sub PanelalegeCuloare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlFundalAplicatieGeneral.Click, pnlFundalAplicatieReadOnly.Click, pnlFundalAplicatieEditabil.Click, pretNouPanel.Click, pretManualPanel.Click, pretBazaPretPanel.Click, pretReferintaPanel.Click, pretOfertaPanel.Click, pretImportPanel.Click
        If culoareDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            CType(sender, Panel).BackColor = culoareDialog.Color
            btnApply.Enabled = True
        End If
    End Sub

    Private Sub dudInaltimeButoane_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInaltimeButoane.SelectedIndexChanged
        btnApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Only the six price panels are reset, each back to the default colour kept in its ForeColor.
    ''' The three background panels keep their colours.
    ''' </summary>
    Private Sub resetCuloriBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles resetCuloriBtn.Click
        If MessageBox.Show("Sunteti siguri ca doriti revenirea la culorile initiale?", "Atentie!", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
            Me.pretNouPanel.BackColor = pretNouPanel.ForeColor
            Me.pretBazaPretPanel.BackColor = pretBazaPretPanel.ForeColor
            Me.pretManualPanel.BackColor = pretManualPanel.ForeColor
            Me.pretOfertaPanel.BackColor = pretOfertaPanel.ForeColor
            Me.pretImportPanel.BackColor = pretImportPanel.ForeColor
            Me.pretReferintaPanel.BackColor = pretReferintaPanel.ForeColor
            btnApply.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Index 0 of cmbTipMesajeAvertizare maps to False and any other index to True. The same flag
    ''' goes both to SetAplVolatile and to the value "dontshow" under \ListaResurse\TipUniformizare\
    ''' through regKey_DevizD_Value.
    ''' </summary>
    Private Sub btnReactivareMesaje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReactivareMesaje.Click
        SetAplVolatile.SetActivatedAllMsgBoxCheck = Me.cmbTipMesajeAvertizare.SelectedIndex <> 0
        msgTipDepasire.ReactivareMesaj()
        clsFormatareCheckBox.regKey_DevizD_Value("\ListaResurse\TipUniformizare\", "dontshow") = Me.cmbTipMesajeAvertizare.SelectedIndex <> 0
    End Sub

    ''' <summary>
    ''' Opens the font dialog on the font stored in the sample box's Tag.
    ''' </summary>
    Private Sub btnModificaFormatariGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificaFormatariGrid.Click
        Me.fdSetartAplicatie.Font = CType(Me.txtExempluFormatariGrid.Tag, Font)
        If Me.fdSetartAplicatie.ShowDialog() = DialogResult.OK Then
            Try
                ' Builds regular, bold and italic variants only as a test and disposes them at
                ' once. The Font constructor throws when the family lacks a style, and the catch
                ' then keeps the old font.
                Using fontNormal As New Font(Me.fdSetartAplicatie.Font, FontStyle.Regular), _
                      fontInclinat As New Font(Me.fdSetartAplicatie.Font, FontStyle.Bold), _
                      fontIngrosat As New Font(Me.fdSetartAplicatie.Font, FontStyle.Italic)
                End Using
            Catch ex As Exception
                MessageBox.Show("selectati un font care sa suporte si Normal (Regular), Bold (Ingrosat), Italic(Aldin)", "Font nesuportat", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End Try

            Me.txtExempluFormatariGrid.Tag = Me.fdSetartAplicatie.Font
            Me.txtExempluFormatariGrid.Font = Me.fdSetartAplicatie.Font
        End If
    End Sub

    ''' <summary>
    ''' Runs for every font assignment, including the one made while loading, and shows name, size
    ''' and style in the sample box.
    ''' </summary>
    Private Sub txt_FontChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtExempluFormatariGrid.FontChanged
        Dim txt As TextBox = CType(sender, TextBox)
        txt.Text = "Font: " & txt.Font.Name & " Dimensiune: " & txt.Font.Size & " Stil: " & txt.Font.Style.ToString
        btnApply.Enabled = True
    End Sub

    ''' <summary>
    ''' chkSaveAutomatDeviz and chkTimpAdaugareExpert also have their own handlers below, so both
    ''' handlers run for those boxes.
    ''' </summary>
    Private Sub chk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCodResurse.CheckedChanged, chkWBS.CheckedChanged, cbPermiteSimboluriAlfanumerice.CheckedChanged, chkAddArt_Provenienta_Art_NC.CheckedChanged, chkCereConfirmareInchidereAplicatie.CheckedChanged, chkEliberareProgramDePeHasp_NET50.CheckedChanged, chkAfiseazaTextButoane.CheckedChanged, chkSimbolInvObDev.CheckedChanged, chkSimbolAlfaInvObDev.CheckedChanged, chkSaveAutomatDeviz.CheckedChanged, chkTimpAdaugareExpert.CheckedChanged, chkAddArt_BufferPermanent.CheckedChanged
        btnApply.Enabled = True

    End Sub


    Private Sub chkBifaData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBifaDataResurse.CheckedChanged
        Me.cmbTipDataResurse.Enabled = Me.chkBifaDataResurse.Checked
        btnApply.Enabled = True
    End Sub

    Private Sub chkBifaDataEchipamente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBifaDataEchipamente.CheckedChanged
        Me.cmbTipDataEchipamente.Enabled = Me.chkBifaDataEchipamente.Checked
        btnApply.Enabled = True
    End Sub

    Private Sub chkBifaParteneri_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBifaParteneriResurse.CheckedChanged
        Me.cmbFurnizorResurse.Enabled = Me.chkBifaParteneriResurse.Checked

        btnApply.Enabled = True
    End Sub

    Private Sub chkBifaParteneriEchipamente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBifaParteneriEchipamente.CheckedChanged
        Me.cmbFurnizorEchipamente.Enabled = Me.chkBifaParteneriEchipamente.Checked

        btnApply.Enabled = True
    End Sub

    ''' <summary>
    ''' The interval box can be edited only while automatic saving is ticked. The same pattern is
    ''' used for the expert delay box below.
    ''' </summary>
    Private Sub chkSaveAutomatDeviz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSaveAutomatDeviz.CheckedChanged
        txtIntervalSaveDev.Enabled = chkSaveAutomatDeviz.Checked
    End Sub

    Private Sub chkTimpAdaugareExpert_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTimpAdaugareExpert.CheckedChanged
        txtDelayAdaugareExpert.Enabled = chkTimpAdaugareExpert.Checked
    End Sub
    Private Sub chkAddArt_BufferPermanent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAddArt_BufferPermanent.CheckedChanged

    End Sub

    Private _filledResurse As Boolean = False
    Private _valoareVecheCurrentRow As Int32 = 0
    Private Sub dtpData_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDataResurse.ValueChanged, dtpDataEchipamente.ValueChanged
        btnApply.Enabled = True
    End Sub


    ''' <summary>
    ''' The order matters. Control values are first copied into the settings and written to the
    ''' registry. They are then read back, so the settings in use match what was stored. Only after
    ''' that do the main window and this form reapply colours from them.
    ''' </summary>
    Private Sub salvare()
        SetareProprietatiControale()
        SalveazaSetariFormatareInRegistri()
        ' activez setarile de acum din registrii
        IncarcaSetariFormatareDinRegistri()
        ' reinitializez culorile
        ' de forta in caz ca s-a schimbat dintr-o fereastra la alta
        frmWinDoc.getUniqueInstance().refreshWindowList()
        frmWinDoc.getUniqueInstance().InitCuloriAplicatie()

        Me.Initializare()
        ' Disabled last, after Initializare, so that no edit stays marked as pending once the save
        ' is done.
        btnApply.Enabled = False
    End Sub


End Class
