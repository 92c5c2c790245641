' Copies lookup, price and settings tables from source tables (named with the _PrfLkTbMainSurse
' prefix) into target tables, all through one OLE DB connection. SurseImportAlteTabele drives the
' work. For each table it builds a SQL statement in the shared field _sqls, runs it with
' utilDBMSAccess.ExecuteNonQuery and keeps the outcome in _rezultatAccess. The flag _doarStock
' decides which set of tables is copied. The enums hold the step codes passed to RaporteazaProgres
' and the continue or cancel answer it gives back, which decides whether the next table is copied.
' rezultatimport pairs a result text with an optional exception.
Imports System.Data.OleDb
Imports GarneTo.Utilitare
Partial Public Class clsImportToSQLServer
    ''' <summary>
    ''' Answer of a progress report and of each import routine. Continuare lets the caller go on,
    ''' and Cancelled makes it return at once without running further statements.
    ''' </summary>
    Public Enum tipRaportareProgres
        Continuare
        Cancelled
    End Enum
    ''' <summary>
    ''' Codes passed with each progress message. The first four take the implicit values 0 to 3. In
    ''' the phase codes the tens digit names the phase and the units digit is 1 for its start and 2
    ''' for its end, so Inceput_UploadSurse is 41 and Terminare_UploadSurse is 42.
    ''' </summary>
    Public Enum tipRaporteazaProgres
        ''' <summary>
        ''' SurseImportAlteTabele sends this code with the table label before a copy, and
        ''' PasIntermediar_Sfarsit with "Done" after it.
        ''' </summary>
        PasIntermediar_Inceput
        PasIntermediar_Sfarsit
        Inceput_PregatireImport
        Terminare_PregatireImport

        Inceput_ImportInvestitii = 11
        Terminare_ImportInvestitii = 12
        Inceput_ImportSurse = 21
        Terminare_ImportSurse = 22
        Inceput_UploadInvestitii = 31
        Terminare_UploadInvestitii = 32
        Inceput_UploadSurse = 41
        Terminare_UploadSurse = 42
        Inceput_ActualizareBazaDate = 51
        Terminare_ActualizareBazaDate = 52

    End Enum
    ''' <summary>
    ''' Holds a result text and an exception. Both properties are read-only, so the pair cannot
    ''' change after construction.
    ''' </summary>
    Public Class rezultatimport
        Private _Exceptie As Exception = Nothing
        Private _textRezultat As String = ""
        ''' <summary>
        ''' Only stores the reference. ex is never assigned here, so the caller's variable is left
        ''' as it was passed.
        ''' </summary>
        Public Sub New(ByVal text As String, ByRef ex As Exception)
            _Exceptie = ex
            _textRezultat = text
        End Sub
        ''' <summary>
        ''' Leaves Exceptie as Nothing and TextRezultat as the empty string set in the field
        ''' initialisers.
        ''' </summary>
        Public Sub New()

        End Sub
        Public ReadOnly Property Exceptie() As Exception
            Get
                Return _Exceptie
            End Get
        End Property
        Public ReadOnly Property TextRezultat() As String
            Get
                Return _textRezultat
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Backed by Long, with Adaugat as 0 and Ofertat as 1.
    ''' </summary>
    Private Enum tipDestinatieResurse As Long
        Adaugat
        Ofertat
    End Enum
    ''' <summary>
    ''' Copies tables in a fixed order. The general tables come first when _doarStock is False, then
    ''' Judete and UM in every mode, then either the price and settings tables or the stock tables,
    ''' and last the version row. Each table is wrapped in a start report and a Done report, and a
    ''' Cancelled answer to either one returns Cancelled at once. Nothing here undoes the copies
    ''' already made, so a cancelled run leaves the earlier tables filled.
    ''' </summary>
    Private Function SurseImportAlteTabele(ByRef cnnDBSurse As OleDb.OleDbConnection) As tipRaportareProgres
        'Tabele comune oricarei Provenienta
        If Not _doarStock Then
            If tipRaportareProgres.Cancelled = RaporteazaProgres("Import Access.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
            ' Appends every row of the source table to the existing target table. Rows the target
            ' already holds stay where they are. Each ExecuteNonQuery result overwrites
            ' _rezultatAccess, so only the last statement's result remains after the method.
            _sqls = "INSERT INTO Access" & vbCrLf & _
                   "   SELECT Access.*" & vbCrLf & _
                   "   FROM " & _PrfLkTbMainSurse & "Access AS Access"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
            If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled

            If tipRaportareProgres.Cancelled = RaporteazaProgres("Import AccessRezervare.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
            _sqls = "INSERT INTO AccessRezervare" & vbCrLf & _
                   "   SELECT AccessRezervare.*" & vbCrLf & _
                   "   FROM " & _PrfLkTbMainSurse & "AccessRezervare AS AccessRezervare"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
            If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled

            If tipRaportareProgres.Cancelled = RaporteazaProgres("Import CC.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
            _sqls = "INSERT INTO CC" & vbCrLf & _
                   "   SELECT CC.*" & vbCrLf & _
                   "   FROM " & _PrfLkTbMainSurse & "CC AS CC"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
            If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled

            If tipRaportareProgres.Cancelled = RaporteazaProgres("Import CursEuro.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
            _sqls = "INSERT INTO CursEuro" & vbCrLf & _
                   "   SELECT CursEuro.*" & vbCrLf & _
                   "   FROM " & _PrfLkTbMainSurse & "CursEuro AS CursEuro"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
            If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled

            If tipRaportareProgres.Cancelled = RaporteazaProgres("Import indexDataUpCC.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
            _sqls = "INSERT INTO indexDataUpCC" & vbCrLf & _
                   "   SELECT indexDataUpCC.*" & vbCrLf & _
                   "   FROM " & _PrfLkTbMainSurse & "indexDataUpCC AS indexDataUpCC"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
            If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled

            If tipRaportareProgres.Cancelled = RaporteazaProgres("Import IndiceTotal.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
            _sqls = "INSERT INTO IndiceTotal" & vbCrLf & _
                   "   SELECT IndiceTotal.*" & vbCrLf & _
                   "   FROM " & _PrfLkTbMainSurse & "IndiceTotal AS IndiceTotal"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
            If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled

            If tipRaportareProgres.Cancelled = RaporteazaProgres("Import IstoricInterogari.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
            _sqls = "INSERT INTO IstoricInterogari" & vbCrLf & _
                   "   SELECT IstoricInterogari.*" & vbCrLf & _
                   "   FROM " & _PrfLkTbMainSurse & "IstoricInterogari AS IstoricInterogari"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
            If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled
        End If

        ' Judete is copied whatever the value of _doarStock.
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import Judete.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
        _sqls = "INSERT INTO Judete" & vbCrLf & _
                "   SELECT Judete.*" & vbCrLf & _
                "   FROM " & _PrfLkTbMainSurse & "Judete AS Judete"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled

        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import UM.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
        ' Inserts the single category with code 1 before any unit is copied, so that the units
        ' inserted next have a category to point at.
        _sqls = "INSERT INTO CategoriiUM ( codCategorie, Denumire ) VALUES (1, 'Categorii WDD')"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        ' The source UM columns give no category, so every copied unit gets the constant 1 from
        ' the row above. Progress is not checked between these two statements, so a cancel can
        ' take effect only after both have run.
        _sqls = "INSERT INTO UM ( codUM, Simbol, Denumire, codCategorie )" & vbCrLf & _
"SELECT [UM].codUM, [UM].Simbol, [UM].Denumire, 1 AS codCategorie" & vbCrLf & _
"FROM " & _PrfLkTbMainSurse & "UM AS UM;"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled

        If Not _doarStock Then
            If tipRaportareProgres.Cancelled = RaporteazaProgres("Import PretCarburant.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
            _sqls = "INSERT INTO PretCarburant" & vbCrLf & _
                   "   SELECT PretCarburant.*" & vbCrLf & _
                   "   FROM " & _PrfLkTbMainSurse & "PretCarburant AS PretCarburant"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
            If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled

            If tipRaportareProgres.Cancelled = RaporteazaProgres("Import PretEnergieElectrica.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
            _sqls = "INSERT INTO PretEnergieElectrica" & vbCrLf & _
                   "   SELECT PretEnergieElectrica.*" & vbCrLf & _
                   "   FROM " & _PrfLkTbMainSurse & "PretEnergieElectrica AS PretEnergieElectrica"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
            If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled

            If tipRaportareProgres.Cancelled = RaporteazaProgres("Import PretInitial.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
            _sqls = "INSERT INTO PretInitial" & vbCrLf & _
                   "   SELECT PretInitial.*" & vbCrLf & _
                   "   FROM " & _PrfLkTbMainSurse & "PretInitial AS PretInitial"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
            If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled

            If tipRaportareProgres.Cancelled = RaporteazaProgres("Import SalariuMediu.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
            _sqls = "INSERT INTO SalariuMediu" & vbCrLf & _
                   "   SELECT SalariuMediu.*" & vbCrLf & _
                   "   FROM " & _PrfLkTbMainSurse & "SalariuMediu AS SalariuMediu"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
            If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled

            If tipRaportareProgres.Cancelled = RaporteazaProgres("Import SetariColoaneGrid.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
            _sqls = "INSERT INTO SetariColoaneGrid" & vbCrLf & _
                   "   SELECT SetariColoaneGrid.*" & vbCrLf & _
                   "   FROM " & _PrfLkTbMainSurse & "SetariColoaneGrid AS SetariColoaneGrid"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
            If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled

            If tipRaportareProgres.Cancelled = RaporteazaProgres("Import Utilizator.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
            ' Reads the source table User through the alias Utilizator and copies only the hdd,
            ' nume and dataPing columns.
            _sqls = "INSERT INTO Utilizator" & vbCrLf & _
                   "   SELECT Utilizator.hdd, Utilizator.nume, Utilizator.dataPing" & vbCrLf & _
                   "   FROM " & _PrfLkTbMainSurse & "User AS Utilizator"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
            If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled
        Else
            If tipRaportareProgres.Cancelled = RaporteazaProgres("Import A_Transfer.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
            ' Stock mode uses SELECT INTO, which creates A_Transfer from the source rather than
            ' appending to it. For that, the target table must not already exist on the
            ' connection.
            _sqls = "   SELECT * INTO A_Transfer" & vbCrLf & _
                   "   FROM " & _PrfLkTbMainSurse & "A_Transfer AS A_Transfer"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
            If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled

            If tipRaportareProgres.Cancelled = RaporteazaProgres("Import A_Up.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
            ' Builds A_Up the same way as A_Transfer, as a new table made from the source.
            _sqls = "   SELECT * INTO A_Up" & vbCrLf & _
                   "   FROM " & _PrfLkTbMainSurse & "A_Up AS A_Up"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
            If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled

            If tipRaportareProgres.Cancelled = RaporteazaProgres("Import Data Cost.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
            ' This is an anti-join. The LEFT JOIN with the IS NULL test keeps only source dates
            ' whose indexDataCC is not yet an IndexPretReferinta. For example, if the source holds
            ' indexes 1, 2 and 3 and IndexReferinta already holds 2, then only 1 and 3 are
            ' inserted, so a rerun adds no duplicates.
            _sqls = "INSERT INTO IndexReferinta (DataPretReferinta, IndexPretReferinta)  SELECT dataCC, indexDataCC" & vbCrLf & _
                   "   FROM " & _PrfLkTbMainSurse & "dataCC AS dataCC LEFT JOIN IndexReferinta ON dataCC.indexDataCC = IndexReferinta.IndexPretReferinta" & vbCrLf & _
                   "WHERE IndexReferinta.IndexPretReferinta IS NULL"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
            If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled

            If tipRaportareProgres.Cancelled = RaporteazaProgres("Import Data Cost.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
            ' Optiuni is also created with SELECT INTO, and it is reported under the same Data
            ' Cost label as the step before.
            _sqls = "   SELECT * INTO Optiuni" & vbCrLf & _
                   "   FROM " & _PrfLkTbMainSurse & "Optiuni"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
            If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled
        End If

        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import Versiune.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
        ' One start report and one Done report cover the version step, but the statement differs
        ' by mode.
        If Me._doarStock = False Then
            ' The structure version comes from _versiuneInitialaDupaImport instead of the source
            ' row. Replace doubles each apostrophe so the text stays one SQL literal; for example,
            ' a'b is written as 'a''b'. The remaining columns are copied from the source Versiune.
            _sqls = "INSERT INTO Versiune" & vbCrLf & _
                   "   SELECT '" & Replace(_versiuneInitialaDupaImport, "'", "''") & "' AS VersiuneStructura, Versiune.Descriere, " & vbCrLf & _
                   "       Versiune.LeuNou, Versiune.DataPretRef, Versiune.PrefixPretRef, Versiune.BazaNoua" & vbCrLf & _
                   "   FROM " & _PrfLkTbMainSurse & "Versiune AS Versiune"
        Else
            ' The source name contains a space, so it is bracketed. Listing two tables with a
            ' comma makes a cross join, so each source Versiune row is paired with each Versiune
            ' Stock row. With one row in each, one row is inserted; with two and three rows, six
            ' rows are inserted. Each inserted row takes its versiuneStock value from
            ' VersiuneStock.numar.
            _sqls = "INSERT INTO VersiuneStock ( indexDataPretRef, numar, fisier, versiuneStock )" & vbCrLf & _
                    "SELECT Versiune.indexDataPretRef, Versiune.numar, Versiune.fisier, VersiuneStock.numar" & vbCrLf & _
                    "FROM [" & _PrfLkTbMainSurse & "Versiune Stock] AS VersiuneStock, " & _PrfLkTbMainSurse & "Versiune AS Versiune;"
        End If
        ' Runs whichever statement the branch above left in _sqls.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled

        ' Reached only when no progress report in any step answered Cancelled.
        Return tipRaportareProgres.Continuare
    End Function

End Class
