' A dialog that asks for one name and checks it before the caller accepts it; it is used to add a
' compound norm, edit one, or add a term, dictionary or alias. Each constructor stores a mode
' string and its lookup data in fields, then calls MySetup, which picks the labels, panels and
' data for that mode. When OK is clicked, ok runs the check for the same mode. If the check
' passes, it sets DialogResult to OK. If it fails, it marks the faulty control with ErrorProvider1
' and the dialog stays open.
Option Compare Text

''' <summary>
''' Option Compare Text above makes the Select Case on _sursa ignore case, so "NormaCompusa" and
''' "normacompusa" pick the same branch.
''' </summary>
Public Class ImputDenumire

    Dim _sursa As String
    ''' <summary>
    ''' -1 means no existing norm. Only the second constructor sets a real code, which the edit mode
    ''' loads and the name check excludes from the duplicate search.
    ''' </summary>
    Dim _codNorma As Long = -1
    ''' <summary>
    ''' Only the third constructor fills this table and its column fields. The term and dictionary
    ''' checks read them, so those modes must be opened through that constructor.
    ''' </summary>
    Dim _tblVerificareDenumire As DataTable ' tabela in care se poate verifica daca denumirea(continutul textbox-ului) se mai afla in tabel(se mai regaseste)
    Dim _colVerificare As String 'coloana din tabel in care se verifica denumirea
    Dim _colFiltru As String ' coloana pentru filtrarea denumirii
    Dim _valColFiltru As String ' valoarea coloanei de filtrare



    Public Sub New(ByVal sursa As String)

        ' Acest apel este obligatoriu pentru functionarea Windows Form Designer.
        InitializeComponent()
        ' The field must be set before MySetup runs, because the whole configuration branches on
        ' it.
        _sursa = sursa

        MySetup()
    End Sub


    Public Sub New(ByVal sursa As String, ByVal codNorma As Long)

        ' Acest apel este obligatoriu pentru functionarea Windows Form Designer.
        InitializeComponent()
        _sursa = sursa
        _codNorma = codNorma
        MySetup()

    End Sub

    ''' <summary>
    ''' If colFiltru is left empty, verificaTermen adds no extra condition to its row filter.
    ''' </summary>
    Public Sub New(ByVal sursa As String, ByRef tabelVerificareDenumire As DataTable, ByVal colVerificare As String, Optional ByVal colFiltru As String = "", Optional ByVal valColFiltru As String = "")

        ' Acest apel este obligatoriu pentru functionarea Windows Form Designer.
        InitializeComponent()
        _sursa = sursa
        _tblVerificareDenumire = tabelVerificareDenumire
        _colVerificare = colVerificare
        _colFiltru = colFiltru
        _valColFiltru = valColFiltru

        MySetup()

    End Sub


    Private Sub configfrmNC()
        lblNote.Visible = False
        cmbNoteSubsol.Visible = False
        PanelSimbol.Visible = True
        txtPozitie.Visible = False
        cboUM.Visible = True
        lblPozitie.Text = "UM"
        pnlCenter.Visible = False
        Dim adp As SqlClient.SqlDataAdapter
        Dim sqlSstring As String = "SELECT Simbol FROM UM"
        Dim dTable As New DataTable
        ' The unit list is read from the UM table on every opening and bound by Simbol for both
        ' display and value, so SelectedValue is the symbol string.
        adp = New SqlClient.SqlDataAdapter(sqlSstring, GarneTo.Utilitare.utilDB.dataBaseConnectionString)
        adp.Fill(dTable)
        cboUM.DataSource = dTable
        cboUM.DisplayMember = "Simbol"
        cboUM.ValueMember = "Simbol"
        lblMesaj.Text = "Introduceti denumirea normei compuse si alegeti proprietatile ei!"
        lblExemplu.Text = ""
        Me.Text = "Adaugare norma compusa"
    End Sub


    Private Sub configfrmModifNC()
        lblNote.Visible = False
        cmbNoteSubsol.Visible = False
        PanelSimbol.Visible = True
        txtPozitie.Visible = False
        cboUM.Visible = True
        lblPozitie.Text = "UM"
        pnlCenter.Visible = False
        Dim adp As SqlClient.SqlDataAdapter
        Dim sqlSstring As String = "SELECT Simbol FROM UM"
        Dim dTable As New DataTable
        adp = New SqlClient.SqlDataAdapter(sqlSstring, GarneTo.Utilitare.utilDB.dataBaseConnectionString)
        adp.Fill(dTable)
        ' The unit list is bound before the norm is read, so that setting SelectedValue further
        ' down can find the stored unit among the loaded items.
        cboUM.DataSource = dTable
        cboUM.DisplayMember = "Simbol"
        cboUM.ValueMember = "Simbol"

        Dim daCmd As SqlClient.SqlCommand
        ' ISNULL turns missing Simbol and UM into empty strings, so the GetString calls below do
        ' not meet DBNull for those two columns.
        Dim sqlSstring1 As String = "SELECT Denumire, ISNULL(Simbol,'') AS Simbol, ISNULL(UM,'') AS UM FROM NormaCompusa WHERE codNormaCompusa=" & _codNorma
        daCmd = New SqlClient.SqlCommand(sqlSstring1, New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString))
        Try
            daCmd.Connection.Open()
            Dim mReader As SqlClient.SqlDataReader
            mReader = daCmd.ExecuteReader()
            ' Each row read overwrites the controls, so the last row returned is the one shown.
            While mReader.Read()
                txtInput.Text = mReader.GetString(0)
                cboUM.SelectedValue = mReader.GetString(2)
                txtSimbol.Text = mReader.GetString(1)
            End While
            mReader.Close()
        Finally
            ' The connection is closed in Finally, so it is released even if opening or reading
            ' throws.
            daCmd.Connection.Close()
        End Try

    End Sub

    Private Function verificaDenumire() As Boolean
        If GarneTo.Utilitare.utilDB.OptimizareStrForSql(txtInput.Text, True) = "" Then
            ErrorProvider1.SetError(txtInput, "Trebuie sa introduceti o denumire!")
            Return False
        End If

        Dim strSql As String = "SELECT COUNT(*) FROM NormaCompusa WHERE Denumire='" & GarneTo.Utilitare.utilDB.OptimizareStrForSql(txtInput.Text, True) & "'"
        ' When editing, the norm's own record is left out of the count, so keeping the same name
        ' passes. Example: editing norm 5 named "X" counts rows named "X" with codNormaCompusa <>
        ' 5, which gives 0, so the check succeeds.
        If _codNorma <> -1 Then strSql &= " AND " & "codNormaCompusa <> " & _codNorma

        Dim _cn As New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)
        If CInt(GarneTo.Utilitare.utilDB.executeScalar(strSql, _cn)) > 0 Then
            ErrorProvider1.SetError(txtInput, "Exista deja o norma compusa cu aceasta denumire!")
            Return False
        End If

        ErrorProvider1.SetError(txtInput, "")
        Return True

    End Function

    Private Function verificaUM() As Boolean
        ' SelectedIndex is -1 when no unit is chosen, for example when the UM table returned no
        ' rows.
        If cboUM.SelectedIndex = -1 Then
            ErrorProvider1.SetError(cboUM, "Trebuie sa alegeti o UM!")
            Return False
        End If
        ErrorProvider1.SetError(cboUM, "")
        Return True
    End Function

    ''' <summary>
    ''' The name is checked before the unit, so only the first failing control gets an error icon on
    ''' each click.
    ''' </summary>
    Private Sub adaugaNormaCompusa()
        If verificaDenumire() = False Then Exit Sub
        If verificaUM() = False Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub modificaNormaCompusa()
        If verificaDenumire() = False Then Exit Sub
        If verificaUM() = False Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' Unlike the add path, the edit path also closes the form explicitly after setting
        ' DialogResult.
        Me.Close()
    End Sub

    Private Sub configTermen()
        lblNote.Visible = False
        cmbNoteSubsol.Visible = False
        PanelSimbol.Visible = False
        lblMesaj.Text = ""
        lblExemplu.Text = ""
        Me.Text = "Adaugare termen"
    End Sub

    Private Function verificaTermen() As Boolean
        If GarneTo.Utilitare.utilDB.OptimizareStrForSql(txtInput.Text, True) = "" Then
            ErrorProvider1.SetError(txtInput, "Trebuie sa introduceti o denumire!")
            Return False
        End If
        ' The filter is built as text for DataTable.Select. For example, column "Denumire", text
        ' "abc", filter column "cod" and value "3" give "Denumire='abc'  AND cod=3". The filter
        ' value is inserted without quotes. IIf returns an Object, hence the ToString.
        Dim unTermen As DataRow() = _tblVerificareDenumire.Select(_colVerificare & "='" & GarneTo.Utilitare.utilDB.OptimizareStrForSql(txtInput.Text, True) & "' " & IIf(_colFiltru <> "", " AND " & _colFiltru & "=" & _valColFiltru, "").ToString)
        ' An empty result array has upper bound -1, so any value above it means at least one
        ' matching row.
        If unTermen.GetUpperBound(0) > -1 Then
            ErrorProvider1.SetError(txtInput, "Exista deja un termen cu aceasta denumire!")
            Return False
        End If
        ' Clear removes the error icons from every control, not only from txtInput.
        ErrorProvider1.Clear()
        Return True
    End Function

    Private Sub adaugareTermen()
        If verificaTermen() = False Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub configAlias()
        lblNote.Visible = False
        cmbNoteSubsol.Visible = False
        PanelSimbol.Visible = False
        lblMesaj.Text = ""
        lblExemplu.Text = ""
        Me.Text = "Adaugare Alias"
    End Sub

    ''' <summary>
    ''' Aliases are only checked for being non-empty. There is no duplicate search, unlike terms and
    ''' dictionaries.
    ''' </summary>
    Private Function verificaAlias() As Boolean
        If GarneTo.Utilitare.utilDB.OptimizareStrForSql(txtInput.Text, True) = "" Then
            ErrorProvider1.SetError(txtInput, "Trebuie sa introduceti o denumire!")
            Return False
        End If
        ErrorProvider1.Clear()
        Return True
    End Function

    Private Sub adaugareAlias()
        If verificaAlias() = False Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub configDictionar()
        lblNote.Visible = False
        cmbNoteSubsol.Visible = False
        PanelSimbol.Visible = False
        lblMesaj.Text = "Introduceti denumirea unui nou dictionar"
        lblExemplu.Text = ""
        Me.Text = "Adaugare dictionar"
    End Sub

    Private Function verificaDenumireDictionar() As Boolean
        If GarneTo.Utilitare.utilDB.OptimizareStrForSql(txtInput.Text, True) = "" Then
            ErrorProvider1.SetError(txtInput, "Trebuie sa introduceti o denumire!")
            Return False
        End If
        ' Dictionaries are checked against the table column alone, with no filter column.
        Dim unDictionar As DataRow() = _tblVerificareDenumire.Select(_colVerificare & "='" & GarneTo.Utilitare.utilDB.OptimizareStrForSql(txtInput.Text, True) & "'")
        If unDictionar.GetUpperBound(0) > -1 Then
            ErrorProvider1.SetError(txtInput, "Exista deja un dictionar cu aceasta denumire!")
            Return False
        End If
        ErrorProvider1.Clear()
        Return True
    End Function


    Private Sub adaugaDictionar()
        If verificaDenumireDictionar() = False Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub MySetup()
        ' An unrecognised mode runs no configuration, and the form keeps its designer layout.
        Select Case _sursa
            Case "normacompusa"
                configfrmNC()
            Case "modifnormacompusa"
                configfrmModifNC()
            Case "termen"
                configTermen()

            Case "dictionar"
                configDictionar()
            Case "alias"
                configAlias()

        End Select

    End Sub


    Private Sub ok()
        ' This must match the mode names in MySetup. For an unrecognised mode, OK does nothing and
        ' the dialog stays open.
        Select Case _sursa
            Case "normacompusa"
                adaugaNormaCompusa()
            Case "modifnormacompusa"
                modificaNormaCompusa()
            Case "termen"
                adaugareTermen()
            Case "dictionar"
                adaugaDictionar()
            Case "alias"
                adaugareAlias()
        End Select
    End Sub

    ''' <summary>
    ''' A failed check leaves DialogResult unset, so the dialog stays open with the error shown
    ''' until the user corrects the input or cancels.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ok()
    End Sub

End Class
