Imports GarneTo.Utilitare

''' <summary>
''' Lists the general-estimate templates (collections left out) so one can be chosen; the caller
''' reads the chosen template's code from lstSelectie.SelectedValue after OK.
''' </summary>
Public Class frmSelectieEditare

    Private _modEditare As moduriEditare
    Private _doarEditabile As Boolean
    Private _codParinte As Long

    Public Sub New(ByVal modEditare As moduriEditare)
        Me.New(modEditare, False, -1)
    End Sub

    ''' <summary>
    ''' doarEditabile leaves out the read-only (predefined) templates. codParinte is the node that
    ''' gets the new estimate: the template its general estimate already came from is selected
    ''' first.
    ''' </summary>
    Public Sub New(ByVal modEditare As moduriEditare, ByVal doarEditabile As Boolean, ByVal codParinte As Long)

        ' This call is required by the designer.
        InitializeComponent()

        _modEditare = modEditare
        _doarEditabile = doarEditabile
        _codParinte = codParinte
    End Sub

    Private Sub frmSelectieEditare_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cmdText As String = "SELECT codSablonDevizGeneral AS cod, Denumire FROM SablonDevizGeneral " & vbCrLf & _
                                "WHERE ISNULL(codParinte, -1) <> 0"
        If _doarEditabile Then cmdText &= " AND ISNULL(ReadOnly, 0) = 0"
        cmdText &= vbCrLf & "ORDER BY Denumire"

        Dim dt As New DataTable
        utilDB.FillDataTable(cmdText, dt)
        lstSelectie.DataSource = dt
        lstSelectie.DisplayMember = "Denumire"
        lstSelectie.ValueMember = "cod"

        If _modEditare = moduriEditare.addNou AndAlso _codParinte > 0 Then
            Dim cmd As New SqlClient.SqlCommand("SELECT TOP 1 DGS.codSablonDevizGeneral FROM DevizGeneralStructura DGS " & _
                                                "INNER JOIN Structura S ON DGS.codStructura = S.codStructura " & _
                                                "WHERE S.codParinte = @codParinte", New SqlClient.SqlConnection(utilDB.dataBaseConnectionString))
            cmd.Parameters.AddWithValue("@codParinte", _codParinte)
            cmd.Connection.Open()
            Try
                Dim codSablon As Object = cmd.ExecuteScalar()
                If Not IsNothing(codSablon) AndAlso Not IsDBNull(codSablon) Then lstSelectie.SelectedValue = codSablon
            Finally
                cmd.Connection.Close()
            End Try
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If lstSelectie.SelectedValue Is Nothing Then
            err.SetError(lstSelectie, "Trebuie sa alegeti un sablon!")
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub lstSelectie_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSelectie.DoubleClick
        btnOK.PerformClick()
    End Sub

End Class
