' Shared helpers for Windows Forms grids, list views and combo boxes. They move the current cell
' on a right click, select rows by key value, index or last position, and resize columns. They
' collect the rows or cells the user has selected and write one value into selected cells. They
' also shift a block of adjacent rows up or down by a numeric position field. The selection
' helpers are the common base: mutaPozitie gets its rows from randuriCuSelectie, and
' selectLiniiInGrid builds on selectLinieInGrid. The methods keep no state of their own and work
' only on the control or DataTable passed in.
Imports System.Windows.Forms
Public Class utilControale
    ''' <summary>
    ''' Spreading levels for EditareSelectie and EditareSelectieVeki. Selectie and ToateLunile share
    ''' the value 2 with ToateColoanele, so every Select Case or comparison treats them exactly like
    ''' ToateColoanele. FaraRaspandire matches no branch in either editor, so nothing is written.
    ''' </summary>
    Public Enum NivelRaspandire
        ColoanaCurenta = 0
        ColoaneReadWrite = 1
        ToateColoanele = 2
        FaraRaspandire = 3
        Selectie = ToateColoanele
        ToateLunile = ToateColoanele
    End Enum

#Region "Mouse handling"
    ''' <summary>
    ''' Meant for a MouseDown or MouseClick handler. If the clicked cell is not already selected, it
    ''' becomes the current cell, so a context menu acts on the row under the mouse. A click on a
    ''' cell that is already selected leaves a multi-cell selection as it is. Clicks on headers or
    ''' empty space are ignored.
    ''' </summary>
    Public Shared Sub DataGridViewClicDreapta(ByRef sender As Object, ByRef e As MouseEventArgs)
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)
        If dgv.RowCount > 0 Then
            Dim hti As DataGridView.HitTestInfo = dgv.HitTest(e.X, e.Y)
            Select Case hti.Type
                Case DataGridViewHitTestType.Cell
                    Try
                        If dgv.Rows(hti.RowIndex).Cells(hti.ColumnIndex).Selected = False Then
                            ' Setting CurrentCell throws InvalidOperationException when the grid
                            ' cannot leave the current cell, for example when a pending edit
                            ' cannot be committed. In that case the click simply changes nothing.
                            dgv.CurrentCell = dgv.Rows(hti.RowIndex).Cells(hti.ColumnIndex)
                        End If
                    Catch ex As InvalidOperationException
                        ' nu se intampla nimic in cazul in care nu poate selecta Celula
                    End Try

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Same idea for the older DataGrid control, which only tracks a current row. HitTest returns
    ''' Row = -1 outside the data rows, so those clicks leave the position unchanged.
    ''' </summary>
    Public Shared Sub DataGridClicDreapta(ByRef sender As Object, ByRef e As MouseEventArgs)
        Dim dg As DataGrid = DirectCast(sender, DataGrid)
        Try

            Dim hti As DataGrid.HitTestInfo = dg.HitTest(e.X, e.Y)
            If hti.Row > -1 Then
                dg.CurrentRowIndex = hti.Row
            End If
        Catch ex As Exception
            ' nu trebuie sa faca nimic
            ' se intampla mai rar ca tasta stanga sa fie apasata mai repede si el nu poate sa identifice informatiile
            ' specifice pe care la trimis pe mesaj
        End Try

    End Sub

#End Region

#Region "Selecteaza inregistrarea"
    ''' <summary> Selecteaza in grid o inregistrare
    ''' </summary>
    ''' <param name="dgv">grid-ul in care se face selectia</param>
    ''' <param name="numeCheiePrimara">numele coloanei care contine ID-ul tabelului (cheia primara)</param>
    Public Shared Sub selectLinieInGrid(ByVal dgv As DataGridView, ByVal numeCheiePrimara As String, ByVal valoareId As Long, ByVal cuMesajLaEsec As Boolean)
        ' The key column is found by its DataPropertyName, the bound field, not by its Name. The
        ' first row whose key converts to valoareId with CLng becomes current. Each key cell on
        ' the way must convert to Long. The two flags are set when the column and the row are
        ' found; only then do the failure messages stay silent.
        If dgv.ColumnCount > 0 Then
            Dim eroareColoana As Boolean = False
            Dim eroareInregistrare As Boolean = False

            For Each dgvc As DataGridViewColumn In dgv.Columns
                If dgvc.DataPropertyName = numeCheiePrimara Then
                    For Each dgvr As DataGridViewRow In dgv.Rows
                        If CLng(dgvr.Cells(dgvc.Name).Value) = valoareId Then
                            ' CurrentCell can only be set to a cell in a visible column, so the
                            ' first visible column of the matching row is used. If no column is
                            ' visible, the row is not selected and counts as not found.
                            For Each col As DataGridViewColumn In dgv.Columns
                                If col.Visible Then
                                    dgv.CurrentCell = dgvr.Cells(col.Name)
                                    dgvr.Selected = True
                                    eroareInregistrare = True
                                    Exit For
                                End If
                            Next
                            Exit For
                        End If
                    Next
                    eroareColoana = True
                    Exit For
                End If
            Next
            If cuMesajLaEsec Then
                If Not eroareColoana Then
                    MessageBox.Show("Nu se poate selecta in grid deoarece acesta nu contine cheia primara a tabelei primite", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ElseIf Not eroareInregistrare Then
                    MessageBox.Show("Nu se poate selecta in grid deoarece acesta nu contine inregistrarea cautata", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Moves to row indexNou and keeps the current column. The check on CurrentRow also guarantees
    ''' that CurrentCell is not Nothing on the next line. Indexes outside 0 to RowCount - 1 are
    ''' silently ignored.
    ''' </summary>
    Public Shared Sub selectLinieInGrid(ByVal dgv As DataGridView, ByVal indexNou As Integer)
        If Not IsNothing(dgv.CurrentRow) AndAlso indexNou >= 0 AndAlso indexNou <= dgv.RowCount - 1 Then
            dgv.CurrentCell = dgv.Rows(indexNou).Cells(dgv.CurrentCell.ColumnIndex)
        End If
    End Sub
