' Backs a price-list form: it builds a tree of structure nodes from SQL queries, then fills
' whichever of six resource grids (material, labour, equipment, transport, freight, beneficiary)
' is current. Edits made in those grids reach the database through each typed table's
' ColumnChanging handler, which calls a save helper with the proposed value and adds an undo point
' when the helper returns a positive code. Each table has its own enabled flag, cleared while its
' save runs, so column changes raised during the save are ignored. Many menu items and grid events
' share one details window, obtained through frm_Caracteristici_2012.getInstance(Me), which is
' shown and then has one page filled. Two context menus on the totals grid toggle rows and columns
' and store each choice in the registry.
Option Compare Text

Imports System.Data.SqlClient

#Region ": Imports pentru windowMenu"
Imports System.Windows.Forms
#End Region
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.frmWinDocBase
Imports GarneTo.DataSourceComponents
Imports ErrorReporting
Imports PMClase
Imports GarneTo.Utilitare.utilListePreturi_2012
Imports GarneTo.Utilitare.dsLista_2012
Partial Public Class frmLista_2012
    Inherits System.Windows.Forms.Form


#Region "Declarari variabile - auto"
    ''' <summary>
    ''' Declared WithEvents so the ColumnChanging handlers at the end of this class can use Handles
    ''' on them; each grid type has its own typed table of this kind.
    ''' </summary>
    Private WithEvents _dtMaterial As New MaterialDataTable


    Private WithEvents _dtManopera As New ManoperaDataTable

    Private WithEvents _dtUtilaj As New UtilajDataTable

    Private WithEvents _dtTransport As New TransportDataTable

    Private WithEvents _dtFraht As New FrahtDataTable

    Private WithEvents _dtBeneficiar As New BeneficiarDataTable

#End Region


#Region "Totaluri"
    ''' <summary>
    ''' Flips the clicked row type, stores the new state, then rebuilds the row filter from every
    ''' checked item. The filter starts as "FALSE " and each checked item adds " OR
    ''' &lt;column&gt;='&lt;text&gt;'". With items A checked and B unchecked it becomes "FALSE  OR
    ''' Col='A'"; with none checked it stays "FALSE " and every row is hidden.
    ''' </summary>
    Private Sub cmsTotaluriAfiseazaLinii_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cms_Totaluri_Afiseaza_Linii.ItemClicked
        Dim ti As ToolStripMenuItem = e.ClickedItem
        ti.Checked = Not ti.Checked
        ' The state is stored under the Linii subkey of the totals registry location, with the
        ' item's text as the value name.
        clsFormatareCheckBox.regKey_DevizD_Value(frmDeviz.getLocatieRegistriTotaluri(enum_TipEditor.Totaluri) & "\Linii", ti.Text) = ti.Checked


        Dim FiltruAplicat As String = "FALSE "
        For Each tiMenu As ToolStripMenuItem In cms_Totaluri_Afiseaza_Linii.Items
            If tiMenu.Checked Then FiltruAplicat &= " OR " & dgv_Totaluri.Columns(0).DataPropertyName & IIf(tiMenu.Checked, "=", "<>").ToString & "'" & tiMenu.Text & "'"
        Next

        dvw_Totaluri.RowFilter = FiltruAplicat
    End Sub

    ''' <summary>
    ''' Flips the clicked column item and stores its state under the Coloane subkey. The item's Tag
    ''' must hold the grid column it controls.
    ''' </summary>
    Private Sub cmsTotaluriAfiseazaColoane_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cms_Totaluri_Afiseaza_Coloane.ItemClicked
        Dim ti As ToolStripMenuItem = e.ClickedItem
        ti.Checked = Not ti.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(frmDeviz.getLocatieRegistriTotaluri(enum_TipEditor.Totaluri) & "\Coloane", ti.Text) = ti.Checked

        ' A column shows only if its item is both checked and enabled, so a disabled item keeps
        ' its column hidden even while checked.
        DirectCast(ti.Tag, DataGridViewColumn).Visible = ti.Checked And ti.Enabled
    End Sub


    ''' <summary>
    ''' Shared by both totals menus: a close caused by clicking an item is cancelled, so several
    ''' items can be toggled in one opening. Any other close reason closes the menu as usual.
    ''' </summary>
    Private Sub cmsTotaluriAfiseazaLinii_Closing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosingEventArgs) Handles cms_Totaluri_Afiseaza_Linii.Closing, cms_Totaluri_Afiseaza_Coloane.Closing
        If e.CloseReason = ToolStripDropDownCloseReason.ItemClicked Then e.Cancel = True
    End Sub
