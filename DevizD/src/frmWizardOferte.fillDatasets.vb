' Wizard form that loads lookup lists from SQL Server into DataTables bound to its list and combo
' controls, then opens the tab that matches an operation string given to the constructor. Each
' constructor stores the operation and any codes, then runs one setup routine. The supplier/offer
' setup fills every list and then configures the form, the price setup reads two names with scalar
' queries, and the connections setup fills a grid and reads one header row. Read-only properties
' hand the user's choices to the caller, and the verifica functions check controls or query for
' duplicates. Option Compare Text makes the string tests here case-insensitive, including the
' Select Case on the operation.
Option Compare Text
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Partial Public Class frmWizardOferte
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblConexMesaj As System.Windows.Forms.Label
    Friend WithEvents dgvConexiuni As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmsConexiuni As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents StergereToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdaugareDenumireTehnologicaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ckbSugereazaCAEN As System.Windows.Forms.CheckBox
    Friend WithEvents dtpExpirare As System.Windows.Forms.DateTimePicker
    Friend WithEvents ckbExpira As System.Windows.Forms.CheckBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel

    ''' <summary>
    ''' Operation string set by every constructor and read by the constructor dispatch,
    ''' fillFurnizori, fillCAEN_CPSA and configForm. The values handled are "furnizor", "oferta",
    ''' "ofertalista", "ofertalistapreturi", "pret" and "conexiuni".
    ''' </summary>
    Private _operatie As String
    Private _codPartener As Int64
    Public ReadOnly Property CodPartener() As Int64
        Get
            Return _codPartener
        End Get
    End Property
    Private _codMaterialOferta As Int64
    Public ReadOnly Property CodMaterialOferta() As Int64
        Get
            Return _codMaterialOferta
        End Get
    End Property

    Private _codCAEN As Int64
    Public ReadOnly Property CodCAEN() As Int64
        Get
            Return _codCAEN
        End Get
    End Property

    Private _codCPSA As Int64
    Public ReadOnly Property CodCPSA() As Int64
        Get
            Return _codCPSA
        End Get
    End Property

    Public ReadOnly Property DenumireCAEN() As String
        Get
            Return cboCAEN.Text
        End Get
    End Property
    Public ReadOnly Property DenumireCPSA() As String
        Get
            Return cboCPSA.Text
        End Get
    End Property

    ''' <summary>
    ''' For a new supplier this returns the typed name. Otherwise it looks up the selected code in
    ''' _tblFurnizori and takes Denumire from the first matching row, so a selected value of 42
    ''' becomes the filter "codPartener=42". With nothing selected it returns an empty string.
    ''' </summary>
    Public ReadOnly Property DenumirePartener() As String
        Get
            Dim denumireFurnizor As String
            If rbtFurnNou.Checked = True Then
                denumireFurnizor = txtDenFurn.Text
            ElseIf lstFurnizori.SelectedValue IsNot Nothing Then
                denumireFurnizor = _tblFurnizori.Select("codPartener=" & lstFurnizori.SelectedValue.ToString)(0)("Denumire").ToString

            Else
                denumireFurnizor = ""
            End If

            Return denumireFurnizor
        End Get
    End Property

    ''' <summary>
    ''' A county is only returned for a new supplier, and cboJudete must then have a selection or
    ''' SelectedValue.ToString fails. An existing supplier always yields an empty string.
    ''' </summary>
    Public ReadOnly Property Judet() As String
        Get
            Dim judetFurnizor As String
            If rbtFurnNou.Checked = True Then
                judetFurnizor = cboJudete.SelectedValue.ToString
            Else
                judetFurnizor = ""
            End If

            Return judetFurnizor
        End Get
    End Property

    Public ReadOnly Property DenumireOferta() As String
        Get
            Return txtDenMat.Text
        End Get
    End Property

    Public ReadOnly Property UM() As String
        Get
            ' Needs a selected unit; verificaUM is the check for that.
            Return cmbUM.SelectedValue.ToString
        End Get
    End Property

    Public ReadOnly Property codEx() As String
        Get
            Return txtCodEx.Text
        End Get
    End Property


    ''' <summary>
    ''' The text is passed through Optim.FormatareNumar before CDec, so the value depends on that
    ''' helper's formatting.
    ''' </summary>
    Public ReadOnly Property Pret() As Decimal
        Get
            Return CDec(Optim.FormatareNumar(txtPret.Text))
        End Get
    End Property

    Public ReadOnly Property Moneda() As String
        Get
            Return txtMoneda.Text
        End Get
    End Property

    Public ReadOnly Property DataPret() As Date
        Get
            Return DateTimePicker1.Value
        End Get
    End Property

    Public ReadOnly Property furnizorNou() As Boolean
        Get
            If rbtFurnNou.Checked = True Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    ''' <summary>
    ''' Set only by the "ofertalista"/"ofertalistapreturi" branch of the offer-code constructor.
    ''' </summary>
    Private _codMaterial As Int64
    ''' <summary>
    ''' Each table is a field, so later fills add to the same instance. Only _tblFurnizori is
    ''' cleared before it is refilled.
    ''' </summary>
    Private _tblFurnizori As New DataTable("Furnizori")
    Private _tblCAEN As New DataTable("CAEN")
    Private _tblCPSA As New DataTable("CPSA")
    Private _tblUM As New DataTable("UM")
    Private _tblJudete As New DataTable("Judete")
    Private _tblConexiuni As New DataTable("Conexiuni")

    ''' <summary>
    ''' Every overload sets its fields before calling a setup routine, because the setup reads them
    ''' to preselect combos and to find the supplier name.
    ''' </summary>
    Public Sub New(ByVal operatie As String)
        MyBase.New()
        InitializeComponent()
        _operatie = operatie
        MySetupFurnizorOferta()

    End Sub

    Public Sub New(ByVal operatie As String, ByVal codCAEN As Int64, ByVal codCPSA As Int64)
        MyBase.New()
        InitializeComponent()
        _operatie = operatie
        _codCAEN = codCAEN
        _codCPSA = codCPSA
        MySetupFurnizorOferta()
    End Sub

    Public Sub New(ByVal operatie As String, ByVal codPartener As Int64, ByVal codCAEN As Int64, ByVal codCPSA As Int64)
        MyBase.New()
        InitializeComponent()
        _operatie = operatie
        _codPartener = codPartener
        _codCAEN = codCAEN
        _codCPSA = codCPSA
        MySetupFurnizorOferta()
    End Sub

    ''' <summary>
    ''' Here the offer code comes first, which separates this overload from New(String) and also
    ''' selects the setup by operation. An operation not listed in the Select Case runs no setup,
    ''' and the form stays unloaded.
    ''' </summary>
    Public Sub New(ByVal codMaterialOferta As Int64, ByVal operatie As String)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        _operatie = operatie
        _codPartener = CodPartener
        _codMaterialOferta = codMaterialOferta

        Select Case _operatie
            Case "pret"
                MySetupPret()
            Case "conexiuni"
                MySetupConexiuni()
            Case "ofertalista", "ofertalistapreturi"
                ' In the list operations the offer code is also kept as the material code.
                _codMaterial = codMaterialOferta
                MySetupFurnizorOferta()
        End Select


    End Sub

    ''' <summary>
    ''' Loads partners whose Atribute contains F, leaving out code 10. Because the list is bound to
    ''' the table, it shows the table's DefaultView, which is sorted by name.
    ''' </summary>
    Private Sub fillFurnizori()
        Dim sqlSelect As String = "SELECT codPartener, Denumire " & vbCrLf & _
            "FROM Parteneri " & vbCrLf & _
            "WHERE Atribute LIKE '%F%' AND codPartener <> 10 "
        Dim adp As New SqlDataAdapter(sqlSelect, utilDB.dataBaseConnectionString)
        _tblFurnizori.Clear()
        Try
            adp.Fill(_tblFurnizori)
            _tblFurnizori.DefaultView.Sort = "Denumire ASC"

            lstFurnizori.DataSource = _tblFurnizori
            lstFurnizori.DisplayMember = "Denumire"
            lstFurnizori.ValueMember = "codPartener"
            Select Case _operatie
                Case "furnizor"
                    If lstFurnizori.SelectedValue IsNot Nothing Then
                        ' In "furnizor" mode the first bound row's code is taken as the current
                        ' supplier. The change handler is attached only after binding, so
                        ' selection changes during DataSource setup don't reach it.
                        _codPartener = CLng(lstFurnizori.SelectedValue.ToString)
                    End If
                    AddHandler lstFurnizori.SelectedIndexChanged, AddressOf lstFurnizori_SelectedIndexChanged
                Case Else
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The DISTINCT inner join keeps only CAEN codes that have at least one CPSA row. The CPSA
    ''' table is then loaded with the same adapter, and its view is filtered to the chosen CAEN. In
    ''' "furnizor" and "oferta" modes both combos are preselected from the codes passed to the
    ''' constructor.
    ''' </summary>
    Private Sub fillCAEN_CPSA()
        Dim sqlSelect As String
        sqlSelect = "SELECT DISTINCT CAEN.codCAEN, CAEN.Denumire " & vbCrLf & _
            "FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN "
        Dim adp As New SqlDataAdapter(sqlSelect, utilDB.dataBaseConnectionString)
        Try
            adp.Fill(_tblCAEN)
            _tblCAEN.DefaultView.Sort = "Denumire"
            cboCAEN.DataSource = _tblCAEN
            cboCAEN.DisplayMember = "Denumire"
            cboCAEN.ValueMember = "codCAEN"
            Select Case _operatie
                Case "furnizor"
                    cboCAEN.SelectedValue = _codCAEN
                Case "oferta"
                    cboCAEN.SelectedValue = _codCAEN
                Case Else
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        sqlSelect = "SELECT CPSA.codCPSA, CPSA.Denumire, CPSA.CodCAEN " & vbCrLf & _
            "FROM CPSA INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN"
        ' The adapter is reused by swapping its command text. The CPSA load therefore still runs
        ' if the CAEN load failed and showed its message.
        adp.SelectCommand.CommandText = sqlSelect
        Try
            adp.Fill(_tblCPSA)
            _tblCPSA.DefaultView.Sort = "Denumire"
            cboCPSA.DataSource = _tblCPSA
            cboCPSA.DisplayMember = "Denumire"
            cboCPSA.ValueMember = "codCPSA"
            If cboCAEN.SelectedValue IsNot Nothing Then
                ' Limits CPSA choices to the selected CAEN. For example, a selected value of 15
                ' gives the filter "codCAEN = 15".
                _tblCPSA.DefaultView.RowFilter = "codCAEN = " & CInt(cboCAEN.SelectedValue.ToString)
            End If
            Select Case _operatie
                Case "furnizor"
                    cboCPSA.SelectedValue = _codCPSA
                Case "oferta"
                    cboCPSA.SelectedValue = _codCPSA
                Case Else
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub fillUM()
        ' Simbol serves as both display and value, so UM returns the symbol text itself.
        Dim adpUM As New SqlDataAdapter("SELECT Simbol FROM UM", utilDB.dataBaseConnectionString)
        Try
            adpUM.Fill(_tblUM)
            cmbUM.DataSource = _tblUM
            cmbUM.ValueMember = "Simbol"
            cmbUM.DisplayMember = "Simbol"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub fillJudete()
        ' The county name is both display and value, which is what Judet returns.
        Dim adpJudet As New SqlDataAdapter("SELECT Judet FROM Judete", utilDB.dataBaseConnectionString)
        Try
            adpJudet.Fill(_tblJudete)
            cboJudete.DataSource = _tblJudete
            cboJudete.DisplayMember = "Judet"
            cboJudete.ValueMember = "Judet"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Suppliers load first because configForm in "oferta" mode looks up the supplier name in
    ''' _tblFurnizori.
    ''' </summary>
    Private Sub fillDatasets()
        fillFurnizori()
        fillCAEN_CPSA()
        fillUM()
        fillJudete()
    End Sub

    ''' <summary>
    ''' The columns and primary key are created only on the first call. With a primary key on
    ''' codMaterial, a later Fill updates rows that have the same key instead of adding duplicates.
    ''' Each row pairs a technical material code with a readable ratio line such as "1 &lt;offer
    ''' UM&gt; &lt;offer name&gt; = &lt;Raport&gt; &lt;material UM&gt; &lt;material name&gt;".
    ''' </summary>
    Private Sub fillConexiuni()
        If _tblConexiuni.Columns.Count = 0 Then
            _tblConexiuni.Columns.Add("codMaterial", Type.GetType("System.Int32"))
            _tblConexiuni.Columns.Add("Conexiune", Type.GetType("System.String"))
            _tblConexiuni.DefaultView.Sort = "Conexiune"
            _tblConexiuni.PrimaryKey = New DataColumn() {_tblConexiuni.Columns(0)}
        End If
        Dim sqlSelect As String = "SELECT MT.codMaterial , " & vbCrLf & _
            "'1 ' + MO.UM + ' ' + MO.Denumire + ' = ' + CAST(LMTMO.Raport AS varchar) + ' ' + MT.UM + ' ' + MT.Denumire AS Conexiune " & vbCrLf & _
            "FROM MaterialOferta MO INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO ON " & vbCrLf & _
            "MO.codMaterialOferta = LMTMO.codMaterialOferta INNER JOIN MaterialTehnologic MT " & vbCrLf & _
            "ON LMTMO.codMaterial = MT.codMaterial " & vbCrLf & _
            "WHERE MO.codMaterialOferta = " & _codMaterialOferta
        Dim adp As SqlDataAdapter
        adp = New SqlDataAdapter(sqlSelect, utilDB.dataBaseConnectionString)
        Try
            adp.Fill(_tblConexiuni)
            dgvConexiuni.DataSource = _tblConexiuni
            ' The code column is kept for lookups but hidden, and the text column is widened to
            ' fit the ratio sentence.
            dgvConexiuni.Columns("codMaterial").Visible = False
            dgvConexiuni.Columns("Conexiune").Width = 500

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tab index by operation: 0 supplier, 1 offer, 2 price, 3 connections. The first two are
    ''' step-by-step wizards with Back/Next, and the last two hide navigation.
    ''' </summary>
    Private Sub configForm()
        Select Case _operatie
            Case "furnizor", "ofertalista"
                tbcAdaugOferta.SelectedIndex = 0
                btnBack.Enabled = False
                btnNext.Enabled = True
                lblAddWizardTitlu.Text = "Adaugare furnizor"
                btnFinish.Enabled = False
            Case "oferta"
                tbcAdaugOferta.SelectedIndex = 1
                btnBack.Enabled = False
                btnNext.Enabled = True
                lblAddWizardTitlu.Text = "Adaugare oferta"
                btnFinish.Enabled = False
                ' DataView.Find searches on the sort key, so the view is sorted by codPartener
                ' just for the lookup and then the sort is cleared. _codPartener must be among the
                ' loaded suppliers: Find returns -1 otherwise, and indexing the view with -1
                ' throws.
                _tblFurnizori.DefaultView.Sort = "codPartener"
                lblFurnbox1.Text = _tblFurnizori.DefaultView(_tblFurnizori.DefaultView.Find(_codPartener))("Denumire").ToString
                lblFurnbox2.Text = lblFurnbox1.Text
                _tblFurnizori.DefaultView.Sort = ""
            Case "pret"
                tbcAdaugOferta.SelectedIndex = 2
                btnNext.Visible = False
                btnBack.Visible = False
                lblAddWizardTitlu.Text = "Adaugare pret"
            Case "conexiuni"
                tbcAdaugOferta.SelectedIndex = 3
                btnNext.Visible = False
                btnBack.Visible = False
                lblAddWizardTitlu.Text = "Conexiuni"
        End Select
    End Sub

    ''' <summary>
    ''' Data must be loaded before configForm, which reads _tblFurnizori.
    ''' </summary>
    Private Sub MySetupFurnizorOferta()
        Call fillDatasets()
        Call configForm()
    End Sub

    ''' <summary>
    ''' The price mode loads no lookup tables. It only shows the supplier name and the offer name
    ''' for _codMaterialOferta, then opens the price tab.
    ''' </summary>
    Private Sub MySetupPret()
        lblFurnbox2.Text = CStr(utilDB.executeScalar(" SELECT Parteneri.Denumire FROM Parteneri INNER JOIN MaterialOferta  ON Parteneri.codPartener = MaterialOferta.codPartener WHERE codMaterialOferta= " & _codMaterialOferta))
        lblMCbox2.Text = CStr(utilDB.executeScalar(" SELECT Denumire FROM MaterialOferta WHERE codMaterialOferta = " & _codMaterialOferta))
        configForm()
    End Sub

    ''' <summary>
    ''' Reads at most one row for the offer; if none is found the labels keep their designer text.
    ''' The Finally block closes the connection on both success and error, and configForm runs
    ''' afterwards in either case.
    ''' </summary>
    Private Sub MySetupConexiuni()
        fillConexiuni()
        Dim sqlSelect As String = "SELECT MaterialOferta.Denumire AS Denumire, Parteneri.Denumire AS Partener,  " & vbCrLf & _
            vbTab & vbTab & "MaterialOferta.UM " & vbCrLf & _
            vbTab & "FROM MaterialOferta INNER JOIN Parteneri ON   " & vbCrLf & _
            vbTab & vbTab & "MaterialOferta.codPartener = Parteneri.codPartener  " & vbCrLf & _
            vbTab & "WHERE MaterialOferta.codMaterialOferta = " & _codMaterialOferta
        Dim sqlCmd As New SqlCommand(sqlSelect, New SqlConnection(utilDB.dataBaseConnectionString))
        Try
            sqlCmd.Connection.Open()
            Dim sqlRdr As SqlDataReader = sqlCmd.ExecuteReader
            If sqlRdr.Read Then
                lblF.Text = sqlRdr("Partener").ToString
                lblOM.Text = sqlRdr("Denumire").ToString
                lblUm.Text = sqlRdr("um").ToString
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlCmd.Connection.Close()
        End Try
        configForm()
    End Sub

    ''' <summary>
    ''' An empty name fails. A new supplier passes at once, since it can have no offers yet.
    ''' Otherwise the name passes only when no offer of _codPartener has a matching name. LIKE
    ''' treats % and _ in the typed text as wildcards, and on a query error the message is shown and
    ''' False is returned.
    ''' </summary>
    Private Function verificaDenumireOferta() As Boolean
        If txtDenMat.Text = "" Then
            Return False
        ElseIf rbtFurnNou.Checked = True Then
            Return True
        End If
        Dim sqlSelect As String = "SELECT COUNT(*) " & vbCrLf & _
            " FROM MaterialOferta WHERE Denumire LIKE @denumire" & vbCrLf & _
            " AND codPartener=" & _codPartener
        Dim sqlCmd As New SqlCommand(sqlSelect, New SqlConnection(utilDB.dataBaseConnectionString))
        sqlCmd.Parameters.AddWithValue("@denumire", txtDenMat.Text)
        Dim bln As Boolean
        Try
            sqlCmd.Connection.Open()
            If CInt(sqlCmd.ExecuteScalar) > 0 Then
                bln = False
            Else
                bln = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlCmd.Connection.Close()
        End Try
        Return bln
    End Function

    ''' <summary>
    ''' SelectedIndex -1 means no row is chosen; the CAEN, CPSA, currency and county checks below
    ''' follow the same rule.
    ''' </summary>
    Private Function verificaUM() As Boolean
        If cmbUM.SelectedIndex = -1 Then
            Return False
        End If
        Return True
    End Function

    Private Function verificaCAEN() As Boolean
        If cboCAEN.SelectedIndex = -1 Then
            Return False
        End If
        Return True
    End Function

    Private Function verificaCPSA() As Boolean
        If cboCPSA.SelectedIndex = -1 Then
            Return False
        End If
        Return True
    End Function

    Private Function verificaPret() As Boolean
        If txtPret.Text = "" Then
            Return False
        End If
        Dim bln As Boolean
        Try
            Convert.ToDouble(txtPret.Text)
            bln = True
        Catch ex As Exception
            bln = False
        End Try
        Return bln
    End Function

    Private Function verificaMoneda() As Boolean
        If txtMoneda.SelectedIndex = -1 Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Checks the name against all partners, not only suppliers, so a new supplier can't reuse any
    ''' existing partner name. As above, LIKE wildcards in the text apply, and an error leaves the
    ''' result False.
    ''' </summary>
    Private Function verificaDenumireFurnizor() As Boolean
        If txtDenFurn.Text = "" Then
            Return False
        End If
        Dim sqlSelect As String = "SELECT COUNT(*) FROM Parteneri WHERE Denumire LIKE @denumire"
        Dim sqlCmd As New SqlCommand(sqlSelect, New SqlConnection(utilDB.dataBaseConnectionString))
        sqlCmd.Parameters.AddWithValue("@denumire", txtDenFurn.Text)
        Dim bln As Boolean
        Try
            sqlCmd.Connection.Open()
            If CInt(sqlCmd.ExecuteScalar) > 0 Then
                bln = False
            Else
                bln = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlCmd.Connection.Close()
        End Try
        Return bln
    End Function

    Private Function verificaJudetFurnizor() As Boolean
        If cboJudete.SelectedIndex = -1 Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' True only when the offer has no price dated on the same calendar day as the picker;
    ''' DATEDIFF(day, ...) = 0 ignores the time of day. The picker date becomes a SQL literal
    ''' through Optim.DataInString. Any error returns False without a message, unlike the other
    ''' database checks.
    ''' </summary>
    Private Function verificaDataPret() As Boolean
        Dim sqlSelect As String = " SELECT COUNT(*) FROM PretMaterialOferta INNER JOIN MaterialOferta ON PretMaterialOferta.codMaterialOferta = MaterialOferta.codMaterialOferta " & vbCrLf & _
            "WHERE MaterialOferta.codMaterialOferta = " & Me._codMaterialOferta & " AND DATEDIFF(day,PretMaterialOferta.Data," & Optim.DataInString(Convert.ToDateTime(DateTimePicker1.Text)) & ") = 0"
        Dim sqlCmd As New SqlCommand(sqlSelect, New SqlConnection(utilDB.dataBaseConnectionString))
        Try
            sqlCmd.Connection.Open()
            Return CInt(sqlCmd.ExecuteScalar) = 0
        Catch ex As Exception
            Return False
        Finally
            sqlCmd.Connection.Close()
        End Try
    End Function

End Class
