' Handles sign-in for the current user and the locking of investment structures, estimates
' (devize) and price-base rows against other users. GetInfoUser reads the saved credentials and
' work mode, checks them and the per-machine login marker (loginPosibil), loads the security
' groups, rights and user info into the shared hashtables, and then writes the marker (setLogin);
' setLogout clears it and releases locks. The locking routines write user or group links
' (Link_Structura_Utilizatori, Link_Structura_GrupuriSecuritate) or Structura.codUtilizator.
' StructuraBlocata and DevizBlocat read these back into an enum_RestrictieStructura. Option
' Compare Text makes every = , <> and Select Case string test here case-insensitive, so "Remote"
' matches "remote".
Option Compare Text

Imports System.Security.Cryptography
Imports System.Security.Principal
Imports System.Text
Imports GarneTo
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale

Public Class Utilizatori

    ''' <summary>
    ''' Each value is cast with CInt and looked up as a key in DrepturiAcces by Restrictionat, so
    ''' the numbers must match the keys that clsOperatii.IntoarceInfoSecuritate stores.
    ''' </summary>
    Public Enum enum_DrepturiAcces
        AdministrareBazeDeDate = 1
        AdministrareConturi = 2
        AccesModulAntemasuratoare = 3
        AccesModulEstimator = 4
        AccesModulDecont = 5
        AccesModulDosarOfertare = 6
        AccesModulProjectManager = 7
        AccesRapoarteAntemasuratoare = 8
        AccesRapoarteEstimator = 9
        AccesRapoarteDecont = 10
        AccesRapoarteDosarOfertare = 11
        AccesRapoarteProjectManager = 12
        EditareInvestitieAntemasuratoare = 13
        EditareInvestitieEstimator = 14
        EditareInvestitieDecont = 15
        EditareInvestitieProjectManager = 16
        EditarePreturiEstimator = 17
        EditarePreturiDecont = 18
        EditarePreturiDosarOfertare = 19
        EditarePreturiProjectManager = 20
        EditareNormeRepublicane = 21
        StergereStructuriAntemasuratoare = 22
        StergereStructuriEstimator = 23
        StergereStructuriDecont = 24
        StergereStructuriProjectManager = 25
        AccesLaFunctiileDeExport = 26
        AccesLaFunctiileDeImport = 27
    End Enum

    Public Enum enum_GrupDrepturiAcces
        Administrare = 1
        Antemasuratoare = 2
        Estimator = 3
        Decont = 4
        DosarOfertare = 5
        ProjectManager = 6
    End Enum

    ''' <summary>
    ''' Lock state of a structure as seen by the current user. RestrictieMaxima and RestrictieMinima
    ''' rank these values in two different orders, so the numeric values carry no priority of their
    ''' own.
    ''' </summary>
    Friend Enum enum_RestrictieStructura
        Liber = 0
        BlocatDeMine = 1
        BlocatDarAdmin = 2
        BlocatDeAltul = 3
        BlocatDeGarneTo = 4
    End Enum

    ''' <summary>
    ''' Holds whatever SecurityPrincipal.SetSecurityPrincipal returned in GetInfoUser. It is Nothing
    ''' until a login succeeds.
    ''' </summary>
    Public Shared OriginalPrincipal As IPrincipal
    ''' <summary>
    ''' GetInfoUser fills these three tables through clsOperatii. Until then they are Nothing, and
    ''' Restrictionat or the GrupuriSecuritate test in RestrictieMaxima would throw
    ''' NullReferenceException.
    ''' </summary>
    Public Shared GrupuriSecuritate As Hashtable
    Public Shared InfoUser As Hashtable
    Public Shared DrepturiAcces As Hashtable
    ''' <summary>
    ''' Has no backing field of its own: it reads and writes utilDB.codUtilizatorLogatBazaDate, so
    ''' both modules always see the same logged-in id.
    ''' </summary>
    Public Shared Shadows Property codUtilizator() As Integer
        Get
            Return utilDB.codUtilizatorLogatBazaDate
        End Get
        Set(ByVal value As Integer)
            utilDB.codUtilizatorLogatBazaDate = value
        End Set
    End Property

    ''' <summary>
    ''' Set only in GetInfoUser, from the first hidden user row (Vizibil = 0). Its value is 0 until
    ''' then, or if no such row converts to an integer.
    ''' </summary>
    Private Shared _codUtilizatorGarneto As Integer
    Public Shared ReadOnly Property codUtilizatorGarneto() As Integer
        Get
            Return _codUtilizatorGarneto
        End Get
    End Property

    ''' <summary>
    ''' Trims the input, takes its UTF-8 bytes and returns the characters produced by
    ''' TestBase64.Base64Encoder. User names passed to setLogout are shown through the matching
    ''' decriptare, so the two must stay inverse of each other.
    ''' </summary>
    Public Shared ReadOnly Property criptare(ByVal stringNecriptat As String) As String
        Get
            ' Trim runs before anything else, so a Nothing argument raises NullReferenceException,
            ' and leading or trailing spaces are never part of the result.
            Dim unByteData() As Byte = System.Text.Encoding.UTF8.GetBytes(stringNecriptat.Trim)
            Dim unBase64Encoder As New TestBase64.Base64Encoder(unByteData)
            Return New String(unBase64Encoder.GetEncoded)
        End Get
    End Property

    ''' <summary>
    ''' Reverses criptare: the trimmed characters go through TestBase64.Base64Decoder and the bytes
    ''' are read back as UTF-8.
    ''' </summary>
    Public Shared ReadOnly Property decriptare(ByVal stringCriptat As String) As String
        Get
            ' Under VB string comparison Nothing equals "", so both Nothing and an empty string
            ' return "" and never reach the decoder.
            If stringCriptat = "" Then Return ""
            Dim unCharData() As Char = stringCriptat.Trim.ToCharArray
            Dim unBase64Decoder As New TestBase64.Base64Decoder(unCharData)
            Dim unByteData() As Byte = unBase64Decoder.GetDecoded
            Return New String(System.Text.Encoding.UTF8.GetChars(unByteData))
        End Get
    End Property

    ''' <summary>
    ''' Returns True only when the stored user and password check out, the login marker allows
    ''' entry, the security data and principal are loaded, and the marker is written. Any exception
    ''' shows its message and stack trace and yields False.
    ''' </summary>
    Public Shared Function GetInfoUser() As Boolean
        Try
            Dim numeUser As String = clsFormatareCheckBox.regKey_DevizD_Value("", "User")
            Dim parola As String = clsFormatareCheckBox.regKey_DevizD_Value("", "Parola")

            ' The work mode and connection mode are read from the licence configuration subkey.
            ' getStringValue normalises whatever the registry returns.
            Dim modDeLucru As String = Optim.getStringValue(clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Licenta", "ModDeLucru"))
            Dim modConectare As String = Optim.getStringValue(clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Licenta", "ModConectare"))

            ' Missing credentials end the attempt before any database access.
            If numeUser.Length = 0 Or parola.Length = 0 Then Return False
            ' "remote" survives only when the connection mode is "server" and the work mode is
            ' already "remote". Every other combination becomes "client server", which makes
            ' loginPosibil and setLogin use the partition serial instead of the Windows-user hash.
            If modConectare <> "server" Or modDeLucru <> "remote" Then modDeLucru = "client server"

            ' codUtilizator is handed to VerificaUserParola and then used by every following call.
            ' The marker check must pass before any security data is loaded.
            If clsOperatii.VerificaUserParola(numeUser, parola, codUtilizator) Then
                If loginPosibil(numeUser, modDeLucru) Then
                    ' Both hashtables must be filled before SetSecurityPrincipal and before any
                    ' Restrictionat call.
                    clsOperatii.IntoarceInfoSecuritate(codUtilizator, DevizD.Utilizatori.GrupuriSecuritate, DevizD.Utilizatori.DrepturiAcces)
                    clsOperatii.IntoarceInfoUser(codUtilizator, InfoUser)

                    OriginalPrincipal = SecurityPrincipal.SetSecurityPrincipal(GrupuriSecuritate, DrepturiAcces, InfoUser)

                    ' The marker is written only after loginPosibil has accepted, so a refused
                    ' login leaves the other session's marker in place.
                    setLogin(numeUser, modDeLucru)
                    ' Picks one hidden user row. RestrictieMaxima and DevizBlocat treat its id as
                    ' the special GarneTo owner of locks.
                    Dim sqlExec As String = "SELECT     TOP (1) idUtilizator" & vbCrLf & _
                    "FROM         Utilizatori" & vbCrLf & _
                    "WHERE     (Vizibil = 0)"
                    _codUtilizatorGarneto = Optim.getIntegerValue(utilDB.executeScalar(sqlExec))
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            ' Reports any failure in the sequence above to the user, then returns False. Steps
            ' that already ran, such as the marker write, are not undone.
            MessageBox.Show(ex.Message & vbCrLf & ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the right's numeric code is present as a key in DrepturiAcces. The
    ''' presence of the key is what marks the right as restricted, which is why
    ''' PermiteEditareaNormelorRepublicane negates it.
    ''' </summary>
    Public Shared ReadOnly Property Restrictionat(ByVal valoare As enum_DrepturiAcces) As Boolean
        Get
            Return DrepturiAcces.ContainsKey(CInt(valoare))
        End Get
    End Property

    ''' <summary>
    ''' For Antemasuratoare, Estimator and Decont windows, the matching AccesRapoarte right decides.
    ''' The four window types in the second Case are always allowed. Any other type shows a
    ''' diagnostic with the stack trace and returns False.
    ''' </summary>
    Public Shared ReadOnly Property AreDreptulSaDeschidaRaport(ByVal tipFereastra As Utilitare.enum_TipFereastraInvestitii) As Boolean
        Get
            Select Case tipFereastra
                Case Utilitare.enum_TipFereastraInvestitii.Antemasuratoare, _
                        Utilitare.enum_TipFereastraInvestitii.Estimator, _
                        Utilitare.enum_TipFereastraInvestitii.Decont
                    ' The empty branches are deliberate: a restricted window type falls out of the
                    ' If chain to the error message below. Only the Else branch returns True.
                    If tipFereastra = Utilitare.enum_TipFereastraInvestitii.Antemasuratoare AndAlso Restrictionat(DevizD.Utilizatori.enum_DrepturiAcces.AccesRapoarteAntemasuratoare) Then
                        'nu facem nimic
                    ElseIf tipFereastra = Utilitare.enum_TipFereastraInvestitii.Estimator AndAlso Restrictionat(DevizD.Utilizatori.enum_DrepturiAcces.AccesRapoarteEstimator) Then
                        'nu facem nimic
                    ElseIf tipFereastra = Utilitare.enum_TipFereastraInvestitii.Decont AndAlso Restrictionat(DevizD.Utilizatori.enum_DrepturiAcces.AccesRapoarteDecont) Then
                        'nu facem nimic
                    Else
                        Return True
                    End If

                    ' Reached only when the module's report right is restricted, for example an
                    ' Estimator window with AccesRapoarteEstimator present in DrepturiAcces.
                    MessageBox.Show("Drepturile dumneavoastra de acces nu va permit deschiderea rapoartelor din modulul " & NumeDeBaza(tipFereastra) & ".", "Nu aveti permisiune", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                Case Utilitare.enum_TipFereastraInvestitii.ProjectManager, _
                        Utilitare.enum_TipFereastraInvestitii.Oferta, _
                        Utilitare.enum_TipFereastraInvestitii.Constructii, _
                        Utilitare.enum_TipFereastraInvestitii.ComparativInvestitii
                    Return True
                Case Else
                    MsgBox("caz neprevazut: " & NumeDeBaza(tipFereastra) & vbCrLf & Environment.StackTrace)
                    Return False
            End Select
        End Get
    End Property

    ''' <summary>
    ''' True unless EditareNormeRepublicane is a key in DrepturiAcces.
    ''' </summary>
    Public Shared ReadOnly Property PermiteEditareaNormelorRepublicane() As Boolean
        Get
            Return Not Restrictionat(enum_DrepturiAcces.EditareNormeRepublicane)
        End Get
    End Property

    ''' <summary>
    ''' Compares the marker stored in idCalculator for this user with the marker this machine would
    ''' write. An empty, null or equal marker lets the login through. A different marker asks the
    ''' user, through frmDetaliiLogin, whether to continue anyway.
    ''' </summary>
    Public Shared ReadOnly Property loginPosibil(ByVal user As String, ByVal modDeLucru As String) As Boolean
        Get
            'get logged user info
            Dim sqlGetUser As String = " SELECT     idCalculator, [User], NumeCalculator, NumeUtilizatorWindows " & vbCrLf & _
            " FROM      Utilizatori"
            ' Loads every user row, not just the current one, because frmDetaliiLogin receives the
            ' whole table.
            Dim tableUser As New DataTable
            utilDB.FillDataTable(sqlGetUser, tableUser)
            ' Takes the first row whose [User] equals the given name. If no row matches, indexing
            ' (0) throws IndexOutOfRangeException, which GetInfoUser catches and turns into False.
            Dim rowUserCurent As DataRow = tableUser.Select("[User] = '" & user & "'")(0)

            Dim idCurentCalculator As Object = rowUserCurent("idCalculator")
            Dim mesajLoginAltul As String = ""

            ' The computer and Windows-user fragments are added only when those columns are not
            ' null.
            mesajLoginAltul = "Altcineva " & IIf(IsDBNull(rowUserCurent("NumeCalculator")), "", "de pe calculatorul '" & rowUserCurent("NumeCalculator").ToString & "' ") & IIf(IsDBNull(rowUserCurent("NumeUtilizatorWindows")), "", " si logat la windows cu '" & rowUserCurent("NumeUtilizatorWindows").ToString & "' ") & "este conectat cu acelasi cont la baza de date. Sigur continuati?"

            Dim serialNumberCriptat As String
            ' Must compute the marker exactly as setLogin does. Otherwise a user logging in again
            ' from the same place would always be seen as someone else.
            If modDeLucru <> "remote" Then

                serialNumberCriptat = getSerialFistPartitionCriptat

            Else

                Dim serialNumberNecriptat As String
                ' In remote mode the marker depends on the Windows account rather than the
                ' machine: the MD5 of the ASCII user name (16 bytes, 24 Base64 characters) is cut
                ' to its first 5 characters.
                Dim cp As New MD5CryptoServiceProvider()
                Dim data As Byte() = Encoding.ASCII.GetBytes(Environment.UserName)
                data = cp.ComputeHash(data)
                serialNumberNecriptat = Convert.ToBase64String(data).Substring(0, 5)
                serialNumberCriptat = serialNumberNecriptat

            End If

            ' A null or empty idCalculator means nobody is marked as logged in, so the login is
            ' allowed.
            If Not IsDBNull(idCurentCalculator) Then
                If String.IsNullOrEmpty(idCurentCalculator.ToString) Then
                Else
                    ' Object.Equals on the stored value is an ordinal, case-sensitive string
                    ' comparison, unlike the = operator under Option Compare Text.
                    If idCurentCalculator.Equals(serialNumberCriptat) Then
                    Else
                        'there is a login for another user or invalid.
                        If frmDetaliiLogin.Show(mesajLoginAltul, "Atentie", tableUser) <> Windows.Forms.DialogResult.Yes Then
                            Return False
                        End If
                    End If
                End If
            End If
            Return True

        End Get
    End Property

    ''' <summary>
    ''' Writes this machine's marker for the user, built the same way as in loginPosibil: the
    ''' encoded partition serial, or in remote mode the 5-character MD5/Base64 prefix of the Windows
    ''' user name.
    ''' </summary>
    Public Shared Sub setLogin(ByVal user As String, ByVal modDeLucru As String)

        Dim info As String = ""
        If modDeLucru <> "remote" Then

            info = getSerialFistPartitionCriptat

        Else

            Dim serialNumberNecriptat As String
            Dim cp As New MD5CryptoServiceProvider()
            Dim data As Byte() = Encoding.ASCII.GetBytes(Environment.UserName)
            data = cp.ComputeHash(data)
            serialNumberNecriptat = Convert.ToBase64String(data).Substring(0, 5)
            info = serialNumberNecriptat
        End If

        updateLogInOut(user, info)
    End Sub

    ''' <summary>
    ''' Clears the login marker and can release the user's locks. When asked, it offers to delete
    ''' all of the user's link locks. It always frees the group-level Structura rows still held by
    ''' this user.
    ''' </summary>
    Public Shared Sub setLogout(ByVal user As String, ByVal cuIntrebareDeblocareStructuri As Boolean)
        ' Clears idCalculator but still overwrites NumeCalculator and NumeUtilizatorWindows with
        ' this machine's values.
        updateLogInOut(user, DBNull.Value)

        Dim sqlExec As String
        ' The question is asked only when the caller requests it. The count covers every
        ' Link_Structura_Utilizatori row tied to this user name, and single quotes in the name are
        ' doubled for the SQL literal.
        If cuIntrebareDeblocareStructuri Then
            'verificare daca se detin structuri blocate.
            sqlExec = "SELECT     COUNT(*) AS numar" & vbCrLf & _
            "FROM         Utilizatori INNER JOIN" & vbCrLf & _
            "                      Link_Structura_Utilizatori ON Utilizatori.idUtilizator = Link_Structura_Utilizatori.codUtilizator" & vbCrLf & _
            "WHERE     (Utilizatori.[User] = '" & Replace(user, "'", "''") & "')"
            Dim nrStructuri As Long = Optim.getLongValue(utilDB.executeScalar(sqlExec))

            If nrStructuri > 0 Then
                ' The name is shown through decriptare, so this expects the encoded form as stored
                ' in [User].
                If MessageBox.Show("Utilizatorul '" & decriptare(user) & "' are " & nrStructuri & " investitii blocate explicit de pe acest cont." & vbCrLf & "Le deblocam?", "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                    'deblocare investitii.
                    sqlExec = "DELETE FROM Link_Structura_Utilizatori" & vbCrLf & _
                    "FROM         Utilizatori INNER JOIN" & vbCrLf & _
                    "                      Link_Structura_Utilizatori ON Utilizatori.idUtilizator = Link_Structura_Utilizatori.codUtilizator" & vbCrLf & _
                    "WHERE     (Utilizatori.[User] = '" & Replace(user, "'", "''") & "')"
                    ' Deletes every link row of this user across all structures, not just those on
                    ' this machine.
                    utilDB.executeNonQuery(sqlExec)
                End If
            End If
        End If

        'deblocare structuri blocate la grup de utilizatori
        sqlExec = "UPDATE    Structura" & vbCrLf & _
        "SET              codUtilizator = NULL" & vbCrLf & _
        "WHERE     (Nivel IN (" & Utilitare.enum_NivelStructuri.ManoperaGrup & ", " & Utilitare.enum_NivelStructuri.MaterialGrup & ")) AND (codUtilizator IN (SELECT idUtilizator FROM Utilizatori WHERE [User] = @User))"
        ' Runs whether or not the question above was asked. It resets codUtilizator on
        ' ManoperaGrup and MaterialGrup rows held by any user row with this name. A Nothing user
        ' is sent as an empty string.
        Dim cmd As New SqlClient.SqlCommand(sqlExec, New SqlClient.SqlConnection(utilDB.dataBaseConnectionString))
        cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
        cmd.Parameters.AddWithValue("@User", If(user, String.Empty))
        Try
            cmd.Connection.Open()
            cmd.ExecuteNonQuery()
        Finally
            cmd.Connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Sets the marker (idCalculator) to valoare and records the current computer and Windows user
    ''' for the given [User]. setLogin passes the marker string and setLogout passes DBNull.Value.
    ''' The connection is closed even if the update fails.
    ''' </summary>
    Private Shared Sub updateLogInOut(ByVal user As String, ByVal valoare As Object)
        Dim sqlUpdate As String = "UPDATE    Utilizatori" & vbCrLf & _
        "SET              idCalculator = @id, NumeCalculator = @NumeCalculator, NumeUtilizatorWindows = @NumeUtilizatorWin" & vbCrLf & _
        "WHERE     ([User] = @User)"

        Dim cn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmd As New SqlClient.SqlCommand(sqlUpdate, cn)
        cmd.CommandTimeout = cn.ConnectionTimeout
        cmd.Parameters.AddWithValue("@id", valoare)
        cmd.Parameters.AddWithValue("@NumeCalculator", My.Computer.Name)
        cmd.Parameters.AddWithValue("@NumeUtilizatorWin", Environment.UserName)
        cmd.Parameters.AddWithValue("@User", If(user, String.Empty))
        Try
            cn.Open()
            cmd.ExecuteNonQuery()
        Finally
            cn.Close()
        End Try

    End Sub

#Region "Blocare Creare Antemasuratoare"

    ''' <summary>
    ''' Locks a structure for the current user unless other users hold elements of it, or
    ''' comandaFortata is set. Locking at group level is no longer supported and always throws.
    ''' </summary>
    Friend Shared Sub BlocareStructura(ByVal codStructura As Long, ByVal blocareLaNivelDeGrup As Boolean, ByVal comandaFortata As Boolean)
        If comandaFortata OrElse Not Structura.AreElementeBlocateDeAltii(codStructura, True) Then
            If blocareLaNivelDeGrup Then
                Throw New Exception("Comanda dezimplementata")
            Else
                ' The four-argument overload repeats the AreElementeBlocateDeAltii check unless
                ' comandaFortata is set, so the check runs twice on this path.
                BlocareStructura(codStructura, codUtilizator, DBNull.Value, comandaFortata)

            End If
        End If
    End Sub

    ''' <summary>
    ''' The code is passed as text, which selects the list-based UpdateBlocat overload with blocare
    ''' = True.
    ''' </summary>
    Friend Shared Sub BlocareStructura(ByVal codStructura As Long, ByVal codUtilizator As Object, ByVal codGrupUtilizatori As Object, ByVal comandaFortata As Boolean)
        'marcare investitie si/sau obiecte.
        If comandaFortata OrElse Not Structura.AreElementeBlocateDeAltii(codStructura, True) Then
            UpdateBlocat(codStructura.ToString, codUtilizator, codGrupUtilizatori, True)
        End If
    End Sub

    Friend Shared Sub DeblocareStructura(ByVal codStructura As Long, ByVal comandaFortata As Boolean)

        If comandaFortata OrElse Not Structura.AreElementeBlocateDeAltii(codStructura, True) Then
            ' Passing DBNull for both user and group leaves the DELETE statements in UpdateBlocat
            ' without a WHERE filter, so every user and group link under the investment is
            ' removed.
            UpdateBlocat(codStructura.ToString, DBNull.Value, DBNull.Value, False)

        End If
    End Sub

    Private Shared Sub UpdateBlocat(ByVal codStructura As Long, ByVal codUtilizatorObj As Object, ByVal codGrupUtilizatoriObj As Object)

        Dim cn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        cn.Open()
        Dim result As Integer
        If result > 0 Then
            cn.Close()
            Throw New Exception("Nu se poate actualiza blocarea sau deblocarea deoarece este alt utilizator conectat la structura selectata")
        End If
        Dim sqlUpdate As String = "UPDATE    Structura" & vbCrLf & _
        "SET              codUtilizator = @codUtilizator, codGrupUtilizatori=@codGrupUtilizatori" & vbCrLf & _
        "WHERE     (codStructura = @codStructura)"

        Dim cmd As New SqlClient.SqlCommand(sqlUpdate, cn)
        cmd.CommandTimeout = cn.ConnectionTimeout
        cmd.Parameters.AddWithValue("@codUtilizator", codUtilizatorObj)
        cmd.Parameters.AddWithValue("@codGrupUtilizatori", codGrupUtilizatoriObj)
        cmd.Parameters.AddWithValue("@codStructura", codStructura)

        result = cmd.ExecuteNonQuery

        If IsDBNull(codUtilizatorObj) AndAlso IsDBNull(codGrupUtilizatoriObj) Then
            cmd.CommandText = "UPDATE    Obiect" & vbCrLf & _
            "SET              codUtilizator = NULL, codGrupUtilizatori = NULL" & vbCrLf & _
            "FROM         Structura AS Investitie INNER JOIN" & vbCrLf & _
            "                      Structura AS Obiect ON Investitie.codStructura = Obiect.codParinte" & vbCrLf & _
            "WHERE     (Investitie.codStructura = " & codStructura & ") AND (Investitie.Nivel = " & Utilitare.enum_NivelStructuri.Investitie & ")"

            result = cmd.ExecuteNonQuery

        End If

        cn.Close()

    End Sub


    ''' <summary>
    ''' coduriStructuri is a comma-separated list inserted literally into IN (...). Only codes whose
    ''' Nivel is Investitie are taken. The links are written on their grandchildren (investment →
    ''' child → grandchild), and the investment rows themselves get none.
    ''' </summary>
    Private Shared Sub UpdateBlocat(ByVal coduriStructuri As String, ByVal codUtilizatorObj As Object, ByVal codGrupUtilizatoriObj As Object, ByVal blocare As Boolean)

        Dim listaComenzi As New List(Of String)

        Dim sqlExec As String

        If blocare Then
            If Not IsDBNull(codUtilizatorObj) Then
                ' The LEFT JOIN with IS NULL inserts a grandchild only if it has no
                ' Link_Structura_Utilizatori row for any user yet. This avoids duplicates, and it
                ' also means a structure already linked to someone else keeps that link.
                sqlExec = "INSERT INTO Link_Structura_Utilizatori" & vbCrLf & _
                "                      (codStructura, codUtilizator)" & vbCrLf & _
                "SELECT     DeInserat.codStructura, DeInserat.codUtilizator" & vbCrLf & _
                "FROM         (SELECT     Structura.codStructura, " & codUtilizatorObj.ToString & " AS codUtilizator" & vbCrLf & _
                "                       FROM          Structura AS SO INNER JOIN" & vbCrLf & _
                "                                                  (SELECT     codStructura" & vbCrLf & _
                "                                                    FROM          Structura AS SI" & vbCrLf & _
                "                                                    WHERE      (Nivel = " & Utilitare.enum_NivelStructuri.Investitie & ") AND (codStructura IN (" & coduriStructuri & "))) AS Investitie ON SO.codParinte = Investitie.codStructura INNER JOIN" & vbCrLf & _
                "                                              Structura ON SO.codStructura = Structura.codParinte) AS DeInserat LEFT OUTER JOIN" & vbCrLf & _
                "                      Link_Structura_Utilizatori AS Link_Structura_Utilizatori_1 ON DeInserat.codStructura = Link_Structura_Utilizatori_1.codStructura" & vbCrLf & _
                "WHERE     (Link_Structura_Utilizatori_1.codStructura IS NULL)"
                listaComenzi.Add(sqlExec)
            End If

            ' Same pattern for the group table, so a user lock and a group lock can be written in
            ' one call when both ids are given.
            If Not IsDBNull(codGrupUtilizatoriObj) Then
                sqlExec = "INSERT INTO Link_Structura_GrupuriSecuritate" & vbCrLf & _
                "                      (codStructura, codGrupSecuritate)" & vbCrLf & _
                "SELECT     DeInserat.codStructura, DeInserat.codGrupSecuritate" & vbCrLf & _
                "FROM         (SELECT     Structura.codStructura, " & codGrupUtilizatoriObj.ToString & " AS codGrupSecuritate" & vbCrLf & _
                "                       FROM          Structura AS SO INNER JOIN" & vbCrLf & _
                "                                                  (SELECT     codStructura" & vbCrLf & _
                "                                                    FROM          Structura AS SI" & vbCrLf & _
                "                                                    WHERE      (Nivel = " & Utilitare.enum_NivelStructuri.Investitie & ") AND (codStructura IN (" & coduriStructuri & "))) AS Investitie ON " & vbCrLf & _
                "                                              SO.codParinte = Investitie.codStructura INNER JOIN" & vbCrLf & _
                "                                              Structura ON SO.codStructura = Structura.codParinte) AS DeInserat LEFT OUTER JOIN" & vbCrLf & _
                "                      Link_Structura_GrupuriSecuritate AS Link_Structura_GrupuriSecuritate_1 ON DeInserat.codStructura = Link_Structura_GrupuriSecuritate_1.codStructura" & vbCrLf & _
                "WHERE     (Link_Structura_GrupuriSecuritate_1.codStructura IS NULL)"
                listaComenzi.Add(sqlExec)
            End If

        Else
            ' Unlock path: deletes the grandchildren's user links. Without a user id the delete
            ' covers every user.
            sqlExec = "DELETE FROM Link_Structura_Utilizatori" & vbCrLf & _
            "FROM         Structura AS SO INNER JOIN" & vbCrLf & _
            "                          (SELECT     codStructura" & vbCrLf & _
            "                            FROM          Structura AS SI" & vbCrLf & _
            "                            WHERE      (Nivel = " & Utilitare.enum_NivelStructuri.Investitie & ") AND (codStructura IN (" & coduriStructuri & "))) AS Investitie ON SO.codParinte = Investitie.codStructura INNER JOIN" & vbCrLf & _
            "                      Structura ON SO.codStructura = Structura.codParinte INNER JOIN" & vbCrLf & _
            "                      Link_Structura_Utilizatori ON Structura.codStructura = Link_Structura_Utilizatori.codStructura"

            If Not IsDBNull(codUtilizatorObj) Then
                sqlExec &= vbCrLf & _
                "WHERE     (Link_Structura_Utilizatori.codUtilizator = " & codUtilizatorObj.ToString & ")"
            End If

            listaComenzi.Add(sqlExec)


            ' Group links are deleted the same way. Without a group id, all groups' links under
            ' the investment go.
            sqlExec = "DELETE FROM Link_Structura_GrupuriSecuritate" & vbCrLf & _
            "FROM         Structura AS SO INNER JOIN" & vbCrLf & _
            "                          (SELECT     codStructura" & vbCrLf & _
            "                            FROM          Structura AS SI" & vbCrLf & _
            "                            WHERE      (Nivel = " & Utilitare.enum_NivelStructuri.Investitie & ") AND (codStructura IN (" & coduriStructuri & "))) AS Investitie ON SO.codParinte = Investitie.codStructura INNER JOIN" & vbCrLf & _
            "                      Structura ON SO.codStructura = Structura.codParinte INNER JOIN" & vbCrLf & _
            "                      Link_Structura_GrupuriSecuritate ON Structura.codStructura = Link_Structura_GrupuriSecuritate.codStructura"

            If Not IsDBNull(codGrupUtilizatoriObj) Then
                sqlExec &= vbCrLf & _
                "WHERE     (Link_Structura_GrupuriSecuritate.codGrupSecuritate = " & codGrupUtilizatoriObj.ToString & ")"
            End If

            listaComenzi.Add(sqlExec)
        End If

        ' The statements run one after another on one connection with no transaction, so a failure
        ' stops the remaining ones while earlier ones stay applied.
        Dim cn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = cn
        cmd.CommandTimeout = cn.ConnectionTimeout
        Dim valoare As Integer
        Try
            cn.Open()
            For Each sqlExec In listaComenzi
                cmd.CommandText = sqlExec
                valoare = cmd.ExecuteNonQuery
            Next
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns how the current user may treat one structure (and its parents when InclusivParinti
    ''' is set). User links are read on ManoperaGrup rows, group links on MaterialGrup rows, plus
    ''' direct Structura.codUtilizator values. numeUtilizatoriBlocatori gathers the names of foreign
    ''' holders.
    ''' </summary>
    Friend Shared Function StructuraBlocata(ByVal codStructura As Long, ByVal InclusivParinti As Boolean, ByRef numeUtilizatoriBlocatori As String) As enum_RestrictieStructura
        'Se presupune o situatie teoretica in care se verifica blocarea de catre utilizatorul actual. 
        'Daca se returneaza altceva decat neblocata, nu i se permite accesul.
        'Daca se returneaza ca fiind deblocata, i se permite blocarea.

        Dim codStructurile As String = Optim.getStringValue(codStructura)

        ' Parent codes from UtilInv are appended after a comma, and the leading comma is stripped
        ' as a safeguard before the list is used in IN (...).
        If InclusivParinti Then
            Dim suplimentStructuriParinte As String = UtilInv.getCoduriStructuriParinte(codStructura)
            If Not String.IsNullOrEmpty(suplimentStructuriParinte) Then
                codStructurile &= ", " & suplimentStructuriParinte
            End If

            Optim.stergeVirgulaInitiala(codStructurile)
        End If

        Dim dtLinkStructuraUtilizatori As New DataTable
        Dim dtLinkStructuraGrupuriSecuritate As New DataTable

        Dim sqlExec As String

        ' GROUP BY returns each locking user once, whichever of the listed structures they lock.
        sqlExec = "SELECT     Link_Structura_Utilizatori.codUtilizator, Utilizatori.[User]" & vbCrLf & _
        "FROM         Link_Structura_Utilizatori INNER JOIN" & vbCrLf & _
        "                      Utilizatori ON Link_Structura_Utilizatori.codUtilizator = Utilizatori.idUtilizator INNER JOIN" & vbCrLf & _
        "                      Structura ON Link_Structura_Utilizatori.codStructura = Structura.codStructura" & vbCrLf & _
        "WHERE     (Link_Structura_Utilizatori.codStructura IN (" & codStructurile & ")) AND (Structura.Nivel = " & utilitare.enum_NivelStructuri.ManoperaGrup & ")" & vbCrLf & _
        "GROUP BY Link_Structura_Utilizatori.codUtilizator, Utilizatori.[User]"

        utilDB.FillDataTable(sqlExec, dtLinkStructuraUtilizatori)

        sqlExec = "SELECT     Link_Structura_GrupuriSecuritate.codGrupSecuritate, GrupuriSecuritate.NumeAfisat" & vbCrLf & _
        "FROM         Link_Structura_GrupuriSecuritate INNER JOIN" & vbCrLf & _
        "                      GrupuriSecuritate ON Link_Structura_GrupuriSecuritate.codGrupSecuritate = GrupuriSecuritate.idGrupSecuritate INNER JOIN" & vbCrLf & _
        "                      Structura ON Link_Structura_GrupuriSecuritate.codStructura = Structura.codStructura" & vbCrLf & _
        "WHERE     (Link_Structura_GrupuriSecuritate.codStructura IN (" & codStructurile & ")) AND (Structura.Nivel = " & utilitare.enum_NivelStructuri.MaterialGrup & ")" & vbCrLf & _
        "GROUP BY Link_Structura_GrupuriSecuritate.codGrupSecuritate, GrupuriSecuritate.NumeAfisat"

        utilDB.FillDataTable(sqlExec, dtLinkStructuraGrupuriSecuritate)

        'pentru blocari vechi la nivel de investitie pentru care nu avem rint-uri
        '   si/sau pentru sttructuri create de GarneTo
        sqlExec = "SELECT codUtilizator, (SELECT [User] FROM Utilizatori WHERE idUtilizator = Structura.codUtilizator) as [User] " & vbCrLf & _
        "FROM Structura " & vbCrLf & _
        "WHERE codStructura IN (" & codStructurile & ") " & vbCrLf & _
        "   AND codUtilizator IS NOT NULL" & vbCrLf & _
        "   AND Nivel=" & utilitare.enum_NivelStructuri.ManoperaGrup
        ' Direct owner values are loaded into the same table as the user links, so
        ' RestrictieMaxima weighs both sources together.
        utilDB.FillDataTable(sqlExec, dtLinkStructuraUtilizatori)

        ' The user's links are ranked against the current user id, and the group links against the
        ' groups the user belongs to.
        Dim listaRestrictii As New List(Of enum_RestrictieStructura)
        Dim codUtilizator As Integer = Utilizatori.codUtilizator

        Dim referintaUtilizator As New List(Of Integer)
        referintaUtilizator.Add(codUtilizator)
        ' A user link held by the current user gives BlocatDeMine. One held by the GarneTo user
        ' gives BlocatDeGarneTo. Any other holder gives BlocatDarAdmin or BlocatDeAltul, and the
        ' holder's decoded name is collected.
        listaRestrictii.Add(RestrictieMaxima(dtLinkStructuraUtilizatori, "codUtilizator", False, referintaUtilizator, "User", numeUtilizatoriBlocatori))

        'selectare grupuri user
        Dim listaGrupuri As New List(Of Integer)
        ' The current user's own group ids. A group link on one of these counts as BlocatDeMine.
        sqlExec = "SELECT     IdGrupuriSecuritate" & vbCrLf & _
        "FROM         GrupuriSecuritateAtribuite" & vbCrLf & _
        "WHERE     (IdUtilizator = " & codUtilizator & ")"

        Dim tableGrupuri As New DataTable
        utilDB.FillDataTable(sqlExec, tableGrupuri)

        Dim rowGrup As DataRow
        For Each rowGrup In tableGrupuri.Select
            listaGrupuri.Add(CInt(rowGrup("IdGrupuriSecuritate")))
        Next

        ' One Liber is removed, so a single free side does not mask the other. RestrictieMinima
        ' then prefers GarneTo, then Mine, then Admin, then Altul. Example: users give
        ' BlocatDeAltul and groups give BlocatDeMine, so the result is BlocatDeMine.
        listaRestrictii.Add(RestrictieMaxima(dtLinkStructuraGrupuriSecuritate, "codGrupSecuritate", True, listaGrupuri, "NumeAfisat", numeUtilizatoriBlocatori))

        'vor intoarce restrictiileStructura.
        If listaRestrictii.Contains(enum_RestrictieStructura.Liber) Then listaRestrictii.Remove(enum_RestrictieStructura.Liber)

        'dintre restrictiile posibile, se alege restrictia minima.
        Return RestrictieMinima(listaRestrictii)

    End Function

    ''' <summary>
    ''' List version of the check above: returns one restriction per code in coduriStructuri,
    ''' starting each at Liber. Both tables are loaded once and the two evaluations are repeated for
    ''' each code. An empty list returns an empty dictionary.
    ''' </summary>
    Friend Shared Function StructuraBlocata(ByVal coduriStructuri As String, ByVal InclusivParinti As Boolean, ByRef numeUtilizatoriBlocatori As String) As Dictionary(Of Long, enum_RestrictieStructura)

        Dim restrictiiLaEcranGrup As New Dictionary(Of Long, enum_RestrictieStructura)

        'Se presupune o situatie teoretica in care se verifica blocarea de catre utilizatorul actual. 
        'Daca se returneaza altceva decat neblocata, nu i se permite accesul.
        'Daca se returneaza ca fiind deblocata, i se permite blocarea.

        Dim codStructurile As String = coduriStructuri

        ' Parent codes only widen the rows loaded; the dictionary keys come from coduriStructuri
        ' alone.
        If InclusivParinti Then
            Dim suplimentStructuriParinte As String = UtilInv.getCoduriStructuriParinte(coduriStructuri)
            If Not String.IsNullOrEmpty(suplimentStructuriParinte) Then
                codStructurile &= ", " & suplimentStructuriParinte
            End If

            Optim.stergeVirgulaInitiala(codStructurile)
        End If

        Dim dtLinkStructuraUtilizatori As New DataTable
        Dim dtLinkStructuraGrupuriSecuritate As New DataTable

        Dim sqlClause As String
        ' With no codes, the user-link query reads every link except those on structures 50, 51
        ' and 52.
        If String.IsNullOrEmpty(codStructurile) Then
            sqlClause = "WHERE     (Link_Structura_Utilizatori.codStructura NOT IN (50, 51, 52))" & vbCrLf
        Else
            sqlClause = "WHERE     (Link_Structura_Utilizatori.codStructura IN (" & codStructurile & "))" & vbCrLf
        End If

        Dim sqlExec As String

        ' codStructura is selected as well, and GROUP BY yields one row per structure and holder.
        sqlExec = "SELECT     Link_Structura_Utilizatori.codStructura, Link_Structura_Utilizatori.codUtilizator, Utilizatori.[User]" & vbCrLf & _
        "FROM         Link_Structura_Utilizatori INNER JOIN" & vbCrLf & _
        "                      Utilizatori ON Link_Structura_Utilizatori.codUtilizator = Utilizatori.idUtilizator" & vbCrLf & _
        sqlClause & _
        "GROUP BY Link_Structura_Utilizatori.codStructura, Link_Structura_Utilizatori.codUtilizator, Utilizatori.[User]"

        utilDB.FillDataTable(sqlExec, dtLinkStructuraUtilizatori)

        ' With no codes, every group link is loaded.
        If String.IsNullOrEmpty(codStructurile) Then
            sqlClause = String.Empty
        Else
            sqlClause = "WHERE     (Link_Structura_GrupuriSecuritate.codStructura IN (" & codStructurile & "))" & vbCrLf
        End If

        sqlExec = "SELECT     Link_Structura_GrupuriSecuritate.codStructura, Link_Structura_GrupuriSecuritate.codGrupSecuritate, GrupuriSecuritate.NumeAfisat" & vbCrLf & _
        "FROM         Link_Structura_GrupuriSecuritate INNER JOIN" & vbCrLf & _
        "                      GrupuriSecuritate ON Link_Structura_GrupuriSecuritate.codGrupSecuritate = GrupuriSecuritate.idGrupSecuritate" & vbCrLf & _
        sqlClause & _
        "GROUP BY Link_Structura_GrupuriSecuritate.codStructura, Link_Structura_GrupuriSecuritate.codGrupSecuritate, GrupuriSecuritate.NumeAfisat"

        utilDB.FillDataTable(sqlExec, dtLinkStructuraGrupuriSecuritate)

        Dim codUtilizator As Integer = Utilizatori.codUtilizator
        'pentru blocari vechi la nivel de investitie pentru care nu avem rint-uri
        '   si/sau pentru sttructuri create de GarneTo
        If String.IsNullOrEmpty(codStructurile) Then
            sqlClause = String.Empty
        Else
            sqlClause = " codStructura IN (" & codStructurile & ") AND"
        End If
        ' Here only rows owned directly by the current user are loaded, labelled 'Eu', so in
        ' RestrictieMaxima they can only yield BlocatDeMine.
        sqlExec = "SELECT codStructura, codUtilizator, 'Eu' as [User] " & vbCrLf & _
        "FROM Structura " & vbCrLf & _
        "WHERE" & sqlClause & " codUtilizator = " & codUtilizator
        utilDB.FillDataTable(sqlExec, dtLinkStructuraUtilizatori)

        'get list of struturi
        Dim listaCoduriStructuri As New List(Of Long)

        Dim codStructura As Long

        If String.IsNullOrEmpty(coduriStructuri) Then
        Else
            ' Each comma-separated part is converted with CLng, so a non-numeric part throws
            ' InvalidCastException. A repeated code makes Dictionary.Add throw ArgumentException.
            For Each valoareStructura As String In coduriStructuri.Split(","c)
                codStructura = CLng(valoareStructura)
                restrictiiLaEcranGrup.Add(codStructura, enum_RestrictieStructura.Liber)
                listaCoduriStructuri.Add(codStructura)
            Next
        End If

        ' Each entry is rebuilt the same way as in the single-structure overload: user ranking,
        ' group ranking, removal of one Liber, then RestrictieMinima.
        For Each codStructura In listaCoduriStructuri

            'selectare linkStrucustraUtilizatori

            Dim listaRestrictii As New List(Of enum_RestrictieStructura)

            Dim referintaUtilizator As New List(Of Integer)
            referintaUtilizator.Add(codUtilizator)
            listaRestrictii.Add(RestrictieMaxima(dtLinkStructuraUtilizatori, "codUtilizator", False, referintaUtilizator, "User", numeUtilizatoriBlocatori))

            'selectare grupuri user
            Dim listaGrupuri As New List(Of Integer)
            ' The user's group ids are queried again on every pass of the loop.
            sqlExec = "SELECT     IdGrupuriSecuritate" & vbCrLf & _
            "FROM         GrupuriSecuritateAtribuite" & vbCrLf & _
            "WHERE     (IdUtilizator = " & codUtilizator & ")"

            Dim tableGrupuri As New DataTable
            utilDB.FillDataTable(sqlExec, tableGrupuri)

            Dim rowGrup As DataRow
            For Each rowGrup In tableGrupuri.Select
                listaGrupuri.Add(CInt(rowGrup("IdGrupuriSecuritate")))
            Next

            listaRestrictii.Add(RestrictieMaxima(dtLinkStructuraGrupuriSecuritate, "codGrupSecuritate", True, listaGrupuri, "NumeAfisat", numeUtilizatoriBlocatori))

            'vor intoarce restrictiileStructura.
            If listaRestrictii.Contains(enum_RestrictieStructura.Liber) Then listaRestrictii.Remove(enum_RestrictieStructura.Liber)

            'dintre restrictiile posibile, se alege restrictia minima.
            restrictiiLaEcranGrup.Item(codStructura) = RestrictieMinima(listaRestrictii)


        Next

        ' Keys are exactly the parsed input codes, each mapped to its final restriction.
        Return restrictiiLaEcranGrup

    End Function

    ''' <summary>
    ''' Checks whether Deviz, DevizOfertaSmart, SDLocal or ListaMateriale structures with a direct
    ''' owner are linked to more than one user. The distinct linked user ids are appended to
    ''' coduriUtilizatori as a comma-separated list.
    ''' </summary>
    Friend Shared Function DevizeSauListeEchipamenteBlocate(ByRef coduriUtilizatori As String) As Boolean
        Dim sqlExec As String
        Dim codNiveluri As String = enum_NivelStructuri.DevizOfertaSmart & ", " & _
                                            enum_NivelStructuri.Deviz & ", " & _
                                            enum_NivelStructuri.SDLocal & ", " & _
                                            enum_NivelStructuri.ListaMateriale
        ' The six self-joins walk up to six ancestor levels. A row is dropped when its own code or
        ' any ancestor's code equals 666. LEFT JOINs keep rows with fewer ancestors, because a
        ' missing ancestor is NULL and passes the test.
        sqlExec = "SELECT     Link_Structura_Utilizatori.codUtilizator" & vbCrLf & _
                    "FROM         Structura LEFT OUTER JOIN" & vbCrLf & _
                    "                      Structura AS Structura_1 ON Structura.codParinte = Structura_1.codStructura LEFT OUTER JOIN" & vbCrLf & _
                    "                      Structura AS Structura_2 ON Structura_1.codParinte = Structura_2.codStructura LEFT OUTER JOIN" & vbCrLf & _
                    "                      Structura AS Structura_3 ON Structura_2.codParinte = Structura_3.codStructura LEFT OUTER JOIN" & vbCrLf & _
                    "                      Structura AS Structura_4 ON Structura_3.codParinte = Structura_4.codStructura LEFT OUTER JOIN" & vbCrLf & _
                    "                      Structura AS Structura_5 ON Structura_4.codParinte = Structura_5.codStructura LEFT OUTER JOIN" & vbCrLf & _
                    "                      Structura AS Structura_6 ON Structura_5.codParinte = Structura_6.codStructura LEFT OUTER JOIN" & vbCrLf & _
                    "                      Link_Structura_Utilizatori ON Structura.codStructura = Link_Structura_Utilizatori.codStructura" & vbCrLf & _
                    "WHERE     (Structura.Nivel IN (" & codNiveluri & ")) AND (Structura.codStructura IS NULL OR" & vbCrLf & _
                    "                      Structura.codStructura <> 666) AND (Structura_1.codStructura IS NULL OR" & vbCrLf & _
                    "                      Structura_1.codStructura <> 666) AND (Structura_2.codStructura IS NULL OR" & vbCrLf & _
                    "                      Structura_2.codStructura <> 666) AND (Structura_3.codStructura IS NULL OR" & vbCrLf & _
                    "                      Structura_3.codStructura <> 666) AND (Structura_4.codStructura IS NULL OR" & vbCrLf & _
                    "                      Structura_4.codStructura <> 666) AND (Structura_5.codStructura IS NULL OR" & vbCrLf & _
                    "                      Structura_5.codStructura <> 666) AND (Structura_6.codStructura IS NULL OR" & vbCrLf & _
                    "                      Structura_6.codStructura <> 666) AND (Structura.codUtilizator IS NOT NULL)" & vbCrLf & _
                    "GROUP BY Link_Structura_Utilizatori.codUtilizator"

        Dim dtObiecteBlocate As New DataTable

        ' An SqlException whose message names codUtilizator or Link_Structura_Utilizatori returns
        ' False and leaves coduriUtilizatori unchanged. Any other exception is rethrown.
        Try

            utilDB.FillDataTable(sqlExec, dtObiecteBlocate)
        Catch ex As SqlClient.SqlException
            If ex.Message.Contains("codUtilizator") Or ex.Message.Contains("Link_Structura_Utilizatori") Then
                Return False
            Else
                Throw ex
            End If
        End Try

        Dim rowStructura As DataRow
        Dim codUtilizator As Long

        ' Null user ids from unmatched link rows are skipped. A value that cannot be converted is
        ' written as Long.MinValue.
        For Each rowStructura In dtObiecteBlocate.Select("codUtilizator IS NOT NULL")
            codUtilizator = Optim.getLongValue(rowStructura("codUtilizator"), Long.MinValue)

            ' Appends to whatever the caller passed in, so an existing list is extended rather
            ' than replaced.
            coduriUtilizatori = coduriUtilizatori & ", " & codUtilizator
        Next

        Optim.stergeVirgulaInitiala(coduriUtilizatori)

        ' True only for two or more distinct linked users. A single user, or none, gives False.
        Return dtObiecteBlocate.Select("codUtilizator IS NOT NULL").Length > 1

    End Function

    ''' <summary>
    ''' Ranks each row of dt for the current user and returns the strongest result by
    ''' RestrictieMaxima's order (GarneTo, Altul, Admin, Mine, Liber). An empty table gives Liber.
    ''' </summary>
    Private Shared Function RestrictieMaxima(ByVal dt As DataTable, ByVal numeCampCod As String, ByVal codulReprezintaGrup As Boolean, ByVal listaValoareReferintaCod As List(Of Integer), ByVal numeCampDenumire As String, ByRef numeUtilizatoriBlocatori As String) As enum_RestrictieStructura
        Dim restrictiiDisponibile As New List(Of enum_RestrictieStructura)

        Dim rowDrept As DataRow
        Dim numeUtilizatorABlocat As String
        ' A leading separator is added so the ", name, " test below also finds the first name. It
        ' is stripped again before returning.
        numeUtilizatoriBlocatori = ", " & numeUtilizatoriBlocatori
        For Each rowDrept In dt.Rows
            ' Select Case True takes the first Case that is True, so the order below is the rule.
            ' A null code is caught first, which keeps the later CInt calls from seeing DBNull.
            Select Case True
                Case IsDBNull(rowDrept.Item(numeCampCod))
                    'LINK STRUCTURA GRUP nul?
                    'sa nu existe doua structuri egale in lista de sistem,
                    'pentru cod grup sau pentru id utilizator
                    'este posibil ca o   blocare a unui grup sa fie 
                    'mostenit de utilizatori sau in lista
                    'sa fie mostenit si selectat propriu un utilizator
                    'deci si unic pentru codUtilizator
                    If Not restrictiiDisponibile.Contains(enum_RestrictieStructura.Liber) Then restrictiiDisponibile.Add(enum_RestrictieStructura.Liber)
                ' The code belongs to the reference list: the current user for user tables, or one
                ' of the user's groups for group tables.
                Case listaValoareReferintaCod.Contains(CInt(rowDrept.Item(numeCampCod)))
                    'blocare prin utilizatori sau grup curenta
                    'momentan se foloseste doar prin utilizator
                    If Not restrictiiDisponibile.Contains(enum_RestrictieStructura.BlocatDeMine) Then restrictiiDisponibile.Add(enum_RestrictieStructura.BlocatDeMine)
                ' The GarneTo test applies only to user codes, never to group ids.
                Case Not codulReprezintaGrup AndAlso CInt(rowDrept.Item(numeCampCod)) = codUtilizatorGarneto
                    If Not restrictiiDisponibile.Contains(enum_RestrictieStructura.BlocatDeGarneTo) Then restrictiiDisponibile.Add(enum_RestrictieStructura.BlocatDeGarneTo)
                ' A foreign lock becomes BlocatDarAdmin when the current user's security groups
                ' include key 1. The holder's name is then not collected.
                Case GrupuriSecuritate.ContainsKey(1)
                    If Not restrictiiDisponibile.Contains(enum_RestrictieStructura.BlocatDarAdmin) Then restrictiiDisponibile.Add(enum_RestrictieStructura.BlocatDarAdmin)
                ' Any other holder counts as a foreign lock, and its name is recorded for the
                ' caller's message.
                Case Else
                    'blocare de alta persoana sau alt grup.
                    If Not restrictiiDisponibile.Contains(enum_RestrictieStructura.BlocatDeAltul) Then restrictiiDisponibile.Add(enum_RestrictieStructura.BlocatDeAltul)
                    ' User names are stored encoded and are decoded here. Group display names are
                    ' used as they stand.
                    Select Case numeCampCod
                        Case "codUtilizator"
                            numeUtilizatorABlocat = decriptare(rowDrept.Item(numeCampDenumire).ToString)
                        Case "codGrupUtilizatori"
                            numeUtilizatorABlocat = rowDrept.Item(numeCampDenumire).ToString
                        Case Else
                            numeUtilizatorABlocat = rowDrept.Item(numeCampDenumire).ToString
                    End Select

                    ' A name is appended only if ", name, " is not already in the list, so each
                    ' holder appears once.
                    If Not (numeUtilizatoriBlocatori & ", ").Contains(", " & numeUtilizatorABlocat & ", ") Then numeUtilizatoriBlocatori = numeUtilizatoriBlocatori & ", " & numeUtilizatorABlocat
            End Select

        Next

        Optim.stergeVirgulaInitiala(numeUtilizatoriBlocatori)

        Return RestrictieMaxima(restrictiiDisponibile)

    End Function

    ''' <summary>
    ''' Worst case first: GarneTo beats a foreign lock, which beats an admin override, which beats a
    ''' lock held by the user. The ordering differs from RestrictieMinima only in where BlocatDeMine
    ''' sits. The True AndAlso parts do not change any result.
    ''' </summary>
    Private Shared Function RestrictieMaxima(ByVal listaPosibilitati As List(Of enum_RestrictieStructura)) As enum_RestrictieStructura
        If True AndAlso listaPosibilitati.Contains(enum_RestrictieStructura.BlocatDeGarneTo) Then
            Return enum_RestrictieStructura.BlocatDeGarneTo
        ElseIf True AndAlso listaPosibilitati.Contains(enum_RestrictieStructura.BlocatDeAltul) Then
            Return enum_RestrictieStructura.BlocatDeAltul
        ElseIf True AndAlso listaPosibilitati.Contains(enum_RestrictieStructura.BlocatDarAdmin) Then
            Return enum_RestrictieStructura.BlocatDarAdmin
        ElseIf True AndAlso listaPosibilitati.Contains(enum_RestrictieStructura.BlocatDeMine) Then
            Return enum_RestrictieStructura.BlocatDeMine
        Else
            Return enum_RestrictieStructura.Liber
        End If
    End Function

    ''' <summary>
    ''' Used to combine the user-side and group-side results. Here the user's own lock outranks
    ''' Admin and Altul, and GarneTo still wins. An empty list returns Liber.
    ''' </summary>
    Private Shared Function RestrictieMinima(ByVal listaPosibilitati As List(Of enum_RestrictieStructura)) As enum_RestrictieStructura
        If True AndAlso listaPosibilitati.Contains(enum_RestrictieStructura.BlocatDeGarneTo) Then
            Return enum_RestrictieStructura.BlocatDeGarneTo
        ElseIf True AndAlso listaPosibilitati.Contains(enum_RestrictieStructura.BlocatDeMine) Then
            Return enum_RestrictieStructura.BlocatDeMine
        ElseIf True AndAlso listaPosibilitati.Contains(enum_RestrictieStructura.BlocatDarAdmin) Then
            Return enum_RestrictieStructura.BlocatDarAdmin
        ElseIf True AndAlso listaPosibilitati.Contains(enum_RestrictieStructura.BlocatDeAltul) Then
            Return enum_RestrictieStructura.BlocatDeAltul
        Else
            Return enum_RestrictieStructura.Liber
        End If
    End Function

#End Region

#Region "Blocare Devize"

    ''' <summary>
    ''' Reads the direct owner of one estimate structure. Null gives Liber, the current user gives
    ''' BlocatDeMine, the GarneTo user gives BlocatDeGarneTo, and anyone else gives BlocatDeAltul.
    ''' </summary>
    Friend Shared Function DevizBlocat(ByVal codStructuraDeviz As Long) As enum_RestrictieStructura
        Dim sqlExec As String = "SELECT codUtilizator FROM Structura WHERE codStructura = " & codStructuraDeviz

        Dim codUtilizator As Object = utilDB.executeScalar(sqlExec)

        Dim restrictie As enum_RestrictieStructura

        'Determinare restrictieStructurala.
        Select Case True
            Case IsDBNull(codUtilizator)
                restrictie = enum_RestrictieStructura.Liber
            ' The current user is tested before the GarneTo id, so if the two ids coincide the
            ' result is BlocatDeMine.
            Case CInt(codUtilizator) = Utilizatori.codUtilizator
                'Structura blocata de utilizatorul actual.
                restrictie = enum_RestrictieStructura.BlocatDeMine
            Case CInt(codUtilizator) = Utilizatori.codUtilizatorGarneto
                restrictie = enum_RestrictieStructura.BlocatDeGarneTo
            Case Else
                restrictie = enum_RestrictieStructura.BlocatDeAltul
        End Select

        Dim restrictiiPosibile As New List(Of enum_RestrictieStructura)
        restrictiiPosibile.Add(restrictie)

        ' With a one-element list, RestrictieMaxima returns that element unchanged.
        Return RestrictieMaxima(restrictiiPosibile)

    End Function

    ''' <summary>
    ''' coduriStructuraDeviz is a comma-separated code list. Only codes that have a Deviz or Decont
    ''' row are changed.
    ''' </summary>
    Friend Shared Sub BlocareDeviz(ByVal coduriStructuraDeviz As String)
        UpdateBlocatDeviz(coduriStructuraDeviz, codUtilizator)
    End Sub

    Friend Shared Sub DeblocareDeviz(ByVal coduriStructuraDeviz As String)
        UpdateBlocatDeviz(coduriStructuraDeviz, DBNull.Value)
    End Sub

    ''' <summary>
    ''' Sets Structura.codUtilizator to codUser (DBNull unlocks) for listed codes that join to
    ''' Deviz, then for those that join to Decont. The owner is sent as a parameter, and the codes
    ''' are inserted literally into IN (...).
    ''' </summary>
    Private Shared Sub UpdateBlocatDeviz(ByVal coduriStructuraDeviz As String, ByVal codUser As Object)
        'marcare investitie si/sau obiecte.
        Dim listaComenzi As New List(Of String)

        listaComenzi.Add("UPDATE Structura SET codUtilizator = @codUser " & _
                          "FROM Structura  " & _
                          "INNER JOIN Deviz ON Structura.codStructura = Deviz.codStructura " & _
                          "WHERE Structura.codStructura IN (" & coduriStructuraDeviz & ")")

        listaComenzi.Add("UPDATE Structura SET codUtilizator = @codUser " & _
                          "FROM Structura  " & _
                          "INNER JOIN Decont ON Structura.codStructura = Decont.codStructura " & _
                          "WHERE Structura.codStructura IN (" & coduriStructuraDeviz & ")")

        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
        ' One parameter serves both statements, so both get the same owner value.
        cmd.Parameters.AddWithValue("@codUser", codUser)
        Try
            cmd.Connection.Open()
            Dim cuvantDeExecutat As String
            For Each cuvantDeExecutat In listaComenzi
                cmd.CommandText = cuvantDeExecutat
                cmd.ExecuteNonQuery()
            Next
        Finally
            ' Errors while closing are swallowed, so only an error from an UPDATE reaches the
            ' caller.
            Try
                cmd.Connection.Close()
            Catch ex As Exception

            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Locks the structure, its parents and its substructures for the current user, through
    ''' UpdateBlocatDevizeVerishori.
    ''' </summary>
    Friend Shared Sub BlocareDevizeVerishori(ByVal codStructura As Long)
        UpdateBlocatDevizeVerishori(codStructura, codUtilizator, True)
    End Sub

    ''' <summary>
    ''' codUtilizator is passed, but with blocare = False the owner written is DBNull.
    ''' </summary>
    Friend Shared Sub DeblocareDevizeVerishori(ByVal codStructura As Long)
        UpdateBlocatDevizeVerishori(codStructura, codUtilizator, False)
    End Sub

    ''' <summary>
    ''' Builds the code list from the structure, its parents (after a comma) and the text from
    ''' UtilInv.getCoduriSubStructuri. It then writes codUtilizator, or DBNull when unlocking,
    ''' through UpdateBlocatDeviz. Only rows with Deviz or Decont entries change.
    ''' </summary>
    Private Shared Sub UpdateBlocatDevizeVerishori(ByVal codStructura As Long, ByVal codUtilizator As Long, ByVal blocare As Boolean)
        'marcare investitie si/sau obiecte.
        Dim codStructurile As String = Optim.getStringValue(codStructura)
        Dim codParinte As String = UtilInv.getCoduriStructuriParinte(codStructura)
        If Not String.IsNullOrEmpty(codParinte) Then codStructurile &= ", " & codParinte

        Optim.stergeVirgulaInitiala(codParinte)

        codStructurile &= UtilInv.getCoduriSubStructuri(codStructura.ToString, False, True, "")

        If blocare Then
            UpdateBlocatDeviz(codStructurile, codUtilizator)
        Else
            UpdateBlocatDeviz(codStructurile, DBNull.Value)
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Writes codUtilizatorBP (DBNull clears it) for every code that
    ''' Structura.getToateCodurileStructura returns, limited to rows at the given level. No
    ''' CommandTimeout is set, so the SqlCommand default of 30 seconds applies.
    ''' </summary>
    Friend Shared Sub UpdateBlocatBazaPret(ByVal codStructura As Long, ByVal codUtilizator As Object, ByVal nivel As Utilitare.enum_NivelStructuri)
        'marcare investitie si/sau obiecte.
        Dim codStructurile As String = Structura.getToateCodurileStructura(codStructura)
        Dim sqlExec As String = "UPDATE    Structura" & vbCrLf & _
        "SET              codUtilizatorBP = @codUtilizator" & vbCrLf & _
        "WHERE     (codStructura IN (" & codStructurile & ")) AND (Nivel = " & nivel & ")"
        Dim cmd As New SqlClient.SqlCommand(sqlExec, New SqlClient.SqlConnection(utilDB.dataBaseConnectionString))
        cmd.Parameters.AddWithValue("@codUtilizator", codUtilizator)
        Try
            cmd.Connection.Open()
            cmd.ExecuteNonQuery()
        Finally
            ' Errors while closing are swallowed, as in UpdateBlocatDeviz.
            Try
                cmd.Connection.Close()
            Catch ex As Exception

            End Try
        End Try
    End Sub

#Region "Serial Activare Criptat"

    ''' <summary>
    ''' Takes the value returned by getSerialFirstPartition for the calling application code, turns
    ''' it into a string and passes it through criptare. This is the non-remote login marker
    ''' compared in loginPosibil.
    ''' </summary>
    Public Shared ReadOnly Property getSerialFistPartitionCriptat() As String
        Get
            Return criptare(New clsFormatareRadioButton(frmFormatareCheckBox._codAplicatieApelanta).getSerialFirstPartition.ToString)
        End Get
    End Property

#End Region

    ''' <summary>
    ''' True only when both fixed marker files exist in a specific user profile's desktop folder.
    ''' Missing either one returns False.
    ''' </summary>
    Public Shared Function eCalculatorulLuiMelrerix() As Boolean

        If Not System.IO.File.Exists("C:\Users\Melrerix\Desktop\0987654321.txt") OrElse _
            Not System.IO.File.Exists("C:\Users\Melrerix\Desktop\1234567890.txt") Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' True only when clsFormatareCelulaGrid reports a key present (_HASPprezent) and the key's id,
    ''' read as Int64 and turned into a string, equals one of the two ids listed. Without a key it
    ''' returns False.
    ''' </summary>
    Public Shared Function eHaspVelleVia() As Boolean
        Dim infoHasp As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
        If infoHasp._HASPprezent Then
            Dim id As String = infoHasp.getID_HASP(GetType(Int64)).ToString
            Select Case id
                Case "934504003", "2020221449"
                    Return True
                Case Else
                    Return False
            End Select
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Tells whether the key present is one of the DataConstruct keys, which unlock the reserved
    ''' resource functions. The code holds no list of those keys, so no key is one of them.
    ''' </summary>
    Public Shared Function eHaspDataConstruct() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Instance fields. Every other member of the class is Shared, so these are the only state held
    ''' per object.
    ''' </summary>
    Public Nume, Prenume, User, Pass As String
    Public idUtilizator As Int32
End Class
