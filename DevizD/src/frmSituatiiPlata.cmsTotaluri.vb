' Manages the totals grid, the grid header menus and the attached-equipment figures of
' frmSituatiiPlata. Two check menus on the totals grid save each toggle to the registry and then
' either rebuild a row filter or show or hide a column. The header and totals menus stay open
' while items are clicked. The equipment part builds expression columns on _dtEchipamenteAtasate
' from a rate read from Structura and sums them into the summary text boxes. Saving replaces the
' stored EchipamentDecont rows and writes per-decont totals to Structura in one transaction.
' Option Compare Text makes the Select Case on column names case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.frmWinDocBase
Imports GarneTo.FormatareControale.clsFormatareCheckBox
Imports GarneTo.Utilitare.DevizGeneralCategInv
Imports GarneTo.Utilitare.FormatareControale
Imports GarneTo.DataSourceComponents
Imports GarneTo.FormatareControale.EvenimenteDataGridView
Imports System.Data.SqlClient


Partial Public Class frmSituatiiPlata
    Inherits System.Windows.Forms.Form

#Region " Variabile "

#End Region 'Variabile

#Region " Proprietati "

#End Region 'Proprietati

#Region " Controale "

#End Region 'Controale

#Region " METODE TOTALURI DEVIZ "

#Region " EVENIMENTE "

    ''' <summary>
    ''' Saves the clicked item's new state in the registry under the Decont totals location plus
    ''' \Linii, using the item text as the value name. It then rebuilds the row filter of
    ''' dvwTotaluri from every item in the menu.
    ''' </summary>
    Private Sub cmsTotaluriAfiseazaLinii_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsTotaluriAfiseazaLinii.ItemClicked
        Dim MenuStripItem As ToolStripMenuItem = DirectCast(e.ClickedItem, ToolStripMenuItem)
        ' The check mark is flipped here by hand, so the items must not also toggle themselves on
        ' click, or the state would flip twice.
        MenuStripItem.Checked = Not MenuStripItem.Checked
        regKey_DevizD_Value(frmDeviz.getLocatieRegistriTotaluri(enum_TipEditor.Decont) & "\Linii", MenuStripItem.Text) = MenuStripItem.Checked

        ' The filter starts at FALSE, so with nothing checked no row is shown. Each checked item
        ' adds an OR test on the first grid column. Example: with items A and B checked, the
        ' filter reads FALSE OR <column>='A' OR <column>='B'.
        Dim strRowFilter As String = ("FALSE ")
        For Each toolStripItem As ToolStripMenuItem In cmsTotaluriAfiseazaLinii.Items
            If toolStripItem.Checked Then
                ' IIf always yields "=" here because the item is already known to be checked. The
                ' text is quoted, so the first column is compared as a string.
                strRowFilter &= " OR " & _
                        dgvTotaluriDeviz.Columns(0).DataPropertyName & _
                         IIf(toolStripItem.Checked, "=", "<>").ToString() _
                         & "'" & toolStripItem.Text & "'"
            End If
        Next
        ' Assigning RowFilter re-filters the view at once, so a grid bound to it shows the new set
        ' of rows.
        dvwTotaluri.RowFilter = strRowFilter
    End Sub

    ''' <summary>
    ''' Same pattern for columns. Each item's Tag holds the DataGridViewColumn it controls. The
    ''' state is saved under the Devize_Sumar totals location plus \Coloane, while the row menu
    ''' above uses the Decont location.
    ''' </summary>
    Private Sub cmsTotaluriAfiseazaColoane_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsTotaluriAfiseazaColoane.ItemClicked
        Dim MenuStripItem As ToolStripMenuItem = DirectCast(e.ClickedItem, ToolStripMenuItem)
        MenuStripItem.Checked = Not MenuStripItem.Checked
        regKey_DevizD_Value(frmDeviz.getLocatieRegistriTotaluri(enum_TipEditor.Devize_Sumar) & "\Coloane", MenuStripItem.Text) = MenuStripItem.Checked
        Dim col As DataGridViewColumn = CType(MenuStripItem.Tag, DataGridViewColumn)
        ' A disabled item can stay checked, but its column still stays hidden.
        col.Visible = MenuStripItem.Checked And MenuStripItem.Enabled
    End Sub

    ''' <summary>
    ''' Only the ItemClicked close reason is cancelled, so either totals menu stays open while
    ''' several rows or columns are toggled. Clicking elsewhere or pressing Escape still closes it.
    ''' </summary>
    Private Sub cmsTotaluriAfiseazaLinii_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosingEventArgs) Handles cmsTotaluriAfiseazaLinii.Closing, cmsTotaluriAfiseazaColoane.Closing
        If e.CloseReason = ToolStripDropDownCloseReason.ItemClicked Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Runs each time the totals grid gets a new data source and lays out every column again.
    ''' </summary>
    Private Sub dgvTotaluri_DataSourceChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvTotaluriDeviz.DataSourceChanged
        ' Auto-sizing is switched off first so that the widths set in the loop can be assigned.
        ' Fill mode is restored at the end.
        dgvTotaluriDeviz.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        ' The divisor is one more than the column count because the first column later gets 1.9
        ' shares. Example: a width of 900 and 5 columns give 900/6 = 150 per column, and 900*1.9/6
        ' = 285 for the first.
        Dim latimeColoane As Integer = dgvTotaluriDeviz.ColumnCount + 1
        For Each col As DataGridViewColumn In dgvTotaluriDeviz.Columns
            col.Width = dgvTotaluriDeviz.Width / latimeColoane
            col.SortMode = DataGridViewColumnSortMode.NotSortable
            ' Every column, the first included, gets the price-total number format from
            ' SetariFormatare. Headers show the data property name with underscores turned into
            ' spaces.
            col.DefaultCellStyle.Format = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretTotal)
            col.HeaderText = col.DataPropertyName.Replace("_", " ")
            ' Only the four listed columns have their visibility forced. Any other column keeps
            ' the visibility it already had.
            Select Case col.DataPropertyName
                Case _dtSumareDeviz.Ore_ManoperaColumn.ColumnName, _
                        _dtSumareDeviz.Greutate_MaterialeColumn.ColumnName
                    col.Visible = False
                Case _dtSumareDeviz.Indice_ActualizareColumn.ColumnName, _
                        _dtSumareDeviz.Total_ActualColumn.ColumnName
                    col.Visible = True
            End Select
        Next
        ' Guards the Columns(0) accesses below against a data source with no columns.
        If dgvTotaluriDeviz.ColumnCount <> 0 Then
            dgvTotaluriDeviz.Columns(0).Frozen = False
            ' The bold font is derived from the grid's default cell font, so it keeps that font's
            ' family and size.
            dgvTotaluriDeviz.Columns(0).DefaultCellStyle.Font = New Drawing.Font(dgvTotaluriDeviz.DefaultCellStyle.Font, FontStyle.Bold)
            dgvTotaluriDeviz.Columns(0).Width = dgvTotaluriDeviz.Width * 1.9 / latimeColoane
        End If
        dgvTotaluriDeviz.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
    End Sub

#End Region 'EVENIMENTE

#End Region 'METODE TOTALURI DEVIZ

#Region " FORMATARE CAPETE DE TABEL "

    ''' <summary>
    ''' Keeps the header menus of dgvCorpDeviz and dgvEchipamenteAtasate open while items are
    ''' clicked, as the totals menus do.
    ''' </summary>
    Private Sub cmsCapTabel_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosingEventArgs) Handles cmsCapTabelCD.Closing, cmsCapTabelEchip.Closing
        If e.CloseReason = ToolStripDropDownCloseReason.ItemClicked Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Toggles the column stored in the item's Tag. Unlike the totals column menu, this state is
    ''' not written to the registry and the Enabled flag is ignored.
    ''' </summary>
    Private Sub cmsCapTabel_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsCapTabelCD.ItemClicked, cmsCapTabelEchip.ItemClicked
        Dim MenuStripItem As ToolStripMenuItem = DirectCast(e.ClickedItem, ToolStripMenuItem)
        MenuStripItem.Checked = Not MenuStripItem.Checked
        Dim col As DataGridViewColumn = CType(MenuStripItem.Tag, DataGridViewColumn)
        col.Visible = MenuStripItem.Checked
    End Sub

#End Region 'FORMATARE CAPETE DE TABEL

#Region " EVENIMENTE "

    ''' <summary>
    ''' CellMouseDown fires before the context menu opens, so the ContextMenuStrip swapped in here
    ''' decides which menu appears. RowIndex -1 is the column header row, which gets cmsCapTabelCD;
    ''' any data cell gets cmsCantitati. The sender must be a GarneTo.Utilitare.DataGridViewExport
    ''' for the cast to work.
    ''' </summary>
    Private Sub dgvCorpDeviz_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvCorpDeviz.CellMouseDown
        If e.RowIndex = -1 Then
            'header
            CType(sender, GarneTo.Utilitare.DataGridViewExport).ContextMenuStrip = cmsCapTabelCD
        Else
            'valori
            CType(sender, GarneTo.Utilitare.DataGridViewExport).ContextMenuStrip = cmsCantitati
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the equipment grid, with cmsCapTabelEchip for the header row and cmsCantitati
    ''' for data cells.
    ''' </summary>
    Private Sub dgvEchipamenteAtasate_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvEchipamenteAtasate.CellMouseDown
        If e.RowIndex = -1 Then
            'header
            CType(sender, GarneTo.Utilitare.DataGridViewExport).ContextMenuStrip = cmsCapTabelEchip
        Else
            'valori
            CType(sender, GarneTo.Utilitare.DataGridViewExport).ContextMenuStrip = cmsCantitati
        End If
    End Sub

    ''' <summary>
    ''' Replaces the numeric keypad decimal key with the current culture's decimal separator, so
    ''' under a culture that uses a comma the keypad types a comma. keyData includes modifiers, so
    ''' Shift or Ctrl with that key goes to the base handler.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.Decimal
                SendKeys.Send(System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                ' Returning True swallows the original keystroke, so only the sent separator
                ' reaches the focused control.
                Return True
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
    End Function

#End Region 'EVENIMENTE


#Region " Echipamente " '===============================================================================================================================================================================================================================================================================================================================================================================

    ''' <summary>
    ''' Rebuilds every expression column of _dtEchipamenteAtasate with the current rate. It then
    ''' shows four sums over all rows, each in lei and divided by the rate, in the summary text
    ''' boxes. salvareListaEchipamente also calls it before writing per-decont totals.
    ''' </summary>
    Private Sub SeteazaSumareEchipamente()

        ' The rate starts at 1 and is replaced by the lookup below; a failing lookup, for example
        ' on an empty tree or code list, is passed on to the caller.
        Dim cursEuroLaTempus As Decimal = 1
        Try
            Dim coduriDecont As String = ""
            Dim codDecontPrincipal As String = ""
            ' Nodes(0) is the tree's first root node; an empty tree throws here and is passed on
            ' below.
            SeteazaCoduriDecontEchipament(CType(trvInvestitiiEchip.Nodes(0), DataSourceTreeNode).codNod, coduriDecont, codDecontPrincipal)
            ' coduriDecont is placed inside an IN list, so it must hold comma-separated numeric
            ' codes. The highest cursEuro among the Structura rows of those deconts at the
            ' Intocmire_DevizD level becomes the rate.
            cursEuroLaTempus = Optim.getDecimalValue(utilDB.executeScalar("SELECT MAX(cursEuro) FROM Structura WHERE codStructura IN(SELECT codStructura FROM Decont WHERE codDecont IN(" & coduriDecont & ")) AND Nivel=" & CType(enum_TipInvestitieStructura.Intocmire_DevizD, Int64)), 1)
        Catch ex As Exception
            ' Throw with no argument rethrows with the original stack trace. Nothing below runs,
            ' so the expression columns keep their previous formulas.
            Throw
        End Try

        Dim valSuplimentata As Decimal = 0
        Dim valSuplimentataEuro As Decimal = 0
        Dim valRenuntata As Decimal = 0
        Dim valRenuntataEuro As Decimal = 0
        Dim valRealizata As Decimal = 0
        Dim valRealizataEuro As Decimal = 0
        Dim valTotala As Decimal = 0
        Dim valTotalaEuro As Decimal = 0

        'Calcul campuri expresie
        _dtEchipamenteAtasate.Total_Direct_ExpresieColumn.Expression = "Ofertat*Pret*IIF(Moneda='lei',1," & utilDB.VirgulaInPunctDec(cursEuroLaTempus) & ")"
        ' Each group prices one quantity column. The direct part is quantity*Pret, multiplied by
        ' the rate unless Moneda is 'lei'. Transport and parts are quantity times their value,
        ' where that value is read as a percent of the direct part ('%'), as an amount times the
        ' rate ('euro'), or as is for any other type. Example with rate 5, Ofertat 1, Pret 100
        ' euro, Transport 10 '%' and Piese 20 'lei': direct 500, transport 1*10*500/100 = 50,
        ' parts 20, total 570.
        _dtEchipamenteAtasate.Total_Transport_ExpresieColumn.Expression = "Ofertat*Transport*IIF(TipValoareTransport='%', Total_Direct_Expresie/100, IIF(TipValoareTransport='euro', " & utilDB.VirgulaInPunctDec(cursEuroLaTempus) & ", 1))"
        _dtEchipamenteAtasate.Total_Piese_ExpresieColumn.Expression = "Ofertat*Piese*IIF(TipValoarePiese='%',Total_Direct_Expresie/100,IIF(TipValoarePiese='euro'," & utilDB.VirgulaInPunctDec(cursEuroLaTempus) & ",1))"
        ' The Valoare columns add the three parts. They refer to other expression columns, which
        ' the DataTable recomputes when a source value in the row changes.
        _dtEchipamenteAtasate.Total_Valoare_ExpresieColumn.Expression = "Total_Direct_Expresie + Total_Transport_Expresie + Total_Piese_Expresie"

        ' The same formulas are repeated for Renuntat and Realizat. For Adaugat, the quantity
        ' feeds the Suplimentat_ columns.
        _dtEchipamenteAtasate.Renuntat_Direct_ExpresieColumn.Expression = "Renuntat*Pret*IIF(Moneda='lei',1," & utilDB.VirgulaInPunctDec(cursEuroLaTempus) & ")"
        _dtEchipamenteAtasate.Renuntat_Transport_ExpresieColumn.Expression = "Renuntat*Transport*IIF(TipValoareTransport='%', Renuntat_Direct_Expresie/100, IIF(TipValoareTransport='euro', " & utilDB.VirgulaInPunctDec(cursEuroLaTempus) & ", 1))"
        _dtEchipamenteAtasate.Renuntat_Piese_ExpresieColumn.Expression = "Renuntat*Piese*IIF(TipValoarePiese='%',Renuntat_Direct_Expresie/100,IIF(TipValoarePiese='euro'," & utilDB.VirgulaInPunctDec(cursEuroLaTempus) & ",1))"
        _dtEchipamenteAtasate.Renuntat_Valoare_ExpresieColumn.Expression = "Renuntat_Direct_Expresie + Renuntat_Transport_Expresie + Renuntat_Piese_Expresie"

        _dtEchipamenteAtasate.Realizat_Direct_ExpresieColumn.Expression = "Realizat*Pret*IIF(Moneda='lei',1," & utilDB.VirgulaInPunctDec(cursEuroLaTempus) & ")"
        _dtEchipamenteAtasate.Realizat_Transport_ExpresieColumn.Expression = "Realizat*Transport*IIF(TipValoareTransport='%', Realizat_Direct_Expresie/100, IIF(TipValoareTransport='euro', " & utilDB.VirgulaInPunctDec(cursEuroLaTempus) & ", 1))"
        _dtEchipamenteAtasate.Realizat_Piese_ExpresieColumn.Expression = "Realizat*Piese*IIF(TipValoarePiese='%',Realizat_Direct_Expresie/100,IIF(TipValoarePiese='euro'," & utilDB.VirgulaInPunctDec(cursEuroLaTempus) & ",1))"
        _dtEchipamenteAtasate.Realizat_Valoare_ExpresieColumn.Expression = "Realizat_Direct_Expresie + Realizat_Transport_Expresie + Realizat_Piese_Expresie"

        _dtEchipamenteAtasate.Suplimentat_Direct_ExpresieColumn.Expression = "Adaugat*Pret*IIF(Moneda='lei',1," & utilDB.VirgulaInPunctDec(cursEuroLaTempus) & ")"
        _dtEchipamenteAtasate.Suplimentat_Transport_ExpresieColumn.Expression = "Adaugat*Transport*IIF(TipValoareTransport='%', Suplimentat_Direct_Expresie/100, IIF(TipValoareTransport='euro', " & utilDB.VirgulaInPunctDec(cursEuroLaTempus) & ", 1))"
        _dtEchipamenteAtasate.Suplimentat_Piese_ExpresieColumn.Expression = "Adaugat*Piese*IIF(TipValoarePiese='%',Suplimentat_Direct_Expresie/100,IIF(TipValoarePiese='euro'," & utilDB.VirgulaInPunctDec(cursEuroLaTempus) & ",1))"
        _dtEchipamenteAtasate.Suplimentat_Valoare_ExpresieColumn.Expression = "Suplimentat_Direct_Expresie + Suplimentat_Transport_Expresie + Suplimentat_Piese_Expresie"

        ' An empty filter makes each SUM cover every row of the table, whatever decont it belongs
        ' to. The euro figures divide back by the rate, so in the example above 570 becomes 114.
        valSuplimentata = Optim.getDecimalValue(_dtEchipamenteAtasate.Compute("SUM(Suplimentat_Valoare_Expresie)", ""))
        valSuplimentataEuro = valSuplimentata / cursEuroLaTempus
        valRenuntata = Optim.getDecimalValue(_dtEchipamenteAtasate.Compute("SUM(Renuntat_Valoare_Expresie)", ""))
        valRenuntataEuro = valRenuntata / cursEuroLaTempus
        valRealizata = Optim.getDecimalValue(_dtEchipamenteAtasate.Compute("SUM(Realizat_Valoare_Expresie)", ""))
        valRealizataEuro = valRealizata / cursEuroLaTempus
        valTotala = Optim.getDecimalValue(_dtEchipamenteAtasate.Compute("SUM(Total_Valoare_Expresie)", ""))
        valTotalaEuro = valTotala / cursEuroLaTempus

        ' The text boxes are filled by position, not by their names. The Suplimentat sum goes to
        ' txtPret*, Renuntat to txtPiese*, Realizat to txtTransport* and the full total to
        ' txtValoare*.
        txtPretLei.Valoare = valSuplimentata
        txtPretEuro.Valoare = valSuplimentataEuro

        txtPieseLei.Valoare = valRenuntata
        txtPieseEuro.Valoare = valRenuntataEuro

        txtTransportLei.Valoare = valRealizata
        txtTransportEuro.Valoare = valRealizataEuro

        txtValoareLei.Valoare = valTotala
        txtValoareEuro.Valoare = valTotalaEuro

        txtCursEuro.Valoare = cursEuroLaTempus
    End Sub

    ''' <summary>
    ''' salveaza echipamentele atasate si actualizeaza capitolele de deviz
    ''' </summary>
    Private Sub salvareListaEchipamente()
        ' The closing frmCronometru_stopCronometrare call is reached only when the save succeeds,
        ' because an exception leaves the method from the Try block.
        frmCronometru_startCronometrare()

        Dim SqlCMD As SqlCommand
        Dim SqlCnn As New SqlConnection(utilDB.dataBaseConnectionString)
        SqlCMD = SqlCnn.CreateCommand()
        SqlCnn.Open()
        ' Every delete, insert and update below runs on this one connection and named transaction,
        ' so the stored list and the Structura totals are committed together.
        Dim _sqlTrans As SqlTransaction = SqlCnn.BeginTransaction("SalvareEchipamenteAtasate")
        SqlCMD.Transaction = _sqlTrans
        Dim sqlString As String
        Try
            Dim coduriDecont As String = ""
            Dim codDecontPrincipal As String = ""
            SeteazaCoduriDecontEchipament(CType(trvInvestitiiEchip.Nodes(0), DataSourceTreeNode).codNod, coduriDecont, codDecontPrincipal)
            Dim stergereEchipamente As Long
            ' For Each converts each code from string to Long. If codDecont is True for any
            ' non-zero value, so entries equal to 0 are skipped.
            For Each codDecont As Long In coduriDecont.Split(CChar(","))

                If codDecont Then
                    Dim codStructura = Optim.getLongValue(utilDB.executeScalar("SELECT codStructura FROM Decont WHERE codDecont=" & codDecont, SqlCnn, _sqlTrans))
                    Dim codParinte = Optim.getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & codStructura, SqlCnn, _sqlTrans))
                    ' Old rows are removed by decont code together with the parent of that
                    ' decont's Structura row, found in two lookups. The insert below then writes
                    ' the whole table back.
                    sqlString = "   DELETE FROM EchipamentDecont" & vbCrLf & _
                              "   WHERE codDecont=" & codDecont & vbCrLf & _
                              "       AND codStructura = " & codParinte
                    stergereEchipamente = utilDB.executeNonQuery(sqlString, SqlCnn, _sqlTrans)
                End If
            Next
            Dim SqlDap As New SqlDataAdapter
            SqlCMD.Parameters.Clear()
            ' AcceptChanges drops rows deleted in the grid. SetAdded then marks every remaining
            ' row as new, edited or not, so Update runs the INSERT once per row and no update or
            ' delete command is needed.
            _dtEchipamenteAtasate.AcceptChanges()
            For Each drEchipament As DataRow In _dtEchipamenteAtasate.Select()
                drEchipament.SetAdded()
            Next

            ' Each parameter is bound to the source column of the same name, so the adapter reads
            ' its value from the row being inserted. A VarChar size of -1 means max length, and a
            ' size of 0 lets the size follow the value.
            SqlCMD.Parameters.Add("@codStructura", SqlDbType.BigInt, 0, "codStructura")
            SqlCMD.Parameters.Add("@codDecont", SqlDbType.BigInt, 0, "codDecont")
            SqlCMD.Parameters.Add("@codEchipament", SqlDbType.BigInt, 0, "codEchipament")
            SqlCMD.Parameters.Add("@Pozitie", SqlDbType.BigInt, 0, "Pozitie")

            SqlCMD.Parameters.Add("@Denumire", SqlDbType.VarChar, -1, "Denumire")
            SqlCMD.Parameters.Add("@Simbol", SqlDbType.VarChar, -1, "Simbol")
            SqlCMD.Parameters.Add("@UM", SqlDbType.VarChar, -1, "UM")

            SqlCMD.Parameters.Add("@Cantitate", SqlDbType.Float, 0, "Cantitate")
            SqlCMD.Parameters.Add("@Ofertat", SqlDbType.Float, 0, "Ofertat")
            SqlCMD.Parameters.Add("@RenuntatAnterior", SqlDbType.Float, 0, "RenuntatAnterior")
            SqlCMD.Parameters.Add("@Renuntat", SqlDbType.Float, 0, "Renuntat")
            SqlCMD.Parameters.Add("@RealizatAnterior", SqlDbType.Float, 0, "RealizatAnterior")
            SqlCMD.Parameters.Add("@Realizat", SqlDbType.Float, 0, "Realizat")
            SqlCMD.Parameters.Add("@Adaugat", SqlDbType.Float, 0, "Adaugat")
            SqlCMD.Parameters.Add("@codPartener", SqlDbType.BigInt, 0, "codPartener")
            SqlCMD.Parameters.Add("@DataPret", SqlDbType.DateTime, 8, "DataPret")
            SqlCMD.Parameters.Add("@DenumirePartener", SqlDbType.VarChar, -1, "DenumirePartener")
            SqlCMD.Parameters.Add("@EchipamentBeneficiar", SqlDbType.Bit, 1, "EchipamentBeneficiar")
            SqlCMD.Parameters.Add("@Moneda", SqlDbType.VarChar, -1, "Moneda")
            SqlCMD.Parameters.Add("@NotaSubsol", SqlDbType.VarChar, -1, "NotaSubsol")
            SqlCMD.Parameters.Add("@Piese", SqlDbType.Float, 0, "Piese")
            SqlCMD.Parameters.Add("@Pret", SqlDbType.Float, 0, "Pret")
            SqlCMD.Parameters.Add("@TipValoarePiese", SqlDbType.VarChar, -1, "TipValoarePiese")
            SqlCMD.Parameters.Add("@TipValoareTransport", SqlDbType.VarChar, -1, "TipValoareTransport")
            SqlCMD.Parameters.Add("@Transport", SqlDbType.Float, 0, "Transport")

            SqlCMD.Parameters.Add("@DenumireFisa", SqlDbType.VarChar, 0, "DenumireFisa")
            SqlCMD.Parameters.Add("@Alte", SqlDbType.VarChar, 0, "Alte")
            SqlCMD.Parameters.Add("@AltePr", SqlDbType.VarChar, 0, "AltePr")
            SqlCMD.Parameters.Add("@AlteProducator", SqlDbType.VarChar, 0, "AlteProducator")
            SqlCMD.Parameters.Add("@ConditiiG", SqlDbType.VarChar, 0, "ConditiiG")
            SqlCMD.Parameters.Add("@ConditiiGPr", SqlDbType.VarChar, 0, "ConditiiGPr")
            SqlCMD.Parameters.Add("@ConditiiGProducator", SqlDbType.VarChar, 0, "ConditiiGProducator")
            SqlCMD.Parameters.Add("@ConditiiS", SqlDbType.VarChar, 0, "ConditiiS")
            SqlCMD.Parameters.Add("@ConditiiSPr", SqlDbType.VarChar, 0, "ConditiiSPr")
            SqlCMD.Parameters.Add("@ConditiiSProducator", SqlDbType.VarChar, 0, "ConditiiSProducator")
            SqlCMD.Parameters.Add("@Parametrii", SqlDbType.VarChar, 0, "Parametrii")
            SqlCMD.Parameters.Add("@ParametriiPr", SqlDbType.VarChar, 0, "ParametriiPr")
            SqlCMD.Parameters.Add("@ParametriiProducator", SqlDbType.VarChar, 0, "ParametriiProducator")
            SqlCMD.Parameters.Add("@Specificatii", SqlDbType.VarChar, 0, "Specificatii")
            SqlCMD.Parameters.Add("@SpecificatiiPr", SqlDbType.VarChar, 0, "SpecificatiiPr")
            SqlCMD.Parameters.Add("@SpecificatiiProducator", SqlDbType.VarChar, 0, "SpecificatiiProducator")

            SqlCMD.CommandText = "   INSERT INTO EchipamentDecont" & vbCrLf & _
                                 "       (" & vbCrLf & _
                                 "             codStructura, codDecont, codEchipament, Pozitie" & vbCrLf & _
                                 "           , Simbol, Denumire" & vbCrLf & _
                                 "           , UM, Cantitate, Ofertat, RenuntatAnterior, Renuntat " & vbCrLf & _
                                 "           , RealizatAnterior, Realizat, Adaugat, codPartener, DataPret" & vbCrLf & _
                                 "           , DenumirePartener, EchipamentBeneficiar, Moneda, NotaSubsol, Piese" & vbCrLf & _
                                 "           , Pret, TipValoarePiese, TipValoareTransport, Transport" & vbCrLf & _
                                 "           , DenumireFisa" & vbCrLf & _
                                 "           , Alte        , AltePr        , AlteProducator        " & vbCrLf & _
                                 "           , ConditiiG   , ConditiiGPr   , ConditiiGProducator   " & vbCrLf & _
                                 "           , ConditiiS   , ConditiiSPr   , ConditiiSProducator   " & vbCrLf & _
                                 "           , Parametrii  , ParametriiPr  , ParametriiProducator  " & vbCrLf & _
                                 "           , Specificatii, SpecificatiiPr, SpecificatiiProducator  " & vbCrLf & _
                                 "       )" & vbCrLf & _
                                 "   VALUES " & vbCrLf & _
                                 "      (" & vbCrLf & _
                                 "             @codStructura, @codDecont, @codEchipament, @Pozitie " & vbCrLf & _
                                 "           , @Simbol, @Denumire " & vbCrLf & _
                                 "           , @UM, @Cantitate, @Ofertat, @RenuntatAnterior, @Renuntat " & vbCrLf & _
                                 "           , @RealizatAnterior, @Realizat, @Adaugat, @codPartener, @DataPret" & vbCrLf & _
                                 "           , @DenumirePartener, @EchipamentBeneficiar, @Moneda, @NotaSubsol, @Piese" & vbCrLf & _
                                 "           , @Pret, @TipValoarePiese, @TipValoareTransport, @Transport" & vbCrLf & _
                                 "           , @DenumireFisa" & vbCrLf & _
                                 "           , @Alte        , @AltePr        , @AlteProducator          " & vbCrLf & _
                                 "           , @ConditiiG   , @ConditiiGPr   , @ConditiiGProducator     " & vbCrLf & _
                                 "           , @ConditiiS   , @ConditiiSPr   , @ConditiiSProducator     " & vbCrLf & _
                                 "           , @Parametrii  , @ParametriiPr  , @ParametriiProducator    " & vbCrLf & _
                                 "           , @Specificatii, @SpecificatiiPr, @SpecificatiiProducator  " & vbCrLf & _
                                 "       )"
            SqlDap.InsertCommand = SqlCMD
            ' Update inserts through SqlCMD, which already carries the open transaction, so a
            ' failing row leaves everything for the rollback below.
            SqlDap.Update(_dtEchipamenteAtasate)
            ' With more than one code in the list, the expression columns and summary boxes are
            ' rebuilt before the per-decont sums are read.
            If coduriDecont.Split(CChar(",")).Length > 1 Then
                SeteazaSumareEchipamente()
            End If
            Dim valTotalaEchipamente As Decimal
            Dim valSuplimentataEchipamente As Decimal
            Dim valRealizataEchipamente As Decimal
            Dim valRenuntataEchipamente As Decimal
            For Each codDecont As Long In coduriDecont.Split(CChar(","))
                If codDecont Then

                    Dim codStructura As Long = Optim.getLongValue(utilDB.executeScalar("SELECT codStructura FROM Decont WHERE codDecont=" & codDecont, SqlCnn, _sqlTrans))
                    Dim codParinte As Long = Optim.getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & codStructura, SqlCnn, _sqlTrans))

                    ' The sums are now filtered per decont code. They are written to that decont's
                    ' own Structura row, not to the parent that keyed the delete. Valoare gets the
                    ' total, ValoareEstimataMaterial the Suplimentat sum, ValoareActuala the
                    ' Realizat sum and ValoareCalculata the Renuntat sum.
                    valTotalaEchipamente = Optim.getDecimalValue(_dtEchipamenteAtasate.Compute("SUM(Total_Valoare_Expresie)", "codDecont=" & codDecont.ToString()))
                    valSuplimentataEchipamente = Optim.getDecimalValue(_dtEchipamenteAtasate.Compute("SUM(Suplimentat_Valoare_Expresie)", "codDecont=" & codDecont.ToString()))
                    valRealizataEchipamente = Optim.getDecimalValue(_dtEchipamenteAtasate.Compute("SUM(Realizat_Valoare_Expresie)", "codDecont=" & codDecont.ToString()))
                    valRenuntataEchipamente = Optim.getDecimalValue(_dtEchipamenteAtasate.Compute("SUM(Renuntat_Valoare_Expresie)", "codDecont=" & codDecont.ToString()))

                    sqlString = "   UPDATE Structura " & vbCrLf & _
                                "   SET   Valoare=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(valTotalaEchipamente)) & vbCrLf & _
                                "       , ValoareEstimataMaterial= " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(valSuplimentataEchipamente)) & vbCrLf & _
                                "       , ValoareActuala=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(valRealizataEchipamente)) & vbCrLf & _
                                "       , ValoareCalculata=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(valRenuntataEchipamente)) & vbCrLf & _
                                "   WHERE codStructura=" & codStructura

                    utilDB.executeNonQuery(sqlString, SqlCnn, _sqlTrans)
                End If
            Next
            _sqlTrans.Commit()
        Finally
            Try
                ' Rollback runs on both paths. After a failure it undoes every change; after
                ' Commit it throws, and the empty Catch swallows that exception.
                _sqlTrans.Rollback()
            Catch
            End Try
            ' The connection is closed whether the save succeeded or not.
            SqlCnn.Close()
        End Try
        frmCronometru_stopCronometrare("Salvare lista de echipamente")
    End Sub

    ''' <summary>
    ''' Saves the equipment list first, so no editor opens if the save throws. Then, for each
    ''' structure code returned for the selected tree node, it looks up that structure's decont and
    ''' shows the matching frmAtasareEchipamente instance as an MDI child of the same parent.
    ''' </summary>
    Private Sub tsmiEditareDecont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEditareDecontListaEchipamente.Click
        salvareListaEchipamente()

        For Each codStructuraEchipament As Long In getCoduriStructuriDecontEchipament(CType(trvInvestitiiEchip, dataSourceTreeView).SelectedDataSourceNode().codNod)
            ' This lookup runs outside the save transaction, which is already committed by this
            ' point.
            Dim codDecont As Long = Optim.getLongValue(utilDB.executeScalar("SELECT codDecont FROM Decont WHERE codStructura=" & codStructuraEchipament))
            Dim frmA As frmAtasareEchipamente = frmAtasareEchipamente.getInstance(codDecont, enum_TipFereastraInvestitii.Decont, _doarInCitire)
            ' Gives the editor a reference back to this form. SeteazaCalculatSP(False) then runs
            ' once for each editor opened.
            frmA.Set_frmSituatiiPlata = Me
            frmA.MdiParent = Me.MdiParent
            frmA.BringToFront()
            frmA.Show()
            SeteazaCalculatSP(False)
        Next
    End Sub

#End Region 'Echipamente '=================================================================================================================================================================================================================================================================================================================================================================

End Class
