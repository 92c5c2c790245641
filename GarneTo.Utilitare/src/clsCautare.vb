''' <summary>
''' Searches the tables listed in a ColapPanelCautare, shows matching rows in the panel's grid and
''' turns a chosen row into navigation events. A caller sets it up through NewFals, directly or via
''' a constructor, then calls mainCaut. For each listed table, Cauta builds a condition, may load
''' database rows into dtMain, and filters one DataView over dtMain that the grid shows. A
''' double-click or the go menu item runs mergiInFormular, which reads key metadata from the copied
''' table list and raises an event. mainCaut must therefore run before a result is opened.
''' </summary>
Public Class clsCautare

    ''' <summary>
    ''' Copy of the panel's table list taken by mainCaut; mergiInFormular reads key column names
    ''' from it, so it stays Nothing until a search has run.
    ''' </summary>
    Private dtTabeleRezultat As dsCautare.TableInfoDataTable
    ''' <summary>
    ''' One view is reused for every table searched; each Cauta replaces its RowFilter, so the grid
    ''' ends with the filter of the last table processed.
    ''' </summary>
    Private dvwMain As New DataView
    Private WithEvents dgvRezultate As DataGridView
    Private WithEvents cmnGo As ToolStripMenuItem
    Private _componSursaStg, _componSursaDr As Object

    Private WithEvents cPanel As ColapPanelCautare

    ''' <summary>
    ''' Rows that Cauta filters; in database mode each MainSetupBd call appends to it.
    ''' </summary>
    Public dtMain As DataTable

#Region "Enume"
    Private _tipSursaStg, _tipSursaDr As enum_controlAfis
    Private _memorieCaut As enum_memorieCaut
#End Region

    Public codNodStart As Long

#Region "Initializare"
    ''' <summary>
    ''' Leaves every field unset, so NewFals must be called before mainCaut.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Sub New(ByVal codNodSelectat As Long, ByRef dt As DataTable, ByRef cPan As ColapPanelCautare)
        NewFals(codNodSelectat, dt, cPan)
    End Sub

    Public Sub New(ByVal codNodSelectat As Long, ByRef cPan As ColapPanelCautare)
        NewFals(codNodSelectat, cPan)
    End Sub

    ''' <summary>
    ''' In-memory mode: dtMain is the caller's own table object, so rows later loaded by MainSetupBd
    ''' land in it; an unnamed table is renamed Default.
    ''' </summary>
    Public Sub NewFals(ByVal codNodSelectat As Long, ByRef dt As DataTable, ByRef cPan As ColapPanelCautare)
        codNodStart = codNodSelectat
        _memorieCaut = enum_memorieCaut.DataSet
        If dt.TableName.Length = 0 Then dt.TableName = "Default"
        dtMain = dt

        cPanel = cPan
        dgvRezultate = cPan.dgvRezultate
        cmnGo = cPan.MergiLaRezultatToolStripMenuItem
    End Sub

    ''' <summary>
    ''' Database mode: starts from an empty table named Main, which Cauta fills for table entries
    ''' that have a query.
    ''' </summary>
    Public Sub NewFals(ByVal codNodSelectat As Long, ByRef cPan As ColapPanelCautare)

        _memorieCaut = enum_memorieCaut.BazaDeDate
        codNodStart = codNodSelectat
        cPanel = cPan
        dgvRezultate = cPan.dgvRezultate
        cmnGo = cPan.MergiLaRezultatToolStripMenuItem
        dtMain = New DataTable("Main")
    End Sub
#End Region

    ''' <summary>
    ''' An entry with a Simbol is searched on that field, or on WBS when eStructura is True; an
    ''' entry with only a Denumire is searched on Denumire; an entry with neither is skipped.
    ''' </summary>
    Public Sub mainCaut(Optional ByVal eStructura As Boolean = False)

        ' DataTable.Copy takes both structure and rows, so later changes to the panel's list leave
        ' the metadata used for these results unchanged.
        dtTabeleRezultat = cPanel.dtTabele.Copy

        For Each tabelCaut As dsCautare.TableInfoRow In dtTabeleRezultat.Rows
            If tabelCaut.Simbol.Length > 0 Then
                If eStructura Then

                    Cauta(tabelCaut, "WBS")
                Else
                    Cauta(tabelCaut, tabelCaut.Simbol)
                End If
            ElseIf tabelCaut.Denumire.Length > 0 Then

                Cauta(tabelCaut, tabelCaut.Denumire)
            End If
        Next

        setDataSource()

        _memorieCaut = enum_memorieCaut.DataSet
    End Sub

    Private Sub Cauta(ByVal tabelCautare As dsCautare.TableInfoRow, ByVal camp As String)

        cPanel.CampCautare = camp

        ' The same condition string is used as SQL in MainSetupBd and as a DataTable.Select and
        ' RowFilter expression, so it has to be valid in both syntaxes.
        Dim str As String = cPanel.conditieSqlReturn

        Dim filtru As String
        If dtMain.ExtendedProperties.ContainsKey("Filtru") Then
            filtru = dtMain.ExtendedProperties.Item("Filtru")
        Else
            filtru = String.Empty
        End If

        ' The stored Filtru is added only when its first whitespace-separated word is a column of
        ' dtMain; e.g. for "Pret > 10" the column Pret must exist, otherwise the extra filter is
        ' dropped.
        If Not String.IsNullOrEmpty(filtru) AndAlso _
            dtMain.Columns.Contains(filtru.Split(New Char() {})(0)) Then 'splitul asta e pt cazurile "Input in intervalul"
            str += " AND (" & filtru & ")"
        End If
        ' An entry without a query searches dtMain as it stands; an entry with a query first loads
        ' the matching database rows into dtMain.
        If String.IsNullOrEmpty(tabelCautare.Interogare) Then
            _memorieCaut = enum_memorieCaut.DataSet
        Else
            MainSetupBd(tabelCautare.Interogare, str)
            _memorieCaut = enum_memorieCaut.BazaDeDate
        End If
        ' With no matching rows, a Simbol or WBS search is retried on Denumire, while a failed
        ' Denumire search still puts its condition on the view, which then shows no rows.
        If dtMain.Select(str).Length = 0 Then
            Select Case camp
                Case tabelCautare.Simbol, "WBS"
                    Cauta(tabelCautare, tabelCautare.Denumire) 'Sau Simbol sau Denumire
                Case tabelCautare.Denumire

                    ' Clearing Table and setting it again resets the view on dtMain before the new
                    ' filter is applied.
                    dvwMain.Table = Nothing
                    dvwMain.Table = dtMain
                    dvwMain.RowFilter = str
                    formatareColoane()
            End Select
        Else
            MainSetupDs(str)
        End If

    End Sub

    ''' <summary>
    ''' Takes the grid's current row, finds the key column names for its source table, converts the
    ''' primary key with Optim.getLongValue and raises the event that fits that table's name; it
    ''' does nothing when no row is current.
    ''' </summary>
    Private Sub mergiInFormular()

        If dgvRezultate.CurrentRow Is Nothing Then Exit Sub

        Dim rowCurent As DataRow = CType(dgvRezultate.CurrentRow.DataBoundItem, DataRowView).Row

        Dim codRezultat As Long
        Dim numeTabela, cheiaPrimara, cheiaStrainaParinte, cheiaStraina As String
        Dim rowTabelCautare As dsCautare.TableInfoRow = Nothing

        ' A Tabela column in the results names the source table, which is looked up by name in the
        ' copied list. Without it, the metadata comes from the row at index 1, so that list then
        ' needs at least two rows.
        If rowCurent.Table.Columns.Contains("Tabela") Then
            rowTabelCautare = dtTabeleRezultat.FindBynume(rowCurent.Item("Tabela").ToString)
            With rowTabelCautare
                numeTabela = .nume
                cheiaPrimara = .cheiaPrimara
                cheiaStraina = .cheiaStraina
                cheiaStrainaParinte = .cheiaStrainaParinte
            End With
        Else
            numeTabela = dtTabeleRezultat.Rows(1).Item(dtTabeleRezultat.numeColumn.ColumnName).ToString
            cheiaPrimara = dtTabeleRezultat.Rows(1).Item(dtTabeleRezultat.cheiaPrimaraColumn.ColumnName).ToString
            cheiaStraina = dtTabeleRezultat.Rows(1).Item(dtTabeleRezultat.cheiaStrainaColumn.ColumnName).ToString
            cheiaStrainaParinte = dtTabeleRezultat.Rows(1).Item(dtTabeleRezultat.cheiaStrainaParinteColumn.ColumnName).ToString
        End If

        codRezultat = Optim.getLongValue(rowCurent.Item(cheiaPrimara))

        Dim codNodParinte As Long

        ' The first group raises CautaTree with the foreign key as parent, or -1 when there is
        ' none. The second raises CautaGridTree when a foreign key exists (parent -1 if
        ' cheiaStrainaParinte is empty), otherwise CautaGrid. Any other name only shows a message.
        Select Case numeTabela
            Case "Lista de resurse", "CAEN", "COR", "COR2", "Parteneri", "Indicatoare", "Capitole", "Colectii de investitii", "Investitie", "Obiect", "Deviz", "Decont", "Lista de echipamente", "Deviz general"
                If cheiaStraina.Length > 0 Then
                    RaiseEvent CautaTree(codRezultat, Optim.getLongValue(rowCurent.Item(cheiaStraina)))
                Else
                    RaiseEvent CautaTree(codRezultat, -1)
                End If
            Case "Echipamente", "Materiale", "Manopera", "Utilaje", "Transport", "Fraht", "Norme", "Norma compusa", "Material oferta", "Utilaj oferta"
                If cheiaStraina.Length > 0 Then
                    If String.IsNullOrEmpty(cheiaStrainaParinte) Then
                        codNodParinte = -1
                    Else
                        codNodParinte = Optim.getLongValue(rowCurent.Item(cheiaStrainaParinte))
                    End If
                    RaiseEvent CautaGridTree(cheiaPrimara, codRezultat, Optim.getLongValue(rowCurent.Item(cheiaStraina)), codNodParinte)
                Else
                    RaiseEvent CautaGrid(cheiaPrimara, codRezultat)
                End If
            Case Else
                MsgBox("Tabela nu este declarata inca: " & numeTabela)
        End Select


    End Sub

