' Lets the user choose, for each group of Tip 1 materials in the selected estimates (devize),
' whether to add a road transport article (CreareTRA) or only set freight data on the materials
' (CreareFraht), and then writes those choices to the database in one transaction. getInstance
' keeps a single form alive. The Load event starts Timer1, and its tick runs INIT, which fills
' _dtSursa from the query built by getSQLFillTabel and binds it to dgvTransport. Grid edits change
' _dtSursa, and its ColumnChanged handler rebuilds the symbol, name and tariff and refreshes the
' total. btnOK packs the choices into ParametriSalvare and starts bgwSalvare, whose DoWork first
' clears earlier automatic transport data, then creates resources and groups, records each row in
' TransportAutomatDeviz and reports progress back to the two bars.
Option Compare Text
Option Strict On
Option Explicit On
'-------------------------------------------------------------------------------
'Descriere:  Generarea automata a transportului materialelor in investitie
'-------------------------------------------------------------------------------
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale
Public Class frmTransportGrupeMateriale

#Region " Proprietati "
    ''' <summary>
    ''' Structure codes placed verbatim inside SQL IN(...) lists in INIT, so the text must already
    ''' be a valid list for that clause. getInstance has already appended the sub-structure codes
    ''' when the caller asked for them.
    ''' </summary>
    Private _coduriStructuri As String
    ''' <summary>
    ''' Estimate codes found by INIT for the structures. DoWork splits this list on commas and also
    ''' uses it verbatim in IN(...) clauses, so it stays a comma-separated list of numbers.
    ''' </summary>
    Private _coduriDeviz As String
    ''' <summary>
    ''' Created with the field so the constructor can set UMColumn.Expression before INIT fills it.
    ''' WithEvents is what routes every column change to _dtSursa_ColumnChanged.
    ''' </summary>
    Private WithEvents _dtSursa As New dsDeviz.CreareTransportDataTable
    ''' <summary>
    ''' Chooses the registry subkey, which columns IncarcaSetari removes, the collection type sent
    ''' to DoWork, and whether tariff cells are treated as editable.
    ''' </summary>
    Private _tipFereastra As enum_TipFereastraInvestitii
    ''' <summary>
    ''' The one form handed out by getInstance; any earlier one is disposed before it is replaced.
    ''' </summary>
    Private Shared _mInstanceLocal As frmTransportGrupeMateriale
    ''' <summary>
    ''' Re-entry guard for dgvTransport_CellValueChanged: values copied by the handler raise the
    ''' same event again and must not start another copy pass.
    ''' </summary>
    Private _ModificareAlteColoaneTransport As Boolean = False

    ''' <summary>
    ''' Registry subkey for layout settings, so each window type keeps its own column widths, column
    ''' visibility and window bounds. Any unlisted window type shares the "Nedeterminat" key.
    ''' </summary>
    Public ReadOnly Property LocatieRegistriSetari() As String
        Get
            Select Case _tipFereastra
                Case enum_TipFereastraInvestitii.Investitie_Antemasuratoare
                    Return "\" & "Transport Automat Antemasuratoare"
                Case enum_TipFereastraInvestitii.DEVIZ
                    Return "\" & "Transport Automat Deviz"
                Case enum_TipFereastraInvestitii.Investitie_Decontari
                    Return "\" & "Transport Automat Decontare"
                Case Else
                    Return "\" & "Transport Automat Nedeterminat"
            End Select
        End Get
    End Property
#End Region

