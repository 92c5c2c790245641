' Represents one node of the Structura table and the checks run before it is edited, opened or
' deleted. Lock checks gather a comma-separated code list (the node, its ancestors, its subtree
' and linked payment-statement/decont nodes), query who holds those nodes, and format the holders
' for a message box. Name generation strips any " [n]" suffix and probes a table or DataTable for
' the first free " [n]" variant, also proposing a unit of measure. Position labels for grids come
' from the node's parent and grandparent rows. With Option Compare Text, every = and <> string
' comparison here ignores case, including duplicate checks and Select Case matching.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents

''' <summary>
''' Instance members act on codStructura, which must be set first; most other members are Shared and
''' take the node code as a parameter.
''' </summary>
Public Class Structura

    ''' <summary>
    ''' Backing field of codStructura, read by addFisier, clearFisiere and the instance
    ''' PoateFiStearsa.
    ''' </summary>
    Protected _codStructura As Long

    ''' <summary>
    ''' Each of these four prompts inserts numeUseri directly after the colon, with no separator
    ''' added, and is worded as a Yes/No question about opening in read-only mode.
    ''' </summary>
    Public Shared ReadOnly Property msgDeschidereDevizDeschisBazaPret(ByVal numeUseri As String) As String
        Get
            Return "Aveti deschisa baza de pret de catre:" & numeUseri & "." & vbCrLf & "Apasati Da pentru a deschide devizul in modul ReadOnly sau Nu pentru a renunta."
        End Get
    End Property
    Public Shared ReadOnly Property msgDeschidereBazaPretDeschisDeviz(ByVal numeUseri As String) As String
        Get
            Return "Aveti devize deschise de catre:" & numeUseri & "." & vbCrLf & "Apasati Da pentru a deschide baza de pret in modul ReadOnly sau Nu pentru a renunta."
        End Get
    End Property
    Public Shared ReadOnly Property msgDeschidereDecontDeschisBazaPret(ByVal numeUseri As String) As String
        Get
            Return "Aveti deschisa baza de pret de catre:" & numeUseri & "." & vbCrLf & "Apasati Da pentru a deschide decontul in modul ReadOnly sau Nu pentru a renunta."
        End Get
    End Property
    Public Shared ReadOnly Property msgDeschidereBazaPretDeschisDecont(ByVal numeUseri As String) As String
        Get
            Return "Aveti deconturi deschise de catre:" & numeUseri & "." & vbCrLf & "Apasati Da pentru a deschide baza de pret in modul ReadOnly sau Nu pentru a renunta."
        End Get
    End Property