#Region "Setup Main"

    Private Sub MainSetupDs(ByVal filtru As String)
        If dtMain.TableName.Length = 0 Then dtMain.TableName = "Main"

        dvwMain.Table = Nothing
        dvwMain.Table = dtMain
        dvwMain.RowFilter = filtru

        ' Clearing DataSource and the columns before rebinding makes the grid generate columns for
        ' dtMain's current schema, which grows as different queries fill it.
        dgvRezultate.DataSource = Nothing
        dgvRezultate.Columns.Clear()
        dgvRezultate.DataSource = dvwMain
        dgvRezultate.AllowUserToAddRows = False

        formatareColoane()

        cPanel.Collapsed = False
    End Sub

    ''' <summary>
    ''' E.g. query SELECT * FROM Materiale with filter Denumire LIKE '%ab%' becomes SELECT Resursa.*
    ''' FROM (SELECT * FROM Materiale) AS Resursa WHERE Denumire LIKE '%ab%'.
    ''' </summary>
    Private Sub MainSetupBd(ByVal interog As String, ByVal filtru As String)
        ' Query text containing "()" anywhere throws before the database is touched.
        If interog.Contains("()") Then Throw New Exception("Interogarea nu poate fi null")

        interog = "SELECT Resursa.* FROM (" + interog + ") AS Resursa WHERE " & filtru

        Dim sda As New SqlClient.SqlDataAdapter(interog, utilDB.dataBaseConnectionString)
        sda.SelectCommand.CommandText = interog
        sda.SelectCommand.Connection.ConnectionString = utilDB.dataBaseConnectionString

        ' Fill opens and closes the connection itself and appends to dtMain without clearing it,
        ' so rows from earlier entries remain and new columns are added.
        sda.Fill(dtMain)
        sda.Dispose()
    End Sub

    ''' <summary>
    ''' Names starting with lowercase cod are hidden except codex; of the rest only tabela,
    ''' denumire, simbol, codex, um and wbs stay visible, compared case-insensitively.
    ''' </summary>
    Private Sub formatareColoane()
        For Each col As DataGridViewColumn In dgvRezultate.Columns
            If col.Name.StartsWith("cod") AndAlso Not col.Name.ToLower = "codex" Then
                col.Visible = False
            Else

                Select Case col.Name.ToLower
                    Case "tabela", "denumire", "simbol", "codex", "um", "wbs"
                        ' Sizes the column once to its content, then turns auto-size off while
                        ' keeping that width; e.g. a column measured at 240 pixels stays 240 wide
                        ' afterwards.
                        col.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                        Dim width As Integer = col.Width
                        col.AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
                        col.Width = width
                        col.Visible = True
                    Case Else
                        col.Visible = False
                End Select
            End If
        Next
    End Sub

