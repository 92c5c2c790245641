' Drives a Windows Forms dialog that either creates a technological material or edits an existing
' one's name, unit, weight, freight, code, CAEN and CPSA. A new material can also be linked to an
' annex list through a unit ratio. The constructor stores the mode string in _sursa and calls
' MySetup, which fills the combo boxes from the database and, when editing, loads the record for
' _codMaterial. The CAEN and CPSA codes kept in fields decide which rows are preselected and how
' the CPSA list is filtered. The OK and Add buttons route by the same mode string to the insert
' procedure, the update transaction or the save-as-new path, each first running the verifica*
' checks that flag problems through ErrorProvider1.
Option Compare Text
Option Explicit On

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Validare
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.utilControale
Imports DevizD.frmRetetaArticol
Imports ClipboardValues.clsCopyPast


''' <summary>
''' The mode is fixed at construction and read again by MySetup, ok, adauga and the Shown handler,
''' so every path agrees on whether this is an add or an edit.
''' </summary>
Public Class WizAdaugModifMatTehnologicOferta

#Region "Variabile"


    'Variabilele client
    Dim _sursa As String
    Private _codLista As Long = -1
    ''' <summary>
    ''' Key of the material being edited; configFormModifMaterial loads by it and salveazaModificari
    ''' updates by it. After an insert it holds the value returned by the stored procedure.
    ''' </summary>
    Private _codMaterial As Long
    ''' <summary>
    ''' A value of -1 means no CAEN was given; FilareCboCAEN then stores 0 instead before selecting.
    ''' The value also drives the CPSA row filter.
    ''' </summary>
    Private _codCAEN As Long = -1
    ''' <summary>
    ''' A value of -1 means no CPSA was given; configFormAddMaterial turns it into 0 before
    ''' selecting in the CPSA combo.
    ''' </summary>
    Private _codCPSA As Long = -1

    'Variabile locale
    Private _tblUM, _tblCAEN, _tblCPSA, _tblListeAnexe As DataTable 'Tabele pentru combo-box-uri
    ''' <summary>
    ''' Prev/Next read the neighbouring rows of this form's dgvResurse grid.
    ''' </summary>
    Private parinte As frmResurse 'cand chemati form-ul acesta din form-ul frmResurse, prin parinte deschideti form-ul frmResurse
#End Region

#Region "Pentru PREV/NEXT"
    ''' <summary>
    ''' Price and currency read from the database when editing. The price inputs are disabled in
    ''' that mode, so salveazaCa sends these stored values to the new record.
    ''' </summary>
    Private _pret As String
    Private _moneda As String
#End Region

#Region "Proprietati"
    Public Property CodMaterial() As Long
        Get
            Return _codMaterial
        End Get
        Set(ByVal value As Long)
            _codMaterial = value
        End Set
    End Property


    ''' <summary>
    ''' Read by salveazaMaterialNouLista to decide whether to ask for a unit ratio and to send the
    ''' list parameters; the list combo's commit handler overwrites it.
    ''' </summary>
    Public Property CodLista() As Long
        Get
            Return _codLista
        End Get
        Set(ByVal codLista As Long)
            _codLista = codLista
        End Set
    End Property

#End Region

#Region "Constructori"

    ''' <summary>
    ''' Constructor folosit la adaugarea de materiale tehnologice in liste anexe,
    ''' in capitolul de instalatii sau in capitolul de rezultat CAEN din Devize pe obiect.    
    ''' </summary>
    ''' <param name="sursa">Adaugare/Modificare asa cum e scris in tag-ul comenzii (ex: "addmateriallista"/"modifmaterialcaen").</param>
    ''' <param name="codCAEN">Codul CAEN initial.</param>
    ''' <param name="codCPSA">Codul CPSA initial.</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal sursa As String, ByVal codCAEN As Long, ByVal codCPSA As Long)
        ' Acest apel este cerut de catre Windows Form Designer.
        InitializeComponent()

        ' Colours are applied before the mode-specific setup, which only loads data and
        ' selections.
        InitComunConstructori()

        ' Adaugati orice cod de initializare dupa apelul InitializeComponent().
        _sursa = sursa
        _codCAEN = codCAEN
        _codCPSA = codCPSA

        ' Prev/Next are hidden for forms built through this constructor.
        btnNext.Visible = False
        btnPrev.Visible = False
        ' Must run after _sursa and the codes are stored, because it branches on _sursa and
        ' selects rows by _codCAEN and _codCPSA.
        MySetup()
    End Sub


    ''' <summary>
    ''' Paints the form and each editable input with the application's shared colour settings.
    ''' </summary>
    Private Sub InitComunConstructori()
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.txtDenMatTeh.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Me.cboUMMatTeh.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Me.txtGreutate.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Me.txtFraht.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Me.cboMonedaFraht.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Me.cboMoneda.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Me.txtPretRef.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Me.txtCod.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Me.cboLista.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Me.txtCantitatea.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
    End Sub

#End Region

#Region "METODE PRIVATE"

    '        Purpose:	Pentru adaugarea de materiale tehnologice (in liste anexe, in capitolul de instalatii sau in 
    '                       capitolul de rezultat CAEN din Devize pe obiect) si pentru modificarea materialelor tehnologice.

    Sub configFormAddMaterial()
        ' One adapter is reused for every query by swapping its command text; it is created with
        ' an empty command.
        Dim da As SqlDataAdapter
        Dim strSql As String = ""
        da = New SqlDataAdapter(strSql, dataBaseConnectionString)
        Try
            _tblUM = New DataTable("UM")
            ' Units are sorted by symbol, and the symbol serves as both display text and value.
            strSql = "SELECT Simbol FROM UM ORDER BY Simbol"
            da.SelectCommand.CommandText = strSql
            da.Fill(_tblUM)
            cboUMMatTeh.DataSource = _tblUM
            cboUMMatTeh.DisplayMember = "Simbol"
            cboUMMatTeh.ValueMember = "Simbol"

            'CAEN
            FilareCboCAEN(SortareCAEN.codCAEN)

            'CPSA
            strSql = "SELECT codCPSA, codCAEN, Denumire FROM CPSA"
            _tblCPSA = New DataTable()
            da.SelectCommand.CommandText = strSql
            da.Fill(_tblCPSA)
            cboCPSA.DataSource = _tblCPSA
            cboCPSA.DisplayMember = "Denumire"
            cboCPSA.ValueMember = "codCPSA"

            'Aplicare filtre pe cboCPSA
            _tblCPSA.DefaultView.RowFilter = "codCAEN=" & _codCAEN
            ' FilareCboCAEN has already turned a missing CAEN (-1) into 0, so the filter above
            ' uses 0 in that case. A missing CPSA is likewise stored as 0 and selected as 0.
            If _codCPSA <> -1 Then
                cboCPSA.SelectedValue = _codCPSA
            Else
                _codCPSA = 0
                cboCPSA.SelectedValue = _codCPSA
            End If

            '*** Include in lista anexa - configuarare ComboBox si CheckBox ***
            strSql = "SELECT codListaResurse, CAST(codEx as varchar) + ' - ' + SUBSTRING(Denumire,8,LEN(Denumire)) AS Denumire FROM ListaResurse"

            ' The query's SUBSTRING drops the first seven characters of each list name and
            ' prefixes codEx, e.g. codEx 12 with name 'ABCDEFGHalpha' shows as '12 - Halpha'.
            _tblListeAnexe = New DataTable
            da.SelectCommand.CommandText = strSql
            da.Fill(_tblListeAnexe)

            'Adaugare in comboBox a randului corespunzator optiunii neselectarii nici unei liste anexe:
            Dim row As DataRow
            row = _tblListeAnexe.NewRow 'Aceasta metoda se foloseste pentru ca dataTable-ul nu accepta valori neinserate in baza de date !!!
            ' The -1 row is the 'no list' choice that matches _codLista's default, shown with
            ' blank text.
            row("codListaResurse") = -1
            row("Denumire") = " "

            _tblListeAnexe.Rows.Add(row)
            ' Sorting goes through the DefaultView, which the combo is bound to, so the table's
            ' own row order is unchanged.
            _tblListeAnexe.DefaultView.Sort = "Denumire"

            cboLista.DataSource = _tblListeAnexe
            cboLista.DisplayMember = "Denumire"
            cboLista.ValueMember = "codListaResurse"
            ' Preselects the list that was passed in, or the blank row when _codLista is -1.
            cboLista.SelectedValue = _codLista
            ' Weight and freight take defaults from the shared resource module only when their
            ' boxes are still empty.
            If String.IsNullOrEmpty(txtGreutate.Text) Then
                txtGreutate.Text = frmRetetaArticol.Resursa.txtGreutateDefault
            End If
            If String.IsNullOrEmpty(txtFraht.Text) Then
                txtFraht.Text = frmRetetaArticol.Resursa.txtFrahtDefault
            End If
        Catch wEx As Exception
            ' A load failure is shown and the rest of the setup is skipped, so combos after the
            ' failing step stay unbound.
            MsgBox(wEx.Message)
            Exit Sub
        End Try
    End Sub

    Sub configFormModifMaterial()
        Dim da As SqlDataAdapter
        Dim strSql As String = ""

        da = New SqlDataAdapter(strSql, dataBaseConnectionString)
        ' Fallback unit used when no record is found for _codMaterial.
        Dim selUM As String = "buc"

        '    Purpose:	Stabileste valorile din text box-uri si combo-box-uri.
        Try
            ' Inner joins mean a material without a CPSA link or a price row returns no row, and
            ' the inputs keep their current values.
            strSql = "SELECT     MaterialTehnologic.Denumire, MaterialTehnologic.UM, MaterialTehnologic.Greutate, MaterialTehnologic.Fraht, MaterialTehnologic.MonedaFraht, MaterialTehnologic.codEx, " & vbCrLf & _
                     "                      Link_MaterialTehnologic_CPSA.codCAEN, Link_MaterialTehnologic_CPSA.codCPSA, " & vbCrLf & _
                     vbTab & vbTab & vbTab & vbTab & "PretMaterialTehnologic.Moneda, PretMaterialTehnologic.Pret, " & vbCrLf & _
                     "                      PretMaterialTehnologic.IndexPretReferinta" & vbCrLf & _
                     "FROM         MaterialTehnologic INNER JOIN" & vbCrLf & _
                     "                      Link_MaterialTehnologic_CPSA ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial INNER JOIN" & vbCrLf & _
                     "                      PretMaterialTehnologic ON MaterialTehnologic.codMaterial = PretMaterialTehnologic.codMaterial" & vbCrLf & _
                     "WHERE     (MaterialTehnologic.codMaterial = " & _codMaterial & ")"
            ' The command owns its own connection, which the outer Finally closes. Errors rethrown
            ' from the inner blocks reach the outer Catch, which shows a message.
            Dim cmdGet As New SqlCommand(strSql, New SqlConnection(dataBaseConnectionString))
            Try
                cmdGet.Connection.Open()
                Dim drRead As SqlDataReader = cmdGet.ExecuteReader
                Try
                    If drRead.Read Then
                        ' These overwrite the codes given at construction, so the CAEN and CPSA
                        ' combos below select the stored values.
                        _codCAEN = CType(drRead("codCAEN"), Integer)
                        _codCPSA = CType(drRead("codCPSA"), Integer)
                        txtDenMatTeh.Text = drRead("Denumire").ToString
                        txtCod.Text = drRead("codEx").ToString
                        txtGreutate.Text = drRead("Greutate").ToString
                        txtFraht.Text = drRead("Fraht").ToString
                        cboMonedaFraht.Text = drRead("MonedaFraht").ToString
                        selUM = drRead("UM").ToString
                        ' Price and currency are kept in fields rather than shown, for later use
                        ' by salveazaCa.
                        _pret = drRead("Pret").ToString
                        _moneda = drRead("Moneda").ToString
                    End If
                Catch ex As Exception
                    Throw ex
                Finally
                    drRead.Close()
                End Try
            Catch ex As Exception
                Throw ex
            Finally
                cmdGet.Connection.Close()
            End Try

            _tblUM = New DataTable("UM")
            ' Unlike the add path, units are loaded unsorted; the stored symbol is then selected
            ' by value.
            strSql = "SELECT Simbol FROM UM"
            da.SelectCommand.CommandText = strSql
            da.Fill(_tblUM)
            cboUMMatTeh.DataSource = _tblUM
            cboUMMatTeh.DisplayMember = "Simbol"
            cboUMMatTeh.ValueMember = "Simbol"
            cboUMMatTeh.SelectedValue = selUM

            'CAEN
            FilareCboCAEN(SortareCAEN.codCAEN)

            strSql = "SELECT codCPSA, codCAEN, Denumire FROM CPSA"
            _tblCPSA = New DataTable
            da.SelectCommand.CommandText = strSql
            da.Fill(_tblCPSA)
            cboCPSA.DataSource = _tblCPSA
            cboCPSA.DisplayMember = "Denumire"
            cboCPSA.ValueMember = "codCPSA"
            ' The view is filtered before selecting so that the stored CPSA is among the visible
            ' rows.
            _tblCPSA.DefaultView.RowFilter = "codCAEN=" & _codCAEN
            cboCPSA.SelectedValue = _codCPSA
        Catch wEx As Exception
            MsgBox(wEx.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on _sursa; a mode not listed here leaves every combo unbound.
    ''' </summary>
    Private Sub MySetup()
        '    Purpose:	Apel al metodelor pentru configurarea formularului in functie de variabilele proprietate.

        Select Case _sursa
            Case "addmateriallista", "addmaterialcaen"
                configFormAddMaterial()
            Case "modifmaterialcaen"
                ' Each branch disables currency, price and list inputs and hides Add before
                ' loading the record. salveazaModificari changes neither the price nor list
                ' membership.
                If modificareMultipla Then
                    cboMoneda.Enabled = False
                    txtPretRef.Enabled = False
                    cboLista.Enabled = False
                    btnAdauga.Visible = False
                    configFormModifMaterial()
                Else
                    cboMoneda.Enabled = False
                    txtPretRef.Enabled = False
                    cboLista.Enabled = False
                    btnAdauga.Visible = False
                    configFormModifMaterial()
                End If
        End Select
    End Sub

 
    ''' <summary>
    ''' Narrows the CAEN combo to the codes already used by materials whose name starts with the
    ''' first word of the current name.
    ''' </summary>
    Private Sub sugereazaCAEN()
        Cursor = Cursors.WaitCursor
        If Not txtDenMatTeh.Text.Trim.Equals(String.Empty) Then
            Dim strCodCAENSugestie As String = ""
            ' Split() cuts on white space. The name is trimmed first, so leading spaces do not
            ' yield an empty first word.
            Dim MyArray As String() = txtDenMatTeh.Text.Trim.Split()
            ' Commas and dots are stripped from the first word only, e.g. 'Placaj, 4cm' gives the
            ' pattern 'Placaj%'.
            MyArray(0) = MyArray(0).Replace(",", "").Replace(".", "")
            Dim strSqlCAEN As String = "SELECT CAEN.codCAEN FROM " & _
                                       "MaterialTehnologic INNER JOIN ((CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN) INNER JOIN Link_MaterialTehnologic_CPSA ON (CPSA.codCPSA = Link_MaterialTehnologic_CPSA.codCPSA) AND (CPSA.codCAEN = " & _
                                       " Link_MaterialTehnologic_CPSA.codCAEN)) ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial WHERE (((MaterialTehnologic.Denumire) Like @Denumire))" & vbCrLf & _
                                       " GROUP BY CAEN.codCAEN"
            Dim daCAENsugestie As New SqlDataAdapter(strSqlCAEN, dataBaseConnectionString)
            ' A parameterized LIKE; the trailing % makes it a prefix match.
            daCAENsugestie.SelectCommand.Parameters.AddWithValue("@Denumire", MyArray(0) & "%")
            Dim daTblTempCAEN As New DataTable
            daCAENsugestie.Fill(daTblTempCAEN)
            daCAENsugestie.Dispose()
            ' Builds a string such as ', a, b' and skips codes already present. The padded
            ' Contains test compares whole codes, e.g. with ', 12' so far, code 1 is tested as ',
            ' 1, ' against ', 12, ' and is still added.
            For Each rwCodCAEN As DataRow In daTblTempCAEN.Rows
                If (strCodCAENSugestie & ", ").Contains(", " & rwCodCAEN.Item(0).ToString & ", ") = False Then
                    If strCodCAENSugestie = "" Then
                        strCodCAENSugestie &= ", " & rwCodCAEN.Item(0).ToString
                    Else
                        strCodCAENSugestie = strCodCAENSugestie & ", " & rwCodCAEN.Item(0).ToString
                    End If
                End If
            Next
            ' With no matches the filter becomes 'codCAEN IN (0)'. Otherwise the leading ', ' is
            ' cut, e.g. ', 12, 45' becomes '12, 45'.
            If strCodCAENSugestie.Length = 0 Then
                strCodCAENSugestie = "0"
            Else
                strCodCAENSugestie = strCodCAENSugestie.Remove(0, 2)
            End If
            _tblCAEN.DefaultView.RowFilter = "codCAEN IN (" & strCodCAENSugestie & ")"
        Else
            ' An empty name clears the filter and selects CAEN 0.
            _tblCAEN.DefaultView.RowFilter = ""
            cboCAEN.SelectedValue = 0
        End If
        ' Keeps the CPSA list in step with whichever CAEN is selected after filtering.
        If Not IsNothing(cboCAEN.SelectedValue) Then
            _tblCPSA.DefaultView.RowFilter = "codCAEN = " & cboCAEN.SelectedValue
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Name check for adding: an empty name or an existing equal name sets an error and fails.
    ''' Eroare fails without a message, and a result not listed returns False.
    ''' </summary>
    Private Function verificaDenumire() As Boolean
        Select Case isUnic(txtDenMatTeh.Text, "MaterialTehnologic", "Denumire = '" & OptimizareStrForSql(txtDenMatTeh.Text, True) & "'")
            Case RaspunsUnicitate.Gol
                ErrorProvider1.SetError(txtDenMatTeh, "Trebuie sa introduceti denumirea materialului tehnologic!")
                Return False
            Case RaspunsUnicitate.Duplicat
                ErrorProvider1.SetError(txtDenMatTeh, "Exista deja un material tehnologic cu aceasta denumire!" & vbCrLf & "Nu pot exista doua materiale cu aceeasi denumire!")
                Return False
            Case RaspunsUnicitate.Eroare
                Return False
            Case RaspunsUnicitate.Unic
                ErrorProvider1.SetError(txtDenMatTeh, "")
                Return True
        End Select
    End Function

    ''' <summary>
    ''' Fails only when no unit is selected.
    ''' </summary>
    Private Function verificaUM() As Boolean
        If cboUMMatTeh.SelectedIndex = -1 Then
            ErrorProvider1.SetError(cboUMMatTeh, "Trebuie sa alegeti o UM!")
            Return False
        Else
            ErrorProvider1.SetError(cboUMMatTeh, "")
            Return True
        End If
    End Function

    ''' <summary>
    ''' Negative and zero both fail with the same message; any result not listed returns the default
    ''' False.
    ''' </summary>
    Private Function verificaPretReferinta() As Boolean
        Select Case isDecimal(txtPretRef.Text)
            Case RaspunsNumeric.Ok
                ErrorProvider1.SetError(txtPretRef, "")
                Return True
            Case RaspunsNumeric.Gol
                ErrorProvider1.SetError(txtPretRef, "Trebuie sa introduceti un pret de referinta!")
                Return False
            Case RaspunsNumeric.NuEsteNumar
                ErrorProvider1.SetError(txtPretRef, "Trebuie sa introduceti un numar real ca pret de referinta!")
                Return False
            Case RaspunsNumeric.NumarMai_Mic_Decat_Zero, RaspunsNumeric.NumarMai_Mic_Sau_Egal_Decat_Zero
                ErrorProvider1.SetError(txtPretRef, "Trebuie sa introduceti un numar real pozitiv!")
                Return False
        End Select
    End Function

    ''' <summary>
    ''' The test reads the selection of the combo passed as argument, which also shows the
    ''' message.
    ''' </summary>
    Private Function verificaMoneda(ByRef controlCmbMoneda As ComboBox) As Boolean
        If controlCmbMoneda.SelectedIndex = -1 Then
            ErrorProvider1.SetError(controlCmbMoneda, "Trebuie sa alegeti o moneda!")
            Return False
        Else
            ErrorProvider1.SetError(controlCmbMoneda, "")
            Return True
        End If
    End Function

    ''' <summary>
    ''' Same pattern as the price check: only Ok passes, and zero or negative weight fails.
    ''' </summary>
    Private Function verificaGreutate() As Boolean
        Select Case isDecimal(txtGreutate.Text)
            Case RaspunsNumeric.Gol
                ErrorProvider1.SetError(txtGreutate, "Trebuie sa introduceti o greutate!")
                Return False
            Case RaspunsNumeric.Ok
                ErrorProvider1.SetError(txtGreutate, "")
                Return True
            Case RaspunsNumeric.NuEsteNumar
                ErrorProvider1.SetError(txtGreutate, "Trebuie sa introduceti un numar real pentru greutate!")
                Return False
            Case RaspunsNumeric.NumarMai_Mic_Decat_Zero, RaspunsNumeric.NumarMai_Mic_Sau_Egal_Decat_Zero
                ErrorProvider1.SetError(txtGreutate, "Trebuie sa introduceti un numar real pozitiv pentru greutate!")
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Same pattern for freight: only Ok passes, and zero or negative values fail.
    ''' </summary>
    Private Function verificaFraht() As Boolean
        Select Case isDecimal(txtFraht.Text)
            Case RaspunsNumeric.Gol
                ErrorProvider1.SetError(txtFraht, "Trebuie sa introduceti un fraht!")
                Return False
            Case RaspunsNumeric.Ok
                ErrorProvider1.SetError(txtFraht, "")
                Return True
            Case RaspunsNumeric.NuEsteNumar
                ErrorProvider1.SetError(txtFraht, "Trebuie sa introduceti un numar real pentru fraht!")
                Return False
            Case RaspunsNumeric.NumarMai_Mic_Decat_Zero, RaspunsNumeric.NumarMai_Mic_Sau_Egal_Decat_Zero
                ErrorProvider1.SetError(txtFraht, "Trebuie sa introduceti un numar real pozitiv pentru fraht!")
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Quantity check, run only when adding into a list is ticked; only Ok passes.
    ''' </summary>
    Private Function verificaCantitate() As Boolean
        Select Case isDecimal(txtCantitatea.Text)
            Case RaspunsNumeric.Ok
                ErrorProvider1.SetError(txtCantitatea, "")
                Return True
            Case RaspunsNumeric.Gol
                ErrorProvider1.SetError(txtCantitatea, "Trebuie sa introduceti o cantitate!")
                Return False
            Case RaspunsNumeric.NuEsteNumar
                ErrorProvider1.SetError(txtCantitatea, "Trebuie sa introduceti un numar real pentru cantitate!")
                Return False
            Case RaspunsNumeric.NumarMai_Mic_Decat_Zero, RaspunsNumeric.NumarMai_Mic_Sau_Egal_Decat_Zero
                ErrorProvider1.SetError(txtCantitatea, "Trebuie sa introduceti un numar real pozitiv pentru cantitate!")
                Return False
        End Select
    End Function

    ''' <summary>
    ''' SelectedIndex -1 means no CAEN row is selected.
    ''' </summary>
    Private Function verificaCAEN() As Boolean
        If cboCAEN.SelectedIndex = -1 Then
            ErrorProvider1.SetError(cboCAEN, "Trebuie sa alegeti un CAEN!")
            Return False
        Else
            ErrorProvider1.SetError(cboCAEN, "")
            Return True
        End If
    End Function

    ''' <summary>
    ''' SelectedIndex -1 means no CPSA row is selected.
    ''' </summary>
    Private Function verificaCPSA() As Boolean
        If cboCPSA.SelectedIndex = -1 Then
            ErrorProvider1.SetError(cboCPSA, "Trebuie sa alegeti un CPSA!")
            Return False
        Else
            ErrorProvider1.SetError(cboCPSA, "")
            Return True
        End If
    End Function

    ''' <summary>
    ''' The blank 'no list' row has an index, so choosing it still passes; only an empty selection
    ''' fails.
    ''' </summary>
    Private Function verificaLista() As Boolean
        If cboLista.SelectedIndex = -1 Then
            ErrorProvider1.SetError(cboLista, "Trebuie sa alegeti o lista!")
            Return False
        Else
            ErrorProvider1.SetError(cboLista, "")
            Return True
        End If
    End Function

    ''' <summary>
    ''' Uniqueness check used when adding. An empty code is accepted, as when editing. Any result
    ''' not listed falls through and returns False.
    ''' </summary>
    Private Function verificaCodEx() As Boolean
        ' isLong runs first, and a valid number must then be unique in codEx. The inner Gol case
        ' has no return, so it falls out of both Select blocks and returns False.
        Select Case isLong(txtCod.Text)
            Case RaspunsNumeric.Ok
                Select Case isUnic(txtCod.Text, "MaterialTehnologic", "codEx='" & OptimizareStrForSql(txtCod.Text, True) & "'")
                    Case RaspunsUnicitate.Unic
                        ErrorProvider1.SetError(txtCod, String.Empty)
                        Return True
                    Case RaspunsUnicitate.Duplicat
                        ErrorProvider1.SetError(txtCod, "Codul produsului exista deja in baza de date!")
                        Return False
                    Case RaspunsUnicitate.Eroare
                        Return False
                    Case RaspunsUnicitate.Gol
                End Select
            ' An empty code is accepted without a uniqueness query.
            Case RaspunsNumeric.Gol
                ErrorProvider1.SetError(txtCod, String.Empty)
                Return True
            Case RaspunsNumeric.NuEsteNumar
                ErrorProvider1.SetError(txtCod, "Trebuie sa introduceti un numar intreg!")
                Return False
            Case RaspunsNumeric.NumarMai_Mic_Decat_Zero, RaspunsNumeric.NumarMai_Mic_Sau_Egal_Decat_Zero
                ErrorProvider1.SetError(txtCod, "Trebuie sa introduceti un numar intreg pozitiv!")
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Validates in a fixed order and stops at the first failure, so each attempt flags at most one
    ''' input.
    ''' </summary>
    Private Sub salveazaMaterialNouLista(ByVal inchidForm As Boolean)
        Dim raportUM As Decimal
        frmWinDocBase.frmCronometru_startCronometrare()
        If Not verificaDenumire() Then
            Exit Sub
        End If
        If Not verificaPretReferinta() Then
            Exit Sub
        End If
        If Not verificaMoneda(cboMoneda) Then
            Exit Sub
        End If
        If Not verificaGreutate() Then
            Exit Sub
        End If
        If Not verificaFraht() Then
            Exit Sub
        End If
        If Not verificaMoneda(cboMonedaFraht) Then
            Exit Sub
        End If
        If Not verificaCAEN() Then
            Exit Sub
        End If
        If Not verificaCPSA() Then
            Exit Sub
        End If
        If Not verificaLista() Then
            Exit Sub
        End If
        ' Quantity is checked only when the Add-in box is ticked, which is also when its input is
        ' visible.
        If chkAdaugIn.Checked Then
            If Not verificaCantitate() Then
                Exit Sub
            End If
        End If
        ' The prompt appears only when verificaCodEx fails on a valid whole number. Yes keeps the code as entered.
        If verificaCodEx() OrElse isLong(txtCod.Text) = RaspunsNumeric.Ok AndAlso MessageBox.Show("Codul ales exista in baza de date. Continuam cu acest cod? " & vbCrLf & "Puteti alege alt cod cu ajutorul butonului de sugestie.", "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then

            ' The stored procedure inserts the material and, when list parameters are present,
            ' links it to that list.
            Dim cmd As SqlCommand = createSProcCommand("addMaterialTehnologicNouLista")
            Try
                Dim UMLista, DenLista, UMMat, DenMat As String
                ' The unit ratio is asked for only when a list was chosen; cancelling the ratio
                ' dialog leaves without saving.
                If _codLista <> -1 Then
                    'Dialog raport
                    'UM Lista
                    UMLista = executeScalar("SELECT UM FROM ListaResurse WHERE codListaResurse = " & _codLista).ToString()
                    'Denumire Lista
                    DenLista = executeScalar("SELECT SUBSTRING(Denumire,8,LEN(Denumire)) FROM ListaResurse WHERE codListaResurse = " & _codLista).ToString()
                    'UM Material
                    UMMat = cboUMMatTeh.Text
                    'Denumire Material
                    DenMat = txtDenMatTeh.Text
                    '1 Pl Cadru Lucratori Sal. + Cheltuieli = ?,??? mp Placaj - ? cm (amenajari provizorii)
                    Dim form As New frmRaportUM("1 " & UMLista & " " & DenLista, UMMat & " " & DenMat, "?,???")
                    If form.ShowDialog() = DialogResult.Cancel Then Exit Sub
                    raportUM = form.Raport
                    ' When the dialog reports Inverted, the stored ratio is the reciprocal, e.g. a
                    ' Raport of 4 gives 0.25.
                    If form.Inversat Then raportUM = 1 / form.Raport
                End If
                'Insert in baza de date
                cmd.Parameters.Clear()
                ' The new key comes from clsGetCod. SalvareCod is called after the connection
                ' opens and before the procedure runs.
                cmd.Parameters.Add("@codMaterial", SqlDbType.BigInt).Value = New clsGetCod("MaterialTehnologic", "codMaterial").getCod()
                cmd.Parameters.Add("@Denumire", SqlDbType.VarChar, 255).Value = txtDenMatTeh.Text
                ' Optim.FormatareNumar normalizes the typed text before conversion; price goes as
                ' Double, while weight and freight pass through Single.
                cmd.Parameters.Add("@Pret", SqlDbType.Float).Value = CDbl(Optim.FormatareNumar(txtPretRef.Text))
                cmd.Parameters.Add("@Moneda", SqlDbType.VarChar, 255).Value = cboMoneda.Text
                cmd.Parameters.Add("@Greutate", SqlDbType.Float).Value = CSng(Optim.FormatareNumar(txtGreutate.Text))
                cmd.Parameters.Add("@Fraht", SqlDbType.Float).Value = CSng(Optim.FormatareNumar(txtFraht.Text))
                cmd.Parameters.Add("@MonedaFraht", SqlDbType.VarChar, 255).Value = cboMonedaFraht.Text
                cmd.Parameters.Add("@codCAEN", SqlDbType.Int).Value = CInt(cboCAEN.SelectedValue.ToString)
                cmd.Parameters.Add("@codCPSA", SqlDbType.Int).Value = CInt(cboCPSA.SelectedValue.ToString)
                If _codLista <> -1 Then
                    cmd.Parameters.Add("@codLista", SqlDbType.Int).Value = _codLista
                    cmd.Parameters.Add("@Raport", SqlDbType.Float).Value = raportUM
                End If
                cmd.Parameters.Add("@codEx", SqlDbType.VarChar, 255).Value = txtCod.Text
                cmd.Parameters.Add("@UM", SqlDbType.VarChar, 255).Value = cboUMMatTeh.SelectedValue.ToString
                ' Vagonabil is sent as 1 for every new material.
                cmd.Parameters.Add("@Vagonabil", SqlDbType.Bit).Value = 1
                cmd.Connection.Open()
                clsGetCod.SalvareCod()
                ' The procedure's scalar result becomes CodMaterial.
                CodMaterial = cmd.ExecuteScalar

                ' Raised before the form closes, so handlers see the new CodMaterial; this form's
                ' own handler sets AdaugatMaterial.
                RaiseEvent AdaugareRealizata()
                If inchidForm Then
                    Me.DialogResult = DialogResult.OK
                    Me.Close()
                    ' Exit Try still runs the Finally that closes the connection.
                    Exit Try
                End If
                ' When the form stays open for another entry, the text inputs are cleared while
                ' the combos keep their selections.
                txtDenMatTeh.Clear()
                txtCantitatea.Clear()
                txtCod.Clear()
                txtGreutate.Clear()
                txtFraht.Clear()
                txtPretRef.Clear()
            Catch wEx As Exception
                MsgBox(wEx.Message)
            Finally
                cmd.Connection.Close()
            End Try
        End If
        frmWinDocBase.frmCronometru_stopCronometrare("Adaugare material nou")
    End Sub

    Public Event AdaugareRealizata()

    ''' <summary>
    ''' For add modes, OK saves and closes. For edit mode it asks through msgSaveFull whether to
    ''' update, save as a new material, or close.
    ''' </summary>
    Private Sub ok()
        Select Case _sursa
            Case "addmateriallista", "addmaterialcaen"
                salveazaMaterialNouLista(True)
            Case "modifmaterialcaen"
                ' modifRes is False only when editing republican norms is not permitted and this
                ' material is republican; the value is passed to the save dialog.
                Dim modifRes As Boolean = Not (Not Utilizatori.PermiteEditareaNormelorRepublicane AndAlso frmRetetaArticol.Resursa.esteResursaRepublicana(_codMaterial))

                ' Both branches show the same dialog and handle its four results the same way.
                If modificareMultipla Then
                    Select Case msgSaveFull.Show("Salvati modificarile", "Intrebare", modifRes)
                        Case RezultatDialog.Cancel
                            'Do Nothing
                        Case RezultatDialog.Da
                            salveazaModificari()
                        Case RezultatDialog.Tot
                            salveazaCa()
                        Case RezultatDialog.Inchide
                            ' Inchide closes without saving by setting DialogResult.
                            DialogResult = DialogResult.Cancel
                    End Select
                Else
                    Select Case msgSaveFull.Show("Salvati modificarile", "Intrebare", modifRes)
                        Case RezultatDialog.Cancel
                            'Do Nothing
                        Case RezultatDialog.Da
                            salveazaModificari()
                        Case RezultatDialog.Tot
                            salveazaCa()
                        Case RezultatDialog.Inchide
                            DialogResult = DialogResult.Cancel
                    End Select
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Saves the edited values as a new material with a fresh key, carrying over the stored price
    ''' and currency.
    ''' </summary>
    Private Sub salveazaCa()
        'Verific daca materialul introdus exista in lista
        If Not verificaDenumire(False) Then Exit Sub
        If Not verificaCAEN() Then Exit Sub
        If Not verificaCPSA() Then Exit Sub
        If Not verificaUM() Then Exit Sub
        If Not verificaGreutate() Then Exit Sub
        ' Likewise the code must not exist on any material, though an empty code passes.
        If Not verificaCodEx(False) Then Exit Sub

        Dim cmd As SqlCommand = createSProcCommand("addMaterialTehnologicNouLista")
        Try
            'Insert in baza de date
            cmd.Parameters.Clear()
            cmd.Parameters.Add("@codMaterial", SqlDbType.BigInt).Value = New clsGetCod("MaterialTehnologic", "codMaterial").getCod()
            cmd.Parameters.Add("@Denumire", SqlDbType.VarChar, 255).Value = txtDenMatTeh.Text
            ' _pret and _moneda come from configFormModifMaterial, because the price inputs are
            ' disabled in edit mode.
            cmd.Parameters.Add("@Pret", SqlDbType.Float).Value = CDbl(Optim.FormatareNumar(_pret))
            cmd.Parameters.Add("@Moneda", SqlDbType.VarChar, 255).Value = _moneda
            cmd.Parameters.Add("@Greutate", SqlDbType.Float).Value = CSng(Optim.FormatareNumar(txtGreutate.Text))
            cmd.Parameters.Add("@Fraht", SqlDbType.Float).Value = CSng(Optim.FormatareNumar(txtFraht.Text))
            cmd.Parameters.Add("@MonedaFraht", SqlDbType.VarChar, 255).Value = cboMonedaFraht.Text
            cmd.Parameters.Add("@codCAEN", SqlDbType.Int).Value = CInt(cboCAEN.SelectedValue.ToString)
            cmd.Parameters.Add("@codCPSA", SqlDbType.Int).Value = CInt(cboCPSA.SelectedValue.ToString)
            ' No @codLista or @Raport is sent, so the copy is not linked to a list.
            cmd.Parameters.Add("@codEx", SqlDbType.VarChar, 255).Value = txtCod.Text
            cmd.Parameters.Add("@UM", SqlDbType.VarChar, 255).Value = cboUMMatTeh.SelectedValue.ToString
            cmd.Parameters.Add("@Vagonabil", SqlDbType.Bit).Value = 1
            cmd.Connection.Open()
            clsGetCod.SalvareCod()
            _codMaterial = cmd.ExecuteScalar
            DialogResult = DialogResult.OK
            Me.Close()
        Catch wEx As Exception
            MsgBox(wEx.Message)
        Finally
            cmd.Connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Overload used by the edit paths. With faraAsta True the material itself is left out of the
    ''' count, so keeping the same name passes.
    ''' </summary>
    Private Function verificaDenumire(ByVal faraAsta As Boolean) As Boolean
        Dim strSql As String = ""
        If txtDenMatTeh.Text = "" Then
            ErrorProvider1.SetError(txtDenMatTeh, "Trebuie sa introduceti denumirea materialului tehnologic!")
            Return False
        Else
            Try
                strSql = "SELECT COUNT(*) FROM MaterialTehnologic WHERE Denumire = '" & OptimizareStrForSql(txtDenMatTeh.Text, True) & "'"
                ' E.g. editing material 7 appends ' AND codMaterial<>7'.
                If faraAsta Then strSql &= " AND codMaterial<>" & _codMaterial
                If CInt(executeScalar(strSql)) > 0 Then
                    ErrorProvider1.SetError(txtDenMatTeh, "Exista deja un material tehnologic cu aceasta denumire!" & vbCrLf & "Nu pot exista doua materiale cu aceeasi denumire!")
                    Return False
                End If

            Catch wEx As Exception

            End Try
        End If
        ErrorProvider1.SetError(txtDenMatTeh, "")
        Return True
    End Function

    ''' <summary>
    ''' An empty code is accepted. A non-empty code must pass the same isLong check used when
    ''' adding.
    ''' </summary>
    Private Function verificaCodEx(ByVal faraAsta As Boolean) As Boolean
        If txtCod.Text <> "" Then
            If isLong(txtCod.Text) <> RaspunsNumeric.Ok Then
                ErrorProvider1.SetError(txtCod, "Trebuie sa introduceti un numar intreg!")
                Return False
            End If
            Try
                Dim IDRez As Integer
                ' A parameterized count; the codMaterial exclusion and its parameter are added
                ' only when faraAsta is True.
                Dim strSql As String = "SELECT COUNT(*) FROM MaterialTehnologic WHERE codEx=@codEx"
                If faraAsta Then strSql &= " AND codMaterial<>@codMaterial"
                Using connCount As New SqlConnection(dataBaseConnectionString)
                    Using cmdCount As New SqlCommand(strSql, connCount)
                        cmdCount.Parameters.Add("@codEx", SqlDbType.VarChar, 255).Value = txtCod.Text
                        If faraAsta Then cmdCount.Parameters.Add("@codMaterial", SqlDbType.BigInt).Value = _codMaterial
                        connCount.Open()
                        IDRez = CInt(cmdCount.ExecuteScalar())
                    End Using
                End Using
                If IDRez > 0 Then
                    ErrorProvider1.SetError(txtCod, "Codul produsului exista deja in baza de date!")
                    Return False
                End If
            Catch wEx As Exception
                ' A failing query blocks saving with its own message on the code box.
                ErrorProvider1.SetError(txtCod, "Nu se poate testa daca exista codul in baza de date!")
                Return False
            End Try
        End If
        ErrorProvider1.SetError(txtCod, "")
        Return True
    End Function

    ''' <summary>
    ''' Updates the material row and its CAEN/CPSA link in one transaction, so either both change or
    ''' both are rolled back.
    ''' </summary>
    Private Sub salveazaModificari()

        If Not verificaDenumire(True) Then Exit Sub
        If Not verificaCAEN() Then Exit Sub
        If Not verificaCPSA() Then Exit Sub
        If Not verificaUM() Then Exit Sub
        If Not verificaGreutate() Then Exit Sub
        If Not verificaCodEx(True) Then Exit Sub

        Dim conn As New SqlConnection(dataBaseConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Dim strSql As String
        conn.Open()
        ' The transaction must be attached to the command, because SQL Server rejects commands on
        ' a connection that has a pending transaction without it.
        Dim tran As SqlTransaction = conn.BeginTransaction("Modificare")
        cmd.Connection = conn
        cmd.Transaction = tran
        Try
            'modificare tabel [MaterialTehnologic]
            strSql = _
               "UPDATE MaterialTehnologic SET Denumire='" & OptimizareStrForSql(txtDenMatTeh.Text, True) & _
                             "', UM=@UM" & _
                             ", Greutate=" & VirgulaInPunctDec(CDec(Optim.FormatareNumar(txtGreutate.Text))) & _
                             ", Fraht=" & VirgulaInPunctDec(CDec(Optim.FormatareNumar(txtFraht.Text))) & _
                             ", MonedaFraht=@MonedaFraht" & _
                             ", codEx=@codEx" & _
                             " WHERE codMaterial=" & _codMaterial
            ' Weight and freight are written into the SQL text after VirgulaInPunctDec converts
            ' them; unit, freight currency and code go as parameters.
            cmd.CommandText = strSql
            cmd.Parameters.AddWithValue("@UM", cboUMMatTeh.SelectedValue.ToString)
            cmd.Parameters.AddWithValue("@MonedaFraht", cboMonedaFraht.Text)
            cmd.Parameters.AddWithValue("@codEx", txtCod.Text)
            cmd.ExecuteNonQuery()
            ' Parameters are cleared before the same command is reused for the link update.
            cmd.Parameters.Clear()

            'modificare tabel [Link_MaterialTehnologic_CPSA] 
            strSql = "UPDATE Link_MaterialTehnologic_CPSA SET codCAEN=" & cboCAEN.SelectedValue.ToString & _
                             ", codCPSA=" & cboCPSA.SelectedValue.ToString & _
                             " WHERE codMaterial=" & _codMaterial
            cmd.CommandText = strSql
            cmd.ExecuteNonQuery()

            ' Commits only after both updates succeed.
            tran.Commit()

            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch wEx As Exception
            MsgBox(wEx.Message)
            ' The rollback after the message undoes whichever update already ran.
            tran.Rollback()
        Finally
            conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Add keeps the form open for another entry. In edit mode it does nothing, and the button is
    ''' hidden there.
    ''' </summary>
    Private Sub adauga()
        Select Case _sursa
            Case "addmateriallista", "addmaterialcaen"
                salveazaMaterialNouLista(False)
        End Select
    End Sub

    ''' <summary>
    ''' Fills the code from clsCodEx based on the name. A returned '0' is treated as no suggestion
    ''' and leaves the box empty.
    ''' </summary>
    Private Sub setCodEx()
        If txtDenMatTeh.Text.Length > 0 Then
            txtCod.Text = clsCodEx.getCodEx(txtDenMatTeh.Text, "MaterialTehnologic")
            If txtCod.Text = "0" Then
                txtCod.Clear()
            End If
        Else
            MessageBox.Show("Trebuie scrisa denumirea materialului inainte de alegerea unui cod", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDenMatTeh.Select()
        End If
    End Sub

#End Region

    Private Sub WizAdaugModifMatTehnologicOferta_AdaugareRealizata() Handles Me.AdaugareRealizata
        ' Flags that at least one material was added during the dialog's life, even when Add kept
        ' the form open.
        AdaugatMaterial = True
    End Sub

    ''' <summary>
    ''' Read by MySetup and ok to choose their multiple-edit branch.
    ''' </summary>
    Private modificareMultipla As Boolean
    ''' <summary>
    ''' Callers can read this after the dialog closes.
    ''' </summary>
    Public AdaugatMaterial As Boolean = False

#Region "Evenimente"

    ''' <summary>
    ''' In add modes, each currency combo gets its first item if nothing was chosen, so the currency
    ''' checks pass unless the user clears them.
    ''' </summary>
    Private Sub WizAdaugModifMatTehnologicOferta_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Select Case _sursa
            Case "addmateriallista", "addmaterialcaen"
                If cboMoneda.SelectedIndex = -1 Then
                    cboMoneda.SelectedIndex = 0
                End If
                If cboMonedaFraht.SelectedIndex = -1 Then
                    cboMonedaFraht.SelectedIndex = 0
                End If
        End Select
    End Sub

    Private Sub btnUMnoua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUMnoua.Click
        '    Purpose:	Verifica daca se poate adauga UM noua. Daca da, intreaba adaugarea UM noua si o insereaza in tabela specifica.
        Dim dlgUM As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.UM, False)
        ' After the unit editor closes, the same _tblUM is cleared and refilled, so the bound
        ' combo shows new units without rebinding. The refill is unsorted.
        dlgUM.ShowDialog()
        'se incarca lista denumirilor UM
        Dim da As SqlDataAdapter
        Dim strSql As String = ""
        da = New SqlDataAdapter(strSql, dataBaseConnectionString)
        Try
            _tblUM.Clear()
            strSql = "SELECT Simbol FROM UM"
            da.SelectCommand.CommandText = strSql
            da.Fill(_tblUM)
        Catch wEx As Exception
            MsgBox(wEx.Message)
        End Try
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires for user choices only, so programmatic selections elsewhere
    ''' set the CPSA filter themselves.
    ''' </summary>
    Private Sub cboCAEN_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCAEN.SelectionChangeCommitted
        'Aplicare filtre pe cboCPSA;
        If cboCAEN.SelectedValue IsNot Nothing Then
            _tblCPSA.DefaultView.RowFilter = "codCAEN=" & cboCAEN.SelectedValue.ToString
        End If
    End Sub

    Private Sub cboLista_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLista.SelectionChangeCommitted
        If cboLista.SelectedValue IsNot Nothing Then
            ' Keeps _codLista in step with the choice; the blank row yields -1.
            _codLista = CInt(cboLista.SelectedValue)
        Else
            _codLista = -1
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ok()
    End Sub

    Private Sub btnAdauga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdauga.Click
        adauga()
    End Sub

    Private Sub btnCoduri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCoduri.Click
        Cursor = Cursors.WaitCursor
        setCodEx()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shows the quantity input only while adding into a list is ticked; verificaCantitate runs
    ''' under the same condition.
    ''' </summary>
    Private Sub chkAdaugIn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAdaugIn.CheckedChanged
        If chkAdaugIn.Checked Then
            txtCantitatea.Visible = True
            lblCantitatea.Visible = True
        Else
            txtCantitatea.Visible = False
            lblCantitatea.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Checking applies the suggestion filter. Unchecking removes it.
    ''' </summary>
    Public Sub ckbSugereazaCAEN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbSugereazaCAEN.CheckedChanged
        If ckbSugereazaCAEN.Checked Then
            sugereazaCAEN()
        Else
            ' Clearing the filter shows every CAEN again but leaves CPSA filtered by the current
            ' selection.
            _tblCAEN.DefaultView.RowFilter = ""
        End If
    End Sub

    ''' <summary>
    ''' Sort orders for the CAEN combo, chosen from the toolstrip items.
    ''' </summary>
    Private Enum SortareCAEN
        codCAEN
        cuvantCheie
        Denumire
    End Enum

    ''' <summary>
    ''' Reloads the CAEN table in the chosen order and rebinds the combo. Only CAEN codes with at
    ''' least one CPSA are listed, since the query joins CPSA and uses DISTINCT.
    ''' </summary>
    Private Sub FilareCboCAEN(ByVal tip As SortareCAEN)
        Dim da As SqlDataAdapter
        Dim str As String = ""
        cboCAEN.DataSource = Nothing
        da = New SqlDataAdapter(str, dataBaseConnectionString)
        Try
            Select Case tip
                Case SortareCAEN.codCAEN
                    str = "SELECT DISTINCT CAEN.codCAEN, CAEN.Denumire FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN ORDER BY codCAEN"
                Case SortareCAEN.cuvantCheie
                    str = "SELECT DISTINCT CAEN.codCAEN, CAEN.Denumire, CuvantCheie FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN ORDER BY CuvantCheie"
                Case SortareCAEN.Denumire
                    str = "SELECT DISTINCT CAEN.codCAEN, CAEN.Denumire FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN ORDER BY Denumire"
            End Select
            ' A new table replaces _tblCAEN, so any suggestion filter set on the old view no
            ' longer applies.
            _tblCAEN = New DataTable()
            da.SelectCommand.CommandText = str
            da.Fill(_tblCAEN)
            cboCAEN.DataSource = _tblCAEN
            cboCAEN.DisplayMember = "Denumire"
            cboCAEN.ValueMember = "codCAEN"
            ' A missing CAEN (-1) is stored as 0 here, and later CPSA filters use that 0.
            If _codCAEN <> -1 Then
                cboCAEN.SelectedValue = _codCAEN
            Else
                _codCAEN = 0
                cboCAEN.SelectedValue = _codCAEN
            End If
        Catch wEx As Exception
            MsgBox(wEx.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The three menu items act as a radio group: clicking the checked one does nothing, otherwise
    ''' the other two are unchecked and the combo reloads.
    ''' </summary>
    Public Sub tsmiCod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCod.Click
        If Not tsmiCod.Checked Then
            tsmiCod.Checked = True
            tsmiCuvCheie.Checked = False
            tsmiDenumire.Checked = False
            FilareCboCAEN(SortareCAEN.codCAEN)
        End If
    End Sub

    Public Sub tsmiCuvCheie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCuvCheie.Click
        If Not tsmiCuvCheie.Checked Then
            tsmiCuvCheie.Checked = True
            tsmiCod.Checked = False
            tsmiDenumire.Checked = False
            FilareCboCAEN(SortareCAEN.cuvantCheie)
        End If
    End Sub

    Public Sub tsmiDenumire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDenumire.Click
        If Not tsmiDenumire.Checked Then
            tsmiDenumire.Checked = True
            tsmiCuvCheie.Checked = False
            tsmiCod.Checked = False
            FilareCboCAEN(SortareCAEN.Denumire)
        End If
    End Sub

#Region "Butoane PREV si NEXT"

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        Try
            ' Takes the row above the selected one in the parent grid and selects it there; any
            ' exception, e.g. on the first row, ends the handler without change.
            Me._codMaterial = parinte.dgvResurse.Rows(parinte.dgvResurse.SelectedRows(0).Index - 1).Cells("codMaterial").Value
            selectLinieInGrid(parinte.dgvResurse, parinte.TblMaterialeCAEN.Columns("codMaterial").ColumnName, _codMaterial, True)
            ' MySetup reruns the load for the new _codMaterial.
            MySetup()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Try
            ' Takes the row below the selected one; any exception, e.g. past the last row, ends
            ' the handler without change.
            Me._codMaterial = parinte.dgvResurse.Rows(parinte.dgvResurse.SelectedRows(0).Index + 1).Cells("codMaterial").Value
            selectLinieInGrid(parinte.dgvResurse, parinte.TblMaterialeCAEN.Columns("codMaterial").ColumnName, _codMaterial, True)
            MySetup()
        Catch ex As Exception

        End Try


    End Sub

#End Region

#End Region
End Class
