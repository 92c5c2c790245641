' Handles the resource form's filters, tree grouping, grid events and a few database updates.
' Picking a saved filter in cmbFiltre runs actualizareFiltre, which clears the Filtrat flag in
' five resource tables, flags resources whose recipe variants meet the filter's SQL condition, and
' then flags resources reached through lists flagged in the step before. The usage window follows
' ControlSelectat, which the grid's Enter handler sets: verificareUtilizare loads the item
' selected in the tree or grid, and its RandulAnterior and RandulUrmator events move that
' selection and load the new item. Column changes in the list and CAEN offer tables are written to
' their database rows as they happen. Option Compare Text makes the = and Select Case string
' comparisons below case-insensitive, but not String.Equals.
Option Compare Text

Imports System.Globalization
Imports GarneTo
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSNew
Imports GarneTo.Utilitare

Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

#Region "Variabile"

#Region "Declarare variabile"

#End Region


#Region "Enumurari"

    Public Enum ModificariGrid
        Denumire
        Greutate
        Fraht
        MonedaFraht
        CodEx
        Tip
        Pret
        Moneda
        Vagonabil
        PretulMeu
        MonedaPretulMeu
        IndexPret_DC
        WebSite_DC
        Validat
        Grupa_DC
        Obs_DC
    End Enum

    Private Enum componSursa
        Tree
        GridRes
        GridPret
    End Enum

    ''' <summary>
    ''' Stored in modGrupareOferte to choose how the offer tree is grouped; the two menu handlers
    ''' below switch between these values.
    ''' </summary>
    Private Enum enum_grupareOferte
        Judete
        CAEN
    End Enum

    Private Enum SortareTree
        codCAEN
        cuvantCheie
        Denumire
        codCOR
        codGrupUtilaj
        codLista
        codListaUti
        codListaArt
    End Enum

    ''' <summary>
    ''' ListaResurse.Tip and the Tip of a list's resource rows: 0 while the list has no
    ''' resource yet, then the kind of resource it holds.
    ''' </summary>
    Private Enum TipListaResurse
        Nu_Este_Lista = 0
        Material = 1
        Utilaj = 3
    End Enum

