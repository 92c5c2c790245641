' A dialog that loads the dictionary terms matching one resource symbol into a Termeni table,
' shows them in a grid and lets the user pick one, whose Denumire the caller then reads from
' DenumireAlternativa. Each constructor records where the symbol comes from, either a budget row
' or one of four resource lists. Loading waits for the first timer tick after Load: Mysetup
' dispatches on that location to a fill method and then binds the grid. Double-clicking a data
' cell or pressing OK with a current row ends the dialog with OK.
Imports GarneTo.Utilitare
Public Class frmSetAlias
    ''' <summary>
    ''' Maps the grid's current row back to its typed Termeni row through the DataRowView. This
    ''' relies on the grid being bound to _termeni and on a row being current, which both ways of
    ''' closing with OK require.
    ''' </summary>
    Public ReadOnly Property DenumireAlternativa() As String
        Get
            Return DirectCast(CType(Me.dgvAlias.CurrentRow.DataBoundItem, System.Data.DataRowView).Row, dsDictionare.TermeniRow).Denumire
        End Get
    End Property
    ''' <summary>
    ''' Set only by the budget-row constructor. fillFromDeviz reads its Tip and Simbol.
    ''' </summary>
    Private _rowDeviz As dsDeviz.corpDevizRow = Nothing
    ''' <summary>
    ''' Set only by the list constructor. The list fill methods send Nothing to the query as an
    ''' empty string.
    ''' </summary>
    Private _simbolResursa As String
    ''' <summary>
    ''' One fill method fills this table, it becomes the grid's data source, and DenumireAlternativa
    ''' reads rows back from it.
    ''' </summary>
    Private _termeni As New dsDictionare.TermeniDataTable
    ''' <summary>
    ''' Decides which fill method Mysetup calls.
    ''' </summary>
    Private _loc As enum_LocatieListaResursa
    Enum enum_LocatieListaResursa
        deviz
        material
        manopera
        utilaj
        transport
    End Enum
    ''' <summary>
    ''' Fixes the location to deviz, so both the symbol and the dictionary to search come from the
    ''' row.
    ''' </summary>
    Public Sub New(ByRef r As dsDeviz.corpDevizRow)
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _rowDeviz = r
        _loc = enum_LocatieListaResursa.deviz

        InitComunConsturctori()
    End Sub
    ''' <summary>
    ''' The location chooses which single dictionary query runs for simbolres.
    ''' </summary>
    Public Sub New(ByVal simbolres As String, ByVal locatie As enum_LocatieListaResursa)
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _simbolResursa = simbolres
        _loc = locatie

        InitComunConsturctori()
    End Sub
    Private Sub InitComunConsturctori()
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        SetariFormatare.FormateazaDataGridViewExport(Me.dgvAlias)
    End Sub

    Private Sub fillFromDeviz()
        ' set it up
        Dim sql As String = ""
        ' The row's Tip, cast to enum_TipResursaSelectat, picks the dictionary query. Offer and
        ' pre-measurement budgets share the variants query.
        Select Case CType(Me._rowDeviz.Tip, enum_TipResursaSelectat)
            Case enum_TipResursaSelectat.resursaMaterial
                sql = String.Concat("SELECT * FROM (", utilDictionar.getSQLDictionarMateriale(), ") T  WHERE SimbolResursa = @SimbolResursa")
            Case enum_TipResursaSelectat.resursaManopera
                sql = String.Concat("SELECT * FROM (", utilDictionar.getSQLDictionarManopera(), ") T  WHERE SimbolResursa = @SimbolResursa")
            Case enum_TipResursaSelectat.resursaUtilaj
                sql = String.Concat("SELECT * FROM (", utilDictionar.getSQLDictionarUtilaj(), ") T  WHERE SimbolResursa = @SimbolResursa")
            Case enum_TipResursaSelectat.resursaTransport
                sql = String.Concat("SELECT * FROM (", utilDictionar.getSQLDictionarTransport(), ") T  WHERE SimbolResursa = @SimbolResursa")
            Case enum_TipResursaSelectat.devizOferta, enum_TipResursaSelectat.devizAntemasuratoare
                sql = String.Concat("SELECT * FROM (", utilDictionar.getSQLDictionarVariante(), ") T  WHERE SimbolResursa = @SimbolResursa")
            Case enum_TipResursaSelectat.liniePremasuratoare
                sql = String.Concat("SELECT * FROM (", utilDictionar.getSQLDictionarNormaCompusa(), ") T  WHERE SimbolResursa = @SimbolResursa")
        End Select

        Dim da As New System.Data.SqlClient.SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
        ' The symbol is trimmed, so padding on the budget row does not stop it from matching.
        da.SelectCommand.Parameters.AddWithValue("@SimbolResursa", Me._rowDeviz.Simbol.Trim)
        da.Fill(Me._termeni)
    End Sub

    Private Sub fillFromListaMaterial()
        ' set it up
        Dim sql As String = ""
        sql = String.Concat("SELECT * FROM (", utilDictionar.getSQLDictionarMateriale(), ") T WHERE SimbolResursa = @SimbolResursa")
        Dim da As New System.Data.SqlClient.SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
        ' If(...) turns a missing symbol into an empty string before it reaches the parameter.
        da.SelectCommand.Parameters.AddWithValue("@SimbolResursa", If(Me._simbolResursa, ""))
        da.Fill(Me._termeni)
    End Sub
    Private Sub fillFromListaManopera()
        ' set it up
        Dim sql As String = ""
        sql = String.Concat("SELECT * FROM (", utilDictionar.getSQLDictionarManopera(), ") T  WHERE SimbolResursa = @SimbolResursa")
        Dim da As New System.Data.SqlClient.SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
        da.SelectCommand.Parameters.AddWithValue("@SimbolResursa", If(Me._simbolResursa, ""))
        da.Fill(Me._termeni)
    End Sub
    Private Sub fillFromListaUtilaj()
        ' set it up
        Dim sql As String = ""
        sql = String.Concat("SELECT * FROM (", utilDictionar.getSQLDictionarUtilaj(), ") T  WHERE SimbolResursa = @SimbolResursa")
        Dim da As New System.Data.SqlClient.SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
        da.SelectCommand.Parameters.AddWithValue("@SimbolResursa", If(Me._simbolResursa, ""))
        da.Fill(Me._termeni)
    End Sub
    Private Sub fillFromListaTransport()
        ' set it up
        Dim sql As String = ""
        sql = String.Concat("SELECT * FROM (", utilDictionar.getSQLDictionarTransport(), ") T  WHERE SimbolResursa = @SimbolResursa")
        Dim da As New System.Data.SqlClient.SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
        da.SelectCommand.Parameters.AddWithValue("@SimbolResursa", If(Me._simbolResursa, ""))
        da.Fill(Me._termeni)
    End Sub
    ''' <summary>
    ''' The table is filled before it is bound. With AutoGenerateColumns off, only the columns
    ''' defined on the grid are shown.
    ''' </summary>
    Private Sub Mysetup()
        Select Case _loc
            Case enum_LocatieListaResursa.deviz
                fillFromDeviz()
            Case enum_LocatieListaResursa.manopera
                fillFromListaManopera()
            Case enum_LocatieListaResursa.material
                fillFromListaMaterial()
            Case enum_LocatieListaResursa.transport
                fillFromListaTransport()
            Case enum_LocatieListaResursa.utilaj
                fillFromListaUtilaj()
        End Select
        Me.dgvAlias.AutoGenerateColumns = False
        Me.dgvAlias.DataSource = Me._termeni
    End Sub

    Private Sub frmSetAlias_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Load only starts the timer, so the database query runs on the first tick.
        Me.Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is stopped before Mysetup runs, so later ticks cannot fill _termeni again.
        Me.Timer1.Enabled = False
        Mysetup()
    End Sub

    Private Sub dgvAlias_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvAlias.CellMouseDoubleClick
        ' Header clicks report -1 here, so only a double-click on a data cell closes the dialog.
        If e.ColumnIndex = -1 Then Exit Sub
        If e.RowIndex = -1 Then Exit Sub

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' With no current row, the message asks the user to choose an alias and the dialog stays
        ' open.
        If Me.dgvAlias.CurrentRow Is Nothing Then
            MessageBox.Show("Trebuie sa alegeti un alias!")
        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

End Class
