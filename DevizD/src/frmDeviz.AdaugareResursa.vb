' Adds, inserts, cuts and re-saves lines of the estimate shown in dgvCorpDeviz, whose rows are
' bound to _dtCorpDeviz and ordered by Poz_0. Most direct edits follow one sequence:
' SetCurrentRowLiniiSelectateGridPunctUndo, a database write through clsAddInDeviz on a
' short-lived connection, fillCorpDeviz to reload the grid, SelecteazaLiniiGrid to restore current
' cell, selection and scroll, then SetSaveRequired and addUndoPoint. New lines are appended at
' getPozitieMaxima() + 1 unless an insert position is taken from the current row. Adding through
' frmAddArtNew returns before anything is added; it leaves the position and level in fields that
' the get* properties expose. Option Compare Text makes string comparisons such as Sursa = "SF"
' case-insensitive.
Option Compare Text

Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Data.SqlClient
Imports System.Data.SqlClient.SqlConnection
Imports System.Data.SqlClient.SqlException

Imports System.Math
Imports System.Windows.Forms.ToolStripMenuItem

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports System.ComponentModel

Imports System.Threading



Imports ConstanteBackupAutomat.ConstanteBackupAutomat


Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.enum_ColoanaEditDeviz
Imports GarneTo.Utilitare.frmWinDocBase
Imports GarneTo.Utilitare.dsDeviz
Imports GarneTo.Utilitare.utilDataGridView
Imports GarneTo.UserDetailsSetting
Imports GarneTo.Utilitare.cEventuriEditabile

Imports GarneTo.Utilitare.utilEdDevFiltre
Imports GarneTo.Utilitare.constIonuts
Imports Structura
Imports GarneTo.Utilitare.frmStructura_2011
Imports GarneTo.transferNIS
Imports GarneTo.Utilitare.enum_ModOperare

Imports GarneTo.frmGoogleMaps
Imports GarneTo.builderClipboardDeviz


Imports GarneTo.FereastraImportDate
Imports Garneto.ClipboardValues