#Region "Enumerari Index"

    ''' <summary>
    ''' Main categories are 100,000,000 apart and subcategories add steps of 10,000,000, e.g.
    ''' Materiale 400000000 and MaterialeCAEN 410000000. The Long base type is needed because
    ''' ListeAnexeArticole (3,000,000,000) and ListaArticole are larger than the Integer maximum of
    ''' 2,147,483,647.
    ''' </summary>
    Public Enum indexResurse As Long
        Colectie = 100000000
        Echipamente = 200000000
        EchipamenteJudet = 210000000
        EchipamenteParteneri = 220000000
        ListeAnexeMateriale = 300000000
        ListaMateriale = 310000000
        Materiale = 400000000
        MaterialeCAEN = 410000000
        MaterialeCPSA = 420000000
        Manopera = 500000000
        ManoperaCOR = 510000000
        ManoperaCOR2 = 520000000
        Utilaje = 600000000
        UtilajeGrupa = 610000000
        Transport = 700000000
        TransportGrupa = 710000000
        MijlocTransport = 800000000
        MijlocTransportGrupa = 810000000
        ListeAnexeUtilaje = 900000000
        ListaUtilaje = 910000000
        MatOferta = 1000000000
        MatOfertaCAEN = 1100000000
        MatOfertaCPSA = 1200000000
        MatOfertaJudet = 1300000000
        MatOfertaParteneri = 1400000000
        UtOferta = 2000000000
        UtOfertaJudet = 2100000000
        UtOfertaParteneri = 2200000000
        ListeAnexeArticole = 3000000000
        ListaArticole = 3100000000
    End Enum

    ''' <summary>
    ''' Top-level kinds are small numbers, and a child kind appends one digit to its parent's value
    ''' (parent * 10 + n). For example, MaterialeCAEN 31 gives MaterialeCPSA 311, and MatOfertaCAEN
    ''' 91 gives MatOfertaCPSA 911 and MatOfertaJudet 912, while MatOfertaParteneri is 9111.
    ''' </summary>
    Public Enum TipNodTree As Long
        Top = 0
        Echipamente = 1
        EchipamenteJudet = 11
        EchipamenteParteneri = EchipamenteJudet * 10 + 1
        ListeAnexeMateriale = 2
        ListaMateriale = 21
        Materiale = 3
        MaterialeCAEN = 31
        MaterialeCPSA = MaterialeCAEN * 10 + 1
        Manopera = 4
        ManoperaCOR = 41
        ManoperaCOR2 = ManoperaCOR * 10 + 1
        Utilaje = 5
        UtilajeGrupa = 51
        Transport = 6
        TransportGrupa = 61
        Fraht = 7
        FrahtGrupa = 71
        ListeAnexeUtilaje = 8
        ListaUtilaje = 81
        MatOferta = 9
        MatOfertaCAEN = 91
        MatOfertaCPSA = MatOfertaCAEN * 10 + 1
        MatOfertaJudet = MatOfertaCAEN * 10 + 2
        MatOfertaParteneri = MatOfertaCPSA * 10 + 1
        UtOferta = 10
        UtOfertaJudet = 101
        UtOfertaParteneri = UtOfertaJudet * 10 + 1
        ListeAnexeArticole = 20
        ListaArticole = 201

    End Enum

#End Region

#End Region

#End Region

#Region "Evenimente"

    ''' <summary>
    ''' The edited column is read from the first selected cell. The key filter is attached only
    ''' while editing Pret or Raport. The grid reuses one editing control across edits, so removing
    ''' the handler before adding it keeps a single subscription instead of one more per edit.
    ''' Removing a handler that is not attached does nothing.
    ''' </summary>
    Private Sub dgvPreturi_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgvPreturi.EditingControlShowing
        If CType(sender, DataGridView).Columns(CType(sender, DataGridView).SelectedCells(0).ColumnIndex).Name.Equals("Pret") OrElse CType(sender, DataGridView).Columns(CType(sender, DataGridView).SelectedCells(0).ColumnIndex).Name.Equals("Raport") Then

            RemoveHandler dgvPreturi.EditingControl.KeyPress, New KeyPressEventHandler(AddressOf tbCur_KeyPress)
            AddHandler dgvPreturi.EditingControl.KeyPress, New KeyPressEventHandler(AddressOf tbCur_KeyPress)
        End If

    End Sub

    ''' <summary>
    ''' Handling this event, even with an empty body, stops the grid from showing its default error
    ''' dialog for bad cell values, so those errors are dropped without notice.
    ''' </summary>
    Private Sub dgvResurse_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvResurse.DataError

    End Sub

    ''' <summary>
    ''' verificareUtilizare and the usage window's navigation handlers read ControlSelectat to
    ''' decide whether they act on the grid or on the tree.
    ''' </summary>
    Private Sub dgvResurse_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvResurse.Enter
        Me.ControlSelectat = Me.dgvResurse
    End Sub

    ''' <summary>
    ''' The tree menu entry and the grid menu entry below both open the same offer consultation.
    ''' </summary>
    Private Sub tsmiAdaugareOferte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareOferte.Click
        consultareOferta()
    End Sub

    Private Sub tsmiAdaugareOferteGridRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareOferteGridRes.Click
        consultareOferta()
    End Sub

    ''' <summary>
    ''' Nothing is done if CAEN grouping is already active. Otherwise the tree source table is
    ''' emptied before fillTree rebuilds the tree. The CAEN children of the material-offer node are
    ''' then added with the current sort, and the offer table is reloaded. The two menu checks are
    ''' kept exclusive.
    ''' </summary>
    Private Sub CAENCPSAToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAENCPSAToolStripMenuItem.Click
        If (Me.modGrupareOferte <> enum_grupareOferte.CAEN) Then
            Me.modGrupareOferte = enum_grupareOferte.CAEN
            Me.CAENCPSAToolStripMenuItem.Checked = True
            Me.JudetToolStripMenuItem.Checked = False
            Me._tblTreeResurse.Clear()

            fillTree()

            addTreeCopiiMatOfertaCAEN(Me.tipSortareMatOferta)
            filltblMatOferta()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the CAEN handler, but builds the material-offer children grouped by county.
    ''' </summary>
    Private Sub JudetToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles JudetToolStripMenuItem.Click
        If (Me.modGrupareOferte <> enum_grupareOferte.Judete) Then
            Me.modGrupareOferte = enum_grupareOferte.Judete
            Me.JudetToolStripMenuItem.Checked = True
            Me.CAENCPSAToolStripMenuItem.Checked = False
            Me._tblTreeResurse.Clear()

            fillTree()

            addTreeCopiiMatOfertaJudet(Me.tipSortareMatOferta)
            filltblMatOferta()
        End If

    End Sub

    Private Sub tsmiSpecificatiiGridRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSpecificatiiGridRes.Click, tsmiSpecificatiiGridPret.Click
        MsgBox("Neimplentat specificatii tehnice")
    End Sub

    ''' <summary>
    ''' The instance is not kept, so all of its effect comes from its constructor, which receives
    ''' the current partner code.
    ''' </summary>
    Private Sub cmsTree_DataConstruct_ModificaDataPret_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsTree_DataConstruct_ModificaDataPret.Click
        Dim clsObj As New clsModicaiDataSiindexarePreturiCuprocent(Me.codPartenerOfertaRealNou)
    End Sub

    ''' <summary>
    ''' Maps the selected tree node type to an import resource kind. Node types that are not listed
    ''' leave curenttipresurs at the enum's default zero value. This handler passes False, and the
    ''' 17Mld handler below differs only in passing True.
    ''' </summary>
    Private Sub ModificaCoduriSub50MlnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModificaCoduriSub50MlnToolStripMenuItem.Click
        Dim tipresursa As TipNodTree = Me.treeResurse.GetTipNod

        Dim curenttipresurs As enum_tipResursaImportata
        Select Case tipresursa
            Case TipNodTree.Materiale
                curenttipresurs = enum_tipResursaImportata.import_materiale
            Case TipNodTree.Manopera
                curenttipresurs = enum_tipResursaImportata.import_manopera
            Case TipNodTree.Utilaje
                curenttipresurs = enum_tipResursaImportata.import_utilaje
            Case TipNodTree.Transport
                curenttipresurs = enum_tipResursaImportata.import_mijloctransport
            Case TipNodTree.ListaMateriale, TipNodTree.ListaUtilaje, TipNodTree.ListeAnexeMateriale, TipNodTree.ListeAnexeUtilaje
                curenttipresurs = enum_tipResursaImportata.import_liste
        End Select
        Dim clsupdv As clsUpdateCoduriResurseIntern = New clsUpdateCoduriResurseIntern(False, curenttipresurs)
    End Sub

    Private Sub ModificaCoduri17MldToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModificaCoduri17MldToolStripMenuItem.Click
        Dim tipresursa As TipNodTree = Me.treeResurse.GetTipNod

        Dim curenttipresurs As enum_tipResursaImportata
        Select Case tipresursa
            Case TipNodTree.Materiale
                curenttipresurs = enum_tipResursaImportata.import_materiale
            Case TipNodTree.Manopera
                curenttipresurs = enum_tipResursaImportata.import_manopera
            Case TipNodTree.Utilaje
                curenttipresurs = enum_tipResursaImportata.import_utilaje
            Case TipNodTree.Transport
                curenttipresurs = enum_tipResursaImportata.import_mijloctransport
            Case TipNodTree.ListaMateriale, TipNodTree.ListaUtilaje, TipNodTree.ListeAnexeMateriale, TipNodTree.ListeAnexeUtilaje
                curenttipresurs = enum_tipResursaImportata.import_liste
        End Select

        Dim clsupdv As clsUpdateCoduriResurseIntern = New clsUpdateCoduriResurseIntern(True, curenttipresurs)
    End Sub

    ''' <summary>
    ''' The numeric keypad's decimal key is replaced with the current culture's decimal separator.
    ''' In a culture that uses a comma, that key types ",". Returning True consumes the original
    ''' key. SendKeys sends the separator to the control that has focus.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Select Case keyData
            Case Keys.Decimal
                SendKeys.Send(CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                Return True
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select

    End Function

    ''' <summary>
    ''' Moves the current resource row one place up or down inside dgvResurse.
    ''' </summary>
    Private Sub tsbtnSus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbtnSus.Click
        utilControale.mutaPozitie(Me.dgvResurse, enum_MutarePozitie.sus)
    End Sub

    Private Sub tsbtnJos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbtnJos.Click
        utilControale.mutaPozitie(Me.dgvResurse, enum_MutarePozitie.jos)
    End Sub

    ''' <summary>
    ''' Shared by the material and machine list tables. ColumnChanged fires after the value is
    ''' stored, so e.Row("Pozitie") is already the new position. The matching link row, found by
    ''' codListaResurse and the resource code, is updated straight away. Other columns are not
    ''' written here.
    ''' </summary>
    Private Sub _tblMaterialeListeAnexe_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _tblMaterialeListeAnexe.ColumnChanged, _tblUtilajeListeAnexe.ColumnChanged
        If e.Column.ColumnName = "Pozitie" Then
            Dim sender_table As String
            Dim sender_Cod As String
            If sender Is Me._tblMaterialeListeAnexe Then
                sender_table = "Link_ListaResurse_Material"
                sender_Cod = "codMaterial"
            ElseIf sender Is Me._tblUtilajeListeAnexe Then
                sender_table = "Link_ListaResurse_Utilaj"
                sender_Cod = "codUtilaj"
            Else
                sender_table = String.Empty
                sender_Cod = String.Empty
            End If

            Dim sql As String = "UPDATE " + sender_table + " SET Pozitie = " + e.Row("Pozitie").ToString + _
                                " WHERE codListaResurse = " + e.Row("codListaResurse").ToString + _
                                " AND " + sender_Cod + " = " + e.Row(sender_Cod).ToString
            utilDB.executeNonQuery(sql)
            Return
        End If

    End Sub

    ''' <summary>
    ''' True only when a saved filter is selected. Codes 0, 1, 2, 3 and 9 are the command or neutral
    ''' entries that cmbFiltruGeneral handles, and an empty SelectedValue converts to 0, which gives
    ''' False.
    ''' </summary>
    Private ReadOnly Property Filtrat() As Boolean
        Get
            Select Case CLng(Me.cmbFiltre.SelectedValue)
                Case 0, 1, 2, 3, 9
                    Return False

                Case Else
                    'filtru aplicat
                    Return True
            End Select
        End Get
    End Property

    Private Function getConditieFiltru() As String
        ' Finds the row in the combo's data table whose cod equals the selected value, e.g. "cod =
        ' 12", and returns its Filtru text. A matching row must exist, because indexing (0) into
        ' an empty result throws.
        Return CType(Me.cmbFiltre.DataSource, DataTable).Select("cod = " + CStr(CType(Me.cmbFiltre.SelectedValue, Long)))(0)("Filtru").ToString
    End Function

    ''' <summary>
    ''' SelectionChangeCommitted fires only when the user makes a choice, so setting cmbFiltre.Text
    ''' in EditeazaFiltre does not run this handler again. Codes 1 and 9 do nothing here, 2 and 3
    ''' open the filter editor, and any other code applies that filter's condition.
    ''' </summary>
    Private Sub cmbFiltruGeneral_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFiltre.SelectionChangeCommitted
        Select Case CType(Me.cmbFiltre.SelectedValue, Long)
            Case 1
                ' totate resursele, indiferent daca sunt filtrate sau nu
            Case 2
                EditeazaFiltre(Filtre.TipDeschidereFiltru.Nou)

            Case 3
                EditeazaFiltre(Filtre.TipDeschidereFiltru.Editare)

            Case 9
                ' nu este valabil aici deoarece aceasta optiune este utila numai la comparatie 
            Case Else
                Dim cond_filtru As String = getConditieFiltru()

                actualizareFiltre(cond_filtru)
        End Select
    End Sub

    ''' <summary>
    ''' The editor opens only for resource categories that can be filtered. On OK, the filter list
    ''' is reloaded and the new filter is selected by its name. The form is disposed explicitly
    ''' because a form shown with ShowDialog is not disposed when it closes.
    ''' </summary>
    Private Sub EditeazaFiltre(ByVal tipDeschidere As Filtre.TipDeschidereFiltru)
        If eNodSelectatFiltrabil() Then
            Dim frmFiltruIndicatoare As New frmFiltruIndicatoare("", tipDeschidere)

            If frmFiltruIndicatoare.ShowDialog() = Windows.Forms.DialogResult.OK Then
                'Refreshuiesc sursa pt. comboBox 
                FillFiltru()
                Me.cmbFiltre.Text = frmFiltruIndicatoare.DenumireFiltruAdaugat
            End If
            frmFiltruIndicatoare.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Five resource categories can be filtered. Every other category returns False, so
    ''' EditeazaFiltre shows no dialog for it.
    ''' </summary>
    Private Function eNodSelectatFiltrabil() As Boolean
        Select Case CategorieNodSelectat
            Case enum_TipResursaSelectat.premateriale, enum_TipResursaSelectat.prematerialeweb, enum_TipResursaSelectat.manopera, enum_TipResursaSelectat.utilaje, enum_TipResursaSelectat.transport
                ' pot fi filtrate aceste resurse 
                Return True
            Case Else
                Return False
        End Select
    End Function


    Private Sub FillFiltru()
        Filtre.FillFiltruIndicatoare(Me._dtFiltreDisponibile, Me.tscmbFiltre.ComboBox)
    End Sub

    ''' <summary>
    ''' The order of the three phases matters. All flags are first reset to 0. Resources used in
    ''' variants whose indicator chain meets the filter are then set to 1. Last, the contents of
    ''' lists flagged in the second phase are set to 1. The last phase reads ListaResurse.Filtrat =
    ''' 1, so it must run after ListaResurse has been updated. Each statement runs on its own call.
    ''' </summary>
    Private Sub actualizareFiltre(ByVal filtru As String)
        utilDB.executeNonQuery("UPDATE MaterialTehnologic SET Filtrat = 0")
        utilDB.executeNonQuery("UPDATE Manopera SET Filtrat = 0")
        utilDB.executeNonQuery("UPDATE Utilaj SET Filtrat = 0")
        utilDB.executeNonQuery("UPDATE Transport SET Filtrat = 0")
        utilDB.executeNonQuery("UPDATE ListaResurse SET Filtrat = 0")

        ' The filter text is placed into the WHERE clause as it is, so it must be a valid boolean
        ' SQL expression over the joined tables.
        utilDB.executeNonQuery(getSqlsUpdateFiltreResurseReteta("MaterialTehnologic", "codMaterial", "Link_Variante_Material", filtru))
        utilDB.executeNonQuery(getSqlsUpdateFiltreResurseReteta("Manopera", "codManopera", "Link_Variante_Manopera", filtru))
        utilDB.executeNonQuery(getSqlsUpdateFiltreResurseReteta("Utilaj", "codUtilaj", "Link_Variante_Utilaj", filtru))
        utilDB.executeNonQuery(getSqlsUpdateFiltreResurseReteta("Transport", "codTransport", "Link_Variante_Transport", filtru))
        utilDB.executeNonQuery(getSqlsUpdateFiltreResurseReteta("ListaResurse", "codListaResurse", "Link_Variante_ListaResurse", filtru))

        utilDB.executeNonQuery(getSqlsUpdateFiltreResurseLista("MaterialTehnologic", "codMaterial", "Link_ListaResurse_Material"))
        utilDB.executeNonQuery(getSqlsUpdateFiltreResurseLista("Manopera", "codManopera", "Link_ListaResurse_Manopera"))
        utilDB.executeNonQuery(getSqlsUpdateFiltreResurseLista("Utilaj", "codUtilaj", "Link_ListaResurse_Utilaj"))
        utilDB.executeNonQuery(getSqlsUpdateFiltreResurseLista("Transport", "codTransport", "Link_ListaResurse_Transport"))


    End Sub

    ''' <summary>
    ''' Uses UPDATE ... FROM with joins, as in SQL Server. The key column must have the same name in
    ''' the resource table and the link table. For example, with Manopera, codManopera and
    ''' Link_Variante_Manopera, Manopera.Filtrat becomes 1 for each labour row reached through
    ''' Variante, Articole, Capitole and Indicatoare where the condition holds.
    ''' </summary>
    Private Function getSqlsUpdateFiltreResurseReteta(ByVal numeTabelResurse As String, ByVal numeCheiePrimaraTabelResurse As String, ByVal numeTabelLink As String, ByVal filtru As String) As String
        Return "UPDATE    " + numeTabelResurse + vbNewLine + _
                "SET              Filtrat = 1" + vbNewLine + _
                "FROM         " + numeTabelResurse + " INNER JOIN" + vbNewLine + _
                "                      " + numeTabelLink + " ON " + numeTabelResurse + "." + numeCheiePrimaraTabelResurse + " = " + numeTabelLink + "." + numeCheiePrimaraTabelResurse + " INNER JOIN" + vbNewLine + _
                "                      Variante ON " + numeTabelLink + ".codVarianta = Variante.codVarianta INNER JOIN" + vbNewLine + _
                "                      Articole ON Variante.codArticol = Articole.codArticol INNER JOIN" + vbNewLine + _
                "                      Capitole ON Articole.codCapitol = Capitole.codCapitol INNER JOIN" + vbNewLine + _
                "                      Indicatoare ON Capitole.codIndicator = Indicatoare.codIndicator" + vbNewLine + _
                "WHERE     (" + filtru + ")"
    End Function

    ''' <summary>
    ''' Sets Filtrat = 1 on every resource in a list that is already flagged. For Utilaj, the joins
    ''' go from ListaResurse through Link_ListaResurse_Utilaj on codListaResurse to Utilaj on
    ''' codUtilaj. Only resources directly linked to a flagged list are reached.
    ''' </summary>
    Private Function getSqlsUpdateFiltreResurseLista(ByVal numeTabelResurse As String, ByVal numeCheiePrimaraTabelResurse As String, ByVal numeTabelLink As String) As String
        Return "UPDATE    " + numeTabelResurse + vbNewLine + _
                            "SET              Filtrat = 1" + vbNewLine + _
                            "FROM         ListaResurse INNER JOIN" + vbNewLine + _
                            "                      " + numeTabelLink + " ON ListaResurse.codListaResurse = " + numeTabelLink + ".codListaResurse INNER JOIN" + vbNewLine + _
                            "                      " + numeTabelResurse + " ON " + numeTabelLink + "." + numeCheiePrimaraTabelResurse + " = " + numeTabelResurse + "." + numeCheiePrimaraTabelResurse + vbNewLine + _
                            "WHERE     (ListaResurse.Filtrat = 1)"
    End Function

    ''' <summary>
    ''' Only a change to DataMax is saved. It uses e.ProposedValue, formatted by Optim.DataInString,
    ''' and updates the PretMaterialOferta row with the same codPretMaterialOferta as the changed
    ''' table row.
    ''' </summary>
    Private Sub _tblMatOfertaCAEN_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _tblMatOfertaCAEN.ColumnChanged
        Dim modifColoana As String = e.Column.ColumnName

        Dim sql As String
        Select Case modifColoana
            Case "DataMax"
                'leg datele din pret material oferta
                sql = "UPDATE    PretMaterialOferta" + vbNewLine + _
                "SET              DataMax = " & Optim.DataInString(CDate(e.ProposedValue)) & vbNewLine + _
                "WHERE     (codPretMaterialOferta = " & e.Row("codPretMaterialOferta").ToString & ")"
                utilDB.executeNonQuery(sql)


        End Select

    End Sub

    Private Sub tsbtnStergeOferte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnStergeOferte.Click
        PretMaterialOferta.StergePreturiDuplicateExpirate()
    End Sub

#Region "Utilizare resurse"

    Private Sub tsmiUtilizareTree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiUtilizareTree.Click
        verificareUtilizare()
    End Sub

    Private Sub tsmiUtilizareGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiUtilizareGrid.Click
        verificareUtilizare()
    End Sub

    ''' <summary>
    ''' A single usage window is reused, and it is created again when it was never made or has been
    ''' closed and disposed. ControlSelectat must already be set. The window is shown even when
    ''' nothing new was loaded.
    ''' </summary>
    Private Sub verificareUtilizare()
        If IsNothing(Me._frmUtilizare) OrElse Me._frmUtilizare.IsDisposed Then
            Me._frmUtilizare = New frmUtilizareResurse
        End If


        Select Case Me.ControlSelectat.Name
            Case Me.treeResurse.Name


                Dim tsrCurent As DSDate.TreeViewSourceRow = Me.treeResurse.SelectedDataSourceNode.DataSource
                Dim codResurs As Long

                ' Only list nodes give a code here, taken from the matching *Real field. Other
                ' node types leave codResurs at 0. The tree case always passes the prematerialeweb
                ' category.
                Select Case Me.treeResurse.GetTipNod
                    Case TipNodTree.ListaMateriale
                        codResurs = Me.codListaResurseMaterialReal
                    Case TipNodTree.ListaUtilaje
                        codResurs = Me.codListaResurseUtilajReal
                    Case TipNodTree.ListaArticole
                        codResurs = Me.codListaResurseArticolReal
                End Select

                Me._frmUtilizare.Incarca(enum_TipResursaSelectat.prematerialeweb, codResurs, tsrCurent.Simbol, tsrCurent.ToolTip, String.Empty)

            Case Me.dgvResurse.Name
                ' With no current row the grid branch loads nothing. The key column is chosen by
                ' node type, e.g. codUtilaj for Utilaje, and node types that are not listed load
                ' nothing.
                If IsNothing(Me.dgvResurse.CurrentRow) Then Exit Select
                Dim rs As DataRow = CType(Me.dgvResurse.CurrentRow.DataBoundItem, DataRowView).Row

                Select Case Me.treeResurse.GetTipNod
                    Case TipNodTree.Materiale, TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA, TipNodTree.ListaMateriale
                        Me._frmUtilizare.Incarca(enum_TipResursaSelectat.premateriale, Utilitare.Optim.getLongValue(rs("codMaterial")), Utilitare.Optim.getStringValue(rs("codEx")), Utilitare.Optim.getStringValue(rs("Denumire")), Utilitare.Optim.getStringValue(rs("UM")))
                    Case TipNodTree.Manopera, TipNodTree.ManoperaCOR, TipNodTree.ManoperaCOR2
                        Me._frmUtilizare.Incarca(enum_TipResursaSelectat.manopera, Utilitare.Optim.getLongValue(rs("codManopera")), Utilitare.Optim.getStringValue(rs("codEx")), Utilitare.Optim.getStringValue(rs("Denumire")), Utilitare.Optim.getStringValue(rs("UM")))
                    Case TipNodTree.Utilaje, TipNodTree.UtilajeGrupa, TipNodTree.ListaUtilaje
                        Me._frmUtilizare.Incarca(enum_TipResursaSelectat.utilaje, Utilitare.Optim.getLongValue(rs("codUtilaj")), Utilitare.Optim.getStringValue(rs("codEx")), Utilitare.Optim.getStringValue(rs("Denumire")), Utilitare.Optim.getStringValue(rs("UM")))
                    Case TipNodTree.Transport, TipNodTree.TransportGrupa
                        Me._frmUtilizare.Incarca(enum_TipResursaSelectat.transport, Utilitare.Optim.getLongValue(rs("codTransport")), Utilitare.Optim.getStringValue(rs("codEx")), Utilitare.Optim.getStringValue(rs("Denumire")), Utilitare.Optim.getStringValue(rs("UM")))
                End Select
        End Select
        Me._frmUtilizare.Show()
        Me._frmUtilizare.BringToFront()
    End Sub

    ''' <summary>
    ''' Moves the selection up in the control that was last active, then reloads the usage window
    ''' for the newly selected item. RandulUrmator below does the same but moves down.
    ''' </summary>
    Private Sub _frmUtilizare_RandulAnterior() Handles _frmUtilizare.RandulAnterior
        Select Case Me.ControlSelectat.Name
            Case Me.treeResurse.Name
                mutaPozitieTree(enum_MutarePozitie.sus)

            Case Me.dgvResurse.Name
                mutaPozitieGridResurse(enum_MutarePozitie.sus)

        End Select
        verificareUtilizare()
    End Sub

    Private Sub _frmUtilizare_RandulUrmator() Handles _frmUtilizare.RandulUrmator
        Select Case Me.ControlSelectat.Name
            Case Me.treeResurse.Name
                mutaPozitieTree(enum_MutarePozitie.jos)

            Case Me.dgvResurse.Name
                mutaPozitieGridResurse(enum_MutarePozitie.jos)

        End Select
        verificareUtilizare()
    End Sub

    ''' <summary>
    ''' sens is added to the node index as a number, and only siblings under the same parent (or the
    ''' root nodes) are reached. Moving up from index 0 gives -1, which is out of range, so the
    ''' selection stays.
    ''' </summary>
    Private Sub mutaPozitieTree(ByVal sens As enum_MutarePozitie)
        If Not IsNothing(Me.treeResurse.SelectedNode) Then
            Dim rowIndex As Integer = Me.treeResurse.SelectedNode.Index + sens
            Dim noduri As TreeNodeCollection = If(IsNothing(Me.treeResurse.SelectedNode.Parent), Me.treeResurse.Nodes, Me.treeResurse.SelectedNode.Parent.Nodes)
            If rowIndex >= 0 AndAlso rowIndex < noduri.Count Then
                Me.treeResurse.SelectedNode = noduri(rowIndex)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same bounds rule as the tree. A target index outside 0 to RowCount - 1 leaves the current
    ''' row unchanged.
    ''' </summary>
    Private Sub mutaPozitieGridResurse(ByVal sens As enum_MutarePozitie)
        If Not IsNothing(Me.dgvResurse.CurrentRow) Then
            Dim rowIndex As Integer = Me.dgvResurse.CurrentRow.Index + sens
            If rowIndex >= 0 AndAlso rowIndex < Me.dgvResurse.RowCount Then
                utilControale.selectLinieInGrid(Me.dgvResurse, rowIndex)
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Three conditions are checked in order: the user must have the right checked by
    ''' eHaspDataConstruct, the current resource table must be the same object as TblMaterialeCAEN,
    ''' and the user must answer Yes to the backup warning. Only then does the import dialog open
    ''' with this form as its argument.
    ''' </summary>
    Private Sub tsbtnPreluareDateExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbtnPreluareDateExcel.Click
        If Utilizatori.eHaspDataConstruct = False Then
            MessageBox.Show("Functie rezervata !", "Acces interzis", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If Not IsNothing(getResursaCurenta) AndAlso getResursaCurenta Is TblMaterialeCAEN Then
            If MessageBox.Show("Sa va asigurati ca aveti o copie a bazei de date facuta astazi," & vbNewLine & _
                               "astfel incat sa puteti reveni pt cazul in care preluati din excel ceva ce nu v-ati dorit ! " & vbNewLine & vbNewLine & _
                               "Continuati cu importul ?", "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                Dim frmpreld As New frmPreluareDateDinExcel_Resurse(Me)
                frmpreld.ShowDialog()
            End If

        Else
            MessageBox.Show("Functia de preluare este disponibila doar pentru Materiale tehnologice !")
        End If
    End Sub


#End Region

End Class
