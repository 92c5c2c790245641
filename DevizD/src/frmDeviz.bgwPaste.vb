' Shifts, swaps, pastes and deletes estimate lines for the estimate editor form, keeping the
' database, the bound grid table and the shared clipboard in step. Position changes run as SQL
' inside a caller's transaction. They are then copied onto the selected grid rows and onto
' clipboard items taken from this estimate, so a later paste or cut still finds its lines. A paste
' runs on a background worker that writes progress into a progress table; when it finishes, a
' move-type clipboard is cut from its source estimates, the grid is refilled and an undo point is
' recorded. Option Compare Text makes string comparisons here, such as Sursa = "SCC",
' case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.Linq
Imports System.Threading
Imports System.Collections.Generic
Imports GarneTo
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents


Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region "Variables and properties"

#End Region

#Region "Subs"

    ''' <summary>
    ''' Adds ValoareIncrement to PozitieInDeviz for groups whose position lies in the inclusive
    ''' range, using the caller's command and transaction. Rows outside the range are never touched.
    ''' Example: range 4..6 with increment 2 moves positions 4, 5 and 6 to 6, 7 and 8, while a row
    ''' already at 7 stays at 7. In a decont only groups flagged through NumarVariabil move. In
    ''' other editors every group in the range moves.
    ''' </summary>
    Public Sub IncrementarePozitieInDeviz_UpdatePozitieInDeviz(ByRef cmm As SqlCommand, ByVal pozitieMinimaIncrementare As Long, ByVal pozitieMaximaIncrementare As Long, ByVal ValoareIncrement As Long)
        Dim id As Object
        Dim AceeasiPozitieMinimaMaxima As Long
        Dim PozitieMinimaIncrementareNoua As Long
        Dim IncrementanoEa As Long
        Dim sortExpression As String
        Dim sir As String
        Dim dr As dsDeviz.corpDevizRow
        Dim hltParinte As Garneto.ClipboardValues.ArticolDevizClipboardItem
        Dim listaPozitiiGrid As New List(Of Long)
        Dim lista() As String
        ' In a decont, the positions whose groups move; Nothing when every line in the range moves.
        Dim dtPozitiiMutate As DataTable = Nothing


        If _tipEditor = Utilitare.enum_TipEditor.decont Then
            ' First step: sets the flag to 0 on every group in the range, so only the groups
            ' marked by the next two statements are shifted.
            lista = {"	UPDATE GrupResursaDecont
	SET NumarVariabil=0 
	WHERE codDeviz=", _codDeviz, " 
           AND PozitieInDeviz>=", pozitieMinimaIncrementare, "
           AND PozitieInDeviz<=", pozitieMaximaIncrementare, "
           AND codDecont=", _codDecont}

            sir = String.Concat(lista)
            Utilitare.utilDB.executeNonQuery(sir, cmm)
            'MarcheazaResurseAsociateGrupuriResurseVariabile
            lista = {"	UPDATE GrupResursaDecont 
	SET NumarVariabil=1 
	FROM GrupResursaDecont 
	    INNER JOIN Link_Decont_GrupResursaDecont
		     ON GrupResursaDecont.codDecont      = Link_Decont_GrupResursaDecont.codDecont
		    AND GrupResursaDecont.codDeviz       = Link_Decont_GrupResursaDecont.codDeviz
		    AND GrupResursaDecont.PozitieInDeviz = Link_Decont_GrupResursaDecont.PozitieInDeviz
		    AND GrupResursaDecont.codGrupResursa = Link_Decont_GrupResursaDecont.codGrupResursa
	WHERE Link_Decont_GrupResursaDecont.codDeviz=", _codDeviz, " 
       AND Link_Decont_GrupResursaDecont.PozitieInDeviz>=", pozitieMinimaIncrementare, "
       AND Link_Decont_GrupResursaDecont.PozitieInDeviz<=", pozitieMaximaIncrementare, "
       AND Link_Decont_GrupResursaDecont.codDecont=", _codDecont, "
       AND Link_Decont_GrupResursaDecont.ProvenientaArticol='", utilEdDev.tipProvenientaArticol.Resursa.ToString, "'"}
            ' Sets the flag on groups that are linked to this decont with ProvenientaArticol
            ' Resursa, matching on decont, estimate, position and group code.
            sir = String.Concat(lista)
            Utilitare.utilDB.executeNonQuery(sir, cmm)
            'MarcheazaResurseAsociateSubGrupuriResurseVariabile
            lista = {"	UPDATE GrupResursaDecont 
	SET NumarVariabil=1 
	FROM Link_Decont_GrupResursaDecont 
	    INNER JOIN GrupResursaParintiDecont
		     ON Link_Decont_GrupResursaDecont.codDecont      = GrupResursaParintiDecont.codDecont
		    AND Link_Decont_GrupResursaDecont.codDeviz       = GrupResursaParintiDecont.codDeviz
		    AND Link_Decont_GrupResursaDecont.PozitieInDeviz = GrupResursaParintiDecont.PozitieInDeviz
		    AND Link_Decont_GrupResursaDecont.codGrupResursa = GrupResursaParintiDecont.codParinte
	    INNER JOIN GrupResursaDecont
		     ON GrupResursaParintiDecont.codDecont      = GrupResursaDecont.codDecont
		    AND GrupResursaParintiDecont.codDeviz       = GrupResursaDecont.codDeviz
		    AND GrupResursaParintiDecont.PozitieInDeviz = GrupResursaDecont.PozitieInDeviz
		    AND GrupResursaParintiDecont.codGrupResursa = GrupResursaDecont.codGrupResursa
	WHERE Link_Decont_GrupResursaDecont.codDeviz=", _codDeviz, " 
       AND Link_Decont_GrupResursaDecont.PozitieInDeviz>=", pozitieMinimaIncrementare, "
       AND Link_Decont_GrupResursaDecont.PozitieInDeviz<=", pozitieMaximaIncrementare, "
       AND Link_Decont_GrupResursaDecont.codDecont=", _codDecont, "
       AND Link_Decont_GrupResursaDecont.ProvenientaArticol='", utilEdDev.tipProvenientaArticol.Resursa.ToString, "'"}

            ' Also sets the flag on groups listed in GrupResursaParintiDecont whose codParinte is
            ' one of those linked Resursa groups, at the same position.
            sir = String.Concat(lista)
            Utilitare.utilDB.executeNonQuery(sir, cmm)
            ' The flagged positions are read back before the shift, so grid rows and clipboard
            ' items can be filtered below by their old positions.
            dtPozitiiMutate = New DataTable
            ' A separate command shares the caller's connection, transaction and timeout, so it
            ' sees the uncommitted flag updates, and its parameters stay off cmm.
            Dim cmdPozitiiMutate As New SqlCommand("", cmm.Connection, cmm.Transaction) With {.CommandTimeout = cmm.CommandTimeout}
            cmdPozitiiMutate.Parameters.AddWithValue("@codDeviz", _codDeviz)
            cmdPozitiiMutate.Parameters.AddWithValue("@codDecont", _codDecont)
            Utilitare.utilDB.FillDataTable("SELECT DISTINCT PozitieInDeviz FROM GrupResursaDecont WHERE codDeviz=@codDeviz AND codDecont=@codDecont AND NumarVariabil=1", dtPozitiiMutate, cmdPozitiiMutate)
            'incrementare pozitie in deviz
            lista = {"   UPDATE GrupResursaDecont
   SET PozitieInDeviz=PozitieInDeviz+", ValoareIncrement.ToString, "
   WHERE codDeviz=", _codDeviz, "
       AND PozitieInDeviz>=", pozitieMinimaIncrementare, "
       AND PozitieInDeviz<=", pozitieMaximaIncrementare, "
       AND codDecont=", _codDecont, "
       AND NumarVariabil=1"}

            ' Example: range 5..5 with increment 3 moves a flagged group at 5 to 8, while an
            ' unflagged group at 5 stays where it is.
            sir = String.Concat(lista)
            Utilitare.utilDB.executeNonQuery(sir, cmm)
            'Demarcheaza..
            lista = {"	UPDATE GrupResursaDecont
	SET NumarVariabil=NULL 
	WHERE codDeviz=", _codDeviz, " 
           AND ((PozitieInDeviz>=", pozitieMinimaIncrementare, "
           AND PozitieInDeviz<=", pozitieMaximaIncrementare, ") OR NumarVariabil=1)
           AND codDecont=", _codDecont}
            ' Resets the flag on the whole range and on the shifted rows so the next call starts clean.
            sir = String.Concat(lista)
            Utilitare.utilDB.executeNonQuery(sir, cmm)

        Else
            ' In this branch the IIf always yields an empty suffix, so the table is GrupResursa
            ' and every group in the range moves.
            sir = "   UPDATE GrupResursa" & IIf(_tipEditor = Utilitare.enum_TipEditor.decont, "Decont", "").ToString & "
   SET PozitieInDeviz=PozitieInDeviz+" & ValoareIncrement.ToString & "
   WHERE codDeviz=" & _codDeviz & " 
           AND PozitieInDeviz>=" & pozitieMinimaIncrementare & " 
           AND PozitieInDeviz<=" & pozitieMaximaIncrementare
            id = Utilitare.utilDB.executeNonQuery(sir, cmm)
        End If


        AceeasiPozitieMinimaMaxima = pozitieMinimaIncrementare
        PozitieMinimaIncrementareNoua = pozitieMaximaIncrementare
        IncrementanoEa = -1
        sortExpression = "DESC"
        If ValoareIncrement < 0 Then
            AceeasiPozitieMinimaMaxima = pozitieMaximaIncrementare
            PozitieMinimaIncrementareNoua = pozitieMinimaIncrementare
            IncrementanoEa = 1
            sortExpression = "ASC"
        End If
        ' Only selected grid rows inside the range (in a decont, only those moved above) are moved
        ' here. Their new positions are collected so the same lines can be reselected.
        For Each dr In getSelectedCorpDevizRows(True)
            ' The test uses Poz_0 before the shift; in a decont the row must also be among the
            ' flagged positions. Example: range 4..6, increment 2, selected rows at 3 and 5: only
            ' the row at 5 moves, to 7, and 7 is collected.
            If dr.Poz_0 <= pozitieMaximaIncrementare AndAlso _
               dr.Poz_0 >= pozitieMinimaIncrementare AndAlso _
               (dtPozitiiMutate Is Nothing OrElse dtPozitiiMutate.Select("PozitieInDeviz=" & dr.Poz_0).Length > 0) Then
                dr.Poz_0 += ValoareIncrement
                listaPozitiiGrid.Add(dr.Poz_0)
            End If
        Next
        ' Reselection passes both row indexes on, so it is skipped when either cell is Nothing.
        If dgvCorpDeviz.CurrentCell Is Nothing = False And dgvCorpDeviz.FirstDisplayedCell Is Nothing = False Then
            SelecteazaLiniiGrid(-1, -1, listaPozitiiGrid, dgvCorpDeviz.CurrentCell.RowIndex, dgvCorpDeviz.FirstDisplayedCell.RowIndex)
        End If
        ' Clipboard items copied from this estimate get the same shift, so a later paste or cut
        ' still points at the lines that moved (in a decont, only at those moved above).
        If Garneto.ClipboardValues.ClipboardComponents.getClipboard.SursaCopiere = Garneto.ClipboardValues.ConstanteClipboardValues.SursaResursaCopiata.Deviz Then
            For Each hltParinte In Garneto.ClipboardValues.ClipboardComponents.getClipboard.items
                ' As with the grid rows, the range test uses the item's position before the shift.
                If hltParinte.codDeviz = _codDeviz AndAlso _
                   hltParinte.pozitieInDeviz <= pozitieMaximaIncrementare AndAlso _
                   hltParinte.pozitieInDeviz >= pozitieMinimaIncrementare AndAlso _
                   (dtPozitiiMutate Is Nothing OrElse dtPozitiiMutate.Select("PozitieInDeviz=" & hltParinte.pozitieInDeviz).Length > 0) Then
                    hltParinte.pozitieInDeviz += ValoareIncrement
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Swaps two positions in the in-memory corpDeviz table only: every row at PozitieInDeviz1 and
    ''' every row at PozitieInDeviz2 exchange Poz_0. The first set is parked at a large offset so
    ''' the second Select does not pick it up again. Example: 3 and 5: rows at 3 go to 3+offset,
    ''' rows at 5 go to 3, then rows at 3+offset go to 5. Needs a first displayed cell; its row
    ''' index is stored for TimerSetarePrimaCelulaVizibila, which is started.
    ''' </summary>
    Private Sub inversareGrupResursa(ByVal PozitieInDeviz1 As Long, _
                                     ByVal PozitieInDeviz2 As Long)
        Dim dr As dsDeviz.corpDevizRow
        Dim drr() As DataRow
        Dim i As Integer
        Dim valoarePozitieInfinit As Long = 10000000000000
        Dim casetaNextFocus_rowIndex As Integer = dgvCorpDeviz.FirstDisplayedCell.RowIndex

        drr = _dtCorpDeviz.Select("Poz_0=" & PozitieInDeviz1.ToString)
        For i = 0 To UBound(drr)
            dr = drr(i)
            dr.Poz_0 = PozitieInDeviz1 + valoarePozitieInfinit
        Next

        drr = _dtCorpDeviz.Select("Poz_0=" & PozitieInDeviz2.ToString)
        For i = 0 To UBound(drr)
            dr = drr(i)
            dr.Poz_0 = PozitieInDeviz1

        Next

        drr = _dtCorpDeviz.Select("Poz_0=" & (PozitieInDeviz1 + valoarePozitieInfinit).ToString)
        For i = 0 To UBound(drr)
            dr = drr(i)
            dr.Poz_0 = PozitieInDeviz2

        Next

        _rowIndexPrimaCelulaVizibila_Fill = casetaNextFocus_rowIndex
        TimerSetarePrimaCelulaVizibila.Enabled = True

    End Sub

    ''' <summary>
    ''' Database form of the swap, done as three IncrementarePozitieInDeviz calls on one command in
    ''' the caller's transaction. Each call covers a single position, so min and max are equal. With
    ''' offset B: position1 moves to position1+B, position2 moves by position1-position2, then
    ''' position1+B moves by position2-position1-B. Example 3 and 5: 3 to 3+B, 5 to 3, 3+B to 5.
    ''' </summary>
    Private Sub inversareGrupResursa(ByRef cnn As SqlConnection, _
                                     ByRef tran As SqlTransaction, _
                                     ByVal PozitieInDeviz1 As Long, ByVal PozitieInDeviz2 As Long)
        Dim cmd As SqlCommand
        Dim valoarePozitieInfinit As Long
        Dim casetaNextFocus_rowIndex As Integer = dgvCorpDeviz.FirstDisplayedCell.RowIndex

        valoarePozitieInfinit = &H2540BE400


        cmd = New SqlClient.SqlCommand("", cnn, tran)
        cmd.CommandTimeout = cnn.ConnectionTimeout
        IncrementarePozitieInDeviz(cmd, PozitieInDeviz1, PozitieInDeviz1, valoarePozitieInfinit)
        IncrementarePozitieInDeviz(cmd, PozitieInDeviz2, PozitieInDeviz2, PozitieInDeviz1 - PozitieInDeviz2)
        IncrementarePozitieInDeviz(cmd, PozitieInDeviz1 + valoarePozitieInfinit, _
                                   PozitieInDeviz1 + valoarePozitieInfinit, _
                                   PozitieInDeviz2 - PozitieInDeviz1 - valoarePozitieInfinit)
        _rowIndexPrimaCelulaVizibila_Fill = casetaNextFocus_rowIndex
        TimerSetarePrimaCelulaVizibila.Enabled = True

    End Sub


    ''' <summary>
    ''' Runs on the worker thread. The clsPasteInDeviz passed to RunWorkerAsync does the paste and
    ''' gets the worker for progress reports. Its result goes to e.Result and is read in
    ''' RunWorkerCompleted as a list of ArticolDevizClipboardItem.
    ''' </summary>
    Private Sub bgwPaste_DoWork(ByVal sender As Object, _
                                ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwPaste.DoWork
        e.Result = DirectCast(e.Argument, clsPasteInDeviz).PasteArticole(bgwPaste)
    End Sub
    
    ''' <summary>
    ''' Runs on the UI thread for each progress report. UserState's index picks the
    ''' ProgressBarSource row by codProgress, and its coloana names the column that receives
    ''' valoare. When no row matches, indexing (0) throws.
    ''' </summary>
    Private Sub bgwPaste_ProgressChanged(ByVal sender As Object, _
                                         ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwPaste.ProgressChanged
        Dim valoareProgres As Utilitare.clsPasteStructura.clsMultiProgressBarValue
        Dim progressBarSource As DSDate.ProgressBarSourceRow

        valoareProgres = e.UserState
        progressBarSource = _dtProgress.Select("codProgress=" & valoareProgres.index)(0)
        progressBarSource(valoareProgres.coloana) = valoareProgres.valoare
        frmWinDoc.getUniqueInstance.MultiProgressBar1.Refresh()
    End Sub

    Private Sub bgwPaste_RunWorkerCompleted(ByVal sender As Object, _
                                            ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwPaste.RunWorkerCompleted
        Dim clipboardValues As Garneto.ClipboardValues.ClipboardComponents = Garneto.ClipboardValues.ClipboardComponents.getClipboard
        Dim hltArticolClipboard As Garneto.ClipboardValues.ArticolDevizClipboardItem
        Dim listaPozitiiSelectate As List(Of Long)

        ' For a move (Muta), the originals are cut after the paste, each through the form instance
        ' of its own source estimate, all in one transaction. If a cut fails there is no commit
        ' and the rollback undoes every cut. After a successful commit, Rollback throws and the
        ' empty Catch swallows it.
        If clipboardValues.TipCopiere = Garneto.ClipboardValues.ConstanteClipboardValues.TipCopiere.Muta Then
            Dim cnn As SqlClient.SqlConnection
            cnn = New SqlClient.SqlConnection(_EdDevizDataBaseConnectionString)
            cnn.Open()
            Dim tran As SqlClient.SqlTransaction
            tran = cnn.BeginTransaction()
            Try
                For Each clipboardItemItem As Garneto.ClipboardValues.ArticolDevizClipboardItem In clipboardValues.items
                    ' performCut receives this form's decont and estimate codes together with the
                    ' clipboard item.
                    getInstanceDevizDuplicated(clipboardItemItem.codDeviz).performCut(cnn, tran, clipboardItemItem, _codDecont, _codDeviz)
                Next
                tran.Commit()
            Finally
                Try
                    tran.Rollback()
                Catch
                End Try
                cnn.Close()
            End Try
        End If



        ' The grid is refilled from the database only after the cut, so it shows the cut's effect
        ' as well.
        SetCurrentRowLiniiSelectateGridPunctUndo()
        fillCorpDeviz(False, "")
        SetSaveRequired = True
        addUndoPoint("Paste resurse")
        ''remove items from clipboard
        clipboardValues.clearClipboard()
        ' The clipboard is emptied only after the cut above, which still reads its items; paste
        ' commands are then disabled.
        clsCopyPaste.disableAllPaste()

        ' Positions of the inserted lines come from the worker's result. Duplicates are dropped
        ' and the list is sorted so the smallest becomes the current row. Example: result
        ' positions 7, 5, 7 give [5, 7], with 5 current.
        listaPozitiiSelectate = New List(Of Long)
        'selecteaza liniile inserate
        For Each hltArticolClipboard In CType(e.Result, List(Of Garneto.ClipboardValues.ArticolDevizClipboardItem))
            If listaPozitiiSelectate.Contains(hltArticolClipboard.pozitieInDeviz) = False Then
                listaPozitiiSelectate.Add(hltArticolClipboard.pozitieInDeviz)
            End If
        Next
        listaPozitiiSelectate.Sort()
        If listaPozitiiSelectate.Count > 0 Then
            SelecteazaLiniiGrid(-1, -1, listaPozitiiSelectate, listaPozitiiSelectate(0), dgvCorpDeviz.FirstDisplayedCell.RowIndex)
        End If

        ' Detaches the progress table from the shared progress bar, then reruns frmDeviz_Activated
        ' with a new sender and empty event args.
        frmWinDoc.getUniqueInstance.MultiProgressBar1.dataSource = Nothing
        frmDeviz_Activated(New Object, New System.EventArgs)
    End Sub


    ''' <summary>
    ''' intoarce codurile subgrupurilor de resurse proprii ale grupului de resurse coduriGrupResursa primit ca parametru
    ''' </summary>
    ''' <param name="coduriGrupResursa"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function getCoduriSubGrupResursa(ByVal cnn As SqlClient.SqlConnection, _
                                                    ByVal tran As SqlClient.SqlTransaction, _
                                                    ByVal codDeviz As Long, ByVal pozitieInDeviz As Long, _
                                                    ByVal coduriGrupResursa As String) As String
        ' Walks the hierarchy recursively. Each level asks GrupResursaParinti, at the same
        ' estimate and position, for the groups whose codParinte is in the current list, appends
        ' them, and recurses on just those children. It stops at a level with no rows. Example:
        ' input "10", children 11 and 12, grandchild 13 gives "11, 12, 13". The input is pasted
        ' into IN(...), so it must be a non-empty list of numbers. The result leaves out the input
        ' codes and is empty when there are no children.
        Dim sir As String
        Dim cmd As SqlClient.SqlCommand
        Dim da As SqlClient.SqlDataAdapter
        Dim dt As DataTable
        Dim coduri As String
        Dim codRsa As Long
        Dim dRow As DataRow
        Dim subGrupRes As String

        coduri = ""

        sir = "   SELECT codGrupResursa 
   FROM GrupResursaParinti 
   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & " AND codParinte IN(" & coduriGrupResursa & ")"
        cmd = New SqlClient.SqlCommand(sir, cnn, tran)
        cmd.CommandTimeout = cnn.ConnectionTimeout

        da = New SqlClient.SqlDataAdapter(cmd)
        dt = New DataTable
        da.Fill(dt)

        For Each dRow In dt.Select
            codRsa = Utilitare.Optim.getLongValue(dRow(0))
            coduri = coduri & ", " & codRsa
        Next
        If coduri.Length > 0 Then
            ' Drops the leading ", " that the loop puts before the first code.
            coduri = coduri.Substring(2)
            subGrupRes = getCoduriSubGrupResursa(cnn, tran, codDeviz, pozitieInDeviz, coduri)
            If subGrupRes.Length > 0 Then
                coduri = coduri & ", " & subGrupRes
            End If
        End If
        getCoduriSubGrupResursa = coduri

    End Function

    ''' <summary>
    ''' Runs the shared version in its own transaction on the given connection. The connection is
    ''' opened here and closed before returning, so it must be closed on entry. The Rollback after
    ''' Commit throws and is swallowed.
    ''' </summary>
    Private Function getCoduriSubGrupResursa(ByVal cnn As SqlClient.SqlConnection, _
                                             ByVal codDeviz As Long, ByVal pozitieInDeviz As Long, _
                                             ByVal coduriGrupResursa As String) As String
        Dim tran As SqlClient.SqlTransaction

        cnn.Open()
        tran = cnn.BeginTransaction()
        Try
            getCoduriSubGrupResursa = getCoduriSubGrupResursa(cnn, tran, codDeviz, pozitieInDeviz, coduriGrupResursa)
            tran.Commit()
        Finally
            Try
                tran.Rollback()
            Catch
            End Try
            cnn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns the tables that copy and paste handle for an editor type, as quoted names joined by
    ''' commas, ready for a SQL IN list. The decont list uses the Decont tables and has no
    ''' sirCalculCantitate entry. Deviz, deviz_indicatori and Antemasuratoare share the estimate
    ''' tables. Any other type gets the literal "????????".
    ''' </summary>
    Private Shared Function getTabeleInsertCopyPaste(ByVal tipEditor As Utilitare.enum_TipEditor) As String
        Select Case tipEditor
            Case Utilitare.enum_TipEditor.decont
                Return "'GrupResursaDecont', 'GrupResursaParintiDecont', 'Link_Decont_GrupResursaDecont', 'Link_GrupResursaDecont_ResursaDecont', 'ParametriiNC_GrupResursaDecont', 'Valori_ParametriNC_Decont'"
            Case Utilitare.enum_TipEditor.deviz_indicatori, Utilitare.enum_TipEditor.deviz, Utilitare.enum_TipEditor.Antemasuratoare
                Return "'GrupResursa', 'GrupResursaParinti', 'Link_Deviz_GrupResursa', 'Link_GrupResursa_Resursa', 'sirCalculCantitate', 'ParametriiNC_GrupResursa', 'Valori_ParametriNC'"
        End Select

        Return "????????"

    End Function

    ''' <summary>
    ''' Reverses the order of separator-delimited items, trims each one and rejoins them with the
    ''' bare separator. Example: "a / b / c" with "/" builds "/a", then "/b/a", then "/c/b/a";
    ''' dropping the first separator gives "c/b/a". An empty source yields an empty string.
    ''' </summary>
    Private Function inversareSubItemuri(ByVal sirSursa As String, ByVal separator As String) As String
        Dim vSir() As String
        Dim s As String
        Dim sir As String

        sir = ""

        s = sirSursa

        vSir = s.Split(New String() {separator}, StringSplitOptions.None)
        For Each val As String In vSir
            sir = separator & val.Trim & sir
        Next
        sir = sir.Substring(separator.Length).Trim
        Return sir
    End Function

    ''' <summary>
    ''' Deletes the selected estimate lines; it handles the context menu item, the Delete menu item
    ''' and the toolbar button. All deletions run in one transaction. Afterwards the grid is
    ''' refilled and the first remaining line at or after the remembered position is selected,
    ''' falling back to getPozitieMaxima() when none follows.
    ''' </summary>
    Private Sub ctmStergArticol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmStergArticol.Click, DeleteToolStripMenuItem.Click, tsb___Stergere.Click
        Dim id As Long
        Dim cnn As SqlClient.SqlConnection
        Dim cmd As SqlClient.SqlCommand
        Dim tran As SqlClient.SqlTransaction
        
        Dim drr As List(Of dsDeviz.corpDevizRow)
        Dim dr1 As dsDeviz.corpDevizRow
        Dim i As Integer

        Dim Pozitii As Long

        Dim PozGrup As Long
        Dim Nivel As Long
        Dim sirSterge As String

        Dim selHltCopyPastes As List(Of Garneto.ClipboardValues.clipboardItem)
        Dim hltCopy As Garneto.ClipboardValues.ArticolDevizClipboardItem
        Dim hltParinte As Garneto.ClipboardValues.ArticolDevizClipboardItem
        Dim PozDifComp As Long
        Dim DevCod As Long
        Dim Sursa As String
        Dim PozitieMaxima As Long


        If IsNothing(dgvCorpDeviz.CurrentRow) OrElse _
           dgvCorpDeviz.CurrentRow.Index < 0 Then
            MessageBox.Show("Selectati o linie din deviz pentru a putea sterge")
            Exit Sub
        End If

        SetCurrentRowLiniiSelectateGridPunctUndo()
        cnn = New SqlClient.SqlConnection(_EdDevizDataBaseConnectionString)
        cnn.Open()
        tran = cnn.BeginTransaction

        Try
            cmd = New SqlClient.SqlCommand("", cnn, tran)
            cmd.CommandTimeout = cnn.ConnectionTimeout
            ' This value survives only when no selected row is processed; each processed row
            ' overwrites it.
            PozitieMaxima = getPozitieMaxima(cmd)
            id = 0
            drr = getSelectedCorpDevizRows(False)
           
            'daca s-a selectat un rand in deviz trebuie verificat ce element se doreste a fi sters
            For i = drr.Count - 1 To 0 Step -1
                ' Rows are handled from last to first, so drr(0), the row handled last, leaves its
                ' Poz_0 in PozitieMaxima for the reselection after the refill.
                id = 0
                dr1 = drr(i)
                Select Case dr1.Tip
                    Case _
                      Utilitare.utilEdDev.tipElementDeviz.Resurse, _
                      Utilitare.utilEdDev.tipElementDeviz.Materiale, _
                      Utilitare.utilEdDev.tipElementDeviz.Manopera, _
                      Utilitare.utilEdDev.tipElementDeviz.Utilaj, _
                      Utilitare.utilEdDev.tipElementDeviz.Transport
                        ' The group's position and the category are read from columns named after
                        ' the row's level. At Nivel 3, PozGrup comes from Poz_2 and Pozitii from
                        ' CR_1.
                        Nivel = dr1.Nivel
                        PozGrup = dr1("Poz_" & (Nivel - 1).ToString)
                        Pozitii = dr1(("CR_" & CType((Nivel - 2), String)).ToString)

                        PozitieMaxima = dr1.Poz_0
                        id = utilEdDev.StergereResursaDinArticol(cmd, _codDecont, _codDeviz, dr1.Poz_0, Pozitii, dr1.codResursa, PozGrup)

                        Continue For

                    Case Else
                        PozDifComp = dr1.Poz_0
                        PozitieMaxima = PozDifComp
                        DevCod = dr1.codResursa
                        Sursa = dr1.Sursa

                        ' An SCC row removes only its sirCalculCantitate record and empties
                        ' sirCalcul on the GrupResursa row with the same code and position; the
                        ' group itself stays.
                        If Sursa = "SCC" Then
                            sirSterge = "   DELETE FROM sirCalculCantitate 
   WHERE codDeviz = " & _codDeviz & "
           AND codGrupResursa = " & DevCod & "
           AND PozitieInDeviz=" & PozDifComp
                            id = utilDB.executeNonQuery(sirSterge, cmd)
                            sirSterge = "   UPDATE GrupResursa 
   SET sirCalcul = '' 
   WHERE codGrupResursa = " & DevCod & "
           AND codDeviz = " & _codDeviz & "
           AND PozitieInDeviz = " & PozDifComp

                            id = utilDB.executeNonQuery(sirSterge, cmd)
                        Else
                            ''stergere grup resursa
                            id = utilEdDev.StergereGrupResursaDinDeviz(cmd, _codDecont, _codDeviz, PozDifComp, DevCod)
                            ' Clipboard items for the deleted group are matched on estimate,
                            ' position and group code. They are collected first and removed
                            ' afterwards, so the clipboard's items are not changed while they are
                            ' being enumerated.
                            If Garneto.ClipboardValues.ClipboardComponents.getClipboard.SursaCopiere = Garneto.ClipboardValues.ConstanteClipboardValues.SursaResursaCopiata.Deviz Then
                                selHltCopyPastes = New List(Of Garneto.ClipboardValues.clipboardItem)
                                For Each hltCopy In Garneto.ClipboardValues.ClipboardComponents.getClipboard.items
                                    If hltCopy.codDeviz = _codDeviz AndAlso _
                                       hltCopy.pozitieInDeviz = PozDifComp And _
                                       hltCopy.codGrupResursa = DevCod Then
                                        selHltCopyPastes.Add(hltCopy)
                                    End If
                                Next
                                For Each hltParinte In selHltCopyPastes
                                    Garneto.ClipboardValues.ClipboardComponents.getClipboard.Remove(hltParinte)
                                Next
                            End If
                            Continue For
                        End If
                End Select

            Next

            ' If an exception occurs before this point, the Finally's Rollback undoes every
            ' deletion and the exception still propagates, so the refill below is skipped.
            tran.Commit()

        Finally
            Try
                tran.Rollback()
            Catch
            End Try
            cnn.Close()
        End Try

        fillCorpDeviz(False, "")
        ' The next line is the smallest Poz_0 at or above the remembered position; a result of
        ' zero is taken as none found. Example: remaining positions 3, 6 and 9 with 5 remembered
        ' select 6.
        If Utilitare.Optim.getLongValue(_dtCorpDeviz.Compute("MIN(Poz_0)", "Poz_0>=" & PozitieMaxima)) <> 0 Then
            PozitieMaxima = Utilitare.Optim.getLongValue(_dtCorpDeviz.Compute("MIN(Poz_0)", "Poz_0>=" & PozitieMaxima))
        Else
            PozitieMaxima = getPozitieMaxima()
        End If


        If PozitieMaxima <> 0 Then
            Dim listaPozitiiGrid As List(Of Garneto.ClipboardValues.ArticolDevizClipboardItem)
            Dim categoriePozitieNoua As Long

            ' The item handed to selectArticole carries the chosen position and the largest CR_0
            ' found at it, with fixed values in its other fields.
            categoriePozitieNoua = Utilitare.Optim.getLongValue(_dtCorpDeviz.Compute("MAX(CR_0)", "Poz_0=" & PozitieMaxima))

            listaPozitiiGrid = New List(Of Garneto.ClipboardValues.ArticolDevizClipboardItem)
            listaPozitiiGrid.Add(New Garneto.ClipboardValues.ArticolDevizClipboardItem(_codDeviz, _
                                                                                         0, _
                                                                                         PozitieMaxima, _
                                                                                         categoriePozitieNoua, _
                                                                                         0, 0, 1, 1, ""))
            selectArticole(listaPozitiiGrid, True, True)
        End If

        SetSaveRequired = True
        addUndoPoint("Stergere articole")
    End Sub

#End Region

End Class
