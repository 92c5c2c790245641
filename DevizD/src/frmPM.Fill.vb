' Loads a per-user copy of an investment into a Gantt chart and later writes it back to the
' source. ClonareInvestitie runs first: it either reuses the copy this user already has, with its
' source-to-copy code equivalences, or deletes any old copy and duplicates the source in one
' transaction. LoadInfoProiect then reads the copy's properties, fills the shared list of
' structure codes, sets the displayed date range and loads the calendar. Fill uses that list to
' rebuild the task, link and allocation tables. Salvare writes the copy back to the source and can
' delete it in the same transaction, and one reused properties dialog lets the user step through
' rows.
Imports GarneTo.Utilitare
Imports CarlosAg.ExcelXmlWriter
Partial Public Class frmPM
    Inherits System.Windows.Forms.Form


#Region "----proprietati generale"
#End Region

#Region "----initializari"
    ''' <remarks>ClonareInvestitie trebuie sa rescrie _codInvestitieClona</remarks>
    Private Sub ClonareInvestitie()
        ' Starts from the source code, so _codInvestitieClona always holds a value. Each branch
        ' below overwrites it with the reused or newly created copy.
        _codInvestitieClona = _codInvestitieSursa
        ''---pentru fiecare, verific daca exista o clona a investitiei (stabilita de utilizator pe acest client
        Dim sql As String

        ' Looks for a Proiect_PM copy made by the same user. The decrypted user name has its
        ' single quotes doubled so it can sit inside the SQL string literal.
        sql = "SELECT     codStructuraEditare" & vbCrLf & _
"FROM         EditariStructuri" & vbCrLf & _
"WHERE     (codStructura = " & _codInvestitieSursa & ") AND numeUtilizator='" & Replace(Utilizatori.decriptare(Utilizatori.InfoUser("User").ToString), "'", "''") & "'" & _
" AND TipDuplicare = " & CInt(GarneTo.Utilitare.Structura.enum_TipDuplicare.Proiect_PM)
        ' Both Nothing and DBNull are treated below as "no copy found".
        Dim codClonaExistenta = utilDB.executeScalar(sql)
        ' An existing copy is reused only if the open-options form does not ask for a new clone.
        ' Otherwise the Else branch rebuilds the copy.
        If Not IsNothing(codClonaExistenta) AndAlso Not IsDBNull(codClonaExistenta) AndAlso Not frmOptiuniDeschidereDeviz.NecesaraClonareInvestitie() Then
            _codInvestitieClona = Optim.getLongValue(codClonaExistenta)
            ' Loads the code-equivalence rows for this source and copy pair. Salvare and
            ' StergereEditat later receive the same _dtEchivalente table.
            sql = "SELECT     Tip, codSursa, codDestinatie, IncrementCod" & vbCrLf & _
"FROM         EditariStructuriEchivalenteCoduri" & vbCrLf & _
"WHERE     (codStructura = " & _codInvestitieSursa & ") AND (codStructuraEditare = " & _codInvestitieClona & ")"

            utilDB.FillDataTable(sql, _dtEchivalente)
        Else
            ''este nevoie de setare
            ''1. Daca exista o clona, trebuie sa o sterg;
            Dim cmm = New SqlClient.SqlCommand
            ' Uses its own connection so that deleting the old copy and creating the new one share
            ' one transaction.
            cmm.Connection = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
            Try
                cmm.Connection.Open()
                cmm.Transaction = cmm.Connection.BeginTransaction
                'stergem eventualul editat
                If Optim.getLongValue(codClonaExistenta) > 0 Then
                    StergereEditat(_codInvestitieSursa, Optim.getLongValue(codClonaExistenta), _dtEchivalente, cmm)
                End If
                ' The code returned by DuplicareStructura becomes the new _codInvestitieClona.
                ' _dtEchivalente is passed in, the same table later passed to save and delete.
                _codInvestitieClona = utilListePreturi_2012.DuplicareStructura(cmm, _codInvestitieSursa, _dtEchivalente, enum_TipEditor.ProiectPM, True, GarneTo.Utilitare.Structura.enum_TipDuplicare.Proiect_PM, Utilizatori.decriptare(Utilizatori.InfoUser("User").ToString))
                cmm.Transaction.Commit()
            Finally
                ' Rollback and Close are each wrapped in their own empty handler, so an exception
                ' from either one is swallowed.
                Try
                    cmm.Transaction.Rollback()
                Catch ex As Exception
                End Try

                Try
                    cmm.Connection.Close()
                Catch ex As Exception
                End Try
            End Try
        End If
        ' Points the project object at the copy, so its later calendar and special-day loading
        ' works on the copy.
        _pr.codStructuraInvestitie = _codInvestitieClona
    End Sub

    Private Sub LoadInfoProiect(ByVal cmm As SqlClient.SqlCommand)
        ' Comma-separated codes of every structure under the copy. The string is spliced into IN
        ' (...) clauses here and in Fill, so Fill must run after this method.
        _coduriStructuri = ProiectPM.getCoduriToateStructurile(_codInvestitieClona)

        ''Initializari legate de calendar
        Dim dtInceput As DateTime
        Dim dtSfarsit As DateTime
        ' The default bounds are set only when a stored Gantt bound is missing.
        Dim dtDefaultInceput As DateTime
        Dim dtDefaultSfarsit As DateTime


        Dim sql As String
        Dim dtDetaliiProiect As New DataTable
        Dim dr As DataRow


        ''interval calculat
        sql = "SELECT     Structura.Denumire, Structura.Beneficiar, Structura.Executant, " & vbCrLf & _
"   ProprietatiInvestitiePM.DataInceputGantt, " & vbCrLf & _
"   ProprietatiInvestitiePM.DataSfarsitGantt, " & vbCrLf & _
"   ProprietatiInvestitiePM.tinContDS, " & vbCrLf & _
"   ISNULL(ProprietatiInvestitiePM.TipComasare, " & CInt(frmComasare.enum_NivelComasare.Articol) & ") AS TipComasare, " & vbCrLf & _
"   ProprietatiInvestitiePM.NumarOreStandard, " & vbCrLf & _
"   ProprietatiInvestitiePM.Luni, " & vbCrLf & _
"   ProprietatiInvestitiePM.Marti, " & vbCrLf & _
"   ProprietatiInvestitiePM.Miercuri, " & vbCrLf & _
"   ProprietatiInvestitiePM.Joi, " & vbCrLf & _
"   ProprietatiInvestitiePM.Vineri, " & vbCrLf & _
"   ProprietatiInvestitiePM.Sambata, " & vbCrLf & _
"   ProprietatiInvestitiePM.Duminica, " & vbCrLf & _
"   ProprietatiInvestitiePM.DataInceputProiect, " & vbCrLf & _
"   ProprietatiInvestitiePM.DataSfarsitProiect" & vbCrLf & _
"FROM         Structura INNER JOIN" & vbCrLf & _
"                      ProprietatiInvestitiePM ON Structura.codStructura = ProprietatiInvestitiePM.codStructura" & vbCrLf & _
"WHERE     (ProprietatiInvestitiePM.codStructura = " & _codInvestitieClona & ")"
        ' The inner join returns no row if the copy has no ProprietatiInvestitiePM record. The
        ' loop is then skipped, and dtInceput and dtSfarsit keep the DateTime default when passed
        ' to TimeSpanSet.
        utilDB.FillDataTable(sql, dtDetaliiProiect)

        For Each dr In dtDetaliiProiect.Select
            Me.Text = dr("Denumire").ToString
            ' If either stored Gantt bound is null, the range is worked out from the earliest
            ' start and latest end across the structures and their resource groups.
            If IsDBNull(dr("DataInceputGantt")) OrElse IsDBNull(dr("DataSfarsitGantt")) Then
                sql = "SELECT     MIN(DataMinima) AS DataMinima, MAX(DataMaxima) AS DataMaxima" & vbCrLf & _
"FROM         (SELECT     MIN(DataInceput) AS DataMinima, MAX(DataSfarsit) AS DataMaxima" & vbCrLf & _
"                       FROM          Structura" & vbCrLf & _
"                       WHERE      (codStructura IN (" & _coduriStructuri & "))" & vbCrLf & _
"                       UNION ALL" & vbCrLf & _
"                       SELECT     MIN(GrupResursa.DataInceput) AS DataMinima, MAX(GrupResursa.DataSfarsit) AS DataMaxima" & vbCrLf & _
"                       FROM         Structura AS Structura_1 INNER JOIN" & vbCrLf & _
"                                             Deviz ON Structura_1.codStructura = Deviz.codStructura INNER JOIN" & vbCrLf & _
"                                             Link_Deviz_GrupResursa ON Deviz.codDeviz = Link_Deviz_GrupResursa.codDeviz INNER JOIN" & vbCrLf & _
"                                             GrupResursa ON Link_Deviz_GrupResursa.codDeviz = GrupResursa.codDeviz AND " & vbCrLf & _
"                                             Link_Deviz_GrupResursa.PozitieInDeviz = GrupResursa.PozitieInDeviz AND " & vbCrLf & _
"                                             Link_Deviz_GrupResursa.codGrupResursa = GrupResursa.codGrupResursa" & vbCrLf & _
"                       WHERE     (Structura_1.codStructura IN (" & _coduriStructuri & "))) AS DateInterval"
                Dim dtInterval As New DataTable
                ' MIN and MAX with no GROUP BY always produce exactly one row, so this loop runs
                ' once.
                utilDB.FillDataTable(sql, dtInterval)

                For Each drInterval As DataRow In dtInterval.Select
                    ' A null minimum or maximum, meaning no dated rows, falls back to one month
                    ' either side of today. For example, a form opened on 15 March gives 15
                    ' February to 15 April.
                    dtDefaultInceput = Optim.getDateValue(drInterval("DataMinima"), Today.AddMonths(-1))
                    dtDefaultSfarsit = Optim.getDateValue(drInterval("DataMaxima"), Today.AddMonths(+1))
                Next
            End If

            ' Each bound is chosen on its own. A stored start is kept even when the end comes from
            ' the computed range.
            If IsDBNull(dr("DataInceputGantt")) Then
                dtInceput = dtDefaultInceput
            Else
                dtInceput = Optim.getDateValue(dr("DataInceputGantt"))
            End If

            If IsDBNull(dr("DataSfarsitGantt")) Then
                dtSfarsit = dtDefaultSfarsit
            Else
                dtSfarsit = Optim.getDateValue(dr("DataSfarsitGantt"))
            End If
            ' suntInSetup is true only while the loaded values are copied into _pr and TinContDS.
            suntInSetup = True
            _pr.DenumireProiect = Optim.getStringValue(dr("Denumire"))
            _pr.Beneficiar = Optim.getStringValue(dr("Beneficiar"))
            _pr.Executant = Optim.getStringValue(dr("Executant"))
            TinContDS = Optim.getBoolValue(dr("tinContDS"), False)
            ' The query defaults TipComasare to Articol, so it is never null here and can be cast
            ' directly.
            _pr.nivelComasare = CType(dr("TipComasare"), frmComasare.enum_NivelComasare)
            ' Missing values become an 8-hour day, Monday to Friday as working days, and Saturday
            ' and Sunday as non-working days.
            _pr.numarOreStandard = Optim.getByteValue(dr("NumarOreStandard"), CByte(8))

            _pr.luni = Optim.getBoolValue(dr("Luni"), True)
            _pr.marti = Optim.getBoolValue(dr("Marti"), True)
            _pr.miercuri = Optim.getBoolValue(dr("Miercuri"), True)
            _pr.joi = Optim.getBoolValue(dr("Joi"), True)
            _pr.vineri = Optim.getBoolValue(dr("Vineri"), True)
            _pr.sambata = Optim.getBoolValue(dr("Sambata"), False)
            _pr.duminica = Optim.getBoolValue(dr("Duminica"), False)

            ' A missing project start or end falls back to the displayed Gantt bound chosen above.
            _pr.DataInceputProiect = Optim.getDateValue(dr("DataInceputProiect"), dtInceput)
            _pr.DataSfarsitProiect = Optim.getDateValue(dr("DataSfarsitProiect"), dtSfarsit)
            suntInSetup = False
        Next

        ' The time scale shows the display range, not the project dates.
        gantt1.DateScaler.TimeSpanSet(dtInceput, dtSfarsit)

        ' Special days are loaded through the caller's command before LoadCalendar registers and
        ' configures _pr.calendar.
        _pr.fillZileSpeciale(cmm)

        LoadCalendar()
    End Sub

    Private Sub LoadCalendar()
        gantt1.Calendars.Add(_pr.calendar)
        _pr.SeteazaProprietatiCalendar()

        ' Every time-item layout uses the project calendar as its blocked-time calendar and shows
        ' blocked time.
        For Each tilayout As PlexityHide.GTP.TimeItemLayout In gantt1.TimeItemLayouts
            tilayout.BlockedTimeCalendar = _pr.calendar
            tilayout.BlockedTimeShow = True
        Next
    End Sub
#End Region

#Region "----popularea listei"
    Private Sub Fill()
        ''reinitializez dataset--------
        DsGantt1.Task.Clear()
        DsGantt1.Link.Clear()
        DsGantt1.Task.AcceptChanges()
        DsGantt1.Link.AcceptChanges()


        Dim denTask As String
        ' Chooses the SQL expression for the displayed name. SimbolDenumire adds '-' only when
        ' both parts are non-empty. For example, "A1" and "Zidarie" give "A1-Zidarie", while an
        ' empty symbol gives just "Zidarie".
        Select Case ProiectPM.elementeAfisare
            Case ProiectPM.enum_elementeAfisare.Simbol
                denTask = "CAST(Structura.Simbol AS VARCHAR(MAX))"
            Case ProiectPM.enum_elementeAfisare.Denumire
                denTask = "CAST(Structura.Denumire AS VARCHAR(MAX))"
            Case ProiectPM.enum_elementeAfisare.SimbolDenumire
                denTask = "CAST(Structura.Simbol AS VARCHAR(MAX)) + CASE WHEN LEN(Structura.Simbol) > 0 AND LEN(Structura.Denumire) > 0 THEN '-' ELSE '' END + CAST(Structura.Denumire AS VARCHAR(MAX))"
            Case Else
                denTask = String.Empty
        End Select

        ' Structure rows use their own code, as text, for codTask and their parent code, as text,
        ' for codParinte. A null or zero DurataZile marks the row as a milestone. Tip is 'Inv' for
        ' the investment level, 'Ob' for levels 101 to Deviz-1 and 'Dev' for the estimate level.
        Dim sql As String = "SELECT     CAST(Structura.codStructura AS VARCHAR(MAX)) AS codTask, " & vbCrLf & _
"       Structura.codStructura, " & vbCrLf & _
"       Deviz.codDeviz, " & vbCrLf & _
"       NULL AS codGrupResursa, " & vbCrLf & _
"       Structura.WBS AS Simbol, " & vbCrLf & _
"       " & denTask & " AS Denumire, " & vbCrLf & _
"       Structura.Simbol AS SimbolBD, " & vbCrLf & _
"       Structura.Denumire AS DenumireBD, " & vbCrLf & _
"       ROUND(Structura.Cantitate, 2) AS Cantitate, " & vbCrLf & _
"       Structura.UM, " & vbCrLf & _
"       CAST(Structura.codParinte AS VARCHAR(MAX)) AS codParinte, " & vbCrLf & _
"       ROUND(ISNULL(Structura.ProcentRealizat,0), 2) AS ProcentRealizat, " & vbCrLf & _
"       CASE WHEN ISNULL(Structura.DurataZile, 0) = 0 THEN 1 ELSE 0 END AS IsMileStone, " & vbCrLf & _
"       Structura.DataInceput AS Start, " & vbCrLf & _
"       Structura.DataSfarsit AS Stop, " & vbCrLf & _
"       ISNULL(Structura.DurataZile, 0) AS DurataZile, " & vbCrLf & _
"       ISNULL(Structura.OreManoperaUtilizator, 0) AS OreManoperaUtilizator, " & vbCrLf & _
"       ISNULL(Structura.NumarMuncitoriUtilizator, 0) AS NumarMuncitoriUtilizator, " & vbCrLf & _
"       ISNULL(Structura.CheltDirMaterial, 0) AS ValoareTotalaMateriale, " & vbCrLf & _
"       ISNULL(Structura.CheltDirManopera, 0) AS ValoareTotalaManopera, " & vbCrLf & _
"       ISNULL(Structura.CheltDirUtilaj, 0) AS ValoareTotalaUtilaje, " & vbCrLf & _
"       ISNULL(Structura.CheltDirTransport, 0) AS ValoareTotalaTransport, " & vbCrLf & _
"       ISNULL(Structura.DataFixa, 0) AS DataFixa, " & vbCrLf & _
"       'S' AS TabelSursa, " & vbCrLf & _
"       Structura.Pozitie, " & vbCrLf & _
"       CASE WHEN Structura.Nivel = " & enum_NivelStructuri.Investitie & " THEN 'Inv' WHEN Structura.Nivel Between 101 AND " & enum_NivelStructuri.Deviz - 1 & " THEN 'Ob' WHEN Structura.Nivel = " & enum_NivelStructuri.Deviz & " THEN 'Dev' END AS Tip,                       " & vbCrLf & _
"       CAST(0 AS BIT) AS critica" & vbCrLf & _
"FROM         Structura LEFT OUTER JOIN Deviz ON Structura.codStructura = Deviz.codStructura " & vbCrLf & _
"WHERE     (Structura.codStructura IN (" & _coduriStructuri & "))"
        ' Obiect keeps only structure rows below level Deviz-1. Articol adds resource-group rows.
        ' Any other level leaves the structure rows unfiltered.
        Select Case _pr.nivelComasare
            Case frmComasare.enum_NivelComasare.Obiect
                sql &= " AND Nivel < " & (enum_NivelStructuri.Deviz - 1)
            Case frmComasare.enum_NivelComasare.Articol
                Dim denTaskBD As String
                Select Case ProiectPM.elementeAfisare
                    Case ProiectPM.enum_elementeAfisare.Simbol
                        denTaskBD = "CAST(GrupResursa.Simbol AS VARCHAR(MAX))"
                    Case ProiectPM.enum_elementeAfisare.Denumire
                        denTaskBD = "CAST(GrupResursa.DenumireAlternativa AS VARCHAR(MAX))"
                    Case ProiectPM.enum_elementeAfisare.SimbolDenumire
                        denTaskBD = "CAST(GrupResursa.Simbol AS VARCHAR(MAX)) + CASE WHEN LEN(GrupResursa.Simbol) > 0 AND LEN(GrupResursa.DenumireAlternativa) > 0 THEN '-' ELSE '' END + CAST(GrupResursa.DenumireAlternativa AS VARCHAR(MAX))"
                    Case Else
                        denTaskBD = String.Empty
                End Select
                ' Resource-group rows are keyed "codDeviz-codGrupResursa-PozitieInDeviz", so 12, 5
                ' and 3 give "12-5-3", and their parent is the owning structure. A missing date
                ' takes the structure's date. Amounts are unit price times link quantity. Types SF
                ' and SCC are left out, and ORDER BY Pozitie sorts the whole union.
                sql = sql & "   UNION ALL" & vbCrLf & _
"SELECT     CAST(GrupResursa.codDeviz AS VARCHAR) + '-' + CAST(GrupResursa.codGrupResursa AS VARCHAR) + '-' + CAST(GrupResursa.PozitieInDeviz AS VARCHAR) AS codTask, " & vbCrLf & _
"       Structura_1.codStructura, " & vbCrLf & _
"       GrupResursa.codDeviz, " & vbCrLf & _
"       GrupResursa.codGrupResursa, " & vbCrLf & _
"       Link_Deviz_GrupResursa.Poz_SF AS Simbol, " & vbCrLf & _
"       " & denTaskBD & " AS Denumire, " & vbCrLf & _
"       GrupResursa.Simbol AS SimbolBD, " & vbCrLf & _
"       GrupResursa.DenumireAlternativa AS DenumireBD, " & vbCrLf & _
"       ROUND(Link_Deviz_GrupResursa.Cantitate, 2) AS Cantitate, " & vbCrLf & _
"       GrupResursa.UM, " & vbCrLf & _
"       Structura_1.codStructura AS codParinte, " & vbCrLf & _
"       ROUND(ISNULL(GrupResursa.ProcentRealizat,0), 2) AS ProcentRealizat, " & vbCrLf & _
"       CASE WHEN ISNULL (GrupResursa.DurataZile, 0) = 0 THEN 1 ELSE 0 END AS IsMileStone, " & vbCrLf & _
"       ISNULL(GrupResursa.DataInceput, Structura_1.DataInceput) AS Start, " & vbCrLf & _
"       ISNULL(GrupResursa.DataSfarsit, Structura_1.DataSfarsit) AS Stop, " & vbCrLf & _
"       ISNULL(GrupResursa.DurataZile, 0) AS DurataZile, " & vbCrLf & _
"       ISNULL(GrupResursa.OreManoperaUtilizator, GrupResursa.OreManopera) AS OreManoperaUtilizator, " & vbCrLf & _
"       ISNULL(GrupResursa.NumarMuncitoriUtilizator * Link_Deviz_GrupResursa.Cantitate, 0) AS NumarMuncitoriUtilizator, " & vbCrLf & _
"       ISNULL(GrupResursa.PretUnitarMateriale * Link_Deviz_GrupResursa.Cantitate, 0) AS ValoareTotalaMateriale, " & vbCrLf & _
"       ISNULL(GrupResursa.PretUnitarManopera * Link_Deviz_GrupResursa.Cantitate, 0) AS ValoareTotalaManopera, " & vbCrLf & _
"       ISNULL(GrupResursa.PretUnitarUtilaj * Link_Deviz_GrupResursa.Cantitate, 0) AS ValoareTotalaUtilaje, " & vbCrLf & _
"       ISNULL(GrupResursa.PretUnitarTransport * Link_Deviz_GrupResursa.Cantitate, 0) AS ValoareTotalaTransport, " & vbCrLf & _
"       ISNULL(GrupResursa.DataFixa, 0) AS DataFixa, " & vbCrLf & _
"       'GR' AS TabelSursa, " & vbCrLf & _
"       GrupResursa.PozitieInDeviz AS Pozitie, " & vbCrLf & _
"       GrupResursa.Tip, " & vbCrLf & _
"       CAST(0 AS BIT) AS critica" & vbCrLf & _
"FROM         Structura AS Structura_1 INNER JOIN" & vbCrLf & _
"                      Deviz ON Structura_1.codStructura = Deviz.codStructura INNER JOIN" & vbCrLf & _
"                      Link_Deviz_GrupResursa ON Deviz.codDeviz = Link_Deviz_GrupResursa.codDeviz INNER JOIN" & vbCrLf & _
"                      GrupResursa ON Link_Deviz_GrupResursa.codDeviz = GrupResursa.codDeviz AND Link_Deviz_GrupResursa.PozitieInDeviz = GrupResursa.PozitieInDeviz AND " & vbCrLf & _
"                      Link_Deviz_GrupResursa.codGrupResursa = GrupResursa.codGrupResursa" & vbCrLf & _
"WHERE     (Structura_1.codStructura IN (" & _coduriStructuri & ")) AND GrupResursa.Tip NOT IN ('SF', 'SCC')" & vbCrLf & _
"ORDER BY Pozitie"
        End Select

        ' Rows are loaded from whichever SQL the nesting level produced, so under Obiect no
        ' resource-group tasks exist.
        utilDB.FillDataTable(sql, DsGantt1.Task)

        ' Only precedences whose two ends both belong to the copy are kept. Group-level ends are
        ' built with the same "deviz-grup-pozitie" key as codTask, so links match task rows.
        sql = "SELECT     CAST(codStructuraPredecesor AS VARCHAR(MAX)) AS codPredecesor, CAST(codStructuraSuccesor AS VARCHAR(MAX)) AS codSuccesor, tipPrecedenta, intarziere, 'S' AS TabelSursa" & vbCrLf & _
"FROM         PrecedentaStructura" & vbCrLf & _
"WHERE     (codStructuraPredecesor IN (" & _coduriStructuri & ")) AND (codStructuraSuccesor IN (" & _coduriStructuri & "))" & vbCrLf & _
vbTab & "UNION ALL" & vbCrLf & _
"SELECT     CAST(PrecedentaGrupResursa.codDevizPredecesor AS VARCHAR) + '-' + CAST(PrecedentaGrupResursa.codGrupResursaPredecesor AS VARCHAR) " & vbCrLf & _
"                      + '-' + CAST(PrecedentaGrupResursa.PozitieInDevizPredecesor AS VARCHAR) AS codPredecesor, CAST(PrecedentaGrupResursa.codDevizSuccesor AS VARCHAR) " & vbCrLf & _
"                      + '-' + CAST(PrecedentaGrupResursa.codGrupResursaSuccesor AS VARCHAR) + '-' + CAST(PrecedentaGrupResursa.PozitieInDevizSuccesor AS VARCHAR) " & vbCrLf & _
"                      AS codSuccesor, PrecedentaGrupResursa.tipPrecedenta, PrecedentaGrupResursa.intarziere, 'GR' AS TabelSursa" & vbCrLf & _
"FROM         Deviz AS DevizPredecesor INNER JOIN" & vbCrLf & _
"                      PrecedentaGrupResursa ON DevizPredecesor.codDeviz = PrecedentaGrupResursa.codDevizPredecesor INNER JOIN" & vbCrLf & _
"                      Deviz AS DevizSuccesor ON PrecedentaGrupResursa.codDevizSuccesor = DevizSuccesor.codDeviz" & vbCrLf & _
"WHERE     (DevizSuccesor.codStructura IN (" & _coduriStructuri & ")) AND (DevizPredecesor.codStructura IN (" & _coduriStructuri & "))"
        utilDB.FillDataTable(sql, DsGantt1.Link)

        sql = "SELECT     ziua, muncitori" & vbCrLf & _
"FROM         Alocare" & vbCrLf & _
"WHERE     (codStructura = " & _codInvestitieClona & ")"
        ' The allocation table is created once and then cleared on each call, so the same object
        ' is reused.
        If IsNothing(_dtAlocareOriginal) Then
            _dtAlocareOriginal = New dsGantt.AlocareDataTable
        Else
            _dtAlocareOriginal.Clear()
        End If
        ' Loads the copy's per-day worker allocation into _dtAlocareOriginal.
        utilDB.FillDataTable(sql, _dtAlocareOriginal)
    End Sub
#End Region

#Region "----salvare tridim"
    ''' <summary>
    ''' salveaza investitia
    ''' </summary>
    Private Sub Salvare(ByVal salvare As Boolean, ByVal stergEditat As Boolean)
        ''salvare procente
        Dim cmm = New SqlClient.SqlCommand
        ' All updates below share one connection and transaction, so the date range, copy-back and
        ' optional deletion commit together.
        cmm.Connection = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)

        Try
            cmm.Connection.Open()
            cmm.Transaction = cmm.Connection.BeginTransaction

            ' The displayed Gantt range is saved to the copy even when salvare is False.
            Dim sql As String = _
