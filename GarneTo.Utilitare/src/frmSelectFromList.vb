'201205 --> modif: mesaj pt listbox fara element selectat.

Public Class frmSelectFromList
    ''' <summary>
    ''' Used only by the SQL constructor, where the query runs when the timer first ticks.
    ''' </summary>
    Private _sqlString As String = ""
    Private _colDisplay As String = ""
    Private _colValue As String = ""
    ''' <summary>
    ''' When the DataTable constructor is used, this is replaced by the caller's table, and the list
    ''' binds to that table directly.
    ''' </summary>
    Private _dtSursa As New DataTable
    Private _tip As TipuriSelectieLista

    ''' <summary>
    ''' Both properties read the column named by _colDisplay or _colValue from the row behind the
    ''' selected item, so they assume an item is selected. btnOK closes the form only in that case.
    ''' </summary>
    Public ReadOnly Property SelectedDisplayMember() As Object
        Get
            Return DirectCast(lstSelectie.SelectedItem, System.Data.DataRowView).Row(_colDisplay)
        End Get
    End Property
    Public ReadOnly Property SelectedValueMember() As Object
        Get
            Return DirectCast(lstSelectie.SelectedItem, System.Data.DataRowView).Row(_colValue)
        End Get
    End Property

    Private Enum TipuriSelectieLista
        SelectStringSQLServer
        TabelFillat
    End Enum
    ''' <summary>
    ''' Only stores the query. Running it is deferred to Timer1_Tick, after the form has loaded.
    ''' </summary>
    Public Sub New(ByVal sqlString As String, ByVal title As String, ByVal colDisplay As String, ByVal colValue As String)
        InitializeComponent()
        lblTitlu.Text = title
        _colDisplay = colDisplay
        _colValue = colValue

        _tip = TipuriSelectieLista.SelectStringSQLServer
        _sqlString = sqlString

        initComunConstructori()
    End Sub
    ''' <summary>
    ''' Takes a table that is already filled and is bound as it is, with no database access.
    ''' </summary>
    Public Sub New(ByRef dtSursa As DataTable, ByVal title As String, ByVal colDisplay As String, ByVal colValue As String)
        InitializeComponent()
        _dtSursa = dtSursa
        lblTitlu.Text = title
        _colDisplay = colDisplay
        _colValue = colValue

        _tip = TipuriSelectieLista.TabelFillat

        initComunConstructori()
    End Sub
    Private Sub initComunConstructori()
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        lstSelectie.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
    End Sub
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        ' With nothing selected, a message is shown and the dialog stays open.
        If lstSelectie.SelectedValue Is Nothing Then
            MessageBox.Show("Trebuie sa alegeti un element!")
            Exit Sub
        End If

        ' Setting DialogResult closes a form shown modally and reports OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Starting the timer here postpones the query and the binding until after the form has been
    ''' shown.
    ''' </summary>
    Private Sub frmSelectFromList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '-expliacutii in desigener: Timer1 are Enabled=False si este invocat in aceasta metoda
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' The timer is stopped first so that the query runs and the list is bound only once.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '-se face invocarea 'da batae' cu winform ul , pt efect deosebit 
        Me.Timer1.Enabled = False

        Select Case _tip
            Case TipuriSelectieLista.SelectStringSQLServer
                Dim da As New System.Data.SqlClient.SqlDataAdapter(_sqlString, utilDB.dataBaseConnectionString)
                ' Fill appends the query rows to _dtSursa, which starts out empty in this mode.
                da.Fill(_dtSursa)
        End Select

        ' DisplayMember and ValueMember name columns of _dtSursa, so they must match columns the
        ' query or table provides.
        Me.lstSelectie.DataSource = _dtSursa
        Me.lstSelectie.DisplayMember = _colDisplay
        Me.lstSelectie.ValueMember = _colValue
    End Sub

    ''' <summary>
    ''' A double-click goes through the same check as OK, so it also requires a selection.
    ''' </summary>
    Private Sub lstSelectie_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstSelectie.MouseDoubleClick
        btnOK_Click(sender, e)
    End Sub

    Private Sub lstSelectie_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSelectie.SelectedIndexChanged
    End Sub
End Class