#End Region

#Region "Setup Grid"
    ''' <summary>
    ''' Every column is set to AllCells first; formatareColoane then fixes the width of the visible
    ''' ones, while hidden columns keep AllCells.
    ''' </summary>
    Private Sub setDataSource()
        dgvRezultate.DataSource = dvwMain

        For Each columnCurent As DataGridViewColumn In dgvRezultate.Columns
            columnCurent.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        Next

        formatareColoane()

    End Sub

#End Region

#Region "Functii cautari"
    ''' <summary>
    ''' Builds one LIKE term per space-separated word, joined with AND, or OR when permitsau is
    ''' True. Only the first word follows deschisStanga and only the last follows deschisDreapta.
    ''' E.g. Denumire, "ab cd", True, False gives (Denumire LIKE '%ab%') AND (Denumire LIKE '%cd').
    ''' Empty or all-space input returns "".
    ''' </summary>
    Public Shared Function stringLike(ByVal numeCamp As String, ByVal input As String, ByVal deschisStanga As Boolean, ByVal deschisDreapta As Boolean, Optional ByVal permitsau As Boolean = False) As String

        Dim candidatFiltru As String = ""

        Dim listaInputSpatii As String() = input.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        Dim indexCuvant As Integer = 0
        For Each cuvant As String In listaInputSpatii
            If cuvant = "" Then Continue For 'daca sunt spatii multiple
            indexCuvant += 1
            Dim filtruCuv As String = "(" & numeCamp & " " & "LIKE '"
            If candidatFiltru.Length = 0 Then
                If deschisStanga Then filtruCuv += "%"
            Else
                If permitsau Then
                    candidatFiltru += " OR "
                Else
                    candidatFiltru += " AND "
                End If
                filtruCuv += "%"
            End If

            filtruCuv += formatareCaractereCautare(cuvant)
            ' indexCuvant counts words from 1, so each word but the last gets a trailing %.
            If indexCuvant < listaInputSpatii.Length OrElse deschisDreapta Then
                filtruCuv += "%"
            End If

            filtruCuv += "')"

            candidatFiltru += filtruCuv
        Next

        Return candidatFiltru
    End Function


    ''' <summary>
    ''' Drops , . ; and : and doubles single quotes so the word stays inside the quoted LIKE
    ''' literal; e.g. O'Neil. becomes O''Neil.
    ''' </summary>
    Private Shared Function formatareCaractereCautare(ByVal text As String) As String
        Return text.Replace(",", "").Replace(".", "").Replace(";", "").Replace(":", "").Replace("'", "''")
    End Function
