' Provides a Windows Forms wizard for adding, modifying or viewing a business partner on five tab
' pages: a read-only summary at index 0, then pages for identity, address, contact and bank data.
' The first constructor loads the partner from the Parteneri table for "modificare" or "detalii"
' and fills both the summary labels and the inputs. The second edits values supplied by the caller
' and leaves persisting to the caller. Text edits and leaving the quality list copy the inputs to
' the labels; OK validates and then calls AdaugaPartener or ModificaPartener. Option Compare Text
' makes every string comparison here case-insensitive, including the mode checks and Select Case
' letters.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Public Class WizAdaugModifPartener

#Region "declaratii"
    ''' <summary>
    ''' Holds adaugare, modificare or detalii, and Mysetup, VerificaDenumire, SalveazaPartener and
    ''' salveaza branch on it; SincronizeazaInfo can switch it from detalii to modificare.
    ''' </summary>
    Private _operatie As String
    ''' <summary>
    ''' Zero while adding until a save succeeds, then the code returned by the stored procedure. It
    ''' is concatenated into SQL text, which stays numeric because the type is Int64.
    ''' </summary>
    Private _codPartener As Int64
    ''' <summary>
    ''' Set only by the constructor that edits a row of the caller's partner table; the caller
    ''' then saves that table itself.
    ''' </summary>
    Private _dtParteneri As DataTable

    ''' <summary>
    ''' Compared to _operatie with Option Compare Text, so "Modificare" matches modificare as well.
    ''' </summary>
    Public Const adaugare = "adaugare"
    Public Const modificare = "modificare"
    Public Const detalii = "detalii"
#End Region

#Region "proprietati"

    ''' <summary>
    ''' The write-only Info properties set only the summary page labels. They never touch the
    ''' editable inputs, which the public properties of the same names wrap.
    ''' </summary>
    Private WriteOnly Property DenumireInfo() As String
        Set(ByVal value As String)
            lblDen.Text = value
        End Set
    End Property
    ''' <summary>
    ''' Builds readable words from the attribute letters in input order, ending with a trailing
    ''' space. For example "FS" gives "Furnizor Subcontractant ", a repeated letter repeats its
    ''' word, and unknown letters are skipped.
    ''' </summary>
    Private WriteOnly Property AtributeInfo() As String
        Set(ByVal value As String)
            Dim A = value
            Dim Rez = ""
            For Each C As Char In A.ToCharArray
                Select Case C.ToString
                    Case "F"
                        Rez = Rez & "Furnizor "
                    Case "B"
                        Rez = Rez & "Beneficiar "
                    Case "E"
                        Rez = Rez & "Executant "
                    Case "P"
                        Rez = Rez & "Proiectant "
                    Case "A"
                        Rez = Rez & "Asociat "
                    Case "S"
                        Rez = Rez & "Subcontractant "
                End Select
            Next
            lblCal.Text = Rez
        End Set
    End Property
    Private WriteOnly Property CodFiscalInfo() As String
        Set(ByVal value As String)
            lblCod.Text = value
        End Set
    End Property
    Private WriteOnly Property RegComertInfo() As String
        Set(ByVal value As String)
            lblReg.Text = value
        End Set
    End Property
    Private WriteOnly Property LocalitateInfo() As String
        Set(ByVal value As String)
            lblLoc.Text = value
        End Set
    End Property
    Private WriteOnly Property AdresaInfo() As String
        Set(ByVal value As String)
            lblAdr.Text = value
        End Set
    End Property
    Private WriteOnly Property CodPostalInfo() As String
        Set(ByVal value As String)
            lblCodP.Text = value
        End Set
    End Property
    Private WriteOnly Property TelefonInfo() As String
        Set(ByVal value As String)
            lblTel.Text = value
        End Set
    End Property
    Private WriteOnly Property FaxInfo() As String
        Set(ByVal value As String)
            lblFax.Text = value
        End Set
    End Property
    Private WriteOnly Property MobilInfo() As String
        Set(ByVal value As String)
            lblMob.Text = value
        End Set
    End Property
    Private WriteOnly Property ContactInfo() As String
        Set(ByVal value As String)
            lblPer.Text = value
        End Set
    End Property
    Private WriteOnly Property EmailInfo() As String
        Set(ByVal value As String)
            lblMail.Text = value
        End Set
    End Property
    Private WriteOnly Property CNPInfo() As String
        Set(ByVal value As String)
            lblCNP.Text = value
        End Set
    End Property
    Private WriteOnly Property BancaInfo() As String
        Set(ByVal value As String)
            lblBan.Text = value
        End Set
    End Property
    Private WriteOnly Property ContInfo() As String
        Set(ByVal value As String)
            lblCon.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Read back after OK to learn the code of a newly added partner; callers of the table-based
    ''' constructor set it so that the name check can exclude the row being edited.
    ''' </summary>
    Public Property codPartener() As Int64
        Get
            Return _codPartener
        End Get
        Set(ByVal value As Int64)
            _codPartener = value
        End Set
    End Property
    Public Property Denumire() As String
        Get
            Return txtDenPart.Text
        End Get
        Set(ByVal value As String)
            txtDenPart.Text = value
        End Set
    End Property
    ''' <summary>
    ''' The getter takes the first non-blank character of each checked item, in list order, so two
    ''' checked items at indices 0 and 2 give a two-letter string. It matches the setter's letters
    ''' only if the item texts start with F, B, E, P, A and S in that order.
    ''' </summary>
    Public Property Atribute() As String
        Get
            Dim S As String = ""
            For I = 0 To clbCalitate.Items.Count - 1
                If clbCalitate.GetItemChecked(I) Then
                    S = S & clbCalitate.Items(I).ToString.Trim.Chars(0)
                End If
            Next
            Return S
        End Get
        Set(ByVal value As String)
            ' Clears all checks first so the list reflects only the new value. The letters map to
            ' fixed indices 0 to 5, and an unknown letter leaves the list unchanged.
            For I = 0 To clbCalitate.Items.Count - 1
                clbCalitate.SetItemChecked(I, False)
            Next
            For Each C As Char In value.ToCharArray
                Select Case C.ToString
                    Case "F"
                        clbCalitate.SetItemChecked(0, True)
                    Case "B"
                        clbCalitate.SetItemChecked(1, True)
                    Case "E"
                        clbCalitate.SetItemChecked(2, True)
                    Case "P"
                        clbCalitate.SetItemChecked(3, True)
                    Case "A"
                        clbCalitate.SetItemChecked(4, True)
                    Case "S"
                        clbCalitate.SetItemChecked(5, True)
                End Select
            Next
        End Set
    End Property
    Public Property CodFiscal() As String
        Get
            Return txtCodF.Text
        End Get
        Set(ByVal value As String)
            txtCodF.Text = value
        End Set
    End Property
    Public Property RegComert() As String
        Get
            Return txtRegC.Text
        End Get
        Set(ByVal value As String)
            txtRegC.Text = value
        End Set
    End Property
    Public Property Localitate() As String
        Get
            Return txtLocal.Text
        End Get
        Set(ByVal value As String)
            txtLocal.Text = value
        End Set
    End Property
    Public Property Adresa() As String
        Get
            Return rtbAdresa.Text
        End Get
        Set(ByVal value As String)
            rtbAdresa.Text = value
        End Set
    End Property
    Public Property CodPostal() As String
        Get
            Return txtCodP.Text
        End Get
        Set(ByVal value As String)
            txtCodP.Text = value
        End Set
    End Property
    Public Property Telefon() As String
        Get
            Return txtTel.Text
        End Get
        Set(ByVal value As String)
            txtTel.Text = value
        End Set
    End Property
    Public Property Fax() As String
        Get
            Return txtFax.Text
        End Get
        Set(ByVal value As String)
            txtFax.Text = value
        End Set
    End Property
    Public Property Mobil() As String
        Get
            Return txtMobil.Text
        End Get
        Set(ByVal value As String)
            txtMobil.Text = value
        End Set
    End Property
    Public Property Contact() As String
        Get
            Return txtContact.Text
        End Get
        Set(ByVal value As String)
            txtContact.Text = value
        End Set
    End Property
    Public Property Email() As String
        Get
            Return txtMail.Text
        End Get
        Set(ByVal value As String)
            txtMail.Text = value
        End Set
    End Property
    Public Property CNP() As String
        Get
            Return txtCNP.Text
        End Get
        Set(ByVal value As String)
            txtCNP.Text = value
        End Set
    End Property
    Public Property Banca() As String
        Get
            Return txtBanca.Text
        End Get
        Set(ByVal value As String)
            txtBanca.Text = value
        End Set
    End Property
    Public Property Cont() As String
        Get
            Return txtCont.Text
        End Get
        Set(ByVal value As String)
            txtCont.Text = value
        End Set
    End Property

#End Region

#Region "Constructor"
    ''' <summary>
    ''' InitializeComponent must run first because Atribute writes to clbCalitate. _operatie and
    ''' _codPartener must be set before Mysetup, which reads them. When a row is loaded, its
    ''' attributes replace the atribut argument.
    ''' </summary>
    Public Sub New(ByVal operatie As String, ByVal atribut As String, Optional ByVal codPartener As Int64 = 0)
        InitializeComponent()
        Me._operatie = operatie
        Me._codPartener = codPartener
        Me.Atribute = atribut
        Mysetup()
    End Sub

    ''' <summary>
    ''' Modifies a partner of dtParteneri in memory: the caller sets codPartener and the fields,
    ''' and on OK reads them back. The name is checked against the other rows of dtParteneri, and
    ''' the first column of dtLocalitati is offered while the locality is typed.
    ''' </summary>
    Public Sub New(ByVal dtParteneri As DataTable, ByVal dtLocalitati As DataTable)
        InitializeComponent()
        ' Mysetup is not called, so nothing is read from the database. The caller fills the fields
        ' and codPartener, which stays 0 until the caller sets it.
        Me._operatie = modificare
        Me._dtParteneri = dtParteneri
        ' Values are read from column 0, so a table with no columns is skipped. A null cell
        ' becomes an empty suggestion through ToString.
        If dtLocalitati IsNot Nothing AndAlso dtLocalitati.Columns.Count > 0 Then
            Dim localitati As New AutoCompleteStringCollection
            For Each dr As DataRow In dtLocalitati.Rows
                localitati.Add(dr(0).ToString)
            Next
            txtLocal.AutoCompleteCustomSource = localitati
            txtLocal.AutoCompleteSource = AutoCompleteSource.CustomSource
            txtLocal.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        End If
        ' Starting on the ID page means SalveazaPartener validates name and quality on OK.
        tbcInfoParteneri.SelectedIndex = 1
    End Sub
#End Region

#Region "Metode"

    Private Sub setupFormDetaliiModificare() 'operatia poate lua valoarea "modificare" sau "detalii"

        ' Reads at most one row. If no row matches, the controls keep their constructor values. A
        ' database error shows a message and is swallowed, so the form still opens with empty or
        ' default fields.
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        Try
            Dim cmdText As String = _
            "SELECT * FROM Parteneri WHERE codPartener=" & _codPartener
            Dim cmd As New SqlCommand(cmdText, cnn)
            ' Gives the command the same number of seconds as the connection timeout.
            cmd.CommandTimeout = cnn.ConnectionTimeout
            cnn.Open()
            Dim dr As SqlDataReader = cmd.ExecuteReader 'citirea datelor despre partener
            Try
                If dr.Read Then
                    DenumireInfo = dr.Item("denumire").ToString
                    AtributeInfo = dr.Item("Atribute").ToString
                    CodFiscalInfo = dr.Item("codFiscal").ToString
                    RegComertInfo = dr.Item("regCom").ToString
                    LocalitateInfo = dr.Item("Localitate").ToString
                    AdresaInfo = dr.Item("Adresa").ToString
                    CodPostalInfo = dr.Item("CodPostal").ToString
                    TelefonInfo = dr.Item("Telefon").ToString
                    FaxInfo = dr.Item("Fax").ToString
                    MobilInfo = dr.Item("Mobil").ToString
                    ContactInfo = dr.Item("Contact").ToString
                    EmailInfo = dr.Item("Email").ToString
                    CNPInfo = dr.Item("CNPContact").ToString
                    BancaInfo = dr.Item("Banca").ToString
                    ContInfo = dr.Item("Cont").ToString

                    ' Setting the inputs raises TextChanged and so SincronizeazaInfo. The form is
                    ' not yet visible, so detalii is not switched to modificare here.
                    Denumire = dr.Item("denumire").ToString
                    Atribute = dr.Item("Atribute").ToString
                    CodFiscal = dr.Item("codFiscal").ToString
                    RegComert = dr.Item("regCom").ToString
                    Localitate = dr.Item("Localitate").ToString
                    Adresa = dr.Item("Adresa").ToString
                    CodPostal = dr.Item("CodPostal").ToString
                    Telefon = dr.Item("Telefon").ToString
                    Fax = dr.Item("Fax").ToString
                    Mobil = dr.Item("Mobil").ToString
                    Contact = dr.Item("Contact").ToString
                    Email = dr.Item("Email").ToString
                    CNP = dr.Item("CNPContact").ToString
                    Banca = dr.Item("Banca").ToString
                    Cont = dr.Item("Cont").ToString
                End If
            Finally
                ' The reader is closed in its own Finally even when reading a column fails. The
                ' outer Finally then closes the connection.
                dr.Close()
            End Try
        Catch ex As Exception
            MessageBox.Show("Eroare obtinere informatii partener selectat!", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            cnn.Close()
        End Try

    End Sub

    Private Sub Mysetup() 'In functie de operatia curenta initializeaza formularul 
        ' Two separate selects: the first loads data only for detalii and modificare, and the
        ' second opens detalii on the summary page and every other mode on the ID page.
        Select Case _operatie
            Case detalii, modificare
                setupFormDetaliiModificare()
        End Select
        Select Case _operatie
            Case detalii
                tbcInfoParteneri.SelectedIndex = 0
            Case Else
                tbcInfoParteneri.SelectedIndex = 1
        End Select

    End Sub

    ''' <summary>
    ''' Returns False and marks txtDenPart when the name is empty or already used by another
    ''' partner; an error set earlier is cleared once the name is non-empty.
    ''' </summary>
    Private Function VerificaDenumire() As Boolean
        If Denumire = "" Then
            ErrorProvider1.SetError(txtDenPart, "Trebuie sa introduceti denumirea partenerului!")
            Return False
        Else
            ErrorProvider1.SetError(txtDenPart, "")
        End If

        Dim nr As Int64 = 0
        ' With a caller table, rows are counted if they are not deleted, have the same name
        ' (case-insensitive) and have a different code. Example: editing code 5 named "ALFA" when
        ' row 7 is "alfa" gives nr = 1, so the check fails.
        If _dtParteneri IsNot Nothing Then
            For Each dr As DataRow In _dtParteneri.Rows
                If dr.RowState <> DataRowState.Deleted AndAlso dr("Denumire").ToString = Denumire AndAlso getLongValue(dr("codPartener")) <> _codPartener Then nr += 1
            Next
            If nr > 0 Then
                ErrorProvider1.SetError(txtDenPart, "Exista deja un partener cu acest nume!")
                Return False
            End If
            Return True
        End If
        ' The database path is taken only without a caller table. When adding, any partner with
        ' the name counts; otherwise the partner's own row is excluded by code.
        Dim cnnVerificare As New SqlConnection(utilDB.dataBaseConnectionString)
        Try
            Dim commandText = "SELECT COUNT(*) FROM Parteneri WHERE Denumire = @Denumire"
            If _operatie <> adaugare Then
                commandText = commandText & " AND codPartener <> " & _codPartener
            End If
            Dim cmdVerificare As New SqlCommand(commandText, cnnVerificare)
            cmdVerificare.Parameters.Add("@Denumire", SqlDbType.VarChar, 255).Value = Denumire
            cnnVerificare.Open()
            ' If the query fails, the message is shown and nr stays 0, so the name is accepted.
            nr = CInt(cmdVerificare.ExecuteScalar)
        Catch ex As Exception
            MsgBox("Eroare baza de date! " & vbCrLf & ex.Message, , "Eroare")
        Finally
            cnnVerificare.Close()
        End Try

        If nr > 0 Then
            ErrorProvider1.SetError(txtDenPart, "Exista deja un partener cu acest nume!")
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Requires at least one quality checked, since Atribute is empty otherwise.
    ''' </summary>
    Private Function VerificaCalitatea() As Boolean
        If Atribute = "" Then
            ErrorProvider1.SetError(clbCalitate, "Trebuie sa alegeti calitatea partenerului!")
            Return False
        Else
            ErrorProvider1.SetError(clbCalitate, "")
            Return True
        End If
    End Function

    ''' <summary>
    ''' Name and quality are checked here only while the ID page is shown; from other pages this
    ''' method checks nothing and relies on the checks Back and Next run when leaving page 1.
    ''' </summary>
    Private Function SalveazaPartener() As Boolean 'Salveaza informatiile introduse în baza de date
        'Functia se va apela doar dupa ce a fost verificat ca informatiile sunt legale,
        'in caz contrar pot aparea erori la inserarea in baza de date
        Dim Succes = True
        If tbcInfoParteneri.SelectedIndex = 1 Then
            If Not VerificaDenumire() Then Return False
            If Not VerificaCalitatea() Then Return False
        End If
        ' A row of the caller's table is saved by the caller.
        If _dtParteneri IsNot Nothing Then Return True

        ' For an add, the @codPartener value comes from clsGetCod.getCod on the same connection
        ' object before the command runs.
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmd As SqlCommand = cnn.CreateCommand
        Select Case _operatie
            Case adaugare
                cmd.CommandText = "AdaugaPartener"
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.Add("@codPartener", SqlDbType.BigInt).Value = New clsGetCod("Parteneri", "codPartener", cnn).getCod()
            Case modificare
                cmd.CommandText = "ModificaPartener"
                cmd.CommandType = CommandType.StoredProcedure
                Dim par_codPartener As SqlParameter = cmd.Parameters.Add("@CodPartener", SqlDbType.BigInt)
                par_codPartener.Value = _codPartener
        End Select
        Dim par As SqlParameter = cmd.Parameters.Add("@denumire", SqlDbType.VarChar, 255)
        par.Value = Denumire
        par = cmd.Parameters.Add("@Atribute", SqlDbType.VarChar, 255)
        par.Value = Atribute
        ' Empty optional fields are not added as parameters at all, so the procedure receives them
        ' as omitted rather than as empty strings.
        If Adresa <> "" Then
            par = cmd.Parameters.Add("@Adresa", SqlDbType.VarChar, 255)
            par.Value = Adresa
        End If
        If Banca <> "" Then
            par = cmd.Parameters.Add("@Banca", SqlDbType.VarChar, 255)
            par.Value = Banca
        End If
        If CNP <> "" Then
            par = cmd.Parameters.Add("@CNPContact", SqlDbType.VarChar, 255)
            par.Value = CNP
        End If
        If CodFiscal <> "" Then
            par = cmd.Parameters.Add("@CodFiscal", SqlDbType.VarChar, 255)
            par.Value = CodFiscal
        End If
        If CodPostal <> "" Then
            par = cmd.Parameters.Add("@CodPostal", SqlDbType.VarChar, 255)
            par.Value = CodPostal
        End If
        If Cont <> "" Then
            par = cmd.Parameters.Add("@Cont", SqlDbType.VarChar, 255)
            par.Value = Cont
        End If
        If Contact <> "" Then
            par = cmd.Parameters.Add("@Contact", SqlDbType.VarChar, 255)
            par.Value = Contact
        End If
        If Email <> "" Then
            par = cmd.Parameters.Add("@Email", SqlDbType.VarChar, 255)
            par.Value = Email
        End If
        If Fax <> "" Then
            par = cmd.Parameters.Add("@Fax", SqlDbType.VarChar, 255)
            par.Value = Fax
        End If
        If Localitate <> "" Then
            par = cmd.Parameters.Add("@Localitate", SqlDbType.VarChar, 255)
            par.Value = Localitate
        End If
        If Mobil <> "" Then
            par = cmd.Parameters.Add("@Mobil", SqlDbType.VarChar, 255)
            par.Value = Mobil
        End If
        If RegComert <> "" Then
            par = cmd.Parameters.Add("@RegCom", SqlDbType.VarChar, 255)
            par.Value = RegComert
        End If
        If Telefon <> "" Then
            par = cmd.Parameters.Add("@Telefon", SqlDbType.VarChar, 255)
            par.Value = Telefon
        End If

        Try
            cnn.Open()
            Dim cod As Int64
            ' Takes the first column of the procedure's first row; CLng turns a Nothing result
            ' into 0. Only a form whose codPartener is still 0 takes this value, so a modification
            ' keeps its existing code.
            cod = CLng(cmd.ExecuteScalar)
            cnn.Close()
            If codPartener = 0 Then 'Preluarea codului atribuit partenerului - necesar pentru adaugare
                _codPartener = cod
            End If
        Catch ex As Exception
            ' On failure the dialog stays open and salveaza does not set OK, so the user can
            ' retry.
            MessageBox.Show("Eroare salvare partener!", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Succes = False
        Finally
            cnn.Close()
        End Try
        Return Succes
    End Function

    ''' <summary>
    ''' Copies every input to its summary label so page 0 matches what has been typed.
    ''' </summary>
    Private Sub SincronizeazaInfo() 'Actualizeaza informatiile afisate pe de pagina de sumar
        'trateaza cazul in care se modifca informatiile in pagina de detalii in timp ce se rezuma informatiile despre partener introduse de user
        DenumireInfo = Me.Denumire
        AtributeInfo = Me.Atribute
        CodFiscalInfo = Me.CodFiscal
        RegComertInfo = Me.RegComert
        LocalitateInfo = Me.Localitate
        AdresaInfo = Me.Adresa
        CodPostalInfo = Me.CodPostal
        TelefonInfo = Me.Telefon
        FaxInfo = Me.Fax
        MobilInfo = Me.Mobil
        ContactInfo = Me.Contact
        EmailInfo = Me.Email
        CNPInfo = Me.CNP
        BancaInfo = Me.Banca
        ContInfo = Me.Cont

        ' After the form is visible, the first edit in detalii mode turns it into modificare. From
        ' then on OK saves instead of cancelling.
        If _operatie = detalii Then
            If Me.Visible Then
                _operatie = modificare
            End If
        End If
    End Sub

    ''' <summary>
    ''' From pages 2 to 4 this steps back without checks and re-enables Next. From page 1 it goes to
    ''' the summary only if name and quality pass. At index 0 nothing happens.
    ''' </summary>
    Private Sub paginaAnterioara() 'Afisarea paginii premergatoare
        If tbcInfoParteneri.SelectedIndex > 0 AndAlso tbcInfoParteneri.SelectedIndex <> 1 Then
            tbcInfoParteneri.SelectedIndex -= 1
            btnNext.Enabled = True
            If tbcInfoParteneri.SelectedIndex = 0 Then
                btnBack.Enabled = False
            End If
        ElseIf tbcInfoParteneri.SelectedIndex = 1 Then
            If Not VerificaDenumire() Then Return
            If Not VerificaCalitatea() Then Return
            tbcInfoParteneri.SelectedIndex -= 1
            btnBack.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Pages other than 1 advance freely, and arriving at page 4 disables Next; for example going
    ''' from 3 to 4 turns Next off. Leaving page 1 requires a valid name and quality.
    ''' </summary>
    Private Sub paginaUrmatoare() 'Afisarea paginii care imediat urmeaza
        If tbcInfoParteneri.SelectedIndex <> 1 Then
            tbcInfoParteneri.SelectedIndex += 1
            btnBack.Enabled = True
            If tbcInfoParteneri.SelectedIndex = 4 Then
                btnNext.Enabled = False
            End If
        Else 'daca tbc.SelectedIndex=1 (pagina de ID)
            If Not VerificaDenumire() Then Return
            If Not VerificaCalitatea() Then Return
            tbcInfoParteneri.SelectedIndex += 1
            btnBack.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' In detalii mode OK acts as Cancel. Otherwise the form closes with OK only after
    ''' SalveazaPartener succeeds.
    ''' </summary>
    Private Sub salveaza()
        If _operatie = detalii Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            If SalveazaPartener() Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

#End Region

#Region "evenimente controale"
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        paginaAnterioara()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        paginaUrmatoare()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        salveaza()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Setting DialogResult closes a modal form and returns Cancel without saving anything.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' One handler serves every text input, so typing on any page refreshes the whole summary.
    ''' </summary>
    Private Sub txtDenPart_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        txtDenPart.TextChanged, txtCodF.TextChanged, txtRegC.TextChanged, _
        txtLocal.TextChanged, rtbAdresa.TextChanged, txtCodP.TextChanged, _
        txtTel.TextChanged, txtFax.TextChanged, txtMobil.TextChanged, _
        txtContact.TextChanged, txtMail.TextChanged, txtCNP.TextChanged, _
        txtBanca.TextChanged, txtCont.TextChanged

        SincronizeazaInfo()

    End Sub

    ''' <summary>
    ''' Checkbox changes reach the summary only when the pointer leaves the list, so lblCal can lag
    ''' behind the checks until then.
    ''' </summary>
    Private Sub clbCalitate_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles clbCalitate.MouseLeave
        SincronizeazaInfo()
    End Sub

    Private Sub tbcInfoParteneri_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbcInfoParteneri.SelectedIndexChanged
        ' Keeps the title in step with the page whether it changes through Back, Next or code; an
        ' index outside 0 to 4 leaves the title unchanged.
        Select Case tbcInfoParteneri.SelectedIndex
            Case 0
                lblTitlu.Text = "           Sumar"
            Case 1
                lblTitlu.Text = "           ID Partener"
            Case 2
                lblTitlu.Text = "           Adresa Partener"
            Case 3
                lblTitlu.Text = "           Contact"
            Case 4
                lblTitlu.Text = "           Banca Partenerului"
        End Select
    End Sub
#End Region

End Class