#End Region

#Region "Selecteaza liniile"
    ''' <summary>
    ''' The first code is made current through selectLinieInGrid with messages turned off. Then
    ''' every row whose key is in listaCoduri is marked Selected, so codes missing from the grid are
    ''' just skipped. Key cells are converted with CType to Long, so a cell that cannot convert will
    ''' throw.
    ''' </summary>
    Public Shared Sub selectLiniiInGrid(ByVal dgv As DataGridView, ByVal numeCheiePrimara As String, ByVal listaCoduri As List(Of Long))
        If listaCoduri.Count = 0 Then
            MsgBox("Lista de coduri este goala")
            Exit Sub
        End If
        selectLinieInGrid(dgv, numeCheiePrimara, listaCoduri(0), False)
        For Each col As DataGridViewColumn In dgv.Columns
            If col.DataPropertyName = numeCheiePrimara Then
                For Each row As DataGridViewRow In dgv.Rows
                    If listaCoduri.Contains(CType(row.Cells(col.Name).Value, Long)) Then
                        row.Selected = True
                    End If
                Next
                Exit For
            End If
        Next
    End Sub
#End Region

    ''' <summary>
    ''' With AllowUserToAddRows on, RowCount includes the new-row placeholder, so that placeholder
    ''' is the row selected. The first visible column is used because CurrentCell cannot be set to a
    ''' hidden cell.
    ''' </summary>
    Public Shared Sub selectLastLineInGrid(ByRef dgv As DataGridViewExport)
        If dgv.RowCount > 0 Then
            For Each col As DataGridViewColumn In dgv.Columns
                If col.Visible Then
                    dgv.CurrentCell = dgv.Rows(dgv.RowCount - 1).Cells(col.Index)
                    dgv.Rows(dgv.RowCount - 1).Selected = True
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The given column is used only when it belongs to this grid. Otherwise the call falls back to
    ''' the first visible column. This path sets CurrentCell without explicitly marking the row
    ''' Selected.
    ''' </summary>
    Public Shared Sub selectLastLineInGrid(ByRef dgv As DataGridViewExport, ByVal Coloana As DataGridViewColumn)
        If dgv.RowCount > 0 Then
            If dgv.Columns.Contains(Coloana) Then
                dgv.CurrentCell = dgv.Rows(dgv.RowCount - 1).Cells(Coloana.Name)
            Else
                selectLastLineInGrid(dgv)
            End If
        End If
    End Sub