#End Region

#Region "Evenimente"
    ''' <summary>
    ''' Raised by mergiInFormular with the found key and its parent node key, or -1 for no parent.
    ''' </summary>
    Public Event CautaTree(ByVal codNodTreeReal As Long, ByVal codNodParinteReal As Long)
    ''' <summary>
    ''' Carries the primary key column name and value, the foreign-key node and the parent node,
    ''' which is -1 when absent.
    ''' </summary>
    Public Event CautaGridTree(ByVal numeCampId As String, ByVal cod As Long, ByVal codNodTreeReal As Long, ByVal codNodParinteReal As Long)
    Public Event CautaGrid(ByVal numeCampId As String, ByVal cod As Long)

    ''' <summary>
    ''' A result double-click and the go menu item share mergiInFormular.
    ''' </summary>
    Private Sub dgRezultate_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRezultate.CellDoubleClick
        mergiInFormular()
    End Sub

    Private Sub cmnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnGo.Click
        mergiInFormular()
    End Sub
#End Region

    Public Enum enum_controlAfis
        Grid = 1
        Tree = 2
        ListView = 3
    End Enum


    ''' <summary>
    ''' DataSet marks searching rows already in dtMain; BazaDeDate marks loading them from the
    ''' database first.
    ''' </summary>
    Private Enum enum_memorieCaut
        DataSet = 1
        BazaDeDate = 2
    End Enum


End Class
