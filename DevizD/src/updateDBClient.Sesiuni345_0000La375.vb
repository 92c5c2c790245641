' Upgrades a client database's schema one version at a time, from 345 up to 376, inside the
' partial updateDBClient class. Each sesiunea_A____B function takes the current version string and
' runs the work tied to that exact version. It then moves on to the next version or sub-version,
' such as "347.0001", and calls itself again until it reaches B, which it returns; any other input
' throws. The schema work lives in the Sub methods, which send SQL through executeNonQuery, the
' column helpers or the shared _cmm command. Option Compare Text makes the Select Case string
' matches use text comparison instead of binary comparison.
Option Compare Text
Imports GarneTo.ConstanteGenerale
Imports System.Data.SqlClient
Imports GarneTo.WindowsPrinting
Imports GarneTo.ConstraintComenzi
Imports GarneTo.Utilitare
Imports Microsoft.Office.Interop
Imports GarneTo.ProprietatiContracte
Imports CarlosAg.ExcelXmlWriter
Imports Microsoft.Office.Interop.Excel
Imports GarneTo.ConstraintComenzi.EnumConstraintComenzi
Imports GarneTo.MeniuDirector
Imports GarneTo.Meniu
Imports GarneTo.WindowsPrinting.EnumFoiA4
Imports GarneTo.ConstanteBackupAutomat

