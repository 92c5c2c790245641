' Prints the explicit recipes of the node selected in the tree or the grid, optionally adding the
' sections of an HTML technical specification file. When that file is wanted, it is first loaded
' into the wbSpecReteta browser, and the report only starts from its DocumentCompleted handler.
' wbSpecReteta.codNod carries the selected code from the selection step to the report step. The
' report rows come from two SQL fills, and the rendered page text is then cut into one section per
' indicator, chapter and article symbol. The same class also runs the queued background copy of
' indicators, opens composite norm and dictionary forms, inserts composite norms and handles the
' buttons of the structure picker. Option Compare Text makes VB =, <> and Select Case string
' comparisons here case-insensitive, but String methods such as IndexOf, Contains and Replace stay
' case-sensitive.
Option Compare Text
#Region "Namespace-uri"
Option Explicit On
Option Strict On

Imports System.Data.SqlClient
Imports GarneTo
Imports GarneTo.Utilitare
Imports Garneto.ReportTools

Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.DataSourceComponents

Imports ConstraneriDateAfisare
Imports GarneTo.Utilitare.utilEdDev
#End Region


Partial Public Class frmIndicatoare
    Inherits System.Windows.Forms.Form

#Region "Declararea variabilelor"

    'lista cu coduri pastre folosita atunci cand se doreste copierea unor indicatoare/articole

#End Region 'Declararea variabilelor