#End Region


    ''' <summary>
    ''' Loads the tree source for the cloned node and binds it to trvDevize. For a payment
    ''' situation, the node list is gathered level by level with the queries below. Otherwise it
    ''' comes from utilInv.getCoduriSubStructuri.
    ''' </summary>
    Private Sub FillTree(ByVal situatieDePlata As Boolean)
        ' The clone association for _codStructuraSursaClonare must exist, otherwise .codDestinatie
        ' fails on a missing row.
        Dim NumeCodSursaClonare As Long = _dtEchivalenteCoduri.FindByTipcodSursa(enum_tipAsociere.Clonare, _codStructuraSursaClonare).codDestinatie

        Dim dtSubSFillTree As DSDate.TreeViewSourceDataTable
        Dim daSubSFillTree As SqlDataAdapter
        Dim SQLSubSFillTree As String

        Dim coduriSubStructuri As String
        If situatieDePlata Then
            Dim dtCoduriDecontareDinSOS_SignatureDep2 As New DataTable
            Dim da As New SqlDataAdapter("", dataBaseConnectionString)
            ' The parent of the cloned node. The first query takes that parent's children whose
            ' Nivel lies between the two settlement levels.
            Dim codParinte As Long = getLongValue(executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & NumeCodSursaClonare))
            da.SelectCommand.CommandText = _
           "   SELECT codStructura " & vbCrLf & _
           "   FROM Structura " & vbCrLf & _
           "   WHERE codParinte=" & codParinte & " AND Nivel BETWEEN " & enum_Nivel.CapitolCheltuieli_SituatiaDeDecontare & " AND " & enum_Nivel.deviz_DevizDecontC4 & " "

            dtCoduriDecontareDinSOS_SignatureDep2.Clear()
            da.Fill(dtCoduriDecontareDinSOS_SignatureDep2)
            ' Each code is added with a leading ", ", e.g. ", 45, 46". Substring(2) later strips
            ' the first separator to give "45, 46" for an IN list.
            Dim coduriDecontareDinSOS_SignatureDep2 As String = ""
            Dim r As DataRow
            For Each r In dtCoduriDecontareDinSOS_SignatureDep2.Select
                coduriDecontareDinSOS_SignatureDep2 &= ", " & r.Item("codStructura").ToString
            Next

            Dim codCapitoleCheltuieliGeneraleSiDecontDeviz As String = ""
            If coduriDecontareDinSOS_SignatureDep2.Length > 0 Then
                ' Second level: the children of the nodes found above. This query runs only when
                ' the first one returned rows, since an empty IN list would be invalid SQL.
                da.SelectCommand.CommandText = _
               "   SELECT codStructura " & vbCrLf & _
               "   FROM Structura " & vbCrLf & _
               "   WHERE codParinte IN(" & coduriDecontareDinSOS_SignatureDep2.Substring(2) & ")"

                ' The same table is reused for every query, so it is cleared before each Fill;
                ' otherwise rows from the previous query would be read again.
                dtCoduriDecontareDinSOS_SignatureDep2.Clear()
                da.Fill(dtCoduriDecontareDinSOS_SignatureDep2)

                For Each r In dtCoduriDecontareDinSOS_SignatureDep2.Select
                    codCapitoleCheltuieliGeneraleSiDecontDeviz &= ", " & r.Item("codStructura").ToString
                Next
            End If

            Dim codSoSF_dinSOS_2Sau3 As String = ""

            ' Third level: the children of the second-level nodes that Link_SituatiiPlata_Decont
            ' ties to this payment situation.
            If codCapitoleCheltuieliGeneraleSiDecontDeviz.Length > 0 Then
                da.SelectCommand.CommandText = _
                    "   SELECT S.codStructura " & vbCrLf & _
                    "   FROM Structura S " & vbCrLf & _
                    "       INNER JOIN Link_SituatiiPlata_Decont LSPD" & vbCrLf & _
                    "            ON S.codStructura=LSPD.codStructuraDecont " & vbCrLf & _
                    "   WHERE S.codParinte IN(" & codCapitoleCheltuieliGeneraleSiDecontDeviz.Substring(2) & ") " & vbCrLf & _
                    "           AND LSPD.codStructuraSituatiePlata=" & NumeCodSursaClonare

                dtCoduriDecontareDinSOS_SignatureDep2.Clear()
                da.Fill(dtCoduriDecontareDinSOS_SignatureDep2)
                For Each r In dtCoduriDecontareDinSOS_SignatureDep2.Select
                    codSoSF_dinSOS_2Sau3 &= ", " & r.Item("codStructura").ToString
                Next
            End If

            ' All three strings already begin with ", ", so they join directly after the node's
            ' own code. Example: node 123, then ", 45, 46", then ", 60", then "" gives "123, 45,
            ' 46, 60". When the first query is empty, only "123" remains.
            coduriSubStructuri = NumeCodSursaClonare.ToString & coduriDecontareDinSOS_SignatureDep2 & codCapitoleCheltuieliGeneraleSiDecontDeviz & codSoSF_dinSOS_2Sau3
        Else
            ' The helper's result is joined directly after the node's code; no separator is added
            ' here.
            coduriSubStructuri = NumeCodSursaClonare.ToString & utilInv.getCoduriSubStructuri(NumeCodSursaClonare.ToString, True, False, "")
        End If


        ' Wraps the investment query as a derived table "inv". It keeps only the listed nodes that
        ' are at deviz level or above (Nivel <= deviz), plus unstructured items, estimate annexes
        ' and annex information rows.
        SQLSubSFillTree = _
            "   SELECT * " & _
          vbCrLf & "   FROM (" & utilInv.getSQLSFillInvestitii(False, False, enum_TipFereastraInvestitii.BazaDePret, True, False, "", True, False) & " ) inv" & vbCrLf & _
               "   WHERE codNod IN (" & coduriSubStructuri & ") " & vbCrLf & _
               "       AND (Nivel <= " & enum_Nivel.deviz & " OR Nivel=" & enum_Nivel.PozitieNestructurata & " OR Nivel=" & enum_Nivel.AnexaDeviz & " OR Nivel=" & enum_Nivel.InformatieInAnexaDeviz & ")"

        daSubSFillTree = New SqlDataAdapter(SQLSubSFillTree, dataBaseConnectionString)
        dtSubSFillTree = New DSDate.TreeViewSourceDataTable

        daSubSFillTree.Fill(dtSubSFillTree)


        ' Rows fetched as siblings of the cloned node (same parent, other code) are reparented
        ' under it. Example: parent 10, node 123, sibling 45 gets codParinte 123. Only the
        ' in-memory table changes, not the database.
        If situatieDePlata Then
            Dim codParinte As Long = getLongValue(executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & NumeCodSursaClonare))
            For Each dr As DSDate.TreeViewSourceRow In dtSubSFillTree.Select("codparinte=" & codParinte & " AND codNod<>" & NumeCodSursaClonare)
                dr.codParinte = NumeCodSursaClonare
            Next
        End If

        ' The cloned node must be among the fetched rows; its own parent becomes the top of the
        ' tree.
        trvDevize.codParinteTop = dtSubSFillTree.FindBycodNod(_dtEchivalenteCoduri.FindByTipcodSursa(enum_tipAsociere.Clonare, _codStructuraSursaClonare).codDestinatie).codParinte

        trvDevize.DataSource = dtSubSFillTree
        frmCronometru_timpIntermediar("fill tree devize")

        ' Selects the node mapped from the initial source code, which can differ from the clone
        ' source. When the tree is hidden, the current settlement and estimate codes are set and
        ' the grid is filled here directly.
        trvDevize.selectNod(_dtEchivalenteCoduri.FindByTipcodSursa(enum_tipAsociere.Clonare, _codStructuraSursaInitial).codDestinatie, True)
        If Not trvDevize.Visible Then
            Set_TipDecont_CoduriCurente_Decont_Deviz()
            FillGrid()
        End If

        frmCronometru_stopCronometrare("initializare baza de pret")
    End Sub

    'metoda apelata la selectNod arbore
    Private Sub FillGrid()
        ' The save button's state is captured before filling and restored after the column and
        ' filter setup, so filling the grid leaves the button as it was.
        Dim tsbtnSalvareEnabled As Boolean = tsbtnSalvare_Enabled
        SetGridVizibil()
        ' Only the beneficiary grid enables tsbtnResursaBeneficiar. If the grid type matches no
        ' case, no table is filled, but column visibility and the filter are still applied.
        Select Case getTipGridCurent()
            Case tipTabel.Material
                tsbtnResursaBeneficiar.Enabled = False
                FillMaterial()


            Case tipTabel.Manopera
                tsbtnResursaBeneficiar.Enabled = False
                FillManopera()

            Case tipTabel.Utilaj
                tsbtnResursaBeneficiar.Enabled = False
                FillUtilaj()

            Case tipTabel.Transport
                tsbtnResursaBeneficiar.Enabled = False
                FillTransport()

            Case tipTabel.Fraht
                tsbtnResursaBeneficiar.Enabled = False
                FillFraht()

            Case tipTabel.Beneficiar
                tsbtnResursaBeneficiar.Enabled = True
                FillBeneficiar()

        End Select
        SetVizibilitateColoane_BazaPret()
        tsbtnSalvare_Enabled = tsbtnSalvareEnabled
        seteazaFiltru()
    End Sub
    ''' <summary>
    ''' Passes the form's currency, list type and update type to the expression helper for the given
    ''' grid's table. A type matching no case changes nothing.
    ''' </summary>
    Private Sub SetareExpresiiTabel(ByVal tipGrid As tipTabel)
        Select Case tipGrid
            Case tipTabel.Material
                utilListePreturi_2012.SetareExpresiiMaterial(_dtMaterial, Me._moneda, Me._tipLista, Me._tipActualizare)
            Case tipTabel.Manopera
                utilListePreturi_2012.SetareExpresiiManopera(_dtManopera, Me._moneda, Me._tipLista, Me._tipActualizare)
            Case tipTabel.Utilaj
                utilListePreturi_2012.SetareExpresiiUtilaj(_dtUtilaj, Me._moneda, Me._tipLista, Me._tipActualizare)
            Case tipTabel.Transport
                utilListePreturi_2012.SetareExpresiiTransport(_dtTransport, Me._moneda, Me._tipLista, Me._tipActualizare)
            Case tipTabel.Fraht
                utilListePreturi_2012.SetareExpresiiFraht(_dtFraht, Me._moneda, Me._tipLista, Me._tipActualizare)
            Case tipTabel.Beneficiar
                utilListePreturi_2012.SetareExpresiiBeneficiar(_dtBeneficiar, Me._moneda, Me._tipLista, Me._tipActualizare)
        End Select
    End Sub
    ''' <summary>
    ''' Grids share the same space; docking to fill and bringing the current one to the front makes
    ''' it the one on top.
    ''' </summary>
    Private Sub SetGridVizibil()
        gridCurent.Dock = DockStyle.Fill
        gridCurent.BringToFront()
        gridCurent.Visible = True
    End Sub

    ''' <summary>
    ''' The window is shown before its properties page is filled. Every resource type except
    ''' beneficiary uses this handler.
    ''' </summary>
    Private Sub tsmi_Resursa_Modificare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Material_Modificare.Click, tsmi_Manopera_Modificare.Click, tsmi_Utilaj_Modificare.Click, tsmi_Transport_Modificare.Click, tsmi_Fraht_Modificare.Click
        Dim f As frm_Caracteristici_2012 = frm_Caracteristici_2012.getInstance(Me)
        f.Show()
        f.Fill_Proprietati()
    End Sub

    ''' <summary>
    ''' Double-clicking a grid or pressing the characteristics button shows the details window for
    ''' the current row. It does nothing when there is no current row.
    ''' </summary>
    Private Sub dgv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv_Material.DoubleClick, dgv_Manopera.DoubleClick, dgv_Utilaj.DoubleClick, dgv_Transport.DoubleClick, dgv_Fraht.DoubleClick, tsbtnCaracteristici.Click
        Dim deSchimbatTopMost As Boolean = True

        If gridCurent.CurrentRow Is Nothing Then Return
        If Not deSchimbatTopMost Then
            If Not frm_Caracteristici_2012.isInstanced(Me) Then Return
        End If
        Dim cell As DataGridViewCell = gridCurent.CurrentRow.Cells(0)
        If cell Is Nothing Then Return

        ' Shows the window, refills it for the current grid, brings it to the front, then
        ' refreshes frmWinDoc's window list.
        Dim f As frm_Caracteristici_2012 = frm_Caracteristici_2012.getInstance(Me)
        If deSchimbatTopMost Then
            f.Show()
            f.Refill_Grid_Curent()
            f.BringToFront()
        End If
        frmWinDoc.getUniqueInstance.refreshWindowList()
    End Sub

    ''' <summary>
    ''' Opens the details window on the manual reference price page. Freight and beneficiary have no
    ''' item wired here.
    ''' </summary>
    Private Sub tsmi_Pret_Manual_Referinta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_Pret_Manual_Referinta.Click, tsmi_Manopera_Pret_Manual_Referinta.Click, tsmi_Utilaj_Pret_Manual_Referinta.Click, tsmi_Transport_Pret_Manual_Referinta.Click
        Dim f As frm_Caracteristici_2012 = frm_Caracteristici_2012.getInstance(Me)
        f.Show()
        f.Fill_Pret_Referinta()
    End Sub
    ''' <summary>
    ''' Same as above but for the favourite price page, for material, equipment, labour and
    ''' transport.
    ''' </summary>
    Private Sub tsmi_Pret_Manual_Favorit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_Pret_Manual_Favorit.Click, tsmi_Utilaj_Pret_Manual_Favorit.Click, tsmi_Manopera_Pret_Manual_Favorit.Click, tsmi_Transport_Pret_Manual_Favorit.Click
        Dim f As frm_Caracteristici_2012 = frm_Caracteristici_2012.getInstance(Me)
        f.Show()
        f.Fill_Pret_Favorit()
    End Sub
    ''' <summary>
    ''' Supplier offer prices are offered only for material and equipment.
    ''' </summary>
    Private Sub tsmi_Pret_Manual_Oferta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_Pret_Manual_Oferta.Click, tsmi_Utilaj_Pret_Manual_Oferta.Click
        Dim f As frm_Caracteristici_2012 = frm_Caracteristici_2012.getInstance(Me)
        f.Show()
        f.Fill_Pret_Furnizori()
    End Sub

    Private Sub dgv_CurrentRowChanged(ByRef randVechi As DataGridViewRow, ByRef randNou As DataGridViewRow) Handles dgv_Material.CurrentRowChanged, dgv_Manopera.CurrentRowChanged, dgv_Utilaj.CurrentRowChanged, dgv_Transport.CurrentRowChanged, dgv_Fraht.CurrentRowChanged
        ' Only refreshes the details window if it is already open; moving the current row never
        ' opens it. A page refilling raises this with no current row (its rows cleared) and, under
        ' Mono, with a row of its first column alone: the details wait for a row with its cells.
        If Not frm_Caracteristici_2012.isInstanced(Me) OrElse gridCurent.CurrentRow Is Nothing OrElse gridCurent.CurrentRow.Cells.Count < 3 Then Return
        Call frm_Caracteristici_2012.getInstance(Me).Refill_Grid_Curent()
    End Sub

    ''' <summary>
    ''' The usage page is the only details page wired for all six grid types, beneficiary included.
    ''' </summary>
    Private Sub tsmi_ArticoleDeProvenienta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_ArticoleDeProvenienta.Click, tsmi_Utilaj_ArticoleDeProvenienta.Click, tsmi_Manopera_ArticoleDeProvenienta.Click, tsmi_Transport_ArticoleDeProvenienta.Click, tsmi_Fraht_ArticoleDeProvenienta.Click, tsmi_Beneficiar_ArticoleDeProvenienta.Click
        Dim f As frm_Caracteristici_2012 = frm_Caracteristici_2012.getInstance(Me)
        f.Show()
        f.Fill_Utilizare()
    End Sub

    ''' <summary>
    ''' Moves the current cell by subtracting tip's value from the row index and wrapping past
    ''' either end, keeping the same column. Example: 5 rows, index 0, a value of 1 gives -1, which
    ''' wraps to 4. A value of -1 from index 4 gives 5, which wraps to 0. The grid must have a
    ''' current row and cell.
    ''' </summary>
    Public Sub UrmatoareaResursa(ByVal tip As enum_tipIncrenentare)
        Dim index As Integer = gridCurent.CurrentRow.Index
        index -= tip
        If index < 0 Then index = gridCurent.RowCount - 1
        If index > gridCurent.RowCount - 1 Then index = 0
        gridCurent.CurrentCell = gridCurent.Rows(index).Cells(gridCurent.CurrentCell.ColumnIndex)
    End Sub


    ''' <summary>
    ''' Remembers whether the details window was always-on-top and turns that off. If the window
    ''' does not exist, the remembered flag keeps its previous value.
    ''' </summary>
    Public Sub Dezactivare_AlwaysOnTop_Caracteristici()
        If Not frm_Caracteristici_2012.isInstanced(Me) Then Return

        Me._AlwaysOnTop_Caracteristici = frm_Caracteristici_2012.getInstance(Me).chkAlwaysOnTop.Checked
        frm_Caracteristici_2012.getInstance(Me).chkAlwaysOnTop.Checked = False
    End Sub

    ''' <summary>
    ''' Counterpart of the method above. It turns always-on-top back on only when it was on before
    ''' and the details window still exists.
    ''' </summary>
    Public Sub Reactivare_AlwaysOnTop_Caracteristici()
        If Not Me._AlwaysOnTop_Caracteristici Then Return
        If frm_Caracteristici_2012.isInstanced(Me) Then frm_Caracteristici_2012.getInstance(Me).chkAlwaysOnTop.Checked = Me._AlwaysOnTop_Caracteristici
    End Sub


    ''' <summary>
    ''' Alias lookup exists for material, labour, equipment and transport; it shows the window, then
    ''' fills its alias page.
    ''' </summary>
    Private Sub tsmiAliasMaterial_Consultare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Transport_Alias_Consultare.Click, tsmi_Utilaj_Alias_Consultare.Click, tsmi_Manopera_Alias_Consultare.Click, tsmi_Material_Alias_Consultare.Click
        Dim f_alias As frm_Caracteristici_2012 = frm_Caracteristici_2012.getInstance(Me)
        f_alias.Show()
        f_alias.Fill_Alias()
    End Sub


    ''' <summary>
    ''' Writes a material cell edit to the database before the change commits, using the proposed
    ''' value.
    ''' </summary>
    Private Sub _dtMaterial_ColumnChanging(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtMaterial.ColumnChanging
        If Not _dtMaterial_ColumnChanging_EventEnabled Then Return
        ' The deletion-mark column is saved only when identification is by internal code; every
        ' other column is always saved. Or evaluates both sides, which is harmless here.
        If Not e.Column.ColumnName = _dtMaterial.DeStersColumn.ColumnName Or _tipIdentificare = tipIdentificareSalvare.CodInterior Then
            ' Cleared during the save, so any ColumnChanging raised on this table meanwhile
            ' returns at the first line instead of saving again.
            _dtMaterial_ColumnChanging_EventEnabled = False
            Try
                frmCronometru_startCronometrare()
                Dim cd As Long = SalvareValoareMaterialInBazaDate(_dtMaterial, Me._coduriDeviz, Me._coduriDecont, e.Row, e.Column, e.ProposedValue, _tipLista, _tipActualizare, _dtMaterial_ColumnChanging_PermitePropagareLaLiniiSimilare, _tipIdentificare)
                ' A positive code from the helper means something was saved, so an undo point is
                ' recorded.
                If cd > 0 Then addUndoPoint("Editare valoare material")
                frmCronometru_stopCronometrare("salvare valoare material in baza de date:" & e.Row("Simbol").ToString)
            Finally
                _dtMaterial_ColumnChanging_EventEnabled = True
                tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the material handler, for labour rows, with its own enable flag and propagation
    ''' setting.
    ''' </summary>
    Private Sub _dtManopera_ColumnChanging(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtManopera.ColumnChanging
        If Not _dtManopera_ColumnChanging_EventEnabled Then Return
        If Not e.Column.ColumnName = _dtManopera.DeStersColumn.ColumnName Or _tipIdentificare = tipIdentificareSalvare.CodInterior Then
            _dtManopera_ColumnChanging_EventEnabled = False
            Try
                frmCronometru_startCronometrare()
                Dim cd As Long = SalvareValoareManoperaInBazaDate(_dtManopera, Me._coduriDeviz, Me._coduriDecont, e.Row, e.Column, e.ProposedValue, _tipLista, _tipActualizare, _dtManopera_ColumnChanging_PermitePropagareLaLiniiSimilare, _tipIdentificare)
                If cd > 0 Then addUndoPoint("Editare valoare manopera")
                frmCronometru_stopCronometrare("salvare valoare Manopera in baza de date:" & e.Row("Simbol").ToString)
            Finally
                _dtManopera_ColumnChanging_EventEnabled = True
                tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the material handler, for equipment rows.
    ''' </summary>
    Private Sub _dtUtilaj_ColumnChanging(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtUtilaj.ColumnChanging
        If Not _dtUtilaj_ColumnChanging_EventEnabled Then Return
        If Not e.Column.ColumnName = _dtUtilaj.DeStersColumn.ColumnName Or _tipIdentificare = tipIdentificareSalvare.CodInterior Then
            _dtUtilaj_ColumnChanging_EventEnabled = False
            Try
                frmCronometru_startCronometrare()
                Dim cd As Long = SalvareValoareUtilajInBazaDate(_dtUtilaj, Me._coduriDeviz, Me._coduriDecont, e.Row, e.Column, e.ProposedValue, _tipLista, _tipActualizare, _dtUtilaj_ColumnChanging_PermitePropagareLaLiniiSimilare, _tipIdentificare)
                If cd > 0 Then addUndoPoint("Editare valoare utilaj")
                frmCronometru_stopCronometrare("salvare valoare Utilaj in baza de date:" & e.Row("Simbol").ToString)
            Finally
                _dtUtilaj_ColumnChanging_EventEnabled = True
                tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the material handler, for transport rows.
    ''' </summary>
    Private Sub _dtTransport_ColumnChanging(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtTransport.ColumnChanging
        If Not _dtTransport_ColumnChanging_EventEnabled Then Return
        If Not e.Column.ColumnName = _dtTransport.DeStersColumn.ColumnName Or _tipIdentificare = tipIdentificareSalvare.CodInterior Then
            _dtTransport_ColumnChanging_EventEnabled = False
            Try
                frmCronometru_startCronometrare()
                Dim cd As Long = SalvareValoareTransportInBazaDate(_dtTransport, Me._coduriDeviz, Me._coduriDecont, e.Row, e.Column, e.ProposedValue, _tipLista, _tipActualizare, _dtTransport_ColumnChanging_PermitePropagareLaLiniiSimilare, _tipIdentificare)
                If cd > 0 Then addUndoPoint("Editare valoare transport")
                frmCronometru_stopCronometrare("salvare valoare Transport in baza de date:" & e.Row("Simbol").ToString)
            Finally
                _dtTransport_ColumnChanging_EventEnabled = True
                tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the material handler, for freight rows.
    ''' </summary>
    Private Sub _dtFraht_ColumnChanging(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtFraht.ColumnChanging
        If Not _dtFraht_ColumnChanging_EventEnabled Then Return
        If Not e.Column.ColumnName = _dtFraht.DeStersColumn.ColumnName Or _tipIdentificare = tipIdentificareSalvare.CodInterior Then
            _dtFraht_ColumnChanging_EventEnabled = False
            Try
                frmCronometru_startCronometrare()
                Dim cd As Long = SalvareValoareFrahtInBazaDate(_dtFraht, Me._coduriDeviz, Me._coduriDecont, e.Row, e.Column, e.ProposedValue, _tipLista, _tipActualizare, _dtFraht_ColumnChanging_PermitePropagareLaLiniiSimilare, _tipIdentificare)
                If cd > 0 Then addUndoPoint("Editare valoare fraht")
                frmCronometru_stopCronometrare("salvare valoare Fraht in baza de date:" & e.Row("Simbol").ToString)
            Finally
                _dtFraht_ColumnChanging_EventEnabled = True
                tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the material handler, but the beneficiary save helper receives only the
    ''' estimate codes, without the settlement codes.
    ''' </summary>
    Private Sub _dtBeneficiar_ColumnChanging(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtBeneficiar.ColumnChanging
        If Not _dtBeneficiar_ColumnChanging_EventEnabled Then Return
        If Not e.Column.ColumnName = _dtBeneficiar.DeStersColumn.ColumnName Or _tipIdentificare = tipIdentificareSalvare.CodInterior Then
            _dtBeneficiar_ColumnChanging_EventEnabled = False
            Try
                frmCronometru_startCronometrare()
                Dim cd As Long = SalvareValoareBeneficiarInBazaDate(_dtBeneficiar, Me._coduriDeviz, e.Row, e.Column, e.ProposedValue, _tipLista, _tipActualizare, _dtBeneficiar_ColumnChanging_PermitePropagareLaLiniiSimilare, _tipIdentificare)
                If cd > 0 Then addUndoPoint("Editare valoare beneficiar")
                frmCronometru_stopCronometrare("salvare valoare Beneficiar in baza de date:" & e.Row("Simbol").ToString)
            Finally
                _dtBeneficiar_ColumnChanging_EventEnabled = True
                tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
            End Try
        End If
    End Sub
End Class
