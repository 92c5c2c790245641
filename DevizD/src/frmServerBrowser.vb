' Lets the user choose a SQL Server instance and its login settings, then stores them in the
' registry through regKey_DevizD_Value. The constructor loads the saved server, login values and
' server history. The scan button and the filter checkbox fill the history list from a network
' scan and save that list. Picking a list entry copies it into the server box. OK saves the
' settings only after a test connection opens, and then closes the dialog with OK.
Option Compare Text
Imports GarneTo.ErrorReporting
Imports GarneTo.Utilitare.utilDB
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports GarneTo.FormatareControale.clsFormatareCheckBox
Imports GarneTo.Utilitare.Optim
Public Class frmServerBrowser
    ''' <summary>
    ''' Set only while InitializeComponent runs, so that the designer setting the checkbox state
    ''' does not start a network scan through cbDoarServereGarneto_CheckedChanged.
    ''' </summary>
    Private _inInit As Boolean = False

    Public Sub New()
        _inInit = True
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        _inInit = False
        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
        Me.txtServerCurent.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        Me.txtServerUser.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        Me.txtServerParola.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        Me.lbArhivaServere.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly

        Me.txtServerCurent.Text = regKey_DevizD_Value("", "NumeServer").ToString()
        ' The two marker strings from the registry helper are shown as an empty box. Under Option
        ' Compare Text this comparison ignores case.
        If Me.txtServerCurent.Text = noValueString Or Me.txtServerCurent.Text = noRegistryString Then Me.txtServerCurent.Text = ""
        Dim listaServereAnterioare As String = regKey_DevizD_Value("", "Lista anterioara servere").ToString()
        lbArhivaServere.Items.Clear()
        ' With no saved history, the list starts with just the current server, which may be empty.
        If listaServereAnterioare = noValueString Or listaServereAnterioare = noRegistryString Then
            lbArhivaServere.Items.Add(txtServerCurent.Text)
        Else
            ' The history is stored as one colon-joined string, the same format Button1_Click
            ' writes.
            For Each numeServer As String In listaServereAnterioare.Split(":"c)
                lbArhivaServere.Items.Add(numeServer)
            Next
        End If
        ' The stored number is used directly as the combo index.
        cmbTipAutentificare.SelectedIndex = CInt(getLongValue(regKey_DevizD_Value("", "ServerAuthenticationMode")))
        txtServerUser.Text = regKey_DevizD_Value("", "ServerUserName").ToString()
        If txtServerUser.Text = noValueString Or txtServerUser.Text = noRegistryString Then txtServerUser.Text = ""
        txtServerParola.Text = regKey_DevizD_Value("", "ServerPassword").ToString()
        If txtServerParola.Text = noValueString Or txtServerParola.Text = noRegistryString Then txtServerParola.Text = ""
    End Sub

    Private Sub FillServers()
        Me.Cursor = Cursors.WaitCursor
        Dim currSel As String = txtServerCurent.Text
        ' The list is replaced, not merged, so earlier history entries absent from the scan are
        ' dropped.
        lbArhivaServere.Items.Clear()
        For Each numeServer As String In getServers()
            ' The same name can come back more than once from the scan, and only the first is
            ' added.
            If Not lbArhivaServere.Items.Contains(numeServer) Then
                lbArhivaServere.Items.Add(numeServer)
            End If
        Next

        Me.Cursor = Cursors.Default
    End Sub
    Private Function getServers() As List(Of String)
        ' Retrieve the enumerator instance and then the data.
        Dim instance As SqlDataSourceEnumerator = SqlDataSourceEnumerator.Instance
        ' GetDataSources returns a table with ServerName and InstanceName columns.
        Dim dtServers As DataTable = instance.GetDataSources()
        Dim listaRezultat As New List(Of String)

        Dim strServerName As String = ""
        For Each row As DataRow In dtServers.Rows
            strServerName = row("ServerName").ToString()
            ' A named instance is added as server\instance, for example ServerName "PC1" with
            ' InstanceName "GARNETO" gives "PC1\GARNETO". A default instance has an empty
            ' InstanceName and stays "PC1".
            If (row("InstanceName").ToString().Length > 0) Then
                strServerName = strServerName + "\" + row("InstanceName").ToString()
            End If
            ' With the checkbox ticked, only instances named GARNETO or INTERSOFT, in any case,
            ' are kept. Default instances are then left out.
            If (Not cbDoarServereGarneto.Checked) Or _
                ((row("InstanceName").ToString().ToLower() = "GARNETO".ToLower()) OrElse (row("InstanceName").ToString().ToLower() = "INTERSOFT".ToLower())) Then
                listaRezultat.Add(strServerName)
            End If
        Next
        Return listaRezultat
    End Function


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' The connection is only opened and closed to prove the settings work.
            Dim cons As String = serverConnectionStringTesting(Me.txtServerCurent.Text, 10, Me.cmbTipAutentificare.SelectedIndex, Me.txtServerUser.Text, Me.txtServerParola.Text)
            Dim conx As SqlConnection = New SqlConnection(cons)
            conx.Open()
            conx.Close()
        Catch ex As Exception
            Dim eroare As String = "Probleme privind conectarea la server." + vbNewLine + _
            "Aceasta poate fi din mai multe motive:" + vbNewLine + _
            "       - Instanta GarneTo a server-ului SQL nu e instalata, nu e pornita sau nu e accesibila din retea (in cazul in care e localizata prin retea)" + vbNewLine + _
            "       - Aveti instalat un Firewall care blocheaza accesul la instanta GarneTo SQLServer"
            MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Eroare Conectare la server", eroare, ex)
            ' On failure nothing is saved and the dialog stays open so the user can correct the
            ' values.
            Exit Sub
        End Try
        ' Saving happens before DialogResult is set, so the settings are already stored when the
        ' caller sees OK.
        salvare()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Private Sub salvare()
        regKey_DevizD_Value("", "NumeServer") = Me.txtServerCurent.Text
        regKey_DevizD_Value("", "ServerAuthenticationMode") = Me.cmbTipAutentificare.SelectedIndex
        regKey_DevizD_Value("", "ServerUserName") = Me.txtServerUser.Text
        regKey_DevizD_Value("", "ServerPassword") = Me.txtServerParola.Text
        ' Marks the server as local when its name begins with this computer's name, for example
        ' "PC1\GARNETO" on computer PC1 gives True.
        Dim serverLocal As Boolean = Me.txtServerCurent.Text.StartsWith(My.Computer.Name)
        regKey_DevizD_Value("", "ServerLocal") = serverLocal
    End Sub

    Private Sub cmbTipAutentificare_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipAutentificare.SelectedIndexChanged
        ' Index 0 disables the user name and password fields along with their labels. Any other
        ' index enables them.
        Me.Label16.Enabled = Not cmbTipAutentificare.SelectedIndex = 0
        Me.txtServerUser.Enabled = Not cmbTipAutentificare.SelectedIndex = 0
        Me.Label14.Enabled = Not cmbTipAutentificare.SelectedIndex = 0
        Me.txtServerParola.Enabled = Not cmbTipAutentificare.SelectedIndex = 0
    End Sub

    Private Sub frmServerBrowser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        FillServers()
        ' Joins the names with colons, for example "A" and "B\X" give "A:B\X". The constructor
        ' splits this string when it reads the history back.
        Dim listaServere As String = ""
        For Each numeServer As String In lbArhivaServere.Items
            If listaServere.Length > 0 Then listaServere = listaServere + ":"
            listaServere = listaServere + numeServer
        Next
        regKey_DevizD_Value("", "Lista anterioara servere") = listaServere
    End Sub

    Private Sub lbArhivaServere_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbArhivaServere.SelectedIndexChanged
        ' Clearing the selection leaves the server box unchanged.
        If lbArhivaServere.SelectedItem IsNot Nothing Then
            txtServerCurent.Text = lbArhivaServere.SelectedItem.ToString()
        End If
    End Sub

    Private Sub cbDoarServereGarneto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDoarServereGarneto.CheckedChanged
        ' Each toggle after construction rescans with the new filter and saves the result.
        If Not _inInit Then
            Button1_Click(sender, e)
        End If
    End Sub
End Class
