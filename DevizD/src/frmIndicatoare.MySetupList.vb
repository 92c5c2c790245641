' Builds the indicator explorer: a tree and a grid of collections, indicators, chapters, variants
' and composite norms, all read through one SQL UNION ALL whose levels are kept apart by adding a
' large per-level offset to each table key. mySetupList loads the three upper levels into _dtList
' and filters that table down to the children of the selected tree node. CheckAddCopii loads one
' further level on demand and merges it into the tree and list tables through transferaInfo.
' transferaInfo also removes the placeholder child rows that AddNodCopilFictiv inserts to make
' unloaded nodes expandable. Grid column visibility, editability and header text follow the
' selected level and the user's rights, and two private constructors give either a reusable
' normal-mode instance or a save-as location picker.
Option Compare Text
Option Explicit On
Imports System.Drawing
Imports System.Windows.Forms
Imports GarneTo.Utilitare
Imports GarneTo.PMClase
Imports System.Data.SqlClient
Imports GarneTo.DataSourceComponents
Imports System.ComponentModel
Imports System.Threading
Imports System.Collections.Generic
Imports GarneTo.Utilitare.utilEdDev
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.FormatareControale

Partial Public Class frmIndicatoare
    Inherits System.Windows.Forms.Form

#Region "Proprietati si variabile"

    Private _separatorSimbolDenumire As String = " "
    Private _coduriCopy As New List(Of Long)
    Private _qCoduriCopy As New Queue(Of Long)
    Friend _codVarianteArtCurent As New SortedList(Of Long, Long)
    Private _cancelFill As Boolean = False
    Friend umPredefinit As String = String.Empty
    Private raportRetetePdfIntern As Boolean = False
    Private xxxxxxxx As String = ""
    Private sincronizator As New clsSincronizareIndicatoare

    Private Sub mySetupList()
        Dim dtaLocal As SqlDataAdapter
        ' Restricts the list to the root, collection and indicator rows; chapters and lower levels
        ' reach _dtList only through CheckAddCopii.
        Dim strSqlsUpperList As String = " WHERE ImageIndex IN (" & enum_ImageIndex.Top & ", " & enum_ImageIndex.Colectii & ", " & enum_ImageIndex.Indicatoare & ")"
        _dtList = New TreeViewSourceDataTable
        _dtList.Rows.Clear()
        ' The WHERE and ORDER BY are appended after the derived table "Structura", so they filter
        ' and sort the whole union by its output column names.
        dtaLocal = New SqlDataAdapter(getSQLSStructura(True, True, String.Empty) + vbNewLine + strSqlsUpperList + " ORDER BY Pozitie", utilDB.dataBaseConnectionString)
        dtaLocal.Fill(_dtList)

        ' mySetupList can run more than once, so the previous view over the old table is disposed
        ' before a new one replaces it.
        If Not IsNothing(_dvwList) Then _dvwList.Dispose()
        _dvwList = New DataView(_dtList)
        dgvExplorer.AutoGenerateColumns = False
        If IsNothing(trvIndicatoare.SelectedDataSourceNode) Then
            ' With nothing selected, the filter asks for codNod = -1 instead of a parent code, so
            ' only a row with that exact code could show.
            _dvwList.RowFilter = "codNod = -1"
        Else
            _dvwList.RowFilter = DtList.codParinteColumn.ColumnName & " = " & trvIndicatoare.SelectedDataSourceNode.codNod
        End If
        _dvwList.Sort = _dtList.SimbolColumn.ColumnName
        dgvExplorer.DataSource = _dvwList

        stabImaginiGrid()
    End Sub

    Private Sub stabImaginiGrid()
        If dgcolImagine.Visible AndAlso Not IsNothing(trvIndicatoare.SelectedNode) Then
            Dim WorkingImage As Image
            ' A level-3 node whose grandparent has codNod 1000000000000001 makes the rows
            ' non-editable here; that value is collection key 1 plus the collection offset used in
            ' getSqlsTabel.
            Dim EditabilNivel As Boolean = If(trvIndicatoare.SelectedNode.Level = 3 AndAlso CType(trvIndicatoare.SelectedNode.Parent.Parent, DataSourceTreeNode).codNod = 1000000000000001, False, True)
            WorkingImage = Nothing
            For Each dgrwRow As DataGridViewRow In dgvExplorer.Rows
                ' When the level is editable, only the first row looks up its image and every
                ' later row reuses it; otherwise each row gets the image at its own ImageIndex.
                If IsNothing(WorkingImage) OrElse Not EditabilNivel Then WorkingImage = imglstTreeIndicatoare_2.Images(CInt(CType(dgrwRow.DataBoundItem, DataRowView).Row(_dtList.ImageIndexColumn.ColumnName)))
                ' Assignment is skipped when the cell already holds this same object, which avoids
                ' needless cell updates.
                If dgrwRow.Cells(dgcolImagine.Name).Value IsNot WorkingImage Then
                    dgrwRow.Cells(dgcolImagine.Name).Value = WorkingImage
                End If
            Next
        End If
    End Sub