"UPDATE    ProprietatiInvestitiePM" & vbCrLf & _
"SET              DataInceputGantt = " & Optim.DataInString(gantt1.DateScaler.StartTime) & ", DataSfarsitGantt = " & Optim.DataInString(gantt1.DateScaler.StopTime) & vbCrLf & _
"WHERE     (codStructura = " & _codInvestitieClona & ")"
            utilDB.executeNonQuery(sql, cmm)
            If salvare Then
                Dim drTask As dsGantt.TaskRow
                ' The root task is found by the copy code as text, matching how Fill casts
                ' codStructura into codTask.
                drTask = _dtTask.FindBycodTask(CStr(_codInvestitieClona))

                ' Copies the root task row onto the source's destination row before
                ' Salvare_Structura_PM writes the rest of the structure back through the
                ' equivalences.
                Dim dr As dsGantt.TaskRow = CopierePM.getDrStructuraDestinatie(_codInvestitieSursa, cmm)
                CopierePM.Copiaza(drTask, dr, CopierePM.enum_contextCopiere.SalvareInvestitieClona, cmm)

                utilListePreturi_2012.Salvare_Structura_PM(cmm, _codInvestitieSursa, _codInvestitieClona, _dtEchivalente, enum_TipEditor.ProiectPM)
            End If
            If stergEditat Then
                ' Deletes the copy inside the same transaction, so if anything before it fails,
                ' nothing is committed.
                StergereEditat(_codInvestitieSursa, _codInvestitieClona, _dtEchivalente, cmm)
            End If
            cmm.Transaction.Commit()
            ' SalvareEnabled is cleared only after a successful commit. On an exception it keeps
            ' its value.
            SalvareEnabled = False
        Catch ex As Exception
            ' The error is shown non-modally with its stack trace, and the method then continues
            ' to cleanup.
            MessageBoxNonModal.Show("Eroare la salvare: " & ex.Message & vbCrLf & ex.StackTrace, "Eroare", MessageBoxIcon.Error)
        End Try

        Try
            ' Rollback is attempted in every case and any exception from it is swallowed.
            cmm.Transaction.Rollback()
        Catch ex As Exception
        End Try

        Try
            cmm.Connection.Close()
        Catch ex As Exception
        End Try

        ' Registry settings are saved whether or not the database save succeeded.
        SalvareSetariRegistri()
    End Sub
    ''' <summary>
    ''' Used by both ClonareInvestitie and Salvare. It passes the Proiect_PM duplication type and
    ''' runs on the caller's command, so it joins that command's transaction.
    ''' </summary>
    Private Shared Sub StergereEditat(ByVal codInvestitieSursa As Long, ByVal codInvestitieClona As Long, ByVal dtEchivalente As dsLista_2012.EchivalenteCoduriDataTable, ByRef cmm As SqlClient.SqlCommand)
        utilListePreturi_2012.Sterg_Editat(cmm, dtEchivalente, codInvestitieSursa, codInvestitieClona, GarneTo.Utilitare.Structura.enum_TipDuplicare.Proiect_PM)
    End Sub

