' Fills and formats the price-list grids for materials, labour, equipment and transport, and
' prepares the form when it first opens. MySetup runs the start-up steps in a fixed order:
' temporary resource table, units of measure, the estimate tree, suppliers, resources, decimals,
' summary and access. fillResurse then loads whichever tab is selected. Selected resource codes
' can be read from a grid and later re-selected, so a selection survives a reload.
' setareExpresiiUtilaj builds DataColumn expressions that convert equipment prices into the
' display currency. Option Compare Text makes string comparisons in this file case-insensitive,
' including the Select Case on grid names.
Option Compare Text

Imports GarneTo.ComparativInvestitii
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Partial Public Class frmLista

#Region " 1. Stilizari Obiecte "

    ''' <summary>
    ''' One handler serves all six date-limit menu items, and each opens the interval dialog for
    ''' _codStructuraSursa. Always-on-top is switched off first so the modal dialog is not hidden
    ''' behind the form. Menu labels are refreshed only when the dialog returns OK, but
    ''' always-on-top is reactivated after the If on every path.
    ''' </summary>
    Private Sub tsmiPretLimitareData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretReferintaLimitareDataMaterial.Click, tsmiPretFavoriteLimitareDataMaterial.Click, tsmiPretReferintaLimitareDataManopera.Click, tsmiPretReferintaLimitareDataUtilaj.Click, tsmiPretReferintaLimitareDataTransport.Click, tsmiPretFavoriteLimitareDataUtilaj.Click
        Dim f As New frmInterval(_codStructuraSursa, frmInterval.TipInterval.Structura)
        Dezactivare_AlwaysOnTop_Caracteristici()
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            Reactivare_AlwaysOnTop_Caracteristici()
            setareContextMeniuInterval()
        End If
        Reactivare_AlwaysOnTop_Caracteristici()
    End Sub

    ''' <summary>
    ''' Functie care returneaza expresia pentru afisarea tipului de pret
    ''' </summary>
    Private Function getExpresieTipPretAfisat() As String
        ' Builds a DataColumn expression of nested IIFs that maps stored SursaPret values to
        ' display labels. The comparisons use the enum member names from ToString, so the column
        ' must hold those names. For example, a row whose SursaPret is the DinOferta name shows
        ' 'Pret din oferta', and any value not listed passes through unchanged.
        Return "IIF(SursaPret='" & utilListePreturi.SursaPret.DinBazaDePret.ToString() & "', 'Pret din baza de pret'," & _
                            "IIF(SursaPret='" & utilListePreturi.SursaPret.DinComparative.ToString() & "', 'Pret de referinta'," & _
                                "IIF(SursaPret='" & utilListePreturi.SursaPret.DinOferta.ToString() & "', 'Pret din oferta'," & _
                                    "IIF(SursaPret='" & utilListePreturi.SursaPret.DeLaMine.ToString() & "', 'Pretul meu',SursaPret))))"
    End Function

    Private Sub setareContextMeniuInterval()
        Dim codStructura As Long = _codStructuraSursa
        ' Reads the interval stored for the source structure. All six menu items then get the same
        ' label, with their Tag holding either the interval object or Nothing.
        Dim proprietatiInterval As frmInterval.ProprietatiInterval = frmInterval.getIntervalStructura(codStructura)
        Dim textMenuItem As String
        If proprietatiInterval.InInterval Then
            ' The dates use the current culture's short date format, giving a label such as "Cu
            ' data cuprinsa intre <start> si <end>".
            textMenuItem = "Cu data cuprinsa intre " & _
                        proprietatiInterval.DataInceput.ToShortDateString() & _
                        " si " & proprietatiInterval.DataSfarsit.ToShortDateString()
            tsmiPretReferintaLimitareDataMaterial.Text = textMenuItem
            tsmiPretFavoriteLimitareDataMaterial.Text = textMenuItem
            tsmiPretReferintaLimitareDataMaterial.Tag = proprietatiInterval
            tsmiPretFavoriteLimitareDataMaterial.Tag = proprietatiInterval

            tsmiPretReferintaLimitareDataManopera.Text = textMenuItem
            tsmiPretReferintaLimitareDataManopera.Tag = proprietatiInterval

            tsmiPretReferintaLimitareDataUtilaj.Text = textMenuItem
            tsmiPretFavoriteLimitareDataUtilaj.Text = textMenuItem
            tsmiPretReferintaLimitareDataUtilaj.Tag = proprietatiInterval
            tsmiPretFavoriteLimitareDataUtilaj.Tag = proprietatiInterval

            tsmiPretReferintaLimitareDataTransport.Text = textMenuItem
            tsmiPretReferintaLimitareDataTransport.Tag = proprietatiInterval
        Else
            ' With no interval, Tag is cleared to Nothing so that code reading Tag can tell that
            ' no date limit applies.
            tsmiPretReferintaLimitareDataMaterial.Text = "Fara Limite"
            tsmiPretFavoriteLimitareDataMaterial.Text = "Fara Limite"
            tsmiPretReferintaLimitareDataMaterial.Tag = Nothing
            tsmiPretFavoriteLimitareDataMaterial.Tag = Nothing

            tsmiPretReferintaLimitareDataManopera.Text = "Fara Limite"
            tsmiPretReferintaLimitareDataManopera.Tag = Nothing

            tsmiPretReferintaLimitareDataUtilaj.Text = "Fara Limite"
            tsmiPretFavoriteLimitareDataUtilaj.Text = "Fara Limite"
            tsmiPretReferintaLimitareDataUtilaj.Tag = Nothing
            tsmiPretFavoriteLimitareDataUtilaj.Tag = Nothing

            tsmiPretReferintaLimitareDataTransport.Text = "Fara Limite"
            tsmiPretReferintaLimitareDataTransport.Tag = Nothing
        End If

    End Sub

#End Region

#Region "Selectie Resursa"
    ''' <summary>
    ''' Returns the codResursa of each row in the grid's SelectedRows, cast to Long. The grid is
    ''' chosen by a literal name. "dgvListaPreturiTransportMateriale" and any unknown name give an
    ''' empty list.
    ''' </summary>
    Private Function getCoduriResurseSelectateGrid(ByVal grid As String) As ArrayList
        Dim rez As New ArrayList
        Select Case grid
            Case "dgvListaPreturiMateriale"
                For Each dv As DataGridViewRow In dgvListaPreturiMateriale.SelectedRows
                    rez.Add(CType(dv.Cells(dgvtbcMaterial_codResursa.Name).Value, Long))
                Next
            Case "dgvListaPreturiManopera"
                For Each dv As DataGridViewRow In dgvListaPreturiManopera.SelectedRows()
                    rez.Add(CType(dv.Cells(dgvtbcManopera_codResursa.Name).Value, Long))
                Next
            Case "dgvListaPreturiUtilaj"
                For Each dv As DataGridViewRow In dgvListaPreturiUtilaj.SelectedRows
                    rez.Add(CType(dv.Cells(dgvtbcUtilaj_codResursa.Name).Value, Long))
                Next
            Case "dgvListaPreturiTransport"
                For Each dv As DataGridViewRow In dgvListaPreturiTransport.SelectedRows
                    rez.Add(CType(dv.Cells(dgvtbcTransport_codResursa.Name).Value, Long))
                Next
            Case "dgvListaPreturiTransportMateriale"
        End Select

        Return rez
    End Function

    ''' <summary>
    ''' Same lookup as getCoduriResurseSelectateGrid, but rows come from
    ''' utilControale.randuriCuSelectie and the codes are joined into text. Each code is prefixed
    ''' with ", ", so codes 12 and 40 build ", 12, 40" before Optim.stergeVirgulaInitiala is
    ''' applied.
    ''' </summary>
    Private Function getCoduriResurseSelectateGridString(ByVal grid As String) As String
        Dim rez As String = ""
        Select Case grid
            Case "dgvListaPreturiMateriale"
                For Each dv As DataGridViewRow In utilControale.randuriCuSelectie(dgvListaPreturiMateriale)
                    rez &= ", " & CType(dv.Cells(dgvtbcMaterial_codResursa.Name).Value, Long).ToString()
                Next
            Case "dgvListaPreturiManopera"
                For Each dv As DataGridViewRow In utilControale.randuriCuSelectie(dgvListaPreturiManopera)
                    rez &= ", " & CType(dv.Cells(dgvtbcManopera_codResursa.Name).Value, Long).ToString()
                Next
            Case "dgvListaPreturiUtilaj"
                For Each dv As DataGridViewRow In utilControale.randuriCuSelectie(dgvListaPreturiUtilaj)
                    rez &= ", " & CType(dv.Cells(dgvtbcUtilaj_codResursa.Name).Value, Long).ToString()
                Next
            Case "dgvListaPreturiTransport"
                For Each dv As DataGridViewRow In utilControale.randuriCuSelectie(dgvListaPreturiTransport)
                    rez &= ", " & CType(dv.Cells(dgvtbcTransport_codResursa.Name).Value, Long).ToString()
                Next
            Case "dgvListaPreturiTransportMateriale"
        End Select
        Optim.stergeVirgulaInitiala(rez)
        Return rez
    End Function

    ''' <summary>
    ''' Restores a selection saved by getCoduriResurseSelectateGrid. An empty list returns at once
    ''' and leaves the grid untouched. The cases compare against control Name properties, and the
    ''' Fraht case does nothing.
    ''' </summary>
    Private Sub selecteazaResurse(ByVal grid As String, ByVal coduriResurse As ArrayList, ByVal codCurent As Long)
        If coduriResurse.Count() = 0 Then Exit Sub
        Select Case grid
            Case dgvListaPreturiMateriale.Name
                If dgvListaPreturiMateriale.SelectedRows.Count > 0 Then
                    ' Only the first currently selected row is deselected here.
                    dgvListaPreturiMateriale.SelectedRows(0).Selected = False
                End If
                For Each dv As DataGridViewRow In dgvListaPreturiMateriale.Rows
                    ' Moves the current cell to the name column of the row whose code equals
                    ' codCurent. If several rows match, the last one wins, and if none matches the
                    ' current cell stays where it was.
                    If CType(dv.Cells(dgvtbcMaterial_codResursa.Name).Value, Long) = codCurent Then
                        dgvListaPreturiMateriale.CurrentCell = dv.Cells(dgvtbcMaterial_DenumireAlternativa.Name)
                    End If
                Next
                ' Rows are marked only after the current cell has moved, so that the move cannot
                ' undo the marks. ArrayList.IndexOf compares boxed Longs, so the list must hold
                ' Long values, as getCoduriResurseSelectateGrid supplies.
                For Each dv As DataGridViewRow In dgvListaPreturiMateriale.Rows
                    If coduriResurse.IndexOf(CType(dv.Cells(dgvtbcMaterial_codResursa.Name).Value, Long)) > -1 Then
                        dv.Selected = True
                    End If
                Next
            Case dgvListaPreturiManopera.Name
                If dgvListaPreturiManopera.SelectedRows.Count > 0 Then
                    dgvListaPreturiManopera.SelectedRows(0).Selected = False
                End If
                For Each dv As DataGridViewRow In dgvListaPreturiManopera.Rows
                    If CType(dv.Cells(dgvtbcManopera_codResursa.Name).Value, Long) = codCurent Then
                        dgvListaPreturiManopera.CurrentCell = dv.Cells(dgvtbcManopera_DenumireAlternativa.Name)
                    End If
                Next
                For Each dv As DataGridViewRow In dgvListaPreturiManopera.Rows
                    If coduriResurse.IndexOf(CType(dv.Cells(dgvtbcManopera_codResursa.Name).Value, Long)) > -1 Then
                        dv.Selected = True
                    End If
                Next
            Case dgvListaPreturiUtilaj.Name
                If dgvListaPreturiUtilaj.SelectedRows.Count > 0 Then
                    dgvListaPreturiUtilaj.SelectedRows(0).Selected = False
                End If
                For Each dv As DataGridViewRow In dgvListaPreturiUtilaj.Rows
                    If CType(dv.Cells(dgvtbcUtilaj_codResursa.Name).Value, Long) = codCurent Then
                        dgvListaPreturiUtilaj.CurrentCell = dv.Cells(dgvtbcUtilaj_DenumireAlternativa.Name)
                    End If
                Next
                For Each dv As DataGridViewRow In dgvListaPreturiUtilaj.Rows
                    If coduriResurse.IndexOf(CType(dv.Cells(dgvtbcUtilaj_codResursa.Name).Value, Long)) > -1 Then
                        dv.Selected = True
                    End If
                Next
            Case dgvListaPreturiTransport.Name
                If dgvListaPreturiTransport.SelectedRows.Count > 0 Then
                    dgvListaPreturiTransport.SelectedRows(0).Selected = False
                End If
                For Each dv As DataGridViewRow In dgvListaPreturiTransport.Rows
                    If CType(dv.Cells(dgvtbcTransport_codResursa.Name).Value, Long) = codCurent Then
                        dgvListaPreturiTransport.CurrentCell = dv.Cells(dgvtbcTransport_DenumireAlternativa.Name)
                    End If
                Next
                For Each dv As DataGridViewRow In dgvListaPreturiTransport.Rows
                    If coduriResurse.IndexOf(CType(dv.Cells(dgvtbcTransport_codResursa.Name).Value, Long)) > -1 Then
                        dv.Selected = True
                    End If
                Next
            Case dgvListaPreturiFraht.Name
        End Select
    End Sub

#End Region

#Region " 3. Preturi "

    ''' <summary>
    ''' Loads only the tab that is selected. The Fraht tab reuses fillMateriale. The
    ''' beneficiary-resource button is enabled only on the materials tab. formateazaAfisareDate runs
    ''' even when no tab branch matched.
    ''' </summary>
    Private Sub fillResurse()
        Dim caleInterogare As String = ""
        Dim indexTab As Integer = tcListaResurse.SelectedIndex
        If indexTab = tcListaResurse.TabPages.IndexOf(tabMateriale) Then
            fillMateriale()
            tsbtnResursaBeneficiar.Enabled = True
        ElseIf indexTab = tcListaResurse.TabPages.IndexOf(tabManopera) Then
            fillManopera()
            tsbtnResursaBeneficiar.Enabled = False
        ElseIf indexTab = tcListaResurse.TabPages.IndexOf(tabUtilaj) Then
            fillUtilaje()
            tsbtnResursaBeneficiar.Enabled = False
        ElseIf indexTab = tcListaResurse.TabPages.IndexOf(tabTransport) Then
            fillTransport()
            tsbtnResursaBeneficiar.Enabled = False
        ElseIf indexTab = tcListaResurse.TabPages.IndexOf(tabFraht) Then
            fillMateriale()
            tsbtnResursaBeneficiar.Enabled = False
        End If
        formateazaAfisareDate()
    End Sub