#End Region

#Region "Manipulare coloane"
    Private Sub setVizibilitateEditabilitateColoane()
        Dim codNodCurent As Long = Me.codNodReal
        Dim codColectie As Long
        codColectie = CodColectieSelectata
        ' Editing is allowed inside collection 1, for users with the
        ' PermiteEditareaNormelorRepublicane right, or when getID_HASPString returns the fixed
        ' string compared here.
        Dim pasAceleasiAccese As Boolean = (codColectie = 1 OrElse Utilizatori.PermiteEditareaNormelorRepublicane OrElse _
                      clsFormatareCelulaGrid.getID_HASPString() = "934504003")
        Dim nivel As Long = trvIndicatoare.GetNivel

        ' The root level (0) always keeps Denumire read-only, whatever the rights; every other
        ' level follows pasAceleasiAccese.
        Select Case nivel
            Case 0
                setReadOnly(dgcolDenumire, True)
            Case Else
                setReadOnly(dgcolDenumire, Not pasAceleasiAccese)
        End Select

        dgcolSimbol.Visible = nivel <> 0
        setReadOnly(dgcolSimbol, Not pasAceleasiAccese)

        ' UM, point count and estimated value are shown only at level 3, the only rows whose query
        ' returns real values for these columns.
        dgcolUM.Visible = nivel = 3
        setReadOnly(dgcolUM, Not pasAceleasiAccese)

        dgcolNumarPuncte.Visible = nivel = 3
        setReadOnly(dgcolNumarPuncte, Not pasAceleasiAccese)

        dgcolValoareEstimata.Visible = nivel = 3
        ' The format string is "N" plus the configured number of unit-price decimals, e.g. 2 gives
        ' "N2", so 1234.5 displays with two decimals and group separators.
        dgcolValoareEstimata.DefaultCellStyle.Format = "N" & SetariFormatare.NumarZecimalePretUnitar
        setHeaderTextValoareEstimata()
    End Sub

    ''' <summary>
    ''' Keeps the background colour in step with the ReadOnly flag, so users can see which columns
    ''' accept edits.
    ''' </summary>
    Private Shared Sub setReadOnly(ByVal dgcol As DataGridViewColumn, ByVal doarCitire As Boolean)
        If doarCitire Then
            dgcol.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
            dgcol.ReadOnly = True
        Else
            dgcol.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
            dgcol.ReadOnly = False
        End If
    End Sub

    Private Sub setColumnHeaderText()
        Dim strDenumireTip As String
        Dim codNivel As Long
        ' The base-node index is shifted by the collection offset before being passed to
        ' tipClicuit, e.g. index 2 becomes 1000000000000002.
        codNivel = CLng(Me.indexBazaNod) + 1000000000000000
        strDenumireTip = tipClicuit(codNivel, False, True)
        dgcolSimbol.HeaderText = "Simbol " & strDenumireTip
        dgcolDenumire.HeaderText = "Denumire " & strDenumireTip
        dgcolUM.HeaderText = "UM " & strDenumireTip

    End Sub

    Private Sub setHeaderTextValoareEstimata()
        Dim strDenumirePretBazaDate As String
        ' An unknown price-calculation type falls through to an empty word, which leaves the
        ' header as "Pret " with a trailing space.
        Select Case Indicatoare.tipCalculPretBD
            Case enum_tipCalculPret.maxim : strDenumirePretBazaDate = "maxim"
            Case enum_tipCalculPret.mediu : strDenumirePretBazaDate = "mediu"
            Case enum_tipCalculPret.minim : strDenumirePretBazaDate = "minim"
            Case enum_tipCalculPret.normal : strDenumirePretBazaDate = "actual"
            Case Else : strDenumirePretBazaDate = String.Empty
        End Select
        dgcolValoareEstimata.HeaderText = "Pret " & strDenumirePretBazaDate
    End Sub