#Region "Printarea retetelor"


    ''' <summary>
    ''' The question is asked only when the specs folder holds a file named collection code plus
    ''' indicator symbol plus ".htm"; with no such file, printing goes ahead without specifications
    ''' and without asking.
    ''' </summary>
    Private Sub cmnPrintRetete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnPrintRetete.Click
        Dim caleSpecificatii As String = getCaleFolderSpecificatii
        Dim numeFisier As String = CodColectieSelectata & SimbolIndicatorSelectat & ".htm"
        If IO.File.Exists(caleSpecificatii & numeFisier) = True Then

            Dim intrebare As String = "Atasati si specificatiile tehnice?"
            If MessageBox.Show(intrebare, "Intrebare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                mainPrintReteta(True)
            Else
                mainPrintReteta(False)
            End If
        Else
            mainPrintReteta(False)
        End If

    End Sub

    ''' <summary>
    ''' codNod is reset first, so a selection on any control other than the tree or the grid leaves
    ''' 0 and is then refused by the threshold check below.
    ''' </summary>
    Private Sub mainPrintReteta(ByVal vreauSpecificatii As Boolean)
        'de fiecare data initializez browser pentru a verifica
        wbSpecReteta.codNod = 0
        'determin pentru ce obiect se doreste printarea retetei
        Select Case controlSelectat.Name
            Case trvIndicatoare.Name
                wbSpecReteta.codNod = trvIndicatoare.SelectedDataSourceNode.codNod
            Case dgvExplorer.Name
                wbSpecReteta.codNod = Me(dgvExplorer.CurrentRow).codNod
        End Select
        'se vor printa retetele doar pentru resursele de nivel 1000000000000000 -norma, articol etc- sau mai jos
        If wbSpecReteta.codNod < 2000000000000000 Then
            MessageBox.Show("NU se pot tipari retetele din colectii." & vbCrLf & " Selectati indicatoare, capitole, norme sau norme compuse pentru a putea tipari!")
            Exit Sub
        End If

        ' Only codes of 2000000000000000 or more reach this point; for example, 0 from an
        ' unmatched control stops at the message above.
        printReteta(vreauSpecificatii)
    End Sub

    ''' <summary>
    ''' printReteta checks the file again; when specs are wanted it only starts navigation and
    ''' returns, so codNod must stay unchanged until the browser's DocumentCompleted handler builds
    ''' the report. Otherwise the report is built at once under a wait cursor.
    ''' </summary>
    Private Sub printReteta(ByVal vreauSpecificatii As Boolean)
        Dim caleSpecificatii As String = getCaleFolderSpecificatii
        Dim numeFisier As String = CodColectieSelectata & SimbolIndicatorSelectat & ".htm"

        'daca exista specificatii tehnice se lanseaza cu acestea
        If IO.File.Exists(caleSpecificatii & numeFisier) Then
            If vreauSpecificatii = True Then
                wbSpecReteta.Navigate(caleSpecificatii & numeFisier)
            Else
                Me.Cursor = Cursors.WaitCursor
                Me.startRaportReteta(False)
                Me.Cursor = Cursors.Default
            End If
        Else
            Me.Cursor = Cursors.WaitCursor
            startRaportReteta(False)
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Runs only after the page has loaded, so DocumentText and Document.Body are available to
    ''' startRaportReteta; any exception is shown to the user instead of leaving the event handler.
    ''' </summary>
    Private Sub wbSpecReteta_Navigated(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles wbSpecReteta.DocumentCompleted
        Me.Cursor = Cursors.WaitCursor
        Try
            startRaportReteta(True)
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & ex.StackTrace)
            MessageBox.Show(ex.Message & vbCrLf & ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Collects the variant codes and composite norm codes of the node, fills ReteteExplicitate
    ''' from one or both queries, and adds blank spec rows. It then fills in the specs when asked
    ''' and hands the dataset to the shared report viewer.
    ''' </summary>
    Private Sub startRaportReteta(ByVal cuSpecificatii As Boolean)
        'se inreaza printarea retetelor
        Dim retetevariante As String = getCoduriVariante(wbSpecReteta.codNod)
        ' Both lists empty means there is nothing to query, so the method stops with a message
        ' before any dataset is created.
        Dim retetenorme As String = getCoduriNormeCompuse(wbSpecReteta.codNod)

        Dim SqlDa As SqlDataAdapter
        Dim sql As String
        Dim dsRap As DSRapoarte
        Dim frmRep As Garneto.ReportTools.frmReportViewer
        Dim repCurent As crrRetete
        Dim repInterne As crrReteteleIntern

        If retetevariante = "" AndAlso retetenorme = "" Then
            MessageBox.Show("Resursa selectata nu are variante sau norme compuse!")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        sql = ""
        dsRap = New DSRapoarte
        SqlDa = New SqlDataAdapter

        'se ia cate sql-ul pentru variante
        If retetevariante <> "" Then
            ' Trims the list and drops one trailing comma, e.g. "12,15," becomes "12,15", before
            ' it is passed to the SQL builder.
            retetevariante = retetevariante.Trim
            If retetevariante.TrimEnd(New Char() {}).EndsWith(",") Then
                retetevariante = retetevariante.Remove(retetevariante.Length - 1, 1)
            End If
            sql = getSQLSRaportReteta(retetevariante)
            ' Each query gets its own new connection; SqlDataAdapter.Fill opens a closed
            ' connection itself and closes it afterwards. The command timeout is set equal to the
            ' connection timeout.
            SqlDa.SelectCommand = New SqlCommand(sql, New SqlConnection(utilDB.dataBaseConnectionString))
            SqlDa.SelectCommand.CommandTimeout = SqlDa.SelectCommand.Connection.ConnectionTimeout
            SqlDa.Fill(dsRap.ReteteExplicitate)
        End If


        If retetenorme <> "" Then
            ' The second fill goes into the same ReteteExplicitate table, so rows for norms are
            ' added to any rows already loaded for variants.
            sql = getSQLSRaportRetetaNorme(retetenorme)
            SqlDa.SelectCommand = New SqlCommand(sql, New SqlConnection(utilDB.dataBaseConnectionString))
            SqlDa.SelectCommand.CommandTimeout = SqlDa.SelectCommand.Connection.ConnectionTimeout
            SqlDa.Fill(dsRap.ReteteExplicitate)
        End If

        ' Both queries may return nothing even when codes exist; in that case no report is opened.
        If dsRap.ReteteExplicitate.Count = 0 Then
            MessageBox.Show("Niciuna dintre variante sau norme compuse nu are reteta!")
            Exit Sub
        End If

        'aici adaug specificatiile tehnice goale pentru a printa chiar daca nu exista specificatii tehnice completate
        Dim i As Integer
        Dim row As DSRapoarte.ReteteExplicitateRow
        ' Row 0 always adds its three symbols; later rows add a symbol only when it differs from
        ' the previous row and is not already in the table. E.g. indicators A, A, B, A add A at
        ' row 0 and B at row 2, while row 3 is skipped because A exists. The <> and lambda =
        ' comparisons ignore case.
        For i = 0 To dsRap.ReteteExplicitate.Rows.Count - 1
            row = CType(dsRap.ReteteExplicitate.Rows(i), DSRapoarte.ReteteExplicitateRow)

            If i = 0 Then
                dsRap.SpecInd.AddSpecIndRow(row.SimbolIndicator, "")
                dsRap.SpecCap.AddSpecCapRow(row.SimbolCapitol, "")
                dsRap.SpecArt.AddSpecArtRow(row.SimbolArticol, "")
            Else
                If CType(dsRap.ReteteExplicitate.Rows(i - 1), DSRapoarte.ReteteExplicitateRow).SimbolIndicator <> row.SimbolIndicator AndAlso IsNothing(dsRap.SpecInd.FindBySimbolIndicator(row.SimbolIndicator)) Then
                    dsRap.SpecInd.AddSpecIndRow(row.SimbolIndicator, "")
                End If
                If CType(dsRap.ReteteExplicitate.Rows(i - 1), DSRapoarte.ReteteExplicitateRow).SimbolCapitol <> row.SimbolCapitol AndAlso Not dsRap.SpecCap.Any(Function(c) c.SimbolCapitol = row.SimbolCapitol) Then
                    dsRap.SpecCap.AddSpecCapRow(row.SimbolCapitol, "")
                End If
                If CType(dsRap.ReteteExplicitate.Rows(i - 1), DSRapoarte.ReteteExplicitateRow).SimbolArticol <> row.SimbolArticol AndAlso Not dsRap.SpecArt.Any(Function(a) a.SimbolArticol = row.SimbolArticol) Then
                    dsRap.SpecArt.AddSpecArtRow(row.SimbolArticol, "")
                End If
            End If

        Next

        'repartizarea specificatiilor pe devize
        If cuSpecificatii Then
            ' The raw HTML is used to find the anchors and titles, and the browser's rendered body
            ' text is the text the sections are cut from.
            repartizareSpecificatii(dsRap, wbSpecReteta.DocumentText, wbSpecReteta.Document.Body.InnerText)
        End If


        ' raportRetetePdfIntern is a one-shot switch: it is cleared before use, so the next print
        ' goes back to the crrRetete report unless it is set again.
        frmRep = frmReportViewer.GetInstance
        repCurent = New crrRetete
        repInterne = New crrReteteleIntern
        If raportRetetePdfIntern Then
            raportRetetePdfIntern = False
            repInterne.SetDataSource(dsRap)
            frmRep.addReport(True, repInterne, "Generare pdf intern", -1, "retete explicitate")
        Else
            repCurent.SetDataSource(dsRap)
            frmRep.addReport(True, repCurent, "Retete", -1, "retete explicitate")
        End If

    End Sub

    ''' <summary>
    ''' The first three loops put a separator line before every occurrence of each symbol's title.
    ''' The last three cut each symbol's section from its separator to the next one. All separators
    ''' must be placed before any cutting so that each section ends where the next title begins.
    ''' E.g. "A1 x\r\nB2 y" becomes "----------------\r\nA1 x\r\n----------------\r\nB2 y".
    ''' </summary>
    Private Sub repartizareSpecificatii(ByRef dsRap As DSRapoarte, ByVal textHTML As String, ByVal textPrelucrat As String)
        'se copiaza textul din interiorul elementelor doc completat cu etichete - <b></b>
        'se pelucreaza textul prelucrat-ul 
        'se parcurg incepand dupa textul lucarat si se extrag specificatiile pe tipuri si articole 
        'e necesar 2 parcurgeri pentru a pastra ordinea numerica


        For Each Specind As DSRapoarte.SpecIndRow In dsRap.SpecInd.Rows
            Dim titlu As String = getTitlu(Specind.SimbolIndicator, textHTML)
            If titlu.Length > 0 AndAlso textPrelucrat.Contains(titlu) Then
                textPrelucrat = textPrelucrat.Replace(titlu, "----------------" & vbCrLf & titlu)
            End If
        Next

        For Each SpecCap As DSRapoarte.SpecCapRow In dsRap.SpecCap.Rows
            Dim titlu As String = getTitlu(SpecCap.SimbolCapitol, textHTML)
            If titlu.Length > 0 AndAlso textPrelucrat.Contains(titlu) Then
                textPrelucrat = textPrelucrat.Replace(titlu, "----------------" & vbCrLf & titlu)
            End If
        Next

        For Each SpecArt As DSRapoarte.SpecArtRow In dsRap.SpecArt.Rows
            Dim titlu As String = getTitlu(SpecArt.SimbolArticol, textHTML)
            If titlu.Length > 0 AndAlso textPrelucrat.Contains(titlu) Then
                textPrelucrat = textPrelucrat.Replace(titlu, "----------------" & vbCrLf & titlu)
            End If
        Next

        For Each Specind As DSRapoarte.SpecIndRow In dsRap.SpecInd.Rows
            Specind.Specificatii = getSpecificatie(Specind.SimbolIndicator, textPrelucrat, "----------------")
        Next

        For Each SpecCap As DSRapoarte.SpecCapRow In dsRap.SpecCap.Rows
            SpecCap.Specificatii = getSpecificatie(SpecCap.SimbolCapitol, textPrelucrat, "----------------")
        Next

        For Each SpecArt As DSRapoarte.SpecArtRow In dsRap.SpecArt.Rows
            SpecArt.Specificatii = getSpecificatie(SpecArt.SimbolArticol, textPrelucrat, "----------------")
        Next
    End Sub

    ''' <summary>
    ''' Returns the first word of visible text after the anchor named numeAncora, or empty when the
    ''' anchor is absent. Three spellings of the anchor tag are tried, and the largest index among
    ''' those found is used.
    ''' </summary>
    Private Function getTitlu(ByVal numeAncora As String, ByVal textHTML As String) As String
        'Cauta textul dintre etichetele <b></b>
        Dim index1 As Integer = textHTML.IndexOf("<a name=""" & numeAncora & """>")
        Dim index2 As Integer = textHTML.IndexOf("<a name=""" & numeAncora & """ id=")
        Dim index3 As Integer = textHTML.IndexOf("<a name=""" & numeAncora & """id=")

        Dim index As Integer = Math.Max(index1, index2)
        index = Math.Max(index, index3)

        If index > -1 Then
            Dim titlu As String = String.Empty
            Dim adaug As Boolean = False
            ' The search is limited to the markup between the anchor and the next "<br>" after it,
            ' or the end of the markup when there is none.
            Dim lungimeCauta As Integer = textHTML.Substring(index).IndexOf("<br>")
            If lungimeCauta < 0 Then lungimeCauta = textHTML.Length - index
            Dim textCauta As String = textHTML.Substring(index, lungimeCauta)
            ' Characters are collected only after a ">" and until the next "<". Collecting stops
            ' at the first "<", space or CR once something has been gathered. E.g. <a
            ' name="X1"><b>X1.2 Pereti</b> yields "X1.2", because the tag text and the empty text
            ' between the tags are skipped.
            For i As Integer = 0 To textCauta.Length - 1
                Select Case textCauta.Chars(i)
                    Case ">"c
                        adaug = True
                    Case "<"c
                        adaug = False
                        If titlu.Length > 0 Then
                            Return titlu
                        End If
                    Case " "c, ControlChars.Cr
                        If titlu.Length > 0 Then
                            Return titlu
                        End If
                    Case Else
                        If adaug Then
                            titlu += textCauta.Chars(i)
                        End If
                End Select
            Next
            ' Reached when the search text ends while still collecting; an empty result makes
            ' repartizareSpecificatii skip that symbol.
            Return titlu
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' The symbol must directly follow a separator and a line break and be followed by a space,
    ''' CRLF or tab, so "A1" does not match a section that starts with "A10". A section is therefore
    ''' found only when the title's first word is the symbol itself. The match is case-sensitive.
    ''' </summary>
    Private Function getSpecificatie(ByVal simbol As String, ByVal textPrelucrat As String, ByVal separator As String) As String
        'Verifica daca gasete separator + "<enter>" + simbol +  spatiu
        'Daca gaseste se incepe alipirea pana cand gaseste separatorul

        Dim index As Integer = textPrelucrat.IndexOf(separator & vbCrLf & simbol & " ")
        index = Math.Max(index, textPrelucrat.IndexOf(separator & vbCrLf & simbol & vbCrLf))
        index = Math.Max(index, textPrelucrat.IndexOf(separator & vbCrLf & simbol & vbTab))
        If index >= 0 Then
            ' Skipping only the separator leaves the result starting with CRLF and the symbol;
            ' e.g. "----------------\r\nA1 x\r\n----------------" gives "\r\nA1 x\r\n" for A1. The
            ' last section runs to the end of the text.
            index += separator.Length
            Dim index2 As Integer = textPrelucrat.Substring(index).IndexOf(separator)
            If index2 = -1 Then
                Return textPrelucrat.Substring(index)
            Else
                Return textPrelucrat.Substring(index, index2)
            End If
        Else
            Return String.Empty
        End If

    End Function
#End Region

#Region "Implementarea functionalitatii de copiere"

    ''' <summary>
    ''' Runs on the worker thread; the paste object receives the worker itself, and its returned new
    ''' code is kept in _codNouPaste for RunWorkerCompleted.
    ''' </summary>
    Private Sub bgwIndicatoare_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwIndicatoare.DoWork
        _codNouPaste = CType(e.Argument, clsPasteIndicator).start(bgwIndicatoare)
    End Sub

    Private Sub bgwIndicatoare_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwIndicatoare.ProgressChanged
        Dim item As clsPasteStructura.clsMultiProgressBarValue = CType(e.UserState, clsPasteStructura.clsMultiProgressBarValue)
        ' The progress row is found by codProgress = 1 + index / 1000000000000000, e.g. index
        ' 3000000000000000 gives row 4; the first matching row is used. The bar is refreshed so
        ' the new value is drawn.
        Dim row As ProgressBarSourceRow = CType(_dtProgress.Select("codProgress=" & (1 + item.index / 1000000000000000.0))(0), ProgressBarSourceRow)
        Try
            row(item.coloana) = item.valoare
        Catch ex As Exception

        End Try

        frmWinDoc.getUniqueInstance().MultiProgressBar1.Refresh()
    End Sub

    ''' <summary>
    ''' Errors are reported first. While _qCoduriCopy still holds codes, the next copy is started,
    ''' so the copies run one after another. Only after the last one are the tree children reloaded
    ''' (when there is no error and the new code is positive) and the form's controls enabled again.
    ''' </summary>
    Private Sub bgwIndicatoare_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwIndicatoare.RunWorkerCompleted

        If Not IsNothing(e.Error) Then
            MessageBox.Show(e.Error.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        If _qCoduriCopy.Count = 0 Then
            If IsNothing(e.Error) AndAlso _codNouPaste > 0 Then
                Me.Show()

                frmWinDoc.getUniqueInstance().MultiProgressBar1.dataSource = Nothing

                ' The parent's children are reloaded as well as the selected node's, when the
                ' selected node has a parent.
                If Not IsNothing(trvIndicatoare.SelectedNode.Parent) Then
                    Dim ds As DataSourceComponents.DSDate.TreeViewSourceRow = CType(trvIndicatoare.SelectedNode.Parent, DataSourceComponents.DataSourceTreeNode).DataSource
                    CheckAddCopii(ds.codNod.ToString, CType(ds.ImageIndex, enum_ImageIndex), True)
                End If

                Dim ds2 As DataSourceComponents.DSDate.TreeViewSourceRow = CType(trvIndicatoare.SelectedNode, DataSourceComponents.DataSourceTreeNode).DataSource
                CheckAddCopii(ds2.codNod.ToString, CType(ds2.ImageIndex, enum_ImageIndex), True)
            End If
            For Each ctrl As Control In Me.Controls
                ctrl.Enabled = True
            Next
        Else
            copiazaUrmatorulElement()
        End If
    End Sub
#End Region

#Region "Norma compusa"
    ''' <summary>
    ''' val is the node code cut down to a whole multiple of nivel_Niv0; at level nivel_Niv2 an
    ''' empty grid means the chapter has no composite norms. The editor opens only from the grid, on
    ''' a composite norm row, with the level offsets removed from the node and parent codes. The
    ''' tree case does nothing.
    ''' </summary>
    Private Sub cmnRetetaNorma_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnRetetaNorma.Click
        If trvIndicatoare.SelectedNode Is Nothing Then Exit Sub

        Dim ds As TreeViewSourceRow

        Dim val As Double = Fix(trvIndicatoare.SelectedDataSourceNode.codNod / enum_MultiploNivelTree.nivel_Niv0) * enum_MultiploNivelTree.nivel_Niv0
        Select Case val
            Case enum_MultiploNivelTree.nivel_Niv2
                If dgvExplorer.Rows.Count = 0 Then
                    MessageBox.Show("Capitolul nu are norme compuse.")
                    Exit Sub
                End If
        End Select

        Select Case controlSelectat.Name
            Case trvIndicatoare.Name

            Case dgvExplorer.Name

                If IsNothing(dgvExplorer.CurrentRow) Then Exit Sub
                If Me(dgvExplorer.CurrentRow).ImageIndex = enum_ImageIndex.NormeCompuse Then
                    ds = Me(dgvExplorer.CurrentRow)

                    Dim frmENC As frmEditareNormaCompusa
                    frmENC = frmEditareNormaCompusa.getInstance(ds.codNod - enum_MultiploNivelTree.nivel_Niv3, ds.codParinte - enum_MultiploNivelTree.nivel_Niv2, getArboreGenealogic)
                    frmENC.Show()
                    frmENC.BringToFront()
                End If
        End Select
    End Sub

    Private Sub cmnAdaugareNorma_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnAdaugareNorma.Click
        preAdaugareStructuraNoua(True)

    End Sub

    ''' <summary>
    ''' The new key comes from clsGetCod, and clsGetCod.SalvareCod runs after the connection opens
    ''' and before the insert. The id returned by the procedure is recorded with 5000000000000000
    ''' added, and the current tree node is then selected again. The connection is closed in Finally
    ''' even when the insert throws, and the exception still reaches the caller.
    ''' </summary>
    Public Function AddNormaCompusa(ByVal codArticol As Long, ByVal Denumire As String, ByVal simbol As String, ByVal UM As String) As Long
        Dim cmd As SqlCommand
        cmd = utilDB.createSProcCommand("addNormaCompusa")
        Dim idGen As New clsGetCod("NormaCompusa", "codNormaCompusa")
        cmd.Parameters.AddWithValue("@codNormaCompusa", idGen.getCod)
        cmd.Parameters.AddWithValue("@Denumire", Denumire)
        cmd.Parameters.AddWithValue("@Simbol", simbol)
        cmd.Parameters.AddWithValue("@UM", UM)
        cmd.Parameters.AddWithValue("@codArticol", codArticol)
        Try
            cmd.Connection.Open()

            clsGetCod.SalvareCod()

            Dim id As Long = CLng(cmd.ExecuteScalar)
            addResurseNouAdaugate((id + 5000000000000000).ToString)
            Dim codNod As Long = trvIndicatoare.SelectedDataSourceNode.codNod
            trvIndicatoare.selectNod(codNod, True)
            Return id
        Finally
            cmd.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Works only from the grid and only for rows with a symbol; variants open the dictionary as
    ''' Articol and composite norms as NormaCompusa. Rows with any other image index do nothing.
    ''' </summary>
    Private Sub tsmiTermeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTermeni.Click
        If _controlSelectat.Name = dgvExplorer.Name Then
            If IsNothing(dgvExplorer.CurrentRow) Then Exit Sub
            Dim id As String = Me(dgvExplorer.CurrentRow).Simbol

            If id = "" Then
                MessageBox.Show("Norma selectata nu are simbol! Nu se pot gasi termeni pentru ea!")
                Exit Sub
            End If

            Dim dc As frmDictionare

            Select Case Me(dgvExplorer.CurrentRow).ImageIndex
                Case enum_ImageIndex.Variante
                    dc = frmDictionare.getInstance(id, enum_TipResursaSelectat.Articol)
                    dc.MdiParent = MdiParent
                    dc.Show()
                    dc.BringToFront()

                Case enum_ImageIndex.NormeCompuse
                    dc = frmDictionare.getInstance(id, enum_TipResursaSelectat.NormaCompusa)
                    dc.MdiParent = MdiParent
                    dc.Show()
                    dc.BringToFront()
            End Select

        End If
    End Sub
#End Region

#Region "Functionalitate adaugare structura noua"

    ''' <summary>
    ''' Chooses the chapter under which new structures go: an indicator gets two nested new levels,
    ''' a capitol gets one, and an articol is used as it is. For any other level below the
    ''' collection, codCapitol keeps 0.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOKTree.Click
        Dim codCapitol As Long
        If Not IsNothing(trvIndicatoare.SelectedNode) Then
            Me.Cursor = Cursors.WaitCursor
            Dim nivel As Long = trvIndicatoare.GetNivel

            Select Case nivel
                Case tpNod.Colectie
                    MessageBox.Show("Alegeti un indicator, capitol sau norma", "Important", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case Else
                    Select Case nivel
                        Case tpNod.Indicator
                            codCapitol = adaugareStructNoua(adaugareStructNoua(trvIndicatoare.SelectedDataSourceNode.codNod, False), False)
                        Case tpNod.Capitol
                            codCapitol = adaugareStructNoua(trvIndicatoare.SelectedDataSourceNode.codNod, False)
                        Case tpNod.Articol
                            codCapitol = trvIndicatoare.SelectedDataSourceNode.codNod
                    End Select
                    _codCapitolTree = codCapitol

                    Dim codNorma As Long
                    Dim codNormaCopii As Long

                    Select Case _tipSalvare
                        Case TipSalvareIndicatoareCa.Copii
                            Dim j As Integer
                            ' One new structure is added for each comma-separated entry;
                            ' String.Split on "" still gives one element, so one is added. Each
                            ' code, less 4000000000000000, is stored under itself as key.
                            For j = 0 To _codVarianteSelectate.Split(","c).Length - 1
                                codNorma = adaugareStructNoua(codCapitol, False) - 4000000000000000
                                _codVarianteArtCurent.Add(codNorma, codNorma)
                            Next
                        Case TipSalvareIndicatoareCa.NormeCompuse
                            ' For composite norms a single structure is added with the flag True
                            ' and stored under key 0.
                            codNormaCopii = adaugareStructNoua(codCapitol, True)
                            _codVarianteArtCurent.Add(0, codNormaCopii)
                    End Select

                    frmIndicatoare.m_InstanceSaveAs = Nothing
                    _coduriParintiTreeAnterior = getArboreGenealogic
                    ' The picked genealogy is saved, and DialogResult returns OK to the code that
                    ' opened this form as a dialog.
                    DialogResult = Windows.Forms.DialogResult.OK
            End Select
            Me.Cursor = Cursors.Default
        Else
            frmIndicatoare.m_InstanceSaveAs = Nothing
            DialogResult = Windows.Forms.DialogResult.Cancel

        End If
    End Sub

    Private Sub btnAddGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddGrid.Click

        ' Add is accepted only for Articol or Norma levels; SelectedNode is read without a Nothing
        ' check, so a node must be selected.
        Select Case trvIndicatoare.SelectedNode.Level
            Case tpNod.Articol, tpNod.Norma
                tratareBtnAddGrid()
        End Select
    End Sub

    ''' <summary>
    ''' The grid is made the selected control before AdaugareSolicitata is raised, so handlers treat
    ''' the grid as the source of the request.
    ''' </summary>
    Private Sub tratareBtnAddGrid()
        controlSelectat = dgvExplorer
        Me.Cursor = Cursors.WaitCursor
        RaiseEvent AdaugareSolicitata()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Only a Norma node is accepted. The grid is set as the selected control so the caller reads
    ''' the choice from it.
    ''' </summary>
    Private Sub btnOKGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOKGrid.Click
        If trvIndicatoare.SelectedNode.Level = tpNod.Norma Then
            controlSelectat = dgvExplorer
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MessageBox.Show("Puteti alege doar norme!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Setting DialogResult closes a form shown with ShowDialog and returns Cancel to its caller.
    ''' </summary>
    Private Sub btnCancelGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelGrid.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
#End Region

#Region "Functionalitate cautare"

    ''' <summary>
    ''' WithEvents lets methods of this class handle the search object's events through Handles
    ''' clauses.
    ''' </summary>
    Private WithEvents _obCautare As clsCautare

#End Region 'Functionalitate cautare

End Class