#End Region

#Region " 5. Alte Informatii "

    Private Sub fillUM()
        ' Lists every symbol in UM, plus each distinct unit in the temporary resource table that
        ' UM lacks. This depends on that table existing, which is why MySetup calls fillResursaTmp
        ' first.
        Dim cmdText As String = "SELECT Simbol FROM UM " & vbCrLf & _
                                "UNION ALL " & vbCrLf & _
                                "SELECT DISTINCT UM FROM " & _denumTabelResursaTMP & vbCrLf & _
                                "WHERE UM NOT IN (SELECT Simbol FROM UM)"
        Dim da As New SqlDataAdapter(cmdText, utilDB.dataBaseConnectionString)
        da.Fill(DsListaPreturi1.UM)
    End Sub

#Region " 1. Initializare Operatii"


    ''' <summary>
    ''' Start-up sequence for the form. Each step is timed through frmCronometru_timpIntermediar,
    ''' and timing stops at the end with the form title. Reference-price lists skip the tree and
    ''' disable the display button.
    ''' </summary>
    Private Sub MySetup()
        fillResursaTmp()
        frmWinDocBase.frmCronometru_timpIntermediar("fill resrusa tmp")
        fillUM()
        frmWinDocBase.frmCronometru_timpIntermediar("fill UM")
        If _tipLista = enum_TipEditor.PretReferinta Then
            tsbtnAfisare.Enabled = False
        Else
            Dim codStructuri As String = getCoduriStructuri()

            'aici se face fillul cu toate nodurile tree-ului listei
            Dim select1 As String = UtilInv.getSQLSFillInvestitii(False, False, enum_TipFereastraInvestitii.Deviz, True, False, "", True, False)
            ' Wraps the investment query as a subquery filtered to the structures in codStructuri
            ' and to Nivel <= 1001. codStructuri is pasted raw into IN (...), so it must be a
            ' non-empty comma-separated list.
            Dim sqlText As String = "   SELECT * " & vbCrLf & _
                                    "   FROM (" & select1 & " ) inv" & vbCrLf & _
                                    "   WHERE codNod IN (" & codStructuri & ") AND Nivel <= " & 1001L
            Dim da As New data.SqlClient.SqlDataAdapter(sqlText, utilDB.dataBaseConnectionString)

            Dim dsTree As New DSDate.TreeViewSourceDataTable
            da.Fill(dsTree)


            CType(trvDevize, dataSourceTreeView).codParinteTop = _codParinteTop
            CType(trvDevize, dataSourceTreeView).DataSource = dsTree
            ' Selects the node for _codStructura when it was loaded, and otherwise falls back to
            ' the first root node.
            If dsTree.FindBycodNod(_codStructura) IsNot Nothing Then
                CType(trvDevize, dataSourceTreeView).selectNod(_codStructura, True)
            Else
                ' The fallback needs at least one root node; with an empty result, Nodes(0)
                ' throws.
                CType(trvDevize, dataSourceTreeView).selectNod(CType(trvDevize.Nodes(0), DataSourceTreeNode).codNod, True)
            End If
            frmWinDocBase.frmCronometru_timpIntermediar("fill tree devize")
        End If
        fillFurnizori()
        frmWinDocBase.frmCronometru_timpIntermediar("fill furnizori")
        ' Resources are loaded here only when the tree is hidden.
        If Not trvDevize.Visible Then
            fillResurse()
            frmWinDocBase.frmCronometru_timpIntermediar("fill resurse")
        End If
        setNrZecimale()
        frmWinDocBase.frmCronometru_timpIntermediar("set numar zecimale")
        ' Fills the summary for _codStructura, after decimals have been set.
        FillRecapitulatiaNecesara(_codStructura)
        frmWinDocBase.frmCronometru_timpIntermediar("fill recapitulatie")
        setControaleDrepturiAcces()
        frmWinDocBase.frmCronometru_timpIntermediar("setare drepturi acces")
        frmWinDocBase.frmCronometru_stopCronometrare("frmlista > initializare: " & Me.Text)
    End Sub

#End Region

    Private Sub setControaleDrepturiAcces()
        Dim permitEditarePreturi As Boolean = frmDeviz.PermitEditarePreturi(_tipLista)

        tsbtnSalvare.Enabled = False
    End Sub

#End Region

    ''' <summary>
    ''' Dispatches "my price" by tab. On the materials tab nothing runs, and the Fraht branch is
    ''' empty.
    ''' </summary>
    Private Sub pretulMeu()
        Dim indexTab As Integer = tcListaResurse.SelectedIndex
        If indexTab = tcListaResurse.TabPages.IndexOf(tabManopera) Then
            PretulMeu_PeSelectie()
        ElseIf indexTab = tcListaResurse.TabPages.IndexOf(tabUtilaj) Then
            pretulMeuUtilaje()
        ElseIf indexTab = tcListaResurse.TabPages.IndexOf(tabTransport) Then
            pretulMeuTransport()
        ElseIf indexTab = tcListaResurse.TabPages.IndexOf(tabFraht) Then
        End If
    End Sub

#Region " Uilaj "

#Region " Initializare Grid "
    ''' <summary>
    ''' Sets equipment grid headers and computed-column expressions for the currency in Moneda. For
    ''' lists other than reference-price lists, the EUR rate comes from the Structura row of the
    ''' selected tree node. MySetup selects a node beforehand, so SelectedDataSourceNode must not be
    ''' Nothing.
    ''' </summary>
    Private Sub setareExpresiiUtilaj()
        Dim com As New SqlConnection(utilDB.dataBaseConnectionString)

        Dim sqlText As String = ""
        Dim cursValutar As Decimal = 1
        If _tipLista <> enum_TipEditor.PretReferinta Then
            sqlText = "SELECT ISNULL(Moneda,'lei') AS Moneda, ISNULL(CursEuro,1) AS CursEuro FROM Structura WHERE codStructura = @codStructura"
            Dim cmd As New SqlCommand(sqlText, com)
            cmd.Parameters.AddWithValue("@codStructura", CType(trvDevize, dataSourceTreeView).SelectedDataSourceNode.DataSource.codNod)
            com.Open()
            Try
                Dim dr As SqlDataReader = cmd.ExecuteReader()
                Try
                    If dr.Read() Then
                        cursValutar = Optim.getDecimalValue(dr("CursEuro"))
                        ' If no row is read the rate stays 1, and a stored zero is also replaced
                        ' by 1, so the later 1/rate never divides by zero.
                        If cursValutar = 0 Then cursValutar = 1
                    End If
                Finally
                    dr.Close()
                End Try
            Finally
                com.Close()
            End Try
        End If
        dgvtbcUtilaj_PretUnitarIn.HeaderText = "Pret unitar in " & Moneda & " ofertare"
        dgvtbcUtilaj_ValoareIn.HeaderText = "Valoare in " & Moneda & " ofertare"
        dgvtbcUtilaj_PretUnitarInDecontare.HeaderText = "Pret unitar in " & Moneda & " decontare"
        dgvtbcUtilaj_ValoareTotalaDecontare.HeaderText = "Valoare in " & Moneda & " decontare"
        ' DataColumn expressions read numeric literals culture-invariantly, with a period as
        ' decimal separator, so the rate is converted before it is concatenated into the
        ' expression.
        Dim cursValutarString As String = utilDB.VirgulaInPunctDec(cursValutar)
        ' The factor is 1 when the row currency equals Moneda. It is 1/rate when Moneda is 'euro'
        ' and the row is in 'lei', and rate for any other pair. With rate 4.9, a lei price of 98
        ' shows as about 20 in euro, and a euro price of 20 shows as 98 in lei.
        sqlText = "PretUnitar * IIF( Moneda='" & Moneda & "',1,IIF('" & Moneda & "' = 'euro' " & _
                        "AND Moneda = 'lei',1/" & cursValutarString & "," & cursValutarString & ") )"
        With _dtUtilaj
            ' The IIF ... IS NULL wrapper shows 0 instead of an empty cell when price or currency
            ' is null.
            .PretUnitarInColumn.Expression = "IIF(" & sqlText & " IS NULL,0, " & sqlText & ")"
            ' ValoareIn refers to PretUnitarIn by column name, so PretUnitarIn's expression has to
            ' be in place first.
            sqlText = .PretUnitarInColumn.ColumnName & "*" & .CantitateColumn.ColumnName
            .ValoareInColumn.Expression = "IIF(" & sqlText & " IS NULL,0, " & sqlText & ")"

            If _CalculeazaPonderi Then
                ' The total is computed once, now, and embedded as a literal. Weights therefore do
                ' not follow later value changes until this method runs again.
                Dim valTotala As Decimal = Optim.getDecimalValue(_dtUtilaj.Compute("SUM(" & .ValoareInColumn.ColumnName & ")", ""))
                ' Each row's weight is its percentage of that total, so a value of 250 out of 1000
                ' gives 25. A zero column sum yields 0 instead of a division by zero. The
                ' expression is applied only when the weights button has CheckOnClick set.
                sqlText = "IIF(SUM(" & .ValoareInColumn.ColumnName & ")=0,0," & .ValoareInColumn.ColumnName & "/" & utilDB.VirgulaInPunctDec(valTotala) & " * 100)"
                If tsbtnCalculeazaPonderiPreturi.CheckOnClick Then
                    .PondereColumn.Expression = "IIF(" & sqlText & " IS NULL,0, " & sqlText & ")"
                End If
            End If


            ' The settlement price uses the same factor rule, but against each row's
            ' MonedaDecontare rather than Moneda.
            sqlText = .PretUnitarDecontareColumn.ColumnName & " * IIF( " & .MonedaDecontareColumn.ColumnName & "='" & Moneda & "',1,IIF('" & Moneda & "' = 'euro' " & _
                                    "AND " & .MonedaDecontareColumn.ColumnName & " = 'lei',1/" & cursValutarString & "," & cursValutarString & ") )"
            .PretUnitarInDecontareColumn.Expression = "IIF(" & sqlText & " IS NULL,0, " & sqlText & ")"
            ' Settlement value is the settlement price times (realised + supplementary quantity),
            ' with nulls counted as 0. A price of 5, realised quantity 10 and supplementary null
            ' give 50.
            sqlText = .PretUnitarInDecontareColumn.ColumnName & "*(IIF(" & .CantitateRealizataColumn.ColumnName & " IS NULL,0," & .CantitateRealizataColumn.ColumnName & ") " & _
                              "+IIF(" & .CantitateSuplimentaraColumn.ColumnName & " IS NULL,0," & .CantitateSuplimentaraColumn.ColumnName & "))"
            .ValoareInDecontareColumn.Expression = "IIF(" & sqlText & " IS NULL,0, " & sqlText & ")"


            .TipPretAfisatColumn.Expression = getExpresieTipPretAfisat()

        End With
        ' Repaints the grid so that the new headers and expression values show.
        dgvListaPreturiUtilaj.Refresh()
    End Sub

#End Region


#End Region


End Class
