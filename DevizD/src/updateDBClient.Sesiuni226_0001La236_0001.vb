' Database upgrade steps for updateDBClient, all run through the shared command _cmm, whose
' connection and transaction every step reuses. Each sesiunea_X____Y function takes the current
' version string and runs the step for that exact version. It then moves to the next version and
' calls itself again until it reaches Y, which it returns; an unrecognised version throws and
' stops the chain. The steps alter tables, triggers and a stored procedure, copy reference rows,
' or import a sample project from a file in the startup folder. Option Compare Text makes the
' Select Case matches on version strings case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports System.Data.SqlClient

Partial Public Class updateDBClient

    ''' <summary>
    ''' Imports the sample preview project from PreviewAntemasuratori.isam in the startup folder.
    ''' The existence check runs before the delete and the import, so a missing file leaves this
    ''' step with nothing done in the database.
    ''' </summary>
    Private Sub sesiunea_226_0001____226_0002_Garvaza_ImportInvestitieSablonOptiuniRaportare_AM()
        If IO.File.Exists(Application.StartupPath & "\PreviewAntemasuratori.isam") = False Then
            ' The user sees which file is missing, then the exception, carrying the full path,
            ' propagates out of this step and stops the update at this point.
            MessageBox.Show("Lipseste fisierul " & Application.StartupPath & "\PreviewAntemasuratori.isam" & vbCrLf & _
                            "Updatul bazei de date nu poate continua fara acest fisier", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Throw New Exception("Lipseste " & Application.StartupPath & "\PreviewAntemasuratori.isam")
        End If
        ' The existing preview investment is removed before the import below writes the new one.
        stergerePreventivaProiectPreview(enum_tipuriColectii.ProiectPreview)
        ' The form serves as the import engine here: it is built for investment import with -1 for
        ' the three codes, configured through its setters and run, all inside this With block.
        With New frmImportExportNew2(frmImportExportNew2.tipuriImpExp.ImportInvestitii, -1, -1, -1)
            .setExportAM = True
            ' The setup gets the file path and the shared command _cmm, so it reads and writes
            ' through the same connection as the rest of the update.
            .SetupImportInvestitii(Application.StartupPath & "\PreviewAntemasuratori.isam", _cmm)
            .setCodStructura = -777
            ' The update's connection and transaction are passed in, so the imported rows are
            ' written within the same transaction as the surrounding steps.
            .I00_ImportInvestitii(Nothing, Nothing, _cmm.Connection, _cmm.Transaction, False)
        End With
    End Sub
    ''' <summary>
    ''' Finds the investment-level structure named 'Casa exemplu' with codParinte -666 and hands its
    ''' code to FrmSelectDB.stergereInvestitii666. ProiectPreview searches the preview collection;
    ''' every other value of tipColectie searches the Deviz collection.
    ''' </summary>
    Private Sub stergerePreventivaProiectPreview(ByVal tipColectie As enum_tipuriColectii)
        Dim codstructura As Long
        Select Case tipColectie
            Case enum_tipuriColectii.ProiectPreview
                codstructura = getLongValue( _
                    utilDB.ExecuteScalar( _
                        "SELECT codStructura FROM Structura WHERE TipColectie=" & enum_tipuriColectii.ProiectPreview & " AND Nivel= " & enum_NivelStructuri.Investitie & " AND codParinte=-666 AND Denumire='Casa exemplu'", _cmm.Connection, _cmm.Transaction))
            Case Else
                codstructura = getLongValue( _
                utilDB.ExecuteScalar( _
                    "SELECT codStructura FROM Structura WHERE TipColectie=" & enum_tipuriColectii.Deviz & " AND Nivel= " & enum_NivelStructuri.Investitie & " AND codParinte=-666 AND Denumire='Casa exemplu'", _cmm.Connection, _cmm.Transaction))
        End Select

        ' A code of 0 means no matching structure was found, and the delete is skipped.
        If codstructura <> 0 Then
            FrmSelectDB.stergereInvestitii666(codstructura, _cmm.Connection, _cmm.Transaction)
        End If
    End Sub

    ''' <summary>
    ''' Pass-through step with no database work: '227' becomes '228', and the recursive call then
    ''' returns '228' unchanged; any other input throws.
    ''' </summary>
    Private Function sesiunea_227____228(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "227"
                versiuneNoua = "228"
            Case "228"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        ' Trace: input '227' sets versiuneNoua to '228', and the second call hits the '228' case
        ' and returns it, so the recursion is always two calls deep at most.
        Return sesiunea_227____228(versiuneNoua)
    End Function

    ''' <summary>
    ''' Same pass-through pattern: '228' advances to '229' without touching the database.
    ''' </summary>
    Private Function sesiunea_228____229(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "228"
                versiuneNoua = "229"
            Case "229"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_228____229(versiuneNoua)
    End Function

    ''' <summary>
    ''' Pass-through: '229' advances to '230'.
    ''' </summary>
    Private Function sesiunea_229____230(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "229"
                versiuneNoua = "230"
            Case "230"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_229____230(versiuneNoua)
    End Function

    ''' <summary>
    ''' Pass-through: '230' advances to '231'.
    ''' </summary>
    Private Function sesiunea_230____231(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "230"
                versiuneNoua = "231"
            Case "231"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_230____231(versiuneNoua)
    End Function

    ''' <summary>
    ''' Pass-through: '231' advances to '232'.
    ''' </summary>
    Private Function sesiunea_231____232(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "231"
                versiuneNoua = "232"
            Case "232"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_231____232(versiuneNoua)
    End Function

    ''' <summary>
    ''' Pass-through: '232' advances to '233'.
    ''' </summary>
    Private Function sesiunea_232____233(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "232"
                versiuneNoua = "233"
            Case "233"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_232____233(versiuneNoua)
    End Function

    ''' <summary>
    ''' Runs three sub-steps in a fixed order, each keyed by the version left by the previous one.
    ''' Example: an input of '233.0001' skips the file step, runs the chapter-count step and the
    ''' transport cleanup, maps '233.0003' to '234' and returns '234'. Starting from a sub-version
    ''' therefore runs only the steps after it.
    ''' </summary>
    Private Function sesiunea_233____234(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "233"
                sesiunea_233_0000____233_0001_Garvaza_AdaugFisierNou()
                versiuneNoua = "233.0001"
            Case "233.0001"
                sesiunea_233_0001____233_0002_Melrerix_AdaugareInformatiiVarianteInCapitol()
                versiuneNoua = "233.0002"
            Case "233.0002"
                sesiunea_233_0002____233_0003_Garvaza_StergResursaTransportDublata()
                versiuneNoua = "233.0003"
            Case "233.0003"
                versiuneNoua = "234"
            Case "234"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        ' Each call advances one key, so the chain ends at the '234' case after at most five
        ' calls.
        Return sesiunea_233____234(versiuneNoua)
    End Function
    ''' <summary>
    ''' Registers file 55 and then copies every visibility row of file 4 onto it, row by row,
    ''' keeping each row's levels, collection type and visible flag.
    ''' </summary>
    Private Sub sesiunea_233_0000____233_0001_Garvaza_AdaugFisierNou()
        AdaugareFisierNou(55, "C4Rot", "Devizul sintetic", "LISTA cuprinzand cantitatile de lucrari", 55)

        Dim dt As New DataTable
        ' The adapter takes _cmm as its select command, so the query runs on the update's
        ' connection and transaction; setting CommandText here changes _cmm itself, so later users
        ' of _cmm must set their own text.
        Dim da As New SqlClient.SqlDataAdapter(_cmm)
        da.SelectCommand.CommandText = "SELECT * FROM FisierVizivbilitate WHERE codFisier=" & 4
        da.Fill(dt)

        ' dt.Select with no filter returns all rows. If file 4 has no visibility rows, file 55
        ' gets none.
        For Each dr As DataRow In dt.Select
            AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(55, getLongValue(dr("NivelStructuraMinim")), _
                                                                  getLongValue(dr("NivelStructuraMaxim")), _
                                                                  CType(getLongValue(dr("TipColectie")), enum_tipuriColectii), getBoolValue(dr("Vizibil")))
        Next
    End Sub
    ''' <summary>
    ''' Adds a per-chapter count of norms (variants plus compound norms) to Capitole. It fills the
    ''' count from existing data and installs four triggers that keep it current on insert and
    ''' delete.
    ''' </summary>
    Private Sub sesiunea_233_0001____233_0002_Melrerix_AdaugareInformatiiVarianteInCapitol()
        Dim comanda As String

        ' The column is added in its own call because the UPDATE below refers to it; SQL Server
        ' compiles a whole batch before running it, so both statements in one batch would fail on
        ' the unknown column.
        comanda = "ALTER TABLE Capitole ADD numarNorme INT NULL"
        executeNonQuery(comanda)

        ' SELECT INTO creates tmpNumarNorme, so that table must not exist yet. UNION merges the
        ' two sources and drops repeated (codArticol, codNorma) pairs. Example: a chapter with
        ' article A (3 variants) and article B (1 variant, 2 compound norms) gets 6.
        comanda = "SELECT     Articole.codCapitol, COUNT(qNorme.codNorma) AS numarNorme" & vbCrLf & _
                "INTO            tmpNumarNorme" & vbCrLf & _
                "FROM         Articole INNER JOIN" & vbCrLf & _
                "                      (SELECT     codArticol, codVarianta AS codNorma" & vbCrLf & _
                "FROM         Variante" & vbCrLf & _
                "UNION" & vbCrLf & _
                "SELECT     codArticol, codNormaCompusa AS codNorma" & vbCrLf & _
                "FROM         NormaCompusa) AS qNorme ON Articole.codArticol = qNorme.codArticol" & vbCrLf & _
                "GROUP BY Articole.codCapitol"
        executeNonQuery(comanda)

        ' Only chapters with a row in tmpNumarNorme are updated; chapters with no norms keep
        ' numarNorme NULL, which the triggers read as 0 on insert and 1 on delete.
        comanda = "UPDATE    Capitole" & vbCrLf & _
                "SET              numarNorme = tmpNumarNorme.numarNorme" & vbCrLf & _
                "FROM         tmpNumarNorme INNER JOIN" & vbCrLf & _
                "                      Capitole ON tmpNumarNorme.codCapitol = Capitole.codCapitol"
        executeNonQuery(comanda)

        ' Dropping the helper table right after use lets the SELECT INTO above succeed if this
        ' step is run again.
        comanda = "DROP TABLE tmpNumarNorme"
        executeNonQuery(comanda)

        ' CREATE TRIGGER must be the first statement in its batch, so each trigger goes out in a
        ' separate call. On insert into Variante, the chapter of the inserted article gets
        ' numarNorme raised by the number of inserted rows; for example, 5 plus 2 new variants
        ' gives 7.
        comanda = "CREATE TRIGGER [dbo].[AdaugatVarianta]" & vbCrLf & _
            "ON [dbo].[Variante]" & vbCrLf & _
            vbCrLf & _
            vbTab & "AFTER INSERT" & vbCrLf & _
            vbTab & "AS" & vbCrLf & _
            "Declare @codCapitol bigint" & vbCrLf & _
            "select @codCapitol = (SELECT     Articole.codCapitol" & vbCrLf & _
            "FROM         Articole INNER JOIN" & vbCrLf & _
            "                      inserted ON Articole.codArticol = inserted.codArticol)" & vbCrLf & _
            "declare @numarInregistrari bigint" & vbCrLf & _
            "select @numarInregistrari = (SELECT COUNT(codVarianta) FROM inserted)" & vbCrLf & _
            vbCrLf & _
            "UPDATE    Capitole" & vbCrLf & _
            "SET              numarNorme = ISNULL(numarNorme, 0) + @numarInregistrari" & vbCrLf & _
            "WHERE     (codCapitol = @codCapitol)"
        executeNonQuery(comanda)

        ' Delete counterpart. ISNULL(numarNorme, 1) makes a NULL count fall to 0, not -1, when one
        ' row is deleted.
        comanda = "CREATE TRIGGER [dbo].[StersVarianta]" & vbCrLf & _
            "ON [dbo].[Variante]" & vbCrLf & _
            vbCrLf & _
            vbTab & "AFTER DELETE" & vbCrLf & _
            vbTab & "AS" & vbCrLf & _
            "Declare @codCapitol bigint" & vbCrLf & _
            "select @codCapitol = (SELECT     Articole.codCapitol" & vbCrLf & _
            "FROM         Articole INNER JOIN" & vbCrLf & _
            "                      deleted ON Articole.codArticol = deleted.codArticol)" & vbCrLf & _
            "declare @numarInregistrari bigint" & vbCrLf & _
            "select @numarInregistrari = (SELECT COUNT(codVarianta) FROM deleted)" & vbCrLf & _
            vbCrLf & _
            "UPDATE    Capitole" & vbCrLf & _
            "SET              numarNorme = ISNULL(numarNorme, 1) - @numarInregistrari" & vbCrLf & _
            "WHERE     (codCapitol = @codCapitol)"
        executeNonQuery(comanda)

        ' Same insert logic for NormaCompusa, counted by codNormaCompusa, so both tables feed the
        ' single numarNorme column.
        comanda = "CREATE TRIGGER [dbo].[AdaugatNormaCompusa]" & vbCrLf & _
            "ON [dbo].[NormaCompusa]" & vbCrLf & _
            vbCrLf & _
            vbTab & "AFTER INSERT" & vbCrLf & _
            vbTab & "AS" & vbCrLf & _
            "Declare @codCapitol bigint" & vbCrLf & _
            "select @codCapitol = (SELECT     Articole.codCapitol" & vbCrLf & _
            "FROM         Articole INNER JOIN" & vbCrLf & _
            "                      inserted ON Articole.codArticol = inserted.codArticol)" & vbCrLf & _
            "declare @numarInregistrari bigint" & vbCrLf & _
            "select @numarInregistrari = (SELECT COUNT(codNormaCompusa) FROM inserted)" & vbCrLf & _
            vbCrLf & _
            "UPDATE    Capitole" & vbCrLf & _
            "SET              numarNorme = ISNULL(numarNorme, 0) + @numarInregistrari" & vbCrLf & _
            "WHERE     (codCapitol = @codCapitol)"
        executeNonQuery(comanda)

        ' Delete counterpart for NormaCompusa, with the same rule of reading NULL as 1.
        comanda = "CREATE TRIGGER [dbo].[StersNormaCompusa]" & vbCrLf & _
            "ON [dbo].[NormaCompusa]" & vbCrLf & _
            vbCrLf & _
            vbTab & "AFTER DELETE" & vbCrLf & _
            vbTab & "AS" & vbCrLf & _
            "Declare @codCapitol bigint" & vbCrLf & _
            "select @codCapitol = (SELECT     Articole.codCapitol" & vbCrLf & _
            "FROM         Articole INNER JOIN" & vbCrLf & _
            "                      deleted ON Articole.codArticol = deleted.codArticol)" & vbCrLf & _
            "declare @numarInregistrari bigint" & vbCrLf & _
            "select @numarInregistrari = (SELECT COUNT(codNormaCompusa) FROM deleted)" & vbCrLf & _
            vbCrLf & _
            "UPDATE    Capitole" & vbCrLf & _
            "SET              numarNorme = ISNULL(numarNorme, 1) - @numarInregistrari" & vbCrLf & _
            "WHERE     (codCapitol = @codCapitol)"
        executeNonQuery(comanda)
    End Sub
    ''' <summary>
    ''' Removes the transport row that matches both codTransport 29999 and codEx 'TRA02A01'. If no
    ''' row matches both, nothing is deleted and no error is raised.
    ''' </summary>
    Private Sub sesiunea_233_0002____233_0003_Garvaza_StergResursaTransportDublata()
        Dim comanda As String
        comanda = "DELETE FROM Transport WHERE codTransport=29999 AND codEx='TRA02A01'"
        executeNonQuery(comanda)
    End Sub

    ''' <summary>
    ''' One sub-step: '234' adds the new access rights, then '234.0001' advances straight to '235'.
    ''' </summary>
    Private Function sesiunea_234____235(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "234"
                sesiunea_234_0000____234_0001_Melrerix_AdaugDrepturiAccesNoi()
                versiuneNoua = "234.0001"
            Case "234.0001"
                versiuneNoua = "235"
            Case "235"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_234____235(versiuneNoua)
    End Function

    ''' <summary>
    ''' Registers one delete-structures right in each of four groups (Antemasuratoare, Estimator,
    ''' Decont, ProjectManager), each with its own enum value and display text.
    ''' </summary>
    Private Sub sesiunea_234_0000____234_0001_Melrerix_AdaugDrepturiAccesNoi()
        AdaugaDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.Antemasuratoare, Utilizatori.enum_DrepturiAcces.StergereStructuriAntemasuratoare, "Stergere structuri din Antemasuratoare")
        AdaugaDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.Estimator, Utilizatori.enum_DrepturiAcces.StergereStructuriEstimator, "Stergere structuri din Estimator")
        AdaugaDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.Decont, Utilizatori.enum_DrepturiAcces.StergereStructuriDecont, "Stergere structuri din Decont")
        AdaugaDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.ProjectManager, Utilizatori.enum_DrepturiAcces.StergereStructuriProjectManager, "Stergere structuri din Project manager")
    End Sub

    ''' <summary>
    ''' Rewrites the chapter-count triggers first and then the stored procedure; '235.0002' only
    ''' advances to '236'.
    ''' </summary>
    Private Function sesiunea_235____236(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "235"

                sesiunea_235_0000____235_0001_Melrerix_ModificareTriggereVarianteNormeCompuse()
                versiuneNoua = "235.0001"
            Case "235.0001"
                sesiunea_235_0001____235_0002_Melrerix_ModificareProceduriStocateAddMaterialTehnologic()
                versiuneNoua = "235.0002"
            Case "235.0002"
                versiuneNoua = "236"
            Case "236"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_235____236(versiuneNoua)
    End Function
    ''' <summary>
    ''' ALTER keeps the trigger names and tables created in step 233.0001 and replaces only their
    ''' bodies, so this step relies on that step having run.
    ''' </summary>
    Private Sub sesiunea_235_0000____235_0001_Melrerix_ModificareTriggereVarianteNormeCompuse()

        ' These are the triggers created in step 233.0001, changed to count per chapter. A scalar
        ' subquery that yields more than one row raises an error, and any insert or delete of
        ' several rows would yield more than one. Grouping by chapter charges each chapter with
        ' the rows of its own articles.
        Dim comanda As String = "ALTER TRIGGER [dbo].[AdaugatVarianta]" & vbCrLf & _
            "ON [dbo].[Variante]" & vbCrLf & _
            vbCrLf & _
            vbTab & "AFTER INSERT" & vbCrLf & _
            vbTab & "AS" & vbCrLf & _
            "UPDATE    Capitole" & vbCrLf & _
            "SET              numarNorme = ISNULL(numarNorme, 0) + qNorme.numarInregistrari" & vbCrLf & _
            "FROM         Capitole INNER JOIN" & vbCrLf & _
            "                      (SELECT     Articole.codCapitol, COUNT(inserted.codVarianta) AS numarInregistrari" & vbCrLf & _
            "FROM         Articole INNER JOIN" & vbCrLf & _
            "                      inserted ON Articole.codArticol = inserted.codArticol" & vbCrLf & _
            "GROUP BY Articole.codCapitol) AS qNorme ON Capitole.codCapitol = qNorme.codCapitol"
        ' The UPDATE joins Capitole to qNorme, so only chapters that have an affected article
        ' change; a chapter missing from the inner join is left as it was.
        executeNonQuery(comanda)

        ' Example: deleting three variants, two from articles of chapter 10 and one from chapter
        ' 12, lowers chapter 10 by 2 and chapter 12 by 1.
        comanda = "ALTER TRIGGER [dbo].[StersVarianta]" & vbCrLf & _
            "ON [dbo].[Variante]" & vbCrLf & _
            vbCrLf & _
            vbTab & "AFTER DELETE" & vbCrLf & _
            vbTab & "AS" & vbCrLf & _
            "UPDATE    Capitole" & vbCrLf & _
            "SET              numarNorme = ISNULL(numarNorme, 1) - qNorme.numarInregistrari" & vbCrLf & _
            "FROM         Capitole INNER JOIN" & vbCrLf & _
            "                      (SELECT     Articole.codCapitol, COUNT(deleted.codVarianta) AS numarInregistrari" & vbCrLf & _
            "FROM         Articole INNER JOIN" & vbCrLf & _
            "                      deleted ON Articole.codArticol = deleted.codArticol" & vbCrLf & _
            "GROUP BY Articole.codCapitol) AS qNorme ON Capitole.codCapitol = qNorme.codCapitol"
        executeNonQuery(comanda)


        ' The NormaCompusa insert trigger gets the same grouped form, counting codNormaCompusa per
        ' chapter.
        comanda = "ALTER TRIGGER [dbo].[AdaugatNormaCompusa]" & vbCrLf & _
            "ON [dbo].[NormaCompusa]" & vbCrLf & _
            vbCrLf & _
            vbTab & "AFTER INSERT" & vbCrLf & _
            vbTab & "AS" & vbCrLf & _
            "UPDATE    Capitole" & vbCrLf & _
            "SET              numarNorme = ISNULL(numarNorme, 0) + qNorme.numarInregistrari" & vbCrLf & _
            "FROM         Capitole INNER JOIN" & vbCrLf & _
            "                      (SELECT     Articole.codCapitol, COUNT(inserted.codNormaCompusa) AS numarInregistrari" & vbCrLf & _
            "FROM         Articole INNER JOIN" & vbCrLf & _
            "                      inserted ON Articole.codArticol = inserted.codArticol" & vbCrLf & _
            "GROUP BY Articole.codCapitol) AS qNorme ON Capitole.codCapitol = qNorme.codCapitol"
        executeNonQuery(comanda)

        ' Grouped delete form for NormaCompusa; like StersVarianta, it keeps reading a NULL count
        ' as 1.
        comanda = "ALTER TRIGGER [dbo].[StersNormaCompusa]" & vbCrLf & _
            "ON [dbo].[NormaCompusa]" & vbCrLf & _
            vbCrLf & _
            vbTab & "AFTER DELETE" & vbCrLf & _
            vbTab & "AS" & vbCrLf & _
            "UPDATE    Capitole" & vbCrLf & _
            "SET              numarNorme = ISNULL(numarNorme, 1) - qNorme.numarInregistrari" & vbCrLf & _
            "FROM         Capitole INNER JOIN" & vbCrLf & _
            "                      (SELECT     Articole.codCapitol, COUNT(deleted.codNormaCompusa) AS numarInregistrari" & vbCrLf & _
            "FROM         Articole INNER JOIN" & vbCrLf & _
            "                      deleted ON Articole.codArticol = deleted.codArticol" & vbCrLf & _
            "GROUP BY Articole.codCapitol) AS qNorme ON Capitole.codCapitol = qNorme.codCapitol"
        executeNonQuery(comanda)


    End Sub
    Private Sub sesiunea_235_0001____235_0002_Melrerix_ModificareProceduriStocateAddMaterialTehnologic()
        ' A euro price is first multiplied by the latest CursEuro rate dated today or earlier.
        ' Pret449 is PretLei divided by the product of the indices over 100000000, and the 00-05
        ' index is left out when prefixPretRef is below 21. Example: indices 200, 150, 120 and a
        ' current 110 give 396000000 / 100000000 = 3.96, so 396 lei becomes 100. The
        ' PretMaterialTehnologic insert multiplies Pret449 back by the indices of each IndiceCAEN
        ' prefix present in IndexReferinta; for euro input, those rows are then overwritten with
        ' the original euro price.
        Dim comanda As String = "ALTER PROCEDURE [dbo].[addMaterialTehnologicNouLista]    " & vbCrLf & _
            "   @codMaterial bigint,    " & vbCrLf & _
            vbTab & "@Denumire varchar(255),    " & vbCrLf & _
            vbTab & "@Pret FLOAT,    " & vbCrLf & _
            vbTab & "@Moneda varchar(255),    " & vbCrLf & _
            vbTab & "@Greutate FLOAT,    " & vbCrLf & _
            vbTab & "@Fraht FLOAT,    " & vbCrLf & _
            vbTab & "@MonedaFraht varchar(255),    " & vbCrLf & _
            vbTab & "@codCAEN bigint,    " & vbCrLf & _
            vbTab & "@codCPSA bigint,    " & vbCrLf & _
            vbTab & "@codLista bigint = NULL,    " & vbCrLf & _
            vbTab & "@Raport FLOAT = NULL,    " & vbCrLf & _
            vbTab & "@codEx varchar(255),    " & vbCrLf & _
            vbTab & "@UM varchar(255) " & vbCrLf & _
            "AS    " & vbCrLf & _
            "BEGIN    " & vbCrLf & _
            vbTab & "    " & vbCrLf & _
            vbTab & "SET NOCOUNT ON;    " & vbCrLf & _
            vbCrLf & _
            vbTab & "DECLARE @Pozitie bigint    " & vbCrLf & _
            vbTab & "DECLARE @indice90_92 FLOAT   " & vbCrLf & _
            vbTab & "DECLARE @indice92_97 FLOAT   " & vbCrLf & _
            vbTab & "DECLARE @indice97_2000 FLOAT   " & vbCrLf & _
            vbTab & "DECLARE @indice00_05 FLOAT   " & vbCrLf & _
            vbTab & "DECLARE @indice2000_now FLOAT   " & vbCrLf & _
            vbTab & "DECLARE @pret449 FLOAT   " & vbCrLf & _
            "DECLARE @DataPretRef datetime   " & vbCrLf & _
            vbTab & "DECLARE @PretLei FLOAT " & vbCrLf & _
            vbTab & "DECLARE @cursEuro FLOAT " & vbCrLf & _
            vbTab & "DECLARE @prefixPretRef bigint " & vbCrLf & _
            vbCrLf & _
            vbTab & "SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000], @indice00_05=[00-05]    " & vbCrLf & _
            vbTab & "FROM CAEN WHERE codCAEN = @codCAEN   " & vbCrLf & _
            vbTab & "   " & vbCrLf & _
            vbTab & "SELECT @DataPretRef = DataPretRef, @prefixPretRef = prefixPretRef FROM Versiune " & vbCrLf & _
            vbTab & "   " & vbCrLf & _
            vbTab & "SELECT TOP 1 @indice2000_now = Valoare FROM IndiceCAEN   " & vbCrLf & _
            vbTab & "WHERE codCAEN = @codCAEN AND PrefixData= @prefixPretRef   " & vbCrLf & _
            vbTab & " " & vbCrLf & _
            vbTab & "SET @PretLei = @Pret " & vbCrLf & _
            vbTab & "IF LOWER(@Moneda) = 'euro' " & vbCrLf & _
            vbTab & "BEGIN " & vbCrLf & _
            vbTab & vbTab & "SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & "(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,GETDATE())>=0) CursRecent " & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & "ON CursEuro.Data = CursRecent.Data " & vbCrLf & _
            " " & vbCrLf & _
            vbTab & vbTab & "SET @PretLei = @PretLei * @cursEuro " & vbCrLf & _
            vbTab & "END " & vbCrLf & _
            "   " & vbCrLf & _
            vbTab & "SET @pret449 = @PretLei/( (@indice90_92*@indice92_97*@indice97_2000* (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (@indice00_05/100)  END) *@indice2000_now)/100000000)   " & vbCrLf & _
            "   " & vbCrLf & _
            vbTab & "INSERT INTO MaterialTehnologic (codMaterial, Denumire, Greutate, Fraht, MonedaFraht, UM, codEx, Pret449)    " & vbCrLf & _
            vbTab & "VALUES (@codMaterial, @Denumire, @Greutate, @Fraht, @MonedaFraht, @UM, @codEx, @pret449)    " & vbCrLf & _
            vbCrLf & _
            vbTab & "INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA)   " & vbCrLf & _
            vbTab & "VALUES (@codMaterial, @codCAEN, @codCPSA)   " & vbCrLf & _
            vbCrLf & _
            vbTab & "INSERT INTO PretMaterialTehnologic" & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  (codMaterial, IndexPretReferinta, Moneda, Pret)" & vbCrLf & _
            vbTab & "SELECT     MaterialTehnologic.codMaterial, " & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & "IndiceCAEN.PrefixData, " & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & "'lei' AS Moneda, " & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & "MaterialTehnologic.Pret449 * ((((CAEN.[90-92] / 100) * (CAEN.[92-97] / 100)) " & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & " * (CAEN.[97-2000] / 100)) * (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (CAEN.[00-05]/100) END) * (IndiceCAEN.Valoare / 100) ) AS Pret" & vbCrLf & _
            vbTab & "FROM         MaterialTehnologic INNER JOIN" & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  Link_MaterialTehnologic_CPSA ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial INNER JOIN" & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  IndiceCAEN ON Link_MaterialTehnologic_CPSA.codCAEN = IndiceCAEN.codCAEN INNER JOIN" & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  CAEN ON IndiceCAEN.codCAEN = CAEN.codCAEN INNER JOIN" & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  IndexReferinta ON IndiceCAEN.PrefixData = IndexReferinta.IndexPretReferinta" & vbCrLf & _
            vbTab & "WHERE     (MaterialTehnologic.codMaterial = @codMaterial)" & vbCrLf & _
            vbCrLf & _
            vbTab & "IF LOWER(@Moneda) = 'euro' " & vbCrLf & _
            vbTab & "BEGIN " & vbCrLf & _
            vbTab & vbTab & "UPDATE    PretMaterialTehnologic" & vbCrLf & _
            vbTab & vbTab & "SET              Pret = @Pret, Moneda = 'euro'" & vbCrLf & _
            vbTab & vbTab & "WHERE     (codMaterial = @codMaterial)" & vbCrLf & _
            vbTab & "END " & vbCrLf & _
            "   " & vbCrLf & _
            vbTab & "IF @codLista IS NOT NULL   " & vbCrLf & _
            vbTab & "BEGIN   " & vbCrLf & _
            vbCrLf & _
            vbTab & vbTab & "SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Material    " & vbCrLf & _
            vbTab & vbTab & "WHERE codListaResurse = @codLista    " & vbCrLf & _
            vbTab & "    " & vbCrLf & _
            vbTab & vbTab & "IF @Pozitie IS NULL    " & vbCrLf & _
            vbTab & vbTab & vbTab & "SET @Pozitie = 1    " & vbCrLf & _
            vbTab & vbTab & "ELSE    " & vbCrLf & _
            vbTab & vbTab & vbTab & "SET @Pozitie = @Pozitie + 1    " & vbCrLf & _
            vbTab & "    " & vbCrLf & _
            vbTab & vbTab & "INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport)    " & vbCrLf & _
            vbTab & vbTab & "VALUES (@codLista, @codMaterial, @Pozitie, @Raport)    " & vbCrLf & _
            vbTab & "    " & vbCrLf & _
            vbTab & vbTab & "DECLARE @tipLista bigint    " & vbCrLf & _
            vbTab & vbTab & "    " & vbCrLf & _
            vbTab & vbTab & "SELECT @tipLista = Tip FROM ListaResurse    " & vbCrLf & _
            vbTab & vbTab & "WHERE codListaResurse = @codLista    " & vbCrLf & _
            vbTab & "    " & vbCrLf & _
            vbTab & vbTab & "IF @tipLista = 0    " & vbCrLf & _
            vbTab & vbTab & vbTab & "UPDATE ListaResurse SET Tip = 1 WHERE codListaResurse = @codLista    " & vbCrLf & _
            vbTab & "END   " & vbCrLf & _
            vbCrLf & _
            vbTab & "SELECT @codMaterial" & vbCrLf & _
            vbCrLf & _
            "END" & vbCrLf & _
            ""
        ' The list position is MAX(Pozitie)+1, or 1 for an empty list, and a list of Tip 0 becomes
        ' Tip 1 once a material joins it; with @codLista NULL, no list is touched. The whole text
        ' goes out in one call because ALTER PROCEDURE must be alone in its batch.
        executeNonQuery(comanda)
    End Sub

    ''' <summary>
    ''' Six sub-steps run in this fixed order, from '236' through '236.0005', each keyed by the
    ''' version it leaves; '236.0006' only advances to '237'. A new sub-step needs its own case, and
    ''' the keys of the cases after it must shift.
    ''' </summary>
    Private Function sesiunea_236____237(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "236"
                sesiunea_236_0000____236_0001_Garvaza_ModificStructura_AddParamCalculRotunjit()
                versiuneNoua = "236.0001"
            Case "236.0001"
                sesiunea_236_0001____236_0002_Dalrovio_AdaugTabelCreareTransport()
                versiuneNoua = "236.0002"
            Case "236.0002"
                sesiunea_236_0002____236_0003_Mihai_ModificTabelaGrupeMateriale()
                versiuneNoua = "236.0003"
            Case "236.0003"
                sesiunea_236_0003____236_0004_Mihai_StergC4Rot_C5Rot()
                versiuneNoua = "236.0004"
            Case "236.0004"
                sesiunea_236_0004____236_0005_Ion_AddColoanaContorArticoleDevizAddFisierF4F5AM()
                versiuneNoua = "236.0005"
            Case "236.0005"
                sesiunea_236_0005____236_0006_Gaby_AdaugRapoarteDecontInvestitie()
                versiuneNoua = "236.0006"
            Case "236.0006"
                versiuneNoua = "237"
            Case "237"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_236____237(versiuneNoua)
    End Function

    ''' <summary>
    ''' Adds a nullable CalculRotunjit flag to Structura, Deviz and Link_Decont_Deviz. Existing rows
    ''' hold NULL, not false, until a value is written.
    ''' </summary>
    Private Sub sesiunea_236_0000____236_0001_Garvaza_ModificStructura_AddParamCalculRotunjit()
        Dim comanda As String

        comanda = "ALTER TABLE Structura ADD CalculRotunjit Bit NULL"
        executeNonQuery(comanda)

        comanda = "ALTER TABLE Deviz ADD CalculRotunjit Bit NULL"
        executeNonQuery(comanda)

        comanda = "ALTER TABLE Link_Decont_Deviz ADD CalculRotunjit Bit NULL"
        executeNonQuery(comanda)
    End Sub

    ''' <summary>
    ''' Creates TransportAutomatDeviz, keyed by estimate, transport name and material group, so one
    ''' estimate holds at most one row per transport and group pair. The key columns are made NOT
    ''' NULL by the primary key even where the definition does not say so.
    ''' </summary>
    Private Sub sesiunea_236_0001____236_0002_Dalrovio_AdaugTabelCreareTransport()
        Dim comanda As String
        comanda = vbTab & "CREATE TABLE TransportAutomatDeviz" & vbCrLf & _
           vbTab & vbTab & "(" & vbCrLf & _
           vbTab & vbTab & "    codDeviz bigint NOT NULL," & vbCrLf & _
           vbTab & vbTab & "    DenumireTransport varchar(255)," & vbCrLf & _
           vbTab & vbTab & "    DenumireGrupaMateriale varchar(255)," & vbCrLf & _
           vbTab & vbTab & "    CreareTRA bit NULL," & vbCrLf & _
           vbTab & vbTab & "    CreareFraht bit NULL," & vbCrLf & _
           vbTab & vbTab & "    Distanta float NULL," & vbCrLf & _
           vbTab & vbTab & "    Tarif float NULL," & vbCrLf & _
           vbTab & vbTab & "    Simbol nchar(255)," & vbCrLf & _
           vbTab & vbTab & "    DenumireTransportCreat nchar(255) ," & vbCrLf & _
           vbTab & "    CONSTRAINT PK_TransportAutomatDeviz PRIMARY KEY CLUSTERED " & vbCrLf & _
           vbTab & "        (" & vbCrLf & _
           vbTab & vbTab & "        codDeviz ASC," & vbCrLf & _
           vbTab & vbTab & "        DenumireTransport ASC," & vbCrLf & _
           vbTab & vbTab & "        DenumireGrupaMateriale ASC" & vbCrLf & _
           vbTab & "        )WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
           vbTab & "    ) ON [PRIMARY]"
        executeNonQuery(comanda)

        ' The foreign key is added once the table exists. ON DELETE CASCADE removes an estimate's
        ' rows here when its Deviz row is deleted, and ON UPDATE CASCADE carries a changed
        ' codDeviz over.
        comanda = vbTab & "ALTER TABLE TransportAutomatDeviz ADD  CONSTRAINT FK_TransportAutomatDeviz_Deviz FOREIGN KEY(codDeviz)" & vbCrLf & _
            vbTab & "REFERENCES Deviz (codDeviz)" & vbCrLf & _
            vbTab & "ON UPDATE CASCADE" & vbCrLf & _
            vbTab & "ON DELETE CASCADE"
        executeNonQuery(comanda)

    End Sub
End Class
