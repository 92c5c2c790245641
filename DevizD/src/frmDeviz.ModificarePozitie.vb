' Handles repositioning lines in the deviz grid: moving selected rows up or down, moving one
' contiguous group of articles to a typed position, and adding explicit subtraction lines for
' selected recipe resources. The filter builders turn the Poz_n/CR_n hierarchy columns of
' _dtCorpDeviz into DataTable filter expressions. Each edit first records the grid selection with
' SetCurrentRowLiniiSelectateGridPunctUndo, then changes PozitieInDeviz values in the database. It
' then sets SetSaveRequired and adds an undo point, and reloads the grid with fillCorpDeviz before
' reselecting the affected lines with SelecteazaLiniiGrid. Option Compare Text makes string
' comparisons such as Sursa = "SF" ignore case.
Option Compare Text

Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Imports Garneto.ClipboardValues
Imports Microsoft.SqlServer.Management.Smo
Imports System.Management
Imports CarlosAg.ExcelXmlWriter
Imports System.Drawing.Printing
Imports System.Media
Imports Garneto.PMClase
Imports GarneTo.Utilitare
Imports Microsoft.Office.Interop
Imports ExprParser

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region "DataSource"

    ''' <summary>
    ''' Builds a filter for the resource rows under a direct article. Levels above the article's
    ''' Nivel must match its Poz/CR values, its own level must be nonzero, and deeper levels must be
    ''' zero. Example: Nivel 1 with MAX(Nivel) 3 gives TRUE AND Poz_0=a AND CR_0=b AND
    ''' Poz_1&lt;&gt;0 AND CR_1&lt;&gt;0 AND Poz_2=0 AND CR_2=0. Starting from TRUE lets every
    ''' clause be appended with AND; if MAX(Nivel) is 0 the loop does not run and only TRUE is
    ''' returned.
    ''' </summary>
    Private Function getConditieSelect_Resursa_Din_ArticolDirect(ByVal linieArticolResursaDirecta As GarneTo.Utilitare.dsDeviz.corpDevizRow) As String
        getConditieSelect_Resursa_Din_ArticolDirect = "TRUE"

        For nivelRow As Long = 0 To Optim.getLongValue(_dtCorpDeviz.Compute("MAX(Nivel)", "")) - 1
            If nivelRow < linieArticolResursaDirecta.Nivel Then
                getConditieSelect_Resursa_Din_ArticolDirect &= " AND Poz_" & nivelRow & "=" & linieArticolResursaDirecta("Poz_" & nivelRow).ToString()
                getConditieSelect_Resursa_Din_ArticolDirect &= " AND CR_" & nivelRow & "=" & linieArticolResursaDirecta("CR_" & nivelRow).ToString()
            ElseIf nivelRow = linieArticolResursaDirecta.Nivel Then
                getConditieSelect_Resursa_Din_ArticolDirect &= " AND Poz_" & nivelRow & "<>0"
                getConditieSelect_Resursa_Din_ArticolDirect &= " AND CR_" & nivelRow & "<>0"
            ElseIf nivelRow > linieArticolResursaDirecta.Nivel Then
                getConditieSelect_Resursa_Din_ArticolDirect &= " AND Poz_" & nivelRow & "=0"
                getConditieSelect_Resursa_Din_ArticolDirect &= " AND CR_" & nivelRow & "=0"
            End If
        Next
    End Function

    ''' <summary>
    ''' Builds the reverse filter, finding the direct article (Tip=0, Sursa='D') that owns a
    ''' resource row. Levels above Nivel-1 must match the resource's Poz/CR values, and level
    ''' Nivel-1 and deeper must be zero. Example: a resource at Nivel 2 with MAX(Nivel) 3 gives
    ''' Poz_0=a AND CR_0=b, then Poz_1, CR_1, Poz_2 and CR_2 all =0.
    ''' </summary>
    Private Function getConditieSelect_ArticolDirect_Din_Resursa(ByVal linieResursaDirecta As GarneTo.Utilitare.dsDeviz.corpDevizRow) As String
        getConditieSelect_ArticolDirect_Din_Resursa = "Tip=0 AND Sursa='D'"

        For nivelRow As Long = 0 To Optim.getLongValue(_dtCorpDeviz.Compute("MAX(Nivel)", "")) - 1
            If nivelRow < linieResursaDirecta.Nivel - 1 Then
                getConditieSelect_ArticolDirect_Din_Resursa &= " AND Poz_" & nivelRow & "=" & linieResursaDirecta("Poz_" & nivelRow).ToString()
                getConditieSelect_ArticolDirect_Din_Resursa &= " AND CR_" & nivelRow & "=" & linieResursaDirecta("CR_" & nivelRow).ToString()
            ElseIf nivelRow = linieResursaDirecta.Nivel - 1 Then
                getConditieSelect_ArticolDirect_Din_Resursa &= " AND Poz_" & nivelRow & "=0"
                getConditieSelect_ArticolDirect_Din_Resursa &= " AND CR_" & nivelRow & "=0"
            ElseIf nivelRow > linieResursaDirecta.Nivel - 1 Then
                getConditieSelect_ArticolDirect_Din_Resursa &= " AND Poz_" & nivelRow & "=0"
                getConditieSelect_ArticolDirect_Din_Resursa &= " AND CR_" & nivelRow & "=0"
            End If
        Next
    End Function

    ''' <summary>
    ''' Highest PozitieInDeviz for the current deviz; in the DecontN2N editor it reads the decont
    ''' link table and also filters by _codDecont.
    ''' </summary>
    Private Function getPozitieMaxima() As Long
        Dim cmdSelect As String
        If tipEditor = enum_TipEditor.DecontN2N Then
            cmdSelect = "SELECT MAX(PozitieInDeviz) FROM Link_Decont_GrupResursaDecont WHERE codDecont=" & _codDecont & " AND codDeviz=" & _codDeviz
        Else
            cmdSelect = "SELECT MAX(PozitieInDeviz) FROM Link_Deviz_GrupResursa WHERE codDeviz=" & _codDeviz
        End If

        Return Optim.getLongValue(utilDB.executeScalar(cmdSelect))
    End Function

    ''' <summary>
    ''' Same query as the overload above, but run through the caller's command instead of a fresh
    ''' call.
    ''' </summary>
    Private Function getPozitieMaxima(ByRef cmm As SqlCommand) As Long
        Dim cmdSelect As String
        If tipEditor = enum_TipEditor.DecontN2N Then
            cmdSelect = "SELECT MAX(PozitieInDeviz) FROM Link_Decont_GrupResursaDecont WHERE codDecont=" & _codDecont & " AND codDeviz=" & _codDeviz
        Else
            cmdSelect = "SELECT MAX(PozitieInDeviz) FROM Link_Deviz_GrupResursa WHERE codDeviz=" & _codDeviz
        End If

        Return Optim.getLongValue(utilDB.executeScalar(cmdSelect, cmm))
    End Function

    ''' <summary>
    ''' Paste is offered only when _EnablePaste is set and the editor is not DecontN2N. After a cut,
    ''' the grid is reloaded and the current row's Poz_0 is reselected, with the first displayed row
    ''' index passed so the scroll position is kept.
    ''' </summary>
    Private Sub frmDeviz_Activated(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.ctmPaste.Enabled = _EnablePaste And _tipEditor <> enum_TipEditor.DecontN2N

        If _cutted Then
            Me.fillCorpDeviz(False, "")
            Dim codInCutare = DirectCast(DirectCast(dgvCorpDeviz.CurrentRow.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow).Poz_0
            SelecteazaLiniiGrid(codInCutare, codInCutare, New List(Of Long), codInCutare, dgvCorpDeviz.FirstDisplayedCell.RowIndex)
        End If
    End Sub

#End Region

#Region "Metode Functionare"
    ''' <summary>
    ''' Reads codPretInitial for the source deviz. Deviz-type editors read it from Deviz and decont
    ''' editors from Link_Decont_Deviz, and only DecontN2N adds the codDecont condition. Any other
    ''' editor type leaves the table name empty.
    ''' </summary>
    Private Function codBazaPret() As Long
        Dim connection As SqlConnection

        Dim command As String

        Dim tableToBeSearchedFor = ""
        Select Case Me._tipEditor
            Case enum_TipEditor.Deviz_Oferta, enum_TipEditor.Deviz_Executie, enum_TipEditor.Deviz_Fundamentare, enum_TipEditor.GeneratorAutomatDevize, enum_TipEditor.Antemasuratoare
                tableToBeSearchedFor = "Deviz"

            Case enum_TipEditor.DecontN2N, enum_TipEditor.DecontFinal
                tableToBeSearchedFor = "Link_Decont_Deviz"
        End Select

        command = "   SELECT codPretInitial" & vbCrLf & _
        "   FROM " & tableToBeSearchedFor & vbCrLf & _
        "   WHERE codDeviz=" & Me._codDevizSursa & vbCrLf & _
        IIf(Me._tipEditor = GarneTo.Utilitare.enum_TipEditor.DecontN2N, "       AND codDecont=" & Me._codDecontSursa & vbCrLf, "").ToString

        connection = New SqlConnection(Me._EdDevizDataBaseConnectionString)

        codBazaPret = Optim.getLongValue(utilDB.executeScalar(command, connection))

        connection = Nothing
    End Function


    ''' <summary>
    ''' Shared by the toolbar button and the menu item; the RowCount guard ensures Rows(0) exists
    ''' before the first row is read.
    ''' </summary>
    Private Sub tsbMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___MoveUp.Click, tsmiMoveUp.Click
        If dgvCorpDeviz.RowCount = 0 Then Exit Sub

        Dim fisrtRow = CType(CType(dgvCorpDeviz.Rows(0).DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)
        ' Beep when nothing can move up: no selection, the top row selected, or the second row
        ' selected under a first row with Sursa SF. AndAlso binds tighter than OrElse, so the SF test
        ' pairs only with the Rows(1) test.
        If dgvCorpDeviz.Rows.Count = 0 OrElse _
           dgvCorpDeviz.SelectedRows.Count = 0 OrElse _
            dgvCorpDeviz.Rows(0).Selected OrElse _
            fisrtRow.Sursa = "SF" AndAlso dgvCorpDeviz.Rows(1).Selected Then
            My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
        Else

            ' The selection is stored before the move so that the undo point added afterwards can
            ' restore it; ScadePoz lowers the positions of the selected rows.
            SetCurrentRowLiniiSelectateGridPunctUndo()
            MoveSelectedRowsInDeviz(enum_tipIncrenentare.ScadePoz)
            SetSaveRequired = True
            addUndoPoint("Mutare articol in sus")
        End If
    End Sub

    ''' <summary>
    ''' Beeps when there is no selection, when the last row is selected, or when the top row is
    ''' selected and has Sursa SF. AndAlso binds tighter than Or, so the SF test pairs only with
    ''' Rows(0). Or evaluates every operand, which works here because the earlier RowCount guard
    ''' ensures both row indexes exist.
    ''' </summary>
    Private Sub tsbMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___MoveDown.Click, tsmiMoveDown.Click
        If dgvCorpDeviz.RowCount = 0 Then Exit Sub

        Dim fisrtRow = CType(CType(dgvCorpDeviz.Rows(0).DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)

        If dgvCorpDeviz.Rows.Count = 0 Or _
           dgvCorpDeviz.SelectedRows.Count = 0 Or _
           fisrtRow.Sursa = "SF" AndAlso dgvCorpDeviz.Rows(0).Selected Or _
           dgvCorpDeviz.Rows.Item(dgvCorpDeviz.Rows.Count - 1).Selected Then
            My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
        Else

            SetCurrentRowLiniiSelectateGridPunctUndo()
            MoveSelectedRowsInDeviz(enum_tipIncrenentare.AdaugaPoz)
            SetSaveRequired = True
            addUndoPoint("Mutare articol in jos")
        End If
    End Sub

    ''' <summary>
    ''' Only a single group of adjacent articles can be moved. The dialog returns the target
    ''' position in Suma, and peAceeasiPozitie chooses whether the group merges into one position.
    ''' </summary>
    Private Sub ctmModPoz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmModPoz.Click
        Dim lsdravs As List(Of List(Of ArticolDevizClipboardItem))
        lsdravs = getGrupuriArticoleSelectate(False)
        Select Case lsdravs.Count
            Case 1
                Dim nmf As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.setarePozitieEditorDeviz, "Schimbare Pozitie", "Introduceti pozitia articolului dupa care resursele vor fi mutate, sau 0 daca doriti pe prima pozitie", "Poz.")
                If nmf.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ModificPozitia(nmf.Suma.ToString, nmf.peAceeasiPozitie, lsdravs(0))
                End If
            Case 0
                MessageBox.Show("Selectati cel putin un articol!!!")
            Case Else
                MessageBox.Show("Selectati doar articole pe pozitii adiacente!!!")
        End Select
    End Sub

    ''' <summary>
    ''' Moves one contiguous group of articles to just before the row whose Pozitie text equals
    ''' pozitieDestinatie. The move is planned as a list of range shifts, each applied through
    ''' IncrementarePozitieInDeviz inside one transaction. _SelectareLiniiDinCod stays true for the
    ''' whole method and is cleared in Finally.
    ''' </summary>
    Private Sub ModificPozitia(ByVal pozitieDestinatie As String, ByVal peAceeasiPozitie As Boolean, ByRef articoleSelectate As List(Of ArticolDevizClipboardItem))
        Try
            Me._SelectareLiniiDinCod = True
            SetCurrentRowLiniiSelectateGridPunctUndo()
            Dim dbcmm As SqlCommand
            Dim cnn As SqlConnection
            Dim lsdpmpinc As List(Of clsPasiModPoz)
            Dim maxPoz, minPoz As Long
            ' The sentinel marks that no row has been found yet; it is set to 0 when a match is
            ' found.
            Dim poz As Long = -9999999999
            Dim dvrwbnm2 As dsDeviz.corpDevizRow = Nothing
            For Each dgvrwbnm As DataGridViewRow In dgvCorpDeviz.Rows
                dvrwbnm2 = DirectCast(DirectCast(dgvrwbnm.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)
                If dvrwbnm2.Pozitie.ToString.Trim = pozitieDestinatie.Trim Then poz = 0 : Exit For
            Next
            If poz <> 0 Then
                MessageBox.Show("Pozitia <" & pozitieDestinatie & "> nu exista in deviz", "Valoare eronata", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' dvrwbnm2 is still the matched row because the loop exited on the match. The group
            ' will land after poz, which is clamped to 0..getPozitieMaxima().
            poz = dvrwbnm2.Poz_0 - 1
            If poz < 0 Then
                poz = 0
            ElseIf poz > getPozitieMaxima() Then
                poz = getPozitieMaxima()
            End If
            minPoz = 9999999999999
            maxPoz = 0
            For Each acdvcp As ArticolDevizClipboardItem In articoleSelectate
                If minPoz > acdvcp.pozitieInDeviz Then
                    minPoz = acdvcp.pozitieInDeviz
                End If
                If maxPoz < acdvcp.pozitieInDeviz Then
                    maxPoz = acdvcp.pozitieInDeviz
                End If
            Next
            ' A target inside the group's own range would overlap the rows being moved, so it is
            ' rejected.
            If (poz <= maxPoz) AndAlso (poz >= minPoz) Then
                MessageBox.Show("Pozitia noua trebuie sa fie in afara intervalului " & minPoz & ":" & maxPoz)
                Exit Sub
            End If
            lsdpmpinc = New List(Of clsPasiModPoz)
            Dim maxPozDeviz As Long = Me.getPozitieMaxima
            Dim minPozDeviz As Long = Optim.getLongValue(_dtCorpDeviz.Compute("MIN(Poz_0)", ""))
            ' Each step shifts the range min..max by the increment. The steps are ordered so that
            ' no shifted range lands on positions still in use. Example of a downward move: group
            ' 2..3, poz 5, deviz max 8. First 6..8 is shifted by +2 to 8..10, then the group is
            ' shifted by +4 to 6..7, then 4..10 is shifted by -2. This leaves the group at 4..5,
            ' the old rows 4 and 5 at 2 and 3, and the old rows 6..8 unchanged.
            If poz > maxPoz Then
                ' In same-position mode each article is shifted directly onto poz, so all of them
                ' share that position. The final step then closes the gap the group left behind.
                If peAceeasiPozitie Then
                    For igl As Long = minPoz To maxPoz
                        lsdpmpinc.Add(New clsPasiModPoz(1, igl, igl, poz - igl))
                    Next
                    lsdpmpinc.Add(New clsPasiModPoz(3, maxPoz + 1, maxPozDeviz, minPoz - 1 - maxPoz))
                Else
                    lsdpmpinc.Add(New clsPasiModPoz(1, poz + 1, maxPozDeviz, 1 + maxPoz - minPoz))
                    lsdpmpinc.Add(New clsPasiModPoz(2, minPoz, maxPoz, poz - minPoz + 1))
                    lsdpmpinc.Add(New clsPasiModPoz(3, maxPoz + 1, maxPozDeviz + 1 + maxPoz - minPoz, minPoz - 1 - maxPoz))
                End If
            Else
                If peAceeasiPozitie Then
                    For igl As Long = minPoz To maxPoz
                        lsdpmpinc.Add(New clsPasiModPoz(1, igl, igl, poz - igl))
                    Next
                    lsdpmpinc.Add(New clsPasiModPoz(3, maxPoz + 1, maxPozDeviz, minPoz - 1 - maxPoz))
                Else
                    ' Example of an upward move: group 5..6, poz 2, minimum 1. Rows 1..2 first go
                    ' to -1..0 and the group to 1..2. Then -1..4 is shifted by +2, so the group
                    ' ends at 3..4 and the old rows 3 and 4 end at 5 and 6.
                    lsdpmpinc.Add(New clsPasiModPoz(1, minPozDeviz, poz, -maxPoz - 1 + minPoz))
                    lsdpmpinc.Add(New clsPasiModPoz(2, minPoz, maxPoz, poz - maxPoz))
                    lsdpmpinc.Add(New clsPasiModPoz(3, minPozDeviz - maxPoz - 1 + minPoz, minPoz - 1, maxPoz + 1 - minPoz))
                End If
            End If
            cnn = New SqlConnection(Me._EdDevizDataBaseConnectionString)
            cnn.Open()
            Try
                Dim fft = cnn.BeginTransaction
                dbcmm = New SqlCommand("", cnn, fft)
                dbcmm.CommandTimeout = cnn.ConnectionTimeout
                For Each pcleva As clsPasiModPoz In lsdpmpinc
                    IncrementarePozitieInDeviz(dbcmm, pcleva.pozitieMinimaIncrement, pcleva.pozitieMaximaIncrement, pcleva.valoareIncrement)
                    ' poz is moved along with any shifted range that contains it. In the upward
                    ' example it goes 2 to 0 to 2, so the reselection covers 3..4.
                    If (poz >= pcleva.pozitieMinimaIncrement) AndAlso (poz <= pcleva.pozitieMaximaIncrement) Then
                        poz = poz + pcleva.valoareIncrement
                    End If
                Next
                fft.Commit()
            Catch
                ' Closing the connection rolls back a transaction that was not committed.
                cnn.Close()
                Throw
            End Try
            SetSaveRequired = True
            addUndoPoint("Modificare pozitie articol")
            cnn.Close()
            fillCorpDeviz(False, "")
            ' Reselects the positions from poz+1 for as many lines as were selected, after the
            ' grid has been reloaded from the database.
            SelecteazaLiniiGrid(poz + 1, poz + articoleSelectate.Count, New List(Of Long), poz + 1, Me.dgvCorpDeviz.FirstDisplayedCell.RowIndex)
        Finally
            Me._SelectareLiniiDinCod = False
        End Try
    End Sub


    ''' <summary>
    ''' Enter in the position box moves the selected group as separate positions; the value only has
    ''' to be a positive number here, while ModificPozitia matches it against the Pozitie text. The
    ''' context menu is closed once a move has been attempted.
    ''' </summary>
    Private Sub ltbModificPozitie_KeyDownChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tstbModificPozitie.KeyDown
        If e.KeyCode = Keys.Enter Then
            If IsNumeric(tstbModificPozitie.Text) AndAlso CLng(tstbModificPozitie.Text) > 0 Then
                Dim lsdravs As List(Of List(Of ArticolDevizClipboardItem))
                lsdravs = getGrupuriArticoleSelectate(False)
                Select Case lsdravs.Count
                    Case 1
                        ModificPozitia(tstbModificPozitie.Text, False, lsdravs(0))
                    Case 0
                        MessageBox.Show("Selectati cel putin un articol!!!")
                    Case Else
                        MessageBox.Show("Selectati doar articole pe pozitii adiacente!!!")
                End Select
                Me.cmsDeviz.Close()
            Else
                MessageBox.Show("Introduceti o valoare valida pentru pozitie!")
            End If
        End If
    End Sub


    ''' <summary>
    ''' For each selected recipe resource, inserts a new resource group directly after its article
    ''' with the negated quantity, giving an explicit subtraction line. The commands run on one
    ''' connection without a transaction. Finally closes the connection and reloads the grid whether
    ''' or not the loop finishes.
    ''' </summary>
    Private Sub cmnScadRes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnScadRes.Click
        Dim lsdldrid As List(Of List(Of ArticolDevizClipboardItem))
        Dim dbcmm As SqlCommand
        Dim cnn As SqlConnection
        lsdldrid = getGrupuriResurseRetetaSelectate()
        cnn = New SqlConnection(Me._EdDevizDataBaseConnectionString)
        cnn.Open()
        dbcmm = New SqlCommand("", cnn)
        dbcmm.CommandTimeout = cnn.ConnectionTimeout
        Dim lspreverer As New List(Of Long)
        Try
            SetCurrentRowLiniiSelectateGridPunctUndo()
            For Each lsdravs As List(Of ArticolDevizClipboardItem) In lsdldrid
                For Each acdvcp As ArticolDevizClipboardItem In lsdravs
                    Dim co As String = "" & vbCrLf & _
                                       "   SELECT MAX(PozitieInArticol) " & vbCrLf & _
                                       "   FROM Link_GrupResursa_Resursa " & vbCrLf & _
                                       "   WHERE codDeviz=" & Me._codDeviz & vbCrLf & _
                                       "       AND codGrupResursa=" & acdvcp.codGrupResursa & vbCrLf & _
                                       "       AND PozitieInDeviz=" & acdvcp.pozitieInDeviz
                    Dim poz As Long = Optim.getLongValue(utilDB.executeScalar(co, dbcmm)) + 1
                    ' Frees position pozitieInDeviz+1 by shifting every later position up by 1,
                    ' then inserts the new group there.
                    Me.IncrementarePozitieInDeviz(dbcmm, acdvcp.pozitieInDeviz + 1, getPozitieMaxima() + 2, 1)
                    ' Positions already inserted in this call that lie after the current article
                    ' move up with that shift, so the bump keeps lspreverer aligned with the
                    ' database.
                    For i As Integer = 1 To lspreverer.Count
                        If lspreverer(i - 1) > acdvcp.pozitieInDeviz Then
                            lspreverer(i - 1) += 1
                        End If
                    Next
                    ' The group is created with source D at the freed position, the resource is
                    ' attached to it with source S, and the group is linked to the deviz with
                    ' quantity -cantitate.
                    Dim grupResCod As Long = clsAddInDeviz.CreareGrupResursaDinResursa(dbcmm, Me._codDecont, _
                                                                                    Me._codDeviz, acdvcp.codResursa, _
                                                                                    acdvcp.pozitieInDeviz + 1, _
                                                                                    1, _
                                                                                    "D")
                    utilEdDev.AtasareResursaLaGrupResursa(dbcmm, Me._codDecont, Me._codDeviz, grupResCod, acdvcp.pozitieInDeviz + 1, acdvcp.codResursa, 1, 1, "S", "", 0)
                    utilEdDev.atasareGrupResursaLaDeviz(dbcmm, Me._codDecont, Me._codDeviz, acdvcp.pozitieInDeviz + 1, grupResCod, -acdvcp.cantitate)
                    lspreverer.Add(acdvcp.pozitieInDeviz + 1)
                    SetSaveRequired = True
                Next
            Next
            addUndoPoint("Scadere explicita resursa")
        Finally
            cnn.Close()
            Me.fillCorpDeviz(False, "")
        End Try
        ' The range arguments of -1 leave only the explicit list, so the reselection covers
        ' exactly the inserted subtraction lines.
        Me.SelecteazaLiniiGrid(-1, -1, lspreverer, dgvCorpDeviz.CurrentCell.RowIndex, dgvCorpDeviz.FirstDisplayedCell.RowIndex)
    End Sub
#End Region

End Class
