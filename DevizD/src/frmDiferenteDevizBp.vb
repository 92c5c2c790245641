' Compares resource prices between a left and a right estimate and copies the chosen prices from
' one side to the other. mySetup loads one row per distinct resource of either estimate into
' DiferentePretDeviz, with each side's price source, price and currency joined in.
' filtreazaResurse narrows the grid's view through the toolbar toggles. The user marks rows with
' an action string, either by clicking a row's Actiune cell or with the bulk buttons.
' SalvareModificari turns every marked row into an UPDATE inside one transaction, then reloads and
' refilters. The left side is read from Resursa, or from a named temporary table when the public
' constructor is used.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports System.Windows.Forms

Public Class frmDiferenteDevizBp

#Region " constructor "

    ''' <summary>
    ''' Compares two estimates that are both stored in Resursa. The fields must be set before
    ''' mySetup, because it builds its query from them. AutoGenerateColumns is turned off first so
    ''' the grid keeps only its designed columns. The headers, button tooltips and button captions
    ''' are then set from the two display names.
    ''' </summary>
    Private Sub New(ByVal connectionString As String, ByVal codDevizStanga As Long, ByVal DenumireStanga As String, ByVal codDevizDreapta As Long, ByVal DenumireDreapta As String)
        Me.InitializeComponent()

        _codDevizStanga = codDevizStanga
        _codDevizDreapta = codDevizDreapta
        _connectionString = connectionString
        _sursa = enum_Sursa.deviz

        dgvResurse.AutoGenerateColumns = False
        mySetup()

        dgvtbc_codPretSursaStanga.HeaderText = "codPretSursa " & DenumireStanga
        dgvtbc_CodPretSursaDreapta.HeaderText = "codPretSursa " & DenumireDreapta
        dgvtbc_MonedaStanga.HeaderText = "Moneda " & DenumireStanga
        dgvtbc_MonedaDreapta.HeaderText = "Moneda " & DenumireDreapta
        dgvtbc_PretStanga.HeaderText = "Pret " & DenumireStanga
        dgvtbc_PretDreapta.HeaderText = "Pret " & DenumireDreapta

        btnPropagaDreaptaStanga.Text = _propagaLaStanga
        ToolTip1.SetToolTip(btnPropagaDreaptaStanga, "Propaga preturile din " & DenumireDreapta & " in " & DenumireStanga)
        btnFaraPropagare.Text = _faraPropagare
        ToolTip1.SetToolTip(btnFaraPropagare, "Fara schimbari intre " & DenumireDreapta & " si " & DenumireStanga)
        btnPropagaStingaDreapta.Text = _propagaLaDreapta
        ToolTip1.SetToolTip(btnPropagaStingaDreapta, "Propaga preturile din " & DenumireStanga & " in " & DenumireDreapta)

        Me.InitComunConstructori()
    End Sub

    ''' <summary>
    ''' Same as the other constructor, but the left estimate is read from the table named by
    ''' denumTabResTemp. That name has to be stored before mySetup runs, because getSQLPreturiDeviz
    ''' splices it into the SQL as a table name.
    ''' </summary>
    Public Sub New(ByVal connectionString As String, ByVal codDevizStanga As Long, ByVal DenumireStanga As String, ByVal codDevizDreapta As Long, ByVal DenumireDreapta As String, ByVal denumTabResTemp As String)
        Me.InitializeComponent()

        _codDevizStanga = codDevizStanga
        _codDevizDreapta = codDevizDreapta
        _connectionString = connectionString
        _sursa = enum_Sursa.lista
        _denumTabResTemp = denumTabResTemp

        dgvResurse.AutoGenerateColumns = False
        mySetup()

        dgvtbc_codPretSursaStanga.HeaderText = "codPretSursa " & DenumireStanga
        dgvtbc_CodPretSursaDreapta.HeaderText = "codPretSursa " & DenumireDreapta
        dgvtbc_MonedaStanga.HeaderText = "Moneda " & DenumireStanga
        dgvtbc_MonedaDreapta.HeaderText = "Moneda " & DenumireDreapta
        dgvtbc_PretStanga.HeaderText = "Pret " & DenumireStanga
        dgvtbc_PretDreapta.HeaderText = "Pret " & DenumireDreapta

        btnPropagaDreaptaStanga.Text = _propagaLaStanga
        ToolTip1.SetToolTip(btnPropagaDreaptaStanga, "Propaga preturile din " & DenumireDreapta & " in " & DenumireStanga)
        btnFaraPropagare.Text = _faraPropagare
        ToolTip1.SetToolTip(btnFaraPropagare, "Fara schimbari intre " & DenumireDreapta & " si " & DenumireStanga)
        btnPropagaStingaDreapta.Text = _propagaLaDreapta
        ToolTip1.SetToolTip(btnPropagaStingaDreapta, "Propaga preturile din " & DenumireStanga & " in " & DenumireDreapta)

        Me.InitComunConstructori()
    End Sub

    ''' <summary>
    ''' Formatting shared by both constructors; it runs last, after the grid has been filled.
    ''' </summary>
    Private Sub InitComunConstructori()
        SetariFormatare.FormateazaDataGridViewExport(Me.dgvResurse)
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
    End Sub