Partial Public Class updateDBClient

    ''' <summary>
    ''' Resets automatic backup settings to one default row, then sets retry and retention values on
    ''' Versiune. The DELETE comes first, so running this twice still leaves exactly one row in
    ''' SalvareAutomataBazaDate instead of two rows with Pozitie 1.
    ''' </summary>
    Private Sub sesiunea_345_0000____345_0001_Dalrovio_AdaugSalvareAutomataDefault()
        'sterg tabela de salvare automata a bazei de date
        Dim exStr As String = "DELETE FROM SalvareAutomataBazaDate"
        ' With no WHERE clause, this removes every existing schedule row, including any the user
        ' had set up.
        executeNonQuery(exStr)
        'adaug o inregistrare default in tabela SalvareAutomataBazaDate
        exStr = "	INSERT INTO SalvareAutomataBazaDate" & vbNewLine & _
"	(" & vbNewLine & _
"		  Pozitie" & vbNewLine & _
"		, TipPornire" & vbNewLine & _
"		, DataPornirePrima" & vbNewLine & _
"		, DataPornireUltima" & vbNewLine & _
"		, DataUltimeiExecutiiEfectuate" & vbNewLine & _
"		, DataUrmatoareiExecutiiDeEfectuat" & vbNewLine & _
"		, IntervalSalvare" & vbNewLine & _
"		, ZileSelectateSalvare" & vbNewLine & _
"	)" & vbNewLine & _
"	VALUES" & vbNewLine & _
"	(" & vbNewLine & _
"		  " & 1 & vbNewLine & _
"		, " & -4 & vbNewLine & _
"		, " & Optim.DataOraCompletInString(UtilConstanteBackupAutomat.ValoareDataNeexecutat) & vbNewLine & _
"		, " & Optim.DataOraCompletInString(UtilConstanteBackupAutomat.ValoareDataIncheiat) & vbNewLine & _
"		, " & Optim.DataOraCompletInString(UtilConstanteBackupAutomat.ValoareDataNeexecutat) & vbNewLine & _
"		, " & Optim.DataOraCompletInString(UtilConstanteBackupAutomat.ValoareDataNeexecutat) & vbNewLine & _
"		, " & 7 & vbNewLine & _
"		, " & 7 & vbNewLine & _
"	)"
        ' If the INSERT fails, the table is left empty, because the DELETE above has already run
        ' as a separate statement.
        executeNonQuery(exStr)
        'pastrare automata
        exStr = "   UPDATE Versiune" & vbNewLine & _
"   SET   NumarReincercari = " & 5 & vbNewLine & _
"      ,  TipPastrareSalvari = " & 2 & vbNewLine & _
"      ,  ValoarePastrareSalvari =" & 5
        executeNonQuery(exStr)
    End Sub
    ''' <summary>
    ''' A pass-through step with no schema work. A call with "346" sets "347", recurses once and
    ''' returns "347". A call with "347" returns at once, and anything else, such as "345", throws.
    ''' </summary>
    Private Function sesiunea_346____347(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        ' Under Option Compare Text these cases match by text comparison. Digit-only strings such
        ' as "346" still need an exact character match, so "346.0" or " 346" fall to Case Else.
        Select Case versiuneVeche
            Case "346"
                versiuneNoua = "347"
            Case "347"
                Return versiuneVeche
            Case Else
                ' The bad version string goes into the message, so the failing step can be seen
                ' from the exception text alone.
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        ' The recursion depth equals the number of sub-versions left before the target, so it is
        ' two at most here.
        Return sesiunea_346____347(versiuneNoua)
    End Function
    ''' <summary>
    ''' Runs two schema steps before reaching 348. Starting at "347" runs the Pondere columns, then
    ''' "347.0001" runs the folder step, then "347.0002" becomes "348", which is returned. Because
    ''' matching is per sub-version, a call that starts at "347.0001" skips the column step and runs
    ''' only the folder step.
    ''' </summary>
    Private Function sesiunea_347____348(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "347"
                ' This must run only from "347"; a second run would try to add the Pondere columns
                ' again.
                sesiunea_347_0000____347_0001_Dalrovio_CreezTabelSalvareAutomata()
                versiuneNoua = "347.0001"
            Case "347.0001"
                sesiunea_347_0001____347_0002_Dalrovio_CreezSubFoldereSituatiiPlataInexistente()
                versiuneNoua = "347.0002"
            Case "347.0002"
                ' "347.0002" has no work of its own and only closes the range at "348".
                versiuneNoua = "348"
            Case "348"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_347____348(versiuneNoua)
    End Function

    ''' <summary>
    ''' Adds a float Pondere column with default 0 through the class helpers. One call targets the
    ''' structure table and the other targets the link, resource group and resource group settlement
    ''' tables. The default fills existing rows with 0 instead of NULL.
    ''' </summary>
    Private Sub sesiunea_347_0000____347_0001_Dalrovio_CreezTabelSalvareAutomata()
        '1. create in ConstructPM coloana Pondere
        AdaugareColoana_Structura("Pondere Float DEFAULT 0")

        '2. create coloana pentru Pondere in devize
        AdaugareColoane_Link_GrupResursa_GrupResursaDecont_Simplu("Pondere Float DEFAULT 0", True, True, True)
    End Sub
    ''' <summary>
    ''' Makes sure every object has its subfolders under the payment-statement folder, by handing
    ''' the work to UtilInv_2011.
    ''' </summary>
    Private Sub sesiunea_347_0001____347_0002_Dalrovio_CreezSubFoldereSituatiiPlataInexistente()
        'create subfolderele sub "Situatii de plata" pentru fiecare obiect
        'daca folderul in sine "SituatiiPlataDeconturi" exista, vezi ca toate obiectele au subfoldere sub el
        'daca ele nu exista, le creez
        Dim cmm As SqlClient.SqlCommand = _cmm
        UtilInv_2011.AdaugaSubFoldereSituatiiPlataDeconturiLipsa(cmm)
    End Sub
    ''' <summary>
    ''' Like the other steps without sub-versions, this one only renames "348" to "349". Calling it
    ''' with "349" returns "349" unchanged and without recursion, so calling it again after success
    ''' is harmless.
    ''' </summary>
    Private Function sesiunea_348____349(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "348"
                versiuneNoua = "349"
            Case "349"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_348____349(versiuneNoua)
    End Function
    ''' <summary>
    ''' A pass-through step: "349" becomes "350" with no SQL sent.
    ''' </summary>
    Private Function sesiunea_349____350(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "349"
                versiuneNoua = "350"
            Case "350"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_349____350(versiuneNoua)
    End Function
    ''' <summary>
    ''' Runs one sub-step: "350" adds the ObservatiiInterne columns and moves to "350.0001", which
    ''' then becomes "351". A call starting at "350.0001" sends no SQL.
    ''' </summary>
    Private Function sesiunea_350____351(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "350"
                sesiunea_350_0000____350_0001_Dalrovio_AdaugColoanaObservatiiInterne()
                versiuneNoua = "350.0001"
            Case "350.0001"
                versiuneNoua = "351"
            Case "351"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_350____351(versiuneNoua)
    End Function
    ''' <summary>
    ''' Adds the same VARCHAR(MAX) column, ObservatiiInterne, to resource groups, resources and
    ''' their settlement counterparts. Both helpers are given the same definition string, so the
    ''' column type matches across all four kinds of table.
    ''' </summary>
    Private Sub sesiunea_350_0000____350_0001_Dalrovio_AdaugColoanaObservatiiInterne()
        AdaugareColoane_GrupResursa_GrupResursaDecont_Simplu("ObservatiiInterne VARCHAR(MAX)")
        AdaugareColoane_Resursa_ResursaDecont_Simplu("ObservatiiInterne VARCHAR(MAX)")
    End Sub
    ''' <summary>
    ''' A pass-through step: "351" becomes "352".
    ''' </summary>
    Private Function sesiunea_351____352(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "351"
                versiuneNoua = "352"
            Case "352"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_351____352(versiuneNoua)
    End Function
    ''' <summary>
    ''' A pass-through step: "352" becomes "353".
    ''' </summary>
    Private Function sesiunea_352____353(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "352"
                versiuneNoua = "353"
            Case "353"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_352____353(versiuneNoua)
    End Function
    ''' <summary>
    ''' A pass-through step: "353" becomes "354".
    ''' </summary>
    Private Function sesiunea_353____354(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "353"
                versiuneNoua = "354"
            Case "354"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_353____354(versiuneNoua)
    End Function
    ''' <summary>
    ''' A pass-through step: "354" becomes "355".
    ''' </summary>
    Private Function sesiunea_354____355(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "354"
                versiuneNoua = "355"
            Case "355"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_354____355(versiuneNoua)
    End Function
    ''' <summary>
    ''' A pass-through step: "355" becomes "356".
    ''' </summary>
    Private Function sesiunea_355____356(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "355"
                versiuneNoua = "356"
            Case "356"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_355____356(versiuneNoua)
    End Function
    ''' <summary>
    ''' A pass-through step: "356" becomes "357".
    ''' </summary>
    Private Function sesiunea_356____357(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "356"
                versiuneNoua = "357"
            Case "357"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_356____357(versiuneNoua)
    End Function
    ''' <summary>
    ''' A pass-through step: "357" becomes "358".
    ''' </summary>
    Private Function sesiunea_357____358(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "357"
                versiuneNoua = "358"
            Case "358"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_357____358(versiuneNoua)
    End Function
    ''' <summary>
    ''' A pass-through step: "358" becomes "359".
    ''' </summary>
    Private Function sesiunea_358____359(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "358"
                versiuneNoua = "359"
            Case "359"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_358____359(versiuneNoua)
    End Function
    ''' <summary>
    ''' A pass-through step: "359" becomes "360".
    ''' </summary>
    Private Function sesiunea_359____360(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "359"
                versiuneNoua = "360"
            Case "360"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_359____360(versiuneNoua)
    End Function
    ''' <summary>
    ''' Adds the DosarRaportare column at "360" and passes through "360.0001" to "361".
    ''' </summary>
    Private Function sesiunea_360____361(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "360"
                sesiunea_360_0000____360_0001_Melrerix_AdaugaColoanaDosarRaportare()
                versiuneNoua = "360.0001"
            Case "360.0001"
                versiuneNoua = "361"
            Case "361"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_360____361(versiuneNoua)
    End Function

    ''' <summary>
    ''' Adds a free-text column to DosarRaportare for the selected payment-statement codes. SQL
    ''' Server rejects ADD for a column that already exists, so this must run only once per
    ''' database. The sub-version step that calls it ensures this as long as the version string
    ''' moves past "360".
    ''' </summary>
    Private Sub sesiunea_360_0000____360_0001_Melrerix_AdaugaColoanaDosarRaportare()
        Dim exStr As String = "ALTER TABLE DosarRaportare ADD coduriSituatiiPlataSelectate VARCHAR(MAX)"

        executeNonQuery(exStr)
    End Sub
    ''' <summary>
    ''' A pass-through step: "361" becomes "362".
    ''' </summary>
    Private Function sesiunea_361____362(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "361"
                versiuneNoua = "362"
            Case "362"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_361____362(versiuneNoua)
    End Function
    ''' <summary>
    ''' A pass-through step: "362" becomes "363".
    ''' </summary>
    Private Function sesiunea_362____363(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "362"
                versiuneNoua = "363"
            Case "363"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_362____363(versiuneNoua)
    End Function
    ''' <summary>
    ''' A pass-through step: "363" becomes "364".
    ''' </summary>
    Private Function sesiunea_363____364(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "363"
                versiuneNoua = "364"
            Case "364"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_363____364(versiuneNoua)
    End Function

    ''' <summary>
    ''' Adds the Windows user-name column at "364", then moves through "364.0001" to "365".
    ''' </summary>
    Private Function sesiunea_364____365(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "364"
                sesiunea_364_0000____364_0001_Garvaza_AdaugaColoanaUtilizatori()
                versiuneNoua = "364.0001"
            Case "364.0001"
                versiuneNoua = "365"
            Case "365"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_364____365(versiuneNoua)
    End Function

    ''' <summary>
    ''' Adds a nullable VARCHAR(MAX) column to Utilizatori. Existing users get NULL there until
    ''' something writes a value.
    ''' </summary>
    Private Sub sesiunea_364_0000____364_0001_Garvaza_AdaugaColoanaUtilizatori()

        Dim exStr As String = "ALTER TABLE Utilizatori ADD NumeUtilizatorWindows VARCHAR(MAX)"

        executeNonQuery(exStr)

    End Sub
    ''' <summary>
    ''' A pass-through step: "365" becomes "366".
    ''' </summary>
    Private Function sesiunea_365____366(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "365"
                versiuneNoua = "366"
            Case "366"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_365____366(versiuneNoua)
    End Function
    ''' <summary>
    ''' A pass-through step: "366" becomes "367".
    ''' </summary>
    Private Function sesiunea_366____367(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "366"
                versiuneNoua = "367"
            Case "367"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_366____367(versiuneNoua)
    End Function
    ''' <summary>
    ''' A pass-through step: "367" becomes "368".
    ''' </summary>
    Private Function sesiunea_367____368(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "367"
                versiuneNoua = "368"
            Case "368"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_367____368(versiuneNoua)
    End Function

    ''' <summary>
    ''' A pass-through step: "368" becomes "369".
    ''' </summary>
    Private Function sesiunea_368____369(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "368"
                versiuneNoua = "369"
            Case "369"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_368____369(versiuneNoua)
    End Function

    ''' <summary>
    ''' A pass-through step: "369" becomes "370".
    ''' </summary>
    Private Function sesiunea_369____370(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "369"
                versiuneNoua = "370"
            Case "370"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_369____370(versiuneNoua)
    End Function

    ''' <summary>
    ''' A pass-through step: "370" becomes "371".
    ''' </summary>
    Private Function sesiunea_370____371(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "370"
                versiuneNoua = "371"
            Case "371"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_370____371(versiuneNoua)
    End Function
    ''' <summary>
    ''' A pass-through step: "371" becomes "372".
    ''' </summary>
    Private Function sesiunea_371____372(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "371"
                versiuneNoua = "372"
            Case "372"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_371____372(versiuneNoua)
    End Function
    ''' <summary>
    ''' At "372", creates the precedence tables and the date columns in a single sub-step.
    ''' "372.0001" then leads to "373".
    ''' </summary>
    Private Function sesiunea_372____373(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "372"
                sesiunea_372_0000____372_0001_Melrerix_AdaugaTabeleSiColoanePMInvestitii()
                versiuneNoua = "372.0001"
            Case "372.0001"

                versiuneNoua = "373"
            Case "373"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_372____373(versiuneNoua)
    End Function

    ''' <summary>
    ''' Builds the precedence links between structure items and between resource groups, both in
    ''' estimates and in settlements, and adds start and end dates to the groups. The four scripts
    ''' run in this order because each foreign key script needs its target table. Structura,
    ''' GrupResursa and GrupResursaDecont must already exist with the referenced key columns.
    ''' </summary>
    Private Sub sesiunea_372_0000____372_0001_Melrerix_AdaugaTabeleSiColoanePMInvestitii()
        'Structura
        'coloana TipComasare
        Dim exStr As String = "ALTER TABLE Structura ADD TipComasare tinyint NULL"
        ' TipComasare is a nullable tinyint, so existing Structura rows get NULL.
        executeNonQuery(exStr)

        ' Each PrecedentaStructura row links a predecessor to a successor in Structura. The
        ' composite primary key allows at most one link per ordered pair. For example, 10→20 and
        ' 20→10 are both allowed, but a second 10→20 is rejected. Both key columns are foreign
        ' keys to Structura.codStructura.
        exStr = "CREATE TABLE [dbo].[PrecedentaStructura](" & vbNewLine & _
        "	[codStructuraPredecesor] [bigint] NOT NULL," & vbNewLine & _
        "	[codStructuraSuccesor] [bigint] NOT NULL," & vbNewLine & _
        "	[tipPrecedenta] [varchar](2) NULL," & vbNewLine & _
        "	[intarziere] [int] NULL," & vbNewLine & _
        " CONSTRAINT [PK_PrecedentaStructura] PRIMARY KEY CLUSTERED " & vbNewLine & _
        "(" & vbNewLine & _
        "	[codStructuraPredecesor] ASC," & vbNewLine & _
        "	[codStructuraSuccesor] ASC" & vbNewLine & _
        ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" & vbNewLine & _
        ") ON [PRIMARY]" & vbNewLine & vbNewLine & vbNewLine & vbNewLine & _
        "SET ANSI_PADDING OFF" & vbNewLine & vbNewLine & vbNewLine & _
        "ALTER TABLE [dbo].[PrecedentaStructura]  WITH CHECK ADD  CONSTRAINT [FK_PrecedentaStructura_StructuraPredecesor] FOREIGN KEY([codStructuraPredecesor])" & vbNewLine & _
        "REFERENCES [dbo].[Structura] ([codStructura])" & vbNewLine & vbNewLine & vbNewLine & _
        "ALTER TABLE [dbo].[PrecedentaStructura] CHECK CONSTRAINT [FK_PrecedentaStructura_StructuraPredecesor]" & vbNewLine & vbNewLine & vbNewLine & _
        "ALTER TABLE [dbo].[PrecedentaStructura]  WITH CHECK ADD  CONSTRAINT [FK_PrecedentaStructura_StructuraSuccesor] FOREIGN KEY([codStructuraSuccesor])" & vbNewLine & _
        "REFERENCES [dbo].[Structura] ([codStructura])" & vbNewLine & vbNewLine & vbNewLine & _
        "ALTER TABLE [dbo].[PrecedentaStructura] CHECK CONSTRAINT [FK_PrecedentaStructura_StructuraSuccesor]" & vbNewLine
        ' The whole script goes in one command, with CREATE and ALTER statements separated only by
        ' newlines. SQL Server accepts this in a single batch.
        executeNonQuery(exStr)

        'GrupResursa
        exStr = "CREATE TABLE [dbo].[PrecedentaGrupResursa](" & vbNewLine & _
        "	[codDevizPredecesor] [bigint] NOT NULL," & vbNewLine & _
        "	[codGrupResursaPredecesor] [bigint] NOT NULL," & vbNewLine & _
        "	[PozitieInDevizPredecesor] [bigint] NOT NULL," & vbNewLine & _
        "	[codDevizSuccesor] [bigint] NOT NULL," & vbNewLine & _
        "	[codGrupResursaSuccesor] [bigint] NOT NULL," & vbNewLine & _
        "	[PozitieInDevizSuccesor] [bigint] NOT NULL," & vbNewLine & _
        "	[tipPrecedenta] [varchar](2) NULL," & vbNewLine & _
        "	[intarziere] [int] NULL," & vbNewLine & _
        " CONSTRAINT [PK_PrecedentaGrupResursa] PRIMARY KEY CLUSTERED " & vbNewLine & _
        "(" & vbNewLine & _
        "	[codDevizPredecesor] ASC," & vbNewLine & _
        "	[codGrupResursaPredecesor] ASC," & vbNewLine & _
        "	[PozitieInDevizPredecesor] ASC," & vbNewLine & _
        "	[codDevizSuccesor] ASC," & vbNewLine & _
        "	[codGrupResursaSuccesor] ASC," & vbNewLine & _
        "	[PozitieInDevizSuccesor] ASC" & vbNewLine & _
        ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" & vbNewLine & _
        ") ON [PRIMARY]" & vbNewLine & vbNewLine & vbNewLine & vbNewLine & _
        "SET ANSI_PADDING OFF" & vbNewLine & vbNewLine & vbNewLine & _
        "ALTER TABLE [dbo].[PrecedentaGrupResursa]  WITH CHECK ADD  CONSTRAINT [FK_PrecedentaGrupResursa_GrupResursaPredecesor] FOREIGN KEY([codDevizPredecesor], [PozitieInDevizPredecesor], [codGrupResursaPredecesor])" & vbNewLine & _
        "REFERENCES [dbo].[GrupResursa] ([codDeviz], [PozitieInDeviz], [codGrupResursa])" & vbNewLine & vbNewLine & vbNewLine & _
        "ALTER TABLE [dbo].[PrecedentaGrupResursa] CHECK CONSTRAINT [FK_PrecedentaGrupResursa_GrupResursaPredecesor]" & vbNewLine & vbNewLine & vbNewLine & _
        "ALTER TABLE [dbo].[PrecedentaGrupResursa]  WITH CHECK ADD  CONSTRAINT [FK_PrecedentaGrupResursa_GrupResursaSuccesor] FOREIGN KEY([codDevizSuccesor], [PozitieInDevizSuccesor], [codGrupResursaSuccesor])" & vbNewLine & _
        "REFERENCES [dbo].[GrupResursa] ([codDeviz], [PozitieInDeviz], [codGrupResursa])" & vbNewLine & vbNewLine & vbNewLine & _
        "ALTER TABLE [dbo].[PrecedentaGrupResursa] CHECK CONSTRAINT [FK_PrecedentaGrupResursa_GrupResursaSuccesor]" & vbNewLine
        ' This needs PrecedentaStructura's batch to have succeeded only for ordering; the two
        ' tables do not reference each other.
        executeNonQuery(exStr)

        'GrupResursaDecont
            exStr = "CREATE TABLE [dbo].[PrecedentaGrupResursaDecont](" & vbNewLine & _
            "	[codDevizPredecesor] [bigint] NOT NULL," & vbNewLine & _
            "	[codDecontPredecesor] [bigint] NOT NULL," & vbNewLine & _
            "	[PozitieInDevizPredecesor] [bigint] NOT NULL," & vbNewLine & _
            "	[codGrupResursaPredecesor] [bigint] NOT NULL," & vbNewLine & _
            "	[codDevizSuccesor] [bigint] NOT NULL," & vbNewLine & _
            "	[codDecontSuccesor] [bigint] NOT NULL," & vbNewLine & _
            "	[PozitieInDevizSuccesor] [bigint] NOT NULL," & vbNewLine & _
            "	[codGrupResursaSuccesor] [bigint] NOT NULL," & vbNewLine & _
            "	[tipPrecedenta] [varchar](2) NULL," & vbNewLine & _
            "	[intarziere] [int] NULL," & vbNewLine & _
            " CONSTRAINT [PK_PrecedentaGrupResursaDecont] PRIMARY KEY CLUSTERED " & vbNewLine & _
            "(" & vbNewLine & _
            "	[codDevizPredecesor] ASC," & vbNewLine & _
            "	[codDecontPredecesor] ASC," & vbNewLine & _
            "	[PozitieInDevizPredecesor] ASC," & vbNewLine & _
            "	[codGrupResursaPredecesor] ASC," & vbNewLine & _
            "	[codDevizSuccesor] ASC," & vbNewLine & _
            "	[codDecontSuccesor] ASC," & vbNewLine & _
            "	[PozitieInDevizSuccesor] ASC," & vbNewLine & _
            "	[codGrupResursaSuccesor] ASC" & vbNewLine & _
            ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" & vbNewLine & _
            ") ON [PRIMARY]" & vbNewLine & vbNewLine & vbNewLine & vbNewLine & _
            "SET ANSI_PADDING OFF" & vbNewLine & vbNewLine & vbNewLine & _
            "ALTER TABLE [dbo].[PrecedentaGrupResursaDecont]  WITH CHECK ADD  CONSTRAINT [FK_PrecedentaGrupResursaDecont_GrupResursaDecontPredecesor] FOREIGN KEY([codDevizPredecesor], [codDecontPredecesor], [PozitieInDevizPredecesor], [codGrupResursaPredecesor])" & vbNewLine & _
            "REFERENCES [dbo].[GrupResursaDecont] ([codDeviz], [codDecont], [PozitieInDeviz], [codGrupResursa])" & vbNewLine & vbNewLine & vbNewLine & _
            "ALTER TABLE [dbo].[PrecedentaGrupResursaDecont] CHECK CONSTRAINT [FK_PrecedentaGrupResursaDecont_GrupResursaDecontPredecesor]" & vbNewLine & vbNewLine & vbNewLine & _
            "ALTER TABLE [dbo].[PrecedentaGrupResursaDecont]  WITH CHECK ADD  CONSTRAINT [FK_PrecedentaGrupResursaDecont_GrupResursaDecontSuccesor] FOREIGN KEY([codDevizSuccesor], [codDecontSuccesor], [PozitieInDevizSuccesor], [codGrupResursaSuccesor])" & vbNewLine & _
            "REFERENCES [dbo].[GrupResursaDecont] ([codDeviz], [codDecont], [PozitieInDeviz], [codGrupResursa])" & vbNewLine & vbNewLine & vbNewLine & _
            "ALTER TABLE [dbo].[PrecedentaGrupResursaDecont] CHECK CONSTRAINT [FK_PrecedentaGrupResursaDecont_GrupResursaDecontSuccesor]" & vbNewLine & vbNewLine & _
            "ALTER TABLE [dbo].[PrecedentaGrupResursa] CHECK CONSTRAINT [FK_PrecedentaGrupResursa_GrupResursaSuccesor]" & vbNewLine
        executeNonQuery(exStr)

        ' Both date columns are added in one ALTER and allow NULL, so existing groups keep working
        ' without dates.
        exStr = "ALTER TABLE GrupResursa ADD DataInceput DateTime NULL, DataSfarsit DateTime NULL"
        executeNonQuery(exStr)
        ' The settlement table gets the same pair of columns, so the group and settlement schemas
        ' stay parallel.
        exStr = "ALTER TABLE GrupResursaDecont ADD DataInceput DateTime NULL, DataSfarsit DateTime NULL"
        executeNonQuery(exStr)
    End Sub

    ''' <summary>
    ''' Adds the Gantt columns to Structura at "373" and moves through "373.0001" to "374".
    ''' </summary>
    Private Function sesiunea_373____374(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "373"
                sesiunea_373_0000____373_0001_Melrerix_AdaugaTabeleSiColoanePMInvestitii()
                versiuneNoua = "373.0001"
            Case "373.0001"
                versiuneNoua = "374"
            Case "374"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_373____374(versiuneNoua)
    End Function

    ''' <summary>
    ''' One ALTER adds three nullable columns to Structura: two Gantt dates and the tinContDS bit.
    ''' If any of the three already exists, the whole statement fails and none of them is added.
    ''' </summary>
    Private Sub sesiunea_373_0000____373_0001_Melrerix_AdaugaTabeleSiColoanePMInvestitii()

        Dim exStr As String = "ALTER TABLE Structura ADD DataInceputGantt DATETIME NULL, DataSfarsitGantt DATETIME NULL, tinContDS Bit NULL"
        executeNonQuery(exStr)

    End Sub

    ''' <summary>
    ''' A pass-through step: "374" becomes "375".
    ''' </summary>
    Private Function sesiunea_374____375(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "374"
                versiuneNoua = "375"
            Case "375"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_374____375(versiuneNoua)
    End Function

    ''' <summary>
    ''' At "375", runs the sesiunea_375_0000 sub-step, then moves through "375.0001" to "376". A
    ''' call that starts at "375.0001" skips that sub-step.
    ''' </summary>
    Private Function sesiunea_375____376(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "375"
                sesiunea_375_0000____375_0001_Melrerix_AdaugaTabeleSiColoanePMInvestitii()
                versiuneNoua = "375.0001"
            Case "375.0001"
                versiuneNoua = "376"
            Case "376"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_375____376(versiuneNoua)
    End Function

End Class