#End Region

#Region "Tree View Explorer"

    ''' <summary>
    ''' Without variants the levels are Top, Colectii, Indicatoare and Capitole; with variants,
    ''' Variante and NormeCompuse are added, and no ancestor filter is applied.
    ''' </summary>
    Public Shared ReadOnly Property getSQLSStructura(ByVal variante As Boolean, ByVal ascundColectiiGoale As Boolean, ByVal coduriColectii As String) As String
        Get
            Dim listaNiv As New List(Of enum_ImageIndex)
            listaNiv.Add(enum_ImageIndex.Top)
            listaNiv.Add(enum_ImageIndex.Colectii)
            listaNiv.Add(enum_ImageIndex.Indicatoare)
            listaNiv.Add(enum_ImageIndex.Capitole)
            If variante Then
                listaNiv.Add(enum_ImageIndex.Variante)
                listaNiv.Add(enum_ImageIndex.NormeCompuse)
            End If
            Return getSQLSStructura(listaNiv, ascundColectiiGoale, coduriColectii, String.Empty)
        End Get
    End Property

    ''' <summary>
    ''' Metoda care returneaza string-ul corespunzator structurii arborescente a indicatoarelor
    ''' </summary>
    Friend Shared ReadOnly Property getSQLSStructura(ByVal niveluri As List(Of enum_ImageIndex), ByVal ascundColectiiGoale As Boolean, ByVal coduriColectii As String, ByVal coduriInaintasi As String) As String
        Get
            Dim strSQLS As String = ""
            ' The union is wrapped as a derived table so callers can append WHERE, ORDER BY or a
            ' TOP clause against the shared column names.
            strSQLS = "   SELECT codNod, codParinte, Denumire, ToolTip, CuloareFont, ImageIndex, SelectedImageIndex, Expanded, Simbol, IsFolder, HasSubFolders, Pozitie, UM, NumarPuncte, ValoareEstimata " & vbNewLine & "    FROM    (" & vbNewLine
            For Each Nivel As enum_ImageIndex In niveluri
                strSQLS &= getSqlsTabel(Nivel, coduriInaintasi) & vbNewLine
                Select Case Nivel
                    Case enum_ImageIndex.Colectii
                        Dim strColectiiGoale As String
                        Dim strCoduriColectii As String
                        ' coduriColectii is a comma-separated list of raw collection keys and is
                        ' inserted into the SQL text verbatim.
                        If String.IsNullOrEmpty(coduriColectii) Then
                            strCoduriColectii = String.Empty
                        Else
                            strCoduriColectii = "AND codColectie IN (" & coduriColectii & ")"
                        End If
                        ' Keeps collections that have at least one indicator, optionally limited
                        ' to the given codes, and always keeps collection 1 even when it is empty.
                        strColectiiGoale = "WHERE (ColectiiIndicatoare.codColectie IN (SELECT DISTINCT codColectie FROM Indicatoare) " & _
                                            strCoduriColectii.Replace("codColectie", "ColectiiIndicatoare.codColectie") & _
                                            ") OR ColectiiIndicatoare.codColectie = 1"

                        ' Only the collection branch gets a WHERE from this block; with
                        ' ascundColectiiGoale false, every collection row is returned.
                        strSQLS &= CStr(IIf(ascundColectiiGoale, strColectiiGoale, String.Empty)) & vbNewLine

                End Select

                ' UNION ALL is placed between branches but not after the last one, which keeps the
                ' derived table's SQL valid.
                If niveluri.IndexOf(Nivel) < niveluri.Count - 1 Then
                    strSQLS &= " UNION ALL" & vbNewLine
                End If
            Next

            strSQLS &= ") AS Structura"
            Return strSQLS
        End Get
    End Property


    ''' <summary>
    ''' Functie utilitara care returneaza string-ul SQL pentru un nivel al structurii
    ''' </summary>
    Private Shared ReadOnly Property getSqlsTabel(ByVal nivel As enum_ImageIndex, ByVal coduriInaintasi As String) As String
        Get
            ' Every branch returns the same columns in the same order so UNION ALL lines up;
            ' codNod is the table key plus a level offset and codParinte the parent key plus the
            ' parent's offset, e.g. chapter 7 under indicator 12 gives codNod 3000000000000007 and
            ' codParinte 2000000000000012.
            Dim strConditieCuloareFont, _
                strConditieColectie, _
                strConditieCapitol, _
                strConditieVarianta, _
                strConditieNormeCompuse As String
            Dim strSqlsRecord As String = String.Empty
            ' A server-side null substitute that yields ' ' when Simbol is NULL, so concatenating
            ' symbol and name does not turn the whole result NULL.
            Dim strConditieSimbol As String = utilDB.getIIF_MSSQL("Simbol IS NULL", "' '", "Simbol")
            ' The same expression for Denumire is derived by text replacement, so both columns
            ' share the helper's NULL handling.
            Dim strConditieDenumireRadacina As String = strConditieSimbol.Replace("Simbol", "Denumire")
            strConditieColectie = Chr(39) & Chr(39) & " + " & strConditieSimbol & " + " & Chr(39) & " " & Chr(39) & " + " & "Denumire"
            strConditieCapitol = "'' + " & strConditieSimbol & " + " & "' ' + " & strConditieDenumireRadacina & " + ''"
            strConditieVarianta = "'' + " & strConditieSimbol & " + " & "' ' + " & strConditieDenumireRadacina & " + ''"
            ' Table aliases are added after the text is built, because the variant and
            ' composite-norm branches join Articole and need qualified column names.
            strConditieVarianta = strConditieVarianta.Replace("Denumire", "V.Denumire").Replace("Simbol", "V.Simbol")
            strConditieNormeCompuse = "'' + " & strConditieSimbol & " + " & "' ' + " & strConditieDenumireRadacina & " + ''"
            strConditieNormeCompuse = strConditieNormeCompuse.Replace("Denumire", "NC.Denumire").Replace("Simbol", "NC.Simbol")

            ' The font colour is a SQL expression built by utilDB.getConditieUserCurent from the
            ' row's codUtilizator and the connected user; later branches requalify codUtilizator
            ' with their alias.
            strConditieCuloareFont = utilDB.getConditieUserCurent(clsConstante.codUtilizatorConectat, "codUtilizator", Chr(39) & "Red" & Chr(39), Chr(39) & "Blue" & Chr(39), Chr(39) & "Black" & Chr(39))
            Select Case nivel
                Case enum_ImageIndex.Top
                    ' TOP 1 over ColectiiIndicatoare produces a single root row with codNod 0 and
                    ' codParinte -1, so the root appears only if that table has at least one row.
                    strSqlsRecord = "SELECT     TOP 1 0 AS codNod, -1 AS codParinte, " & Chr(39) & "Colectii de Indicatoare" & Chr(39) & " AS Denumire, " & vbNewLine & _
                            "       " & Chr(39) & utilDB.denumireBazaDate.Trim() & Chr(39) & " AS ToolTip, " & Chr(39) & "Black" & Chr(39) & " AS CuloareFont, " & _
                            enum_ImageIndex.Top & " AS ImageIndex, " & enum_ImageIndex.Top & " AS SelectedImageIndex, " & vbNewLine & _
                            "       -1 AS Expanded, '' AS Simbol, - 1 AS IsFolder, - 1 AS HasSubFolders, 0 AS Pozitie, '' as Um, CAST(0 AS FLOAT) AS NumarPuncte, CAST(0 AS FLOAT) AS ValoareEstimata " & vbNewLine & _
                            "   FROM         ColectiiIndicatoare"

                Case enum_ImageIndex.Colectii
                    strSqlsRecord = "SELECT     ColectiiIndicatoare.codColectie + " & 1000000000000000 & " AS codNod, 0 AS codParinte, " & _
                                    strConditieDenumireRadacina.Replace("Denumire", "ColectiiIndicatoare.Denumire") & " AS Denumire, " & vbNewLine & _
                                    "       " & strConditieDenumireRadacina.Replace("Denumire", "ColectiiIndicatoare.Denumire") & " AS ToolTip, " & Chr(39) & "Black" & Chr(39) & " AS CuloareFont, " & _
                                    enum_ImageIndex.Colectii & " AS ImageIndex, " & enum_ImageIndex.Colectii & " AS SelectedImageIndex, " & _
                                    "  " & vbNewLine & "       0 AS Expanded, '' AS Simbol, - 1 AS IsFolder, - 1 AS HasSubFolders, Pozitie, '' as Um, CAST(0 AS FLOAT) AS NumarPuncte, CAST(0 AS FLOAT) AS ValoareEstimata" & vbNewLine & _
                                    "   FROM         ColectiiIndicatoare"

                Case enum_ImageIndex.Indicatoare
                    strSqlsRecord = "SELECT     codIndicator + " & 2000000000000000 & " AS codNod, codColectie + " & 1000000000000000 & " AS codParinte, " & _
                                    strConditieColectie & " AS Denumire, " & vbNewLine & _
                                    "       " & strConditieDenumireRadacina & " AS ToolTip, " & strConditieCuloareFont & " AS CuloareFont, " & _
                                    enum_ImageIndex.Indicatoare & " AS ImageIndex, " & enum_ImageIndex.Indicatoare & " AS SelectedImageIndex, " & _
                                    "  " & vbNewLine & "       0 AS Expanded, Simbol, - 1 AS IsFolder, - 1 AS HasSubFolders, 10 AS Pozitie, '' as Um, CAST(0 AS FLOAT) AS NumarPuncte, CAST(0 AS FLOAT) AS ValoareEstimata" & vbNewLine & _
                                    "   FROM         Indicatoare"

                    ' coduriInaintasi holds raw parent keys with the offset already removed, which
                    ' is why it is compared with plain codColectie.
                    If Not String.IsNullOrEmpty(coduriInaintasi) Then
                        strSqlsRecord &= vbNewLine + " WHERE codColectie IN (" + coduriInaintasi + ")"
                    End If


                Case enum_ImageIndex.Capitole
                    strSqlsRecord = "SELECT     codCapitol + " & 3000000000000000 & " AS codNod, codIndicator + " & 2000000000000000 & " AS codParinte, " & _
                                    strConditieCapitol & " AS Denumire, " & vbNewLine & _
                                    "       " & strConditieDenumireRadacina & " AS ToolTip, " & strConditieCuloareFont & " AS CuloareFont, " & _
                                    enum_ImageIndex.Capitole & " AS ImageIndex, " & enum_ImageIndex.Capitole & " AS SelectedImageIndex, " & _
                                    "  " & vbNewLine & "       0 AS Expanded, Simbol AS Simbol, - 1 AS IsFolder, - 1 AS HasSubFolders, 10 AS Pozitie, '' as Um, CAST(0 AS FLOAT) AS NumarPuncte, CAST(0 AS FLOAT) AS ValoareEstimata" & vbNewLine & _
                                    "   FROM         Capitole"
                    If Not String.IsNullOrEmpty(coduriInaintasi) Then
                        strSqlsRecord &= vbNewLine + " WHERE codIndicator IN (" + coduriInaintasi + ")"
                    End If

                Case enum_ImageIndex.Variante
                    ' Variants hang directly under chapters: the Articole join supplies the
                    ' chapter code, so articles never appear as tree nodes.
                    strSqlsRecord = "SELECT     V.codVarianta + " & 4000000000000000 & " AS codNod, A.codCapitol + " & 3000000000000000 & " AS codParinte, " & _
                                  strConditieVarianta & " AS Denumire, " & vbNewLine & _
                                  "       " & strConditieDenumireRadacina.Replace("Denumire", "V.Denumire") & " AS ToolTip, " & strConditieCuloareFont.Replace("codUtilizator", "V.codUtilizator") & " AS CuloareFont, " & _
                                  enum_ImageIndex.Variante & " AS ImageIndex, " & enum_ImageIndex.Variante & " AS SelectedImageIndex, " & _
                                  "  " & vbNewLine & "       0 AS Expanded, V.Simbol AS Simbol, 0 AS IsFolder, - 1 AS HasSubFolders, 10 AS Pozitie, V.Um AS Um, ISNULL(V.NumarPuncte, 0) AS NumarPuncte, ISNULL(V.ValoareEstimata, 0) AS ValoareEstimata" & vbNewLine & _
                                  "   FROM         Variante V "
                    strSqlsRecord += "INNER JOIN Articole A ON V.codArticol = A.codArticol"

                    If Not String.IsNullOrEmpty(coduriInaintasi) Then
                        strSqlsRecord &= vbNewLine + " WHERE A.codCapitol IN (" + coduriInaintasi + ")"
                    End If

                Case enum_ImageIndex.NormeCompuse
                    ' Composite norms return NULL for point count and estimated value, whereas
                    ' variants turn missing values into 0.
                    strSqlsRecord = "SELECT     NC.codNormaCompusa + " & 5000000000000000 & " AS codNod, A.codCapitol + " & 3000000000000000 & " AS codParinte, " & _
                                    strConditieNormeCompuse & " AS Denumire, " & vbNewLine & _
                                    "       NC.Denumire AS ToolTip, " & strConditieCuloareFont.Replace("codUtilizator", "NC.codUtilizator") & " AS CuloareFont, " & _
                                    enum_ImageIndex.NormeCompuse & " AS ImageIndex, " & enum_ImageIndex.NormeCompuse & " AS SelectedImageIndex, " & _
                                    "  " & vbNewLine & "       0 AS Expanded, NC.Simbol AS Simbol,  0 AS IsFolder, - 1 AS HasSubFolders, 10 AS Pozitie, NC.Um AS Um, NULL AS NumarPuncte, NULL AS ValoareEstimata" & vbNewLine & _
                                    "   FROM         NormaCompusa NC "
                    strSqlsRecord += "INNER JOIN Articole A ON NC.codArticol = A.codArticol"

                    If Not String.IsNullOrEmpty(coduriInaintasi) Then
                        strSqlsRecord &= vbNewLine + " WHERE A.codCapitol IN (" + coduriInaintasi + ")"
                    End If
            End Select

            Return strSqlsRecord
        End Get
    End Property


    ''' <summary>
    ''' Metoda care verifica existenta copiilor unui nod
    ''' </summary>
    Friend Sub CheckAddCopii(ByVal coduriNod As String, ByVal ImageIndex As enum_ImageIndex, ByVal fortat As Boolean)
        Me.Cursor = Cursors.WaitCursor
        Dim dtaLocal As SqlDataAdapter
        ' Matches rows already loaded under these parents; the codNod > 0 test ignores the
        ' negative placeholder rows from AddNodCopilFictiv.
        Dim strCondDeja As String = "codParinte IN (" & coduriNod & ") AND codNod > 0"
        Dim strIN, strCodVarSelectate As String
        Dim dtdTree As TreeViewSourceDataTable
        dtdTree = New TreeViewSourceDataTable
        Dim listaNiv As New List(Of enum_ImageIndex)
        ' The next level is found by adding 1 to the parent's ImageIndex, which relies on the enum
        ' values following the tree hierarchy.
        listaNiv.Add(CType(ImageIndex + 1, enum_ImageIndex))

        'speciala treaba cu normele compuse si variante: le luam doar daca lucram la una din ele (nivelele 4 si 5), caz in care avem si nrnorme
        Dim ArticolVarianta As Boolean = False
        ' When variants are the next level, composite norms are loaded with them, except in
        ' SelectVar mode, which keeps only variants.
        If _modDeschidere <> varModDeschidere.SelectVar AndAlso listaNiv.Contains(enum_ImageIndex.Variante) Then
            listaNiv.Add(enum_ImageIndex.NormeCompuse)
            ArticolVarianta = True
        End If

        'valorile codurilor pentru conditia SQLS
        strIN = String.Empty
        'luam codurile frunza pentru conditia SQLS
        strCodVarSelectate = coduriNod

        Dim codNodCurent As Long
        ' Each comma-separated code is converted to Long, and Mod by the offset strips the level
        ' prefix, e.g. 3000000000000007 Mod 1000000000000000 gives 7.
        For Each codNodCurent In CType(strCodVarSelectate, String).Split(","c)
            strIN &= ", " & CStr(codNodCurent Mod 1000000000000000)
        Next
        Optim.stergeVirgulaInitiala(strIN)
        Dim objNumNorme As Object = System.DBNull.Value
        Dim strSQLS As String
        If ArticolVarianta Then
            strSQLS = "SELECT     SUM(numarNorme) AS numarNorme" & vbNewLine & _
                                    "FROM         Capitole" & vbNewLine & _
                                    "WHERE     (codCapitol IN (" & strIN & "))"
            ' For chapter parents, the summed numarNorme of the selected chapters later caps how
            ' many child rows are fetched.
            objNumNorme = utilDB.executeScalar(strSQLS)
        End If
        ' In SaveAs mode only collection 1 is kept; strIN limits the next level to children of the
        ' given parents.
        strSQLS = getSQLSStructura(listaNiv, True, IIf(_modDeschidere = varModDeschidere.SaveAs, "1", String.Empty), strIN) + vbNewLine & _
                                " ORDER BY Pozitie, Denumire"

        ' The replace targets only the outer SELECT, whose text begins "SELECT codNod,", so TOP N
        ' limits the whole union and not one branch.
        If Not IsDBNull(objNumNorme) AndAlso Optim.getIntegerValue(objNumNorme) > 0 Then
            strSQLS = strSQLS.Replace("SELECT codNod,", "SELECT TOP " & objNumNorme.ToString + " codNod,")
        End If

        dtaLocal = New SqlDataAdapter(strSQLS, utilDB.dataBaseConnectionString)

        ' The tree table receives new rows only when the parent is at indicator level or above;
        ' the list table receives any level.
        If Not IsNothing(_dtTree) AndAlso ImageIndex <= enum_ImageIndex.Indicatoare Then
            If fortat OrElse _dtTree.Select(strCondDeja).Length = 0 Then
                ' dtdTree is filled at most once and shared by both target tables, so the query
                ' runs no more than once per call.
                If dtdTree.Rows.Count = 0 Then dtaLocal.Fill(dtdTree)
            End If
            ' transferaInfo runs even when nothing was fetched, so placeholders under these
            ' parents are still removed.
            transferaInfo(coduriNod, dtdTree, _dtTree)
        End If
        If Not IsNothing(_dtList) Then
            If fortat OrElse _dtList.Select(strCondDeja).Length = 0 Then
                If dtdTree.Rows.Count = 0 Then dtaLocal.Fill(dtdTree)
            End If
            transferaInfo(coduriNod, dtdTree, _dtList)
        End If
        Me.Cursor = Cursors.Default

    End Sub


    Private Sub AddNodCopilFictiv(ByVal nod As DataSourceTreeNode)
        ' Only nodes strictly between Top and Indicatoare get placeholders, added for each real
        ' child that has no rows of its own yet.
        If nod.DataSource.ImageIndex < enum_ImageIndex.Indicatoare And nod.DataSource.ImageIndex > enum_ImageIndex.Top Then
            Debug.Print("=============>>" & nod.GetFullPath("/") & "(" & nod.codNod & ")")

            Dim drwNiv3 As TreeViewSourceRow
            For Each drwNiv3 In _dtTree.Select("codParinte = " & nod.DataSource.codNod)
                If drwNiv3.codNod > 0 AndAlso _dtTree.Select("codParinte = " & drwNiv3.codNod).Length = 0 Then
                    ' A placeholder has codNod equal to the negated child code and the child as
                    ' parent; the negative code keeps it apart from real rows and lets
                    ' transferaInfo find it.
                    _dtTree.AddTreeViewSourceRow(-drwNiv3.codNod, drwNiv3.codNod, "", "", "Black", 0, 0, False, 0, "", False, 0, False, False, 0, "", 0, 0, 0, False, "", Today, Today, Today, False, 0)
                End If
            Next
        End If
    End Sub

    Private Shared Sub transferaInfo(ByVal coduriNod As String, ByRef dtSursa As TreeViewSourceDataTable, ByRef dtDest As TreeViewSourceDataTable)
        ' Placeholder rows under the loaded parents are deleted before the real children are
        ' copied in.
        For Each drwDel As DataRow In dtDest.Select("codParinte IN (" & coduriNod & ") AND codNod < 0")
            drwDel.Delete()
        Next

        For Each drwTree As TreeViewSourceRow In dtSursa.Rows
            ' A row whose codNod already exists in the destination is skipped, so repeated or
            ' forced loads never duplicate nodes.
            If IsNothing(dtDest.FindBycodNod(drwTree.codNod)) Then
                'daca nu exista ca doar nu il punem de doua ori!!
                Dim newDrw As TreeViewSourceRow = dtDest.NewTreeViewSourceRow
                ' Values are copied column by column by name, which requires every destination
                ' column to exist in the source row; both are TreeViewSourceDataTable instances.
                For Each drwCol As DataColumn In dtDest.Columns
                    newDrw.Item(drwCol.ColumnName) = drwTree.Item(drwCol.ColumnName)
                Next
                dtDest.Rows.Add(newDrw)
            End If
        Next
    End Sub

#End Region

#Region "UM"
    ''' <summary>
    ''' Binds the unit list with codUM as the value and Simbol as the text, then preselects
    ''' umPredefinit by matching its displayed text.
    ''' </summary>
    Private Sub fillUM()
        Dim strSQLS As String = "SELECT codUM, Simbol FROM UM ORDER BY Simbol"
        Dim dtaPartener As New SqlDataAdapter(strSQLS, utilDB.dataBaseConnectionString)
        Dim dtTemp As New DataTable
        dtaPartener.Fill(dtTemp)
        dtaPartener.Dispose()
        cmbUM.DataSource = dtTemp
        cmbUM.DisplayMember = "Simbol"
        cmbUM.ValueMember = "codUM"
        If Not String.IsNullOrEmpty(umPredefinit) Then cmbUM.Text = umPredefinit
    End Sub
#End Region

#Region "Indexuri incepute"
    Public Shared ReadOnly Property NumeFereastra() As String
        Get
            Return "indicatoare"
        End Get
    End Property


#End Region

#Region "Constructori"

    ''' <summary>
    ''' Normal-mode constructor; it is private, so outside code gets this form only through
    ''' getInstance.
    ''' </summary>
    Private Sub New(ByVal modDeschidere As varModDeschidere)
        Me.InitializeComponent()
        Me.InitComunConstructori()
        dgvExplorer.Dock = DockStyle.Fill
        Me.Name = NumeFereastra
        _modDeschidere = modDeschidere

        btnOKTree.Visible = False

        showButoaneComparativ(False)
    End Sub

    ''' <summary>
    ''' Returns the single normal-mode form and creates a new one if none exists yet or the last one
    ''' was disposed.
    ''' </summary>
    Public Shared Function getInstance() As frmIndicatoare
        If m_Instance Is Nothing OrElse m_Instance.IsDisposed Then
            m_Instance = New frmIndicatoare(varModDeschidere.Normal)
        End If
        Return m_Instance
    End Function

    Public Shared Function isInstanced() As Boolean
        If m_Instance Is Nothing OrElse m_Instance.IsDisposed Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Save-as constructor: it shows only the tree, remembers the chapter, selected variants and
    ''' parent path, and enables the OK button for choosing where variants are saved.
    ''' </summary>
    Private Sub New(ByVal tipSalvare As GarneTo.Utilitare.utilEdDev.TipSalvareIndicatoareCa, ByVal coduriParintiTree As Stack(Of Long), ByVal codCapitolTree As Long, ByVal codVarianteSelectate As String)
        Me.InitializeComponent()
        Me.InitComunConstructori()
        dgvExplorer.Dock = DockStyle.Fill
        _codCapitolTree = codCapitolTree
        _codVarianteSelectate = codVarianteSelectate
        _tipSalvare = tipSalvare
        _modDeschidere = varModDeschidere.SaveAs
        If Not IsNothing(coduriParintiTree) Then
            _coduriParintiTreeAnterior = coduriParintiTree
        End If
        ascundeTotFaraTree()
        Text = "Alegeti locul unde veti salva variantele"
        Panel5.Visible = True
        ' The tree is set up before _dtList is created, so in this mode the list starts empty and
        ' gets rows only through CheckAddCopii.
        mySetupTree()
        _dtList = New TreeViewSourceDataTable
        btnOKTree.Visible = True
        showButoaneComparativ(False)
        StartPosition = FormStartPosition.CenterScreen
        Me.Width = 600
        Me.Height = 600
    End Sub

#End Region

#Region "Salvare Indicatoare"
    Friend _codCapitolTree As Long

#End Region

End Class