#End Region


    Private _codDevizStanga As Long
    Private _codDevizDreapta As Long
    Private _connectionString As String
    ''' <summary>
    ''' Client sizes for the detailed mode and the compact mode that btnDetalii_Click switches
    ''' between.
    ''' </summary>
    Private _x_Detaliat As Integer = 1024
    Private _y_Detaliat As Integer = 497
    Private _x_Nedetaliat As Integer = 528
    Private _y_Nedetaliat As Integer = 119

    ''' <summary>
    ''' These strings are the button captions and also the action codes stored in Actiune. mySetup
    ''' seeds every row with _faraPropagare, and the cell click, the bulk buttons and
    ''' SalvareModificari all compare against these same fields. Changing a value therefore changes
    ''' the stored codes as well. A quote character inside one would break the SQL literal in
    ''' mySetup.
    ''' </summary>
    Private _faraPropagare As String = "        "
    Private _propagaLaStanga As String = "<<< - ***"
    Private _propagaLaDreapta As String = "*** - >>>"
    Private _inverseaza As String = ">>> - <<<"

    Private _sursa As enum_Sursa
    Private _denumTabResTemp As String

    ''' <summary>
    ''' lista means the left side comes from _denumTabResTemp; deviz means it comes from Resursa.
    ''' </summary>
    Private Enum enum_Sursa
        lista
        deviz
    End Enum

    ''' <summary>
    ''' True when at least one row has a price source on both sides and differs in price or
    ''' currency. Rows present on only one side never count. It reads the whole table, not the
    ''' filtered view.
    ''' </summary>
    Public ReadOnly Property existaDiferente() As Boolean
        Get
            Dim expresie As String

            Dim existaDif As Boolean = False
            'cautam diferente in ambele deviz
            expresie = "(NOT(codPretSursaStanga IS NULL) AND NOT(codPretSursaDreapta IS NULL))"
            expresie &= " AND (PretStanga<>PretDreapta OR MonedaStanga<>MonedaDreapta)"
            existaDif = (Me.DsListaPreturi1.DiferentePretDeviz.Select(expresie).Length > 0)

            Return existaDif
        End Get
    End Property

    ''' <summary>
    ''' Uses the button caption as its state. "Detalii" switches to the large, resizable layout; any
    ''' other caption switches back to the compact fixed dialog.
    ''' </summary>
    Private Sub btnDetalii_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDetalii.Click
        Dim denumDeviz As String
        Dim denumListaPreturi As String = ""

        If btnDetalii.Text = "Detalii" Then
            btnDetalii.Text = "Ascunde detalii"
            Me.ClientSize = New Size(_x_Detaliat, _y_Detaliat)

            denumDeviz = ""
            denumListaPreturi = ""
            Me.Text = "Deviz - baza de pret"

            lblTitlu.Text = " In lista de mai jos sunt afisate resursele din devizul - " & denumDeviz & Chr(13) & Chr(10) & _
                            "  care au preturile diferite fata de cele din baza de pret - " & denumListaPreturi

            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            Me.MaximizeBox = True
        Else
            btnDetalii.Text = "Detalii"
            Me.ClientSize = New Size(_x_Nedetaliat, _y_Nedetaliat)
            ' RowCount counts only the grid rows that pass the current RowFilter, so the number
            ' depends on the filter active at that moment.
            lblTitlu.Text = "    Preturile la " & dgvResurse.RowCount & " resurse din deviz sunt diferite fata de cele din baza de pret." & Chr(13) & Chr(10) & _
                "  Pentru sincronizare apasati butonul Detalii. " & Chr(13) & Chr(10) & _
                "  Pentru a continua fara modificari ale preturilor apasati OK."
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
        End If
    End Sub

    ''' <summary>
    ''' Calls the toggle once, so the form opens in whichever mode the button's initial caption
    ''' selects. It then selects the Toate type, which sets the first row filter.
    ''' </summary>
    Private Sub frmDiferenteDevizBp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnDetalii_Click(sender, e)
        tsbtn_TipResursa_Click(tsbtnToate, e)
    End Sub

    ''' <summary>
    ''' Builds the DataView filter as a type clause AND a group of side clauses. Example: Toate,
    ''' Stanga and Comune checked, Identice unchecked gives "TRUE AND (FALSE OR (left only) OR
    ''' ((both sides) AND (price or currency differs)))".
    ''' </summary>
    Private Sub filtreazaResurse()
        Dim expresie As String
        If tsbtnToate.Checked Then
            expresie = "TRUE"
        ElseIf tsbtnMaterial.Checked Then
            expresie = "Tip=" & CType(enumTipResursa.Material, Integer)
        ElseIf tsbtnManopera.Checked Then
            expresie = "Tip=" & CType(enumTipResursa.Manoperă, Integer)
        ElseIf tsbtnUtilaj.Checked Then
            expresie = "Tip=" & CType(enumTipResursa.Utilaj, Integer)
        ElseIf tsbtnTransport.Checked Then
            expresie = "Tip=" & CType(enumTipResursa.Transport, Integer)
        Else
            expresie = "(Tip=" & CType(enumTipResursa.Material, Integer)
            expresie &= " AND Tip=" & CType(enumTipResursa.Manoperă, Integer) & ")"
        End If

        ' The group starts with FALSE so each chosen side clause can begin with OR. If no side
        ' button is checked, the group stays "(FALSE)" and every row is hidden.
        expresie &= " AND (FALSE"

        If tsbtnStanga.Checked Then
            expresie &= " OR (NOT(codPretSursaStanga IS NULL) AND (codPretSursaDreapta IS NULL))"
        End If

        If tsbtnComune.Checked Then
            expresie &= " OR ((NOT(codPretSursaStanga IS NULL) AND NOT(codPretSursaDreapta IS NULL))"
            ' With Identice checked, rows present on both sides are shown even when their prices
            ' match.
            If Not tsbtnIdentice.Checked Then
                expresie &= " AND (PretStanga<>PretDreapta OR MonedaStanga<>MonedaDreapta)"
            End If
            expresie &= ")"
        End If

        If tsbtnDreapta.Checked Then
            expresie &= " OR ((codPretSursaStanga IS NULL) AND NOT(codPretSursaDreapta IS NULL))"
        End If
        expresie &= ")"

        dvwResurse.RowFilter = expresie
    End Sub

    Private Sub tsbtn_TipResursa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnMaterial.Click _
        , tsbtnManopera.Click, tsbtnTransport.Click, tsbtnUtilaj.Click, tsbtnToate.Click
        ' Behaves like a radio group: only the clicked button, matched by Name, stays checked.
        ' Load passes tsbtnToate through this path.
        tsbtnToate.Checked = (CType(sender, ToolStripButton).Name = tsbtnToate.Name)
        tsbtnMaterial.Checked = (CType(sender, ToolStripButton).Name = tsbtnMaterial.Name)
        tsbtnManopera.Checked = (CType(sender, ToolStripButton).Name = tsbtnManopera.Name)
        tsbtnUtilaj.Checked = (CType(sender, ToolStripButton).Name = tsbtnUtilaj.Name)
        tsbtnTransport.Checked = (CType(sender, ToolStripButton).Name = tsbtnTransport.Name)

        filtreazaResurse()
    End Sub

    Private Sub tsbtn_FiltrarePreturi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnComune.Click, tsbtnDreapta.Click, tsbtnIdentice.Click, tsbtnStanga.Click
        ' Each side button toggles independently on every click.
        CType(sender, ToolStripButton).Checked = Not CType(sender, ToolStripButton).Checked
        If sender Is tsbtnComune Then
            ' Identice only matters inside the Comune clause. It is disabled and cleared whenever
            ' Comune is off, so it cannot stay checked on its own.
            Me.tsbtnIdentice.Enabled = tsbtnComune.Checked
            Me.tsbtnIdentice.Checked = tsbtnComune.Checked And tsbtnIdentice.Checked
        End If
        filtreazaResurse()
    End Sub

    Private Sub dgvResurse_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvResurse.CellContentClick
        ' Reacts only to the column bound to Actiune; clicks on other columns change nothing.
        If Me.dgvResurse.Columns(e.ColumnIndex).DataPropertyName = Me.DsListaPreturi1.DiferentePretDeviz.ActiuneColumn.ColumnName Then
            ' The row is taken from CurrentRow, through the DataRowView behind the grid row.
            Dim row As dsListaPreturi.DiferentePretDevizRow = CType(CType(Me.dgvResurse.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.DiferentePretDevizRow)
            ' Cycles none, then left, then right, then back to none. A value matching none of the
            ' three is left as it is, but Apply is still enabled.
            Select Case row.Actiune
                Case _faraPropagare
                    row.Actiune = _propagaLaStanga
                Case _propagaLaStanga
                    row.Actiune = _propagaLaDreapta
                Case _propagaLaDreapta
                    row.Actiune = _faraPropagare
            End Select
            Me.btnApply.Enabled = True
        End If
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        SalvareModificari()
    End Sub

#Region " SQL "

    ''' <summary>
    ''' Rebuilds the comparison table. It takes the union of both estimates' resources and LEFT
    ''' JOINs each side's rows on codSursa and tip, so a resource missing on one side gets NULL
    ''' price columns there. Material rows with UM '%' are excluded in getSQLResurse.
    ''' </summary>
    Private Sub mySetup()

        Dim adapt As SqlClient.SqlDataAdapter

        ' Columns are named after the estimate codes. With left 7 and right 12, the query returns
        ' codPretSursa_12, Pret_12, Moneda_12, codPretSursa_7, Pret_7 and Moneda_7.
        Dim sqlQuery As String = "SELECT R.codSursa, R.tip,  R.Simbol, R.Denumire, R.UM" & Chr(13) & Chr(10) & _
        "   , R_" & _codDevizDreapta.ToString & ".codPretSursa AS codPretSursa_" & _codDevizDreapta.ToString & Chr(13) & Chr(10) & _
        "   , R_" & _codDevizDreapta.ToString & ".Pret         AS Pret_" & _codDevizDreapta.ToString & Chr(13) & Chr(10) & _
        "   , R_" & _codDevizDreapta.ToString & ".Moneda       AS Moneda_" & _codDevizDreapta.ToString & Chr(13) & Chr(10) & _
        "   , R_" & _codDevizStanga.ToString & ".codPretSursa AS codPretSursa_" & _codDevizStanga.ToString & Chr(13) & Chr(10) & _
        "   , R_" & _codDevizStanga.ToString & ".PretUnitar         AS Pret_" & _codDevizStanga.ToString & Chr(13) & Chr(10) & _
        "   , R_" & _codDevizStanga.ToString & ".Moneda       AS Moneda_" & _codDevizStanga.ToString & Chr(13) & Chr(10) & _
        "   , '" & _faraPropagare & "' AS Actiune" & Chr(13) & Chr(10) & _
        "FROM " & Chr(13) & Chr(10) & _
        "   (" & Chr(13) & Chr(10) & _
        getSQLResurse(_codDevizDreapta.ToString & ", " & _codDevizStanga.ToString) & Chr(13) & Chr(10) & _
        "   ) AS R " & Chr(13) & Chr(10) & _
        "   LEFT JOIN " & Chr(13) & Chr(10) & _
        "   (" & Chr(13) & Chr(10) & _
        getSQLPreturiDeviz(_codDevizDreapta, True) & Chr(13) & Chr(10) & _
        "   ) AS R_" & _codDevizDreapta.ToString & Chr(13) & Chr(10) & _
        "        ON R.codSursa = R_" & _codDevizDreapta.ToString & ".codSursa " & Chr(13) & Chr(10) & _
        "       AND R.tip      = R_" & _codDevizDreapta.ToString & ".tip "

        sqlQuery &= Chr(13) & Chr(10) & _
        "   LEFT JOIN " & Chr(13) & Chr(10) & _
        "   (" & Chr(13) & Chr(10) & _
        getSQLPreturiDeviz(_codDevizStanga, False) & Chr(13) & Chr(10) & _
        "   ) AS R_" & _codDevizStanga.ToString & Chr(13) & Chr(10) & _
        "        ON R.codSursa = R_" & _codDevizStanga.ToString & ".codSursa " & Chr(13) & Chr(10) & _
        "       AND R.tip      = R_" & _codDevizStanga.ToString & ".tip "
        ' Limits rows to the four resource types the filter buttons cover.
        sqlQuery &= Chr(13) & Chr(10) & _
        "WHERE " & Chr(13) & Chr(10) & _
        "           R.Tip IN(" & CType(enumTipResursa.Material, Integer) & _
              "," & CType(enumTipResursa.Manoperă, Integer) & _
              "," & CType(enumTipResursa.Utilaj, Integer) & _
              "," & CType(enumTipResursa.Transport, Integer) & _
        ")"

        adapt = New SqlClient.SqlDataAdapter(sqlQuery, _connectionString)
        ' The expressions are removed before Clear and Fill. An expression can only name columns
        ' the table already holds, so they are set again after Fill brings in the per-estimate
        ' columns.
        DsListaPreturi1.DiferentePretDeviz.Clear()

        DsListaPreturi1.DiferentePretDeviz.codPretSursaStangaColumn.Expression = ""
        DsListaPreturi1.DiferentePretDeviz.PretStangaColumn.Expression = ""
        DsListaPreturi1.DiferentePretDeviz.MonedaStangaColumn.Expression = ""

        DsListaPreturi1.DiferentePretDeviz.codPretSursaDreaptaColumn.Expression = ""
        DsListaPreturi1.DiferentePretDeviz.PretDreaptaColumn.Expression = ""
        DsListaPreturi1.DiferentePretDeviz.MonedaDreaptaColumn.Expression = ""

        adapt.Fill(DsListaPreturi1.DiferentePretDeviz)

        ' Maps the fixed Stanga/Dreapta columns used by the grid, the filters and existaDiferente
        ' onto this load's per-code columns. With left 7, PretStanga becomes the expression
        ' "Pret_7".
        DsListaPreturi1.DiferentePretDeviz.codPretSursaStangaColumn.Expression = "codPretSursa_" & (_codDevizStanga)
        DsListaPreturi1.DiferentePretDeviz.PretStangaColumn.Expression = "Pret_" & _codDevizStanga.ToString
        DsListaPreturi1.DiferentePretDeviz.MonedaStangaColumn.Expression = "Moneda_" & _codDevizStanga.ToString

        DsListaPreturi1.DiferentePretDeviz.codPretSursaDreaptaColumn.Expression = "codPretSursa_" & _codDevizDreapta.ToString
        DsListaPreturi1.DiferentePretDeviz.PretDreaptaColumn.Expression = "Pret_" & _codDevizDreapta.ToString
        DsListaPreturi1.DiferentePretDeviz.MonedaDreaptaColumn.Expression = "Moneda_" & _codDevizDreapta.ToString
    End Sub

    ''' <summary>
    ''' coduriDeviz is a comma-separated list such as "12, 7". The GROUP BY collapses duplicates, so
    ''' a resource used in both estimates yields one row per distinct codSursa, tip, Simbol,
    ''' Denumire and UM.
    ''' </summary>
    Private Function getSQLResurse(ByVal coduriDeviz As String) As String
        Dim CMD As String
        CMD = "           SELECT R.codSursa, R.tip, R.Simbol, R.Denumire, R.UM" & Chr(13) & Chr(10) & _
              "           FROM Resursa R" & Chr(13) & Chr(10) & _
              "           WHERE R.coddeviz IN(" & coduriDeviz & ") AND NOT (R.Tip=" & CType(enumTipResursa.Material, Integer) & " AND R.UM='%')" & Chr(13) & Chr(10) & _
              "           GROUP BY R.codSursa, R.tip, R.Simbol, R.Denumire, R.UM"
        Return CMD
    End Function

    ''' <summary>
    ''' Returns a subquery over one estimate's rows. The right side always reads Resursa; the left
    ''' side reads the temporary table in lista mode. The leading line break keeps the subquery
    ''' apart from the surrounding SQL.
    ''' </summary>
    Private Function getSQLPreturiDeviz(ByVal codDeviz As Long, ByVal dreapta As Boolean) As String
        If dreapta Then
            Return Chr(13) & Chr(10) & _
                   "           SELECT * " & Chr(13) & Chr(10) & _
                   "           FROM Resursa R " & Chr(13) & Chr(10) & _
                   "           WHERE codDeviz=" & codDeviz.ToString & Chr(13) & Chr(10)
        Else
            Return Chr(13) & Chr(10) & _
                   "           SELECT * " & Chr(13) & Chr(10) & _
                   "           FROM " & IIf(_sursa = enum_Sursa.lista, _denumTabResTemp, " Resursa ").ToString & " R " & Chr(13) & Chr(10) & _
                   "           WHERE codDeviz=" & codDeviz.ToString & Chr(13) & Chr(10)
        End If
    End Function

    ''' <summary>
    ''' Builds a SET list that copies every Resursa column except the key and descriptive ones. A
    ''' propagation therefore overwrites all other columns of the destination row, not only price
    ''' and currency.
    ''' </summary>
    Private Sub SalvareModificari()
        Dim coln As String = ""
        ' The column rows come from utileAplicatie, filtered on table_name='Resursa'.
        For Each rowTmp As dsUtileAplicatie.information_schema___columnsRow In _
            utileAplicatie.Information__schema.columns.Selecteaza("table_name='Resursa'")

            Dim columnName As String = rowTmp("column_name").ToString.ToLower

            If columnName = "coddeviz".ToLower Then
                Continue For
            End If
            If columnName = "codresursa".ToLower Then
                Continue For
            End If
            If columnName = "codsursa".ToLower Then
                Continue For
            End If
            If columnName = "tip".ToLower Then
                Continue For
            End If
            If columnName = "denumire".ToLower Then
                Continue For
            End If
            If columnName = "um".ToLower Then
                Continue For
            End If
            If columnName = "simbol".ToLower Then
                Continue For
            End If

            coln &= "       , ResursaDestinatie." & rowTmp("column_name").ToString & "=ResursaSursa." & rowTmp("column_name").ToString & Chr(13) & Chr(10)
        Next
        ' Drops the leading comma and space of the first assignment. Example: ",
        ' ResursaDestinatie.Pret=ResursaSursa.Pret" becomes "
        ' ResursaDestinatie.Pret=ResursaSursa.Pret". If no column survives the skips, coln is
        ' empty and Substring(2) throws.
        coln = "  " & coln.Trim.Substring(2).Trim

        Dim CMD As String
        Dim sqlConn As New SqlClient.SqlConnection(_connectionString)

        ' One connection and one transaction cover all rows, so either every update is committed
        ' or none is.
        sqlConn.Open()
        Dim sqlTran As SqlClient.SqlTransaction = sqlConn.BeginTransaction

        Try
            Dim row As dsListaPreturi.DiferentePretDevizRow

            ' Only rows marked with an action are written; hidden rows are included, since Select
            ' reads the whole table.
            For Each rowDv As DataRow In DsListaPreturi1.DiferentePretDeviz.Select("Actiune<>'" & _faraPropagare & "'")

                row = DirectCast(rowDv, dsListaPreturi.DiferentePretDevizRow)

                CMD = "UPDATE ResursaDestinatie " & Chr(13) & Chr(10) & _
                      "SET " & coln & Chr(13) & Chr(10) & "FROM "
                ' Propagating right writes into Resursa from the left subquery. Propagating left
                ' writes into Resursa or the temporary table from the right subquery. In lista
                ' mode the temporary table must have every column named in the SET list.
                Select Case row.Actiune
                    Case _propagaLaDreapta
                        CMD &= "   Resursa AS ResursaDestinatie INNER JOIN" & Chr(13) & Chr(10) & _
                               "   (" & Chr(13) & Chr(10) & _
                               getSQLPreturiDeviz(_codDevizStanga, False) & Chr(13) & Chr(10) & _
                               "   ) AS ResursaSursa"
                    Case _propagaLaStanga
                        CMD &= "   " & IIf(_sursa = enum_Sursa.lista, _denumTabResTemp, " Resursa ").ToString & " AS ResursaDestinatie INNER JOIN" & Chr(13) & Chr(10) & _
                               "   (" & Chr(13) & Chr(10) & _
                               getSQLPreturiDeviz(_codDevizDreapta, True) & Chr(13) & Chr(10) & _
                               "   ) AS ResursaSursa"
                    ' Any other action string is reported and its row is skipped. The rest of the
                    ' batch continues.
                    Case Else
                        MessageBox.Show("Necunoscut, sau netratat ....   " & row.Actiune)
                        Continue For
                End Select
                CMD &= Chr(13) & Chr(10) & _
                       "        ON ResursaDestinatie.codSursa = ResursaSursa.codSursa " & Chr(13) & Chr(10) & _
                       "       AND ResursaDestinatie.tip      = ResursaSursa.tip "

                ' Restricts the join to the destination estimate, then to the row's codSursa and
                ' Tip.
                Select Case row.Actiune
                    Case _propagaLaDreapta
                        CMD &= "WHERE ResursaDestinatie.codDeviz=" & _codDevizDreapta
                    Case _propagaLaStanga
                        CMD &= "WHERE ResursaDestinatie.codDeviz=" & _codDevizStanga
                    Case Else
                        MessageBox.Show("Necunoscut, sau netratat ....   " & row.Actiune)
                        Continue For
                End Select

                CMD &= " AND ResursaDestinatie.codSursa=" & row.codSursa & _
                       " AND ResursaDestinatie.Tip=" & row.Tip

                ' Each UPDATE runs on the open connection inside the transaction.
                utilDB.executeScalar(CMD, sqlConn, sqlTran)
            Next
            sqlTran.Commit()
        Finally
            ' Rollback always runs. After a commit it throws and the error is ignored; after an
            ' exception it undoes every update. The exception then leaves this method before the
            ' reload.
            Try
                sqlTran.Rollback()
            Catch
            End Try

            sqlConn.Close()
            sqlConn.Dispose()
        End Try
        ' Reloads from the database, reapplies the current filter and disables Apply, but only
        ' after a successful commit.
        mySetup()
        filtreazaResurse()
        Me.btnApply.Enabled = False
    End Sub


#End Region

    ''' <summary>
    ''' Colors only the rows currently on screen, chosen by resource type. The row-count check
    ''' matters because FirstDisplayedScrollingRowIndex is -1 when the grid is empty.
    ''' </summary>
    Private Sub dgvResurse_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dgvResurse.Paint
        If dgvResurse.Rows.Count > 0 Then
            Dim r As DataGridViewRow
            ' DisplayedRowCount(True) also counts a partially visible last row.
            For i As Integer = dgvResurse.FirstDisplayedScrollingRowIndex To dgvResurse.FirstDisplayedScrollingRowIndex + dgvResurse.DisplayedRowCount(True) - 1
                r = dgvResurse.Rows(i)
                Select Case CType(CType(r.DataBoundItem, DataRowView).Row, dsListaPreturi.DiferentePretDevizRow).Tip
                    Case enumTipResursa.Material
                        r.DefaultCellStyle.ForeColor = CuloriTipResursa.Material
                        If CType(CType(r.DataBoundItem, DataRowView).Row, dsListaPreturi.DiferentePretDevizRow).UM = "%" Then
                            r.DefaultCellStyle.Font = New Font(dgvResurse.DefaultCellStyle.Font, FontStyle.Italic)
                        End If
                    Case enumTipResursa.Manoperă
                        r.DefaultCellStyle.ForeColor = CuloriTipResursa.Manopera
                    Case enumTipResursa.Utilaj
                        r.DefaultCellStyle.ForeColor = CuloriTipResursa.Utilaj
                    Case enumTipResursa.Transport
                        r.DefaultCellStyle.ForeColor = CuloriTipResursa.Transport
                    Case enumTipResursa.Listă
                        r.DefaultCellStyle.ForeColor = CuloriTipResursa.Liste
                    Case Else
                        r.DefaultCellStyle.ForeColor = CuloriTipResursa.Articol
                End Select
            Next
        End If
    End Sub

    Private Sub btnPropagaStingaDreapta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPropagaStingaDreapta.Click
        ' DataTable.Select with the view's RowFilter reaches exactly the rows currently shown.
        ' Rows hidden by the filter keep their action.
        For Each row As dsListaPreturi.DiferentePretDevizRow In DsListaPreturi1.DiferentePretDeviz.Select(dvwResurse.RowFilter)
            row.Actiune = _propagaLaDreapta
        Next
        Me.btnApply.Enabled = True
    End Sub

    Private Sub btnPropagaDreaptaStanga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPropagaDreaptaStanga.Click
        For Each row As dsListaPreturi.DiferentePretDevizRow In DsListaPreturi1.DiferentePretDeviz.Select(dvwResurse.RowFilter)
            row.Actiune = _propagaLaStanga
        Next
        Me.btnApply.Enabled = True

    End Sub

    Private Sub btnFaraPropagare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFaraPropagare.Click
        For Each row As dsListaPreturi.DiferentePretDevizRow In DsListaPreturi1.DiferentePretDeviz.Select(dvwResurse.RowFilter)
            row.Actiune = _faraPropagare
        Next
        Me.btnApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Swallows a plain Tab so focus never moves with it. Shift+Tab produces a different keyData
    ''' value and passes through to the base method.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Tab Then
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
