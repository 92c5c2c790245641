' Moves a client database forward through versions 439 to 472, one step at a time. The Sub
' procedures do the actual work: they create a link table between ListaResurse and Variante,
' normalise ListaResurse.Tip, add access rights and add a column through a helper. Each
' sesiunea_A____B function takes the current version string and runs the change tied to that
' version, if there is one. It then picks the next version string and calls itself with it until
' it reaches B, which it returns unchanged. Intermediate markers such as "441.0001" split a step
' so that its change runs before the version moves on, and a version outside a function's range
' raises an exception.
Option Compare Text

Partial Public Class updateDBClient

    ''' <summary>
    ''' The link table is created only when INFORMATION_SCHEMA shows no base table of that name
    ''' under dbo, so a second run leaves an existing table untouched. The Tip normalisation that
    ''' follows runs on every call, whether or not the table was created.
    ''' </summary>
    Private Sub sesiunea_439_0000____439_0001_Garvaza_Add_Tabel_Link_ListaResurse_Variante()
        Dim strSQL As String = ""

        ' The composite primary key allows each (codListaResurse, codVarianta) pair only once, and
        ' with IGNORE_DUP_KEY OFF a duplicate insert fails instead of being dropped. Both foreign
        ' keys cascade, so deleting a ListaResurse or Variante row removes its link rows, and a
        ' changed key is carried into them. The ALTER statements sit after CREATE TABLE in the
        ' same BEGIN block because they need the table. ListaResurse and Variante must already
        ' exist for the REFERENCES clauses to succeed.
        strSQL = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES 
               WHERE  TABLE_SCHEMA = 'dbo' AND
                      TABLE_NAME = 'Link_ListaResurse_Variante' AND
                      TABLE_TYPE = 'BASE TABLE') 
BEGIN
	CREATE TABLE [dbo].[Link_ListaResurse_Variante](
		[codListaResurse] [bigint] NOT NULL,
		[codVarianta] [bigint] NOT NULL,
		[Pozitie] [bigint] NULL,
		[Raport] [float] NULL,
		[Tip] [bigint] NULL,
	 CONSTRAINT [PK_Link_ListaResurse_Variante] PRIMARY KEY CLUSTERED 
	(
		[codListaResurse] ASC,
		[codVarianta] ASC
	)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]
	) ON [PRIMARY]

	ALTER TABLE [dbo].[Link_ListaResurse_Variante]  WITH CHECK ADD  CONSTRAINT [FK___Link_ListaResurse_Variante___ListaResurse] FOREIGN KEY([codListaResurse])
	REFERENCES [dbo].[ListaResurse] ([codListaResurse])
	ON UPDATE CASCADE
	ON DELETE CASCADE

	ALTER TABLE [dbo].[Link_ListaResurse_Variante] CHECK CONSTRAINT [FK___Link_ListaResurse_Variante___ListaResurse]

	ALTER TABLE [dbo].[Link_ListaResurse_Variante]  WITH CHECK ADD  CONSTRAINT [FK___Link_ListaResurse_Variante___Variante] FOREIGN KEY([codVarianta])
	REFERENCES [dbo].[Variante] ([codVarianta])
	ON UPDATE CASCADE
	ON DELETE CASCADE

	ALTER TABLE [dbo].[Link_ListaResurse_Variante] CHECK CONSTRAINT [FK___Link_ListaResurse_Variante___Variante]
END"
        ' The whole batch goes to the server in one executeNonQuery call. Its result is kept in
        ' _NrLiniiAfectate and is overwritten by the next statement.
        _NrLiniiAfectate = executeNonQuery(strSQL)

        ' Any Tip outside 1 to 4 becomes 1: a row with Tip 7 or 0 is set to 1, and a row with Tip
        ' 3 is left as it is. For a NULL Tip, NOT Tip IN (...) evaluates to unknown in SQL, so
        ' NULL rows are not changed.
        strSQL = "UPDATE ListaResurse SET Tip=1 WHERE NOT Tip IN (1,2,3,4)"
        _NrLiniiAfectate = executeNonQuery(strSQL)
    End Sub

    ''' <summary>
    ''' Both new rights go under the Administrare group, each with its own description text; the
    ''' export right is passed before the import right.
    ''' </summary>
    Private Sub sesiunea_439_0001____439_0002_Garvaza_AdaugDrepturiAccesNoi()
        AdaugaDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.Administrare, Utilizatori.enum_DrepturiAcces.AccesLaFunctiileDeExport, "Acces la functiile de Export din Deviz Profesional")
        AdaugaDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.Administrare, Utilizatori.enum_DrepturiAcces.AccesLaFunctiileDeImport, "Acces la functiile de Import in Deviz Profesional")
    End Sub

    ''' <summary>
    ''' This is the pattern shared by every sesiunea_A____B function: each call handles one version
    ''' string and then recurses with the next. Called with "440", it makes two calls, and the
    ''' second returns "441". Steps with no schema change only advance the string.
    ''' </summary>
    Private Function sesiunea_440____441(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        ' Option Compare Text makes these string matches case-insensitive, though the version
        ' literals used here are digits and separators only.
        Select Case versiuneVeche
            Case "440" : versiuneNoua = "441"

            Case "441" : Return versiuneVeche

            ' Any version outside this step's range, whether below 440 or already past 441, stops
            ' the upgrade with an exception whose message includes the value received.
            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        ' The recursion always ends: each branch either returns at the target or throws, and the
        ' one branch that falls through has set versiuneNoua first.
        Return sesiunea_440____441(versiuneNoua)
    End Function

    ''' <summary>
    ''' Starting from "441", the column is added and the version becomes "441.0001". The next call
    ''' maps that to "442", and a third call returns "442". A caller that resumes with "441.0001"
    ''' skips the column step entirely.
    ''' </summary>
    Private Function sesiunea_441____442(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            ' The change runs before versiuneNoua is assigned, so if it throws, the exception
            ' leaves this function and no later version is reached.
            Case "441" : sesiunea_441_0000____441_0001_Garvaza_AdaugareColoana_CalculRotunjitNC_Structuri() : versiuneNoua = "441.0001"
            ' This sub-step only moves the marker on to the step's target; no further schema work
            ' is attached to it.
            Case "441.0001" : versiuneNoua = "442"

            Case "442" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        ' Each recursive call re-enters the same Select Case, so the Case labels must match
        ' exactly the strings assigned to versiuneNoua.
        Return sesiunea_441____442(versiuneNoua)
    End Function

    Private Sub sesiunea_441_0000____441_0001_Garvaza_AdaugareColoana_CalculRotunjitNC_Structuri()
        ' The argument is a column definition: a BIT column named CalculRotunjitNC with a default
        ' of 0, so rows inserted without a value for it get 0.
        AdaugareColoana_Structura("CalculRotunjitNC BIT DEFAULT CAST(0 AS BIT)")
    End Sub

    ''' <summary>
    ''' Advances "442" to "443" with no change tied to the step; "443" itself is returned as the
    ''' result.
    ''' </summary>
    Private Function sesiunea_442____443(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "442" : versiuneNoua = "443"

            Case "443" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_442____443(versiuneNoua)
    End Function

    ''' <summary>
    ''' This has the same shape as the previous step: one version bump, then a call that returns
    ''' "444".
    ''' </summary>
    Private Function sesiunea_443____444(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "443" : versiuneNoua = "444"

            Case "444" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_443____444(versiuneNoua)
    End Function

    Private Function sesiunea_444____445(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "444" : versiuneNoua = "445"

            Case "445" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_444____445(versiuneNoua)
    End Function

    Private Function sesiunea_445____446(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "445" : versiuneNoua = "446"

            Case "446" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_445____446(versiuneNoua)
    End Function

    Private Function sesiunea_446____447(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "446" : versiuneNoua = "447"

            Case "447" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_446____447(versiuneNoua)
    End Function

    Private Function sesiunea_447____448(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "447" : versiuneNoua = "448"

            Case "448" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_447____448(versiuneNoua)
    End Function

    Private Function sesiunea_448____449(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "448" : versiuneNoua = "449"

            Case "449" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_448____449(versiuneNoua)
    End Function

    ''' <summary>
    ''' This is a plain bump from "449" to "450"; a caller that already holds "450" gets it back
    ''' without any work.
    ''' </summary>
    Private Function sesiunea_449____450(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "449" : versiuneNoua = "450"

            Case "450" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_449____450(versiuneNoua)
    End Function

    Private Function sesiunea_450____451(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "450" : versiuneNoua = "451"

            Case "451" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_450____451(versiuneNoua)
    End Function

    Private Function sesiunea_451____452(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "451" : versiuneNoua = "452"

            Case "452" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_451____452(versiuneNoua)
    End Function

    Private Function sesiunea_452____453(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "452" : versiuneNoua = "453"

            Case "453" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_452____453(versiuneNoua)
    End Function

    Private Function sesiunea_453____454(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "453" : versiuneNoua = "454"

            Case "454" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_453____454(versiuneNoua)
    End Function

    Private Function sesiunea_454____455(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "454" : versiuneNoua = "455"

            Case "455" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_454____455(versiuneNoua)
    End Function

    Private Function sesiunea_455____456(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "455" : versiuneNoua = "456"

            Case "456" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_455____456(versiuneNoua)
    End Function

    Private Function sesiunea_456____457(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "456" : versiuneNoua = "457"

            Case "457" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_456____457(versiuneNoua)
    End Function

    Private Function sesiunea_457____458(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "457" : versiuneNoua = "458"

            Case "458" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_457____458(versiuneNoua)
    End Function

    Private Function sesiunea_458____459(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "458" : versiuneNoua = "459"

            Case "459" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_458____459(versiuneNoua)
    End Function

    Private Function sesiunea_459____460(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "459" : versiuneNoua = "460"

            Case "460" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_459____460(versiuneNoua)
    End Function

    ''' <summary>
    ''' This plain bump from "460" to "461" still goes through the recursive call, which returns the
    ''' target.
    ''' </summary>
    Private Function sesiunea_460____461(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "460" : versiuneNoua = "461"

            Case "461" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_460____461(versiuneNoua)
    End Function

    Private Function sesiunea_461____462(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "461" : versiuneNoua = "462"

            Case "462" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_461____462(versiuneNoua)
    End Function

    Private Function sesiunea_462____463(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "462" : versiuneNoua = "463"

            Case "463" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_462____463(versiuneNoua)
    End Function

    ''' <summary>
    ''' Unlike most steps, the "463.0001" branch returns "464" directly instead of recursing. A run
    ''' from "463" therefore makes two calls, the change and then the direct return, rather than
    ''' three; the result is the same target string.
    ''' </summary>
    Private Function sesiunea_463____464(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            ' The trigger correction runs first, and only then is the intermediate marker
            ' "463.0001" set.
            Case "463" : sesiunea_463____463_0001_Garvaza_Corectez_Triggerele_pe_Structura() : versiuneNoua = "463.0001"
            Case "463.0001" : Return "464"

            Case "464" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_463____464(versiuneNoua)
    End Function

    Private Function sesiunea_464____465(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            ' The TVA change runs before the marker "464.0001" is set, so an exception from it
            ' leaves the version at "464".
            Case "464" : sesiunea_464____465_Valtador_Reducere_TVA_2016() : versiuneNoua = "464.0001"
            ' As in the previous step, the marker returns the target "465" at once, without
            ' another recursive call.
            Case "464.0001" : Return "465"

            Case "465" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_464____465(versiuneNoua)
    End Function

    ''' <summary>
    ''' This is a plain bump from "465" to "466" with no attached change.
    ''' </summary>
    Private Function sesiunea_465____466(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "465" : versiuneNoua = "466"

            Case "466" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_465____466(versiuneNoua)
    End Function

    Private Function sesiunea_466____467(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "466" : versiuneNoua = "467"

            Case "467" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_466____467(versiuneNoua)
    End Function

    Private Function sesiunea_467____468(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "467" : versiuneNoua = "468"

            Case "468" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_467____468(versiuneNoua)
    End Function

    Private Function sesiunea_468____469(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "468" : versiuneNoua = "469"

            Case "469" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_468____469(versiuneNoua)
    End Function

    Private Function sesiunea_469____470(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "469" : versiuneNoua = "470"

            Case "470" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_469____470(versiuneNoua)
    End Function

    ''' <summary>
    ''' A plain bump from "470" to "471"; this target is the starting version of the next step.
    ''' </summary>
    Private Function sesiunea_470____471(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "470" : versiuneNoua = "471"

            Case "471" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_470____471(versiuneNoua)
    End Function

    ''' <summary>
    ''' The sub-step marker in this step is "471_001", written with an underscore and three digits,
    ''' unlike the dotted markers of earlier steps. The Case labels must repeat it character for
    ''' character.
    ''' </summary>
    Private Function sesiunea_471____472(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            ' The TVA change runs before the marker is assigned, so a failure in it leaves the
            ' version at "471".
            Case "471" : sesiunea_471____471_001_Valtador_Reducere_TVA_2017() : versiuneNoua = "471_001"
            ' This branch matches only the exact marker assigned after the TVA change and moves on
            ' to the target "472".
            Case "471_001" : versiuneNoua = "472"

            Case "472" : Return versiuneVeche

            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        ' From "471" this takes three calls: the change and marker, then the marker to "472", then
        ' "472" returned.
        Return sesiunea_471____472(versiuneNoua)
    End Function


End Class
