' Context-menu handlers for the offer, reference-price and freight grids of a characteristics
' form. The add, remove and reference-price handlers start from the row selected in the main
' list's current grid, where _lista.getTipGridCurent picks material, equipment, labour or
' transport. They load that row's source rows through a utilListePreturi_2012 SQL builder and take
' the resource code from the first row returned. The handlers then read the selected row of a
' secondary grid, open a modal editor or confirmation, write the change as SQL text, and either
' patch the bound DataRow or refill the grid. Option Compare Text makes string comparisons here
' case-insensitive.
Option Compare Text
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilListePreturi_2012
Imports System.ComponentModel

Partial Public Class frm_Caracteristici_2012
    Inherits System.Windows.Forms.Form

#Region "ofertele tb pagini"
    ''' <summary>
    ''' Returns the unit ratio between a material row and an offer row (linieRef). It starts at 1
    ''' and changes only when the current grid is Material and the two units differ. The ratio comes
    ''' from the representative source rows when one matches the offer code; otherwise the user is
    ''' asked for it. A result of -1 means the user cancelled the prompt.
    ''' </summary>
    Private Function getRaportUM_MaterialOferta_MaterialResursa(ByVal linieMaterial As dsLista_2012.MaterialRow, ByVal linieRef As DataRow) As Decimal
        Dim raport As Decimal = 1

        Dim NumeMaterial As String
        NumeMaterial = linieRef("Denumire").ToString
        Dim UMResursa As String
        UMResursa = linieRef("UM").ToString
        ' The offer code is what matches the representative rows below; Optim.getLongValue
        ' converts the raw cell value.
        Dim codMaterial As Long = Optim.getLongValue(linieRef("codMaterialOferta"))

        Dim parametriSetarePretAutomat As New utilListePreturi_2012.parametriSetarePretAutomat
        ' Forces the representative price source, so the SQL below returns the offers already
        ' linked to the material together with their Raport.
        parametriSetarePretAutomat._tipSursaPret = utilListePreturi_2012.parametriSetarePretAutomat.tipSursaPret.reprezentativ

        ' Unlike the menu handlers, this passes 0 instead of NumarLiniiLimitareFill in that
        ' argument position.
        Dim strSQLFillRaport As String = utilListePreturi_2012.getSQLFillMaterialTehnologicDinSurse(linieMaterial, parametriSetarePretAutomat, 0, "", 0, False, "", _lista.getPrefixColoanaPret, True)
        Dim _da As New SqlDataAdapter(strSQLFillRaport, utilDB.dataBaseConnectionString)
        Dim _dt As New DataTable
        _da.Fill(_dt)

        ' Grids other than Material keep the default ratio of 1 without querying the user.
        If (_lista.getTipGridCurent = tipTabel.Material) Then
            'urmez pasii de mai jos doar daca selectie se face in tabel materiale
            If (linieMaterial.UM.ToLower = UMResursa.ToLower = False) Then
                ' Matches the offer code against the rows just loaded, so an offer already linked
                ' to the material reuses its stored Raport.
                Dim aResurs As DataRow() = _dt.Select("codMaterialOferta = " & codMaterial)
                If aResurs.Length > 0 Then
                    'am gasit raport in linia coresp celulei selectate => iau raportul
                    raport = Optim.getDecimalValue(aResurs(0)("Raport"))
                Else
                    'nu am gasit linia coresp celulei selectate => il cer userului
                    Dim fraport As New frmRaportUM("1 " & UMResursa & " " & NumeMaterial, linieMaterial.UM & " " & linieMaterial.DenumireAlternativa, "?,???")
                    ' The always-on-top state is saved and cleared while the modal prompt is open,
                    ' then put back on every path below.
                    Dim preAlways As Boolean = chkAlwaysOnTop.Checked
                    chkAlwaysOnTop.Checked = False
                    If fraport.ShowDialog = Windows.Forms.DialogResult.OK Then
                        chkAlwaysOnTop.Checked = preAlways
                        ' When the user entered the ratio the other way round it is inverted, e.g.
                        ' an entered 4 becomes 0.25.
                        If fraport.Inversat Then
                            raport = 1 / fraport.Raport
                        Else
                            raport = fraport.Raport
                        End If
                    Else
                        'am anulat introducerea raportului
                        raport = -1
                    End If
                    chkAlwaysOnTop.Checked = preAlways
                    ' The prompt is disposed explicitly because it was shown with ShowDialog.
                    fraport.Dispose()
                End If
            End If
        End If 'daca se face selectie in tabel materiale

        Return raport
    End Function

