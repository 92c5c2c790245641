' Provides the Manopera and Utilaj grids' context-menu handlers, grid events and data loading
' inside frmLista_2012. The Manopera handlers read a price and currency from a msgCnt dialog and
' write them to a chosen set of rows: the selection, a category, every row or a name group. Each
' written row then goes to set_Data_TipPret_PretManual_Manopera. FillUtilaj loads _dtUtilaj with
' SQL, binds it to dgv_Utilaj, draws the rows, rebuilds the automatic-price menu settings from the
' registry and then restores the table expressions, in that order. All handlers share gridCurent,
' _dtManopera, _dtUtilaj and the column prefix from getPrefixColoanaPret. Option Compare Text
' makes the VB string comparisons here case-insensitive, including the Select Case matches on
' DataPropertyName.
Option Compare Text

Imports GarneTo
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale
Imports GarneTo.CommonControlsSharp
Imports GarneTo.Utilitare.DataTableExtensions


Imports GarneTo.Utilitare.dsLista_2012.ManoperaRow
Imports GarneTo.Utilitare.dsLista_2012.UtilajRow
Imports GarneTo.Utilitare.dsLista_2012.MaterialRow
Imports GarneTo.Utilitare.dsLista_2012.TransportRow

Partial Public Class frmLista_2012
    Inherits System.Windows.Forms.Form


#Region " MANOPERA  SPECIFIC : Meniu contextual -> Setare Alias (denumire alternativa) "

    ''' <summary>
    ''' "Preluare manopera in alias automat"
    ''' </summary>
    Private Sub tsmi_Manopera_Alias_PreluareAutomata_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Manopera_Alias_PreluareAutomata.Click
        ' Parameters limited to the grid selection, with specific price type and source, are
        ' passed to SeteazaAliasAutomatManopera together with the current grid.
        Dim param As New utilListePreturi_2012.parametriSetarePretAutomat
        param.setTipSetarePret( _
            utilListePreturi_2012.parametriSetarePretAutomat.tipLiniiGrid.Selectie, _
            utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Specific, _
            utilListePreturi_2012.parametriSetarePretAutomat.tipSursaPret.specific)

        SeteazaAliasAutomatManopera(gridCurent, param)
    End Sub

    ''' <summary>
    ''' "Resetare manopera in alias pentru Selectiile curente"
    ''' </summary>
    Private Sub tsmi_Manopera_Alias_Resetare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Manopera_Alias_Resetare.Click
        Dim oRow As System.Windows.Forms.DataGridViewRow
        Dim liniaRes As dsLista_2012.ManoperaRow

        Dim sqlWhere As String
        Dim denumire As String
        Dim comm As String
        ' For each selected row, the stored resource name is looked up in the database and copied
        ' into the row's alternative name.
        For Each oRow In gridCurent.SelectedRows
            liniaRes = CType(CType(oRow.DataBoundItem, DataRowView).Row, dsLista_2012.ManoperaRow)

            ' Cleared for every row so that a clause built for the previous row is never reused in
            ' this row's query.
            sqlWhere = ""
            utilListePreturi_2012.get_Where_Manopera_Identificare_In_Deviz( _
                _coduriDeviz, _coduriDecont, liniaRes, _
                sqlWhere, "", _tipLista, _tipActualizare, utilListePreturi_2012.tipIdentificareSalvare.Manopera)

            ' The query reads ResursaDecont when decont codes are loaded and Resursa otherwise.
            ' MAX collapses any number of matches into one value.
            comm = _
                "   SELECT MAX(Denumire) AS Denumire " + vbCrLf + _
                "   FROM " + IIf(_coduriDecont.Length > 0, "ResursaDecont", "Resursa").ToString + " R" + vbCrLf + _
                "   WHERE " + sqlWhere
            denumire = utilDB.executeScalar(comm).ToString

            ' An empty result, meaning no matching resource, leaves the existing alternative name
            ' unchanged rather than blanking it.
            If denumire.Length > 0 Then
                liniaRes.DenumireAlternativa = denumire
            End If
        Next
    End Sub

#End Region

