' Option Compare Text makes every string comparison in the class ignore case, including the
' tab-name checks in btnNext_Click and the type checks in cmbTip_SelectedIndexChanged. The form is
' a dialog that collects and checks the data for an equipment offer: a supplier, the offer's name,
' type and fuel use, and a dated price, in one of five modes. A constructor stores the mode and a
' record code. The Load event starts Timer1, and its first tick calls MySetup, which rearranges
' the tab pages and buttons and prefills fields from the database for that mode. Next and Back
' then move through the tabs, and Ok runs the mode's database checks and only sets DialogResult;
' nothing is saved here.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Public Class frmAddModifOfertaUtilaj

    ''' <summary>
    ''' The mode decides which code the second constructor stores, which tab pages stay visible and
    ''' which validations Next and Ok run.
    ''' </summary>
    Public Enum enum_TipOperatie
        AdaugareOfertaNoua
        AdaugareOfertaFurnizorDat
        AdaugarePret
        ModificareOferta
        ModificarePret
    End Enum

    ''' <summary>
    ''' Read by MySetup, verificaDenumireOfertaUtilaj, verificaData, btnNext_Click and btnOk_Click;
    ''' it is set only by the constructors.
    ''' </summary>
    Private _SursaOperatie As enum_TipOperatie
    Private _codPartener As Long = -1
    ''' <summary>
    ''' -1 means no offer was given, so a query built with it finds no row. In ModificarePret this
    ''' field is filled from the loaded price row instead of the constructor.
    ''' </summary>
    Private _codUtilajOferta As Long = -1
    Private _codPretUtilajOferta As Long = -1
    ''' <summary>
    ''' Created on first fill and then cleared and refilled in place, so the list binding and the
    ''' filter in txtFiltru_TextChanged keep working on the same DataView.
    ''' </summary>
    Private _tblFurnizori As DataTable

    Private _tblUM As DataTable

    ''' <summary>
    ''' Default mode is a brand-new offer that starts on the supplier tab with all designer tab
    ''' pages kept.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitComunConstructori()
        _SursaOperatie = enum_TipOperatie.AdaugareOfertaNoua

    End Sub

    ''' <summary>
    ''' What cod means depends on operatie: a partner code, an offer code or a price code. For
    ''' AdaugareOfertaNoua it is ignored.
    ''' </summary>
    Public Sub New(ByVal cod As Long, ByVal operatie As enum_TipOperatie)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitComunConstructori()

        _SursaOperatie = operatie
        Select Case operatie
            Case enum_TipOperatie.AdaugareOfertaFurnizorDat
                _codPartener = cod
            Case enum_TipOperatie.AdaugarePret, enum_TipOperatie.ModificareOferta
                _codUtilajOferta = cod
            Case enum_TipOperatie.ModificarePret
                _codPretUtilajOferta = cod
        End Select

    End Sub

    ''' <summary>
    ''' Shared by both constructors. It only applies the application's background colours, with
    ''' editable inputs getting a separate colour.
    ''' </summary>
    Private Sub InitComunConstructori()
        Panel2.BringToFront()

        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.tbFurnizori.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.tbOfertaUtilaj.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.tbPretOfertaUtilaj.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        Me.txtFiltru.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Me.lstFurnizori.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Me.txtCodEx.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Me.txtDenumire.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Me.txtConsumCarburant.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Me.txtPret.BackColor = SetariFormatare.CuloareFundalTabeleEditabil

    End Sub

    ''' <summary>
    ''' Loads partners whose Atribute text contains F and binds them to the list, showing Denumire
    ''' and returning codPartener as SelectedValue. Called at setup for a new offer and again after
    ''' the partner wizard returns OK.
    ''' </summary>
    Private Sub fillFurnizori()
        Dim strQuery As String = "SELECT Denumire, codPartener FROM Parteneri WHERE Atribute LIKE '%F%'"
        Dim adapter As New SqlDataAdapter(strQuery, utilDB.dataBaseConnectionString)
        If _tblFurnizori Is Nothing Then
            _tblFurnizori = New DataTable
        End If
        _tblFurnizori.Clear()
        adapter.Fill(_tblFurnizori)

        lstFurnizori.DataSource = _tblFurnizori
        lstFurnizori.DisplayMember = "Denumire"
        lstFurnizori.ValueMember = "codPartener"
    End Sub

    ''' <summary>
    ''' The supplier is already known, so the supplier tab is removed. The offer tab is now first,
    ''' which is why Back starts disabled.
    ''' </summary>
    Private Sub config_AdaugareOfertaFurnizorDat()
        tbctrlOfertaUtilaj.TabPages.Clear()
        tbctrlOfertaUtilaj.TabPages.Add(tbOfertaUtilaj)
        tbctrlOfertaUtilaj.TabPages.Add(tbPretOfertaUtilaj)
        tbctrlOfertaUtilaj.SelectedTab = tbOfertaUtilaj

        btnBack.Enabled = False
        btnNext.Enabled = True
        btnOk.Enabled = False
    End Sub

    ''' <summary>
    ''' All designer tab pages stay, so the supplier tab is index 0 and Back has nowhere to go yet.
    ''' </summary>
    Private Sub config_AdaugareOfertaNoua()
        tbctrlOfertaUtilaj.SelectedTab = tbFurnizori

        btnBack.Enabled = False
        btnNext.Enabled = True
        btnOk.Enabled = False

        fillFurnizori()
    End Sub

    ''' <summary>
    ''' A price is added to an existing offer. The offer tab is filled but its panel disabled, so
    ''' Back lets the user view it without editing. If no row matches, the fields stay empty.
    ''' </summary>
    Private Sub config_AdaugarePret()
        tbctrlOfertaUtilaj.TabPages.Clear()
        tbctrlOfertaUtilaj.TabPages.Add(tbOfertaUtilaj)
        tbctrlOfertaUtilaj.TabPages.Add(tbPretOfertaUtilaj)
        tbctrlOfertaUtilaj.SelectedTab = tbPretOfertaUtilaj

        btnBack.Enabled = True
        btnNext.Enabled = False
        btnOk.Enabled = True

        Dim strQuery As String = "SELECT codEx, Denumire, UM, Tip, ConsumCarburant FROM UtilajOferta WHERE codUtilajOferta = " & Me._codUtilajOferta
        Dim cmd As New SqlCommand(strQuery, New SqlConnection(utilDB.dataBaseConnectionString))
        cmd.Connection.Open()
        Try

            Using reader As SqlDataReader = cmd.ExecuteReader
                If reader.Read Then
                    txtCodEx.Text = reader("codEx").ToString
                    txtDenumire.Text = reader("Denumire").ToString

                    cmbTip.Text = reader("Tip").ToString

                    txtConsumCarburant.Valoare = Optim.getDecimalValue(reader("ConsumCarburant"))
                End If
                reader.Close()
            End Using

        Finally
            cmd.Connection.Close()
        End Try

        pnlOferta.Enabled = False

    End Sub

    ''' <summary>
    ''' Only the offer tab is shown, and with Next and Back hidden, Ok is the only way forward.
    ''' </summary>
    Private Sub config_ModificareOferta()
        tbctrlOfertaUtilaj.TabPages.Clear()
        tbctrlOfertaUtilaj.TabPages.Add(tbOfertaUtilaj)
        tbctrlOfertaUtilaj.SelectedTab = tbOfertaUtilaj

        btnNext.Visible = False
        btnBack.Visible = False

        Dim strQuery As String = "SELECT codEx, Denumire, UM, Tip, ConsumCarburant FROM UtilajOferta WHERE codUtilajOferta = " & Me._codUtilajOferta
        Dim cmd As New SqlCommand(strQuery, New SqlConnection(utilDB.dataBaseConnectionString))
        cmd.Connection.Open()
        Try

            Using reader As SqlDataReader = cmd.ExecuteReader
                If reader.Read Then
                    txtCodEx.Text = reader("codEx").ToString
                    txtDenumire.Text = reader("Denumire").ToString

                    cmbTip.Text = reader("Tip").ToString

                    txtConsumCarburant.Valoare = Optim.getDecimalValue(reader("ConsumCarburant"))
                End If
                reader.Close()
            End Using

        Finally
            cmd.Connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Only the price tab is shown. The price row also supplies the offer code, which verificaData
    ''' needs in order to compare this price with the other prices of the same equipment.
    ''' </summary>
    Private Sub config_ModificarePret()
        tbctrlOfertaUtilaj.TabPages.Clear()
        tbctrlOfertaUtilaj.TabPages.Add(tbPretOfertaUtilaj)
        tbctrlOfertaUtilaj.SelectedTab = tbPretOfertaUtilaj

        btnNext.Visible = False
        btnBack.Visible = False

        Dim strQuery As String = "SELECT Pret, Moneda, Data, codUtilajOferta FROM PretUtilajOferta WHERE codPretUtilajOferta = " & Me._codPretUtilajOferta
        Dim cmd As New SqlCommand(strQuery, New SqlConnection(utilDB.dataBaseConnectionString))
        cmd.Connection.Open()
        Try

            Using reader As SqlDataReader = cmd.ExecuteReader
                If reader.Read Then
                    txtPret.Valoare = Optim.getDecimalValue(reader("Pret"))
                    cmbMoneda.Text = reader("Moneda").ToString
                    dtpDataPret.Value = Optim.getDateValue(reader("Data"))
                    ' A null offer code becomes -1, so the date check then matches no other price.
                    Me._codUtilajOferta = Optim.getLongValue(reader("codUtilajOferta"), -1)
                End If
                reader.Close()
            End Using

        Finally
            cmd.Connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the mode fixed in the constructor. Each config method sets its own tab layout
    ''' and button state.
    ''' </summary>
    Private Sub MySetup()

        Select Case Me._SursaOperatie
            Case enum_TipOperatie.AdaugareOfertaFurnizorDat
                config_AdaugareOfertaFurnizorDat()
            Case enum_TipOperatie.AdaugareOfertaNoua
                config_AdaugareOfertaNoua()
            Case enum_TipOperatie.AdaugarePret
                config_AdaugarePret()
            Case enum_TipOperatie.ModificareOferta
                config_ModificareOferta()
            Case enum_TipOperatie.ModificarePret
                config_ModificarePret()
        End Select

    End Sub

    Private Sub frmAddModifOfertaUtilaj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Setup is deferred to the timer, so the database reads and tab changes run after the Load
        ' handler has returned.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is disabled before MySetup, so setup runs once and not on every tick.
        Timer1.Enabled = False
        MySetup()
    End Sub

    ''' <summary>
    ''' Filters the supplier list in place through the DataView. Quotes are doubled so a name such
    ''' as O'Neil gives Denumire LIKE '%O''Neil%' and stays a valid filter literal.
    ''' </summary>
    Private Sub txtFiltru_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFiltru.TextChanged

        If Me.txtFiltru.Text.Trim = "" Then
            _tblFurnizori.DefaultView.RowFilter = ""
        Else
            _tblFurnizori.DefaultView.RowFilter = "Denumire LIKE '%" & Me.txtFiltru.Text.Trim.Replace("'", "''") & "%'"
        End If

    End Sub

    Private Sub txtFiltru_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
            Handles txtFiltru.KeyDown
        If Not e.KeyCode = Keys.Enter Then Exit Sub
        Me.lstFurnizori.Focus()
    End Sub

    ''' <summary>
    ''' Checking the existing-supplier option hides Panel1, and clearing it hides Panel2.
    ''' </summary>
    Private Sub rbtnFurnizorExistent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnFurnizorExistent.CheckedChanged
        If rbtnFurnizorExistent.Checked Then
            SplitContainer1.Panel1Collapsed = True
        Else
            SplitContainer1.Panel2Collapsed = True
        End If
    End Sub

    ''' <summary>
    ''' For an existing supplier, a list selection is required. For a new one, the name must be
    ''' non-empty and must not match any partner's Denumire, whatever its attributes. Only the
    ''' new-name field's error is cleared on success.
    ''' </summary>
    Private Function verificaFurnizor() As Boolean

        If rbtnFurnizorExistent.Checked Then
            If lstFurnizori.SelectedIndex = -1 Then
                err.SetError(lstFurnizori, "Trebuie sa alegeti un furnizor!")
                Return False
            End If
        Else
            If utilDB.OptimizareStrForSql(Me.txtFurnizorNou.Text.Trim, True) = "" Then
                err.SetError(txtFurnizorNou, "Trebuie sa introduceti o denumire!")
                Return False
            End If
            Dim strQuery As String = "SELECT COUNT(*) FROM Parteneri WHERE Denumire = '" & utilDB.OptimizareStrForSql(Me.txtFurnizorNou.Text.Trim, True) & "'"
            If CInt(utilDB.executeScalar(strQuery, New SqlConnection(utilDB.dataBaseConnectionString))) > 0 Then
                err.SetError(txtFurnizorNou, "Exista deja un partener cu aceasta denumire!")
                Return False
            End If
        End If

        err.SetError(txtFurnizorNou, "")

        Return True

    End Function

    ''' <summary>
    ''' Offer names must be unique in UtilajOferta. When modifying, the offer's own row is excluded,
    ''' so saving with an unchanged name still passes.
    ''' </summary>
    Private Function verificaDenumireOfertaUtilaj() As Boolean

        If utilDB.OptimizareStrForSql(Me.txtDenumire.Text.Trim, True) = "" Then
            err.SetError(txtDenumire, "Trebuie sa introduceti o denumire!")
            Return False
        End If
        Dim strQuery As String = "SELECT COUNT(*) FROM UtilajOferta WHERE Denumire = '" & utilDB.OptimizareStrForSql(Me.txtDenumire.Text.Trim, True) & "'"
        If _SursaOperatie = enum_TipOperatie.ModificareOferta Then
            strQuery &= " AND codUtilajOferta <> " & Me._codUtilajOferta.ToString
        End If
        If CInt(utilDB.executeScalar(strQuery, New SqlConnection(utilDB.dataBaseConnectionString))) > 0 Then
            err.SetError(txtDenumire, "Denumirea exista deja!")
            Return False
        End If

        err.SetError(txtDenumire, "")

        Return True

    End Function

    ''' <summary>
    ''' A value typed into the combo box that matches no list item leaves SelectedIndex at -1 and
    ''' fails.
    ''' </summary>
    Private Function verificaTip() As Boolean
        If Me.cmbTip.SelectedIndex = -1 Then
            err.SetError(cmbTip, "Trebuie sa alegeti un tip!")
            Return False
        End If

        err.SetError(cmbTip, "")

        Return True
    End Function

    Private Function verificaMoneda() As Boolean
        If Me.cmbMoneda.SelectedIndex = -1 Then
            err.SetError(cmbMoneda, "Trebuie sa alegeti o moneda!")
            Return False
        End If

        err.SetError(cmbMoneda, "")

        Return True
    End Function

    ''' <summary>
    ''' Runs the query only in the two price modes; in the new-offer modes it always passes.
    ''' DATEDIFF in days equal to 0 means the same calendar day, so an existing price for this offer
    ''' dated that day at any time gives a count of 1 and blocks the save. When modifying, the
    ''' edited price row is not counted.
    ''' </summary>
    Private Function verificaData() As Boolean
        If Me._SursaOperatie = enum_TipOperatie.AdaugarePret OrElse Me._SursaOperatie = enum_TipOperatie.ModificarePret Then

            Dim strQuery As String = "SELECT COUNT(*) FROM PretUtilajOferta WHERE DATEDIFF(d,Data ," & _
                    utilDB.formatareTip(Me.dtpDataPret.Value, enum_TipFormatare.DataPentruSql) & ")=0 AND codUtilajOferta = " & Me._codUtilajOferta.ToString
            If Me._SursaOperatie = enum_TipOperatie.ModificarePret Then
                strQuery &= " AND codPretUtilajOferta <> " & Me._codPretUtilajOferta.ToString
            End If
            Dim cmd As New SqlCommand(strQuery, New SqlConnection(utilDB.dataBaseConnectionString))
            cmd.Connection.Open()
            Try
                If CInt(cmd.ExecuteScalar) > 0 Then
                    err.SetError(dtpDataPret, "Exista deja un pret pentru acest utilaj la aceasta data!")
                    Return False
                End If
            Finally
                cmd.Connection.Close()
            End Try

        End If

        err.SetError(dtpDataPret, "")

        Return True
    End Function

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Compared by name rather than index, because each mode removes a different set of pages.
        Dim tp As String = tbctrlOfertaUtilaj.SelectedTab.Name

        If tp = tbFurnizori.Name Then
            If Not verificaFurnizor() Then Exit Sub
            ' Back becomes available once the user has left the first tab.
            tbctrlOfertaUtilaj.SelectedTab = tbOfertaUtilaj
            btnBack.Enabled = True
        ElseIf tp = tbOfertaUtilaj.Name Then
            ' Name and type are checked here in both new-offer modes.
            If Me._SursaOperatie = enum_TipOperatie.AdaugareOfertaNoua OrElse Me._SursaOperatie = enum_TipOperatie.AdaugareOfertaFurnizorDat Then
                If Not verificaDenumireOfertaUtilaj() Then Exit Sub
                If Not verificaTip() Then Exit Sub
            End If
            ' The price tab is the last step, so Next is disabled and Ok becomes available.
            tbctrlOfertaUtilaj.SelectedTab = tbPretOfertaUtilaj
            btnNext.Enabled = False
            btnOk.Enabled = True
        End If
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' Index 0 is the first visible page in every mode, so Back stops there.
        If Me.tbctrlOfertaUtilaj.SelectedIndex <= 0 Then Exit Sub
        ' Moving back leaves the last tab, so Ok is disabled again until Next reaches it.
        btnNext.Enabled = True
        btnOk.Enabled = False
        tbctrlOfertaUtilaj.SelectedIndex -= 1
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        ' The price modes check currency and date. In the new-offer modes, name and type were
        ' already checked by Next. ModificareOferta has no Next step, so name and type are checked
        ' here.
        Select Case Me._SursaOperatie
            Case enum_TipOperatie.AdaugareOfertaFurnizorDat, enum_TipOperatie.AdaugareOfertaNoua, enum_TipOperatie.AdaugarePret, enum_TipOperatie.ModificarePret
                If Not verificaMoneda() Then Exit Sub
                If Not verificaData() Then Exit Sub
            Case enum_TipOperatie.ModificareOferta
                If Not verificaDenumireOfertaUtilaj() Then Exit Sub
                If Not verificaTip() Then Exit Sub
        End Select

        ' For a form shown with ShowDialog, setting DialogResult closes it and returns OK to the
        ' caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Sets the fuel-use unit label. Types other than these two leave the label as it was.
    ''' </summary>
    Private Sub cmbTip_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTip.SelectedIndexChanged
        If Me.cmbTip.Text.ToLower = "electric" Then
            Me.Label14.Text = "kWh"
        ElseIf Me.cmbTip.Text.ToLower = "termic" Then
            Me.Label14.Text = "litri/ora"
        End If
    End Sub

    ''' <summary>
    ''' With no list selection or the new-supplier option chosen, the partner wizard opens in add
    ''' mode with code 0. Otherwise it opens in details mode for the selected partner. In both cases
    ''' the list is reloaded only when the wizard returns OK.
    ''' </summary>
    Private Sub btnFurnizor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFurnizor.Click

        If Me.lstFurnizori.SelectedIndex = -1 OrElse Me.rbtnFurnizorNou.Checked Then
            Dim wiz As New WizAdaugModifPartener("adaugare", "F", 0)

            If wiz.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                fillFurnizori()
            End If
        Else

            Dim wiz As New WizAdaugModifPartener("detalii", "F", CLng(Me.lstFurnizori.SelectedValue.ToString))

            If wiz.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                fillFurnizori()
            End If
        End If

    End Sub

End Class