#Region "Cos cumparaturi "
#Region "meniu contextual aferent ofertelor "

    ''' <summary>
    ''' Links the offer selected in dgv_Pret_Furnizor to the resource behind the current Material or
    ''' Utilaj row by inserting a row into the matching link table. The insert happens only after
    ''' checking that the resource still exists, that the link is not already present, and that a
    ''' usable unit ratio was obtained.
    ''' </summary>
    Private Sub tsmiAdaugaOfertaLaFavorite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAdaugaOfertaLaFavorite.Click

        Dim _da As SqlDataAdapter
        Dim _dt As DataTable

        Dim parametriSetarePretAutomat As utilListePreturi_2012.parametriSetarePretAutomat
        ' The price-source settings are taken from the Tag of the reference-price menu item in the
        ' main list, so this handler follows whatever source is set there.
        parametriSetarePretAutomat = CType(_lista.tsmi_Material_Pret_Automat_Referinta.Tag, utilListePreturi_2012.parametriSetarePretAutomat)

        Dim strSQLFill As String

        ' Only Material and Utilaj rows can take favourites; any other grid type shows a message
        ' and leaves.
        Select Case _lista.getTipGridCurent
            Case tipTabel.Material
                Dim linieMaterial As dsLista_2012.MaterialRow = CType(CType(DirectCast(_lista.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.MaterialRow)
                strSQLFill = utilListePreturi_2012.getSQLFillMaterialTehnologicDinSurse(linieMaterial, parametriSetarePretAutomat, 0, "", NumarLiniiLimitareFill, False, "", _lista.getPrefixColoanaPret, True)
            Case tipTabel.Utilaj
                Dim linieUtilaj As dsLista_2012.UtilajRow = CType(CType(DirectCast(_lista.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.UtilajRow)
                strSQLFill = utilListePreturi_2012.getSQLFillUtilajTehnologicDinSurse(linieUtilaj, parametriSetarePretAutomat, 0, "", NumarLiniiLimitareFill, False, "", _lista.getPrefixColoanaPret)
            Case Else
                MessageBox.Show("neaplicabil: adaugare oferta la favorite: " & _lista.getTipGridCurent)
                Exit Sub
        End Select

        _da = New SqlDataAdapter(strSQLFill, utilDB.dataBaseConnectionString)
        _dt = New DataTable
        _da.Fill(_dt)

        ' With no source rows there is no resource code, and the handler ends silently.
        If (_dt.Select.Length > 0) Then
            Dim codRes As Long = 0
            Select Case _lista.getTipGridCurent
                Case tipTabel.Material
                    ' Only the first source row is used; its codMaterial or codUtilaj identifies
                    ' the resource to link.
                    codRes = Optim.getLongValue(_dt.Select()(0).Item("codMaterial"))
                Case tipTabel.Utilaj
                    codRes = Optim.getLongValue(_dt.Select()(0).Item("codUtilaj"))
            End Select

            ' Without a selected supplier offer there is nothing to link.
            If dgv_Pret_Furnizor.CurrentRow Is Nothing Then Exit Sub

            ' The sentinel code marks a source row whose resource was deleted from the resources
            ' module, so no link may point to it.
            If codRes = Constante.ValoareCodSursa_ResursaStearsa Then
                MessageBox.Show("Nu poate fi adaugata aceasta oferta la reprezentative pentru ca resursa a fost stearsa din modulul de resurse!")
            Else
                Dim linieOfertaDGVPreturiFurnizori As DataRow = CType(dgv_Pret_Furnizor.CurrentRow.DataBoundItem, DataRowView).Row
                Dim oCnA As New SqlConnection(utilDB.dataBaseConnectionString)
                'asociez resursa o noua oferta si aadar trebuie sa determin un raport de udm
                Dim UMResursa As String = ""
                Dim NumeResursa As String = ""
                Dim esteDeja As Boolean = False
                Select Case _lista.getTipGridCurent
                    Case tipTabel.Material
                        ' The resource's unit and name feed the ratio prompt and the success
                        ' message.
                        UMResursa = utilDB.executeScalar("SELECT UM FROM MaterialTehnologic WHERE codMaterial=" & codRes, oCnA).ToString
                        NumeResursa = utilDB.executeScalar("SELECT Denumire FROM MaterialTehnologic WHERE codMaterial=" & codRes, oCnA).ToString
                        ' Counts existing link rows for this resource and offer pair, so a
                        ' duplicate link is refused instead of inserted again.
                        esteDeja = (CInt(utilDB.executeScalar("SELECT COUNT(*) FROM Link_MaterialTehnologic_MaterialOferta WHERE " & _
                                                        "codMaterial=" & codRes & " AND " & _
                                                        "codMaterialOferta=" & linieOfertaDGVPreturiFurnizori.Item("codMaterialOferta").ToString)) > 0)
                    Case tipTabel.Utilaj
                        UMResursa = utilDB.executeScalar("SELECT UM FROM Utilaj WHERE codUtilaj=" & codRes, oCnA).ToString
                        NumeResursa = utilDB.executeScalar("SELECT Denumire FROM Utilaj WHERE codUtilaj=" & codRes, oCnA).ToString
                        esteDeja = (CInt(utilDB.executeScalar("SELECT COUNT(*) FROM Link_Utilaj_UtilajOferta WHERE " & _
                                                        "codUtilaj=" & codRes & " AND " & _
                                                        "codUtilajOferta=" & linieOfertaDGVPreturiFurnizori.Item("codUtilajOferta").ToString)) > 0)
                End Select
                If esteDeja Then
                    MessageBox.Show("Oferta selectata se afla deja printre ofertele reprezentative ale materialului!")
                    Exit Sub
                End If

                ' The ratio is computed from the resource's and the offer's names and units.
                Dim raportUM As Decimal = getRaportUM_MaterialOferta_MaterialTehnologic(NumeResursa, UMResursa, _
                                                                                     linieOfertaDGVPreturiFurnizori.Item("Denumire").ToString, linieOfertaDGVPreturiFurnizori.Item("UM").ToString)

                ' -1 (cancelled) and 0 both abort without inserting anything.
                If raportUM <> -1 And raportUM <> 0 Then
                    'definesc strSQLInsert pentru ce am de introdus în tabela de legatura
                    Select Case _lista.getTipGridCurent
                        Case tipTabel.Material
                            ' Material links store the ratio, written with
                            ' utilDB.VirgulaInPunctDec so the decimal is valid inside the SQL
                            ' text.
                            strSQLFill = "INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport)" & vbCrLf & _
                                                  "VALUES (" & codRes & ", " & linieOfertaDGVPreturiFurnizori.Item("codMaterialOferta").ToString & ", " & utilDB.VirgulaInPunctDec(raportUM) & ")"
                        Case tipTabel.Utilaj
                            ' The equipment link table takes no ratio, so the value obtained above
                            ' is not stored for Utilaj.
                            strSQLFill = "INSERT INTO Link_Utilaj_UtilajOferta (codUtilaj, codUtilajOferta)" & vbCrLf & _
                                                  "VALUES (" & codRes & ", " & linieOfertaDGVPreturiFurnizori.Item("codUtilajOferta").ToString & ")"
                    End Select
                    ' Success is reported only when exactly one row was inserted.
                    If utilDB.executeNonQuery(strSQLFill, oCnA) = 1 Then
                        MessageBox.Show("Oferta adaugata la ofertele reprezentative pentru " & NumeResursa & "!")
                    Else
                        MessageBox.Show("Nu s-a putut adauga oferta selectata la ofertele reprezentative!")
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes the offer selected in dgv_Pret_Favorit from the resource's representative offers by
    ''' deleting its link row. It resolves the resource code the same way as the add handler, asks
    ''' for confirmation first, and then refills the current grid.
    ''' </summary>
    Private Sub tsmiStergeOfertaDinFavorite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiStergeOfertaDinFavorite.Click
        Dim _da As SqlDataAdapter
        Dim _dt As DataTable

        Dim parametriSetarePretAutomat As utilListePreturi_2012.parametriSetarePretAutomat
        parametriSetarePretAutomat = CType(_lista.tsmi_Material_Pret_Automat_Referinta.Tag, utilListePreturi_2012.parametriSetarePretAutomat)

        Dim strSQLFill As String

        Select Case _lista.getTipGridCurent
            Case tipTabel.Material
                Dim linieMaterial As dsLista_2012.MaterialRow = CType(CType(DirectCast(_lista.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.MaterialRow)
                ' The source query is repeated here only to get the resource code from its first
                ' row.
                strSQLFill = utilListePreturi_2012.getSQLFillMaterialTehnologicDinSurse(linieMaterial, parametriSetarePretAutomat, 0, "", NumarLiniiLimitareFill, False, "", _lista.getPrefixColoanaPret, True)
            Case tipTabel.Utilaj
                Dim linieUtilaj As dsLista_2012.UtilajRow = CType(CType(DirectCast(_lista.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.UtilajRow)
                strSQLFill = utilListePreturi_2012.getSQLFillUtilajTehnologicDinSurse(linieUtilaj, parametriSetarePretAutomat, 0, "", NumarLiniiLimitareFill, False, "", _lista.getPrefixColoanaPret)
            Case Else
                MessageBox.Show("neaplicabil: stergere oferta din favorite: " & _lista.getTipGridCurent)
                Exit Sub
        End Select

        _da = New SqlDataAdapter(strSQLFill, utilDB.dataBaseConnectionString)
        _dt = New DataTable
        _da.Fill(_dt)

        If (_dt.Select.Length > 0) Then
            Dim codRes As Long = 0
            Select Case _lista.getTipGridCurent
                Case tipTabel.Material
                    codRes = Optim.getLongValue(_dt.Select()(0).Item("codMaterial"))
                Case tipTabel.Utilaj
                    codRes = Optim.getLongValue(_dt.Select()(0).Item("codUtilaj"))
            End Select

            'eliminare Oferta din reprezentative
            If dgv_Pret_Favorit.CurrentRow Is Nothing Then Exit Sub
            ' Only the offer code is read from the favourite row; the resource code comes from the
            ' source query.
            Dim linieOfertaDGVPreturiFurnizori As DataRow = CType(dgv_Pret_Favorit.CurrentRow.DataBoundItem, DataRowView).Row
            If MessageBox.Show("Eliminati oferta selectata din lista de oferte reprezentative?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Select Case _lista.getTipGridCurent
                    Case tipTabel.Material
                        ' Both keys are in the WHERE clause, so only the link between this
                        ' resource and this offer is removed; other resources linked to the same
                        ' offer keep theirs.
                        strSQLFill = "DELETE FROM Link_MaterialTehnologic_MaterialOferta " & _
                                           "WHERE codMaterialOferta = " & linieOfertaDGVPreturiFurnizori.Item("codMaterialOferta").ToString & " AND " & _
                                            "codMaterial = " & codRes
                    Case tipTabel.Utilaj
                        strSQLFill = "DELETE FROM Link_Utilaj_UtilajOferta " & _
                                           "WHERE codUtilajOferta = " & linieOfertaDGVPreturiFurnizori.Item("codUtilajOferta").ToString & " AND " & _
                                            "codUtilaj = " & codRes
                End Select
                Dim oCnA As New SqlConnection(utilDB.dataBaseConnectionString)
                ' The number of affected rows is not checked; the grid is refilled either way.
                utilDB.executeNonQuery(strSQLFill, oCnA)
                Refill_Grid_Curent()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Edits the name and unit of the offer selected in whichever offer tab is open, for materials
    ''' only. Utilaj and Manopera leave without doing anything.
    ''' </summary>
    Private Sub tsmiModificareOferta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiModificareOferta.Click
        Dim grdCurent As DataGridView = getGridOferteSelectat

        If grdCurent.CurrentRow Is Nothing Then Exit Sub
        Select Case _lista.getTipGridCurent
            Case tipTabel.Material
                Dim rwLinieOfertaCurente As DataRow = CType(grdCurent.CurrentRow.DataBoundItem, DataRowView).Row
                ' The dialog is opened with the offer's codMaterialOferta.
                Dim fOferta As New frmModifOferta(rwLinieOfertaCurente.Item("codMaterialOferta"))
                Dim _always As Boolean = chkAlwaysOnTop.Checked
                chkAlwaysOnTop.Checked = False
                If fOferta.ShowDialog = Windows.Forms.DialogResult.OK Then
                    chkAlwaysOnTop.Checked = _always
                    ' This handler runs no SQL itself. It copies the dialog's Denumire and
                    ' selected UM value into the bound row so the grid shows them without a
                    ' refill.
                    rwLinieOfertaCurente.BeginEdit()
                    rwLinieOfertaCurente.Item("Denumire") = fOferta.txtDenumire.Text
                    rwLinieOfertaCurente.Item("UM") = fOferta.cmbUM.SelectedValue.ToString
                    rwLinieOfertaCurente.EndEdit()
                End If
                ' Restores the always-on-top state on the cancel path as well as the OK path.
                chkAlwaysOnTop.Checked = _always
            Case tipTabel.Utilaj
                Exit Sub
            Case tipTabel.Manopera
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Edits price, currency and date of the selected material offer. It writes them to
    ''' PretMaterialOferta and then mirrors the same values into the bound grid row.
    ''' </summary>
    Private Sub tsmiModificarePretOferta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiModificarePretOferta.Click
        Dim grdCurent As DataGridView = getGridOferteSelectat
        If grdCurent.CurrentRow Is Nothing Then Exit Sub
        Select Case _lista.getTipGridCurent
            Case tipTabel.Material
                Dim rwLinieOfertaCurente As DataRow = CType(grdCurent.CurrentRow.DataBoundItem, DataRowView).Row
                ' The dialog is keyed by the offer's price-row code, not by the offer code, and
                ' the UPDATE below targets that same code.
                Dim fOferta As New frmPret(rwLinieOfertaCurente.Item("codPretMaterialOferta"))
                Dim _always As Boolean = chkAlwaysOnTop.Checked
                chkAlwaysOnTop.Checked = False
                If fOferta.ShowDialog = Windows.Forms.DialogResult.OK Then
                    chkAlwaysOnTop.Checked = _always
                    ' The price text goes through Optim.FormatareNumar, then Decimal, then
                    ' utilDB.VirgulaInPunctDec. The currency is passed through
                    ' utilDB.OptimizareStrForSql and quoted, and the date is formatted by
                    ' utilDB.formatareTip for SQL.
                    Dim strSQLUpdatePretMaterialOferta As String = "UPDATE PretMaterialOferta SET Pret =" & utilDB.VirgulaInPunctDec(CType(Optim.FormatareNumar(fOferta.txtPret.Text), Decimal)) & ", " & _
                                           "Moneda='" & utilDB.OptimizareStrForSql(fOferta.cmbMoneda.Text, True) & "', Data =" & _
                                            utilDB.formatareTip(fOferta.dtpDataPret.Value, enum_TipFormatare.formatDataSql) & _
                                           "   WHERE codPretMaterialOferta=" & rwLinieOfertaCurente.Item("codPretMaterialOferta").ToString
                    Dim strSQL As String = strSQLUpdatePretMaterialOferta
                    Dim oCn As New SqlConnection(utilDB.dataBaseConnectionString)
                    utilDB.executeNonQuery(strSQL, oCn)
                    rwLinieOfertaCurente.BeginEdit()
                    ' The grid row gets the same parsed price used in the UPDATE, so the screen
                    ' matches the database without reloading.
                    rwLinieOfertaCurente.Item("Pret") = CType(Optim.FormatareNumar(fOferta.txtPret.Text), Decimal)
                    rwLinieOfertaCurente.Item("Moneda") = fOferta.cmbMoneda.Text
                    rwLinieOfertaCurente.Item("Data") = fOferta.dtpDataPret.Value
                    rwLinieOfertaCurente.EndEdit()
                    Exit Sub
                Else
                    chkAlwaysOnTop.Checked = _always
                    Exit Sub
                End If
            Case tipTabel.Utilaj
                Exit Sub
            Case tipTabel.Manopera
                Exit Sub
        End Select
    End Sub
#End Region

#End Region

    ''' <summary>
    ''' Maps the selected tab of tcCaracteristici to its offer grid: supplier offers or favourite
    ''' offers. Any other tab gives Nothing.
    ''' </summary>
    Private ReadOnly Property getGridOferteSelectat() As DataGridView
        Get
            Select Case tcCaracteristici.SelectedTab.Name
                Case tbpagPreturiFurnizori.Name
                    Return dgv_Pret_Furnizor
                Case tbpagPreturiFavorite.Name
                    Return dgv_Pret_Favorit
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

#End Region

#Region "preturi referinta materiale"
    ''' <summary>
    ''' Edits the reference price of the current material for the date of the row selected in
    ''' dgv_Pret_Referinta. The date is turned into a reference-index code, the dialog is opened for
    ''' that material and index, PretMaterialTehnologic is updated, and the new price is copied into
    ''' the main list row before the reference grid reloads. Manopera, Utilaj and Transport build
    ''' their source query but then do nothing.
    ''' </summary>
    Private Sub tsmiModificaPretReferinta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiModificaPretReferinta.Click
        ' Checks CurrentCell, while the material branch below reads CurrentRow of the same grid.
        If dgv_Pret_Referinta.CurrentCell Is Nothing Then Exit Sub

        Dim _da As SqlDataAdapter
        Dim _dt As DataTable

        Dim parametriSetarePretAutomat As utilListePreturi_2012.parametriSetarePretAutomat
        parametriSetarePretAutomat = CType(_lista.tsmi_Material_Pret_Automat_Referinta.Tag, utilListePreturi_2012.parametriSetarePretAutomat)

        Dim strSQLFill As String

        Select Case _lista.getTipGridCurent
            Case tipTabel.Material
                Dim linieMaterial As dsLista_2012.MaterialRow = CType(CType(DirectCast(_lista.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.MaterialRow)
                strSQLFill = utilListePreturi_2012.getSQLFillMaterialTehnologicDinSurse(linieMaterial, parametriSetarePretAutomat, 0, "", NumarLiniiLimitareFill, False, "", _lista.getPrefixColoanaPret, True)
            Case tipTabel.Manopera
                Dim linieManopera As dsLista_2012.ManoperaRow = CType(CType(DirectCast(_lista.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.ManoperaRow)
                strSQLFill = utilListePreturi_2012.getSQLFillManoperaDinSurse(linieManopera, parametriSetarePretAutomat, 0, "", NumarLiniiLimitareFill, False, "", _lista.getPrefixColoanaPret)
            Case tipTabel.Utilaj
                Dim linieUtilaj As dsLista_2012.UtilajRow = CType(CType(DirectCast(_lista.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.UtilajRow)
                strSQLFill = utilListePreturi_2012.getSQLFillUtilajTehnologicDinSurse(linieUtilaj, parametriSetarePretAutomat, 0, "", NumarLiniiLimitareFill, False, "", _lista.getPrefixColoanaPret)
            Case tipTabel.Transport
                Dim linieTransport As dsLista_2012.TransportRow = CType(CType(DirectCast(_lista.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.TransportRow)
                strSQLFill = utilListePreturi_2012.getSQLFillTransportDinSurse(linieTransport, parametriSetarePretAutomat, 0, "", NumarLiniiLimitareFill, False, "", _lista.getPrefixColoanaPret)
            Case Else
                MessageBox.Show("neaplicabil: adaugare oferta la favorite: " & _lista.getTipGridCurent)
                Exit Sub
        End Select

        _da = New SqlDataAdapter(strSQLFill, utilDB.dataBaseConnectionString)
        _dt = New DataTable
        _da.Fill(_dt)

        ' Without source rows there is no material code to update, so nothing happens.
        If (_dt.Select.Length > 0) Then
            Dim codMaterial As Long = 0
            Select Case _lista.getTipGridCurent
                Case tipTabel.Material
                    codMaterial = Optim.getLongValue(_dt.Select()(0).Item("codMaterial"))
                    Dim linieDGVMaterialCurent As dsLista_2012.MaterialRow = CType(CType(DirectCast(_lista.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.MaterialRow)
                    Dim linieDgvPretReferintaMaterial As DataRow = CType(dgv_Pret_Referinta.CurrentRow.DataBoundItem, DataRowView).Row
                    Dim _datePR As Date = Optim.getDateValue(linieDgvPretReferintaMaterial.Item("Data"))
                    ' The index is matched on year, month and day separately, so the time part of
                    ' either date is ignored.
                    Dim codIndexPretReferintaCurent As Long = Optim.getLongValue(utilDB.executeScalar("SELECT IndexPretReferinta FROM IndexPretReferinta " & _
                                                                                                                                          " WHERE YEAR(Data)=" & _datePR.Year & " AND MONTH(Data)=" & _datePR.Month & " AND DAY(Data)=" & _datePR.Day))
                    ' A result of 0 is treated as "no reference index on that date", and the user
                    ' is warned.
                    If codIndexPretReferintaCurent = 0 Then
                        MessageBox.Show("Nu exista pret de referinta in Surse la data " & _datePR.ToString, "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    Else
                        ' frmPret is opened with the material code and index, the same pair that
                        ' the UPDATE below filters on.
                        Dim _pret As New frmPret(codMaterial, Optim.getLongValue(codIndexPretReferintaCurent))
                        Dim _always As Boolean = chkAlwaysOnTop.Checked
                        chkAlwaysOnTop.Checked = False
                        If _pret.ShowDialog = Windows.Forms.DialogResult.OK Then
                            chkAlwaysOnTop.Checked = _always
                            Dim strSQL As String = "UPDATE PretMaterialTehnologic SET Pret = " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(Optim.FormatareNumar(_pret.txtPret.Text))) & ", " & _
                                                                                "Moneda='" & utilDB.OptimizareStrForSql(_pret.cmbMoneda.Text, True) & "'" & vbCrLf & _
                             "WHERE codMaterial=" & codMaterial & " AND IndexPretReferinta = " & Optim.getLongValue(codIndexPretReferintaCurent).ToString
                            Dim oCn As New SqlConnection(utilDB.dataBaseConnectionString)
                            utilDB.executeNonQuery(strSQL, oCn)
                            ' The main list stores prices in columns named by a prefix plus "Pret"
                            ' or "Moneda"; with a prefix P they are PPret and PMoneda. The current
                            ' row is updated directly so the list shows the new value at once.
                            linieDGVMaterialCurent(_lista.getPrefixColoanaPret & "Pret") = Optim.getDecimalValue(Optim.FormatareNumar(_pret.txtPret.Text))
                            linieDGVMaterialCurent(_lista.getPrefixColoanaPret & "Moneda") = _pret.cmbMoneda.Text
                            ' Reloads the reference-price grid so it shows the row just updated.
                            Fill_Pret_Referinta_Material()
                        End If
                        chkAlwaysOnTop.Checked = _always
                    End If
                Case tipTabel.Manopera

                Case tipTabel.Utilaj

                Case tipTabel.Transport

                Case Else
                    MessageBox.Show("neaplicabil: adaugare oferta la favorite: " & _lista.getTipGridCurent)
                    Exit Sub
            End Select
        End If
    End Sub
#End Region

#Region "frhat"

    ''' <summary>
    ''' Opens the resource wizard in transport-modification mode for the vehicle selected in
    ''' dgv_Fraht, identified by its codAuto. The current grid is refilled only when the wizard
    ''' returns OK.
    ''' </summary>
    Private Sub tsmiModificareFraht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiModificareFraht.Click
        If dgv_Fraht.CurrentRow Is Nothing Then Exit Sub
        Dim rwLinieFrahtCurent As DataRow = CType(dgv_Fraht.CurrentRow.DataBoundItem, DataRowView).Row
        Dim codTransport As Long
        codTransport = Optim.getLongValue(rwLinieFrahtCurent.Item("codAuto"))
        ' The enum value selects the transport-means modification mode, and Modificare = True puts
        ' the wizard in edit mode for the existing code.
        Dim dr As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modifmijloctransport, codTransport)
        dr.Modificare = True
        Dim _always As Boolean = chkAlwaysOnTop.Checked
        chkAlwaysOnTop.Checked = False
        If (dr.ShowDialog() = DialogResult.OK) Then
            chkAlwaysOnTop.Checked = _always
            Refill_Grid_Curent()
        End If
        ' Puts back the saved always-on-top state, which the cancel path otherwise would not get.
        chkAlwaysOnTop.Checked = _always
    End Sub

#End Region

End Class
