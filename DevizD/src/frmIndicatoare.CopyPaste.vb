' Handles the form's keyboard shortcuts and the cut, copy and paste of nodes from the tree and the
' grid, and builds a recipe report query. Each node code packs a type prefix times 10^15 plus a
' record key. Cut and copy put the selected codes in _coduriCopy and fill the shared clipboard
' with items typed by that prefix. Paste queues the codes in _qCoduriCopy and passes them one at a
' time to copiazaUrmatorulElement. There a cut rewrites parent keys with UPDATE statements and
' recurses to the next code, while a copy deletes the rows from the tree sources, disables the
' form and starts bgwIndicatoare. Option Compare Text makes the string comparisons here
' case-insensitive, including those on control names, table names and the key ID strings.
Option Compare Text

Imports System.Windows.Forms
Imports System.Globalization
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents.DSDate
Imports Garneto.ClipboardValues
Imports System.Data.SqlClient
Imports GarneTo.FormatareControale

Partial Public Class frmIndicatoare
    Inherits System.Windows.Forms.Form

#Region "proprietati"
#End Region

    ''' <summary>
    ''' Runs before the focused control gets the key. Tab moves controlSelectat from ColapPanel1 to
    ''' trvIndicatoare, then to dgvExplorer, then back to ColapPanel1, and returns True so the key
    ''' is consumed. Any key not handled here reaches MyBase.ProcessCmdKey at the end.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Select Case keyData
            Case Keys.Enter
                Select Case controlSelectat.Name
                    Case ColapPanel1.Name
                        controlSelectat = ColapPanel1
                        Return True
                    ' Enter in the grid matches this case but does nothing here, so it continues
                    ' to the base call below.
                    Case dgvExplorer.Name
                End Select
            Case Keys.Tab
                Select Case controlSelectat.Name
                    Case ColapPanel1.Name
                        controlSelectat = trvIndicatoare
                        Return True
                    Case dgvExplorer.Name
                        controlSelectat = ColapPanel1
                        Return True
                    Case trvIndicatoare.Name
                        controlSelectat = dgvExplorer
                        Return True
                End Select
            Case Keys.F10
                ' F10 runs the search handler directly, with a new sender and empty event
                ' arguments.
                controlCautare_Click(New Object, New EventArgs)
                Return True
            Case Keys.Decimal
                ' The keypad decimal key is replaced by the current culture's separator, so a
                ' culture that uses a comma gets a comma.
                SendKeys.Send(CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                Return True
        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

#Region "Cut / Copy / Paste"
    Friend Sub cmnCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnCut.Click
        If controlSelectat Is trvIndicatoare Then
            ' The second button (No) is the default, so pressing Enter on the prompt cancels the
            ' cut.
            Dim dialogRes As DialogResult = MessageBox.Show("Sunteti sigur ca doriti stergere " & tipClicuit(False, False, False) & "?", "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If dialogRes = Windows.Forms.DialogResult.No Then
                Return
            End If
        ElseIf controlSelectat Is dgvExplorer Then
            Dim nRows As Integer = dgvExplorer.SelectedRows.Count
            Dim dialogRes As DialogResult = MessageBox.Show("Sunteti sigur ca doriti stergerea a " & nRows & " " & tipClicuit(False, True, False) & "?", "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If dialogRes = Windows.Forms.DialogResult.No Then
                Return
            End If
        End If

        ' A cut only marks the clipboard; nothing moves until paste, where the cut path re-parents
        ' the records.
        copyToClipboard(True)
    End Sub

    Friend Sub cmnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnCopy.Click
        copyToClipboard(False)
    End Sub

    Private Sub copyToClipboard(ByVal cuStergere As Boolean)
        ' Paste stays disabled unless a copyable selection below enables it again for this source.
        clsCopyPaste.disableAllPaste()

        _coduriCopy.Clear()

        Select Case controlSelectat.Name
            Case trvIndicatoare.Name
                ' The code is recorded before the level check. A level 0 or 1 node therefore
                ' leaves its code in _coduriCopy while the clipboard stays empty and paste stays
                ' disabled.
                Dim codCopy As Long = trvIndicatoare.SelectedDataSourceNode.codNod
                _coduriCopy.Add(codCopy)

                ' The clipboard item gets the codNodReal form of the code, while _coduriCopy keeps
                ' the raw tree code that paste uses.
                Dim codCuplu As Long = codNodReal(codCopy)
                With ClipboardComponents.getClipboard
                    .clearClipboard()

                    If cuStergere Then
                        .TipCopiere = ConstanteClipboardValues.TipCopiere.cut
                    Else
                        .TipCopiere = ConstanteClipboardValues.TipCopiere.copy
                    End If
                    .SursaCopiere = ConstanteClipboardValues.SursaResursaCopiata.Indicatoare

                    ' Level 2 nodes go on the clipboard as articles and level 3 nodes as variants.
                    ' Deeper levels add no item but still reach the enable call below.
                    Select Case trvIndicatoare.SelectedNode.Level
                        Case 0
                            Exit Sub 'nodurile de pe primele niveluri nu se pot copia
                        Case 1
                            Exit Sub 'nodurile de pe primele niveluri nu se pot copia
                        Case 2
                            .Add(New ArticolResursaSursaClipboardItem(enum_TipResursaSelectat.Articole, codCuplu))
                        Case 3
                            .Add(New ArticolResursaSursaClipboardItem(enum_TipResursaSelectat.Variante, codCuplu))
                    End Select
                    clsCopyPaste.enablePasteBySource(ConstanteClipboardValues.SursaResursaCopiata.Indicatoare)
                End With

            Case dgvExplorer.Name
                With ClipboardComponents.getClipboard
                    .clearClipboard()

                    If cuStergere Then
                        .TipCopiere = ConstanteClipboardValues.TipCopiere.cut
                    Else
                        .TipCopiere = ConstanteClipboardValues.TipCopiere.copy
                    End If
                    .SursaCopiere = ConstanteClipboardValues.SursaResursaCopiata.Indicatoare

                    ' Each selected row adds its raw code to _coduriCopy; only prefixes 2 to 5
                    ' also add a clipboard item.
                    For Each row As DataGridViewRow In utilControale.randuriCuSelectie(dgvExplorer)
                        Dim codCopy As Long = row.Cells(dgcolCod.Name).Value
                        _coduriCopy.Add(codCopy)

                        Dim codCuplu As Long
                        ' Dividing by 10^15, truncating and scaling back isolates the prefix. For
                        ' example, 3000000000000042 gives 3.000000000000042, Fix gives 3, the case
                        ' is 3000000000000000, and codCuplu 42 is stored as a variant.
                        Select Case Fix(codCopy / 1000000000000000.0) * 1000000000000000

                            Case 2000000000000000
                                codCuplu = codCopy - 2000000000000000
                                .Add(New ArticolResursaSursaClipboardItem(enum_TipResursaSelectat.Articole, codCuplu))
                            Case 3000000000000000
                                codCuplu = codCopy - 3000000000000000
                                .Add(New ArticolResursaSursaClipboardItem(enum_TipResursaSelectat.Variante, codCuplu))
                            Case 4000000000000000
                                codCuplu = codCopy - 4000000000000000
                                .Add(New ArticolResursaSursaClipboardItem(enum_TipResursaSelectat.TastaCapitol, codCuplu))
                            Case 5000000000000000
                                codCuplu = codCopy - 5000000000000000
                                .Add(New ArticolResursaSursaClipboardItem(enum_TipResursaSelectat.Subcapitol, codCuplu))
                        End Select
                        ' Paste is enabled inside the loop, so a grid with no selected rows leaves
                        ' paste disabled.
                        clsCopyPaste.enablePasteBySource(ConstanteClipboardValues.SursaResursaCopiata.Indicatoare)
                    Next
                End With
        End Select
    End Sub

    Friend Sub cmnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnPaste.Click
        ' Paste is refused unless the selected collection is 1 or the key ID string equals one of
        ' the two listed values.
        If CodColectieSelectata <> 1 AndAlso _
                clsFormatareCelulaGrid.getID_HASPString <> "934504003" AndAlso _
                clsFormatareCelulaGrid.getID_HASPString <> "2020221449" Then
            MessageBox.Show("Puteti copia / muta doar in colectia de norme proprii.", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' Codes are queued in copy order. _coduriCopy is not cleared, but paste is disabled right
        ' after, so pasting again needs a new cut or copy.
        For Each codCopy As Long In _coduriCopy
            _qCoduriCopy.Enqueue(codCopy)
        Next
        copiazaUrmatorulElement()
        clsCopyPaste.disableAllPaste()
    End Sub

    Private Sub copiazaUrmatorulElement()
        If Not IsNothing(_qCoduriCopy.Peek()) Then
            'am codul resursei care trebuie copiat
            Dim cod As Long = _qCoduriCopy.Dequeue()

            'construiesc progressBarul
            _dtProgress = New ProgressBarSourceDataTable
            ' Stages run from one above the code's prefix up to 6. Prefix 2 gives stages 3 to 6
            ' (Capitol, Varianta twice, Reteta), prefix 5 gives only stage 6, and prefix 6 or
            ' higher gives no rows.
            For iEtapa As Long = CLng(Fix(cod / 1000000000000000.0)) + 1 To 6
                Select Case iEtapa
                    Case 3
                        _dtProgress.AddProgressBarSourceRow(iEtapa, 20, "Capitol", 150, 0, 0, 100, "Green", "Silver")
                    Case 4 To 5
                        _dtProgress.AddProgressBarSourceRow(iEtapa, 20, "Varianta", 150, 0, 0, 100, "Green", "Silver")
                    Case 6
                        _dtProgress.AddProgressBarSourceRow(iEtapa, 20, "Reteta", 150, 0, 0, 100, "Green", "Silver")
                End Select
            Next
            frmWinDoc.getUniqueInstance().MultiProgressBar1.dataSource = _dtProgress

            'determin tipul current al copiei din lista
            If _dtList.Select("codNod=" & cod).GetUpperBound(0) > -1 Then
                ' The first _dtList row with this code decides the kind of node being copied.
                Dim r As TreeViewSourceRow = _dtList.Select("codNod=" & cod)(0)
                Dim tipCurent As Integer = 1
                ' Image index 5 sets tipCurent to 2, so the paste position code gets 2·10^15 added
                ' instead of 10^15.
                If CInt(r.ImageIndex) = 5 Then tipCurent = 2

                'calculez codul nodului cu valorile initiale
                'codul Norma Solicitant
                Dim codNS As Long = CLng(Fix(cod / 1000000000000000.0)) * 1000000000000000
                'codul resursei
                Dim codR As Long = cod - codNS

                'codul pozitiei de paste
                Dim codP As Long = trvIndicatoare.SelectedDataSourceNode.codNod - codNS + tipCurent * 1000000000000000


                ' Example: copying 3000000000000042 onto the selected node 2000000000000007 with
                ' tipCurent 1 gives codNS 3000000000000000 and codR 42. codP is then
                ' 2000000000000007 − 3000000000000000 + 1000000000000000 = 7.
                Dim clipboard As ClipboardComponents = ClipboardComponents.getClipboard
                ' r1 may be absent from the tree's own source, hence its null checks. r2 comes
                ' from _dtList, where this same code was just found.
                Dim r1 As TreeViewSourceRow = trvIndicatoare.DataSource.FindBycodNod(codR + codNS)
                Dim r2 As TreeViewSourceRow = _dtList.FindBycodNod(codR + codNS)
                Select Case clipboard.TipCopiere
                    Case ConstanteClipboardValues.TipCopiere.cut
                        ' A cut first re-parents both rows in memory to the selected node.
                        Dim codNodParinte As Long = trvIndicatoare.SelectedDataSourceNode.codNod
                        If Not IsNothing(r1) Then r1.codParinte = codNodParinte
                        r2.codParinte = codNodParinte
                        ' The table name comes from the type prefix. Variante and NormaCompusa
                        ' rows are attached to the article returned by checkAddArticol; other
                        ' tables get their foreign key set directly to codP.
                        Dim numeTabela As String = getNumeTabela(codNS, False)
                        Dim str As String

                        Select Case numeTabela
                            Case "Variante", "NormaCompusa"
                                Dim cmd As New SqlClient.SqlCommand
                                cmd.Connection = New SqlConnection(utilDB.dataBaseConnectionString)
                                cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
                                cmd.Connection.Open()
                                ' checkAddArticol works through this cmd and its transaction, so
                                ' its changes are committed or rolled back as one unit.
                                cmd.Transaction = cmd.Connection.BeginTransaction
                                Dim newCod As Long = -1
                                Try
                                    newCod = checkAddArticol(codP, cmd)

                                    cmd.Transaction.Commit()
                                Catch ex As Exception
                                    cmd.Transaction.Rollback()
                                    MessageBox.Show(ex.Message & vbCrLf & ex.StackTrace, "Eroare Paste", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    frmWinDoc.getUniqueInstance().MultiProgressBar1.dataSource = Nothing
                                    _qCoduriCopy.Clear()
                                    Exit Sub
                                Finally
                                    cmd.Connection.Close()
                                End Try

                                Dim numeCheiePrimara As String = getNumeCheiePrimara(numeTabela)
                                ' Keys are concatenated as numbers, and the record is pointed at
                                ' the article code newCod.
                                str = "UPDATE    " & numeTabela & vbCrLf _
                                        & "SET              codArticol = " & newCod & vbCrLf _
                                        & "WHERE     " & numeTabela & "." & numeCheiePrimara & " = " & codR

                            Case Else
                                Dim numeCheiePrimara As String = getNumeCheiePrimara(numeTabela)
                                Dim numeCheieStraina As String = getNumeCheieStraina(numeTabela)

                                str = "UPDATE " & numeTabela & " SET " & numeCheieStraina & " = " & codP & " WHERE " & numeCheiePrimara & " = " & codR
                        End Select

                        ' This UPDATE runs after the transaction above has been committed and its
                        ' connection closed, so it is not part of that transaction.
                        utilDB.executeNonQuery(str)

                        ' Remaining cut codes are handled by recursion, so call depth grows with
                        ' the number of codes and the progress bar is cleared only as the calls
                        ' unwind.
                        If _qCoduriCopy.Count > 0 Then
                            copiazaUrmatorulElement()
                        End If

                        frmWinDoc.getUniqueInstance().MultiProgressBar1.dataSource = Nothing
                        Exit Sub

                    ' Copy falls through to the deletion below. Any other clipboard type returns
                    ' without changing the rest of the queue.
                    Case ConstanteClipboardValues.TipCopiere.copy
                    Case Else
                        Exit Sub
                End Select

                ' For a copy, the rows are removed from both tree sources before the background
                ' work starts.
                If Not IsNothing(r1) Then r1.Delete()
                If Not IsNothing(r2) Then r2.Delete()

                Dim cod1 As New clsPasteIndicator(codNS, codR, codP)
                ' The form's top-level controls stay disabled while bgwIndicatoare runs. Unlike
                ' the cut path, this path dequeues no further code.
                For Each c As Control In Me.Controls
                    c.Enabled = False
                Next
                bgwIndicatoare.RunWorkerAsync(cod1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Hides the specification panel together with its splitter.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        panSpecificatii.Visible = False
        Splitter3.Visible = False
    End Sub
#End Region

#Region "Utile"
    ''' <summary>
    ''' Builds, but does not run, a query listing the recipe lines of the given variants, each with
    ''' the symbols and names of its indicator, chapter, article and variant.
    ''' </summary>
    Public Function getSQLSRaportReteta( _
            ByVal coduriVariante As String) As String
        ' The codes are inserted verbatim into IN(...), so the caller must pass a non-empty,
        ' comma-separated list of numeric codes, such as 12,15.
        Dim predicat As String = "VarianteReteta.codVarianta IN(" & coduriVariante & ")"

        ' Combines the five Link_Variante_* tables. Each branch tags its rows with a short label
        ' and a Tip from 1 to 5, which the final ORDER BY uses after Pozitie.
        Dim sqlRetete As String = _
"   SELECT Link_Variante_Material.codVarianta, Link_Variante_Material.Pozitie, MaterialTehnologic.codEx AS cod, " & vbCrLf & _
"       'Mat' AS TipResursa, 1 AS Tip, MaterialTehnologic.Denumire, Link_Variante_Material.Cantitate, MaterialTehnologic.UM" & vbCrLf & _
"   FROM Link_Variante_Material INNER JOIN MaterialTehnologic ON Link_Variante_Material.CodMaterial = MaterialTehnologic.codMaterial" & vbCrLf & _
" UNION ALL" & vbCrLf & _
"   SELECT Link_Variante_Manopera.codVarianta, Link_Variante_Manopera.Pozitie, Manopera.codEx AS cod, " & vbCrLf & _
"       'Man.' AS TipResursa, 2 AS Tip, Manopera.Denumire, Link_Variante_Manopera.Cantitate, Manopera.UM" & vbCrLf & _
"   FROM Link_Variante_Manopera INNER JOIN Manopera ON Link_Variante_Manopera.CodManopera = Manopera.codManopera" & vbCrLf & _
" UNION ALL" & vbCrLf & _
"   SELECT Link_Variante_Utilaj.codVarianta, Link_Variante_Utilaj.Pozitie, Utilaj.codEx AS cod, " & vbCrLf & _
"       'Ut.' AS TipResursa, 3 AS Tip, Utilaj.Denumire, Link_Variante_Utilaj.Cantitate, Utilaj.UM" & vbCrLf & _
"   FROM Link_Variante_Utilaj INNER JOIN Utilaj ON Link_Variante_Utilaj.CodUtilaj = Utilaj.codUtilaj" & vbCrLf & _
" UNION ALL" & vbCrLf & _
"   SELECT Link_Variante_Transport.codVarianta, Link_Variante_Transport.Pozitie, Transport.codEx AS cod, " & vbCrLf & _
"       'Transp.' AS TipResursa, 4 AS Tip, Transport.Denumire, Link_Variante_Transport.Cantitate, Transport.UM" & vbCrLf & _
"   FROM Link_Variante_Transport INNER JOIN Transport ON Link_Variante_Transport.CodTransport = Transport.codTransport" & vbCrLf & _
" UNION ALL" & vbCrLf & _
"   SELECT Link_Variante_ListaResurse.codVarianta, Link_Variante_ListaResurse.Pozitie, ListaResurse.codEx AS cod, " & vbCrLf & _
"       'Lista' AS TipResursa, 5 AS Tip, ListaResurse.Denumire, Link_Variante_ListaResurse.Cantitate, ListaResurse.UM" & vbCrLf & _
"   FROM Link_Variante_ListaResurse INNER JOIN ListaResurse ON Link_Variante_ListaResurse.CodListaResurse = ListaResurse.codListaResurse"

        ' Follows each variant up through Articole and Capitole to Indicatoare to collect the
        ' symbols and names of its hierarchy.
        Dim sqlSimboluri As String = _
"   SELECT Variante.codVarianta, Indicatoare.Simbol AS SimbolIndicator, Capitole.Simbol AS SimbolCapitol,  " & vbCrLf & _
"       Articole.Simbol AS SimbolArticol, Variante.Simbol AS SimbolVarianta, " & vbCrLf & _
"       Indicatoare.Denumire AS Indicator, Capitole.Denumire AS Capitol, Articole.Denumire AS Articol, " & vbCrLf & _
"       Variante.Denumire AS Varianta, Variante.Um AS UMArt" & vbCrLf & _
"   FROM Variante INNER JOIN" & vbCrLf & _
"       Articole ON Variante.codArticol = Articole.codArticol INNER JOIN" & vbCrLf & _
"       Capitole ON Articole.codCapitol = Capitole.codCapitol INNER JOIN" & vbCrLf & _
"       Indicatoare ON Capitole.codIndicator = Indicatoare.codIndicator"

        ' Joins the two subqueries on codVarianta, filters with predicat, and sorts first by the
        ' hierarchy symbols and names, then by recipe position, Tip and resource code.
        Dim sqlReset As String = _
"   SELECT VarianteReteta.codVarianta, VarianteReteta.SimbolIndicator, VarianteReteta.SimbolCapitol, VarianteReteta.SimbolArticol, " & vbCrLf & _
"       VarianteReteta.SimbolVarianta, VarianteReteta.Indicator, VarianteReteta.Capitol, VarianteReteta.Articol, " & vbCrLf & _
"       VarianteReteta.Varianta, VarianteReteta.UMArt, Reteta.Pozitie, Reteta.cod, Reteta.TipResursa, " & vbCrLf & _
"       Reteta.Denumire, Reteta.Cantitate, Reteta.UM" & vbCrLf & _
"   FROM " & vbCrLf & _
"       (" & vbCrLf & _
"           " & sqlSimboluri & vbCrLf & _
"       ) AS VarianteReteta INNER JOIN (" & vbCrLf & _
"           " & sqlRetete & vbCrLf & _
"       ) AS Reteta ON VarianteReteta.codVarianta=Reteta.codVarianta" & vbCrLf & _
"   WHERE " & predicat & vbCrLf & _
"   ORDER BY VarianteReteta.SimbolIndicator, VarianteReteta.SimbolCapitol, VarianteReteta.SimbolArticol, " & vbCrLf & _
"       VarianteReteta.SimbolVarianta, VarianteReteta.Indicator, VarianteReteta.Capitol, VarianteReteta.Articol, " & vbCrLf & _
"       VarianteReteta.Varianta, VarianteReteta.UMArt, Reteta.Pozitie, Reteta.Tip, Reteta.cod, " & vbCrLf & _
"       Reteta.Denumire, Reteta.Cantitate, Reteta.UM"

        Return sqlReset
    End Function
#End Region

End Class
