' Sets up the resource wizard to add or edit equipment and equipment prices, and validates what
' the user enters. Option Compare Text makes VB string comparisons such as the "-1" supplier test
' case-insensitive. The config methods build the tab pages and fill the technical-sheet, unit and
' supplier combos from SQL Server. The tables _tblFisaTehnica, _tblUM and _tblFurnizori live on
' the form, so later calls reuse and refill them. _sursa picks the query, and _codResursa,
' _codStructura, _poz and _codPretResursa pick the row. Each verifica function sets or clears an
' ErrorProvider message on one control and returns whether the value is accepted.
Option Compare Text
Option Explicit On
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents
Imports GarneTo.CommonControls
Imports GarneTo

Partial Public Class WizAdaugModifResurse
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns only the FROM and WHERE part of a query on Resursa; the caller puts the SELECT list
    ''' in front of it. With codDeviz 7 and codResursa 12, the text ends in "(codDeviz = 7) AND
    ''' (codResursa = 12)".
    ''' </summary>
    Public Shared ReadOnly Property getSqlsFromWhereResursaInvestitii(ByVal codDeviz As Long, ByVal codResursa As Long) As String
        Get
            Return "FROM         Resursa" & vbCrLf & _
                   "WHERE     (codDeviz = " & CStr(codDeviz) & ") AND (codResursa = " & CStr(codResursa) & ")"
        End Get
    End Property

    ''' <summary>
    ''' Prepares the form to add new equipment. It loads the lookup lists, picks a supplier from the
    ''' parent tree when one applies, and fills the groups last.
    ''' </summary>
    Private Sub configFormAdaugareEchipament()
        'configureaza obiectele pentru introducerea unui echipament nou

        'Se selecteaza acest tabPage
        tabResurse.TabPages.Clear()
        ' Both the equipment page and its price page are shown, so a new item is entered together
        ' with its first price.
        tabResurse.TabPages.Add(tabEchipament)
        tabResurse.TabPages.Add(tabPretEchipament)

        'Se pregateste obiectul pentru actiunea de adaugare resursa
        btnBack.Visible = False
        btnNext.Visible = False
        btnAdauga.Visible = True

        'Determinarea informatiilor referitoare la grupa din care poate face parte echipamentul
        'Determinarea unitatii de masura
        'Determinarea furnizorilor
        'Se determina lei ca moneda initiala
        cboMonedaEchipCostMan.SelectedItem = "lei"
        cboMonedaEchipCostDiv.SelectedItem = "lei"
        ' The add path starts from price 1, so verificaPretEchipament does not reject an untouched
        ' field as zero.
        txtPretEchip.Text = "1"

        'Determinarea fisei tehnice
        If _tblFisaTehnica Is Nothing Then
            ' The table gets an Int64 key column before Fill. Fill then adds Denumire, and the -1
            ' row and SelectedValue compare against a typed key.
            _tblFisaTehnica = New DataTable("FisaTehnica")
            _tblFisaTehnica.Columns.Add("codFisaTehnica", System.Type.GetType("System.Int64"))
            _tblFisaTehnica.PrimaryKey = New DataColumn() {_tblFisaTehnica.Columns("codFisaTehnica")}
        End If

        Dim SQLstr As String = "SELECT codFisaTehnica, Denumire FROM FisaTehnica"
        Try
            'Atasez adaptorul la tabela
            Dim da As SqlDataAdapter = New SqlDataAdapter(SQLstr, utilDB.dataBaseConnectionString)
            ' This table has a primary key, so Fill updates rows whose key is already there
            ' instead of adding them again.
            da.Fill(_tblFisaTehnica)

            'Adaug inregistrarea spatiu cu codFisaTehnica=-1
            Dim rowSpatiuFisaTehnica As DataRow = _tblFisaTehnica.NewRow()
            ' The blank row with key -1 stands for "no sheet". Here it is appended at the end,
            ' while the edit path inserts it first.
            rowSpatiuFisaTehnica("codFisaTehnica") = -1
            rowSpatiuFisaTehnica("Denumire") = " "
            _tblFisaTehnica.Rows.Add(rowSpatiuFisaTehnica)

            cboFisaTehnica.DataSource = _tblFisaTehnica
            cboFisaTehnica.DisplayMember = "Denumire"
            cboFisaTehnica.ValueMember = "codFisaTehnica"
            ' Selecting -1 leaves the sheet blank by default.
            cboFisaTehnica.SelectedValue = -1
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        'Determinarea unitatilor de masura pentru un echipament
        If _tblUM Is Nothing Then
            _tblUM = New DataTable("UM")
        End If
        ' This table has no primary key, so it is cleared first; otherwise each call would append
        ' the units again.
        _tblUM.Clear()
        SQLstr = "SELECT Simbol FROM UM"
        ' If loading the units fails, the error is swallowed with no message and the unit combo
        ' stays unbound.
        Try
            Dim da As SqlDataAdapter = New SqlDataAdapter(SQLstr, utilDB.dataBaseConnectionString)
            da.Fill(_tblUM)
            cboUMechip.DataSource = _tblUM
            cboUMechip.DisplayMember = "Simbol"
            cboUMechip.ValueMember = "Simbol"
            cboUMechip.Text = "buc"
        Catch ex As Exception
        End Try

        'En fill furnizori
        fillFurnizori(cboFurnizor)

        'Se pregateste furnizor pentru adaugarea in lista de echipamente atasata la antemasuratoare sau deviz
        If IsNothing(parinte) = False Then
            If parinte.treeResurse.GetTipNod = 111 Then
                ' fillFurnizori must already have bound cboFurnizor, so the code returned here can
                ' match a supplier row.
                cboFurnizor.SelectedValue = frmResurse.codFurnizorEchipamentReal(CType(CType(parinte.treeResurse, System.Windows.Forms.TreeView).SelectedNode.Parent, DataSourceTreeNode).codNod - 210000000, parinte.treeResurse.GetCodNod)
            End If
        End If

        'Pregatire moneda initiala
        cboMonedaEchip.Text = "lei"

        'Pregatire obiect pentru adaugare in lista sau retetei
        If _sursa = enum_Sursa.addechipamentlistaechipatasata Then
            ' When adding to the attached equipment list, the checkbox is relabelled and checked
            ' by default.
            chkAdaugInReteta.Visible = True
            chkAdaugInReteta.Text = "Adauga in lista"
            lblRetetaEchip.Visible = True
            lblRetetaEchip.Text = "Cantitate din lista echipamente"
            chkAdaugInReteta.Checked = True
        End If

        'Filarea grupelor
        FilareCboGrupeEchipament()
    End Sub
    ''' <summary>
    ''' Prepares the form to edit equipment. The price fields are locked, the lookup lists are
    ''' reloaded, and one stored row chosen by _sursa is read into the fields. Missing suppliers are
    ''' recovered from the row, and the technical sheet is selected last.
    ''' </summary>
    Private Sub configFormModifEchipament()
        'Aceasta functie configureaza obiectele pentru efectuarea modificarii unui echipament
        'si incarca valorile existente ale echipamentului indicat

        'Se selecteaza tabPage-ul Echipament
        If tabResurse.SelectedTab IsNot tabEchipament Then
            ' Only the equipment page is shown here, with no price page.
            tabResurse.TabPages.Clear()
            tabResurse.TabPages.Add(tabEchipament)
        End If

        'Se configureaza pentru actiunea de modificare
        btnPrev.Visible = True
        btnFwd.Visible = True

        'Se dezactiveaza obiectele legate de atributele pretului
        txtPretEchip.Enabled = False
        cboMonedaEchip.Enabled = False
        dtpDataEchip.Enabled = False

        'Trebuie sa citim informatiile existente referitoare la echipament
        Dim denumireFisaTehnicaPtTransferInDeviz As String = String.Empty
        'Determinarea fisei tehnice
        If _tblFisaTehnica Is Nothing Then
            _tblFisaTehnica = New DataTable("FisaTehnica")
            _tblFisaTehnica.Columns.Add("codFisaTehnica", System.Type.GetType("System.Int64"))
            _tblFisaTehnica.PrimaryKey = New DataColumn() {_tblFisaTehnica.Columns("codFisaTehnica")}
        End If

        Dim SQLstr As String = "SELECT codFisaTehnica, Denumire FROM FisaTehnica"
        ' Clearing first also removes the old -1 row, so inserting it again below does not collide
        ' with the key.
        _tblFisaTehnica.Clear()
        Try
            'Atasez adaptorul la tabela
            Dim da As SqlDataAdapter = New SqlDataAdapter(SQLstr, utilDB.dataBaseConnectionString)
            da.Fill(_tblFisaTehnica)

            'Adaug inregistrarea spatiu cu codFisaTehnica=-1
            Dim rowSpatiuFisaTehnica As DataRow = _tblFisaTehnica.NewRow()
            rowSpatiuFisaTehnica("codFisaTehnica") = -1
            rowSpatiuFisaTehnica("Denumire") = " "
            ' In the edit path, the blank choice is placed first in the list.
            _tblFisaTehnica.Rows.InsertAt(rowSpatiuFisaTehnica, 0)

            cboFisaTehnica.DataSource = _tblFisaTehnica
            cboFisaTehnica.DisplayMember = "Denumire"
            ' No sheet is selected yet; the Select Case after the reader picks it.
            cboFisaTehnica.ValueMember = "codFisaTehnica"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        'Determinarea unitatilor de masura pentru un echipament
        If _tblUM Is Nothing Then
            _tblUM = New DataTable("UM")
        End If
        _tblUM.Clear()
        SQLstr = "SELECT Simbol FROM UM"
        Try
            Dim da As SqlDataAdapter = New SqlDataAdapter(SQLstr, utilDB.dataBaseConnectionString)
            da.Fill(_tblUM)
            cboUMechip.DataSource = _tblUM
            cboUMechip.DisplayMember = "Simbol"
            cboUMechip.ValueMember = "Simbol"
        Catch ex As Exception
        End Try

        'En fill furnizori
        fillFurnizori(cboFurnizor)

        'Citire informatii existente pentru echipament
        Try
            Dim commandSQL As SqlCommand
            Select Case _sursa
                Case enum_Sursa.modifechipament
                    ' Inner joins with PretEchipament and the group link return no row when the
                    ' equipment lacks a price or a group. The fields then keep their defaults.
                    ' With several price rows, the loop below runs once per row, and the last row
                    ' read wins.
                    SQLstr = "SELECT     Echipamente.Simbol, Echipamente.Denumire, Echipamente.UM, PretEchipament.Data, PretEchipament.Moneda, PretEchipament.Pret, Echipamente.codPartener, " & vbCrLf & _
                            "                      Echipamente.pretAlteCheltMoneda, Echipamente.pretManoperaMoneda, Echipamente.pretAlteChelt, Echipamente.pretManopera, " & vbCrLf & _
                            "                      Link_Echipamente_GrupEchipamente.codGrupEchipamente" & vbCrLf & _
                            "FROM         Echipamente INNER JOIN" & vbCrLf & _
                            "                      PretEchipament ON Echipamente.codEchipament = PretEchipament.codEchipament INNER JOIN" & vbCrLf & _
                            "                      Link_Echipamente_GrupEchipamente ON Echipamente.codEchipament = Link_Echipamente_GrupEchipamente.codEchipamente" & vbCrLf & _
                            "WHERE     (Echipamente.codEchipament = " & CStr(_codResursa) & ")"
                Case enum_Sursa.modifechipamentlistaechipatasata
                    ' Reads from the attached list, matching structure and position too. The left
                    ' join on the partner name fills codPartenerSurse only when a partner with the
                    ' same Denumire exists.
                    SQLstr = "SELECT     Echipament.Simbol, Echipament.Denumire, Echipament.UM, Echipament.DataPret AS Data, Echipament.Moneda, Echipament.Pret, Echipament.codPartener, " & vbCrLf & _
                            "                      Echipament.DenumirePartener, Echipament.DenumireFisa, Parteneri.codPartener AS codPartenerSurse" & vbCrLf & _
                            "FROM         Echipament LEFT OUTER JOIN" & vbCrLf & _
                            "                      Parteneri ON Echipament.DenumirePartener = Parteneri.Denumire" & vbCrLf & _
                            "WHERE     (Echipament.codEchipament = " & CStr(_codResursa) & ") AND (Echipament.codStructura = " & CStr(_codStructura) & ") AND (Echipament.Pozitie = " & CStr(_poz) & ")"

                Case Else
                    ' Any other _sursa stops here. The outer Catch shows the message, and no field
                    ' is loaded.
                    Throw New Exception("Caz incorect")
            End Select

            'Filarea grupelor
            FilareCboGrupeEchipament()

            ' The groups have just been filled, so codGrupEchipamente can be selected while the
            ' rows are read.
            commandSQL = New SqlCommand(SQLstr, New SqlConnection(utilDB.dataBaseConnectionString))
            ' The command waits as long as the connection string's connect timeout.
            commandSQL.CommandTimeout = commandSQL.Connection.ConnectionTimeout
            commandSQL.Connection.Open()
            Dim dataReader As SqlDataReader = Nothing
            Try
            dataReader = commandSQL.ExecuteReader()
            Do While dataReader.Read
                'Unitatea de masura
                cboUMechip.Text = dataReader.Item("UM").ToString

                'Simbol Echipament
                txtSimbolEchipament.Text = dataReader.Item("Simbol").ToString
                'se retine simbolul initial al echipamentului, pentru a facilita verificarea schimbarii codului initial, cand simbolul tuturor echipamentelor asemenea initial va trebui mutat
                _umEchipamentInitial = cboUMechip.Text

                'Denumire Echipament
                txtDenEchip.Text = dataReader.Item("Denumire").ToString
                'Se retine denumirea initiala a echipamentului, pentru a facilita verificarea schimbarii denumirii initiale, cand dentumirea din deviz si framentul de deviz trebuie modificate
                _denumireEchipamentInitiala = txtDenEchip.Text

                'Pretul esch.
                txtPretEchip.Text = dataReader.Item("Pret").ToString

                'Moneda echip.
                cboMonedaEchip.Text = dataReader.Item("Moneda").ToString

                'Furnizor echip.
                cboFurnizor.Tag = CLng(dataReader.Item("codPartener"))
                ' Tag keeps the stored code even when no list item matches it. verificaFurnizor
                ' and verificaPretEchipament fall back to Tag.
                cboFurnizor.SelectedValue = dataReader.Item("codPartener")

                'Categoria echipamentului
                Try
                    ' Only the catalogue query has codGrupEchipamente. For list rows, the missing
                    ' column raises IndexOutOfRangeException, which is ignored, so the category
                    ' stays as it was.
                    cboCategEchip.SelectedValue = dataReader.Item("codGrupEchipamente")
                Catch ex As IndexOutOfRangeException
                End Try

                ' SelectedValue is Nothing when the stored code is not among the loaded suppliers.
                If IsNothing(cboFurnizor.SelectedValue) Then
                    'Se incearca determinarea unei corespondente, cu alt tip de furnizor detinator de cod ... 
                    'apoi ... opearatia de determinare se poate face cu codul furnizorului sursei sau denumirea furnizorului sursei
                    If IsDBNull(dataReader.Item("codPartenerSurse")) Then
                        'Adaugare furnizor in tabela
                        Dim tblFirnizor As DataTable = cboFurnizor.DataSource
                        ' The supplier is added to the bound table under its stored code and the
                        ' row's partner name, so it becomes selectable.
                        Dim NewRowFurnizor As DataRow = tblFirnizor.NewRow
                        NewRowFurnizor("codPartener") = cboFurnizor.Tag
                        NewRowFurnizor("Denumire") = dataReader.Item("DenumirePartener").ToString
                        tblFirnizor.Rows.Add(NewRowFurnizor)

                        'Determinarea furnizorului
                        cboFurnizor.SelectedValue = cboFurnizor.Tag
                    Else
                        'se determina codul furnizorului...ex. fosta subunitate poate avea cod ?
                        cboFurnizor.Tag = CLng(dataReader.Item("codPartenerSurse"))
                        ' Otherwise the partner found by name supplies the code.
                        cboFurnizor.SelectedValue = dataReader.Item("codPartenerSurse")
                    End If

                End If

                'Data
                dtpDataEchip.Value = dataReader.Item("Data")

                ' List rows carry no labour or other-cost prices, so those fields and their labels
                ' are hidden.
                If _sursa = enum_Sursa.modifechipamentlistaechipatasata Then
                    txtPretEchipManPeOra.Visible = False
                    cboMonedaEchipCostMan.Visible = False
                    txtEchipAlteCheltPeOra.Visible = False
                    cboMonedaEchipCostDiv.Visible = False

                    Label148.Visible = False
                    Label146.Visible = False
                    Label145.Visible = False
                    Label147.Visible = False
                    Label144.Visible = False
                    Label143.Visible = False

                    ' The sheet name is kept in a local, because it is applied after the reader
                    ' has closed.
                    denumireFisaTehnicaPtTransferInDeviz = dataReader.Item("DenumireFisa").ToString
                    _denumireFurnizorEchipamentInitial = dataReader.Item("DenumirePartener").ToString
                Else
                    'Pret Manopera
                    txtPretEchipManPeOra.Text = dataReader.Item("pretManopera").ToString
                    ' Catalogue equipment also loads the labour and other-cost prices with their
                    ' currencies.
                    cboMonedaEchipCostMan.Text = dataReader.Item("pretManoperaMoneda").ToString

                    'Alte Costuri
                    txtEchipAlteCheltPeOra.Text = dataReader.Item("pretAlteChelt").ToString
                    cboMonedaEchipCostDiv.Text = dataReader.Item("pretAlteCheltMoneda").ToString
                End If
            Loop
            Finally
                ' The Finally block closes both the reader and the connection, whether the read
                ' succeeded or failed.
                If dataReader IsNot Nothing Then dataReader.Close()
                commandSQL.Connection.Close()
            End Try

            'citire fisa tehnica
            Select Case _sursa
                Case enum_Sursa.modifechipament
                    'Citire fisei tehnica daca exista
                    If CLng(executeScalar("SELECT COUNT(*) FROM Link_Echipamente_FisaTehnica WHERE codEchipament=" & CStr(_codResursa))) > 0 Then
                        Dim codFisaTehnica As Long = CLng(executeScalar("SELECT codFisaTehnica FROM Link_Echipamente_FisaTehnica WHERE codEchipament=" & CStr(_codResursa)))
                        cboFisaTehnica.SelectedValue = codFisaTehnica
                    End If
                Case enum_Sursa.modifechipamentlistaechipatasata
                    ' Attached list rows store the sheet name, not its code, so the sheet is
                    ' matched by text.
                    cboFisaTehnica.Text = denumireFisaTehnicaPtTransferInDeviz
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Editing uses btnPrev/btnFwd, so the wizard step buttons are hidden.
        btnBack.Visible = False
        btnNext.Visible = False
    End Sub

    ''' <summary>
    ''' Prepares a new price for existing equipment _codResursa. Its symbol, name, unit and sheet
    ''' are read one value at a time and locked. Any failure in these reads is ignored, and the
    ''' remaining reads are skipped.
    ''' </summary>
    Private Sub configFormAdaugarePretEchipament()
        'Adauga pret echipament
        'etapa de reconfigurare a formularului
        'Se pregateste o noua pagina pentru adaugat pret
        tabResurse.TabPages.Clear()
        tabResurse.TabPages.Add(tabEchipament)
        tabResurse.TabPages.Add(tabPretEchipament)
        ' The price page is selected, while the equipment page stays visible for reference.
        tabResurse.SelectedTab = tabPretEchipament

        btnBack.Visible = False
        btnNext.Visible = False

        Try
            txtSimbolEchipament.Text = executeScalar("SELECT Simbol FROM Echipamente WHERE codEchipament=" & CStr(_codResursa)).ToString
            txtSimbolEchipament.Enabled = False
            txtDenEchip.Text = executeScalar("SELECT Denumire FROM Echipamente WHERE codEchipament=" & CStr(_codResursa)).ToString
            txtDenEchip.Enabled = False
            cboUMechip.Text = executeScalar("SELECT UM FROM Echipamente WHERE codEchipament=" & CStr(_codResursa)).ToString
            cboUMechip.Enabled = False
            cboFisaTehnica.Text = executeScalar("SELECT Denumire FROM FisaTehnica INNER JOIN  Link_Echipamente_FisaTehnica ON FisaTehnica.codFisaTehnica = Link_Echipamente_FisaTehnica.codFisaTehnica  WHERE codEChipament=" & CStr(_codResursa)).ToString
            cboFisaTehnica.Enabled = False
        Catch ex As Exception
        End Try
        'Furnizor
        cboFurnizor1.Visible = False
        Label21.Visible = False
        Label64.Visible = False
        btnFurnNou1.Visible = False

        btnBack.Enabled = True
        ' Next is disabled and Finish enabled, so the price page is the last step.
        btnNext.Enabled = False
        btnOKFinish.Enabled = True

        'Pregatire moneda secundara
        cboMonedaEchip1.Text = "lei"

        'Pregatire obiect pentru adaugare in lista sau retetei
        If _sursa = enum_Sursa.addpretechipamentlistatasata Then
            ' When attaching the price to a list, the checkbox and the quantity field become
            ' visible.
            chkAdaugInReteta.Text = "Atasez pret"
            chkAdaugInReteta.Visible = True
            chkAdaugInReteta.Checked = True
            lblRetetaEchip.Visible = True
            lblRetetaEchip.Text = "Cantitate din lista echipamente"
            txtRetetaEchip1.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Loads price row _codPretResursa into the price page, which is the only page shown.
    ''' </summary>
    Private Sub configFormModificarePretEchipament()
        'Configuraea formularului pentru introducerea unui pret
        Dim myCommand As SqlCommand
        Dim myReader As SqlDataReader
        Dim SQLStr As String

        tabResurse.TabPages.Clear()
        tabResurse.TabPages.Add(tabPretEchipament)
        tabResurse.SelectedTab = tabPretEchipament

        ' Suppliers are loaded before reading, so the stored codPartener can be selected.
        fillFurnizori(cboFurnizor1)

        SQLStr = "SELECT Data,Pret, Moneda,codPartener FROM PretEchipament INNER JOIN Echipamente ON PretEchipament.codEchipament = Echipamente.codEchipament WHERE codPretEchipament=" & _codPretResursa
        myCommand = New SqlCommand(SQLStr, New SqlConnection(dataBaseConnectionString))
        Try
            myCommand.Connection.Open()

            myReader = myCommand.ExecuteReader()
            Try
                'Pret
                If myReader.Read Then
                    txtPretEchip1.Text = myReader.Item("Pret").ToString

                    'Moneda echipament
                    cboMonedaEchip1.Text = myReader.Item("Moneda").ToString

                    'se determina furnizorul
                    cboFurnizor1.SelectedValue = CLng(myReader.Item("codPartener"))

                    'Data
                    dtpDataEchip1.Text = myReader.Item("Data").ToString
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' The reader is closed in the inner Finally and the connection in the outer one.
                myReader.Close()
            End Try
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            myCommand.Connection.Close()
        End Try

        btnBack.Visible = False
        btnNext.Visible = False
        btnOKFinish.Enabled = True
    End Sub

    ''' <summary>
    ''' Loads into the shared supplier table every partner whose Atribute contains F, ordered by
    ''' name, and binds it to the given combo. Both supplier combos use this one table, so a refill
    ''' for one also changes the rows of the other.
    ''' </summary>
    Private Sub fillFurnizori(ByRef comboBoxFurnizor As System.Windows.Forms.ComboBox)
        ' The Int64 key column is added only once, when the table is first created.
        If _tblFurnizori Is Nothing Then
            _tblFurnizori = New DataTable("Furnizori")
            _tblFurnizori.Columns.Add("codPartener", System.Type.GetType("System.Int64"))
            _tblFurnizori.PrimaryKey = New DataColumn() {_tblFurnizori.Columns("codPartener")}
        Else
            ' Clearing also drops any supplier added by hand in configFormModifEchipament.
            _tblFurnizori.Clear()
        End If

        Dim SQLstr As String = "SELECT codPartener, Denumire FROM Parteneri WHERE Atribute LIKE '%F%' ORDER BY Denumire"
        Try
            'Atasez adaptorul la tabela
            Dim da As SqlDataAdapter = New SqlDataAdapter(SQLstr, dataBaseConnectionString)
            da.Fill(_tblFurnizori)

            comboBoxFurnizor.DataSource = _tblFurnizori
            comboBoxFurnizor.DisplayMember = "Denumire"
            comboBoxFurnizor.ValueMember = "codPartener"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Checks that the text is unique in the column named by numeCamp, ignoring case through LOWER.
    ''' The current equipment is excluded, and only the selected supplier is searched. For numeCamp
    ''' Simbol, _codResursa 5 and supplier 3, the filter ends in "AND codEchipament &lt;&gt; 5 AND
    ''' codPartener = 3". Any result not listed returns False.
    ''' </summary>
    Private Function verificaSimbolDenumireEchipament(ByVal txtDenEchip As TextBox, ByVal numeCamp As String) As Boolean
        Dim idFurnizorEchip As String
        Dim sqlstr As String
        sqlstr = "LOWER(" & numeCamp & ") = '" & OptimizareStrForSql(txtDenEchip.Text.ToLower, True) & "'"
        If _codResursa <> -1 Then sqlstr = sqlstr & " AND codEchipament <> " & CStr(_codResursa)
        idFurnizorEchip = cboFurnizor.SelectedValue.ToString
        ' Supplier "-1" adds no supplier condition, so all suppliers are searched.
        If idFurnizorEchip <> "-1" Then sqlstr = sqlstr & " AND codPartener = " & idFurnizorEchip

        '.ToUpper să nu mai fie luat în considerare la Oracle !
        Select Case Validare.isUnic(txtDenEchip.Text, "Echipamente", sqlstr)
            Case Validare.RaspunsUnicitate.Da
                ErrorProvider1.SetError(txtDenEchip, "")
                Return True
            Case Validare.RaspunsUnicitate.Void
                ErrorProvider1.SetError(txtDenEchip, "Trebuie sa introduceti '" & numeCamp & "' pentru echipament!")
                Return False
            Case Validare.RaspunsUnicitate.Exista
                ErrorProvider1.SetError(txtDenEchip, "Exista deja!")
                Return False
            ' A check that could not run still returns True, so saving goes on while the message
            ' stays on the control.
            Case Validare.RaspunsUnicitate.Eroare
                ErrorProvider1.SetError(txtDenEchip, "Nu s-a verificat unicitatea!")
                Return True
        End Select
    End Function
    ''' <summary>
    ''' SelectedIndex -1 covers both an empty combo and typed text that matches no unit.
    ''' </summary>
    Private Function verificaUMEchipament(ByVal cboUMechip As System.Windows.Forms.ComboBox) As Boolean
        If cboUMechip.SelectedIndex = -1 Then
            ErrorProvider1.SetError(cboUMechip, "Trebuie sa alegeti o UM!")
            Return False
        Else
            ErrorProvider1.SetError(cboUMechip, "")
            Return True
        End If
    End Function
    ''' <summary>
    ''' Rejects prices that are not numbers, are negative or are zero. Every other result goes to a
    ''' uniqueness check for the same equipment, price and currency. The currency always comes from
    ''' cboMonedaEchip1. A uniqueness result not listed returns False.
    ''' </summary>
    Private Function verificaPretEchipament(ByVal txtPretEchip As TextBox, ByVal cboFurnizor As System.Windows.Forms.ComboBox) As Boolean
        Dim idFurnizorEchip As Long
        Dim sqlstr As String
        Select Case Validare.isDecimal(txtPretEchip.Text)
            Case Validare.RaspunsNumeric.NEnumeric
                ErrorProvider1.SetError(txtPretEchip, "Pretul trebuie sa fie un numar real!")
                Return False
            Case Validare.RaspunsNumeric.Negativ, Validare.RaspunsNumeric.Nul
                ErrorProvider1.SetError(txtPretEchip, "Pretul trebuie sa fie un numar real pozitiv!")
                Return False
            Case Else
                If Not IsNothing(cboFurnizor.SelectedValue) Then
                    idFurnizorEchip = Optim.getLongValue(cboFurnizor.SelectedValue)
                ElseIf Not IsNothing(cboFurnizor.Tag) Then
                    idFurnizorEchip = Optim.getLongValue(cboFurnizor.Tag)
                End If
                ' Replace doubles any single quote in the currency, so the SQL literal stays
                ' closed.
                sqlstr = "codEchipament=" & CStr(_codResursa) & " AND Pret=" & _
                         VirgulaInPunctDec(Optim.getDecimalValue(Optim.FormatareNumar(txtPretEchip.Text))) & " AND Moneda='" & _
                         Replace(cboMonedaEchip1.Text, "'", "''") & "' "
                ' When editing a price, its own row is excluded, so keeping the value unchanged is
                ' not a duplicate.
                If _sursa = enum_Sursa.modifpretechipament Then sqlstr = sqlstr & " AND codPretEchipament<>" & _codPretResursa
                Select Case Validare.isUnic(" ", "PretEchipament", sqlstr)
                    Case Validare.RaspunsUnicitate.Da
                        ErrorProvider1.SetError(txtPretEchip, "")
                        Return True
                    Case Validare.RaspunsUnicitate.Exista
                        ErrorProvider1.SetError(txtPretEchip, "Exista deja un pret cu aceasta valoare pentru echipamentul selectat!")
                        Return False
                    Case Validare.RaspunsUnicitate.Eroare
                        ErrorProvider1.SetError(txtPretEchip, "Nu se poate verifica unicitatea pretului!")
                        Return True
                End Select
        End Select
    End Function
    Private Function verificaMonedaEchipament(ByVal cboMonedaEchip As System.Windows.Forms.ComboBox) As Boolean
        If cboMonedaEchip.SelectedIndex = -1 Then
            ErrorProvider1.SetError(cboMonedaEchip, "Trebuie sa alegeti o moneda!")
            Return False
        Else
            ErrorProvider1.SetError(cboMonedaEchip, "")
            Return True
        End If
    End Function

    ''' <summary>
    ''' Rejects a date on which this equipment already has a price. DATEDIFF by day being 0 means
    ''' the same calendar day, whatever the time.
    ''' </summary>
    Private Function verificaDataEchipament(ByVal dtpDataEchip As System.Windows.Forms.DateTimePicker, ByVal cboFurnizor As System.Windows.Forms.ComboBox) As Boolean
        Dim sqlstr As String
        If _codResursa <> -1 Then
            sqlstr = "codEchipament = " & CStr(_codResursa) & " AND " & "DATEDIFF(day,Data," & DataInString(dtpDataEchip.Value) & ") = 0 "
            If _sursa = enum_Sursa.modifpretechipament Then sqlstr = sqlstr & " AND codPretEchipament<>" & _codPretResursa
            Select Case Validare.isUnic(" ", "PretEchipament", sqlstr)
                ' Every answer except Exista, including Eroare, accepts the date.
                Case Is <> Validare.RaspunsUnicitate.Exista
                    ErrorProvider1.SetError(dtpDataEchip, "")
                    Return True
                Case Validare.RaspunsUnicitate.Exista
                    ErrorProvider1.SetError(dtpDataEchip, "Exista deja un pret la aceasta data pentru acest echipament!")
                    Return False
            End Select
        Else
            ' _codResursa -1 means the equipment is new and has no prices yet, so there is nothing
            ' to compare.
            Return True
        End If
    End Function

    ''' <summary>
    ''' A supplier counts as chosen when either an item is selected or Tag holds a stored code.
    ''' </summary>
    Private Function verificaFurnizor(ByVal cboFurnizor As System.Windows.Forms.ComboBox) As Boolean
        If cboFurnizor.SelectedIndex = -1 AndAlso IsNothing(cboFurnizor.Tag) Then
            ErrorProvider1.SetError(cboFurnizor, "Trebuie sa algeti un furnizor!")
            Return False
        Else
            ErrorProvider1.SetError(cboFurnizor, "")
            Return True
        End If
    End Function

    ''' <summary>
    ''' Accepts only a positive number. A result with no Case returns False.
    ''' </summary>
    Private Function verificaCantitate(ByVal txt As System.Windows.Forms.TextBox) As Boolean
        Select Case Validare.isDecimal(txt.Text)
            Case Validare.RaspunsNumeric.Pozitiv
                ErrorProvider1.SetError(txt, "")
                Return True
            Case Validare.RaspunsNumeric.Void
                ErrorProvider1.SetError(txt, "Trebuie sa introduceti o cantitate!")
                Return False
            Case Validare.RaspunsNumeric.Negativ, Validare.RaspunsNumeric.Nul
                ErrorProvider1.SetError(txt, "Trebuie sa introduceti o cantitate pozitiva!")
                Return False
            Case Validare.RaspunsNumeric.NEnumeric
                ErrorProvider1.SetError(txt, "Trebuie sa introduceti o valoare numerica")
                Return False
        End Select
    End Function


End Class