#Region "Seteaza latimea coloanelor"
    ''' <summary>
    ''' Seteaza latimea coloanelor in ordinea in care sunt enumerate si le seteaza automat dimensiunea
    ''' </summary>
    ''' <param name="Grid">Gridul in care se face setarea</param>
    ''' <param name="numeColoane">numele coloanelor pentru care se aplica afisarea automata sau in care coloanele sunt exceptie</param>
    ''' <param name="coloaneleSuntExceptii">true=toate coloanele in afara celor trimise in lista vor fi setate
    ''' false=numai coloanele trimise in lista vor fi setate</param>
    Public Shared Sub SetColumnWidth(ByRef Grid As DataGridViewExport, ByVal numeColoane As List(Of String), ByVal coloaneleSuntExceptii As Boolean)
        ' Xor picks the columns. With coloaneleSuntExceptii = True, only columns not in the list
        ' are resized; with False, only listed columns are. For example, with list {"Nume"} and
        ' True, every column except Nume is sized to its content. AutoResizeColumn is a one-time
        ' resize and does not change the column's AutoSizeMode.
        For Each dgvc As DataGridViewColumn In Grid.Columns
            If coloaneleSuntExceptii Xor numeColoane.Contains(dgvc.Name) Then
                Grid.AutoResizeColumn(dgvc.Index, DataGridViewAutoSizeColumnMode.AllCells)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shortcut: the listed columns are exceptions, and all other columns are auto-sized.
    ''' </summary>
    Public Shared Sub SetColumnWidth(ByRef Grid As DataGridViewExport, ByVal numeColoaneExceptie As List(Of String))
        SetColumnWidth(Grid, numeColoaneExceptie, True)
    End Sub

    ''' <summary>
    ''' Single-name shortcut: every column except numeColoanaExceptie is auto-sized.
    ''' </summary>
    Public Shared Sub SetColumnWidth(ByRef Grid As DataGridViewExport, ByVal numeColoanaExceptie As String)
        Dim numeColoane As New List(Of String)
        numeColoane.Add(numeColoanaExceptie)
        SetColumnWidth(Grid, numeColoane, True)
    End Sub

    Public Shared Sub SetColumnFillWidth(ByRef Grid As DataGridViewExport, ByRef coloana As DataGridViewColumn)
        ' Fill mode is switched on just long enough for the grid to compute the width the column
        ' would take. That width is read and kept. Setting NotSet and writing the width back pins
        ' it, so the column no longer grows or shrinks with the grid.
        coloana.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Dim latime As Integer = coloana.Width

        coloana.AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
        coloana.Width = latime
    End Sub
#End Region

#Region "Randuri cu selectie"
    ''' <summary>
    ''' Intoarce o lista cu liniile selectate.  
    ''' Se ia in considerare si selectia din pozitia cont curent, pe linia curenta, daca acesta exista
    ''' </summary>
    ''' <remarks>Din celule selectate pun randurile pentru ca altfel, daca selectia e pe col 1,3,5 nu va gaasi randurile corespunzatoare</remarks>
    Public Shared Function randuriCuSelectie(ByVal dgv As DataGridView) As List(Of DataGridViewRow)
        ' The sources are tried in order: full-row selection, then two or more selected cells,
        ' then the current row. Full rows are gathered by walking dgv.Rows, so they come back in
        ' grid order. A single selected cell falls through to CurrentRow. The result is empty only
        ' when there is no current row.
        Dim rows As List(Of DataGridViewRow) = New List(Of DataGridViewRow)
        If dgv.SelectedRows.Count > 0 Then
            For Each dgvr As DataGridViewRow In dgv.Rows
                If dgvr.Selected Then
                    rows.Add(dgvr)
                End If
            Next
        ElseIf dgv.SelectedCells.Count >= 2 Then
            ' Each row is added once, however many of its cells are selected. For example, cells
            ' in columns 1, 3 and 5 of rows 2 and 4 give rows 2 and 4. They come back in the order
            ' SelectedCells yields them.
            For Each dgvc As DataGridViewCell In dgv.SelectedCells
                If Not rows.Contains(dgvc.OwningRow) Then
                    rows.Add(dgvc.OwningRow)
                End If
            Next
        Else
            If Not IsNothing(dgv.CurrentRow) Then
                rows.Add(dgv.CurrentRow)
            End If
        End If
        Return rows
    End Function

    ''' <summary>
    ''' Intoarce o lista cu liniile selectate.  
    ''' </summary>
    ''' <remarks>Din celule selectate pun randurile pentru ca altfel, daca selectia e pe col 1,3,5 nu va gaasi randurile corespunzatoare</remarks>
    Public Shared Function randuriCuSelectie_Toate(ByVal dgv As DataGridView, ByVal liniiSelectate As Boolean) As List(Of DataGridViewRow)
        ' With liniiSelectate = False, every row in dgv.Rows is returned, including the new-row
        ' placeholder if the grid shows one. With True, the rules match randuriCuSelectie.
        Dim rows As List(Of DataGridViewRow) = New List(Of DataGridViewRow)
        If liniiSelectate Then
            If dgv.SelectedRows.Count > 0 Then
                For Each dgvr As DataGridViewRow In dgv.Rows
                    If dgvr.Selected Then
                        rows.Add(dgvr)
                    End If
                Next
            ElseIf dgv.SelectedCells.Count >= 2 Then
                For Each dgvc As DataGridViewCell In dgv.SelectedCells
                    If Not rows.Contains(dgvc.OwningRow) Then
                        rows.Add(dgvc.OwningRow)
                    End If
                Next
            Else
                If Not IsNothing(dgv.CurrentRow) Then
                    rows.Add(dgv.CurrentRow)
                End If
            End If
        Else
            For Each dgvr As DataGridViewRow In dgv.Rows
                rows.Add(dgvr)
            Next
        End If

        Return rows
    End Function

    ''' <summary>
    ''' Groups the selected cells by row. Read-only cells are left out, so a row whose selected
    ''' cells are all read-only does not appear as a key. The cell lists follow SelectedCells order.
    ''' </summary>
    Public Shared Function randuriCeluleSelectate(ByVal dgv As DataGridView) As Dictionary(Of DataGridViewRow, List(Of DataGridViewCell))
        Dim celule As New Dictionary(Of DataGridViewRow, List(Of DataGridViewCell))
        Dim dgvr As DataGridViewRow
        For Each dgvc As DataGridViewCell In dgv.SelectedCells
            If Not dgvc.ReadOnly Then
                dgvr = dgvc.OwningRow
                If celule.ContainsKey(dgvr) Then
                    celule(dgvr).Add(dgvc)
                Else
                    Dim lcel As New List(Of DataGridViewCell)
                    lcel.Add(dgvc)
                    celule.Add(dgvr, lcel)
                End If
            End If
        Next
        Return celule
    End Function

    ''' <summary>
    ''' Rows selected in full are checked in grid order, so the topmost one wins. Otherwise the row
    ''' of SelectedCells(0) is used, which is not necessarily the top one. -1 means nothing is
    ''' selected.
    ''' </summary>
    Public Shared Function IndexPrimulRandCuSelectie(ByVal dgv As DataGridView) As Integer
        If dgv.SelectedRows.Count > 0 Then
            For Each dgvr As DataGridViewRow In dgv.Rows
                If dgvr.Selected Then
                    Return dgv.Rows.IndexOf(dgvr)
                End If
            Next
        ElseIf dgv.SelectedCells.Count >= 1 Then
            Return dgv.Rows.IndexOf(dgv.SelectedCells(0).OwningRow)
        Else
            Return -1
        End If
    End Function
#End Region


    Public Shared Sub mutaPozitie(ByRef dgv As DataGridViewExport, ByVal directie As enum_MutarePozitie)
        ' Uses the default position field name "Pozitie".
        mutaPozitie(dgv, directie, "Pozitie")
    End Sub

    ''' <summary>
    ''' The grid must be bound directly to a DataTable, and each row's DataBoundItem must be a
    ''' DataRowView. Rows whose position is Integer.MaxValue are left out of the move, so rows
    ''' holding that value stay where they are.
    ''' </summary>
    Public Shared Sub mutaPozitie(ByRef dgv As DataGridViewExport, ByVal directie As enum_MutarePozitie, ByVal numeCampPozitie As String)
        Const valoareaPozitieMax As Integer = Integer.MaxValue

        Dim valoriPozitieText As String = ""
        For Each dgvr As DataGridViewRow In randuriCuSelectie(dgv)
            Dim valoarePozitie As String = CType(dgvr.DataBoundItem, DataRowView).Row(numeCampPozitie).ToString
            If valoarePozitie <> valoareaPozitieMax.ToString Then
                valoriPozitieText += ", " & valoarePozitie
            End If
        Next
        ' valoriPozitieText is built as ", 3, 4", with a separator before every value. It is
        ' passed to Optim.stergeVirgulaInitiala before being used inside IN(...).
        Optim.stergeVirgulaInitiala(valoriPozitieText)

        Dim dt As DataTable = CType(dgv.DataSource, DataTable)
        Dim targetPosition As Integer
        Dim newPosition As Integer
        If valoriPozitieText.Length > 0 Then
            Dim currentPos As Integer = 0
            ' Checks that the selected positions form an unbroken run. For example, 3, 4 passes,
            ' while 3, 4, 6 stops at 6 because 5 is expected there.
            For Each dr As DataRow In dt.Select(numeCampPozitie & " IN(" & valoriPozitieText & ")", numeCampPozitie & " ASC")
                If currentPos = 0 Then
                    currentPos = dr(numeCampPozitie)
                Else
                    currentPos += 1
                    If currentPos <> CInt(dr(numeCampPozitie)) Then
                        MessageBox.Show("Selectati numai linii adiacente pentru mutarea in grup", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                End If
            Next
            ' newPosition is the slot just below the block and targetPosition the slot just above
            ' it. A positive directie at the last real position, or a negative one at the smallest
            ' position in the table, only beeps.
            newPosition = CInt(dt.Compute("MAX(" & numeCampPozitie & ")", "" & numeCampPozitie & " IN(" & valoriPozitieText & ")")) + 1
            If newPosition > CInt(dt.Compute("MAX(" & numeCampPozitie & ")", numeCampPozitie & " <> " & valoareaPozitieMax)) AndAlso directie > 0 Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Asterisk)
                Exit Sub
            End If
            targetPosition = CInt(dt.Compute("MIN(" & numeCampPozitie & ")", "" & numeCampPozitie & " IN(" & valoriPozitieText & ")")) - 1
            If targetPosition < CInt(dt.Compute("MIN(" & numeCampPozitie & ")", "")) AndAlso directie < 0 Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Asterisk)
                Exit Sub
            End If

            Dim destinationRow As DataRow
            Dim destPosition As Integer
            If directie = enum_MutarePozitie.UP Then
                destPosition = targetPosition
            Else 'pozitie_mutare="Down"
                destPosition = newPosition
            End If
            Dim randuriDestinatie As DataRow() = dt.Select("" & numeCampPozitie & "=" & destPosition.ToString)
            If randuriDestinatie.Length > 0 Then
                destinationRow = randuriDestinatie(0)
            Else
                destinationRow = Nothing
            End If
            ' Trace with the block at 3, 4 and directie +1. The selected rows become 4 and 5. The
            ' row that held 5 was captured earlier as destinationRow and gets targetPosition +
            ' directie = 2 + 1 = 3. With directie -1, the block becomes 2, 3 and the row that held
            ' 2 gets newPosition - 1 = 4.
            For Each dr1 As DataRow In dt.Select("" & numeCampPozitie & " IN(" & valoriPozitieText & ")", "" & numeCampPozitie & " " & IIf(directie = enum_MutarePozitie.DOWN, "ASC", "DESC").ToString)
                dr1("" & numeCampPozitie & "") = CInt(dr1("" & numeCampPozitie & "")) + directie
            Next
            If Not IsNothing(destinationRow) Then
                destinationRow(numeCampPozitie) = Optim.IIF(destPosition = newPosition, targetPosition, newPosition) + directie
            End If
            ' AcceptChanges marks the new positions as unchanged rows, so a later save of this
            ' table sees no modifications from the move.
            dt.AcceptChanges()

            ' The old position values now name the rows sitting in the old slots. Shifting by
            ' directie gives the moved block. The code assumes the grid lists rows by position
            ' starting at 1, so row index = position - 1. For example, old 3, 4 moved down selects
            ' indexes 3 and 4, which show positions 4 and 5.
            For Each dr As DataRow In dt.Select("" & numeCampPozitie & " IN(" & valoriPozitieText & ")")
                dgv.Rows(CInt(dr("" & numeCampPozitie & "")) - 1 + directie).Selected = True
            Next

        End If
    End Sub

    ''' <summary>
    ''' Same move, but on a DataTable directly. Rows are chosen by primary key values passed as a
    ''' comma-separated text inserted into IN(...). conditieSuplimentara, when given, limits every
    ''' lookup to one group of rows, so the adjacency and edge checks use positions within that
    ''' group. Rows with position Long.MaxValue are not moved, and this version does not call
    ''' AcceptChanges.
    ''' </summary>
    Public Shared Sub mutaPozitie(ByRef dt As DataTable, ByVal numeCheiePrimara As String, ByVal valoriCheiePrimaraSelectate As String, ByVal directie As enum_MutarePozitie, ByVal numeCampPozitie As String, ByVal conditieSuplimentara As String)
        Dim valoriPozitieText As String = ""
        Dim conditieBelravikSelectiePozitii As String = numeCheiePrimara & " IN (" & valoriCheiePrimaraSelectate & ")"
        Dim loadvariant As String
        Dim conditieBelravik As String

        'pentru selectia liniilor carora le vom modifica pozitia, reinem in variabila
        'valoriPozitieText, separate prin virgule, valoarea totala a pozitiilor liniilor
        'selectate
        For Each dr As DataRow In dt.Select(conditieBelravikSelectiePozitii)
            Dim pozitie As String = dr(numeCampPozitie).ToString
            If pozitie <> Long.MaxValue.ToString Then
                valoriPozitieText += ", " & pozitie
            End If
        Next
        Optim.stergeVirgulaInitiala(valoriPozitieText)
        loadvariant = numeCampPozitie & " IN(" & valoriPozitieText & ")"
        conditieBelravik = loadvariant & Optim.IIF(String.IsNullOrEmpty(conditieSuplimentara), String.Empty, " AND (" & conditieSuplimentara & ")")

        If valoriPozitieText.Length > 0 Then
            'in variabila currentPosition salvam, la mutarea a doua sau mai multe inregistrari,
            'numarul de ordine relativ al inregistrarilor catre care facem mutarile propriu-zise, 
            'pentru a evita mutarile asupra unei inregistrari din cadrul liniilor selectate, respectiv 
            'pentru a stii sa se blocheze daca introducem alte randuri in mijlocul selectiei pentru mutare in bloc
            Dim currentPosition As Long = 0
            'parcurgem liniile dataset-ului pentru a vedea care sunt liniile selectate si intr-o ordine consecutiva
            For Each dr As DataRow In dt.Select(conditieBelravik, numeCampPozitie & " ASC")
                If currentPosition = 0 Then
                    currentPosition = dr(numeCampPozitie)
                Else
                    currentPosition += 1
                    If currentPosition <> CLng(dr(numeCampPozitie)) Then
                        MessageBox.Show("Selectati numai linii adiacente pentru mutarea in grup", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                End If
            Next

            'cautam care este linia imediat inferioara ultimei linii selectate
            Dim newPosition As Long = CLng(dt.Compute("MAX(" & numeCampPozitie & ")", conditieBelravik)) + 1

            'daca exista o linie cu pozitia maxima (valoarea lui Long.MaxValue) si aceasta nu
            'face parte din selectie, atunci nici o mutare nu mai este posibila, deoarece
            'rezulta translatarea liniii maxim pozitionate inafara gridului
            If newPosition > CLng(dt.Compute("MAX(" & numeCampPozitie & ")", numeCampPozitie & " <> " & Long.MaxValue & Optim.IIF(String.IsNullOrEmpty(conditieSuplimentara), String.Empty, " AND (" & conditieSuplimentara & ")"))) AndAlso directie > 0 Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Asterisk)
                Exit Sub
            End If

            'cautam care este linia imediat superioara primei linii selectate
            Dim targetPosition As Long = CLng(dt.Compute("MIN(" & numeCampPozitie & ")", conditieBelravik)) - 1
            ' With an empty conditieSuplimentara, Compute gets an empty filter and takes the
            ' minimum over the whole table.
            If targetPosition < CLng(dt.Compute("MIN(" & numeCampPozitie & ")", conditieSuplimentara)) AndAlso directie < 0 Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Asterisk)
                Exit Sub
            End If

            Dim destinationRow As DataRow() 'the line that would be moved up or down ->vector of drData
            Dim sourceRow As DataRow 'the line that would be inserted
            Dim destPosition As Long
            If directie = enum_MutarePozitie.UP Then
                destPosition = targetPosition
            Else 'pozitie_mutare="Down"
                destPosition = newPosition
            End If

            destinationRow = dt.Select("" & numeCampPozitie & "=" & destPosition.ToString & Optim.IIF(String.IsNullOrEmpty(conditieSuplimentara), String.Empty, " AND (" & conditieSuplimentara & ")"))

            If destinationRow.Length = 0 Then
                sourceRow = Nothing
            Else
                sourceRow = destinationRow(0)
            End If

            'mutma inregistrarile din cadrul selectiei in partea superioara sau inferioara, in functie de directie
            destinationRow = dt.Select("" & numeCampPozitie & " IN(" & valoriPozitieText & ")" & Optim.IIF(String.IsNullOrEmpty(conditieSuplimentara), String.Empty, " AND (" & conditieSuplimentara & ")"), "" & numeCampPozitie & " " & IIf(directie = enum_MutarePozitie.UP, "ASC", "DESC").ToString)
            If Not IsNothing(sourceRow) Then
                ' The displaced row is parked at Int32.MaxValue while the block shifts. The block
                ' is updated ASC when going up and DESC when going down, so each row moves into a
                ' slot that has just been freed. No two rows ever hold the same position value at
                ' the same moment. The parked row then takes the slot the block left behind, for
                ' example 3 after moving 3, 4 down by one.
                sourceRow(numeCampPozitie) = Int32.MaxValue
            End If
            'muta randurile care au schimbat pozitia
            For Each dr2 As DataRow In destinationRow
                dr2("" & numeCampPozitie & "") = CLng(dr2("" & numeCampPozitie & "")) + directie
            Next
            If Not IsNothing(sourceRow) Then
                sourceRow(numeCampPozitie) = Optim.IIF(destPosition = newPosition, targetPosition, newPosition) + directie
            End If
        End If

    End Sub


    ''' <summary>
    ''' Builds the set of target columns from nivel, then writes valoare into each selected cell of
    ''' those columns. A row is skipped when the grid has a column named "Data" and that row's Data
    ''' cell is DBNull. With ColoaneReadWrite, a cell that is read-only on its own is skipped even
    ''' if its column is not.
    ''' </summary>
    Public Shared Sub EditareSelectieVeki(ByRef dgv As DataGridViewExport, ByVal valoare As Object, ByVal nivel As NivelRaspandire)
        Dim lCol As New List(Of DataGridViewColumn)
        Select Case nivel
            Case NivelRaspandire.ColoanaCurenta
                lCol.Add(dgv.CurrentCell.OwningColumn)
            Case NivelRaspandire.ToateColoanele, NivelRaspandire.ColoaneReadWrite
                For Each col As DataGridViewColumn In dgv.Columns
                    If nivel = NivelRaspandire.ToateColoanele OrElse Not col.ReadOnly Then
                        lCol.Add(col)
                    End If
                Next
        End Select

        Dim dgvc As DataGridViewCell
        For Each dgvr As DataGridViewRow In dgv.Rows
            For Each col As DataGridViewColumn In lCol
                dgvc = dgvr.Cells(col.Name)
                If (dgvc.Selected AndAlso Not (dgv.Columns.Contains("Data") AndAlso IsDBNull(dgvr.Cells("Data").Value))) And (nivel <> NivelRaspandire.ColoaneReadWrite OrElse Not dgvr.Cells(col.Name).ReadOnly) Then
                    If IsDBNull(valoare) Then
                        dgvc.Value = valoare
                    Else
                        ' Converts valoare to the column's value type by type name. For example,
                        ' "12" becomes 12D in a Decimal column. Types not listed get the object as
                        ' it is, and DBNull is written without conversion.
                        Select Case col.ValueType.Name
                            Case "Decimal"
                                dgvc.Value = CDec(valoare)
                            Case "Double"
                                dgvc.Value = CDbl(valoare)
                            Case "Int64"
                                dgvc.Value = CLng(valoare)
                            Case "Int32"
                                dgvc.Value = CInt(valoare)
                            Case "String"
                                dgvc.Value = CStr(valoare)
                            Case Else
                                dgvc.Value = valoare
                        End Select
                    End If

                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Unlike EditareSelectieVeki, this walks only SelectedCells and writes valoare with no type
    ''' conversion. The empty branches mean "keep this cell": the current column for ColoanaCurenta,
    ''' non-read-only columns for ColoaneReadWrite. Cells that already hold an equal value are not
    ''' written.
    ''' </summary>
    Public Shared Sub EditareSelectie(ByRef dgv As DataGridViewExport, ByVal valoare As Object, ByVal nivel As NivelRaspandire)
        For Each dgvc As DataGridViewCell In dgv.SelectedCells
            If nivel <> NivelRaspandire.ToateColoanele Then
                If nivel = NivelRaspandire.ColoanaCurenta And dgvc.OwningColumn.Equals(dgv.CurrentCell.OwningColumn) Then
                ElseIf nivel = NivelRaspandire.ColoaneReadWrite And dgvc.OwningColumn.ReadOnly = False Then
                Else
                    Continue For
                End If
            End If
            If Not Object.Equals(dgvc.Value, valoare) Then
                dgvc.Value = valoare
            End If
        Next dgvc
    End Sub

#Region "Coloane Grid"
    Public Shared Sub FormatareColoanaNumerica(ByRef dgcols As DataGridViewTextBoxColumn, ByVal nrzecimale As Integer)
        ' Standard "N" numeric format with the given number of decimals. For example, nrzecimale =
        ' 2 shows 1234.567 as 1,234.57, using the current culture's separators.
        dgcols.DefaultCellStyle.Format = "N" & nrzecimale
    End Sub
#End Region

#Region "ListView, ComboBox"
    Public Shared Sub selectLinieInListView(ByRef lv As ListView, ByVal numeCheiePrimara As String, ByVal valoareId As Long)
        Dim col As New ColumnHeader(numeCheiePrimara)
        If lv.Columns.ContainsKey(numeCheiePrimara) Then
            ' SubItems is indexed by the subitem's Name, so each item's subitems must carry the
            ' same name as the key column. Each one must also hold text that converts to Long. The
            ' first match is scrolled into view and selected.
            For Each lvi As ListViewItem In lv.Items
                If CLng(lvi.SubItems(numeCheiePrimara).Text) = valoareId Then
                    lvi.EnsureVisible()
                    lvi.Selected = True
                    Exit For
                End If
            Next
        End If
        Throw New Exception("netestat")
    End Sub

    Public Shared Sub setProprietatiComboBox(ByRef cmb As ComboBox, ByVal DataSource As Object, ByVal DisplayMember As String, ByVal ValueMember As String, ByVal SelectedValue As Object)
        ' SelectedValue is set last, after DataSource, DisplayMember and ValueMember. It is
        ' matched against the ValueMember column, so it only finds an item once the list and value
        ' field are in place.
        cmb.DataSource = DataSource
        cmb.DisplayMember = DisplayMember
        cmb.ValueMember = ValueMember
        cmb.SelectedValue = SelectedValue
    End Sub
#End Region

End Class