#Region "MANOPERA SPECIFIC : Meniu contextual -> Pretul meu"

    ''' <summary>
    ''' PU MANOPERA ; Modificare Pret Manopera din meniu contextual "Pretul meu -> Pe selectia curenta a Manoperei "
    ''' </summary>
    ''' <remarks>
    ''' - resursele selectate prin gridul de Manopera, se vor modifica cu formula introdusa din meniul contextual 
    ''' </remarks>
    Private Sub tsmiPretulMeu_PeSelectieManopera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretulMeu_PeSelectieManopera.Click
        '' mergi mai departe doar daca sunt inregistrari ; adica gridul are linii && rowIndex a gridului esteintre 0 si numarulde linii existente
        '' 0831 
        If gridCurent.CurrentCell Is Nothing Then
            ' A null CurrentCell means the grid has no rows, so there is nothing to price.
            Exit Sub
        End If

        Dim msgSuma As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.pretgrupabp)
        ' Always-on-top is turned off while the modal dialog is open. On OK it is restored both
        ' inside the branch and again at the end.
        Dezactivare_AlwaysOnTop_Caracteristici()
        If msgSuma.ShowDialog = Windows.Forms.DialogResult.OK Then
            Reactivare_AlwaysOnTop_Caracteristici()

            Dim oRow As System.Windows.Forms.DataGridViewRow
            Dim liniaRes As dsLista_2012.ManoperaRow

            For Each oRow In gridCurent.SelectedRows
                liniaRes = CType(CType(oRow.DataBoundItem, DataRowView).Row, dsLista_2012.ManoperaRow)
                ' The prefix from getPrefixColoanaPret picks which price and currency columns
                ' receive the value, so one handler serves both column families.
                liniaRes.Item(getPrefixColoanaPret & "Pret") = msgSuma.Suma
                liniaRes.Item(getPrefixColoanaPret & "Moneda") = msgSuma.Moneda

                ' True is the same flag that, in the Utilaj counterpart, also lets the price date
                ' be updated.
                set_Data_TipPret_PretManual_Manopera(liniaRes, True)
            Next
        End If
        Reactivare_AlwaysOnTop_Caracteristici()
    End Sub


    ''' <summary>
    ''' "Pretul meu pe Tipul de resursa"
    ''' </summary>
    Private Sub tsmiPretulMeu_PeCategorieManopera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretulMeu_PeCategorieManopera.Click
        '' mergi mai departe doar daca sunt inregistrari ; adica gridul are linii && rowIndex a gridului esteintre 0 si numarulde linii existente
        '' 0831 
        If gridCurent.CurrentCell Is Nothing Then
            Exit Sub
        End If

        Reactivare_AlwaysOnTop_Caracteristici()
        Dim isCategorieManopera As Boolean = False
        Dim categorieManopera As String = ""
        ' Tries the category markers from 1 to 8 in order and stops at the first one found in the
        ' current row's alternative name. For example, i = 2 gives " II-a". The leading space
        ' keeps " I-a" from matching inside " II-a".
        For i As Long = 1 To 8
            categorieManopera = " " & CifreRomane.ToRomanNumeral(i, False) & "-a"
            If CType(CType(gridCurent.CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.ManoperaRow).DenumireAlternativa.Trim.ToLower.Contains(categorieManopera) Then
                isCategorieManopera = True
                Exit For
            End If
        Next

        ' The price is asked for only when the current row carries a category marker; otherwise a
        ' warning with a "don't warn again" option is shown instead.
        If isCategorieManopera Then
            Dim msgSuma As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.pretgrupabp)
            Dezactivare_AlwaysOnTop_Caracteristici()
            If msgSuma.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim liniaRes As dsLista_2012.ManoperaRow
                ' DataTable.Select works on the whole table, not only the visible grid rows. Every
                ' row whose alternative name contains the marker anywhere gets the same price.
                For Each liniaRes In _dtManopera.Select(_dtManopera.DenumireAlternativaColumn.ColumnName & " LIKE '%" & categorieManopera & "%'")
                    liniaRes.Item(getPrefixColoanaPret & "Pret") = msgSuma.Suma
                    liniaRes.Item(getPrefixColoanaPret & "Moneda") = msgSuma.Moneda

                    set_Data_TipPret_PretManual_Manopera(liniaRes, True)

                Next
            End If
        Else
            Dezactivare_AlwaysOnTop_Caracteristici()
            ' The check state and the result of the warning are kept in SetAplVolatile, so a user
            ' can silence it for later clicks.
            MessageBoxCheckReference.Show(SetAplVolatile.edResListaManoperaFaraClasificareCategorie.bifat, _
                                          SetAplVolatile.edResListaManoperaFaraClasificareCategorie.rezultat, _
                                          "NU ma mai avertiza in aceasta privinta", _
                                          "Manopera pe care ati selectat-o nu este clasificata pe categorie conform tiparului. " & vbCrLf & _
                                          "Pentru a putea fi clasificata o manopera trebuie ca denumirea sa contina unul dintre cuvintele cheie ' I-a' sau ' II-a' sau ' III-a' sau ' IV-a' etc ")
            Reactivare_AlwaysOnTop_Caracteristici()
        End If

        Reactivare_AlwaysOnTop_Caracteristici()
    End Sub


    ''' <summary>
    ''' "Pretul meu pe toate liniile"
    ''' </summary>
    Private Sub tsmiPretulMeu_PeToataManopera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretulMeu_PeToataManopera.Click
        '' mergi mai departe doar daca sunt inregistrari ; adica gridul are linii && rowIndex a gridului esteintre 0 si numarulde linii existente
        '' 0831 
        If gridCurent.CurrentCell Is Nothing Then
            Exit Sub
        End If

        Dim msgSuma As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.pretgrupabp) '' setarea seteaza si tipul de pret 
        Dezactivare_AlwaysOnTop_Caracteristici()
        If msgSuma.ShowDialog = Windows.Forms.DialogResult.OK Then
            Reactivare_AlwaysOnTop_Caracteristici()

            Dim liniaRes As dsLista_2012.ManoperaRow
            ' Select with no filter returns every current row of _dtManopera, so the whole labour
            ' list receives the same price and currency.
            For Each liniaRes In _dtManopera.Select()
                liniaRes.Item(getPrefixColoanaPret & "Pret") = msgSuma.Suma
                liniaRes.Item(getPrefixColoanaPret & "Moneda") = msgSuma.Moneda
                set_Data_TipPret_PretManual_Manopera(liniaRes, True)

            Next
        End If
        Reactivare_AlwaysOnTop_Caracteristici()
    End Sub


    ''' <summary>
    ''' "Pret Meu pentru Miscare ABP"
    ''' </summary>
    Private Sub tsmiPretulMeu_PeGrupaManopera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretulMeu_PeGrupaManopera.Click
        '' mergi mai departe doar daca sunt inregistrari ; adica gridul are linii && rowIndex a gridului esteintre 0 si numarulde linii existente
        '' 0831 
        If gridCurent.CurrentCell Is Nothing Then
            Exit Sub
        End If

        Dim numeCat As String
        Dim msgSuma As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.pretgrupabp)
        Dezactivare_AlwaysOnTop_Caracteristici()
        If msgSuma.ShowDialog = Windows.Forms.DialogResult.OK Then
            Reactivare_AlwaysOnTop_Caracteristici()

            ' The group is the first space-separated word of the current row's alternative name.
            ' For "Zidar I-a" it is "Zidar", and the filter then matches every name starting with
            ' that text. A name that starts with a space gives an empty word, and the filter
            ' becomes LIKE '%'.
            numeCat = CType(CType(gridCurent.CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.ManoperaRow).DenumireAlternativa.Split(" ")(0)


            Dim liniaRes As dsLista_2012.ManoperaRow
            ' Single quotes in the word are doubled so that the filter expression stays well
            ' formed.
            For Each liniaRes In _dtManopera.Select(_dtManopera.DenumireAlternativaColumn.ColumnName & " LIKE '" & numeCat.Replace("'", "''") & "%'")
                liniaRes.Item(getPrefixColoanaPret & "Pret") = msgSuma.Suma
                liniaRes.Item(getPrefixColoanaPret & "Moneda") = msgSuma.Moneda

                set_Data_TipPret_PretManual_Manopera(liniaRes, True)
            Next
        End If
        Reactivare_AlwaysOnTop_Caracteristici()
    End Sub


#End Region

#Region " UTILAJ - Initializari generale "

#End Region

#Region " UTILAJ - Fill "

    Private Sub FillUtilaj()
        Me.stpNumarRes.Text = ""
        ' When the resource tables and columns cannot be prepared, the fill stops with the status
        ' text left empty.
        If utilListePreturi_2012.FillTabeleColoaneResurse(False) = False Then Exit Sub

        ' The stopwatch calls only record timings for each step and have no effect on the data.
        utilitare.frmWinDocBase.frmCronometru_startCronometrare()
        utilitare.frmWinDocBase.frmCronometru_timpIntermediar("obtin date necesare fill")

        ' The SQL depends on the loaded deviz and decont codes and on the list and update types,
        ' so it is rebuilt on every fill.
        Dim sqlString As String = utilListePreturi_2012.getSQLFillUtilajeListaPreturi(Me._coduriDeviz, Me._coduriDecont, Me._tipLista, Me._tipActualizare)
        utilitare.frmWinDocBase.frmCronometru_timpIntermediar("obtin string fill")

        Dim oDataAdapter As New SqlClient.SqlDataAdapter(sqlString, utilDB.dataBaseConnectionString)
        ' The table is cleared and its expressions reset before Fill. SetareExpresiiTabel puts the
        ' expressions back at the end, once the data and menu settings are in place.
        _dtUtilaj.Clear()
        utilEdDev.resetExpressionsTabel(_dtUtilaj)
        oDataAdapter.Fill(_dtUtilaj)
        utilitare.frmWinDocBase.frmCronometru_timpIntermediar("fill Utilaje")

        dgv_Utilaj.DataSource = _dtUtilaj
        ' Columns are generated after the data source is set, using the same list and update types
        ' as the SQL.
        utilListePreturi_2012.GenerareColoane(dgv_Utilaj, utilListePreturi_2012.tipTabel.Utilaj, _tipLista, _tipActualizare)
        utilitare.frmWinDocBase.frmCronometru_timpIntermediar("generare coloane grid Utilaje")

        ' Each row is drawn once here, by index, for every row in the freshly bound grid.
        For i As Integer = 0 To Me.dgv_Utilaj.RowCount - 1
            deseneazaLinie(Me.dgv_Utilaj, utilListePreturi_2012.tipTabel.Utilaj, i)
        Next
        utilitare.frmWinDocBase.frmCronometru_timpIntermediar("desenare grid")


        ' Counts the rows of the table rather than of the grid.
        Me.stpNumarRes.Text = "Numar Utilaje : " & _dtUtilaj.Rows.Count
        utilitare.frmWinDocBase.frmCronometru_timpIntermediar("setare numar Utilaje")

        ' The automatic-pricing menu settings are rebuilt from the registry on every fill, before
        ' the expressions: their AcceptChanges refreshes an open details window, which reads them.
        IncarcaSetariPretAutomatUtilaj()
        utilitare.frmWinDocBase.frmCronometru_timpIntermediar("Incarca Setari Pret Automat Utilaj")

        ' Runs last among the data steps so that the expressions see the filled rows and the
        ' reloaded settings.
        SetareExpresiiTabel(utilListePreturi_2012.tipTabel.Utilaj)
        utilitare.frmWinDocBase.frmCronometru_timpIntermediar("setare expresii Utilaje")

        utilitare.frmWinDocBase.frmCronometru_stopCronometrare("fill grid " & Me.stpNumarRes.Text)
    End Sub

#End Region

#Region " UTILAJ - Setari Pret Automat "

    Private Sub IncarcaSetariPretAutomatUtilaj()
        '' REFERINTA 
        Me.tsmi_Utilaj_Pret_Automat_Referinta.Tag = New utilListePreturi_2012.parametriSetarePretAutomat
        CType(Me.tsmi_Utilaj_Pret_Automat_Referinta.Tag, utilListePreturi_2012.parametriSetarePretAutomat).setTipSetarePret( _
                                                        utilListePreturi_2012.parametriSetarePretAutomat.tipLiniiGrid.Selectie, _
                                                        utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Specific, _
                                                        utilListePreturi_2012.parametriSetarePretAutomat.tipSursaPret.referinta)
        ' Registry flags are read in priority order Maxim, Mediu, Minim, and the first true one
        ' wins. With none set, the Actual item is checked and the price type stays Specific.
        If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Referinta Automat Utilaj", "Maxim").ToString) Then
            Me.tsmi_Utilaj_Pret_Automat_Referinta_Maxim.Checked = True
            CType(Me.tsmi_Utilaj_Pret_Automat_Referinta.Tag, utilListePreturi_2012.parametriSetarePretAutomat)._tipPret = utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Maxim

        ElseIf Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Referinta Automat Utilaj", "Mediu").ToString) Then
            Me.tsmi_Utilaj_Pret_Automat_Referinta_Mediu.Checked = True
            CType(Me.tsmi_Utilaj_Pret_Automat_Referinta.Tag, utilListePreturi_2012.parametriSetarePretAutomat)._tipPret = utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Mediu

        ElseIf Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Referinta Automat Utilaj", "Minim").ToString) Then
            Me.tsmi_Utilaj_Pret_Automat_Referinta_Minim.Checked = True
            CType(Me.tsmi_Utilaj_Pret_Automat_Referinta.Tag, utilListePreturi_2012.parametriSetarePretAutomat)._tipPret = utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Minim

        Else
            Me.tsmi_Utilaj_Pret_Automat_Referinta_Actual.Checked = True
            CType(Me.tsmi_Utilaj_Pret_Automat_Referinta.Tag, utilListePreturi_2012.parametriSetarePretAutomat)._tipPret = utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Specific
        End If

        ' With date limiting on, the period bounds come from DataMin and DataMax. Otherwise the
        ' limit covers the full Date range, which excludes nothing.
        If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Referinta Automat Utilaj", "Limitare data"), False) Then
            Me.tsmi_Utilaj_Pret_Automat_Referinta_LimitareData.Checked = True
            CType(Me.tsmi_Utilaj_Pret_Automat_Referinta.Tag, utilListePreturi_2012.parametriSetarePretAutomat).setLimitare( _
                                            utilListePreturi_2012.parametriSetarePretAutomat.tipLimitare.Periodat, _
                                            Optim.getDateValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Referinta Automat Utilaj", "DataMin")), _
                                            Optim.getDateValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Referinta Automat Utilaj", "DataMax")))
        Else
            CType(Me.tsmi_Utilaj_Pret_Automat_Referinta.Tag, utilListePreturi_2012.parametriSetarePretAutomat).setLimitare( _
                                           utilListePreturi_2012.parametriSetarePretAutomat.tipLimitare.Tot, _
                                           Date.MinValue, Date.MaxValue)
        End If

        '' FAVORIT  
        Me.tsmi_Utilaj_Pret_Automat_Favorit.Tag = New utilListePreturi_2012.parametriSetarePretAutomat
        CType(Me.tsmi_Utilaj_Pret_Automat_Favorit.Tag, utilListePreturi_2012.parametriSetarePretAutomat).setTipSetarePret( _
                                                      utilListePreturi_2012.parametriSetarePretAutomat.tipLiniiGrid.Selectie, _
                                                      utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Specific, _
                                                      utilListePreturi_2012.parametriSetarePretAutomat.tipSursaPret.Favorit)
        If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Favorit Automat Utilaj", "Maxim").ToString) Then
            Me.tsmi_Utilaj_Pret_Automat_Favorit_Maxim.Checked = True
            CType(Me.tsmi_Utilaj_Pret_Automat_Favorit.Tag, utilListePreturi_2012.parametriSetarePretAutomat)._tipPret = utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Maxim

        ElseIf Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Favorit Automat Utilaj", "Mediu").ToString) Then
            Me.tsmi_Utilaj_Pret_Automat_Favorit_Mediu.Checked = True
            CType(Me.tsmi_Utilaj_Pret_Automat_Favorit.Tag, utilListePreturi_2012.parametriSetarePretAutomat)._tipPret = utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Mediu

        ElseIf Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Favorit Automat Utilaj", "Minim").ToString) Then
            Me.tsmi_Utilaj_Pret_Automat_Favorit_Minim.Checked = True
            CType(Me.tsmi_Utilaj_Pret_Automat_Favorit.Tag, utilListePreturi_2012.parametriSetarePretAutomat)._tipPret = utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Minim

        Else
            Me.tsmi_Utilaj_Pret_Automat_Favorit_Actual.Checked = True
            CType(Me.tsmi_Utilaj_Pret_Automat_Favorit.Tag, utilListePreturi_2012.parametriSetarePretAutomat)._tipPret = utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Specific
        End If

        If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Favorit Automat Utilaj", "Limitare data"), False) Then
            Me.tsmi_Utilaj_Pret_Automat_Favorit_LimitareData.Checked = True
            CType(Me.tsmi_Utilaj_Pret_Automat_Favorit.Tag, utilListePreturi_2012.parametriSetarePretAutomat).setLimitare( _
                                            utilListePreturi_2012.parametriSetarePretAutomat.tipLimitare.Periodat, _
                                            Optim.getDateValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Favorit Automat Utilaj", "DataMin")), _
                                            Optim.getDateValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Favorit Automat Utilaj", "DataMax")))
        Else
            CType(Me.tsmi_Utilaj_Pret_Automat_Favorit.Tag, utilListePreturi_2012.parametriSetarePretAutomat).setLimitare( _
                                           utilListePreturi_2012.parametriSetarePretAutomat.tipLimitare.Tot, _
                                           Date.MinValue, Date.MaxValue)
        End If
    End Sub

#End Region

#Region " UTILAJ - colorare linii grid "

    Private Sub dgv_Utilaj_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Utilaj.CellContentClick
        ' Header clicks report index -1 and are ignored.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Return

        Dim cell As System.Windows.Forms.DataGridViewCell = CType(sender, GarneTo.Utilitare.DataGridViewExport).Rows(e.RowIndex).Cells(e.ColumnIndex)

        If TypeOf cell Is System.Windows.Forms.DataGridViewCheckBoxCell Then
            ' The checkbox value is inverted from its current boolean reading, so a click toggles
            ' it.
            cell.Value = Not utilitare.Optim.getBoolValue(cell.Value)
        End If
    End Sub

    Private Sub dgv_Utilaj_ValoareEditataDeUtilizatorDinGrid(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Utilaj.ValoareEditataDeUtilizatorDinGrid
        Dim linieRes As dsLista_2012.UtilajRow = CType(CType(dgv_Utilaj.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, dsLista_2012.UtilajRow)

        ' Edits to price or currency, in either column family, mark the row manual and may update
        ' its price date. Edits to a date mark it manual without overwriting the date just typed.
        Select Case dgv_Utilaj.Columns(e.ColumnIndex).DataPropertyName
            Case _dtUtilaj.PretColumn.ColumnName, _
                _dtUtilaj.MonedaColumn.ColumnName, _
                _dtUtilaj.Decontare_PretColumn.ColumnName, _
                _dtUtilaj.Decontare_MonedaColumn.ColumnName

                set_Data_TipPret_PretManual_Utilaj(linieRes, True)

            Case _dtUtilaj.DataPretColumn.ColumnName, _
                _dtUtilaj.Decontare_DataPretColumn.ColumnName
                set_Data_TipPret_PretManual_Utilaj(linieRes, False)

        End Select
    End Sub


    ''' <summary>
    ''' Se modifica valorile specifice campurilor "Data Pret Setat" si "Sursa Pret" pentru liniile resursa cu pret actualizat prin selectie manuala
    ''' </summary>
    Public Sub set_Data_TipPret_PretManual_Utilaj(ByRef linie As dsLista_2012.UtilajRow, ByVal setareData As Boolean)

        ' The price source is always set to Manual. The supplier is replaced only when the
        ' formatting settings ask for it.
        linie.SursaPret = utilListePreturi_2012.SursaPret.Manual.ToString
        If SetariFormatare.PretManual_ModificareFurnizor Then
            linie.DenumirePartener = SetariFormatare.PretManual_Furnizor
        End If

        ' The price date changes only when both the setting and the caller's flag allow it. For
        ' example, with TipSetarePret.Azi the prefixed DataPret becomes today, and with
        ' DataDeActualizare it takes the row's DataPretManual.
        If SetariFormatare.PretManual_ModificareDataPret And setareData Then
            Select Case SetariFormatare.PretManual_tipSetDataPret

                Case SetariFormatare.TipSetarePret.Azi
                    linie.Item(getPrefixColoanaPret & "DataPret") = Today

                Case SetariFormatare.TipSetarePret.DataDeActualizare
                    linie.Item(getPrefixColoanaPret & "DataPret") = linie.DataPretManual

                Case SetariFormatare.TipSetarePret.DataSpecifica
                    linie.Item(getPrefixColoanaPret & "DataPret") = SetariFormatare.PretManual_DataPret

            End Select
        End If
        ' The date the price was set is stamped with today on every call, whatever the flags.
        linie.Item(getPrefixColoanaPret & "DataSetarePret") = Today

    End Sub

    Private Sub dgv_Utilaj_CellPainting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgv_Utilaj.CellPainting
        ' Painting is delegated to a shared handler so that the drawing rules live in one place.
        Handler_dgv_Utilaj_CellPainting(e)
    End Sub

