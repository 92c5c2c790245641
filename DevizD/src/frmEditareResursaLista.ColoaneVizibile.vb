' Handles the context-menu actions and column settings of the price grids on this form. The menu
' actions add an offer to the representative (favorite) offers of the current resource, edit an
' offer's name, unit or price, edit a reference price, and remove favorite links. Each action
' reads the bound DataRow behind the grid's current row. It issues SQL through utilDB, picking the
' table from _tipResursa and the resource from _codSursa, then updates or deletes the bound row so
' the grid matches. Every modal dialog here is shown with chkAlwaysOnTop cleared, and the checkbox
' is restored afterwards. Column visibility and width are loaded from registry keys by
' umpleListeleColoaneVizibile and written back by salveazaListeColoaneVizibile, using the same
' column list. Option Compare Text makes string comparisons with = in this file case-insensitive.
Option Compare Text

Imports GarneTo.FormatareControale
Imports System.Data.SqlClient
Imports GarneTo.Utilitare


Partial Public Class frmEditareResursaLista
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These two tab pages are compared by Name in getGridOferteSelectat to decide which grid the
    ''' edit actions work on.
    ''' </summary>
    Private WithEvents tbpagPreturiFurnizori As System.Windows.Forms.TabPage
    Private WithEvents tbpagPreturiFavorite As System.Windows.Forms.TabPage

    ''' <summary>
    ''' Adaugarea unei oferte la Favorite
    ''' </summary>
    Private Sub tsmiAdaugaOfertaLaFavorite_Click(sender As Object, e As EventArgs) Handles tsmiAdaugaOfertaLaFavorite.Click
        ' A _codSursa of -1 stops the handler before any query or dialog.
        If _codSursa = -1 Then Return
        If Me.dgvCautareTotMat.CurrentRow Is Nothing Then Return
        ' The deleted-resource code from Constante blocks the action with a message, because there
        ' is no resource row left to link the offer to.
        If _codSursa = Constante.ValoareCodSursa_ResursaStearsa Then
            MessageBox.Show("Nu poate fi adaugata aceasta oferta la reprezentative pentru ca resursa a fost stearsa din modulul de resurse!")
            Return
        End If

        ' The current row of the all-offers grid is unwrapped from its DataRowView to the typed
        ' PreturiRow. It supplies the offer code, name and UM used below.
        Dim rowPretOferta As dsConsultaPret.PreturiRow = CType(CType(Me.dgvCautareTotMat.CurrentRow.DataBoundItem, DataRowView).Row, dsConsultaPret.PreturiRow)

        ' This single connection object is passed to every utilDB call in this handler.
        Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim UM, denReprezentativ As String
        ' For each resource type, the resource's UM and Denumire are read from its own table. The
        ' matching link table is then counted for the (resource, offer) pair, and a count above
        ' zero stops the handler so the same offer is not linked twice.
        Select Case _tipResursa
            Case enum_tabDeschisListaResurse.Materiale
                UM = utilDB.executeScalar("SELECT UM FROM MaterialTehnologic WHERE codMaterial=" & _codSursa, conn).ToString()
                denReprezentativ = utilDB.executeScalar("SELECT Denumire FROM MaterialTehnologic WHERE codMaterial=" & _codSursa, conn).ToString()
                'verific ca nu se repeta oferta
                Dim avemOfertainLink As Boolean = (utilDB.executeScalar("SELECT COUNT(*) FROM Link_MaterialTehnologic_MaterialOferta " & _
                                                                        "WHERE codMaterial=" & _codSursa & " AND codMaterialOferta=" & rowPretOferta.codMaterialOferta) > 0)
                If avemOfertainLink Then
                    MessageBox.Show("Oferta selectata se afla deja printre ofertele reprezentative ale materialului!")
                    Return
                End If
            ' Equipment follows the same steps as materials, using the Utilaj table and its link
            ' table. The duplicate message text is the same in all three cases.
            Case enum_tabDeschisListaResurse.Utilaje
                UM = utilDB.executeScalar("SELECT UM FROM Utilaj WHERE codUtilaj=" & _codSursa, conn).ToString()
                denReprezentativ = utilDB.executeScalar("SELECT Denumire FROM Utilaj WHERE codUtilaj=" & _codSursa, conn).ToString()
                'verific ca nu se repeta oferta
                Dim avemOfertainLink As Boolean = (utilDB.executeScalar("SELECT COUNT(*) FROM Link_Utilaj_UtilajOferta " & _
                                                                        "WHERE codUtilaj=" & _codSursa & " AND codUtilajOferta=" & rowPretOferta.codUtilajOferta) > 0)
                If avemOfertainLink Then
                    MessageBox.Show("Oferta selectata se afla deja printre ofertele reprezentative ale materialului!")
                    Return
                End If
            ' Labor uses the Manopera table and Link_Manopera_ManoperaOferta, keyed by
            ' codManoperaOferta of the offer row.
            Case enum_tabDeschisListaResurse.ManoperaResursa
                UM = utilDB.executeScalar("SELECT UM FROM Manopera WHERE codManopera=" & _codSursa, conn).ToString()
                denReprezentativ = utilDB.executeScalar("SELECT Denumire FROM Manopera WHERE codManopera=" & _codSursa, conn).ToString()
                'verific ca nu se repeta oferta
                Dim avemOfertainLink As Boolean = (utilDB.executeScalar("SELECT COUNT(*) FROM Link_Manopera_ManoperaOferta " & _
                                                                        "WHERE codManopera=" & _codSursa & " AND codManoperaOferta=" & rowPretOferta.codManoperaOferta) > 0)
                If avemOfertainLink Then
                    MessageBox.Show("Oferta selectata se afla deja printre ofertele reprezentative ale materialului!")
                    Return
                End If
            ' For an unknown type, UM and name are blanked and a message with the stack trace is
            ' shown, but execution goes on. The second Select Case below throws for the same
            ' value, so no row is inserted.
            Case Else
                UM = String.Empty
                denReprezentativ = String.Empty
                MessageBox.Show("Adaugare oferte la favorite apelat pentru tip resursa necunoscut: " & _tipResursa.ToString() & vbCrLf & Environment.StackTrace)
        End Select

        ' The ratio converts the offer's unit to the resource's unit. It is 1 when the units match
        ' ignoring case, and -1 when the user cancels the ratio dialog, which ends the handler
        ' here.
        Dim raport As Decimal = getRaportUM(denReprezentativ, UM, rowPretOferta.Denumire, rowPretOferta.UM)
        If raport = -1 Then Return
        'inserare in baza de date
        Dim query As String
        ' Only the material link stores the Raport column. Equipment and labor links take just the
        ' two codes, so the computed ratio is kept only for materials.
        Select Case _tipResursa
            Case enum_tabDeschisListaResurse.Materiale
                ' The decimal ratio is passed through utilDB.VirgulaInPunctDec before it is placed
                ' in the SQL text.
                query = "INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport)" & vbCrLf & _
                        "VALUES (" & _codSursa & ", " & rowPretOferta.codMaterialOferta & ", " & _
                        utilDB.VirgulaInPunctDec(raport) & ")"

            Case enum_tabDeschisListaResurse.Utilaje
                query = "INSERT INTO Link_Utilaj_UtilajOferta (codUtilaj, codUtilajOferta)" & vbCrLf & _
                        "VALUES (" & _codSursa & ", " & rowPretOferta.codUtilajOferta & ")"
            Case enum_tabDeschisListaResurse.ManoperaResursa
                query = "INSERT INTO Link_Manopera_ManoperaOferta (codManopera, codManoperaOferta)" & vbCrLf & _
                        "VALUES (" & _codSursa & ", " & rowPretOferta.codManoperaOferta & ")"
            Case Else
                Throw New Exception("Adaugare oferte la favorite apelat pentru tip resursa necunoscut: " & _tipResursa.ToString())
        End Select
        ' Success is judged by exactly one affected row. After it, the favorites grid is refilled
        ' only for materials and equipment, since labor has no refresh branch here.
        If utilDB.executeNonQuery(query, conn) = 1 Then
            MessageBox.Show("Oferta adaugata la ofertele reprezentative pentru " & denReprezentativ & "!")
            'actualizez grid-ul Favorite
            Select Case _tipResursa
                Case enum_tabDeschisListaResurse.Materiale
                    fillRezultateConsultarePreturiMatFav()
                Case enum_tabDeschisListaResurse.Utilaje
                    fillRezultateConsultarePreturiUtiFav()
            End Select
        Else
            MessageBox.Show("Nu s-a putut adauga oferta selectata la ofertele reprezentative!")
        End If
    End Sub
    ''' <summary>
    ''' Returns the grid on the selected tab of tcCaracteristici, matched by tab Name
    ''' (case-insensitive here). Any other tab yields Nothing, which the edit handlers treat as
    ''' nothing to do.
    ''' </summary>
    Private ReadOnly Property getGridOferteSelectat As DataGridView
        Get
            Select Case Me.tcCaracteristici.SelectedTab.Name
                Case Me.tbpagPreturiFurnizori.Name
                    Return Me.dgvCautareTotMat
                Case Me.tbpagPreturiFavorite.Name
                    Return Me.dgvCautareFav
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Modificarea denumirii si um-ului unei Oferte
    ''' </summary>
    Private Sub tsmiModificareOferta_Click(sender As Object, e As EventArgs) Handles tsmiModificareOferta.Click
        ' Choosing the grid from the active tab lets the same menu item edit rows in either the
        ' all-offers grid or the favorites grid.
        Dim dgv As DataGridView = getGridOferteSelectat
        If dgv Is Nothing OrElse dgv.CurrentRow Is Nothing Then Return
        Dim row As DataRow = CType(dgv.CurrentRow.DataBoundItem, DataRowView).Row
        ' The codMaterialOferta column is read from the row whatever the resource type, and it
        ' must convert with CLng.
        Dim frmModif As New frmModifOferta(CLng(row("codMaterialOferta")))
        Dim alwaysOnTop As Boolean = chkAlwaysOnTop.Checked
        chkAlwaysOnTop.Checked = False
        If frmModif.ShowDialog() = Windows.Forms.DialogResult.OK Then
            chkAlwaysOnTop.Checked = alwaysOnTop

            ' The handler itself issues no SQL. It copies the dialog's name text and the selected
            ' UM value into the bound row so the grid shows the new values.
            row.BeginEdit()
            row("Denumire") = frmModif.txtDenumire.Text
            row("UM") = frmModif.cmbUM.SelectedValue.ToString()
            row.EndEdit()
        End If
        chkAlwaysOnTop.Checked = alwaysOnTop
        frmModif.Dispose()
    End Sub

    ''' <summary>
    ''' Modificarea Pretului unei Oferte
    ''' </summary>
    Private Sub tsmiModificarePretOferta_Click(sender As Object, e As EventArgs) Handles tsmiModificarePretOferta.Click
        Dim dgv As DataGridView = getGridOferteSelectat
        If dgv Is Nothing OrElse dgv.CurrentRow Is Nothing Then Return
        Dim row As DataRow = CType(dgv.CurrentRow.DataBoundItem, DataRowView).Row
        ' The price dialog is opened for the row's codPret. The same value is the key of the
        ' UPDATE below.
        Dim frmPret As New frmPret(CLng(row("codPret")))
        Dim alwaysOnTop As Boolean = chkAlwaysOnTop.Checked
        chkAlwaysOnTop.Checked = False
        If frmPret.ShowDialog() = Windows.Forms.DialogResult.OK Then
            chkAlwaysOnTop.Checked = alwaysOnTop
            Dim query As String = "UPDATE PretMaterialOferta SET Pret =" & utilDB.VirgulaInPunctDec(CDec(Optim.FormatareNumar(frmPret.txtPret.Text))) & _
                   ", Moneda='" & utilDB.OptimizareStrForSql(frmPret.cmbMoneda.Text, True) & "', " _
                   & "Data =" & utilDB.formatareTip(frmPret.dtpDataPret.Value, enum_TipFormatare.Data) & "   WHERE codPretMaterialOferta=" & _
                   row("codPret").ToString()

            ' The grid row is updated after this call whatever count it returns.
            utilDB.executeNonQuery(query, New System.Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString))
            row.BeginEdit()
            row("Pret") = CDec(Optim.FormatareNumar(frmPret.txtPret.Text))
            row("Moneda") = frmPret.cmbMoneda.Text
            row("Data") = frmPret.dtpDataPret.Value
            row.EndEdit()
        End If
        chkAlwaysOnTop.Checked = alwaysOnTop
        frmPret.Dispose()
    End Sub


    ''' <summary>
    ''' Deschidere fisa tehnica
    ''' </summary>
    Private Sub tsmiFisaTehnicaOferta_Click(sender As Object, e As EventArgs) Handles tsmiFisaTehnicaOferta.Click
        ' This always reads from dgvCautareTotMat, whichever tab is selected.
        If Me.dgvCautareTotMat.CurrentCell Is Nothing Then Return
        Dim oferta As dsConsultaPret.PreturiRow = CType(CType(Me.dgvCautareTotMat.CurrentRow.DataBoundItem, DataRowView).Row, dsConsultaPret.PreturiRow)
        Dim cod_resursa As String = oferta.codMaterialOferta.ToString()
        Dim numeProdus As String = oferta.Partener
        ' The offer's Partener is passed as the product name and its codMaterialOferta as a string
        ' code, along with the Demo value from clsDrepturiAplicatie.
        clsSpecificatii.afiseazaSpecificatii(numeProdus, clsDrepturiAplicatie.drepturiAplicatie.Demo, cod_resursa, True, Nothing)
    End Sub


    ''' <summary>
    ''' Stergerea din ofer reprezentative a unei Oferte
    ''' </summary>
    Private Sub tsmiStergeOfertaDinFavorite_Click(sender As Object, e As EventArgs)
        ' Deletes the link between the current all-offers row and the resource for the type in
        ' _tipResursa, after a Yes/No confirmation.
        If _codSursa = -1 Then Return
        If Me.dgvCautareTotMat.CurrentCell Is Nothing Then Return
        Dim rowPretOferta As dsConsultaPret.PreturiRow = CType(CType(Me.dgvCautareTotMat.CurrentRow.DataBoundItem, DataRowView).Row, dsConsultaPret.PreturiRow)
        ' Any answer other than Yes leaves the database and the grid untouched.
        If MessageBox.Show("Eliminati oferta selectata din lista de oferte reprezentative?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Return
        Dim cmdStrSql As String
        Select Case _tipResursa
            Case enum_tabDeschisListaResurse.Materiale
                cmdStrSql = "DELETE FROM Link_MaterialTehnologic_MaterialOferta WHERE codMaterialOferta = " & _
                            rowPretOferta.codMaterialOferta.ToString() & " AND codMaterial = " & _codSursa

            Case enum_tabDeschisListaResurse.Utilaje
                cmdStrSql = "DELETE FROM Link_Utilaj_UtilajOferta WHERE codUtilajOferta = " & _
                            rowPretOferta.codUtilajOferta.ToString() & " AND codUtilaj = " & _codSursa
            Case enum_tabDeschisListaResurse.ManoperaResursa
                cmdStrSql = "DELETE FROM Link_Manopera_ManoperaOferta WHERE codManoperaOferta = " & _
                            rowPretOferta.codManoperaOferta.ToString() & " AND codManopera = " & _codSursa
            Case Else
                cmdStrSql = String.Empty
        End Select
        utilDB.executeNonQuery(cmdStrSql, New SqlConnection(utilDB.dataBaseConnectionString))
        ' Delete only marks the row. AcceptChanges on _tblOferte then commits that table's pending
        ' changes, so deleted rows there are removed rather than kept in the Deleted state.
        rowPretOferta.Delete()
        _tblOferte.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Returns the factor between the two units. With equal units (ignoring case) it returns 1 and
    ''' shows no dialog. Otherwise frmRaportUM is shown with "1 um2 denumire2" and "um1 denumire1"
    ''' as labels. OK returns frm.Raport, or its reciprocal when Inversat is set (Raport 4 gives 4,
    ''' or 0.25 inverted). Cancel returns -1, which callers treat as abort.
    ''' </summary>
    Private Function getRaportUM(ByVal denumire1 As String, ByVal um1 As String, ByVal denumire2 As String, ByVal um2 As String) As Decimal
        Dim raport As Decimal = 1
        If Not um1.ToLower = um2.ToLower Then
            Dim frm As New frmRaportUM("1 " & um2 & " " & denumire2, um1 & " " & denumire1, "?,???")
            Dim alwaysOnTop As Boolean = chkAlwaysOnTop.Checked
            chkAlwaysOnTop.Checked = False
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                chkAlwaysOnTop.Checked = alwaysOnTop

                If frm.Inversat Then
                    raport = 1 / frm.Raport
                Else
                    raport = frm.Raport
                End If
            Else
                raport = -1
            End If
            chkAlwaysOnTop.Checked = alwaysOnTop
            frm.Dispose()
        End If
        Return raport
    End Function

    ''' <summary>
    ''' Se face cel mai apropiat control de tip DataGridView de click dreapta  pentru a se efectua corect 
    ''' selectarea rowului sub mouse.
    ''' </summary>
    Private Sub dgvCautare_MouseDown(sender As Object, e As MouseEventArgs) Handles dgvCautareTotMat.MouseDown, dgvCautareFav.MouseDown, _
        dgvCautareRef.MouseDown, dgvCautareFraht.MouseDown
        ' Shared by four grids. Only the right button is handled, and the context menu is chosen
        ' by what the click hit.
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)
        If e.Button = MouseButtons.Right Then
            Dim ht As DataGridView.HitTestInfo = dgv.HitTest(e.X, e.Y)
            ' On a data row, that row's cell becomes current so the menu actions read the clicked
            ' row. A click on the row header has ColumnIndex -1, which is not a cell, so the first
            ' visible column is used instead. For example, if column 0 is hidden and column 1 is
            ' visible, i becomes 1.
            If ht.RowIndex > -1 Then
                dgv.ContextMenuStrip = Me.cmsConsultarePreturiTot
                Dim i As Integer = ht.ColumnIndex
                If i = -1 Then
                    For Each colpoz As DataGridViewColumn In dgv.Columns
                        If colpoz.Visible Then
                            i = colpoz.Index
                            Exit For
                        End If
                    Next
                End If
                dgv.CurrentCell = dgv.Rows(ht.RowIndex).Cells(i)
                dgv.CurrentCell.Selected = True
            ElseIf ht.Type = DataGridViewHitTestType.None Then
                dgv.ContextMenuStrip = Me.cmsConsultarePreturiTot
            Else
                dgv.ContextMenuStrip = Me.cmsCapTabelCautare
            End If
        End If
    End Sub
    ''' <summary>
    ''' Modificarea pretului unui pret de referinta
    ''' </summary>
    Private Sub tsmiModificaPretReferinta_Click(sender As Object, e As EventArgs) Handles tsmiModificaPretReferinta.Click
        If Me.dgvCautareRef.CurrentCell Is Nothing Then Return
        Dim ofertaRef As dsConsultaPret.PreturiRefRow = CType(CType(Me.dgvCautareRef.CurrentRow.DataBoundItem, DataRowView).Row, dsConsultaPret.PreturiRefRow)
        ' The reference-price dialog is opened for the current resource and the row's
        ' IndexPretReferinta.
        Dim frm As New frmPret(_codSursa, ofertaRef.IndexPretReferinta)
        Dim alwaysOnTop As Boolean = chkAlwaysOnTop.Checked
        chkAlwaysOnTop.Checked = False
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            chkAlwaysOnTop.Checked = alwaysOnTop
            Dim query As String = "UPDATE PretMaterialTehnologic SET Pret = " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(Optim.FormatareNumar(frm.txtPret.Text))) & _
                ", Moneda='" & utilDB.OptimizareStrForSql(frm.cmbMoneda.Text, True) & "'" & vbCrLf & _
                "WHERE codMaterial=" & _codSursa & " AND IndexPretReferinta = " & ofertaRef.IndexPretReferinta
            utilDB.executeNonQuery(query, New SqlConnection(utilDB.dataBaseConnectionString))

            ofertaRef.BeginEdit()
            ofertaRef.Pret = Optim.getDecimalValue(Optim.FormatareNumar(frm.txtPret.Text))
            ofertaRef.Moneda = frm.cmbMoneda.Text
            ofertaRef.EndEdit()
        End If
        chkAlwaysOnTop.Checked = alwaysOnTop
        frm.Dispose()
    End Sub
    ''' <summary>
    ''' Stergerea ofertelor reprezentative selectate din favorite
    ''' </summary>
    Private Sub tsmiStergeOfertaDinFavorite_Click_1(sender As Object, e As EventArgs) Handles tsmiStergeOfertaDinFavorite.Click
        ' Works on the favorites grid only, and needs a current cell before asking for
        ' confirmation.
        If Me.dgvCautareFav.CurrentCell Is Nothing Then
            Return
        End If
        ' Only an explicit No cancels. Closing the box any other way proceeds with the deletion.
        If MessageBox.Show("Eliminati ofertele selectate din lista de oferte reprezentative?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Return
        End If
        ' When whole rows are selected, each one's link is deleted. With none selected (for
        ' example, only a cell selected), the current row alone is removed.
        If Me.dgvCautareFav.SelectedRows.Count > 0 Then
            For Each dgvr As DataGridViewRow In Me.dgvCautareFav.SelectedRows
                Dim ofertaFav As dsConsultaPret.PreturiFavRow = CType(CType(dgvr.DataBoundItem, DataRowView).Row, dsConsultaPret.PreturiFavRow)
                Dim cmdStrSql As String
                Select Case _tipResursa
                    Case enum_tabDeschisListaResurse.Materiale
                        cmdStrSql = "DELETE FROM Link_MaterialTehnologic_MaterialOferta WHERE codMaterialOferta = " & _
                                        ofertaFav.codMaterialOferta.ToString() & " AND codMaterial = " & _codSursa
                    Case enum_tabDeschisListaResurse.Utilaje
                        cmdStrSql = "DELETE FROM Link_Utilaj_UtilajOferta WHERE codUtilajOferta = " & _
                                        ofertaFav.codUtilajOferta.ToString() & " AND codUtilaj = " & _codSursa
                    Case enum_tabDeschisListaResurse.ManoperaResursa
                        cmdStrSql = "DELETE FROM Link_Manopera_ManoperaOferta WHERE codManoperaOferta = " & _
                                        ofertaFav.codManoperaOferta.ToString() & " AND codManopera = " & _codSursa
                    Case Else
                        cmdStrSql = String.Empty
                End Select
                utilDB.executeNonQuery(cmdStrSql, New SqlConnection(utilDB.dataBaseConnectionString))
                ' Rows are only marked Deleted here. No AcceptChanges follows in this handler,
                ' unlike the all-offers removal.
                ofertaFav.Delete()
            Next
        Else
            Dim ofertaFav As dsConsultaPret.PreturiFavRow = CType(CType(Me.dgvCautareFav.CurrentRow.DataBoundItem, DataRowView).Row, dsConsultaPret.PreturiFavRow)
            Dim cmdStrSql As String
            Select Case _tipResursa
                Case enum_tabDeschisListaResurse.Materiale
                    cmdStrSql = "DELETE FROM Link_MaterialTehnologic_MaterialOferta WHERE codMaterialOferta = " & _
                                    ofertaFav.codMaterialOferta.ToString() & " AND codMaterial = " & _codSursa
                Case enum_tabDeschisListaResurse.Utilaje
                    cmdStrSql = "DELETE FROM Link_Utilaj_UtilajOferta WHERE codUtilajOferta = " & _
                                    ofertaFav.codUtilajOferta.ToString() & " AND codUtilaj = " & _codSursa
                Case enum_tabDeschisListaResurse.ManoperaResursa
                    cmdStrSql = "DELETE FROM Link_Manopera_ManoperaOferta WHERE codManoperaOferta = " & _
                                    ofertaFav.codManoperaOferta.ToString() & " AND codManopera = " & _codSursa
                Case Else
                    cmdStrSql = String.Empty
            End Select
            utilDB.executeNonQuery(cmdStrSql, New SqlConnection(utilDB.dataBaseConnectionString))
            ofertaFav.Delete()
        End If
    End Sub
    ''' <summary>
    ''' Records the columns that are visible at this moment in each of the four grids. Each column
    ''' goes into its grid's list and into _lstToateColoaneleVizibile, which is added to but not
    ''' recreated here. Columns hidden at this point are never tracked, so their state is neither
    ''' loaded nor saved.
    ''' </summary>
    Private Sub umpleListeleColoaneVizibile()
        'tabul ofertelor
        _lstColVizibileOferte = New List(Of DataGridViewColumn)
        For Each col1 As DataGridViewColumn In Me.dgvCautareTotMat.Columns
            If col1.Visible Then
                _lstColVizibileOferte.Add(col1)
                _lstToateColoaneleVizibile.Add(col1)
            End If
        Next
        'tabul ofertelor favorite
        _lstColVizibileFavorite = New List(Of DataGridViewColumn)
        For Each col1 As DataGridViewColumn In Me.dgvCautareFav.Columns
            If col1.Visible Then
                _lstColVizibileFavorite.Add(col1)
                _lstToateColoaneleVizibile.Add(col1)
            End If
        Next

        'tabul preturilor de fraht
        _lstColVizibileFraht = New List(Of DataGridViewColumn)
        For Each col1 As DataGridViewColumn In Me.dgvCautareFraht.Columns
            If col1.Visible Then
                _lstColVizibileFraht.Add(col1)
                _lstToateColoaneleVizibile.Add(col1)
            End If
        Next

        'tabul ofertelor referinta
        _lstColVizibileReferinta = New List(Of DataGridViewColumn)
        For Each col1 As DataGridViewColumn In Me.dgvCautareRef.Columns
            If col1.Visible Then
                _lstColVizibileReferinta.Add(col1)
                _lstToateColoaneleVizibile.Add(col1)
            End If
        Next
        ' The number of decimals starts from SetariFormatare.NumarZecimalePretTotal, and
        ' seteazaNrzecimale uses it.
        _nrZecimale = SetariFormatare.NumarZecimalePretTotal

        'citire din registry 
        For Each col3 As DataGridViewColumn In _lstToateColoaneleVizibile
            ' Visibility is read per column Name from "\Consultare preturi\Coloane". A missing
            ' value defaults to True, so a tracked column stays visible until a False is saved.
            col3.Visible = Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value("\Consultare preturi\Coloane", col3.Name), True)
        Next

        For Each col3 As DataGridViewColumn In _lstToateColoaneleVizibile
            ' Width is read from "\Consultare preturi\ColoaneDimensiune", with the column's
            ' current width as the default.
            col3.Width = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value("\Consultare preturi\ColoaneDimensiune", col3.Name), col3.Width)
        Next
    End Sub
    Private Sub seteazaNrzecimale()
        ' The combo index is the decimal count minus one, so 2 decimals selects index 1. This
        ' needs _nrZecimale to be at least 1 and within the combo's items.
        Me.tscmbNrZecimale.SelectedIndex = _nrZecimale - 1
        For Each col As DataGridViewColumn In Me.dgvCautareTotMat.Columns
            ' Only Double and Decimal columns get the "N" format. With _nrZecimale = 2 the format
            ' is "N2", which shows 1234.567 as 1,234.57 under a culture that uses a comma for
            ' grouping.
            If col.ValueType Is System.Type.GetType("System.Double") OrElse col.ValueType Is System.Type.GetType("System.Decimal") Then
                col.DefaultCellStyle.Format = "N" & _nrZecimale
            End If
        Next
        For Each col As DataGridViewColumn In Me.dgvCautareFav.Columns
            If col.ValueType Is System.Type.GetType("System.Double") OrElse col.ValueType Is System.Type.GetType("System.Decimal") Then
                col.DefaultCellStyle.Format = "N" & _nrZecimale
            End If
        Next
        For Each col As DataGridViewColumn In Me.dgvCautareRef.Columns
            If col.ValueType Is System.Type.GetType("System.Double") OrElse col.ValueType Is System.Type.GetType("System.Decimal") Then
                col.DefaultCellStyle.Format = "N" & _nrZecimale
            End If
        Next
        For Each tab As TabPage In Me.tcCaracteristici.TabPages
            ' Tabs with no Tag are skipped. Grids on tagged tabs get the same decimal format as
            ' the three grids above.
            If tab.Tag Is Nothing Then

                Continue For
            End If

            ' Only direct children of each tab are checked, so a grid nested inside another
            ' container on the tab is not reached.
            For Each ctrl As Control In tab.Controls

                If TypeOf ctrl Is DataGridView Then

                    For Each col As DataGridViewColumn In DirectCast(ctrl, DataGridView).Columns

                        If col.ValueType Is System.Type.GetType("System.Double") OrElse col.ValueType Is System.Type.GetType("System.Decimal") Then

                            col.DefaultCellStyle.Format = "N" & _nrZecimale
                        End If

                    Next

                End If
            Next
        Next

    End Sub
    Private Sub salveazaListeColoaneVizibile()
        ' The decimal count is saved under "\Consultare preturi\NrZecimale". Visibility and width
        ' are saved under the same keys that umpleListeleColoaneVizibile reads, so only columns in
        ' _lstToateColoaneleVizibile keep their settings.
        clsFormatareCheckBox.regKey_DevizD_Value("\Consultare preturi", "NrZecimale") = _nrZecimale
        For Each col3 As DataGridViewColumn In _lstToateColoaneleVizibile
            clsFormatareCheckBox.regKey_DevizD_Value("\Consultare preturi\Coloane", col3.Name) = col3.Visible
        Next
        For Each col3 As DataGridViewColumn In _lstToateColoaneleVizibile
            clsFormatareCheckBox.regKey_DevizD_Value("\Consultare preturi\ColoaneDimensiune", col3.Name) = col3.Width
        Next
    End Sub
    Private Sub cmsCapTabelCautare_Closing(sender As Object, e As ToolStripDropDownClosingEventArgs) Handles cmsCapTabelCautare.Closing
        ' While _inchideMeniu is False, a close caused by clicking an item is cancelled and the
        ' flag becomes True, so the menu stays open after that click. Closes for any other reason
        ' are never cancelled.
        If e.CloseReason = ToolStripDropDownCloseReason.ItemClicked AndAlso Not _inchideMeniu Then
            e.Cancel = True
            _inchideMeniu = True
        End If
    End Sub
End Class