#End Region

#Region "----proprietati activitate"
    Private Sub EditareActivitateCurenta()
        MsgBox("Nedefinit metoda de identificare a activitatii selectate")
    End Sub

    ''' <summary>
    ''' One properties dialog is kept and reused. WithEvents lets the handlers below receive its
    ''' forward and back clicks.
    ''' </summary>
    Private WithEvents _frmPA As frmProprietatiActivitate
    Private Sub EditareActivitateSelectata(ByVal codActivitate As String)
        ' A null or empty code does nothing, so no dialog is created.
        If Not String.IsNullOrEmpty(codActivitate) Then
            ' A new dialog is built only the first time or after the previous one was closed and
            ' disposed. It is given the task, link and project objects that exist at that moment.
            If IsNothing(_frmPA) OrElse _frmPA.IsDisposed Then
                _frmPA = New frmProprietatiActivitate(_dtTask, _dtLink, _pr)
            End If
            Dim dr As dsGantt.TaskRow
            ' The row is looked up by the same codTask key that Fill produced.
            dr = _dtTask.FindBycodTask(codActivitate)
            _frmPA.Fill(codActivitate, dr)
            _frmPA.Show()
        End If
    End Sub

    Private Sub _frmPA_InainteClicked() Handles _frmPA.InainteClicked
        ' "Inainte" moves the selection down (Jos) and "Inapoi" moves it up (Sus).
        ClicInainteInapoi(enum_MutarePozitie.Jos)
    End Sub

    Private Sub _frmPA_InapoiClicked() Handles _frmPA.InapoiClicked
        ClicInainteInapoi(enum_MutarePozitie.Sus)
    End Sub

    Private Sub ClicInainteInapoi(ByVal sens As enum_MutarePozitie)
        ' selectRand returns the code of the neighbouring row in the given direction, starting
        ' from the focused grid node. An empty result means there is no row to move to, so the
        ' dialog keeps its content.
        Dim codRand As String = selectRand(gantt1.Grid.GridStructure.FocusedCell.Node, sens)
        If Not String.IsNullOrEmpty(codRand) Then
            ' ActualizareDateInFormular runs before the dialog is refilled with the new row.
            ActualizareDateInFormular()
            Dim dr As dsGantt.TaskRow = _dtTask.FindBycodTask(codRand)
            _frmPA.Fill(codRand, dr)
        End If
    End Sub
#End Region

End Class