#End Region

#Region "UTILAJ SPECIFIC : Meniu contextual -> Elemente Deviz "

    Private Sub tsmi_Utilaj_PreluareFurnizori_Click(sender As System.Object, e As System.EventArgs) Handles tsmi_Utilaj_PreluareFurnizori.Click
        Dim fConfigParteneri As New frmSelectConfigConsult(5)
        Dim fParteneri As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.Parteneri, True)

        ' Nothing is written unless the partner dialog closes with OK and returns a partner.
        If fParteneri.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim oParteneri As Object = Nothing
            oParteneri = fParteneri.Partener

            Dim den As String = ""
            Dim codPart As Long = 0
            If Not oParteneri Is Nothing Then
                den = CType(oParteneri, DataRowView).Row.Item("Denumire").ToString
                codPart = CLng(CType(oParteneri, DataRowView).Row.Item("codPartener"))

                ' Only selected cells in either partner-name column are filled, and read-only
                ' cells are skipped. Selected cells in other columns are left alone.
                For Each oCell As DataGridViewCell In dgv_Utilaj.SelectedCells
                    Select Case oCell.OwningColumn.DataPropertyName
                        Case _dtUtilaj.DenumirePartenerColumn.ColumnName
                            If Not oCell.ReadOnly Then oCell.Value = den
                        Case _dtUtilaj.Decontare_DenumirePartenerColumn.ColumnName
                            If Not oCell.ReadOnly Then oCell.Value = den
                    End Select
                Next

            End If
        End If
        ' Both forms are disposed whatever the dialog result.
        fParteneri.Dispose()
        fConfigParteneri.Dispose()
    End Sub

#End Region

#Region "UTILAJ SPECIFIC : Meniu contextual -> Reinitializare culori "

    Private Sub tsmi_Utilaj_ReinitializareCulori_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Utilaj_ReinitializareCulori.Click
        Dim oRow As System.Windows.Forms.DataGridViewRow
        Dim liniaRes As dsLista_2012.UtilajRow

        For Each oRow In gridCurent.SelectedRows
            liniaRes = CType(CType(oRow.DataBoundItem, DataRowView).Row, dsLista_2012.UtilajRow)
            ' A single space replaces the price source on each selected row, so the row no longer
            ' counts as manually priced.
            liniaRes.SursaPret = " "
            ' The save button's state is recomputed from the list type. With no selected rows it
            ' stays as it was.
            tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
        Next
    End Sub

#End Region

End Class