#Region "ProprietatiPublice"

    Public Property codStructura() As Long
        Get
            Return _codStructura
        End Get
        Set(ByVal value As Long)
            _codStructura = value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Intoarce codul parinte.
    ''' </summary>
    Public Shared Function getCodParinte(ByVal codStructura As Long) As Long
        ' The scalar comes back as Object and is converted implicitly to Long on return, so a
        ' missing row or a null parent depends on how utilDB and that conversion handle it.
        Return utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura = " & codStructura)
    End Function
    ''' <summary>
    ''' Permite adaugarea unui fisier generic unui element de structura. Daca tranzactia nu este nula, atunci operatia
    ''' se va desfasura sub tranzactie.
    ''' </summary>
    ''' <param name="codFisier">Cod unic din tabela Fisier.</param>
    ''' <param name="cnn">Conexiunea deschisa la baza de date.</param>
    ''' <param name="tran">Tranzactia curenta. In cazul in care nu exista operatii care trebuie grupate in aceeasi tranzactie, acest parametru se paseaza ca Nothing.</param>
    Public Sub addFisier(ByVal codFisier As Long, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        ' Each call inserts one link row for the current codStructura; nothing here checks whether
        ' the pair already exists.
        Dim sql As String = "INSERT INTO Link_Structura_Fisier (codFisier, codStructura) VALUES (" & codFisier & ", " & codStructura & ")"
        utilDB.executeNonQuery(sql, cnn, tran)
    End Sub
    ''' <summary>
    ''' Permite stergerea tuturor referintelor de fisiere de la un element de structura. Daca tranzactia nu este nula, atunci operatia
    ''' se va desfasura sub tranzactie.
    ''' </summary>
    ''' <param name="cnn">Conexiunea deschisa la baza de date.</param>
    ''' <param name="tran">Tranzactia curenta. In cazul in care nu exista operatii care trebuie grupate in aceeasi tranzactie, acest parametru se paseaza ca Nothing.</param>
    Public Sub clearFisiere(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        ' Removes every file link of the current node. Calling it and then addFisier on the same
        ' cnn and a non-null tran replaces the whole set as one unit.
        Dim sql As String = "DELETE FROM Link_Structura_Fisier WHERE codStructura = " & codStructura
        utilDB.executeNonQuery(sql, cnn, tran)
    End Sub
    ''' <summary>
    ''' Returns the node's owner from Structura.codUtilizator, or Nothing when no row joins (unknown
    ''' node or no owner). GROUP BY collapses duplicate joined rows, and only the first row is read.
    ''' </summary>
    Public Shared ReadOnly Property getInformatiiUtilizator(ByVal codStructura As Long) As Utilizatori
        Get
            Dim sql As String = "SELECT     Utilizatori.[User], Utilizatori.Parola, Utilizatori.Prenume, Utilizatori.Nume, Utilizatori.idUtilizator" & vbCrLf & _
                                "FROM         Utilizatori INNER JOIN" & vbCrLf & _
                                "                      Structura ON Utilizatori.idUtilizator = Structura.codUtilizator" & vbCrLf & _
                                "WHERE     (Structura.codStructura = " & codStructura & ")" & vbCrLf & _
                                "GROUP BY Utilizatori.[User], Utilizatori.Parola, Utilizatori.Prenume, Utilizatori.Nume, Utilizatori.idUtilizator"
            Dim dt As New DataTable
            utilDB.FillDataTable(sql, dt)
            If dt.Rows.Count > 0 Then
                Dim dr As DataRow = dt.Rows(0)
                Dim u As New Utilizatori
                u.User = dr("User").ToString
                u.Pass = dr("Parola").ToString
                u.Nume = dr("Nume").ToString
                u.Prenume = dr("Prenume").ToString
                u.idUtilizator = Optim.getIntegerValue(dr("idUtilizator"))
                Return u
            Else
                Return Nothing
            End If

        End Get
    End Property

    ''' <summary>
    ''' Delegates to the shared overload with this instance's codStructura, so reading it can show
    ''' message boxes.
    ''' </summary>
    Public ReadOnly Property PoateFiStearsa() As Boolean
        Get
            Return PoateFiStearsa(codStructura)
        End Get
    End Property
    ''' <summary>
    ''' Reading this property is interactive. It first checks locks silently and shows its own
    ''' notice. It then asks for confirmation, and returns True only when nothing is locked and the
    ''' answer is not No.
    ''' </summary>
    Public Shared ReadOnly Property PoateFiStearsa(ByVal codStructura As Long) As Boolean
        Get
            If AreElementeBlocateDeAltii(codStructura, False) Then
                MessageBox.Show("Structura selectata contine elemente blocate de altcineva, si nu poate fi stearsa.", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            Dim rez As DialogResult = MessageBox.Show("Stergeti elementul selectat?", "Stergere", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If rez = Windows.Forms.DialogResult.No Then
                Return False
            End If
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Uses the logged-in user's code from Utilizatori.codUtilizator as the user whose own locks
    ''' are ignored.
    ''' </summary>
    Public Shared ReadOnly Property AreElementeBlocateDeAltii(ByVal codStructura As Long, ByVal cuMesageBox As Boolean) As Boolean
        Get
            Return AreElementeBlocateDeAltii(codStructura, Utilizatori.codUtilizator, cuMesageBox)
        End Get
    End Property
    ''' <summary>
    ''' Returns True when the node or any active descendant is held by another user or by a security
    ''' group, limited to levels up to 100 or above 1000. When codUtilizator is DBNull, no query
    ''' runs, the table stays empty and the result is False.
    ''' </summary>
    Public Shared ReadOnly Property AreElementeBlocateDeAltii(ByVal codStructura As Long, ByVal codUtilizator As Object, ByVal cuMesageBox As Boolean) As Boolean
        Get
            '2 verificari: prima verificare - pentru toate nodurile care au utilizatorul asignat
            '              a doua verificare - pentru toate nodurile care au un cid (grup) asignat, si 'null' ca utilizator.
            'In cazul asignarii de user, interogarea arata cine si-a blocat structura
            'In cazul asignarii de blocaj, interogarea arata toate grupurile care pot efectua editarea, eliminand grupul utilizatorului curent.
            'In cazul executiei acestei metode, orice blocaj pe o structura inferioara va face ca acest subarbore sa fie descalificat, astfel incat userul nu va putea muta bloc
            'de pe o structura pe alta.

            Dim codStructuraString As String = Optim.getStringValue(codStructura)
            Dim codStructuraStringSub As String = Optim.getStringValue(codStructura)
            Dim ActiveNode As Boolean = True
            Dim DoarPrimulNivel As Boolean = False

            Dim coduriSub As String
            ' The node's own code is put in front of the descendant codes so the node itself is
            ' checked too, and the same list feeds both IN clauses below.
            coduriSub = codStructuraString & _
                      UtilInv.getCoduriSubStructuri(codStructuraStringSub, ActiveNode, DoarPrimulNivel, "")
            Optim.stergeVirgulaInitiala(coduriSub)
            Dim sql As String
            Dim dt As New DataTable
            If Not IsDBNull(codUtilizator) Then
                ' The first branch lists nodes linked to a user other than codUtilizator (Grup 0,
                ' stored user names). The second lists security groups attached to those nodes
                ' (Grup 1, display names). Of the group rows, only those for groups with no
                ' assigned user survive: the inner filter drops other members and the outer one
                ' drops the current user. UNION removes repeated rows.
                sql = "SELECT     Utilizatori.[User], Structura.Denumire, 0 AS Grup" & vbCrLf & _
                      "FROM         Structura INNER JOIN" & vbCrLf & _
                      "                      Link_Structura_Utilizatori ON Structura.codStructura = Link_Structura_Utilizatori.codStructura INNER JOIN" & vbCrLf & _
                      "                      Utilizatori ON Link_Structura_Utilizatori.codUtilizator = Utilizatori.idUtilizator" & vbCrLf & _
                      "WHERE     (Structura.codStructura IN (" & coduriSub & ")) AND ((Structura.Nivel <= 100) OR (Structura.Nivel > 1000)) AND " & vbCrLf & _
                      "                      (Link_Structura_Utilizatori.codUtilizator <> " & Optim.getIntegerValue(codUtilizator) & ")" & vbCrLf & _
                      "UNION" & vbCrLf & _
                      "SELECT     NumeAfisat AS [User], Denumire, 1 AS Grup" & vbCrLf & _
                      "FROM         (SELECT     GrupuriSecuritateAtribuite.IdUtilizator, Link_Structura_GrupuriSecuritate.codGrupSecuritate, Link_Structura_GrupuriSecuritate.codStructura, " & vbCrLf & _
                      "                      GrupuriSecuritate.NumeAfisat, Structura.Denumire" & vbCrLf & _
                      "FROM         Structura INNER JOIN" & vbCrLf & _
                      "                      Link_Structura_GrupuriSecuritate ON Structura.codStructura = Link_Structura_GrupuriSecuritate.codStructura INNER JOIN" & vbCrLf & _
                      "                      GrupuriSecuritate ON Link_Structura_GrupuriSecuritate.codGrupSecuritate = GrupuriSecuritate.idGrupSecuritate LEFT OUTER JOIN" & vbCrLf & _
                      "                      GrupuriSecuritateAtribuite ON Link_Structura_GrupuriSecuritate.codGrupSecuritate = GrupuriSecuritateAtribuite.IdGrupuriSecuritate" & vbCrLf & _
                      "WHERE     (Link_Structura_GrupuriSecuritate.codStructura IN (" & coduriSub & ")) AND " & vbCrLf & _
                      "                      (GrupuriSecuritateAtribuite.IdUtilizator IS NULL OR" & vbCrLf & _
                      "                      GrupuriSecuritateAtribuite.IdUtilizator = " & Optim.getIntegerValue(codUtilizator) & ") AND ((Structura.Nivel <= 100) OR (Structura.Nivel > 1000))) AS alocari" & vbCrLf & _
                      "WHERE     (IdUtilizator IS NULL)"
                utilDB.FillDataTable(sql, dt)
            End If

            ' An empty result means no blocking rows. A non-empty one always returns True, with
            ' the list shown only when cuMesageBox is set.
            If dt.Rows.Count = 0 Then Return False
            If cuMesageBox Then
                InformareStructuraSecurizata(True, dt, "")
            End If
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Opens a connection just for this call and delegates to the command overload. Errors while
    ''' closing are swallowed so the result or the original exception passes through unchanged.
    ''' </summary>
    Friend Shared Function getToateCodurileStructura(ByVal codStructura As Long) As String
        Dim cmm As New SqlClient.SqlCommand
        cmm.Connection = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Try
            cmm.Connection.Open()
            Return getToateCodurileStructura(codStructura, cmm)
        Finally
            Try
                cmm.Connection.Close()
            Catch ex As Exception

            End Try
        End Try

    End Function

    ''' <summary>
    ''' Preia codStructura de sus si de jos (+ structiunile pe care se copie si structiunile care se copiaza).
    ''' </summary>
    Friend Shared Function getToateCodurileStructura(ByVal codStructura As Long, ByVal cmm As SqlClient.SqlCommand) As String
        ' Builds the comma list of related codes: the node, its ancestors, its subtree, and both
        ' sides of every Link_SituatiiPlata_Decont row where the node is either the payment
        ' statement or the decont.
        Dim coduri As String
        Dim coduriParinte As String
        Dim dt As DataTable
        Dim sql As String
        Dim dr As DataRow

        coduriParinte = UtilInv.getCoduriStructuriParinte(codStructura.ToString, cmm)
        coduri = Optim.getStringValue(codStructura)

        If Not String.IsNullOrEmpty(coduriParinte) Then coduri += ", " & coduriParinte
        Optim.stergeVirgulaInitiala(coduri)

        ' The subtree string is appended without adding a separator, as in
        ' AreElementeBlocateDeAltii, so it must bring its own leading one.
        coduri = coduri + UtilInv.getCoduriSubStructuri(codStructura.ToString, cmm, True, False, "")
        sql = "SELECT     codStructuraSituatiePlata, codStructuraDecont" & vbCrLf & _
              "FROM         Link_SituatiiPlata_Decont" & vbCrLf & _
              "WHERE     (codStructuraSituatiePlata = " & codStructura & ") OR" & vbCrLf & _
              "                      (codStructuraDecont = " & codStructura & ")"
        dt = New DataTable
        utilDB.FillDataTable(sql, dt, cmm)
        ' Both sides are wrapped in ", " and "," before searching, so a code matches only whole.
        ' Example: list "5, 12" becomes ", 5, 12,"; ", 12," is found, while ", 1," and ", 2," are
        ' not, so 1 and 2 get appended. Only the linked codes are de-duplicated this way.
        For Each dr In dt.Select
            If Not (", " & coduri & ",").Contains(", " & dr(0).ToString & ",") Then coduri += ", " & dr(0).ToString
            If Not (", " & coduri & ",").Contains(", " & dr(1).ToString & ",") Then coduri += ", " & dr(1).ToString
        Next
        Return coduri
    End Function

    ''' <summary>
    ''' Reports the price-base lock on the related nodes at levels 100 and 1011. With no non-null
    ''' codUtilizatorBP, it returns Liber and leaves numeUserBlocator untouched. If several nodes
    ''' carry one, executeScalar takes the first row returned. Only Liber, BlocatDeMine and
    ''' BlocatDeAltul can result here.
    ''' </summary>
    Friend Shared Function AreBazaPretBlocata(ByVal codStructura As Long, ByRef numeUserBlocator As String) As Utilizatori.enum_RestrictieStructura
        Dim codsStructuri As String = getToateCodurileStructura(codStructura)
        Dim codUser As Object
        Dim sql As String
        Dim codUserLong As Long
        sql = "SELECT     codUtilizatorBP" & vbCrLf & _
              "FROM         Structura" & vbCrLf & _
              "WHERE     (codUtilizatorBP IS NOT NULL) AND (codStructura IN (" & codsStructuri & ")) AND (Nivel IN (100, 1011))"

        codUser = utilDB.executeScalar(sql)
        If IsNothing(codUser) OrElse IsDBNull(codUser) Then Return Utilizatori.enum_RestrictieStructura.Liber

        codUserLong = Optim.getLongValue(codUser)
        If codUserLong = Utilizatori.codUtilizator Then
            numeUserBlocator = "dumneavoastra"
            Return Utilizatori.enum_RestrictieStructura.BlocatDeMine
        End If
        ' The stored user name is decrypted before being returned through numeUserBlocator.
        numeUserBlocator = Utilizatori.decriptare(Optim.getStringValue(utilDB.executeScalar("select Utilizatori.[User] from Utilizatori where idUtilizator = " & codUserLong)))
        Return Utilizatori.enum_RestrictieStructura.BlocatDeAltul
    End Function
    ''' <summary>
    ''' Widens the node to all related codes first, so an estimate under a parent, child or linked
    ''' statement also counts.
    ''' </summary>
    Friend Shared Function AreDevizeVerishoriBlocateDeAltii(ByVal codStructura As Long, ByVal cuMesageBox As Boolean, ByRef numeUtilizatori As String) As Boolean
        Dim codsStructuri As String = getToateCodurileStructura(codStructura)
        Return AreDevizeBlocateDeAltii(codsStructuri, cuMesageBox, numeUtilizatori)
    End Function
    ''' <summary>
    ''' Matches nodes with a Deviz row whose owner differs from the current user. Holders are
    ''' appended to numeUtilizatori, and the message is shown only if cuMesageBox is set.
    ''' </summary>
    Friend Shared Function AreDevizeBlocateDeAltii(ByVal coduriStructuri As String, ByVal cuMesageBox As Boolean, ByRef numeUtilizatori As String) As Boolean
        Dim dt As DataTable = AreDevizeDeconturiDeschise(coduriStructuri, "<>", "Deviz")
        If dt.Rows.Count > 0 Then
            InformareStructuraSecurizata(cuMesageBox, dt, numeUtilizatori)
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' The same as AreDevizeVerishoriBlocateDeAltii, but it finds the estimates the current user
    ''' holds.
    ''' </summary>
    Friend Shared Function AreDevizeBlocateDeEl(ByVal codStructura As Long, ByVal cuMesageBox As Boolean, ByRef numeUtilizatori As String) As Boolean
        Dim codsStructuri As String = getToateCodurileStructura(codStructura)
        Return AreDevizeBlocateDeEl(codsStructuri, cuMesageBox, numeUtilizatori)
    End Function
    ''' <summary>
    ''' Uses "=" so only rows owned by the current user count, which lets a caller detect its own
    ''' open estimates.
    ''' </summary>
    Friend Shared Function AreDevizeBlocateDeEl(ByVal coduriStructuri As String, ByVal cuMesageBox As Boolean, ByRef numeUtilizatori As String) As Boolean
        Dim dt As DataTable = AreDevizeDeconturiDeschise(coduriStructuri, "=", "Deviz")
        If dt.Rows.Count > 0 Then
            InformareStructuraSecurizata(cuMesageBox, dt, numeUtilizatori)
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' The decont counterparts never show a message. They only fill numeUtilizatori for the
    ''' caller's own prompt.
    ''' </summary>
    Friend Shared Function AreDeconturiBlocateDeAltii(ByVal codStructura As Long, ByRef numeUtilizatori As String) As Boolean
        Dim codsStructuri As String = getToateCodurileStructura(codStructura)
        Dim dt As DataTable = AreDevizeDeconturiDeschise(codsStructuri, "<>", "Decont")
        If dt.Rows.Count > 0 Then
            InformareStructuraSecurizata(False, dt, numeUtilizatori)
            Return True
        End If
        Return False
    End Function
    Friend Shared Function AreDeconturiBlocateDeEl(ByVal codStructura As Long, ByRef numeUtilizatori As String) As Boolean
        Dim codsStructuri As String = getToateCodurileStructura(codStructura)
        Dim dt As DataTable = AreDevizeDeconturiDeschise(codsStructuri, "=", "Decont")
        If dt.Rows.Count > 0 Then
            InformareStructuraSecurizata(False, dt, numeUtilizatori)
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' numeTabelJoin names the table whose codStructura must match (Deviz or Decont), and
    ''' semnComparareCodUtilizator is inserted verbatim as the operator against the current user.
    ''' The inner join to Utilizatori drops nodes with no owner. Grup is always 0, so the names get
    ''' decrypted when listed.
    ''' </summary>
    Private Shared ReadOnly Property AreDevizeDeconturiDeschise(ByVal coduriStructuri As String, ByVal semnComparareCodUtilizator As String, ByVal numeTabelJoin As String) As DataTable
        Get
            Dim sql As String = "SELECT     Utilizatori.[User], Structura.Denumire, 0 AS Grup" & vbCrLf & _
                                "FROM         Structura INNER JOIN" & vbCrLf & _
                                "                      " & numeTabelJoin & " ON Structura.codStructura = " & numeTabelJoin & ".codStructura INNER JOIN" & vbCrLf & _
                                "                      Utilizatori ON Structura.codUtilizator = Utilizatori.idUtilizator" & vbCrLf & _
                                "WHERE     (Structura.codUtilizator " & semnComparareCodUtilizator & " " & Utilizatori.codUtilizator & ") AND (Structura.codStructura IN (" & coduriStructuri & "))" & vbCrLf & _
                                "GROUP BY Structura.Denumire, Utilizatori.[User]"
            Dim dt As New DataTable
            utilDB.FillDataTable(sql, dt)
            Return dt
        End Get
    End Property
    ''' <summary>
    ''' Four states count as locked; Liber and any other value give False.
    ''' </summary>
    Friend Shared Function Blocata(ByVal stare As Utilizatori.enum_RestrictieStructura) As Boolean
        Select Case stare
            Case Utilizatori.enum_RestrictieStructura.BlocatDeMine, Utilizatori.enum_RestrictieStructura.BlocatDarAdmin, Utilizatori.enum_RestrictieStructura.BlocatDeAltul, Utilizatori.enum_RestrictieStructura.BlocatDeGarneTo
                Return True
            Case Else
                Return False
        End Select

    End Function


    ''' <summary>
    ''' Shows the access list in a modal frmUtilizatoriInvestitie only after the user answers Yes.
    ''' </summary>
    Public Shared Sub InformareStructuraSecurizata(ByVal codStructura As Long)
        Dim rez As DialogResult = MessageBox.Show("Structura este securizata. Doriti sa vedeti cine are acces?", "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If rez = DialogResult.Yes Then
            Dim frm As New frmUtilizatoriInvestitie(codStructura, String.Empty)
            frm.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Appends one line per row, in the form "name (Denumire)", to numeUtilizatori. Because it uses
    ''' &amp;= on a ByRef string, text from earlier calls is kept and repeated calls accumulate.
    ''' </summary>
    Public Shared Sub InformareStructuraSecurizata(ByVal afisezMesaj As Boolean, ByVal dtUtilizatori As DataTable, ByRef numeUtilizatori As String)
        Dim dr As DataRow
        Dim nume As String
        Dim msg As String
        For Each dr In dtUtilizatori.Select
            ' Group rows hold a plain display name, while user rows hold the stored user name,
            ' which needs decrypting.
            If CInt(dr("Grup")) = 1 Then
                nume = dr("User").ToString
            Else
                nume = Utilizatori.decriptare(dr("User").ToString)
            End If
            numeUtilizatori &= vbNewLine & nume & " (" & dr("Denumire").ToString & ")"
        Next
        Optim.stergeVirgulaInitiala(numeUtilizatori)
        If afisezMesaj Then
            msg = "Structura selectata contine elemente blocate de urmatorii utilizatori: " & vbNewLine & _
                                numeUtilizatori
            MessageBox.Show(msg, "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub


    Public Shared Sub SetFinalizat(ByVal codStructura As Long, ByVal finalizat As Boolean)
        Dim sql As String
        ' Boolean.ToString gives 'True' or 'False', which SQL Server converts to bit 1 or 0 when
        ' assigned to a bit column.
        sql = "UPDATE    Structura" & vbCrLf & _
              "SET              Finalizat = '" & finalizat.ToString & "'" & vbCrLf & _
              "WHERE     (codStructura = " & codStructura & ")"
        utilDB.executeNonQuery(sql)
    End Sub
    ''' <summary>
    ''' The first two overloads only add defaults: no connection, then no transaction. The third
    ''' opens whatever is missing.
    ''' </summary>
    Public Shared Function getSimbolDenumire(ByVal tabelCautare As String, ByVal coloanaFK As String, ByVal valoareFK As Long, ByVal coloanaPK As String, ByVal valoriPK As String, _
                                             ByVal numeColoanaSimbol As String, ByVal Simbol As String, _
                                             ByVal numeColoanaDenumire As String, ByVal Denumire As String) As StructuraInfo
        Dim cnn As SqlClient.SqlConnection = Nothing
        Return getSimbolDenumire(tabelCautare, coloanaFK, valoareFK, coloanaPK, valoriPK, numeColoanaSimbol, Simbol, numeColoanaDenumire, Denumire, cnn)
    End Function
    Public Shared Function getSimbolDenumire(ByVal tabelCautare As String, ByVal coloanaFK As String, ByVal valoareFK As Long, ByVal coloanaPK As String, ByVal valoriPK As String, _
                                             ByVal numeColoanaSimbol As String, ByVal Simbol As String, _
                                             ByVal numeColoanaDenumire As String, ByVal Denumire As String, ByVal cnn As SqlClient.SqlConnection) As StructuraInfo
        Return getSimbolDenumire(tabelCautare, coloanaFK, valoareFK, coloanaPK, valoriPK, numeColoanaSimbol, Simbol, numeColoanaDenumire, Denumire, cnn, CType(Nothing, SqlClient.SqlTransaction))
    End Function
    ''' <summary>
    ''' Ownership follows the arguments. A missing connection is opened here and closed in Finally.
    ''' A missing transaction is begun here, committed on success and disposed in Finally, which
    ''' rolls back uncommitted work. A connection or transaction passed in is neither committed nor
    ''' closed. Because cnn is ByVal, a connection opened here is never visible to the caller.
    ''' </summary>
    Public Shared Function getSimbolDenumire(ByVal tabelCautare As String, ByVal coloanaFK As String, ByVal valoareFK As Long, ByVal coloanaPK As String, ByVal valoriPK As String, _
                                             ByVal numeColoanaSimbol As String, ByVal Simbol As String, _
                                             ByVal numeColoanaDenumire As String, ByVal Denumire As String, ByVal cnn As SqlClient.SqlConnection, ByVal tran As SqlClient.SqlTransaction) As StructuraInfo
        Dim conexiuneDeschisa As Boolean = Not IsNothing(cnn)
        Dim tranzactieActiva As Boolean = Not IsNothing(tran)
        If Not conexiuneDeschisa Then
            cnn = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
            cnn.Open()
        End If
        Try
            If Not tranzactieActiva Then
                tran = cnn.BeginTransaction
            End If

            Dim cmm As New SqlClient.SqlCommand
            cmm.Connection = cnn
            cmm.Transaction = tran
            ' ConnectionTimeout and CommandTimeout are both in seconds, so queries get as long as
            ' the connection attempt.
            cmm.CommandTimeout = cnn.ConnectionTimeout
            ' Assigning to the function name sets the return value while still letting Finally run
            ' the commit cleanup.
            getSimbolDenumire = getSimbolDenumire(tabelCautare, coloanaFK, valoareFK, coloanaPK, valoriPK, numeColoanaSimbol, Simbol, numeColoanaDenumire, Denumire, cmm)
            If Not tranzactieActiva Then
                tran.Commit()
            End If
        Finally
            If Not tranzactieActiva AndAlso Not IsNothing(tran) Then
                tran.Dispose()
            End If
            If Not conexiuneDeschisa Then
                cnn.Close()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Proposes a symbol and name that do not yet exist in tabelCautare within the FK scope,
    ''' excluding the rows whose keys are in valoriPK so a record being edited does not collide with
    ''' itself. At least one of the two column names is required.
    ''' </summary>
    Public Shared Function getSimbolDenumire(ByVal tabelCautare As String, ByVal coloanaFK As String, ByVal valoareFK As Long, ByVal coloanaPK As String, ByVal valoriPK As String, _
                                             ByVal numeColoanaSimbol As String, ByVal Simbol As String, _
                                             ByVal numeColoanaDenumire As String, ByVal Denumire As String, ByVal cmm As SqlClient.SqlCommand) As StructuraInfo
        If String.IsNullOrEmpty(numeColoanaSimbol) AndAlso String.IsNullOrEmpty(numeColoanaDenumire) Then
            Throw New Exception("Nu pot fi nule si coloana simbol si coloana denumire")
        End If


        Dim sql As String
        Dim numarSimbol As Long
        Dim numarDenumire As Long
        Dim SimbolNou As String
        Dim DenumireNoua As String
        Dim UM As String
        Dim sqlUM As String

        ' This base COUNT query is never modified. Each probe below works on a copy, so the UM
        ' query can reuse it later.
        sql = "   SELECT COUNT(*)"
        sql += " FROM " & tabelCautare
        'Daca avem o coloana FK, adaugam conditia pe ea
        If Not String.IsNullOrEmpty(coloanaFK) Then
            utilDB.addConditieLaSql(sql, tabelCautare & "." & coloanaFK & "=" & valoareFK.ToString)
        End If

        If Not String.IsNullOrEmpty(coloanaPK) Then
            utilDB.addConditieLaSql(sql, coloanaPK & " NOT IN (" & valoriPK & ")")
        End If

        Dim structInfo As New StructuraInfo
        numarDenumire = -1 : numarSimbol = -1

        ' A trailing numeric " [n]" is removed first, so copying "Zid [2]" restarts the search
        ' from "Zid" instead of producing "Zid [2] [1]".
        Simbol = removeSufix(Simbol)
        Denumire = removeSufix(Denumire)

        'La intervale mari de date, sa se scrie o metoda mai rapida. Ideal este ca toata logica din while sa fie executata SQL-side
        If Not String.IsNullOrEmpty(numeColoanaSimbol) Then
            ' The counter starts at -1, so the first probe tests the bare text (removeZero(0) is
            ' empty). Example: if "Zid" and "Zid [1]" exist, the probes count 1, 1, then 0 for
            ' "Zid [2]", which is chosen. Each probe is one database round trip.
            Do
                SimbolNou = sql
                numarSimbol += 1
                utilDB.addConditieLaSql(SimbolNou, numeColoanaSimbol & " = '" & utilDB.OptimizareStrForSql(Simbol, True) & removeZero(numarSimbol) & "'")

            Loop While CInt(utilDB.executeScalar(SimbolNou, cmm)) > 0
        End If
        structInfo.Simbol = utilDB.OptimizareStrForSql(Simbol & removeZero(numarSimbol), True)


        If Not String.IsNullOrEmpty(numeColoanaDenumire) Then
            Do
                DenumireNoua = sql
                numarDenumire += 1
                utilDB.addConditieLaSql(DenumireNoua, numeColoanaDenumire & " = '" & utilDB.OptimizareStrForSql(Denumire, True) & removeZero(numarDenumire) & "'")

            Loop While CInt(utilDB.executeScalar(DenumireNoua, cmm)) > 0
        End If
        structInfo.Denumire = utilDB.OptimizareStrForSql(Denumire & removeZero(numarDenumire), True)

        ' The UM proposal applies only when the table has a UM column. It comes from the same
        ' FK/PK-filtered base query, taking the row with the highest coloanaPK when one is given,
        ' and falls back to "buc" when empty.
        If utileAplicatie.Information__schema.columns.Selecteaza("table_name = '" & tabelCautare & "' AND column_name = 'UM'").Count > 0 Then
            sqlUM = sql.Replace("COUNT(*)", "TOP 1 UM")
            If Not String.IsNullOrEmpty(coloanaPK) Then
                sqlUM &= vbCrLf & "ORDER BY " + coloanaPK + " DESC"
            End If
            UM = Optim.getStringValue(utilDB.executeScalar(sqlUM, cmm))
            If String.IsNullOrEmpty(UM) Then UM = "buc"
        Else
            UM = Nothing
        End If
        structInfo.UM = UM
        Return structInfo
    End Function
    ''' <summary>
    ''' The in-memory version of the same search. DataTable.Select applies the name filter plus the
    ''' FK and PK filters, and by default skips deleted rows. The counter starts at 0 and is tested
    ''' before incrementing, which gives the same sequence as the database version.
    ''' </summary>
    Public Shared Function getSimbolDenumire(ByVal dt As DataTable, ByVal numeColoanaSimbol As String, ByVal Simbol As String, _
                                             ByVal numeColoanaDenumire As String, ByVal Denumire As String, Optional ByVal coloanaFK As String = "", Optional ByVal valoareFK As Long = 0, Optional ByVal coloanaPK As String = "", Optional ByVal valoriPK As String = "") As StructuraInfo


        Dim structInfo As New StructuraInfo
        Dim numarDenumire As Long
        Dim numarSimbol As Long
        Dim UM As String
        numarDenumire = 0
        numarSimbol = 0
        Simbol = removeSufix(Simbol)
        Denumire = removeSufix(Denumire)
        Dim filtruFK As String = String.Empty
        Dim filtruPK As String = String.Empty

        If Not String.IsNullOrEmpty(coloanaFK) Then
            filtruFK += " AND " & coloanaFK & " = " & valoareFK
        End If
        If Not String.IsNullOrEmpty(coloanaPK) Then
            filtruPK &= " AND " & coloanaPK & " NOT IN (" & valoriPK & ")"
        End If
        If Not String.IsNullOrEmpty(numeColoanaSimbol) Then
            Do While dt.Select(numeColoanaSimbol & " = '" & utilDB.OptimizareStrForSql(Simbol, True) & removeZero(numarSimbol) & "'" & filtruFK & filtruPK).Length > 0
                numarSimbol += 1
            Loop
        End If
        structInfo.Simbol = utilDB.OptimizareStrForSql(Simbol & removeZero(numarSimbol), True)

        If Not String.IsNullOrEmpty(numeColoanaDenumire) Then
            Do While dt.Select(numeColoanaDenumire & " = '" & utilDB.OptimizareStrForSql(Denumire, True) & removeZero(numarDenumire) & "'" & filtruFK & filtruPK).Length > 0
                numarDenumire += 1
            Loop
        End If

        structInfo.Denumire = utilDB.OptimizareStrForSql(Denumire & removeZero(numarDenumire), True)

        'UM - sa aiba aceeasi valoare ca ultimul element introdus
        If dt.Columns.Contains("UM") Then
            UM = String.Empty
            ' Walks back from the last row to take UM from the most recently added non-deleted
            ' row, since reading a field of a deleted row throws. An empty table, or all rows
            ' deleted, yields "buc".
            For li As Integer = dt.Rows.Count - 1 To 0 Step -1
                Select Case (dt.Rows(li).RowState)
                    Case DataRowState.Deleted
                    Case Else
                        UM = dt.Rows(li)("UM").ToString
                        Exit For
                End Select

            Next
            If String.IsNullOrEmpty(UM) Then UM = "buc"
        Else
            UM = Nothing
        End If
        structInfo.UM = utilDB.OptimizareStrForSql(UM, True)

        Return structInfo
    End Function

    ''' <summary>
    ''' Writes a position label for a tree node into coloana of datatabel. drbunic is the row found
    ''' by the node's codParinte, and nodParinte the row found by drbunic's codParinte. Nothing is
    ''' written when drbunic is not found.
    ''' </summary>
    Public Sub seteazaPozitieDenumireGrid(ByVal drnod As DSDate.TreeViewSourceRow, ByVal tree As dataSourceTreeView, ByVal datatabel As DSDate.TreeViewSourceDataTable, ByVal coloana As String)
        Dim drbunic As DSDate.TreeViewSourceRow
        Dim drRow As DataRow
        Dim nodParinte As DSDate.TreeViewSourceRow
        drbunic = CType(drnod.Table, DSDate.TreeViewSourceDataTable).FindBycodNod(drnod.codParinte)
        Dim pozitieconcatenata As String = ""
        Dim pozitie As String = ""
        If Not IsNothing(drbunic) Then
            nodParinte = CType(drnod.Table, DSDate.TreeViewSourceDataTable).FindBycodNod(drbunic.codParinte)
            If Not nodParinte Is Nothing Then
                ' A position of 999999 or more is treated as having no number, so that ancestor
                ' adds no prefix.
                If nodParinte.Pozitie >= 999999 Then
                    pozitieconcatenata = ""
                Else
                    pozitieconcatenata = nodParinte.Pozitie.ToString & "."
                End If
            End If
            ' With concatenated display off, level 100 and levels not handled below, an empty
            ' label is written. Levels 101 to 999 get "parent.node". Example: drbunic 3 and node 4
            ' give "3.4".
            If tree.AfiseazaPozitieConcatenat = True Then
                If drnod.Nivel <> 100 Then
                    If drnod.Nivel > 100 And drnod.Nivel < 1000 Then
                        pozitie = (IIf(drnod.Pozitie < 999999, drbunic.Pozitie & "." & drnod.Pozitie, "")).ToString
                    ElseIf drnod.Nivel = enum_NivelStructuri.Antemasurator Then
                        ' For Antemasurator nodes, the node's own number is written when its
                        ' position is 999999 or more or when drbunic's level is below 100.
                        ' Otherwise the label is "grandparent.parent.node", for example 2, 3 and 4
                        ' giving "2.3.4", or "3.4" when the grandparent has no number.
                        If drnod.Pozitie >= 999999 Or drbunic.Nivel < 100 Then
                            pozitie = (IIf(drnod.Pozitie >= 999999 Or drbunic.Nivel < 100, drnod.Pozitie, "")).ToString
                        Else
                            'Pot sa pun pozitia defactura sau pozitia denumite.Pozitie "." drnod.pozitie
                            pozitie = (IIf(drnod.Pozitie < 999999, pozitieconcatenata & drbunic.Pozitie & "." & drnod.Pozitie, "")).ToString
                        End If
                    End If
                End If
            End If

            ' The target row is found by the node's code, so datatabel must contain the node.
            drRow = datatabel.FindBycodNod(drnod.codNod)
            drRow.Item(coloana) = pozitie
        End If

    End Sub
    ''' <summary>
    ''' A variant for the report table that ignores AfiseazaPozitieConcatenat, gives level-100 nodes
    ''' their own number, and writes the label into every datatabeldosar row with that codStructura.
    ''' </summary>
    Public Sub seteazaPozitieDenumireGrid(ByVal drnod As DSDate.TreeViewSourceRow, ByVal tree As dataSourceTreeView, ByVal datatabel As DSDate.TreeViewSourceDataTable, ByVal coloana As String, ByVal datatabeldosar As dsDosarRaportare.dtDosarRaportareDataTable, ByVal tipinv As Boolean)
        Dim drbunic As DSDate.TreeViewSourceRow
        Dim nodParinte As DSDate.TreeViewSourceRow
        Dim drRowdosar As DataRow
        drbunic = CType(drnod.Table, DSDate.TreeViewSourceDataTable).FindBycodNod(drnod.codParinte)
        Dim pozitieconcatenata As String = ""
        Dim pozitie As String = ""
        If Not IsNothing(drbunic) Then
            nodParinte = CType(drnod.Table, DSDate.TreeViewSourceDataTable).FindBycodNod(drbunic.codParinte)
            If Not nodParinte Is Nothing Then
                If nodParinte.Pozitie >= 999999 Then
                    pozitieconcatenata = ""
                Else
                    pozitieconcatenata = nodParinte.Pozitie.ToString & "."
                End If
            End If
            If drnod.Nivel = 100 Then
                pozitie = drnod.Pozitie.ToString
            Else
                If drnod.Nivel > 100 And drnod.Nivel < 1000 Then
                    pozitie = (IIf(drnod.Pozitie < 999999, drbunic.Pozitie & "." & drnod.Pozitie, "")).ToString
                ElseIf drnod.Nivel = enum_NivelStructuri.Antemasurator Then
                    If drnod.Pozitie >= 999999 Or drbunic.Nivel < 100 Then
                        pozitie = (IIf(drnod.Pozitie >= 999999 Or drbunic.Nivel < 100, drnod.Pozitie, "")).ToString
                    Else
                        'Pot sa pun pozitia defactura sau pozitia denumite.Pozitie "." drnod.pozitie
                        pozitie = (IIf(drnod.Pozitie < 999999, pozitieconcatenata & drbunic.Pozitie & "." & drnod.Pozitie, "")).ToString
                    End If

                End If
            End If
            For Each drRowdosar In datatabeldosar.Select("codStructura=" & drnod.codNod)
                drRowdosar.Item(coloana) = pozitie
            Next

        ElseIf tipinv = True And IsNothing(drbunic) AndAlso drnod.Nivel = 100 Then
            pozitie = drnod.Pozitie.ToString
            For Each drRowdosar In datatabeldosar.Select("codStructura=" & drnod.codNod)
                drRowdosar.Item(coloana) = pozitie
            Next

        End If

    End Sub
    ''' <summary>
    ''' 0 becomes an empty string and any other number becomes " [n]". Example: 2 gives " [2]".
    ''' </summary>
    Private Shared Function removeZero(ByVal numar As Long) As String
        Return IIf(numar = 0, String.Empty, " [" & CStr(numar) & "]")
    End Function
    ''' <summary>
    ''' Strips a trailing " [n]" only when the text between the last " [" and the final "]" passes
    ''' Validare.isInteger. Example: "Zid [12]" becomes "Zid", while "Zid [a]" is returned as is.
    ''' </summary>
    Private Shared Function removeSufix(ByVal text As String) As String
        If text.EndsWith("]") AndAlso text.Contains(" [") Then

            Dim safe As String = String.Empty
            Dim ind As Integer = text.LastIndexOf(" [")
            ' Collects the characters between "[" and "]" from right to left, prepending each one
            ' so the original order is kept.
            For i As Integer = text.Length - 2 To ind + 2 Step -1
                safe = text(i) & safe
            Next

            If Validare.isInteger(safe) = Validare.RaspunsNumeric.Numeric Then
                Return text.Substring(0, ind)
            End If
            Return text
        End If
        Return text
    End Function

    ''' <summary>
    ''' Structura.Nivel of the node two levels above the estimates: the investment (100), whose
    ''' children are the objects and whose grandchildren are the estimates.
    ''' </summary>
    Public Enum Niveluri As Long
        Deviz = enum_NivelStructuri.Investitie
    End Enum

    ''' <summary>
    ''' Structura.TipColectie of the collections that hold investments with a C1 schedule: offers
    ''' (1) and contracts (4), the types the C1 file is made visible for at level 100.
    ''' </summary>
    Public Enum IntrariColectie As Long
        Manuala = enum_tipuriColectii.oferte
        Reevaluata = enum_tipuriColectii.contracte
    End Enum

    ''' <summary>
    ''' Carries a proposed Simbol, Denumire and UM. The shared resolver below compares a user's
    ''' entry against such a proposal.
    ''' </summary>
    Public Class StructuraInfo
        ''' <summary>
        ''' Remembered answer shared by every call for the life of the process. 0 asks each time, 1
        ''' keeps the user's values, and 2 applies the proposal silently. Nothing here resets it.
        ''' </summary>
        Private Shared variantaMemorata As Byte = 0
        Public Simbol As String
        Public Denumire As String
        Public UM As String
        ''' <summary>
        ''' Under Option Compare Text, values that differ only in letter case count as equal.
        ''' </summary>
        Private Shared Function checkEgalitate(ByVal simbol1 As String, ByVal simbol2 As String, ByVal denumire1 As String, ByVal denumire2 As String) As Boolean
            If simbol1 = simbol2 AndAlso denumire1 = denumire2 Then Return True
            Return False
        End Function
        ''' <summary>
        ''' Checks a symbol and name typed for the row valoareCheiePrimara against a free pair
        ''' computed in the same FK scope. Columns are fixed as Simbol and Denumire, and the row
        ''' itself is excluded. Returns False only when the user cancels. Otherwise it returns True
        ''' and may replace Simbol and Denumire through ByRef.
        ''' </summary>
        Public Shared Function tratateInformatieDuplicata(ByVal numeTabela As String, _
        ByVal numeCheiePrimara As String, ByVal valoareCheiePrimara As Long, _
                                                  ByVal numeCheieStraina As String, ByVal valoareCheieStraina As Long, ByVal numeCampSimbol As String, ByRef Simbol As String, _
                                                  ByVal numeCampDenumire As String, ByRef Denumire As String, _
                                                  ByRef cmd As SqlClient.SqlCommand _
                                                  ) As Boolean
            Dim stareValori As Boolean

            Dim informatieCurenta As StructuraInfo = getSimbolDenumire(numeTabela, numeCheieStraina, valoareCheieStraina, numeCheiePrimara, Optim.getStringValue(valoareCheiePrimara), "Simbol", Simbol, "Denumire", Denumire, cmd)
            ' With both inputs empty, the stored row's values are compared with the proposal
            ' instead. A missing row counts as different.
            If String.IsNullOrEmpty(Simbol) AndAlso String.IsNullOrEmpty(Denumire) Then
                Dim dt As DataTable
                Dim dr As DataRow
                Dim sql As String
                sql = "SELECT Simbol, Denumire FROM " & numeTabela & " WHERE " & numeCheiePrimara & " = " & valoareCheiePrimara
                dt = New DataTable
                utilDB.FillDataTable(sql, dt, cmd)
                If dt.Rows.Count = 0 Then
                    stareValori = False
                Else
                    dr = dt.Rows(0)
                    stareValori = checkEgalitate(dr("Simbol").ToString, informatieCurenta.Simbol, dr("Denumire").ToString, informatieCurenta.Denumire)
                End If
            Else
                stareValori = checkEgalitate(Simbol, informatieCurenta.Simbol, Denumire, informatieCurenta.Denumire)
            End If

            If stareValori = False Then
                Dim mesaj As String
                Dim numeCampModificat As String
                Dim rezultat As MessageBoxMultipleOptions.Rezultat
                Dim optiuni As List(Of String)
                If Simbol <> informatieCurenta.Simbol OrElse Denumire <> informatieCurenta.Denumire Then
                    Select Case variantaMemorata
                        Case 0
                            If Simbol <> informatieCurenta.Simbol And Denumire = informatieCurenta.Denumire Then
                                mesaj = "Modificam simbolul in <" & informatieCurenta.Simbol & ">"
                                numeCampModificat = "Simbolul"
                            ElseIf Simbol = informatieCurenta.Simbol And Denumire <> informatieCurenta.Denumire Then
                                mesaj = "Modificam denumirea in <" & informatieCurenta.Denumire & ">"
                                numeCampModificat = "Denumirea"
                            ElseIf Simbol <> informatieCurenta.Simbol And Denumire <> informatieCurenta.Denumire Then
                                mesaj = "Modificam simbolul in <" & informatieCurenta.Simbol & "> iar denumirea in <" & informatieCurenta.Denumire & ">"
                                numeCampModificat = "Simbolul si denumirea"
                            Else
                                mesaj = String.Empty : numeCampModificat = String.Empty
                            End If
                            optiuni = New List(Of String)
                            ' "Ignorare" is offered only when
                            ' Utilizatori.PermiteEditareaNormelorRepublicane is set, so the
                            ' message states two or three options.
                            If Utilizatori.PermiteEditareaNormelorRepublicane Then optiuni.Add("Ignorare")
                            optiuni.Add(mesaj)
                            optiuni.Add("Cancel")
                            numeCampModificat = numeCampModificat & " exista deja. Alegeti una dintre cele " & optiuni.Count & " optiuni de mai jos:"
                            rezultat = MessageBoxMultipleOptions.Show(numeCampModificat, "Atentie", optiuni, -1, False, True)
                            ' The chosen text is matched against the option strings. Choosing the
                            ' proposal sentence applies the proposal, and every other answer,
                            ' including "Cancel", aborts. MemorareRaspuns stores the choice in
                            ' variantaMemorata for later calls.
                            Select Case rezultat.RezultatReturn(0)
                                Case "Ignorare"
                                    If rezultat.MemorareRaspuns Then variantaMemorata = 1
                                Case mesaj
                                    Denumire = informatieCurenta.Denumire
                                    Simbol = informatieCurenta.Simbol
                                    If rezultat.MemorareRaspuns Then variantaMemorata = 2
                                Case Else ' /cancel
                                    Return False
                            End Select

                        Case 1
                        Case 2
                            Denumire = informatieCurenta.Denumire
                            Simbol = informatieCurenta.Simbol
                    End Select
                End If

            Else
                ' When the values already match the proposal, the proposal's form is still copied
                ' back, so the caller receives the same text the search produced.
                Denumire = informatieCurenta.Denumire
                Simbol = informatieCurenta.Simbol
            End If
            Return True
        End Function
    End Class
End Class
