''' <summary>
''' A search bar with a results grid. The user picks a table in cmbTabela, a match mode in
''' cmbConditii and types a key in cmbDenumire. Pressing Enter, clicking btnCauta or committing a
''' combo selection records the key in the search history and raises RezultatKey or RezultatSys. The
''' host handles those events by reading conditieSqlReturn, which builds a filter from CampCautare,
''' the cleaned key and the chosen table. setTabele must run first for Enter to do anything, and
''' dgvRezultate tints each visible row by its Tabela column.
''' </summary>
Public Class ColapPanelCautare
    Inherits ColapPanel

    Public Class NumeTabela
        Public Const ColectiiInvestitii As String = "Colectii de investitii"
        Public Const Investitie As String = "Investitie"
        Public Const Obiect As String = "Obiect"
        Public Const Deviz As String = "Deviz"
        Public Const Decont As String = "Decont"
        Public Const DevizGeneral As String = "Deviz general"
        Public Const ListaEchipamente As String = "Lista de echipamente"
        Public Const ColectiiIndicatoare As String = "Colectii de indicatoare"
        Public Const Indicatoare As String = "Indicatoare"
        Public Const Capitole As String = "Capitole"
        Public Const Variante As String = "Norme"
        Public Const NormaCompusa As String = "Norma compusa"
        Public Const Echipamente As String = "Echipamente"
        Public Const ListaResurse As String = "Lista de resurse"
        Public Const MaterialTehnologic As String = "Materiale"
        Public Const Manopera As String = "Manopera"
        Public Const Utilaj As String = "Utilaje"
        Public Const UtilajOferta As String = "Utilaj oferta"
        Public Const Transport As String = "Transport"
        Public Const CAEN As String = "CAEN"
        Public Const COR As String = "COR"
        Public Const COR2 As String = "COR2"
        Public Const ParcAuto As String = "Fraht"
        Public Const Parteneri As String = "Parteneri"
        Public Const MaterialOferta As String = "Material oferta"
        Public Const OriceElemente As String = "Orice elemente"
        Public Const Judete As String = "Localitati"
    End Class
