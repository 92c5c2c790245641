' Dialog that loads the Denumire, Simbol and UM of one row from Indicatoare, Capitole, Variante or
' NormaCompusa and writes edited Denumire and Simbol back; the other tipResursa modes only reshape
' the form and hand their input to the caller through the read-only properties. Setup is deferred
' to a one-shot timer after Load, so MySetup queries the UM table and the record only after the
' form exists. Saving runs Salveaza, which normalises the text, refuses when the record or rows
' under it carry a codUtilizator other than the connected user, refuses when a sibling under the
' same parent already has the name or symbol, then runs the UPDATE in a transaction with three
' triggers disabled. ExistaCopiiBlocati creates the shared _cnn that ExistaDejaInParinte then
' uses, so that call order must be kept. Any close is refused while btnCancel is disabled.
Option Compare Text

Imports GarneTo.Utilitare

Public Class frmModificareIndicator

    ''' <summary>
    ''' Chooses which table MySetup reads, which checks Salveaza runs and how btnOK closes;
    ''' indicator, capitol, varianta and normaCompusa name rows edited in place, while the remaining
    ''' values only change the layout or collect input.
    ''' </summary>
    Public Enum tipResursa
        indicator
        capitol
        varianta
        normaCompusa
        grupareResurseDeviz
        comasareActivitati
        modificareResurseDeviz
        adaugarenormacompusa
    End Enum

    ''' <summary>
    ''' Fixed by the constructor and read by every Select Case in the form.
    ''' </summary>
    Private _tip As tipResursa
    ''' <summary>
    ''' Key of the edited row; for adaugarenormacompusa ExistaDejaInParinte uses it as the
    ''' codArticol under which the new name is checked, and the one-argument constructor leaves it
    ''' 0.
    ''' </summary>
    Private _cod As Long
    
    ''' <summary>
    ''' Created in ExistaCopiiBlocati and reused by ExistaDejaInParinte; it is never opened in this
    ''' form, and SqlDataAdapter.Fill opens and closes a closed connection on its own.
    ''' </summary>
    Private _cnn As SqlClient.SqlConnection
    ''' <summary>
    ''' Set only after a committed UPDATE in Salvare; modes that return True early from Salvare
    ''' leave it False.
    ''' </summary>
    Private _salvat As Boolean = False
    ''' <summary>
    ''' State given to btnApply at the end of MySetup, because filling the text boxes raises the
    ''' change handlers that switch btnApply on.
    ''' </summary>
    Private _applyEnabled As Boolean = False
    Public ReadOnly Property salvat() As Boolean
        Get
            Return _salvat
        End Get
    End Property
    ''' <summary>
    ''' Disabling btnCancel also makes FormClosing refuse every close, so a caller that sets False
    ''' relies on btnOK, which enables it again before closing.
    ''' </summary>
    Public WriteOnly Property cancelEnabled() As Boolean
        Set(ByVal value As Boolean)
            btnCancel.Enabled = value
        End Set
    End Property
    Public WriteOnly Property applyEnabled() As Boolean
        Set(ByVal value As Boolean)
            _applyEnabled = value
        End Set
    End Property
    Public ReadOnly Property Denumire() As String
        Get
            Return txtDenumire.Text
        End Get
    End Property
    Public ReadOnly Property UM() As String
        Get
            Return cmbUm.Text
        End Get
    End Property
    Public ReadOnly Property Simbol() As String
        Get
            Return txtSimbol.Text
        End Get
    End Property
    Public ReadOnly Property cantitateInDeviz() As Decimal
        Get
            Return txtCantitateInDeviz.Valoare
        End Get
    End Property
    ''' <summary>
    ''' Form for an existing row, identified by cod, of the table chosen by tip.
    ''' </summary>
    Public Sub New(ByVal tip As tipResursa, ByVal cod As Long)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitComunConstructori()

        _tip = tip

        _cod = cod

    End Sub

    ''' <summary>
    ''' For modes with no row to load; _cod stays 0, which MySetup would put into its WHERE clause
    ''' if tip named a table.
    ''' </summary>
    Public Sub New(ByVal tip As tipResursa)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitComunConstructori()

        _tip = tip

        _cod = 0

    End Sub
    ''' <summary>
    ''' Shared by both constructors; gives the three editable inputs the editable-table colour.
    ''' </summary>
    Private Sub InitComunConstructori()
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        txtDenumire.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtSimbol.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtCantitateInDeviz.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
    End Sub
    ''' <summary>
    ''' Called once from Timer1_Tick. Binds cmbUm to every UM row, then either reshapes the form for
    ''' the non-table modes and stops, or loads Denumire, Simbol and UM of row _cod from the chosen
    ''' table.
    ''' </summary>
    Public Sub MySetup()

        Dim adpUm As New SqlClient.SqlDataAdapter("", utilDB.dataBaseConnectionString)
        Dim tabUm As New DataTable

        ' The same adapter is reused below for the record query by changing only its command text.
        adpUm.SelectCommand.CommandText = "SELECT * FROM UM"
        adpUm.Fill(tabUm)
        cmbUm.DisplayMember = "Simbol"
        cmbUm.DataSource = tabUm


        Dim sqlstr As String

        ' The table cases only build the query; the shared loading code after End Select runs for
        ' those four cases alone.
        Select Case _tip
            Case tipResursa.indicator
                sqlstr = "SELECT * FROM Indicatoare WHERE codIndicator=" + _cod.ToString
            Case tipResursa.capitol
                sqlstr = "SELECT * FROM Capitole WHERE codCapitol=" + _cod.ToString

            Case tipResursa.varianta
                sqlstr = "SELECT * FROM Variante WHERE codVarianta=" + _cod.ToString

            Case tipResursa.normaCompusa
                sqlstr = "SELECT * FROM NormaCompusa WHERE codNormaCompusa=" + _cod.ToString

            ' No record and no layout change; btnApply keeps its designer state.
            Case tipResursa.modificareResurseDeviz
                Exit Sub

            Case tipResursa.adaugarenormacompusa
                btnApply.Enabled = False
                btnApply.Visible = False

                Exit Sub

            ' Grouping shows both destination boxes and the quantity field; Salvare later requires
            ' one box to be ticked.
            Case tipResursa.grupareResurseDeviz
                chkInlocuiesteInDeviz.Visible = True
                chkAdaugaInIndicatoare.Visible = True
                Label1.Visible = True
                txtCantitateInDeviz.Visible = True
                btnApply.Enabled = False
                btnApply.Visible = False
                Exit Sub

            ' Only the quantity is shown; the destination boxes stay hidden and are not checked in
            ' Salvare for this mode.
            Case tipResursa.comasareActivitati
                chkInlocuiesteInDeviz.Visible = False
                chkAdaugaInIndicatoare.Visible = False
                Label1.Visible = True
                txtCantitateInDeviz.Visible = True
                btnApply.Enabled = False
                btnApply.Visible = False
                Exit Sub

            Case Else
                Exit Sub
        End Select

        adpUm.SelectCommand.CommandText = sqlstr
        Dim tab As New DataTable
        tab.Clear()
        adpUm.Fill(tab)

        ' Precondition: a row with key _cod exists, otherwise Rows(0) throws.
        Dim r As DataRow = tab.Rows(0)
        txtDenumire.Text = r("Denumire").ToString
        txtSimbol.Text = r("Simbol").ToString
        ' Reading a column the table lacks throws, so a record with no UM column hides the UM
        ' panel and ends setup early, still restoring btnApply.
        Try
            cmbUm.Text = r("UM").ToString
        Catch ex As Exception
            panUM.Visible = False
            btnApply.Enabled = _applyEnabled
            Exit Sub
        End Try

        ' When the stored UM is not among the UM rows, a row holding only Simbol is appended so
        ' the combo can show it; e.g. a stored value mc missing from UM adds one item mc to tabUm,
        ' not to the database.
        Dim drU() As DataRow = tabUm.Select("Simbol='" + r("UM").ToString + "'")
        If drU.Length = 0 Then
            Dim rUm As DataRow = tabUm.NewRow
            rUm("Simbol") = r("UM").ToString
            tabUm.Rows.Add(rUm)
        End If

        ' Set again after the possible append, because the first assignment could not select an
        ' item that was not yet in the list.
        cmbUm.Text = r("UM").ToString

        ' Last step, after every assignment above has raised the change handlers.
        btnApply.Enabled = _applyEnabled
    End Sub

    ''' <summary>
    ''' Only btnCancel decides, for the close box and for DialogResult assignments alike, which is
    ''' why btnOK enables btnCancel before setting DialogResult.
    ''' </summary>
    Private Sub frmModificareIndicator_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If btnCancel.Enabled Then
            e.Cancel = False
        Else
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Defers MySetup to the first tick so the database work starts after Load has finished.
    ''' </summary>
    Private Sub frmModificareIndicator_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled first so MySetup runs only once.
        Timer1.Enabled = False
        MySetup()
    End Sub

    ''' <summary>
    ''' Any edit marks unsaved changes; btnCancel reads this flag to ask before discarding.
    ''' </summary>
    Private Sub txt__TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDenumire.TextChanged, txtSimbol.TextChanged
        btnApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Selection, value and typed text changes all count as edits, like the text box handler.
    ''' </summary>
    Private Sub cmbUm_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbUm.SelectedIndexChanged, cmbUm.SelectedValueChanged, cmbUm.TextChanged
        btnApply.Enabled = True
    End Sub
    ''' <summary>
    ''' Runs the checks in a fixed order and returns False at the first failure, leaving btnApply
    ''' enabled; FormatareText must precede the duplicate check and the UPDATE because both embed
    ''' the text box contents, and btnApply is disabled only after Salvare succeeds.
    ''' </summary>
    Private Function Salveaza() As Boolean
        ' A name of only spaces counts as empty.
        If txtDenumire.Text.Trim = "" Then
            ErrorProvider1.SetError(txtDenumire, "Trebuie sa introduceti o denumire!")

            Return False
        End If
        FormatareText()

        ' Must run before ExistaDejaInParinte, which uses the _cnn created here.
        If ExistaCopiiBlocati() Then
            Return False
        End If

        If ExistaDejaInParinte() Then
            Return False
        End If


        If Not Salvare() Then
            Return False
        End If

        btnApply.Enabled = False

        Return True
    End Function

    ''' <summary>
    ''' Replaces both texts in place with the utilDB.OptimizareStrForSql result, so the boxes show
    ''' what is stored, and clears error icons left by an earlier attempt.
    ''' </summary>
    Private Sub FormatareText()
        txtDenumire.Text = utilDB.OptimizareStrForSql(txtDenumire.Text, True)
        txtSimbol.Text = utilDB.OptimizareStrForSql(txtSimbol.Text, True)

        ErrorProvider1.SetError(txtDenumire, "")
        ErrorProvider1.SetError(txtSimbol, "")

    End Sub

    ''' <summary>
    ''' Counts rows with a codUtilizator set to someone other than the connected user: for indicator
    ''' and capitol the record plus every Capitole, Articole, Variante and NormaCompusa row reached
    ''' through the joins, for varianta and normaCompusa the record alone. Each UNION ALL branch
    ''' tags its rows with a Tip from 1 to 5. When any exist, a second query groups the counts by
    ''' Tip into a message and True stops the save.
    ''' </summary>
    Private Function ExistaCopiiBlocati() As Boolean
        'returns true daca exista si false daca nu
        'afiseaza mesaj despre cate resurse sunt blocate si tipul resursei

        Dim sqlstr, selectstr As String
        Dim userId As Long = clsConstante.codUtilizatorConectat
        selectstr = ""

        Select Case _tip
            Case tipResursa.indicator
                ' Five branches: the indicator itself, then its capitole, articole, variante and
                ' norme compuse through successively deeper joins.
                selectstr = "   SELECT Indicatoare.codIndicator AS cod, 1 AS Tip " + vbCrLf + _
                            "   FROM Indicatoare " + vbCrLf + _
                            "   WHERE (NOT (Indicatoare.codUtilizator IS NULL) AND Indicatoare.codUtilizator<>" + userId.ToString + ")" + vbCrLf + _
                            "       AND Indicatoare.codIndicator=" + _cod.ToString + vbCrLf + _
                            " UNION ALL" + vbCrLf + _
                            "   SELECT Capitole.codCapitol AS cod, 2 AS Tip " + vbCrLf + _
                            "   FROM Indicatoare INNER JOIN Capitole ON Indicatoare.codIndicator = Capitole.codIndicator" + vbCrLf + _
                            "   WHERE (NOT (Capitole.codUtilizator IS NULL) AND Capitole.codUtilizator<>" + userId.ToString + ")" + vbCrLf + _
                            "       AND Indicatoare.codIndicator=" + _cod.ToString + vbCrLf + _
                            " UNION ALL" + vbCrLf + _
                            "   SELECT Articole.codArticol AS cod, 3 AS Tip " + vbCrLf + _
                            "   FROM (Indicatoare INNER JOIN Capitole ON Indicatoare.codIndicator=Capitole.codIndicator) " + vbCrLf + _
                            "       INNER JOIN Articole ON Articole.codCapitol=Capitole.codCapitol" + vbCrLf + _
                            "   WHERE (NOT (Articole.codUtilizator IS NULL) AND Articole.codUtilizator<>" + userId.ToString + ")" + vbCrLf + _
                            "       AND Indicatoare.codIndicator=" + _cod.ToString + vbCrLf + _
                            " UNION ALL" + vbCrLf + _
                            "   SELECT Variante.codVarianta AS cod, 4 AS Tip " + vbCrLf + _
                            "   FROM ((Indicatoare INNER JOIN Capitole ON Indicatoare.codIndicator=Capitole.codIndicator) " + vbCrLf + _
                            "       INNER JOIN Articole ON Articole.codCapitol=Capitole.codCapitol) " + vbCrLf + _
                            "       INNER JOIN Variante ON Variante.codArticol=Articole.codArticol " + vbCrLf + _
                            "   WHERE (NOT (Variante.codUtilizator IS NULL) AND Variante.codUtilizator<>" + userId.ToString + ")" + vbCrLf + _
                            "       AND Indicatoare.codIndicator=" + _cod.ToString + vbCrLf + _
                            "UNION ALL " + vbCrLf + _
                            "   SELECT NormaCompusa.codNormaCompusa AS cod, 5 AS Tip " + vbCrLf + _
                            "   FROM ((Indicatoare INNER JOIN Capitole ON Indicatoare.codIndicator=Capitole.codIndicator) " + vbCrLf + _
                            "       INNER JOIN Articole ON Articole.codCapitol=Capitole.codCapitol) " + vbCrLf + _
                            "       INNER JOIN NormaCompusa ON NormaCompusa.codArticol=Articole.codArticol " + vbCrLf + _
                            "   WHERE (NOT (NormaCompusa.codUtilizator IS NULL) AND NormaCompusa.codUtilizator<>" + userId.ToString + ")" + vbCrLf + _
                            "       AND Indicatoare.codIndicator=" + _cod.ToString

            ' Same pattern one level lower, without the Indicatoare branch.
            Case tipResursa.capitol
                selectstr = "   SELECT Capitole.codCapitol AS cod, 2 AS Tip " + vbCrLf + _
                            "   FROM Capitole" + vbCrLf + _
                            "   WHERE (NOT (Capitole.codUtilizator IS NULL) AND Capitole.codUtilizator<>" + userId.ToString + ")" + vbCrLf + _
                            "       AND Capitole.codCapitol=" + _cod.ToString + vbCrLf + _
                            " UNION ALL" + vbCrLf + _
                            "   SELECT Articole.codArticol AS cod, 3 AS Tip " + vbCrLf + _
                            "   FROM Capitole " + vbCrLf + _
                            "       INNER JOIN Articole ON Articole.codCapitol=Capitole.codCapitol" + vbCrLf + _
                            "   WHERE (NOT (Articole.codUtilizator IS NULL) AND Articole.codUtilizator<>" + userId.ToString + ")" + vbCrLf + _
                            "       AND Capitole.codCapitol=" + _cod.ToString + vbCrLf + _
                            " UNION ALL" + vbCrLf + _
                            "   SELECT Variante.codVarianta AS cod, 4 AS Tip " + vbCrLf + _
                            "   FROM (Capitole " + vbCrLf + _
                            "       INNER JOIN Articole ON Articole.codCapitol=Capitole.codCapitol) " + vbCrLf + _
                            "       INNER JOIN Variante ON Variante.codArticol=Articole.codArticol " + vbCrLf + _
                            "   WHERE (NOT (Variante.codUtilizator IS NULL) AND Variante.codUtilizator<>" + userId.ToString + ")" + vbCrLf + _
                            "       AND Capitole.codCapitol=" + _cod.ToString + vbCrLf + _
                            " UNION ALL" + vbCrLf + _
                            "   SELECT NormaCompusa.codNormaCompusa AS cod, 5 AS Tip " + vbCrLf + _
                            "   FROM (Capitole " + vbCrLf + _
                            "       INNER JOIN Articole ON Articole.codCapitol=Capitole.codCapitol) " + vbCrLf + _
                            "       INNER JOIN NormaCompusa ON NormaCompusa.codArticol=Articole.codArticol " + vbCrLf + _
                            "   WHERE (NOT (NormaCompusa.codUtilizator IS NULL) AND NormaCompusa.codUtilizator<>" + userId.ToString + ")" + vbCrLf + _
                            "       AND Capitole.codCapitol=" + _cod.ToString

            Case tipResursa.varianta
                selectstr = "   SELECT Variante.codVarianta AS cod, 4 AS Tip " + vbCrLf + _
                            "   FROM Variante" + vbCrLf + _
                            "   WHERE (NOT (Variante.codUtilizator IS NULL) AND Variante.codUtilizator<>" + userId.ToString + ")" + vbCrLf + _
                            "       AND Variante.codVarianta=" + _cod.ToString

            Case tipResursa.normaCompusa
                selectstr = "   SELECT NormaCompusa.codNormaCompusa AS cod, 5 AS Tip " + vbCrLf + _
                            "   FROM NormaCompusa" + vbCrLf + _
                            "   WHERE (NOT (NormaCompusa.codUtilizator IS NULL) AND NormaCompusa.codUtilizator<>" + userId.ToString + ")" + vbCrLf + _
                            "       AND NormaCompusa.codNormaCompusa=" + _cod.ToString


            ' Exit Function returns False, so these modes never count as locked.
            Case tipResursa.grupareResurseDeviz
                Exit Function

            Case tipResursa.modificareResurseDeviz
                Exit Function
            ' No lock query, but _cnn is still created because ExistaDejaInParinte queries for
            ' this mode.
            Case tipResursa.adaugarenormacompusa
                _cnn = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
                Exit Function

            ' Unlisted values return True, which blocks the save.
            Case Else
                Return True

        End Select

        ' The derived table needs an alias in SQL Server; e.g. a capitol with one foreign-locked
        ' Articol and two such Variante gives 3.
        sqlstr = "SELECT COUNT(cod) FROM (" + selectstr + ") AS xxxxxx"
        _cnn = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim i As Integer = CInt(utilDB.executeScalar(sqlstr, _cnn))

        If i <> 0 Then
            'exista blocaje
            sqlstr = "SELECT COUNT(cod) AS NrBlocate, Tip FROM (" + selectstr + ") AS xxxxxx GROUP BY Tip"
            ' Same union grouped by Tip; the example above gives the rows (1, Tip 3) and (2, Tip
            ' 4), each becoming one line of the message.
            Dim adp As New SqlClient.SqlDataAdapter(sqlstr, _cnn)
            Dim tab As New DataTable
            tab.Clear()
            adp.Fill(tab)
            sqlstr = "Un numar de:" + vbCrLf

            For Each rowTab As DataRow In tab.Select
                ' Tip matches the constant written in each UNION branch; any other value adds no
                ' line.
                Select Case CInt(rowTab("Tip"))

                    Case 1
                        sqlstr += "      " + CStr(rowTab("NrBlocate")) + " indicatoare" + vbCrLf
                    Case 2
                        sqlstr += "      " + CStr(rowTab("NrBlocate")) + " capitole" + vbCrLf
                    Case 3
                        sqlstr += "      " + CStr(rowTab("NrBlocate")) + " articole" + vbCrLf
                    Case 4
                        sqlstr += "      " + CStr(rowTab("NrBlocate")) + " variante" + vbCrLf
                    Case 5
                        sqlstr += "      " + CStr(rowTab("NrBlocate")) + " norme compuse" + vbCrLf
                    Case Else

                End Select
            Next
            sqlstr += " sunt blocate de alti utilizatori din retea. " + vbCrLf
            sqlstr += " Modificarea nu este posibila deoarece aceste resurse trebuie sa fie blocate de dumneavoastra sau neblocate."

            ' The message lists only the Tip values found, then True tells Salveaza to stop.
            MsgBox(sqlstr)

            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Finds the parent key of the edited row (codColectie for Indicatoare, codIndicator for
    ''' Capitole, Articole.codCapitol for Variante and NormaCompusa) and loads other rows under that
    ''' parent with the same Denumire or Simbol. Variante and NormaCompusa are thus compared across
    ''' the whole capitol, not only their own Articol. Each matching field gets an error icon and
    ''' True is returned if any row was found.
    ''' </summary>
    Private Function ExistaDejaInParinte() As Boolean
        ''verifica daca exista deja in resursa parinte o resursa de acelasi tip cu denumire si / sau simbol identic
        ''returwneaza true daca exista si false daca nu


        Dim sqlstr As String
        Dim cod As Long

        Select Case _tip
            Case tipResursa.indicator
                ' Parent lookups run on the connection created by ExistaCopiiBlocati.
                cod = CLng(utilDB.executeScalar("SELECT codColectie FROM Indicatoare WHERE codIndicator=" + _cod.ToString, _cnn))
                ' Excludes the edited row itself, so saving an unchanged name or symbol is not a
                ' duplicate.
                sqlstr = "SELECT * " + vbCrLf + _
                        "FROM Indicatoare " + vbCrLf + _
                        "WHERE codColectie=" + cod.ToString + " AND codIndicator<>" + _cod.ToString + "  " + vbCrLf + _
                        "   AND (Denumire='" + txtDenumire.Text + "' OR Simbol='" + txtSimbol.Text + "')"


            Case tipResursa.capitol
                cod = CLng(utilDB.executeScalar("SELECT codIndicator FROM Capitole WHERE codCapitol=" + _cod.ToString, _cnn))
                sqlstr = "SELECT * " + vbCrLf + _
                            "FROM Capitole " + vbCrLf + _
                            "WHERE codIndicator=" + cod.ToString + " AND codCapitol<>" + _cod.ToString + "  " + vbCrLf + _
                            "   AND (Denumire='" + txtDenumire.Text + "' OR Simbol='" + txtSimbol.Text + "')"

            Case tipResursa.varianta
                cod = CLng(utilDB.executeScalar("SELECT Articole.codCapitol FROM Variante INNER JOIN Articole ON Variante.codArticol = Articole.codArticol WHERE Variante.codVarianta=" + _cod.ToString, _cnn))
                sqlstr = "SELECT Variante.* " + vbCrLf + _
                    "FROM Variante INNER JOIN Articole ON Variante.codArticol = Articole.codArticol" + vbCrLf + _
                    "WHERE Articole.codCapitol=" + cod.ToString + " AND Variante.codVarianta<>" + _cod.ToString + "  " + vbCrLf + _
                    "   AND (Variante.Denumire='" + txtDenumire.Text + "' OR Variante.Simbol='" + txtSimbol.Text + "')"

            Case tipResursa.normaCompusa
                cod = CLng(utilDB.executeScalar("SELECT Articole.codCapitol FROM NormaCompusa INNER JOIN Articole ON NormaCompusa.codArticol = Articole.codArticol  WHERE NormaCompusa.codNormaCompusa=" + _cod.ToString, _cnn))
                sqlstr = "SELECT NormaCompusa.* " + vbCrLf + _
                    "FROM NormaCompusa INNER JOIN Articole ON NormaCompusa.codArticol = Articole.codArticol" + vbCrLf + _
                    "WHERE Articole.codCapitol=" + cod.ToString + " AND NormaCompusa.codNormaCompusa<>" + _cod.ToString + "  " + vbCrLf + _
                    "   AND (NormaCompusa.Denumire='" + txtDenumire.Text + "' OR NormaCompusa.Simbol='" + txtSimbol.Text + "')"

            Case tipResursa.grupareResurseDeviz
                Exit Function

            Case tipResursa.modificareResurseDeviz
                Exit Function
            ' _cod is the codArticol here and no row is excluded, since the new norm does not
            ' exist yet.
            Case tipResursa.adaugarenormacompusa
                sqlstr = "SELECT * " + vbCrLf + _
                    "FROM NormaCompusa " + vbCrLf + _
                    "WHERE codArticol=" + _cod.ToString + " AND (Denumire='" + txtDenumire.Text + "' OR Simbol='" + txtSimbol.Text + "')"

            ' Unlisted values return True, which blocks the save.
            Case Else
                Return True

        End Select
        Dim adp As New SqlClient.SqlDataAdapter(sqlstr, _cnn)
        Dim tab As New DataTable

        tab.Clear()
        adp.Fill(tab)
        ' The query matches on either field, so the two filters below decide which icon to set;
        ' one row can set both.
        If tab.Select.Length > 0 Then

            If tab.Select("Denumire='" + txtDenumire.Text + "'").Length > 0 Then
                ErrorProvider1.SetError(txtDenumire, "Denumire existenta in baza de date")
            End If
            If tab.Select("Simbol='" + txtSimbol.Text + "'").Length > 0 Then
                ErrorProvider1.SetError(txtSimbol, "Simbol existent in baza de date")
            End If

            Return True
        End If

        Return False

    End Function

    ''' <summary>
    ''' Builds an UPDATE of Denumire and Simbol for the four table modes; other modes return at
    ''' once, True except for grupare with no destination ticked, False for unlisted values. The
    ''' UPDATE runs on its own connection and transaction between disabling and re-enabling three
    ''' triggers, so they do not fire for this change; any exception rolls the transaction back and
    ''' returns False.
    ''' </summary>
    Private Function Salvare() As Boolean


        Dim sqlstr As String
        Dim userId As Long = clsConstante.codUtilizatorConectat
        ' Empty, so appending it adds nothing to the SET clause.
        Dim selectstr As String = ""

        Select Case _tip
            Case tipResursa.indicator
                sqlstr = "UPDATE Indicatoare " + vbCrLf + _
                        "SET Denumire='" + txtDenumire.Text + "', Simbol='" + txtSimbol.Text + "'" + selectstr + vbCrLf + _
                        "WHERE codIndicator=" + _cod.ToString

            Case tipResursa.capitol
                sqlstr = "UPDATE Capitole " + vbCrLf + _
                        "SET Denumire='" + txtDenumire.Text + "', Simbol='" + txtSimbol.Text + "'" + selectstr + vbCrLf + _
                        "WHERE codCapitol=" + _cod.ToString

            Case tipResursa.varianta
                sqlstr = "UPDATE variante " + vbCrLf + _
                        "SET Denumire='" + txtDenumire.Text + "', Simbol='" + txtSimbol.Text + "'" + selectstr + vbCrLf + _
                        "WHERE codVarianta=" + _cod.ToString

            Case tipResursa.normaCompusa
                sqlstr = "UPDATE NormaCompusa " + vbCrLf + _
                        "SET Denumire='" + txtDenumire.Text + "', Simbol='" + txtSimbol.Text + "'" + selectstr + vbCrLf + _
                        "WHERE codNormaCompusa=" + _cod.ToString
            ' Nothing is written to the database, so _salvat stays False.
            Case tipResursa.modificareResurseDeviz
                Return True

            Case tipResursa.adaugarenormacompusa
                Return True

            Case tipResursa.grupareResurseDeviz
                ' Requires at least one destination; the CheckedChanged handlers already re-tick
                ' one box whenever the other is cleared, so this catches only a start with both
                ' unticked.
                If Not chkAdaugaInIndicatoare.Checked AndAlso Not chkInlocuiesteInDeviz.Checked Then
                    ErrorProvider1.SetError(chkAdaugaInIndicatoare, "Trebuie sa alegeti cel putin o destinatie!")
                    ErrorProvider1.SetError(chkInlocuiesteInDeviz, "Trebuie sa alegeti cel putin o destinatie!")
                    Return False
                End If

                Return True

            Case Else
                Return False

        End Select

        ' A separate connection from _cnn, opened here so the transaction can be started on it.
        Dim cnn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        cnn.Open()
        Dim tran As SqlClient.SqlTransaction = cnn.BeginTransaction

        Try

            ' Disable, update and enable all run inside the same transaction, in this order.
            enableDisableTriggere(False, cnn, tran)
            utilDB.executeNonQuery(sqlstr, cnn, tran)
            enableDisableTriggere(True, cnn, tran)
            tran.Commit()


        Catch
            ' A failing rollback is swallowed so the method still returns False.
            Try
                tran.Rollback()
            Catch
            End Try
            Return False
        Finally
            ' Runs on both paths, including after Return False in the Catch.
            cnn.Close()
        End Try
        ' Reached only after Commit succeeded.
        _salvat = True
        Return True

    End Function
    ''' <summary>
    ''' Issues ENABLE or DISABLE TRIGGER for one trigger on each of Indicatoare, Capitole and
    ''' Articole as three separate commands on the caller's connection and transaction; the same
    ''' three are toggled whichever table Salvare updates.
    ''' </summary>
    Private Sub enableDisableTriggere(ByVal enable As Boolean, ByVal cnn As SqlClient.SqlConnection, ByVal tran As SqlClient.SqlTransaction)
        ''functia dezactiveaza temporar triggerele pentru a penmite alte modificari asupra denumirii si simbolurilor in bnaza de date
        Dim sqlStrArt As String ''este triggerul care actioneaza asupra tabelului de articole
        Dim sqlStrCap As String ''este triggerul care actioneaza asupra tabelului de capitole
        Dim sqlStrInd As String ''este triggerul care actioneaza asupra tabelului de indicatoare

        If enable Then
            sqlStrInd = " ENABLE TRIGGER [dbo].[simbolIndicatorModificat] ON [dbo].[Indicatoare];" + vbCrLf
            sqlStrCap = " ENABLE TRIGGER [dbo].[simbolCapitolModificat] ON [dbo].[Capitole];" + vbCrLf
            sqlStrArt = " ENABLE TRIGGER [dbo].[simbolDenumireArticolModificat] ON [dbo].[Articole];" + vbCrLf
        Else
            sqlStrInd = " DISABLE TRIGGER [dbo].[simbolIndicatorModificat] ON [dbo].[Indicatoare];" + vbCrLf
            sqlStrCap = " DISABLE TRIGGER [dbo].[simbolCapitolModificat] ON [dbo].[Capitole];" + vbCrLf
            sqlStrArt = " DISABLE TRIGGER [dbo].[simbolDenumireArticolModificat] ON [dbo].[Articole];" + vbCrLf
        End If


        utilDB.executeNonQuery(sqlStrInd, cnn, tran)
        utilDB.executeNonQuery(sqlStrCap, cnn, tran)
        utilDB.executeNonQuery(sqlStrArt, cnn, tran)

    End Sub
    ''' <summary>
    ''' The result is ignored; a failed save leaves btnApply enabled, with its error icon or message
    ''' already shown.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Salveaza()
    End Sub

    ''' <summary>
    ''' Asks only when unsaved edits exist; No is the default button, so pressing Enter keeps the
    ''' form open.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If btnApply.Enabled Then
            If MessageBox.Show("Renuntati la modificarile efectuate?", "Renuntare", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Table modes and adaugarenormacompusa close only after Salveaza succeeds; for
    ''' adaugarenormacompusa Salvare writes nothing, so only the checks run and the caller reads the
    ''' entered values. Every other mode closes with OK whatever btnApply shows.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Select Case _tip
            Case tipResursa.indicator, tipResursa.capitol, tipResursa.varianta, tipResursa.normaCompusa, tipResursa.adaugarenormacompusa
                If Not Salveaza() Then Exit Sub
                ' Enabled before DialogResult is set, because FormClosing refuses the resulting
                ' close while btnCancel is disabled.
                btnCancel.Enabled = True
                btnApply.Enabled = False
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Case tipResursa.grupareResurseDeviz, tipResursa.modificareResurseDeviz
                If btnApply.Enabled Then
                    btnCancel.Enabled = True
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else
                    btnCancel.Enabled = True
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
            Case Else
                If btnApply.Enabled Then
                    btnCancel.Enabled = True
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else
                    btnCancel.Enabled = True
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
        End Select


    End Sub

    ''' <summary>
    ''' With its pair, keeps at least one destination ticked: clearing this box ticks the other.
    ''' </summary>
    Private Sub chkInlocuiesteInDeviz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInlocuiesteInDeviz.CheckedChanged
        If Not chkInlocuiesteInDeviz.Checked Then
            chkAdaugaInIndicatoare.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Mirror of the handler above: clearing this box ticks chkInlocuiesteInDeviz.
    ''' </summary>
    Private Sub chkAdaugaInIndicatoare_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAdaugaInIndicatoare.CheckedChanged
        If Not chkAdaugaInIndicatoare.Checked Then
            chkInlocuiesteInDeviz.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the UM editor; only on Retry is the combo rebound to a copy of its UM table and the
    ''' returned symbol selected.
    ''' </summary>
    Private Sub btnUM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUM.Click
        Dim fC As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.UM, True)
        If fC.ShowDialog = Windows.Forms.DialogResult.Retry Then
            cmbUm.DataSource = fC.TabelUm.Copy
            cmbUm.Text = fC.UmSelectat
        End If
    End Sub

    ''' <summary>
    ''' The keypad decimal key is replaced by the current culture's decimal separator sent as
    ''' keystrokes, e.g. a comma under a culture that uses commas; returning True drops the original
    ''' key.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        Select Case keyData
            Case Keys.Decimal
                SendKeys.Send(System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                Return True
        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

End Class