Partial Public Class frmDeviz
   Inherits System.Windows.Forms.Form



   ''' <summary>
   ''' Removes a clipboard group of resources from this estimate inside the caller's connection and
   ''' transaction, so the delete commits or rolls back with the caller's other work.
   ''' </summary>
   Public Sub performCut(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, ByRef clipboardItem As Garneto.ClipboardValues.ArticolDevizClipboardItem, codDecontApelant As Long, codDevizApelant As Long)

      ' Undo bookkeeping runs only when both the caller's decont and deviz codes differ from this
      ' editor's; if either matches, no baseline or undo point is recorded here.
      If (_codDecont <> codDecontApelant AndAlso _codDeviz <> codDevizApelant) Then
         SetCurrentRowLiniiSelectateGridPunctUndo()
      End If
      Dim strTabeleInsertDeviz As String = getTabeleInsertCopyPaste(_tipEditor)
      Dim strTabeleInsert_RevInvDeviz As String = inversareSubItemuri(strTabeleInsertDeviz, ", ")
      Dim strTabeleInsertCatalog As String = ""

      ' _cutted is set before the delete, so it stays True even if StergereGrupResursaDinDeviz
      ' throws.
      _cutted = True
      Dim cmd As New SqlCommand("", cnn, tran)
      ' The command timeout is taken from the connection's timeout value, in seconds.
      cmd.CommandTimeout = cnn.ConnectionTimeout
      utilEdDev.StergereGrupResursaDinDeviz(cmd, _codDecont, _codDeviz, clipboardItem.pozitieInDeviz, clipboardItem.codGrupResursa)
      SetSaveRequired = True

      ' Same test as the baseline above, so an undo point is added only when a baseline was also
      ' taken.
      If (_codDecont <> codDecontApelant AndAlso _codDeviz <> codDevizApelant) Then
         addUndoPoint("Decupare")
      End If

   End Sub

   ''' <summary>
   ''' Saves the open estimate or take-off under a new code chosen in frmSalvareCaDeviz, then
   ''' reloads the editor and adds the new structure to the matching investments window.
   ''' </summary>
   Private Sub SalvareCaDeviz()
      Dim frm As New frmSalvareCaDeviz(_codDevizSursa)
      Select Case _tipEditor
         Case enum_TipEditor.ET_Antemasuratoare
            frm.Text = "Salvare antemasuratoare ca..."
         Case enum_TipEditor.ET_Deviz
            frm.Text = "Salvare deviz ca..."
         ' Any other editor type returns without showing the dialog.
         Case Else
            Exit Sub
      End Select
      If (frm.ShowDialog = Windows.Forms.DialogResult.OK) Then

         ' From here on the editor works on the new code; _codDevizSursa and _cod both take it.
         _codDevizSursa = frm.codDevizNou
         _cod = _codDevizSursa
         Dim cnn As New SqlConnection(_EdDevizDataBaseConnectionString)
         Dim denumire As String = frm.txtDenumire.Text
         cnn.Open()
         ' Builds a StructuraInfo from the name typed in the dialog; its Denumire, not the raw
         ' text, is what is written to the Deviz table.
         Dim si As Structura.StructuraInfo = Structura.getSimbolDenumire("Deviz", "codstructura", _codDevizSursa, "", "", "Simbol", "", "Denumire", denumire, cnn)
         cnn.Close()
         utilDB.executeNonQuery("UPDATE Deviz SET Denumire='" & utilDB.OptimizareStrForSql(si.Denumire, True) & "' WHERE codDeviz=" & _codDeviz, cnn)


         ' Salvare, StergEditat and mySetupEditor(True) run in this order after the rename, so the
         ' editor is rebuilt only after the save.
         Salvare()
         StergEditat()
         mySetupEditor(True)


         Dim cmdText As String
         Dim _codStructura As Long

         ' The structure code of the new estimate is read so its collection type can be looked up
         ' next.
         cmdText = "SELECT codStructura FROM Deviz WHERE codDeviz=" & _codDevizSursa
         Dim readerConnection As New SqlConnection(utilDB.dataBaseConnectionString)
         _codStructura = Optim.getLongValue(utilDB.executeScalar(cmdText, readerConnection))

         ' The investments window that holds the copy: the kind is its TipColectie (offers,
         ' contracts or take-offs), whether it is an estimate or a take-off.
         Dim cmdTip As New SqlCommand("SELECT TipColectie FROM Structura WHERE codStructura=@cod", readerConnection)
         cmdTip.Parameters.AddWithValue("@cod", _codStructura)
         readerConnection.Open()
         Dim _FormType As enum_TipFereastraInvestitii = CType(Optim.getLongValue(cmdTip.ExecuteScalar()), enum_TipFereastraInvestitii)
         readerConnection.Close()

         ' Uses the investments window instance for that type and adds the new structure node to
         ' its tree.
         Dim frmParinteTmp As frmInvestitii_2011 = frmInvestitii_2011.getInstance(_FormType)
         frmParinteTmp.AddStructuraNouaTree(_codStructura, True)
         SetTextFereastraEditor()
      End If
   End Sub

   ''' <summary>
   ''' Finishes loading the editor once, after the form is shown.
   ''' </summary>
   Private Sub TimerEditorDeviz_Tick(sender As Object, e As EventArgs) Handles TimerEditorDeviz.Tick
      ' The timer is disabled first, so the load runs only on the first tick.
      TimerEditorDeviz.Enabled = False
      Try
         SetCurrentRowLiniiSelectateGridPunctUndo()
         frmCronometru_timpIntermediar("Load: Timer start tick")
         mySetupEditor(True)
         ' Restores the selection of positions stored in _listaPozitiiSelectat; the range -1..-1
         ' leaves only the listed positions to match, and the list must hold at least one item
         ' because its first element becomes the current row.
         If Not IsNothing(_listaPozitiiDeSelectat) Then
            SelecteazaLiniiGrid(-1, -1, _listaPozitiiDeSelectat, _listaPozitiiDeSelectat(0), _rowIndexPrimaCelulaVizibila_Fill)
         End If
         frmCronometru_stopCronometrare("Incarcare editor deviz")
         setTotaluriEditor()
         ' The undo history is cleared and restarted with the state just loaded, so the first undo
         ' cannot go back past the loaded estimate.
         ClearUndoPoints()
         addUndoPoint("Deviz nemodificat")
      Finally
         ' The splash screen closes even when loading throws.
         _splashScreen.Close()
      End Try
   End Sub

   ''' <summary>
   ''' These read-only properties expose the level, price base, deviz, decont and position stored by
   ''' adaugareResursa for the add flow that runs after frmAddArtNew is opened.
   ''' </summary>
   Public ReadOnly Property getNivelAdaugare() As Long
      Get
         Return _nivel
      End Get
   End Property

   Public ReadOnly Property getcodBazaPretAdaugare() As Long
      Get
         Return _codBazaPret
      End Get
   End Property


   Public ReadOnly Property getcodDevizAdaugare() As Long
      Get
         Return _codDeviz
      End Get
   End Property

   Public ReadOnly Property getcodDecontAdaugare() As Long
      Get
         Return _codDecont
      End Get
   End Property

   Public ReadOnly Property getPozitieAdaugare() As Long
      Get
         Return _pozitieAdaugare
      End Get
   End Property

   ''' <summary>
   ''' Write-only counterpart used by adaugareResursa to store the position where the next resource
   ''' goes.
   ''' </summary>
   Public WriteOnly Property setPozitieAdaugare() As Long
      Set(ByVal value As Long)
         _pozitieAdaugare = value
      End Set
   End Property

   ''' <summary>
   ''' Gives the highest Poz_0 currently in the estimate through getPozitieMaxima.
   ''' </summary>
   Public ReadOnly Property getPozitieMaxGrid() As Long
      Get
         Return getPozitieMaxima()
      End Get
   End Property

   ''' <summary>
   ''' Stores the position and level, then opens frmAddArtNew without waiting, with this editor as
   ''' the target and the last flag True for every editor type except take-off.
   ''' </summary>
   Private Sub adaugareResursa(ByVal pozitie As Long, nivel As Long, ByVal InserareInDeviz As Boolean)
      setPozitieAdaugare = pozitie
      _nivel = nivel
      Dim frm As frmAddArtNew
      frm = frmAddArtNew.getInstanceAdaugareInDeviz(Me, tipAdaugareResursa, False, tipEditor <> enum_TipEditor.ET_Antemasuratoare)
      frm.PermiteSelectareMultiplaCheckBox = True
      frm.InserareInDeviz = InserareInDeviz
      ' Show is non-modal, so this method returns before the user picks anything; the stored
      ' position and level are what the later add uses.
      frm.Show()
      frm.BringToFront()
      frmWinDoc.getUniqueInstance().refreshWindowList()
   End Sub

   ''' <summary>
   ''' Same steps as adaugareResursa.
   ''' </summary>
   Private Sub adaugareResursaNew(ByVal pozitie As Long, nivel As Long, ByVal InserareInDeviz As Boolean)
      setPozitieAdaugare = pozitie
      _nivel = nivel
      Dim frm As frmAddArtNew
      frm = frmAddArtNew.getInstanceAdaugareInDeviz(Me, tipAdaugareResursa, False, tipEditor <> enum_TipEditor.ET_Antemasuratoare)
      frm.PermiteSelectareMultiplaCheckBox = True
      frm.InserareInDeviz = InserareInDeviz
      frm.Show()
      frm.BringToFront()
      frmWinDoc.getUniqueInstance().refreshWindowList()
   End Sub

   ''' <summary>
   ''' Selects the grid row of a resource group line (Tip=0) at a given position and, if asked,
   ''' opens its DenumireAlternativa cell for editing.
   ''' </summary>
   Sub SelectGrupResursa(codGrupResursa As Long, pozitie As Long, EnterSelection As Boolean)
      For Each crw As DataGridViewCell In dgvCorpDeviz.SelectedCells
         crw.Selected = False
      Next

      ' Select returns an empty array when no row matches, and indexing (0) then throws, so a
      ' matching Tip=0 line must already be loaded in _dtCorpDeviz.
      Dim drwCD As dsDeviz.corpDevizRow = DirectCast(_dtCorpDeviz.Select("Tip=0 AND codResursa=" & codGrupResursa & " AND codDeviz=" & _codDeviz & " AND Poz_0=" & pozitie)(0), Global.GarneTo.Utilitare.dsDeviz.corpDevizRow)
      Dim AutoNrMaterial As Long = drwCD.AutoNr
      Dim rowMat As DataGridViewRow = Nothing
      For Each crw As DataGridViewRow In dgvCorpDeviz.Rows
         ' The data row and grid row are matched on AutoNr; the first match wins and the loop
         ' stops.
         If CLng(crw.Cells(dgvCD_col_AutoNr.Name).Value) = AutoNrMaterial Then
            crw.Selected = True
            rowMat = crw
            Exit For
         End If
      Next

      If Not IsNothing(rowMat) Then
         If EnterSelection Then
            dgvCorpDeviz.CurrentCell = rowMat.Cells("dgvCD_col_DenumireAlternativa")
            ' BeginEdit(True) starts editing with the cell's text selected.
            dgvCorpDeviz.BeginEdit(True)
         End If
      End If
   End Sub

   ''' <summary>
   ''' Same steps as SelectGrupResursa.
   ''' </summary>
   Sub SelectGrupResursaAM(codGrupResursa As Long, pozitie As Long, EnterSelection As Boolean)
      For Each crw As DataGridViewCell In dgvCorpDeviz.SelectedCells
         crw.Selected = False
      Next

      Dim drwCD As dsDeviz.corpDevizRow = DirectCast(_dtCorpDeviz.Select("Tip=0 AND codResursa=" & codGrupResursa & " AND codDeviz=" & _codDeviz & " AND Poz_0=" & pozitie)(0), Global.GarneTo.Utilitare.dsDeviz.corpDevizRow)
      Dim AutoNrMaterial As Long = drwCD.AutoNr
      Dim rowMat As DataGridViewRow = Nothing
      For Each crw As DataGridViewRow In dgvCorpDeviz.Rows
         If CLng(crw.Cells(dgvCD_col_AutoNr.Name).Value) = AutoNrMaterial Then
            crw.Selected = True
            rowMat = crw
            Exit For
         End If
      Next

      If Not IsNothing(rowMat) Then
         If EnterSelection Then
            dgvCorpDeviz.CurrentCell = rowMat.Cells("dgvCD_col_DenumireAlternativa")
            dgvCorpDeviz.BeginEdit(True)
         End If
      End If
   End Sub

   ''' <summary>
   ''' Sets the current cell, records which row should be first visible, and selects every row whose
   ''' Poz_0 is in Lista_Poz_0Selectate or in Poz_0Minim..Poz_0Maxim. For example, 5, 5 with an
   ''' empty list selects only position 5, while -1, -1 with {3, 4} selects positions 3 and 4.
   ''' </summary>
   Sub SelecteazaLiniiGrid(Poz_0Minim As Long, Poz_0Maxim As Long, Lista_Poz_0Selectate As System.Collections.Generic.List(Of Long), Poz_0CurrentRow As Long, IndexGridFirstRow As Integer)

      Dim currentCellNoua As DataGridViewCell = Nothing
      Dim cellVizibilaPoz_0Min As DataGridViewCell = Nothing

      Dim dr As dsDeviz.corpDevizRow

      For Each drw As DataGridViewRow In dgvCorpDeviz.Rows
         dr = CType(CType(drw.DataBoundItem, System.Data.DataRowView).Row, dsDeviz.corpDevizRow)
         If (dr.Poz_0 = Poz_0CurrentRow) Then
            ' The new current cell is taken in the column of the first displayed cell, so the
            ' horizontal scroll does not move.
            currentCellNoua = drw.Cells(dgvCorpDeviz.FirstDisplayedCell.ColumnIndex)
            Exit For
         End If
      Next
      ' IndexGridFirstRow must be a valid row index; Rows(...) throws otherwise.
      cellVizibilaPoz_0Min = dgvCorpDeviz.Rows(IndexGridFirstRow).Cells(dgvCorpDeviz.FirstDisplayedCell.ColumnIndex)

      If Not IsNothing(currentCellNoua) Then
         dgvCorpDeviz.CurrentCell = currentCellNoua
      End If

      If Not IsNothing(cellVizibilaPoz_0Min) Then
         ' The row index is stored and TimerSetarePrimaCelulaVizibila is started rather than
         ' scrolling here.
         _rowIndexPrimaCelulaVizibila_Fill = cellVizibilaPoz_0Min.RowIndex
         TimerSetarePrimaCelulaVizibila.Enabled = True

      End If

      ' The selection is cleared after CurrentCell is set, because setting CurrentCell can itself
      ' select cells; only the requested rows remain selected.
      For Each crw As DataGridViewCell In dgvCorpDeviz.SelectedCells
         crw.Selected = False
      Next

      For Each drw As DataGridViewRow In dgvCorpDeviz.Rows
         dr = CType(CType(drw.DataBoundItem, System.Data.DataRowView).Row, dsDeviz.corpDevizRow)
         If (Lista_Poz_0Selectate.Contains(dr.Poz_0) OrElse ((dr.Poz_0 >= Poz_0Minim) AndAlso (dr.Poz_0 <= Poz_0Maxim))) Then
            drw.Selected = True
         End If
      Next

   End Sub

   ''' <summary>
   ''' Opens the add-resource form to append after the last line, at level 1, with insertion off.
   ''' </summary>
   Private Sub cmnAdaugare_Click(sender As Object, e As EventArgs) Handles cmnAdaugareArticol.Click, ToolStripMenuItem2.Click

      Dim pozDeAdaugare As Long
      pozDeAdaugare = getPozitieMaxima() + 1
      adaugareResursa(pozDeAdaugare, 1, False)
   End Sub

   ''' <summary>
   ''' Appends one generic article after the last position and selects it, scrolling to the last
   ''' grid row where it lands.
   ''' </summary>
   Private Sub tsmiaddArtGen_Click(sender As Object, e As EventArgs) Handles tsmiaddArtGen.Click, tsmiAdaugare1ArticolGeneric.Click, tsmiAdaugareArticolGeneric.Click
      SetCurrentRowLiniiSelectateGridPunctUndo()
      Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
      cnn.Open()
      Dim cmd As New SqlCommand("", cnn)
      cmd.CommandTimeout = cnn.ConnectionTimeout
      Dim AutoNr As Long

      Dim poz As Long
      poz = getPozitieMaxima() + 1
      AutoNr = clsAddInDeviz.AdaugareInDeviz(cmd, 0, _codDeviz, 0, enum_TipResursaSelectat.TRS_ARTICOLGENERIC, poz, 1, 0, 0,
                                   False)
      cnn.Close()
      ' Reloads the grid before selecting, because SelecteazaLiniiGrid looks up rows by Poz_0 in
      ' the bound data.
      fillCorpDeviz(False, "Poz_0=" & poz)
      SelecteazaLiniiGrid(poz, poz, New Generic.List(Of Long), poz, dgvCorpDeviz.Rows.Count - 1)
      SetSaveRequired = True
      addUndoPoint("Adaugare articole generice")

   End Sub

   ''' <summary>
   ''' On Enter, adds the number of generic articles typed in the toolbar box after the last line.
   ''' </summary>
   Private Sub tstbAdaugareNumarArticoleGenerice_KeyDown(sender As Object, e As KeyEventArgs) Handles tstbAdaugareNumarArticoleGenerice.KeyDown
      If (e.KeyCode = Keys.Enter) Then

         ' The integer test compares the value with its CLng rounding: "3" passes, "2.5" fails
         ' because CLng gives 2, and "0" or negatives fail the last check.
         If IsNumeric(tstbAdaugareNumarArticoleGenerice.Text) AndAlso CDec(CLng(tstbAdaugareNumarArticoleGenerice.Text)) = CDec(tstbAdaugareNumarArticoleGenerice.Text) AndAlso CLng(tstbAdaugareNumarArticoleGenerice.Text) > 0 Then
            Adaugare_AG(CLng(tstbAdaugareNumarArticoleGenerice.Text), getPozitieMaxima() + 1, False, True)
            cmsDeviz.Close()
         Else
            MessageBox.Show("Cantitatea de articole generice adaugate trebuie sa fie un numar intreg si pozitiv")

         End If
      End If
   End Sub

   ''' <summary>
   ''' Adds NrAG generic articles at consecutive positions starting at pozitie, then selects them
   ''' all and records one undo point for the whole batch.
   ''' </summary>
   Private Sub Adaugare_AG(NrAG As Long, pozitie As Long, Inserare As Boolean, CuSelectareLinii As Boolean)
      SetCurrentRowLiniiSelectateGridPunctUndo()
      Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
      cnn.Open()
      Dim cmd As New SqlCommand("", cnn)
      ' Decremented here because the loop increments before each use; pozitie 10 with NrAG 3 adds
      ' at 10, 11 and 12.
      pozitie -= 1
      Dim AutoNr As Long

      Dim listaPozitiiSelectate As New Generic.List(Of Long)
      Dim PozitieAG_Min As Long = -1
      Dim PozitieAG As Long
      For i As Long = 1 To NrAG
         pozitie += 1
         If Not listaPozitiiSelectate.Contains(pozitie) Then listaPozitiiSelectate.Add(pozitie)
         ' PozitieAG_Min keeps the first position added, which becomes the current row.
         If PozitieAG_Min < 0 Then PozitieAG_Min = pozitie
         AutoNr = clsAddInDeviz.AdaugareInDeviz(cmd, _codDecont, _codDeviz, 0, enum_TipResursaSelectat.TRS_ARTICOLGENERIC, pozitie, 1, 0, 0,
                                    False)
      Next
      cnn.Close()

      fillCorpDeviz(False, "")
      If CuSelectareLinii Then
         ' For an insertion the first visible row stays where it was; for an append the grid
         ' scrolls to its last row.
         SelecteazaLiniiGrid(-1, -1, listaPozitiiSelectate, PozitieAG_Min, CInt(IIf(Inserare, dgvCorpDeviz.FirstDisplayedCell.RowIndex, dgvCorpDeviz.Rows.Count - 1)))
      End If
      SetSaveRequired = True
      addUndoPoint("Adaugare articol generic")

   End Sub

   ''' <summary>
   ''' Appends a stadiu fizic (SF) line and makes sure the estimate starts with an SF line, adding
   ''' one at the top if the first row is not SF.
   ''' </summary>
   Private Sub tsmiAdaugareSF_Click(sender As Object, e As EventArgs) Handles tsmiAdaugareSF.Click, tsbtnAdaugareSF.Click, tsmiAdaugareSF_meniu.Click
      SetCurrentRowLiniiSelectateGridPunctUndo()
      ' The flag stays True for the whole edit, including the direct write to DenumireAlternativa
      ' below, and is reset in Finally even if a step throws.
      _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
      Try
         Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
         cnn.Open()
         Dim cmd As New SqlCommand("", cnn)
         cmd.CommandTimeout = cnn.ConnectionTimeout
         Dim AutoNr As Long
         Dim poz As Long
         poz = getPozitieMaxima() + 1
         AutoNr = clsAddInDeviz.AdaugareInDeviz(cmd, 0, _codDeviz, 0, enum_TipResursaSelectat.TRS_STADIUFIZIC, poz, 1, 0,
                                      0, False)
         cnn.Close()
         fillCorpDeviz(False, "")


         If (dgvCorpDeviz.Rows.Count > 0) Then
            Dim drw As dsDeviz.corpDevizRow
            drw = DirectCast(CType(dgvCorpDeviz.Rows(0).DataBoundItem, System.Data.DataRowView).Row, dsDeviz.corpDevizRow)
            ' If the first row is not an SF line, InserareSF puts another SF line at its position.
            If (drw.Sursa <> "SF") Then
               InserareSF(drw)
               ' fillCorpDeviz inside InserareSF rebinds the grid, so the first row is read again
               ' instead of reusing the earlier reference.
               drw = DirectCast(CType(dgvCorpDeviz.Rows(0).DataBoundItem, System.Data.DataRowView).Row, dsDeviz.corpDevizRow)

               If (drw.Sursa = "SF") Then
                  drw.DenumireAlternativa = "Stadiu Fizic"
               End If
               ' poz moves up by one because the line added at the top comes before the appended
               ' SF line.
               poz += 1
            End If
         End If

         SelecteazaLiniiGrid(poz, poz, New Generic.List(Of Long), poz, dgvCorpDeviz.Rows.Count - 1)
         SetSaveRequired = True
         addUndoPoint("Adaugare stadiu fizic")

      Finally
         _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
      End Try

   End Sub


   ''' <summary>
   ''' Replaces the current line with a resource picked from its list, depending on the line's
   ''' resource type.
   ''' </summary>
   Private Sub ctmAdaugDinLista_Click(sender As Object, e As EventArgs) Handles ctmAdaugDinLista.Click
      If IsNothing(dgvCorpDeviz.CurrentRow) OrElse dgvCorpDeviz.CurrentRow.Index < 0 Then
         MessageBox.Show("Selectati o linie din deviz pentru a putea selecta resursa din lista")
      Else
         Dim drwCD As dsDeviz.corpDevizRow = CType(CType(dgvCorpDeviz.CurrentRow.DataBoundItem, System.Data.DataRowView).Row, dsDeviz.corpDevizRow)

         Select Case CType(drwCD.Tip, enum_TipResursaSelectat)
            Case enum_TipResursaSelectat.TRS_MATERIAL
               SetCurrentRowLiniiSelectateGridPunctUndo()
               Dim cnn As New SqlConnection(_EdDevizDataBaseConnectionString)

               cnn.Open()
               Dim cmd As New SqlCommand("", cnn)
               cmd.CommandTimeout = cnn.ConnectionTimeout
               Dim pozitieNoua As Long = drwCD.Poz_0
               ' The label passed is the line's Pozitie and Simbol joined by two spaces; the new
               ' resource takes the current line's Poz_0.
               clsAddInDeviz.adaugResursaDinLista(cmd, _codDecont, _codDeviz, drwCD.Pozitie.ToString() & "  " & drwCD.Simbol.ToString(), drwCD.codResursa, pozitieNoua, codBazaPret, Not tipEditor = enum_TipEditor.ET_Antemasuratoare)
               cnn.Close()
               fillCorpDeviz(False, "Poz_0=" & pozitieNoua)
               SelecteazaLiniiGrid(pozitieNoua, pozitieNoua, New Generic.List(Of Long), pozitieNoua, dgvCorpDeviz.FirstDisplayedCell.RowIndex)
               SetSaveRequired = True
               addUndoPoint("Adaugare resursa din lista")

            Case Global.GarneTo.Utilitare.enum_TipResursaSelectat.TRS_TRANSPORTTEHNOLOGIC, Global.GarneTo.Utilitare.enum_TipResursaSelectat.TRS_MANOPERA,
                 Global.GarneTo.Utilitare.enum_TipResursaSelectat.TRS_UTILAJ

               ' IscodListaNull is tested first because reading a null codLista through the typed
               ' row property would throw; lines with no list or list 0 are left alone.
               If Not (drwCD.IscodListaNull OrElse IsDBNull(drwCD.codLista) OrElse (drwCD.codLista = 0)) Then
                  SetCurrentRowLiniiSelectateGridPunctUndo()
                  Dim cnn As New SqlConnection(_EdDevizDataBaseConnectionString)

                  cnn.Open()
                  Dim cmd As New SqlCommand("", cnn)
                  cmd.CommandTimeout = cnn.ConnectionTimeout
                  Dim pozitieNoua As Long = drwCD.Poz_0
                  ' Passes the line's group code, its CntDB quantity and its codLista, with the
                  ' same position label as the material case.
                  clsAddInDeviz.adaugResursaDinLista_CareEste(cmd, _codDecont, _codDeviz,
                                                drwCD.Pozitie.ToString + "  " + drwCD.Simbol.ToString(), GarneTo.Utilitare.Optim.getLongValue(drwCD("codGrupResursa")),
                                                drwCD.Poz_0, codBazaPret, GarneTo.Utilitare.Optim.getDecimalValue(drwCD("CntDB")), drwCD.codLista, "", "", 0,
                                                Not tipEditor = enum_TipEditor.ET_Antemasuratoare)
                  cnn.Close()
                  fillCorpDeviz(False, "Poz_0=" & drwCD.Poz_0)
                  SelecteazaLiniiGrid(pozitieNoua, pozitieNoua, New Generic.List(Of Long), pozitieNoua, dgvCorpDeviz.FirstDisplayedCell.RowIndex)
                  SetSaveRequired = True
                  addUndoPoint("Adaugare resursa din lista")

               End If

         End Select

      End If
   End Sub

   ''' <summary>
   ''' Opens the transport-by-material-group dialog for this estimate's structure and recalculates
   ''' the estimate when it closes with OK.
   ''' </summary>
   Private Sub tsbtnAdaugareTransport_Click(sender As Object, e As EventArgs) Handles tsbtnAdaugareTransport.Click
      Dim codStructura As Long = Optim.getLongValue(utilDB.executeScalar("SELECT codStructura FROM Deviz WHERE codDeviz=" & _codDeviz))
      Dim frm As frmTransportGrupeMateriale

      ' Maps the editor type to the investments window type; a catalog maps to template, and any
      ' other type falls back to DEVIZE.
      Dim _TipFereastraInvestitii As GarneTo.Utilitare.enum_TipFereastraInvestitii
      Select Case _tipEditor
         Case enum_TipEditor.ET_Antemasuratoare
            _TipFereastraInvestitii = enum_TipFereastraInvestitii.ANTEMASURATOARE
         Case enum_TipEditor.ET_Deviz
            _TipFereastraInvestitii = enum_TipFereastraInvestitii.DEVIZE
         Case enum_TipEditor.ET_Catalog
            _TipFereastraInvestitii = enum_TipFereastraInvestitii.template
         Case Else
            _TipFereastraInvestitii = enum_TipFereastraInvestitii.DEVIZE
      End Select

      frm = frmTransportGrupeMateriale.getInstance(codStructura.ToString, _TipFereastraInvestitii, False)
      If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
         ' The recalculation reuses the calculation button's handler with this event's sender and
         ' arguments.
         tsbtnCalcul_Click(sender, e)
      End If
   End Sub

   ''' <summary>
   ''' Opens the add-resource form in insert mode at the current row's position.
   ''' </summary>
   Private Sub cmnInserareArticol_Click(sender As Object, e As EventArgs) Handles cmnInserareArticol.Click, ToolStripMenuItem3.Click
      If IsNothing(dgvCorpDeviz.CurrentRow) OrElse dgvCorpDeviz.CurrentRow.Index < 0 Then
         MessageBox.Show("Selectati o linie din deviz pentru a putea face inserarea")
      Else
         Dim drwCD As dsDeviz.corpDevizRow = CType(CType(dgvCorpDeviz.CurrentRow.DataBoundItem, System.Data.DataRowView).Row, dsDeviz.corpDevizRow)

         'daca se insereaza inaintea primei linii atunci nu ia voie sa insereze inaintea SF-urilor
         If (dgvCorpDeviz.Rows(0).Selected) Then

            drwCD = CType(CType(dgvCorpDeviz.Rows(0).DataBoundItem, System.Data.DataRowView).Row, dsDeviz.corpDevizRow)
            ' SF lines must stay at the top, so an insertion is refused when the selected first
            ' row is an SF line.
            If (drwCD.Sursa = "SF") Then
               Windows.Forms.MessageBox.Show("Nu puteti insera Articole inainte de SF-uri", "Inserare", MessageBoxButtons.OK, MessageBoxIcon.Information)
               Exit Sub
            End If
         End If
         'Postam inserarea exact pozitiei de inserat pentru a permite si inserari sub rand galben ('total articol' sau 'total grup resurse')
         Dim poz As Long = CType(CType(dgvCorpDeviz.CurrentRow.DataBoundItem, System.Data.DataRowView).Row, dsDeviz.corpDevizRow).Poz_0
         adaugareResursa(poz, 1, True)


      End If

   End Sub

   ''' <summary>
   ''' Inserts an SF line at the current row's position and keeps an SF line on the first row of the
   ''' grid.
   ''' </summary>
   Private Sub cmnInserareStadiuFizic_Click(sender As Object, e As EventArgs) Handles cmnInserareStadiuFizic.Click

      If IsNothing(dgvCorpDeviz.CurrentRow) OrElse dgvCorpDeviz.CurrentRow.Index < 0 Then
         MessageBox.Show("Selectati o linie din deviz pentru a putea insera")
      Else
         Dim drwCD As dsDeviz.corpDevizRow = CType(CType(dgvCorpDeviz.CurrentRow.DataBoundItem, System.Data.DataRowView).Row, dsDeviz.corpDevizRow)


         Dim poz As Long = drwCD.Poz_0

         Dim cod As Long
         ' InserareSF returns the AutoNr from AdaugareInDeviz; that value and poz go to
         ' SelectGrupResursaAM, which throws if no Tip=0 line matches them.
         cod = InserareSF(drwCD)



         If (dgvCorpDeviz.Rows.Count > 0) Then

            Dim drwCDcatrePrimaLinieDeviz As dsDeviz.corpDevizRow

            drwCDcatrePrimaLinieDeviz = DirectCast(CType(dgvCorpDeviz.Rows(0).DataBoundItem, System.Data.DataRowView).Row, dsDeviz.corpDevizRow)

            ' Same top-of-estimate check as the append handler: a non-SF first row gets an SF line
            ' inserted before it.
            If (drwCDcatrePrimaLinieDeviz.Sursa <> "SF") Then
               InserareSF(drwCDcatrePrimaLinieDeviz)

               drwCDcatrePrimaLinieDeviz = CType(CType(dgvCorpDeviz.Rows(0).DataBoundItem, System.Data.DataRowView).Row, dsDeviz.corpDevizRow)

               If (drwCDcatrePrimaLinieDeviz.Sursa = "SF") Then
                  drwCDcatrePrimaLinieDeviz.DenumireAlternativa = "Stadiu Fizic"
               End If
               ' poz moves up by one because the extra SF line at the top comes before the line
               ' inserted above.
               poz += 1
            End If
         End If

         ' EnterSelection False selects the line without starting an edit.
         Me.SelectGrupResursaAM(cod, poz, False)
         SetSaveRequired = True

      End If

   End Sub

   ''' <summary>
   ''' Writes a new SF line at the given row's Poz_0 and reloads the grid; callers must re-read grid
   ''' rows afterwards because the binding is rebuilt.
   ''' </summary>
   Private Function InserareSF(drwCD As dsDeviz.corpDevizRow) As Long
      Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
      Dim poz As Long
      Dim AutoNr As Long

      cnn.Open()
      Dim cmd As New SqlCommand("", cnn)
      cmd.CommandTimeout = cnn.ConnectionTimeout

      Dim pozNoua As Long

      pozNoua = getPozitieMaxima() + 1
      poz = drwCD.Poz_0

      ' Receives the insertion position, the first free position and a step of 1 before the SF
      ' line is written at the row's own position; inserting at row 4 when the highest position is
      ' 9 passes 4, 10 and 1.
      IncrementarePozitieInDeviz(cmd, poz, pozNoua, 1)

      AutoNr = clsAddInDeviz.AdaugareInDeviz(cmd, 0, _codDeviz, 0, enum_TipResursaSelectat.TRS_STADIUFIZIC, poz, 1, 0,
                                             0, False)
      cnn.Close()

      fillCorpDeviz(False, "")

      ' Returns the AutoNr that AdaugareInDeviz gives for the new line.
      Return AutoNr
   End Function

End Class