#Region "Declarari"
    Public Event RezultatKey(ByVal sender As Object, ByVal e As KeyEventArgs)
    Public Event RezultatSys(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' Column name placed on the left of every condition built by conditieSqlReturn; if it is left
    ''' unset, the condition begins with the operator alone.
    ''' </summary>
    Public CampCautare As String
    Public dtTabele As dsCautare.TableInfoDataTable
    ''' <summary>
    ''' Local copy of the history: setCmbIstoric refills it from the database and updateIstoric
    ''' appends to it, and it is the data source of cmbDenumire.
    ''' </summary>
    Private IstoricCautare As New dsCautare.IstoricCautareDataTable
#End Region
#Region "Proprietati"
    Public ReadOnly Property Denumire() As String
        Get
            ' Apostrophes, periods and commas are stripped so the key can sit inside a quoted SQL
            ' literal, e.g. "O'Neil, 2.5" becomes "ONeil 25".
            Return cmbDenumire.Text.Replace("'", "").Replace(".", "").Replace(",", "")
        End Get
    End Property

    Public ReadOnly Property conditieSqlReturn() As String
        Get
            Dim condCautareSql As String
            Dim prelucrareTabela As String
            ' The "Lista: " prefix is applied only by the starts-with (0) and exact (4) modes; the
            ' stringLike modes use the bare key.
            Select Case cmbTabela.Text
                Case "Lista de resurse"
                    prelucrareTabela = "Lista: "
                Case Else
                    prelucrareTabela = ""
            End Select
            ' Index 0 means starts with and 4 means equal; indexes 1 to 3 differ only in the flags
            ' passed to stringLike, and any other index, such as -1 with nothing selected, gives
            ' CampCautare = ''. Example: CampCautare "Denumire", key "beton", table "Lista de
            ' resurse", index 0 gives Denumire LIKE 'Lista: beton%'.
            Select Case cmbConditii.SelectedIndex
                Case 0
                    condCautareSql = CampCautare & " LIKE '" & prelucrareTabela & Denumire & "%'"
                Case 1
                    condCautareSql = clsCautare.stringLike(CampCautare, Denumire, True, True, False)
                Case 2
                    condCautareSql = clsCautare.stringLike(CampCautare, Denumire, False, True, False)
                Case 3
                    condCautareSql = clsCautare.stringLike(CampCautare, Denumire, True, False, False)
                Case 4
                    condCautareSql = CampCautare & " = '" & prelucrareTabela & Denumire & "'"
                Case Else
                    condCautareSql = CampCautare & " = ''"
            End Select
            ' A Tabela = '...' clause is passed to utilDB.addConditieLaDvw only when the list has
            ' more than two items and the selection is not the "Orice elemente" row inserted by
            ' setTabele.
            If cmbTabela.Items.Count > 2 Then
                If cmbTabela.SelectedValue <> "Orice elemente" Then
                    utilDB.addConditieLaDvw(condCautareSql, "Tabela = '" + cmbTabela.Text + "'")
                End If
            End If
            Return condCautareSql
        End Get
    End Property
#End Region
#Region "Functii"
    ''' <summary>
    ''' Lays the search controls out left to right, starting 6 pixels in with 7-pixel gaps; the Try
    ''' block lets layout continue even if applying the shared formatting fails.
    ''' </summary>
    Private Sub repozitionareComponente()
        Try
            SetariFormatare.FormateazaDataGridViewExport(dgvRezultate)
            cmbDenumire.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
            Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Catch
        End Try
        lblCaut.Left = 6
        cmbTabela.Left = 6 + lblCaut.Width + 7
        lblCare.Left = 6 + lblCaut.Width + 7 + cmbTabela.Width + 7
        cmbConditii.Left = 6 + lblCaut.Width + 7 + cmbTabela.Width + 7 + lblCare.Width + 7
        cmbDenumire.Left = 6 + lblCaut.Width + 7 + cmbTabela.Width + 7 + lblCare.Width + 7 + cmbConditii.Width + 7
        ' cmbDenumire takes whatever width remains, e.g. panel 800, labels 40 and 30, combos 120
        ' and 100, button 75 leaves 800 - 6 - 40 - 120 - 30 - 100 - 75 - 6×7 = 387.
        cmbDenumire.Width = Me.Width - 6 - 7 - lblCaut.Width - 7 - cmbTabela.Width - 7 - lblCare.Width - 7 - cmbConditii.Width - 7 - btnCauta.Width - 7
        btnCauta.Left = cmbDenumire.Left + cmbDenumire.Width + 7
        dgvRezultate.Width = Me.Width - 7 - 7
        ' pnlTop is hidden on Load, so the row normally sits at the top; when pnlTop is shown,
        ' everything moves down by its height plus 7. Labels sit 2 pixels lower and the button 1
        ' pixel higher than the combos.
        If pnlTop.Visible = False Then
            lblCaut.Top = 12
            cmbTabela.Top = 10
            lblCare.Top = 12
            cmbConditii.Top = 10
            cmbDenumire.Top = 10
            btnCauta.Top = 9
            dgvRezultate.Top = 17 + cmbDenumire.Height
        Else
            lblCaut.Top = pnlTop.Height + 7 + 12
            cmbTabela.Top = pnlTop.Height + 7 + 10
            lblCare.Top = pnlTop.Height + 7 + 12
            cmbConditii.Top = pnlTop.Height + 7 + 10
            cmbDenumire.Top = pnlTop.Height + 7 + 10
            btnCauta.Top = pnlTop.Height + 7 + 9
            dgvRezultate.Top = pnlTop.Height + 7 + 10 + 7 + cmbDenumire.Height
        End If
        ' Height is derived from HeightWhenOpen rather than the current height, so the grid keeps
        ' its full size even while the panel is collapsed.
        dgvRezultate.Height = HeightWhenOpen - dgvRezultate.Top - 7
    End Sub

    Private Sub setCmbIstoric()
        Dim cmd As SqlClient.SqlDataAdapter
        ' Reloads the whole history ordered by key and replaces the local rows.
        Dim sqlStr As String = "SELECT * FROM IstoricCautare ORDER BY Cheie"
        cmd = New SqlClient.SqlDataAdapter(sqlStr, utilDB.dataBaseConnectionString)

        IstoricCautare.Clear()
        cmd.Fill(IstoricCautare)

        ' The filter is set only when none exists yet, so at first the list shows only rows with
        ' an empty table and key; cmbDenumire_Enter later replaces it with the current table.
        If IstoricCautare.DefaultView.RowFilter.Length = 0 Then
            IstoricCautare.DefaultView.RowFilter = "Tabela = '' AND Cheie = ''"
        End If

        cmbDenumire.DataSource = IstoricCautare
        cmbDenumire.DisplayMember = IstoricCautare.CheieColumn.ColumnName
        cmbDenumire.ValueMember = IstoricCautare.CheieColumn.ColumnName
    End Sub

    ''' <summary>
    ''' The caller's table itself receives the extra first row, so each call with the same table
    ''' inserts another "Orice elemente" row.
    ''' </summary>
    Public Sub setTabele(ByVal tabelele As dsCautare.TableInfoDataTable)
        dtTabele = Nothing
        dtTabele = tabelele

        Dim rowToAdd As dsCautare.TableInfoRow = dtTabele.NewTableInfoRow
        rowToAdd.nume = NumeTabela.OriceElemente
        rowToAdd.Simbol = ""
        rowToAdd.Denumire = ""
        dtTabele.Rows.InsertAt(rowToAdd, 0)

        cmbTabela.DataSource = dtTabele
        cmbTabela.DisplayMember = dtTabele.numeColumn.ColumnName
        cmbTabela.ValueMember = dtTabele.numeColumn.ColumnName
    End Sub

    Private Sub updateIstoric(ByVal tabela As String, ByVal cheie As String)
        ' A local row is added only when insertIfNotExists returns True, which keeps the dropdown
        ' in step with the database without a reload. The typed text is saved and restored because
        ' adding a row to the bound source can change cmbDenumire.Text.
        If IstoricCheiCautare.insertIfNotExists(tabela, cheie) Then
            Dim txt As String = cmbDenumire.Text
            IstoricCautare.AddIstoricCautareRow(tabela, cheie, Today)
            cmbDenumire.Text = txt
        End If
    End Sub

    ''' <summary>
    ''' Raised from the context menu; setCmbIstoric runs after the handlers return so any history
    ''' edits they make are reloaded.
    ''' </summary>
    Public Event DeschidereCheiCautareSolicitat()
#End Region
#Region "Evenimente"
    Private Sub ColapPanelCautare_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        pnlTop.Visible = False
        ' Index 2 is the default match mode.
        cmbConditii.SelectedIndex = 2

        btnColapse.Visible = False
        lblTitle.Visible = False
    End Sub

    Private Sub ColapPanelCautare_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        repozitionareComponente()
    End Sub

    Private Sub CheiDeCautareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheiDeCautareToolStripMenuItem.Click
        RaiseEvent DeschidereCheiCautareSolicitat()
        setCmbIstoric()
    End Sub

    ''' <summary>
    ''' Shared by all three combos; Enter searches only when a key is typed and setTabele has
    ''' supplied at least one table. The key is stored after OptimizareStrForSql.
    ''' </summary>
    Private Sub txtDenumire_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbDenumire.KeyDown, cmbConditii.KeyDown, cmbTabela.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cmbDenumire.Text.Length > 0 Then
                If Not IsNothing(dtTabele) AndAlso dtTabele.Rows.Count > 0 Then
                    updateIstoric(cmbTabela.Text, utilDB.OptimizareStrForSql(cmbDenumire.Text, True))
                    RaiseEvent RezultatKey(sender, e)
                End If
            End If
        End If
    End Sub

    Private Sub cmbDenumire_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDenumire.Enter
        ' History is loaded on first focus only, then narrowed to entries for the table currently
        ' shown.
        If IstoricCautare.Rows.Count = 0 Then
            setCmbIstoric()
        End If
        IstoricCautare.DefaultView.RowFilter = "Tabela = '" + cmbTabela.Text + "'"
    End Sub

    ''' <summary>
    ''' Shared by table and condition changes and the search button; unlike Enter, it does not check
    ''' the key or the tables before recording and raising RezultatSys.
    ''' </summary>
    Private Sub cmbTabela_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTabela.SelectionChangeCommitted, cmbConditii.SelectionChangeCommitted, btnCauta.Click
        updateIstoric(cmbTabela.Text, utilDB.OptimizareStrForSql(cmbDenumire.Text, True))
        RaiseEvent RezultatSys(sender, e)
    End Sub

    Private Sub dgvRezultate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvRezultate.MouseDown
        utilControale.DataGridViewClicDreapta(sender, e)
    End Sub

    Private Sub dgvRezultate_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dgvRezultate.Paint
        ' Only the rows currently on screen are tinted on each paint, from the first displayed row
        ' through the last one, fully or partly visible. Case labels match the NumeTabela values,
        ' and labels with no colour keep the default style.
        If dgvRezultate.Columns.Contains("Tabela") AndAlso dgvRezultate.Rows.Count > 1 Then
            Dim firstRow As Integer = dgvRezultate.FirstDisplayedScrollingRowIndex
            Dim lastRow As Integer = dgvRezultate.FirstDisplayedScrollingRowIndex + dgvRezultate.DisplayedRowCount(True) - 1
            Dim row As DataGridViewRow
            For i As Integer = firstRow To lastRow
                row = dgvRezultate.Rows(i)
                Select Case row.Cells("Tabela").Value.ToString
                    Case "Indicatoare" : row.DefaultCellStyle.ForeColor = CuloriTipResursa.Indicator
                    Case "Capitole" : row.DefaultCellStyle.ForeColor = CuloriTipResursa.Capitol
                    Case "Norme" : row.DefaultCellStyle.ForeColor = CuloriTipResursa.Varianta
                    Case "Norma compusa"
                    Case "Echipamente"
                    Case "Lista de resurse" : row.DefaultCellStyle.ForeColor = CuloriTipResursa.Liste
                    Case "Materiale" : row.DefaultCellStyle.ForeColor = CuloriTipResursa.Material
                    Case "Manopera" : row.DefaultCellStyle.ForeColor = CuloriTipResursa.Manopera
                    Case "Utilaje" : row.DefaultCellStyle.ForeColor = CuloriTipResursa.Utilaj
                    Case "Transport" : row.DefaultCellStyle.ForeColor = CuloriTipResursa.Transport
                    Case "CAEN" : row.DefaultCellStyle.ForeColor = CuloriTipResursa.CAEN
                    Case "COR" : row.DefaultCellStyle.ForeColor = CuloriTipResursa.COR
                    Case "COR2" : row.DefaultCellStyle.ForeColor = CuloriTipResursa.COR2
                    Case "Fraht"
                    Case "Material oferta" : row.DefaultCellStyle.ForeColor = CuloriTipResursa.MaterialOferta
                    Case "Parteneri" : row.DefaultCellStyle.ForeColor = CuloriTipResursa.Parteneri
                    Case "Colectii de investitii"
                    Case "Investitie" : row.DefaultCellStyle.ForeColor = CuloriTipResursa.Investitie
                    Case "Obiect" : row.DefaultCellStyle.ForeColor = CuloriTipResursa.Obiect
                    Case "Deviz" : row.DefaultCellStyle.ForeColor = CuloriTipResursa.Deviz
                    Case "Decont" : row.DefaultCellStyle.ForeColor = CuloriTipResursa.Decont
                End Select
            Next
        End If
    End Sub

    Private Sub cmsCautare_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsCautare.Opening
        ' "Mergi la rezultat" is offered only when the grid has a current row.
        If IsNothing(dgvRezultate.CurrentRow) Then
            MergiLaRezultatToolStripMenuItem.Enabled = False
        Else
            MergiLaRezultatToolStripMenuItem.Enabled = True
        End If
    End Sub
#End Region

End Class