#Region " Initializare "
    ''' <summary>
    ''' The constructor is private, so this is the only way to get the form. With CautareInCopii the
    ''' codes of the sub-structures are appended to the given codes, so the estimates of child
    ''' structures are loaded too.
    ''' </summary>
    Public Shared Function getInstance(ByVal coduriStructuri As String, ByVal tipFereastra As enum_TipFereastraInvestitii, ByVal CautareInCopii As Boolean) As frmTransportGrupeMateriale
        Dim coduri As String = coduriStructuri
        If CautareInCopii Then
            coduri = coduriStructuri & UtilInv.getCoduriSubStructuri(coduriStructuri, True, False, "")
        End If
        ' Disposing the previous form before creating the new one means at most one instance holds
        ' the shared reference at any time.
        If _mInstanceLocal IsNot Nothing Then _mInstanceLocal.Dispose()
        _mInstanceLocal = New frmTransportGrupeMateriale(coduri, tipFereastra)
        Return _mInstanceLocal
    End Function

    ''' <summary>
    ''' InitializeComponent must run first because every following step uses designer controls.
    ''' IncarcaSetari runs after grid formatting; for Antemasuratoare it removes the columns that
    ''' are not used.
    ''' </summary>
    Private Sub New(ByVal coduriStructuri As String, ByVal tipFereastra As enum_TipFereastraInvestitii)
        InitializeComponent()
        _coduriStructuri = coduriStructuri
        _tipFereastra = tipFereastra
        ' Only the columns defined in the designer are shown. The header context menu is built
        ' from exactly these columns.
        dgvTransport.AutoGenerateColumns = False
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        SetariFormatare.FormateazaDataGridViewExport(dgvTransport)
        SetariFormatare.FormateazaTextBox(TextBox1)
        IncarcaSetari()
        ' The unit text is derived from the two flags. Example: CreareTRA True gives 'lei/tona',
        ' CreareFraht True gives 'lei/tona/km', and both False gives an empty string. The click
        ' handlers never leave both flags True, so the two texts are never joined.
        _dtSursa.UMColumn.Expression = "IIF(" & _dtSursa.CreareTRAColumn.ColumnName & ",'lei/tona','') + IIF(" & _dtSursa.CreareFrahtColumn.ColumnName & ",'lei/tona/km','')"
    End Sub

    ''' <summary>
    ''' The timer is switched off before INIT so the loading runs only once. Running it from the
    ''' tick moves the database work out of the Load handler, so INIT's Me.Close is called after
    ''' Load has finished.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        INIT()
    End Sub

    Private Sub frmTransportGrupeMateriale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Loads the grid data and sets the computed Total column and the visibility of the panel for
    ''' choosing where transport is created. It needs _coduriStructuri, which the constructor sets.
    ''' </summary>
    Private Sub INIT()
        Dim sqls_Date As String
        _coduriDeviz = UtilInv.getCoduriDeviz(_coduriStructuri)
        ' With no estimates there is nothing to group, so the form closes before any query runs
        ' against an empty IN() list.
        If _coduriDeviz.Length = 0 Then
            MessageBox.Show("Aceasta investitie nu are devize. Nu se poate genera transport")
            Me.Close()
            Exit Sub
        End If
        ' The "0" passed as the codDeviz expression keeps estimates out of the grouping, so the
        ' grid gets one row per material group summed across all selected estimates, and codDeviz
        ' is 0 in every row.
        sqls_Date = getSQLFillTabel(_coduriDeviz, "", "", "0")
        Dim da As New SqlClient.SqlDataAdapter(sqls_Date, utilDB.dataBaseConnectionString)
        da.Fill(_dtSursa)
        dgvTransport.DataSource = _dtSursa
        sqls_Date = _
            "   SELECT COUNT(codMaterial)" & vbCrLf & _
            "   FROM Link_MaterialTehnologic_GrupeMateriale"
        ' Fewer than 1000 material-to-group links only produces a warning; loading continues, and
        ' unassigned materials fall into the default group of the fill query.
        If getLongValue(utilDB.executeScalar(sqls_Date)) < 1000L Then
            MessageBox.Show("Materiale din baza de date nu sunt incadrate pe grupe." + vbCrLf + _
                            "Puteti transfera aceste incadrari din DataConstruct in baza de date , prin descarcarea resurselor <Materiale>", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If
        ' A TRA row multiplies weight by tariff only, while any other row also multiplies by
        ' distance. Example: 12.5 t, 30 km and tariff 2 give 750 for a freight row, and 12.5 t
        ' with tariff 40 gives 500 for a TRA row. The expression is set after Fill, on a table
        ' whose Tarif and Distanta may still be null.
        _dtSursa.TotalColumn.Expression = _
            _dtSursa.GreutateTotalaColumn.ColumnName & _
            "*IIF(" & _dtSursa.CreareTRAColumn.ColumnName & ", 1, " & _dtSursa.DistantaColumn.ColumnName & ")*" & _dtSursa.TarifColumn.ColumnName

        ' Takes the highest Nivel among the selected structures. The panel is hidden only for the
        ' two listed values, and then the radio buttons keep their designer state.
        Dim nivelMin As Long = getLongValue(utilDB.executeScalar("SELECT MAX(NIvel) FROM Structura WHERE codStructura IN(" & _coduriStructuri & ")"))
        Select Case nivelMin
            Case 1001L, 1005L 'Obiect''Altele'
                pnlTipGenerareTransport.Visible = False
            Case Else
                pnlTipGenerareTransport.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Builds the aggregate query that feeds both the grid and the per-row creation in DoWork.
    ''' sqls_codDeviz is a SQL expression output as codDeviz and added to GROUP BY unless it is "0".
    ''' Each condition is appended to HAVING as "AND &lt;column&gt; &lt;condition&gt;", so the
    ''' caller passes the operator and the quoted value, for example ='Camioneta'.
    ''' </summary>
    Private Function getSQLFillTabel(ByVal coduriDeviz As String, ByVal conditieDenumireTransport As String, ByVal conditieDenumireGrupaMate As String, ByVal sqls_codDeviz As String) As String
        Dim sqls_ColoaneDenumire_Mat As String
        Dim sqls_ColoaneDenumire_Grupa As String
        Dim sqls_ColoanaSimbol As String
        Dim sqls_ColoaneDenumire_Mat_art As String
        Dim sqls_ColoaneDenumire_Grupa_art As String
        ' Inner query with the estimate lines (aliased CD). The outer query groups them and joins
        ' the settings saved by earlier runs.
        Dim sqls_MaterialeDeviz As String = UtilEdDev.getSQLSCorpDeviz(coduriDeviz, "", "NULL", "")
        ' Each ISNULL expression is defined once and reused in SELECT, the join, GROUP BY and
        ' HAVING. This keeps the row key identical everywhere, so materials without a transport or
        ' group land in one default row that still matches its saved settings.
        sqls_ColoaneDenumire_Mat = "         ISNULL(CD.DenumireTransport         , 'Camioneta'               )"
        sqls_ColoaneDenumire_Grupa = "         ISNULL(CD.DenumireGrupaMateriale    , 'Materiale neincadrate'   )"
        ' The "_" in the symbol is replaced later by the distance formatted as "#00". Example:
        ' distance 7 turns 'TRA01A_' into 'TRA01A07', and distance 125 turns it into 'TRA01A125'.
        sqls_ColoanaSimbol = "   ISNULL(CD.SimbolGrupaMateriale      , 'TRA01A_'                 )"
        sqls_ColoaneDenumire_Mat_art = "ISNULL(CD.DenumireTransportArticulat, 'camioneta'               )"
        sqls_ColoaneDenumire_Grupa_art = "ISNULL(CD.DenumireGrupaArticulat    , 'materialelor neincadrate')"
        ' Weight is SUM(Cantitate*Greutate)/1000, the quantity that DoWork gives the group in each
        ' estimate. Because of the LEFT join, groups with no saved settings get flags 0 and null
        ' Tarif and Distanta. Otherwise MAX returns the values DoWork stored identically for every
        ' estimate, and a flag set in any estimate shows as set.
        Return _
               "   SELECT " & sqls_codDeviz & " AS codDeviz" & vbCrLf & _
               "        , CAST(MAX(CAST(ISNULL(TAD.CreareTRA  , 0) AS INT)) AS BIT) AS CreareTRA" & vbCrLf & _
               "        , CAST(MAX(CAST(ISNULL(TAD.CreareFraht, 0) AS INT)) AS BIT) AS CreareFraht" & vbCrLf & _
               "        , " & sqls_ColoaneDenumire_Mat & "          AS DenumireTransport" & vbCrLf & _
               "        , " & sqls_ColoaneDenumire_Grupa & "          AS DenumireGrupaMateriale" & vbCrLf & _
               "        , " & sqls_ColoanaSimbol & "    AS SimbolGrupaMateriale" & vbCrLf & _
               "        , " & sqls_ColoaneDenumire_Mat_art & " AS DenumireTransportArticulat" & vbCrLf & _
               "        , " & sqls_ColoaneDenumire_Grupa_art & " AS DenumireGrupaArticulat" & vbCrLf & _
               "        , SUM(CD.Cantitate * CD.Greutate)/1000 AS GreutateTotala" & vbCrLf & _
               "        , MAX(TAD.Tarif) AS Tarif" & vbCrLf & _
               "        , MAX(TAD.Distanta) AS Distanta" & vbCrLf & _
               "        , LTRIM(RTRIM(MAX(TAD.Simbol))) AS Simbol" & vbCrLf & _
               "        , LTRIM(RTRIM(MAX(TAD.DenumireTransportCreat))) AS DenumireTransportCreat" & vbCrLf & _
               "   FROM " & vbCrLf & _
               "       (" & vbCrLf & _
               "           " & sqls_MaterialeDeviz & vbCrLf & _
               "       ) AS CD LEFT OUTER JOIN TransportAutomatDeviz AS TAD" & vbCrLf & _
               "            ON CD.codDeviz     =TAD.codDeviz" & vbCrLf & _
               "           AND " & sqls_ColoaneDenumire_Mat & "=TAD.DenumireTransport" & vbCrLf & _
               "           AND " & sqls_ColoaneDenumire_Grupa & "=TAD.DenumireGrupaMateriale" & vbCrLf & _
               "   GROUP BY " & IIf(sqls_codDeviz = "0", "", sqls_codDeviz & ", ").ToString & "CD.Tip, " & _
               sqls_ColoaneDenumire_Mat & ", " & _
               sqls_ColoaneDenumire_Grupa & ", " & _
               sqls_ColoanaSimbol & ", " & _
               sqls_ColoaneDenumire_Mat_art & ", " & _
               sqls_ColoaneDenumire_Grupa_art & vbCrLf & _
               "   HAVING   CD.Tip=1" & vbCrLf & _
               "       " & IIf(conditieDenumireTransport.Length > 0, "AND " & sqls_ColoaneDenumire_Mat & " " & conditieDenumireTransport, "").ToString & vbCrLf & _
               "       " & IIf(conditieDenumireGrupaMate.Length > 0, "AND " & sqls_ColoaneDenumire_Grupa & " " & conditieDenumireGrupaMate, "").ToString
    End Function

    ''' <summary>
    ''' Returns the SQL expression that maps each source estimate to the estimate that receives its
    ''' transport resources. Through the ByRef coduriDevizCreate it also returns the list of
    ''' estimates created here. All work runs on cmm's connection and transaction, so new objects
    ''' and estimates are rolled back together with the rest of the save.
    ''' </summary>
    Private Function getCASEWHEN_codDeviz(ByRef cmm As sqlClient.SqlCommand, _
                                            ByVal coduriDevizInitiale As String, _
                                            ByRef coduriDevizCreate As String, _
                                            ByVal tipCreareTransport As ParametriSalvare.enum_tipCreareTransport, _
                                            ByVal creareDeviz As Boolean, _
                                            ByVal tipColectie As enum_tipuriColectii) As String
        Dim S As String = ""
        ' The list starts with "0" and gains ", code" for each new estimate, for example "0, 100,
        ' 101". DoWork skips the 0 when it recalculates the new estimates.
        coduriDevizCreate = "0"
        Select Case tipCreareTransport
            Case ParametriSalvare.enum_tipCreareTransport.inDevizeleSursa
                ' Resources stay in the estimate the materials come from.
                S = "CD.codDeviz"

            ' The first query lists the parent objects of the source estimates. The inner joins
            ' require estimate structure, object and investment levels, so estimates without that
            ' chain are left out and map to the ELSE value. The second query pairs each object
            ' with its estimates.
            Case ParametriSalvare.enum_tipCreareTransport.inDevizeNoiPeObiect
                Dim da As New SqlClient.SqlDataAdapter(cmm)
                da.SelectCommand.CommandText = _
                        "	SELECT SOb.codStructura AS codObiect" & vbCrLf & _
                        "	FROM Deviz " & vbCrLf & _
                        "		INNER JOIN Structura AS SDev" & vbCrLf & _
                        "			 ON Deviz.codStructura = SDev.codStructura" & vbCrLf & _
                        "		INNER JOIN Structura AS SOb" & vbCrLf & _
                        "			 ON SDev.codParinte = SOb.codStructura" & vbCrLf & _
                        "		INNER JOIN Structura AS SInv" & vbCrLf & _
                        "			 ON SOb.codParinte = SInv.codStructura" & vbCrLf & _
                        "	WHERE Deviz.codDeviz IN(" & coduriDevizInitiale & ")" & vbCrLf & _
                        "	GROUP BY SOb.codStructura"

                Dim dtObiecturi As New DataTable
                da.Fill(dtObiecturi)

                da.SelectCommand.CommandText = _
                        "	SELECT SOb.codStructura AS codObiect, Deviz.codDeviz" & vbCrLf & _
                        "	FROM Deviz " & vbCrLf & _
                        "		INNER JOIN Structura AS SDev" & vbCrLf & _
                        "			 ON Deviz.codStructura = SDev.codStructura" & vbCrLf & _
                        "		INNER JOIN Structura AS SOb" & vbCrLf & _
                        "			 ON SDev.codParinte = SOb.codStructura" & vbCrLf & _
                        "		INNER JOIN Structura AS SInv" & vbCrLf & _
                        "			 ON SOb.codParinte = SInv.codStructura" & vbCrLf & _
                        "	WHERE coddeviz IN(" & coduriDevizInitiale & ")" & vbCrLf & _
                        "	GROUP BY SOb.codStructura, Deviz.codDeviz"

                Dim dtDeviz As New DataTable
                da.Fill(dtDeviz)

                ' Example: estimates 10 and 11 under object 5 and estimate 12 under object 6, with
                ' new estimates 100 and 101, give CASE CD.codDeviz WHEN 10 THEN 100 WHEN 11 THEN
                ' 100 WHEN 12 THEN 101 ELSE 0 END.
                S = "           CASE CD.codDeviz" & vbCrLf
                For Each drObiect As DataRow In dtObiecturi.Select
                    Dim codObiect As Long = getLongVAlue(drObiect("codObiect"))
                    ' One new "Deviz Transport" is created under each object; creareDeviz is
                    ' passed through unchanged.
                    Dim codDevizTRA As Long = UtilInv.addDevizNou(codObiect, "Deviz Transport", cmm.Connection, cmm.Transaction, creareDeviz, True, False)
                    coduriDevizCreate &= ", " & codDevizTRA
                    For Each drDeviz As DataRow In dtDeviz.Select("codObiect=" & codObiect)
                        S &= "               WHEN " & drDeviz("codDeviz").ToString & " THEN " & codDevizTRA & vbCrLf
                    Next
                Next
                S &= "               ELSE 0" & vbCrLf & _
                "           END"

            ' Works like the per-object case but groups by investment, first adding an "Obiect
            ' transport" structure under each investment and then one transport estimate under
            ' that new object.
            Case ParametriSalvare.enum_tipCreareTransport.inDevizNouDinInvestitie
                Dim da As New SqlClient.SqlDataAdapter(cmm)
                da.SelectCommand.CommandText = _
                        "	SELECT SInv.codStructura AS codInvestitie" & vbCrLf & _
                        "	FROM Deviz " & vbCrLf & _
                        "		INNER JOIN Structura AS SDev" & vbCrLf & _
                        "			 ON Deviz.codStructura = SDev.codStructura" & vbCrLf & _
                        "		INNER JOIN Structura AS SOb" & vbCrLf & _
                        "			 ON SDev.codParinte = SOb.codStructura" & vbCrLf & _
                        "		INNER JOIN Structura AS SInv" & vbCrLf & _
                        "			 ON SOb.codParinte = SInv.codStructura" & vbCrLf & _
                        "	WHERE Deviz.codDeviz IN(" & coduriDevizInitiale & ")" & vbCrLf & _
                        "	GROUP BY SInv.codStructura"

                Dim dtInvestitii As New DataTable
                da.Fill(dtInvestitii)

                da.SelectCommand.CommandText = _
                        "	SELECT SInv.codStructura AS codInvestitie, Deviz.codDeviz" & vbCrLf & _
                        "	FROM Deviz " & vbCrLf & _
                        "		INNER JOIN Structura AS SDev" & vbCrLf & _
                        "			 ON Deviz.codStructura = SDev.codStructura" & vbCrLf & _
                        "		INNER JOIN Structura AS SOb" & vbCrLf & _
                        "			 ON SDev.codParinte = SOb.codStructura" & vbCrLf & _
                        "		INNER JOIN Structura AS SInv" & vbCrLf & _
                        "			 ON SOb.codParinte = SInv.codStructura" & vbCrLf & _
                        "	WHERE coddeviz IN(" & coduriDevizInitiale & ")" & vbCrLf & _
                        "	GROUP BY SInv.codStructura, Deviz.codDeviz"

                Dim dtDeviz As New DataTable
                da.Fill(dtDeviz)

                S = "           CASE CD.codDeviz" & vbCrLf
                For Each drInvestitie As DataRow In dtInvestitii.Select
                    Dim codInvestitie As Long = getLongVAlue(drInvestitie("codInvestitie"))
                    Dim codObiectTRA As Long = UtilInv.AddStructuraNoua(codInvestitie, enumTipStructura.tsObiect, "Obiect transport", False, cmm.Connection, cmm.Transaction, tipColectie, True, Today)
                    Dim codDevizTRA As Long = UtilInv.addDevizNou(codObiectTRA, "Deviz Transport", cmm.Connection, cmm.Transaction, creareDeviz, True, False)
                    coduriDevizCreate &= ", " & codDevizTRA
                    For Each drDeviz As DataRow In dtDeviz.Select("codInvestitie=" & codInvestitie)
                        S &= "               WHEN " & drDeviz("codDeviz").ToString & " THEN " & codDevizTRA & vbCrLf
                    Next
                Next
                ' Estimates not paired with any investment map to 0.
                S &= "               ELSE 0" & vbCrLf & _
                "           END"

            ' The same constant "0" that the initial grid fill uses for codDeviz.
            Case ParametriSalvare.enum_tipCreareTransport._FillInitial
                S = "0"

            Case Else
                MessageBox.Show("vezi ca ai ceva de facut aici... trebuie sa tratezi cazul...")
                S = "0"
        End Select
        Return S
    End Function


#End Region

#Region " Proceduri de citire si scriere a consurselor din registru "

    ''' <summary>
    ''' For Antemasuratoare the freight, tariff, unit and total columns and their menu items are
    ''' removed first, so the header menu built next lists only the columns that remain. Each column
    ''' then gets its stored width and visibility, defaulting to its current width and to visible.
    ''' </summary>
    Private Sub IncarcaSetari()

        Select Case _tipFereastra
            Case enum_TipFereastraInvestitii.Investitie_Antemasuratoare
                tsmiCreazaFraht.Visible = False
                tsmiTarif.Visible = False
                Me.dgvTransport.Columns.Remove(dgcol_CreareFraht)
                Me.dgvTransport.Columns.Remove(dgcol_Tarif)
                Me.dgvTransport.Columns.Remove(dgcol_UM)
                Me.dgvTransport.Columns.Remove(dgcol_Total)
        End Select

        Dim col As DataGridViewColumn
        Dim denumire As String
        Dim item As ToolStripMenuItem
        ' Clearing the menu first keeps repeated calls from adding each column twice.
        cmsCapTabel.Items.Clear()
        For Each col In dgvTransport.Columns
            denumire = col.HeaderText
            ' Keys are "<header> latime" and "<header> vizibil" under
            ' "<LocatieRegistriSetari>\Coloane", so columns with the same header text would share
            ' one setting.
            col.Width = getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value((Me.LocatieRegistriSetari & "\" & "Coloane"), denumire & " latime"), col.Width)
            item = New ToolStripMenuItem(denumire)
            ' The Tag links the menu item to its column; both the toggle handler and
            ' SalveazaSetari rely on it.
            item.Tag = col
            item.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value((Me.LocatieRegistriSetari & "\" & "Coloane"), denumire & " vizibil"), True)
            col.Visible = item.Checked
            cmsCapTabel.Items.Add(item)
        Next
        ' Window bounds fall back to the designer values when nothing has been stored yet.
        Me.Width = getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value(Me.LocatieRegistriSetari, "Fereastra latime"), Me.Width)
        Me.Height = getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value(Me.LocatieRegistriSetari, "Fereastra inaltime"), Me.Height)
        Me.Left = getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value(Me.LocatieRegistriSetari, "Fereastra locatie x"), Me.Left)
        Me.Top = getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value(Me.LocatieRegistriSetari, "Fereastra locatie y"), Me.Top)

        ' Number formats follow the application's decimal settings for quantities, unit prices and
        ' totals.
        dgcol_GreutateTotala.DefaultCellStyle.Format = getFormatNumere(SetariFormatare.NumarZecimaleCantitate)
        dgcol_Distanta.DefaultCellStyle.Format = getFormatNumere(SetariFormatare.NumarZecimaleCantitate)
        dgcol_Tarif.DefaultCellStyle.Format = getFormatNumere(SetariFormatare.NumarZecimalePretUnitar)
        dgcol_Total.DefaultCellStyle.Format = getFormatNumere(SetariFormatare.NumarZecimalePretTotal)

    End Sub

    ''' <summary>
    ''' Mirror of IncarcaSetari: it walks the header menu items, not the grid columns, and writes
    ''' the same keys, so only columns that received a menu item are stored.
    ''' </summary>
    Private Sub SalveazaSetari()
        Dim col As DataGridViewColumn
        Dim denumire As String
        Dim item As ToolStripMenuItem
        For Each item In cmsCapTabel.Items
            col = CType(item.Tag, DataGridViewColumn)
            clsFormatareCheckBox.regKey_DevizD_Value((Me.LocatieRegistriSetari & "\" & "Coloane"), item.Text & " latime") = col.Width
            clsFormatareCheckBox.regKey_DevizD_Value((Me.LocatieRegistriSetari & "\" & "Coloane"), item.Text & " vizibil") = item.Checked
        Next
        clsFormatareCheckBox.regKey_DevizD_Value(Me.LocatieRegistriSetari, "Fereastra latime") = Me.Width
        clsFormatareCheckBox.regKey_DevizD_Value(Me.LocatieRegistriSetari, "Fereastra inaltime") = Me.Height
        clsFormatareCheckBox.regKey_DevizD_Value(Me.LocatieRegistriSetari, "Fereastra locatie x") = Me.Left
        clsFormatareCheckBox.regKey_DevizD_Value(Me.LocatieRegistriSetari, "Fereastra locatie y") = Me.Top
    End Sub

#End Region

#Region " Meniuri contextuale "

    ''' <summary>
    ''' The menu is chosen on mouse down, before it opens: row index -1 is the header row and gets
    ''' the column menu, and any data row gets the transport menu.
    ''' </summary>
    Private Sub dgvTransport_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvTransport.CellMouseDown
        ' -- introduc meniul contextual care contine capul de tabel
        If e.RowIndex = -1 Then
            dgvTransport.ContextMenuStrip = cmsCapTabel
        Else
            dgvTransport.ContextMenuStrip = cmsTransport
        End If
    End Sub

    ' -- Elementele de meniu contextual care contine capul de tabel
    Private Sub cmsCapTabel_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) _
    Handles cmsCapTabel.ItemClicked
        ' Checked and Visible are toggled together so SalveazaSetari stores the visibility the
        ' user sees.
        Dim menuItem As ToolStripMenuItem = CType(e.ClickedItem, ToolStripMenuItem)
        menuItem.Checked = Not menuItem.Checked
        Dim column As DataGridViewColumn = CType(menuItem.Tag, DataGridViewColumn)
        column.Visible = menuItem.Checked
    End Sub

    Private Sub cmsCapTabel_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosingEventArgs) _
    Handles cmsCapTabel.Closing
        ' Cancelling the close caused by an item click keeps the menu open, so several columns can
        ' be toggled in one go.
        If e.CloseReason = ToolStripDropDownCloseReason.ItemClicked Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Runs on every close, including the early close from INIT, so the layout is always stored.
    ''' </summary>
    Private Sub frmTransportGrupeMateriale_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SalveazaSetari()
    End Sub

#End Region

#Region " Procedurile controlate de utilizator "

    ''' <summary>
    ''' Editability and colours are recomputed from the row's flags on each paint, so they follow
    ''' flag changes without extra code. Distance and tariff open with either flag, while the
    ''' created name and symbol open only with CreareTRA.
    ''' </summary>
    Private Sub dgvTransport_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgvTransport.RowPrePaint
        Dim _DGR As DataGridViewRow = dgvTransport.Rows(e.RowIndex)
        Dim drv As DataRowView = CType(_DGR.DataBoundItem, DataRowView)
        Dim _dr As dsDeviz.CreareTransportRow = CType(drv.Row, dsDeviz.CreareTransportRow)
        _DGR.Cells(dgcol_Distanta.Name).ReadOnly = Not (_dr.CreareFraht Or _dr.CreareTRA)
        ' For Antemasuratoare the tariff column was removed in IncarcaSetari, so its cell is not
        ' looked up.
        If _tipFereastra <> enum_TipFereastraInvestitii.Investitie_Antemasuratoare Then
            _DGR.Cells(dgcol_Tarif.Name).ReadOnly = Not (_dr.CreareFraht Or _dr.CreareTRA)
        End If
        _DGR.Cells(dgcol_DenumireTransportCreat.Name).ReadOnly = Not _dr.CreareTRA
        _DGR.Cells(dgcol_Simbol.Name).ReadOnly = Not _dr.CreareTRA

        If _dr.CreareFraht Or _dr.CreareTRA Then
            _DGR.Cells(dgcol_Distanta.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
            If _tipFereastra <> enum_TipFereastraInvestitii.Investitie_Antemasuratoare Then
                _DGR.Cells(dgcol_Tarif.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
            End If
        Else
            _DGR.Cells(dgcol_Distanta.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
            If _tipFereastra <> enum_TipFereastraInvestitii.Investitie_Antemasuratoare Then
                _DGR.Cells(dgcol_Tarif.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
            End If
        End If

        If _dr.CreareTRA Then
            _DGR.Cells(dgcol_DenumireTransportCreat.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
            _DGR.Cells(dgcol_Simbol.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Else
            _DGR.Cells(dgcol_DenumireTransportCreat.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
            _DGR.Cells(dgcol_Simbol.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        End If

    End Sub

    Private Sub dgvTransport_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvTransport.CellContentClick
        ' Toggling one flag always clears the other, which keeps at most one flag True per row.
        ' Each assignment raises _dtSursa_ColumnChanged, which regenerates the created name,
        ' symbol and tariff.
        Dim _dr As dsDeviz.CreareTransportRow = CType(CType(dgvTransport.CurrentRow.DataBoundItem, DataRowView).Row, dsDeviz.CreareTransportRow)
        Select Case dgvTransport.Columns(e.ColumnIndex).Name
            Case dgcol_CreareTRA.Name
                _dr.CreareTRA = Not _dr.CreareTRA
                _dr.CreareFraht = False
            Case dgcol_CreareFraht.Name
                _dr.CreareFraht = Not _dr.CreareFraht
                _dr.CreareTRA = False
        End Select
    End Sub

    ''' <summary>
    ''' Handling the event replaces the grid's default error dialog with a short request for a
    ''' number.
    ''' </summary>
    Private Sub dgvTransport_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvTransport.DataError
        MessageBox.Show("Introduceti o valoare numerica")
    End Sub

    ''' <summary>
    ''' Collects the bound rows of selected cells that lie in the named column only. The menu
    ''' commands therefore act on rows where that specific column is selected; an empty selection
    ''' gives an empty list and nothing changes.
    ''' </summary>
    Private Function getSelectedRowsColoanaGrid(ByVal denumireColoana As String) As List(Of dsDeviz.CreareTransportRow)
        Dim _rziin_Grid_SelectedCellCollection As New List(Of dsDeviz.CreareTransportRow)
        For Each _dgc As DataGridViewCell In dgvTransport.SelectedCells
            If _dgc.OwningColumn.Name = denumireColoana Then
                _rziin_Grid_SelectedCellCollection.Add(CType(CType(_dgc.OwningRow.DataBoundItem, DataRowView).Row, dsDeviz.CreareTransportRow))
            End If
        Next
        Return _rziin_Grid_SelectedCellCollection
    End Function

    ''' <summary>
    ''' Keeps the same one-flag rule as the checkbox click.
    ''' </summary>
    Private Sub tsmiCreazaArticole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCreazaArticole.Click
        For Each _dr As dsDeviz.CreareTransportRow In getSelectedRowsColoanaGrid(dgcol_CreareTRA.Name)
            _dr.CreareTRA = True
            _dr.CreareFraht = False
        Next
    End Sub

    Private Sub tsmiCreazaFraht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCreazaFraht.Click
        For Each _dr As dsDeviz.CreareTransportRow In getSelectedRowsColoanaGrid(dgcol_CreareFraht.Name)
            _dr.CreareTRA = False
            _dr.CreareFraht = True
        Next
    End Sub

    Private Sub tsmiDistanta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDistanta.Click
        ' The value entered is written to every selected Distanta cell. Each write goes through
        ' _dtSursa_ColumnChanged, so name, symbol and tariff are rebuilt for TRA rows.
        Dim mCnt As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.distantaglobalalistapreturi, "Distanta", "Introduceti distanta globala pentru lista de transporturi de materiale", "km")
        If mCnt.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            For Each _dr As dsDeviz.CreareTransportRow In getSelectedRowsColoanaGrid(dgcol_Distanta.Name)
                _dr.Distanta = mCnt.Suma
            Next
        End If
    End Sub

    Private Sub tsmiTarif_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTarif.Click
        ' The entered value goes straight to Tarif. Tarif is not one of the columns that trigger
        ' regeneration, so only the total is refreshed.
        Dim mCnt As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.distantaglobalalistapreturi, "Tarif", "Introduceti tariful transportului de materiale", "lei/tona/km")
        If mCnt.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            For Each _dr As dsDeviz.CreareTransportRow In getSelectedRowsColoanaGrid(dgcol_Tarif.Name)
                _dr.Tarif = mCnt.Suma
            Next
        End If
    End Sub

    Private Sub tsmiTransport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTransport.Click
        ' Overwrites the created name of the selected rows; it stays until a later flag or
        ' distance change regenerates it.
        Dim msgIDT As New msgSchimbaDenumire("Introduceti noua denumire a transportului creat automat")
        If msgIDT.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            For Each _dr As dsDeviz.CreareTransportRow In getSelectedRowsColoanaGrid(dgcol_DenumireTransportCreat.Name)
                _dr.DenumireTransportCreat = msgIDT.Denumire
            Next
        End If
    End Sub

    ''' <summary>
    ''' Two passes, because a row counts as selected per column: a row selected in either checkbox
    ''' column loses both flags.
    ''' </summary>
    Private Sub AnuleazaSelectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles AnuleazaSelectToolStripMenuItem.Click
        For Each _dr As dsDeviz.CreareTransportRow In getSelectedRowsColoanaGrid(dgcol_CreareTRA.Name)
            _dr.CreareTRA = False
            _dr.CreareFraht = False
        Next
        For Each _dr As dsDeviz.CreareTransportRow In getSelectedRowsColoanaGrid(dgcol_CreareFraht.Name)
            _dr.CreareTRA = False
            _dr.CreareFraht = False
        Next
    End Sub

    ''' <summary>
    ''' Regenerates name, symbol and, when missing, tariff for rows selected in the created-name
    ''' column, replacing any manual edits.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        For Each _dr As dsDeviz.CreareTransportRow In getSelectedRowsColoanaGrid(dgcol_DenumireTransportCreat.Name)
            setareAutomataProprietatiTransportCreat(_dr)
        Next
    End Sub

#End Region

#Region " Obtinere date si update BD "
    ''' <summary>
    ''' Carries everything DoWork needs, so the worker thread does not read form controls. dtSursa
    ''' refers to the same table the grid is bound to.
    ''' </summary>
    Private Class ParametriSalvare
        Public dtSursa As dsDeviz.CreareTransportDataTable
        ''' <summary>
        ''' When True, DoWork first removes the resources, groups and Auto fields left by earlier
        ''' runs on these estimates. btnOK always sets it.
        ''' </summary>
        Public StergeAnterioare As Boolean = False
        Public coduriDeviz As String
        Public tipFereastra As enum_TipFereastraInvestitii
        Public tipColectie As enum_tipuriColectii
        Public tipCreareTransport As enum_tipCreareTransport
        ''' <summary>
        ''' _FillInitial is the zero value, the value an unset enum variable holds.
        ''' </summary>
        Public Enum enum_tipCreareTransport
            _FillInitial
            inDevizeleSursa
            inDevizeNoiPeObiect
            inDevizNouDinInvestitie
        End Enum

    End Class

    ''' <summary>
    ''' Builds the save parameters on the UI thread. The window type decides the collection type,
    ''' with DEVIZGENERAL for any unlisted type.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim P As New ParametriSalvare
        P.dtSursa = _dtSursa
        P.StergeAnterioare = True
        P.coduriDeviz = _coduriDeviz
        P.tipFereastra = _tipFereastra
        Select Case _tipFereastra
            Case enum_TipFereastraInvestitii.Investitie_Antemasuratoare
                P.tipColectie = enum_tipuriColectii.ANTEMASURATOARE
            Case enum_TipFereastraInvestitii.DEVIZ
                P.tipColectie = enum_tipuriColectii.DEVIZGENERAL
            Case enum_TipFereastraInvestitii.Investitie_Decontari
                P.tipColectie = enum_tipuriColectii.DECONTARI
            Case Else
                P.tipColectie = enum_tipuriColectii.DEVIZGENERAL
        End Select

        P.tipCreareTransport = GetTipCreareTransport()

        ' Null tariffs and distances become 0 so the Total expression and the SQL literals built
        ' later get numbers.
        For Each drNul As dsDeviz.CreareTransportRow In _dtSursa.Select
            If drNul.IsTarifNull Then drNul.Tarif = 0
            If drNul.IsDistantaNull Then drNul.Distanta = 0
        Next

        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        ProgressBar2.Value = 0
        ProgressBar2.Visible = True
        ' Both buttons stay off while the worker runs; RunWorkerAsync would throw if the save were
        ' started again while busy. RunWorkerCompleted turns them back on only after an error.
        btnOK.Enabled = False
        btnCancel.Enabled = False
        bgwSalvare.RunWorkerAsync(P)
    End Sub

    ''' <summary>
    ''' Returns the option of the first checked radio button. If none is checked the function ends
    ''' without Return and yields the enum's zero value, _FillInitial.
    ''' </summary>
    Private Function GetTipCreareTransport() As ParametriSalvare.enum_tipCreareTransport

        If rbtGenerareTransportInDevize.Checked Then
            Return ParametriSalvare.enum_tipCreareTransport.inDevizeleSursa
        End If

        If rbtGenerareTransportInDevizeNoiObiect.Checked Then
            Return ParametriSalvare.enum_tipCreareTransport.inDevizeNoiPeObiect
        End If

        If rbtGenerareTransportInDevizeNoiInvestitie.Checked Then
            Return ParametriSalvare.enum_tipCreareTransport.inDevizNouDinInvestitie
        End If

    End Function

    ''' <summary>
    ''' All writes share one connection and transaction: the helpers receive conn and trn, or cmm,
    ''' which carries both, so every step of the save commits or rolls back together. Order:
    ''' optional clean-up, removal of saved settings, target estimate mapping, then for each row the
    ''' freight update, TRA creation, settings insert and progress.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwSalvare.DoWork
        Dim P As ParametriSalvare = CType(e.Argument, ParametriSalvare)
        Dim conn As New System.Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        conn.Open()
        Dim trn As System.Data.SqlClient.SqlTransaction = conn.BeginTransaction
        Dim cmm As New sqlClient.SqlCommand("", conn, trn)
        ' Both timeouts are in seconds, so the command gets the same limit as the connection.
        cmm.CommandTimeout = conn.ConnectionTimeout
        Try
            Dim sqls As String = ""

            ' Sterg resursele si gruprile create anterior
            If P.StergeAnterioare Then
                sqls = _
                    "   UPDATE Resursa " & vbCrLf & _
                    "   SET   DenumireAuto=NULL" & vbCrLf & _
                    "       , DistantaAuto=NULL" & vbCrLf & _
                    "       , MonedaPretAuto=NULL" & vbCrLf & _
                    "       , PretAuto=NULL" & vbCrLf & _
                    "       , ProprietateAuto=NULL" & vbCrLf & _
                    "       , TipAuto=NULL" & vbCrLf & _
                    "       , VitezaAuto=NULL" & vbCrLf & _
                    "   WHERE codDeviz IN(" & P.coduriDeviz & ") AND Tip=1"
                utilDB.executeNonQuery(sqls, conn, trn)

                ' ReportProgress throws unless WorkerReportsProgress is True, so it is set before
                ' every call.
                bgwSalvare.WorkerReportsProgress = True
                bgwSalvare.ReportProgress(CInt(1 / (P.dtSursa.Count + 2)))

                ' Resources linked to groups of type 'T' are first marked with Tip 1000. This has
                ' to happen before the link rows are deleted, because the marking finds them
                ' through those links; the final DELETE then removes them by the marker alone.
                sqls = _
                    "   UPDATE    Resursa" & vbCrLf & _
                    "   SET              Tip = 1000" & vbCrLf & _
                    "   FROM         GrupResursa INNER JOIN" & vbCrLf & _
                    "                      Link_GrupResursa_Resursa ON GrupResursa.codDeviz = Link_GrupResursa_Resursa.codDeviz AND " & vbCrLf & _
                    "                      GrupResursa.PozitieInDeviz = Link_GrupResursa_Resursa.PozitieInDeviz AND " & vbCrLf & _
                    "                      GrupResursa.codGrupResursa = Link_GrupResursa_Resursa.codGrupResursa INNER JOIN" & vbCrLf & _
                    "                      Resursa ON Link_GrupResursa_Resursa.codDeviz = Resursa.codDeviz AND Link_GrupResursa_Resursa.codResursa = Resursa.codResursa" & vbCrLf & _
                    "   WHERE     GrupResursa.Tip = 'T' AND GrupResursa.codDeviz IN(" & P.coduriDeviz & ")"
                utilDB.executeNonQuery(sqls, conn, trn)

                sqls = _
                       "   DELETE FROM Link_GrupResursa_Resursa" & vbCrLf & _
                       "   FROM         GrupResursa INNER JOIN" & vbCrLf & _
                       "                      Link_GrupResursa_Resursa ON GrupResursa.codDeviz = Link_GrupResursa_Resursa.codDeviz AND " & vbCrLf & _
                       "                      GrupResursa.PozitieInDeviz = Link_GrupResursa_Resursa.PozitieInDeviz AND " & vbCrLf & _
                       "                      GrupResursa.codGrupResursa = Link_GrupResursa_Resursa.codGrupResursa" & vbCrLf & _
                       "   WHERE     GrupResursa.Tip = 'T' AND GrupResursa.codDeviz IN(" & P.coduriDeviz & ")"
                utilDB.executeNonQuery(sqls, conn, trn)

                sqls = _
                       "   DELETE FROM GrupResursaParinti" & vbCrLf & _
                       "   FROM         GrupResursa INNER JOIN" & vbCrLf & _
                       "                      GrupResursaParinti ON GrupResursa.codDeviz = GrupResursaParinti.codDeviz AND GrupResursa.codDeviz = GrupResursaParinti.codDeviz AND " & vbCrLf & _
                       "                      GrupResursa.PozitieInDeviz = GrupResursaParinti.PozitieInDeviz AND GrupResursa.PozitieInDeviz = GrupResursaParinti.PozitieInDeviz AND " & vbCrLf & _
                       "                      GrupResursa.codGrupResursa = GrupResursaParinti.codGrupResursa AND GrupResursa.codGrupResursa = GrupResursaParinti.codParinte" & vbCrLf & _
                       "   WHERE     GrupResursa.Tip = 'T' AND GrupResursa.codDeviz IN(" & P.coduriDeviz & ")"
                utilDB.executeNonQuery(sqls, conn, trn)

                sqls = _
                       "   DELETE FROM Link_Deviz_GrupResursa" & vbCrLf & _
                       "   FROM         GrupResursa INNER JOIN" & vbCrLf & _
                       "                      Link_Deviz_GrupResursa ON GrupResursa.codDeviz = Link_Deviz_GrupResursa.codDeviz AND " & vbCrLf & _
                       "                      GrupResursa.PozitieInDeviz = Link_Deviz_GrupResursa.PozitieInDeviz AND GrupResursa.codGrupResursa = Link_Deviz_GrupResursa.codGrupResursa" & vbCrLf & _
                       "   WHERE     GrupResursa.Tip = 'T' AND GrupResursa.codDeviz IN(" & P.coduriDeviz & ")"
                utilDB.executeNonQuery(sqls, conn, trn)

                sqls = _
                       "   DELETE FROM Resursa" & vbCrLf & _
                       "   WHERE     Resursa.Tip = 1000 AND Resursa.codDeviz IN(" & P.coduriDeviz & ")"
                utilDB.executeNonQuery(sqls, conn, trn)

                bgwSalvare.WorkerReportsProgress = True
                bgwSalvare.ReportProgress(CInt(2 / (P.dtSursa.Count + 2)))

            End If

            ' Runs even without clean-up, because the settings inserted below replace all saved
            ' rows for these estimates.
            sqls = "DELETE FROM TransportAutomatDeviz WHERE codDeviz IN(" & P.coduriDeviz & ")"
            utilDB.executeNonQuery(sqls, conn, trn)

            Dim coduriDevizCreate As String = ""

            ' May create objects and estimates inside the transaction. creareDeviz is False for
            ' Antemasuratoare windows.
            Dim codsDeviz_CaseWhen As String = getCASEWHEN_codDeviz(cmm, P.coduriDeviz, coduriDevizCreate, P.tipCreareTransport, Not P.tipFereastra = enum_TipFereastraInvestitii.Investitie_Antemasuratoare, P.tipColectie)
            Dim numaraProgress As Integer = 2
            ' numaraProgress starts at 2 because the first two slots of progress bar 1 are used by
            ' the clean-up steps.
            For Each dr As dsDeviz.CreareTransportRow In P.dtSursa.Select
                numaraProgress += 1
                Dim codResursaFraht As Long = 0
                Dim codResursaA As Long = 0
                ' Null tariff or distance becomes 0 so the SQL literals and the new resource get
                ' numbers. btnOK_Click already sets them on the UI thread before the save starts.
                If dr.IsTarifNull Then dr.Tarif = 0
                If dr.IsDistantaNull Then dr.Distanta = 0

                ' -- In Resurse
                '------------------------------------------------------------------------
                If dr.CreareFraht Then
                    ' Sets the Auto fields on every Tip 1 resource of the selected estimates whose
                    ' transport name and material group match the row, with fixed currency 'lei',
                    ' type 'rutier' and speed 50.
                    sqls = _
                        "   UPDATE Resursa " & vbCrLf & _
                        "   SET   DenumireAuto='" & OptimizareStrForSql(dr("DenumireTransportCreat").ToString, True) & "'" & vbCrLf & _
                        "       , DistantaAuto=" & VirgulaInPunctDec(getDecimalValue(dr("Distanta"))) & vbCrLf & _
                        "       , MonedaPretAuto='lei'" & vbCrLf & _
                        "       , PretAuto=" & VirgulaInPunctDec(getDecimalValue(dr("Tarif"))) & vbCrLf & _
                        "       , ProprietateAuto=NULL" & vbCrLf & _
                        "       , TipAuto='rutier'" & vbCrLf & _
                        "       , VitezaAuto=50" & vbCrLf & _
                        "   WHERE codDeviz IN(" & P.coduriDeviz & ")" & vbCrLf & _
                        "       AND ISNULL(DenumireTransport     ,'')='" & OptimizareStrForSql(dr("DenumireTransport").ToString, True) & "'" & vbCrLf & _
                        "       AND ISNULL(DenumireGrupaMateriale,'')='" & OptimizareStrForSql(dr("DenumireGrupaMateriale").ToString, True) & "'" & vbCrLf & _
                        "       AND Tip=1"
                    utilDB.executeNonQuery(sqls, conn, trn)
                    bgwSalvare.WorkerReportsProgress = True
                    bgwSalvare.ReportProgress(CInt(1 / (P.dtSursa.Count + 2)))
                End If

                ' Counts processed estimates for progress bar 2.
                Dim nrLinieATunci As Integer = 0
                If dr.CreareTRA Then
                    ' Reruns the fill query filtered to this row's transport and group, with
                    ' codDeviz replaced by the mapping expression, so each result line gives one
                    ' target estimate and its summed weight.
                    sqls = getSQLFillTabel(P.coduriDeviz, "='" & OptimizareStrForSql(dr.DenumireTransport, True) & "'", "='" & OptimizareStrForSql(dr.DenumireGrupaMateriale, True) & "'", codsDeviz_CaseWhen)
                    Dim da As New System.Data.SqlClient.SqlDataAdapter(cmm)
                    da.SelectCommand.CommandText = sqls
                    Dim dtResurseNoi As New DataTable
                    da.Fill(dtResurseNoi)
                    For Each drNouaResursa As DataRow In dtResurseNoi.Select
                        nrLinieATunci += 1
                        'Tabela pt gruparea resurselor create
                        Dim codDeviz As Long = getLongValue(drNouaResursa("codDeviz"))
                        Dim GreutateTotala As Decimal = getDecimalValue(drNouaResursa("GreutateTotala"))
                        ' Estimates where the group weighs nothing get no resource.
                        If GreutateTotala <> 0 Then
                            codResursaFraht = clsAddInDeviz.AdaugareResursaNoua(cmm, 0, codDeviz, enumTipResursa.tip2_Transport, dr.DenumireTransportCreat, dr("Simbol").ToString, "tona", 0, dr.Tarif, "lei", True)
                            ' codResursaA keeps the code of the first resource created for this
                            ' row. The group and link calls below always use codResursaA, so in
                            ' later estimates the new resource is first passed with both codes to
                            ' ModificareCodResursaResursaReteta.
                            If codResursaA = 0 Then
                                codResursaA = codResursaFraht
                            Else
                                UtilEdDev.ModificareCodResursaResursaReteta(cmm, 0, codDeviz, codResursaFraht, codResursaA)
                            End If

                            '*) GrupResursa
                            Dim pozitieInDeviz As Long = getLongValue(utilDB.executeScalar("SELECT MAX(PozitieInDeviz) FROM GrupResursa WHERE codDeviz=" & codDeviz, cmm)) + 1

                            ' codResursaFraht is reused to hold the returned group code. The
                            ' resource is attached to the group with quantity 1, and the group is
                            ' attached to the estimate with the group's total weight as quantity.
                            codResursaFraht = clsAddInDeviz.CreareGrupResursaDinResursa(cmm, 0, codDeviz, codResursaA, pozitieInDeviz, 1, "T")
                            UtilEdDev.AtasareResursaLaGrupResursa(cmm, 0, codDeviz, codResursaFraht, pozitieInDeviz, codResursaA, 1, 1D, "R", "", 0)
                            UtilEdDev.atasareGrupResursaLaDeviz(cmm, 0, codDeviz, pozitieInDeviz, codResursaFraht, GreutateTotala)
                        End If

                        ' Bar 2 percentage is estimates done times 100 over the number of source
                        ' estimates; with 3 estimates it goes 33, 67, 100.
                        bgwSalvare.ReportProgress(CInt((nrLinieATunci * 100) / P.coduriDeviz.Split(","c).Length), 2)
                    Next
                End If

                ' In TransportAutomatDeviz
                '------------------------------------------------------------------------
                nrLinieATunci = 0
                ' The same settings row is inserted once per source estimate. This is why the MAX
                ' over TransportAutomatDeviz in the fill query returns them on the next load.
                For Each deviz As String In P.coduriDeviz.Split(","c)
                    Dim codDeviz As Long = getLongValue(deviz)

                    nrLinieATunci += 1
                    sqls = _
                        "	INSERT INTO TransportAutomatDeviz" & vbCrLf & _
                        "	(" & vbCrLf & _
                        "		  codDeviz" & vbCrLf & _
                        "		, DenumireTransport" & vbCrLf & _
                        "		, DenumireGrupaMateriale" & vbCrLf & _
                        "		, CreareTRA" & vbCrLf & _
                        "		, CreareFraht" & vbCrLf & _
                        "		, Distanta		" & vbCrLf & _
                        "		, Tarif" & vbCrLf & _
                        "		, Simbol" & vbCrLf & _
                        "		, DenumireTransportCreat" & vbCrLf & _
                        "	)" & vbCrLf & _
                        "	VALUES" & vbCrLf & _
                        "	(" & vbCrLf & _
                        "		  " & codDeviz & vbCrLf & _
                        "		, '" & OptimizareStrForSql(dr.DenumireTransport, True) & "'" & vbCrLf & _
                        "		, '" & OptimizareStrForSql(dr.DenumireGrupaMateriale, True) & "'" & vbCrLf & _
                        "		, CAST(" & -CInt(dr.CreareTRA) & " AS BIT)" & vbCrLf & _
                        "		, CAST(" & -CInt(dr.CreareFraht) & " AS BIT)" & vbCrLf & _
                        "		, " & VirgulaInPunctDec(getDecimalValue(dr("Distanta"))) & vbCrLf & _
                        "		, " & VirgulaInPunctDec(getDecimalValue(dr("Tarif"))) & vbCrLf & _
                        "		, '" & OptimizareStrForSql(dr("Simbol").ToString, True) & "'" & vbCrLf & _
                        "		, '" & OptimizareStrForSql(dr("DenumireTransportCreat").ToString, True) & "'" & vbCrLf & _
                        "	)"
                    utilDB.executeNonQuery(sqls, conn, trn)
                    bgwSalvare.WorkerReportsProgress = True
                    bgwSalvare.ReportProgress(CInt((nrLinieATunci * 100) / P.coduriDeviz.Split(","c).Length), 2)
                Next

                bgwSalvare.WorkerReportsProgress = True
                ' Bar 1 percentage is (2 + rows done) times 100 over (rows + 2). Example: with 3
                ' rows it shows 60, 80, 100.
                bgwSalvare.ReportProgress(CInt((numaraProgress * 100) / (P.dtSursa.Count + 2)), 1)
            Next
            ' Only estimates created in this run are recalculated; the leading 0 of the list is
            ' skipped.
            For Each codDeviz As Long In coduriDevizCreate.Split(","c)
                If codDeviz <> 0 Then
                    UtilEdDev.CalcularePozitieInSF_BazaDate(cmm, codDeviz, "")
                End If
            Next
            trn.Commit()
        Finally
            ' The Finally block always tries a rollback. After a successful Commit it throws and
            ' the error is swallowed. After an exception it undoes every change, and the exception
            ' still reaches RunWorkerCompleted through e.Error.
            Try : trn.Rollback() : Catch : End Try
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. UserState 1 drives the row bar and 2 drives the estimate bar; reports
    ''' sent without a state convert to 0 and change neither bar.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwSalvare.ProgressChanged
        Select Case CType(e.UserState, Integer)
            Case 1
                ProgressBar1.Value = e.ProgressPercentage
            Case 2
                ProgressBar2.Value = e.ProgressPercentage
        End Select
    End Sub

    ''' <summary>
    ''' On error the transaction has already been rolled back, so the buttons are turned back on for
    ''' another try. On success DialogResult is set to OK.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwSalvare.RunWorkerCompleted
        ProgressBar1.Visible = False
        ProgressBar2.Visible = False
        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            btnOK.Enabled = True
            btnCancel.Enabled = True
            Exit Sub
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
#End Region

#Region " auto regenerare denumiri transporturi create"
    ''' <summary>
    ''' Turning CreareTRA on, any CreareFraht change and any Distanta change regenerate the created
    ''' name, symbol and tariff. The columns written by the regeneration are not in this list, so
    ''' their changes only refresh the total and start no further regeneration.
    ''' </summary>
    Private Sub _dtSursa_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtSursa.ColumnChanged
        Dim dr As dsDeviz.CreareTransportRow = CType(e.Row, dsDeviz.CreareTransportRow)
        Select Case e.Column.ColumnName
            Case _dtSursa.CreareTRAColumn.ColumnName
                If dr.CreareTRA Then
                    setareAutomataProprietatiTransportCreat(dr)
                End If
            Case _dtSursa.CreareFrahtColumn.ColumnName
                setareAutomataProprietatiTransportCreat(dr)
            Case _dtSursa.DistantaColumn.ColumnName
                setareAutomataProprietatiTransportCreat(dr)
        End Select
        SetTotal()
    End Sub

    Private Sub SetTotal()
        ' Compute sums the Total expression column over every row; the result uses the decimals
        ' set for price totals.
        TextBox1.Text = Format(getDecimalValue(_dtSursa.Compute("SUM(Total)", "")), getFormatNumere(SetariFormatare.NumarZecimalePretTotal))
    End Sub

    ''' <summary>
    ''' Applies only to TRA rows with a distance: the symbol comes from the group symbol with "_"
    ''' replaced by the distance, and the name from the two article-form texts and the distance. Any
    ''' row with CreareFraht takes its transport name instead.
    ''' </summary>
    Private Sub setareAutomataProprietatiTransportCreat(ByRef linie As dsDeviz.CreareTransportRow)
        If linie.CreareTRA AndAlso linie.IsDistantaNull = False Then
            linie.Simbol = linie("SimbolGrupaMateriale").ToString.Replace("_", Format(linie.Distanta, "#00"))
            linie.DenumireTransportCreat = "Transportul rutier al " & linie("DenumireGrupaArticulat").ToString & " cu " & linie("DenumireTransportArticulat").ToString & " pe distanta de " & linie.Distanta & " km"
            ' A tariff the row already has is never overwritten; only a missing one is looked up
            ' by the new symbol.
            If linie.IsTarifNull Then
                Dim sqls As String = _
                        "	SELECT PretTransport.Pret" & vbCrLf & _
                        "	FROM Transport" & vbCrLf & _
                        "	    INNER JOIN PretTransport" & vbCrLf & _
                        "	         ON Transport.codTransport = PretTransport.codTransport" & vbCrLf & _
                        "		INNER JOIN Versiune" & vbCrLf & _
                        "	         ON PretTransport.IndexPretReferinta = Versiune.PrefixPretRef" & vbCrLf & _
                        "	WHERE     (Transport.codEx = '" & OptimizareStrForSql(linie.Simbol, True) & "')"

                ' The lookup runs on the UI thread outside any transaction. A zero or missing
                ' price leaves Tarif null.
                Dim Tarif As Decimal = getDecimalValue(utilDB.executeScalar(sqls))
                If Tarif <> 0 Then linie.Tarif = Tarif
            End If
        End If
        If linie.CreareFraht Then
            linie.DenumireTransportCreat = linie.DenumireTransport
        End If
    End Sub
#End Region

#Region " la iesire modificarr columna distanta "
    ''' <summary>
    ''' Refreshes the total after an edited cell has been committed.
    ''' </summary>
    Private Sub dgvTransport_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvTransport.CellValidated
        SetTotal()
    End Sub
    ''' <summary>
    ''' Handles both the text box hover and Button1 clicks, so either one recalculates the total.
    ''' </summary>
    Private Sub TextBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.MouseEnter, Button1.Click
        SetTotal()
    End Sub
#End Region

#Region " Setare automata valori la selecatre maltipla a celulelor "
    ''' <summary>
    ''' Fill-down: when several cells are selected but no whole rows, the new value is copied to the
    ''' other selected cells of the same column. Example: with Distanta selected in four rows,
    ''' typing 15 in one of them sets all four to 15. The flag stops the nested events raised by
    ''' these copies, and Finally clears it even when a value is rejected.
    ''' </summary>
    Private Sub dgvTransport_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvTransport.CellValueChanged
        If CType(sender, DataGridView).SelectedCells.Count > 1 AndAlso CType(sender, DataGridView).SelectedRows.Count = 0 Then
            If _ModificareAlteColoaneTransport Then Exit Sub
            _ModificareAlteColoaneTransport = True
            Try
                Dim Valoare As Object = CType(sender, DataGridView).Rows(e.RowIndex).Cells(e.ColumnIndex).Value
                For Each gridCell As DataGridViewCell In CType(sender, DataGridView).SelectedCells
                    If gridCell.ColumnIndex = e.ColumnIndex Then
                        gridCell.Value = Valoare
                    End If
                Next
            Finally
                _ModificareAlteColoaneTransport = False
            End Try
        End If
    End Sub
#End Region

    Private Sub rbtGenerareTransport_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles rbtGenerareTransportInDevizeNoiInvestitie.CheckedChanged, _
            rbtGenerareTransportInDevizeNoiObiect.CheckedChanged, _
            rbtGenerareTransportInDevize.CheckedChanged
        ' The warning shows for both options that create new estimates, and the
        ' object-per-investment option also creates new structures.
        lblAvertisment.Visible = (rbtGenerareTransportInDevizeNoiObiect.Checked Or rbtGenerareTransportInDevizeNoiInvestitie.Checked)

    End Sub

End Class
