' Splits compound norms ("NC") in the open estimate into their direct components, and holds a few
' other frmDeviz event handlers. The other handlers recalculate NC quantities from parameters,
' pick the grid's context menu, toggle panels and column groups, reload data on a tree
' double-click and forward recipe expand or collapse. Degrouping runs in a fixed order: copy the
' selection to the clipboard, keep only NC items, rewrite the tables in one SqlTransaction,
' commit, add an undo point, then refill dgvCorpDeviz and reselect the new rows. Option Compare
' Text makes string comparisons such as the "NC" test and the column-name Select Case
' case-insensitive.
Option Compare Text
Imports DevizGeneral.Deviz
Imports GarneTo.Utilitare.Utileexcel
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports System.Math
Imports DevizGeneral
Imports DataSourceComponents
Imports ConstructPM
Imports Garneto.ClipboardValues

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region "Degrupare norma compusa"
    ''' <summary>
    ''' Interfata generala de apelare a procedurii contextuale
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>in cadrul acestei singure metode va fi inclus tot codul!!!</remarks>
    Private Sub tsbtnDegrupare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDegrupare.Click, tsbtnDegrupare.Click, DegrupareToolStripMenuItem.Click
        ' Copies the selected grid rows into the shared clipboard object, which becomes the only
        ' source of the items to degroup.
        AddToClipboard_SelectedItems(True, ConstanteClipboardValues.TipCopiere.valoriet)

        Dim _clipboard As ClipboardComponents = ClipboardComponents.getClipboard


        ' Collects every clipboard item that is not an NC; they are removed after the scan because
        ' removing items inside a For Each over the same collection would raise an error.
        Dim lstNCGruparecuGG0000 As List(Of ArticolDevizClipboardItem) = New List(Of ArticolDevizClipboardItem)


        'pentru toti articolii, albumele luate in grup nu este nevoie sa fac degruparea
        If _clipboard.SursaCopiere = ConstanteClipboardValues.SursaResursaCopiata.deviz Then
            ' Items are filtered only when they were copied from an estimate; from any other
            ' source nothing is removed, and the later loop at the SursaCopiere test does no work.
            For Each ct1 As ArticolDevizClipboardItem In _clipboard.items
                If ct1.sursa <> "NC" Then
                    lstNCGruparecuGG0000.Add(ct1)
                End If
            Next
        End If


        For Each art As ArticolDevizClipboardItem In lstNCGruparecuGG0000
            _clipboard.Remove(art)
        Next

        ' If no NC was selected, the method stops here before any connection is opened.
        If _clipboard.items.Count = 0 Then
            MessageBox.Show("Selectati cel putin o norma compusa pentru a o putea degrupa!", "Fara norme compuse")
            Exit Sub
        End If
        ' Called before any database change; addUndoPoint is called only after a successful
        ' commit.
        SetCurrentRowLiniiSelectateGridPunctUndo()

        Dim connDeg As New SqlConnection(_EdDevizDataBaseConnectionString)
        Dim command As SqlCommand

        Dim cmd As String
        Dim pozInNC As Long
        Dim commandSelectPts As SqlDataAdapter
        Dim transaction As SqlTransaction

        Dim campuriLinkDeviz As String = ""
        ' Builds a comma-separated list of every Link_Deviz_GrupResursa column except the ones the
        ' INSERTs below set themselves (codGrupResursa, Cantitate, Poz_SF) and two that are left
        ' out of the copy altogether.
        For Each drColoana As DataRow In utileAplicatie.Information__schema.columns.Selecteaza("table_name ='link_deviz_grupresursa'")
            Dim numeColoana As String = drColoana("column_name").ToString.ToLower
            Select Case numeColoana
                ' Each name is lowered first, so this match does not depend on the column's stored
                ' casing.
                Case "Poz_SF".ToLower, "FormulaCantitateNC".ToLower, "PastreazaPozitia".ToLower, "codGrupResursa".ToLower, "Cantitate".ToLower
                Case Else
                    campuriLinkDeviz = campuriLinkDeviz & ", " & drColoana("column_name").ToString
            End Select
        Next
        ' Drops the leading ", " of the first entry; if no column qualified, the string is empty
        ' and Substring throws before the connection is opened.
        campuriLinkDeviz = campuriLinkDeviz.Substring(2)

        'stabilire pozitie maxima in deviz
        commandSelectPts = New SqlDataAdapter("", connDeg)
        ' Receives the new estimate positions of every component, so the grid can reselect them
        ' after the reload.
        Dim lstPozitiiNCDegrupate As List(Of Long) = New List(Of Long)

        Try
        ' The column list and the NC filter are built before this point, so they need no open
        ' connection.
        connDeg.Open()

        transaction = connDeg.BeginTransaction
        command = New SqlCommand("", connDeg, transaction)
        ' The command timeout follows the connection timeout for every statement in the
        ' transaction.
        command.CommandTimeout = connDeg.ConnectionTimeout
        ' The adapter's SELECT must join the same local transaction, because SqlClient rejects a
        ' command without it on a connection with a pending transaction.
        commandSelectPts.SelectCommand.Transaction = transaction

        ' The starting maximum position is read inside the transaction, so it sees the same data
        ' that the later statements change.
        pozInNC = getPozitieMaxima(command)

            Dim cmdArt As ArticolDevizClipboardItem
            ' Each NC is processed fully: read its parts, unlink it, make room, relink each part
            ' at top level, then delete the NC's own GrupResursa row.
            If _clipboard.SursaCopiere = ConstanteClipboardValues.SursaResursaCopiata.deviz Then
                For Each cmdArt In _clipboard.items

                    'creare sablon cerere date grupresursel copiat
                    commandSelectPts.SelectCommand.CommandText = "" &
                    "   SELECT 'A' AS Tip, PozitieInDeviz, codGrupResursa AS cod, PozitieInParinte as PozitieInNC" &
                    vbCrLf & "   FROM GrupResursaParinti" &
                    vbCrLf & "   WHERE codDeviz=" & _codDeviz &
                    vbCrLf & "       AND codParinte=" & cmdArt.codGrupResursa &
                    vbCrLf & "       AND PozitieInDeviz=" & cmdArt.pozitieInDeviz &
                    vbCrLf & "UNION ALL" &
                    vbCrLf & "   SELECT 'R' AS Tip, PozitieInDeviz, codResursa AS cod, PozitieInArticol as PozitieInNC" &
                    vbCrLf & "   FROM Link_GrupResursa_Resursa" &
                    vbCrLf & "   WHERE codDeviz=" & _codDeviz &
                    vbCrLf & "       AND codGrupResursa=" & cmdArt.codGrupResursa &
                    vbCrLf & "       AND PozitieInDeviz=" & cmdArt.pozitieInDeviz
                    ' Holds the NC's direct children in one table: sub-groups from
                    ' GrupResursaParinti (Tip 'A') and resources from Link_GrupResursa_Resursa
                    ' (Tip 'R'), each with its order inside the NC.
                    Dim dtCompNC As DataTable = New DataTable
                    commandSelectPts.Fill(dtCompNC)

                    'stergere legatura directa la grup norma compusa
                    cmd = "" &
                    "   DELETE FROM Link_Deviz_GrupResursa" &
                    vbCrLf & "   WHERE codDeviz=" & _codDeviz &
                    vbCrLf & "       AND codGrupResursa=" & cmdArt.codGrupResursa &
                    vbCrLf & "       AND PozitieInDeviz=" & cmdArt.pozitieInDeviz

                    ' Removes the NC from the estimate body before its components are inserted in
                    ' its place.
                    utilDB.executeNonQuery(cmd, command)

                    ' Receives the position after the NC, the running maximum and the number of
                    ' components. Example: an NC at position 5 with 3 parts and a maximum of 20
                    ' gives (6, 20, 3).
                    IncrementarePozitieInDeviz(command, cmdArt.pozitieInDeviz + 1, pozInNC, dtCompNC.Select.Length)

                    ' Raises the running maximum by the component count, so the next NC's call
                    ' sees the grown estimate (20 becomes 23 in the example).
                    pozInNC = pozInNC + dtCompNC.Select.Length

                    Dim nrelem As Integer = dtCompNC.Select.Length
                    ' Rows arrive in descending internal order while nrelem counts down. With an
                    ' NC at 5 and parts ordered 1, 2 and 3, part 3 gets position 7, part 2 gets 6
                    ' and part 1 gets 5, so the parts keep their order starting at the NC's own
                    ' slot.
                    For Each dr As DataRow In dtCompNC.Select("", "PozitieInNC DESC, cod DESC")

                        nrelem = nrelem - 1
                        Dim pozTmpInDeviz As Long = cmdArt.pozitieInDeviz + nrelem
                        Select Case dr("Tip").ToString
                            ' A sub-group is promoted: its link under the NC is copied to the
                            ' estimate body with its quantity multiplied by the NC's quantity,
                            ' then that parent link is deleted.
                            Case "A" 'cazul grupuri de resurse
                                ' The multiplier is formatted with a decimal point through
                                ' VirgulaInPunctDec, so the SQL text parses whatever the local
                                ' decimal separator is.
                                cmd = "" &
                                "   INSERT INTO Link_Deviz_GrupResursa" &
                                vbCrLf & "       (" &
                                vbCrLf & "             codGrupResursa" &
                                vbCrLf & "           , Cantitate" &
                                vbCrLf & "           , " & campuriLinkDeviz &
                                vbCrLf & "           , Poz_SF)" &
                                vbCrLf & "   SELECT " &
                                vbCrLf & "             codGrupResursa" &
                                vbCrLf & "           , Cantitate*" & utilDB.VirgulaInPunctDec(cmdArt.cantitate) &
                                vbCrLf & "           , " & campuriLinkDeviz &
                                vbCrLf & "           , '' AS Poz_SF" &
                                vbCrLf & "   FROM GrupResursaParinti" &
                                vbCrLf & "   WHERE codDeviz=" & _codDeviz & " " &
                                vbCrLf & "       AND PozitieInDeviz = " & dr("pozitieInDeviz").ToString &
                                vbCrLf & "       AND codGrupresursa = " & dr("cod").ToString &
                                vbCrLf & "       AND codParinte=" & cmdArt.codGrupResursa &
                                vbCrLf & "       AND PozitieInParinte=" & dr("PozitieInNC").ToString

                                utilDB.executeNonQuery(cmd, command)

                                'sterge acele gruri de resurse (ascendentele) care au legaturi catre grupurile de resurse preluate de la NC
                                cmd = "" &
                                "   DELETE FROM GrupResursaParinti" &
                                vbCrLf & "   WHERE codDeviz=" & _codDeviz & " " &
                                vbCrLf & "       AND PozitieInDeviz = " & dr("pozitieInDeviz").ToString &
                                vbCrLf & "       AND codGrupresursa = " & dr("cod").ToString &
                                vbCrLf & "       AND codParinte=" & cmdArt.codGrupResursa &
                                vbCrLf & "       AND PozitieInParinte=" & dr("PozitieInNC").ToString

                                utilDB.executeNonQuery(cmd, command)

                                'modificare poz_in_deviz a te miri grup de resurse
                                cmd = "" &
                                "   UPDATE GrupResursa " &
                                vbCrLf & "   SET " &
                                vbCrLf & "         PozitieInDeviz = " & pozTmpInDeviz.ToString &
                                vbCrLf & "       , Nivel = 1" &
                                vbCrLf & "   WHERE codDeviz = " & _codDeviz &
                                vbCrLf & "       AND PozitieInDeviz = " & cmdArt.pozitieInDeviz.ToString &
                                vbCrLf & "       AND codGrupresursa = " & dr("cod").ToString

                                ' Moves the promoted group's GrupResursa row from the NC's
                                ' position to its new one and sets its level to 1, matching the
                                ' top-level link just inserted.
                                utilDB.executeNonQuery(cmd, command)
                                lstPozitiiNCDegrupate.Add(pozTmpInDeviz)
                            ' A loose resource cannot sit directly in the estimate body, so a new
                            ' resource group is created around it and the resource is attached to
                            ' that group.
                            Case "R"

                                'creare grup resurse
                                Dim codGrupResursa As Long = _
                                    clsAddInDeviz.CreareGrupResursaDinResursa( _
                                        command _
                                        , _codDecont _
                                        , _codDeviz _
                                        , Optim.getLongValue(dr("cod")) _
                                        , Optim.getLongValue(dr("pozitieInDeviz")) _
                                        , 1 _
                                        , "D" _
                                    )

                                Dim poz As Long = 1
                                utilEdDev.AtasareResursaLaGrupResursa( _
                                    command _
                                    , _codDecont _
                                    , _codDeviz _
                                    , codGrupResursa _
                                    , Optim.getLongValue(dr("pozitieInDeviz")) _
                                    , Optim.getLongValue(dr("cod")) _
                                    , poz _
                                    , 1 _
                                    , "R" _
                                    , "" _
                                    , 0 _
                                )

                                ' Links the new wrapper group to the estimate body, again scaling
                                ' the resource's quantity in the NC by the NC's quantity.
                                cmd = "" &
                                "   INSERT INTO Link_Deviz_GrupResursa" &
                                vbCrLf & "       (" &
                                vbCrLf & "             codGrupResursa" &
                                vbCrLf & "           , Cantitate" &
                                vbCrLf & "           , " & campuriLinkDeviz &
                                vbCrLf & "           , Poz_SF)" &
                                vbCrLf & "   SELECT " &
                                vbCrLf & "             " & codGrupResursa &
                                vbCrLf & "           , Cantitate*" & utilDB.VirgulaInPunctDec(cmdArt.cantitate) &
                                vbCrLf & "           , " & campuriLinkDeviz.Replace(", Explicitat".ToLower, ", CAST(0 AS BIT) AS Explicitat").Replace(", Expandat".ToLower, ", CAST(0 AS BIT) AS Expandat") &
                                vbCrLf & "           , '' AS Poz_SF" &
                                vbCrLf & "   FROM Link_GrupResursa_Resursa" &
                                vbCrLf & "   WHERE codDeviz=" & _codDeviz & " " &
                                vbCrLf & "       AND PozitieInDeviz = " & dr("pozitieInDeviz").ToString &
                                vbCrLf & "       AND codGrupresursa = " & cmdArt.codGrupResursa &
                                vbCrLf & "       AND codResursa=" & dr("cod").ToString &
                                vbCrLf & "       AND PozitieInArticol=" & dr("PozitieInNC").ToString

                                utilDB.executeNonQuery(cmd, command)

                                ' Detaches the resource from the NC now that its wrapper group
                                ' carries it in the estimate body.
                                cmd = "" &
                                "   DELETE FROM Link_GrupResursa_Resursa" &
                                vbCrLf & "   WHERE codDeviz=" & _codDeviz & " " &
                                vbCrLf & "       AND PozitieInDeviz = " & dr("pozitieInDeviz").ToString &
                                vbCrLf & "       AND codGrupresursa = " & cmdArt.codGrupResursa &
                                vbCrLf & "       AND codResursa=" & dr("cod").ToString &
                                vbCrLf & "       AND PozitieInArticol=" & dr("PozitieInNC").ToString

                                utilDB.executeNonQuery(cmd, command)

                                'modificare poz_in_deviz a te miri grup de resurse
                                cmd = "" &
                                "   UPDATE GrupResursa " &
                                vbCrLf & "   SET " &
                                vbCrLf & "         PozitieInDeviz = " & pozTmpInDeviz.ToString &
                                vbCrLf & "       , Nivel = 1" &
                                vbCrLf & "   WHERE codDeviz = " & _codDeviz &
                                vbCrLf & "       AND PozitieInDeviz = " & cmdArt.pozitieInDeviz.ToString &
                                vbCrLf & "       AND codGrupresursa = " & codGrupResursa

                                utilDB.executeNonQuery(cmd, command)
                                lstPozitiiNCDegrupate.Add(pozTmpInDeviz)
                        End Select
                    Next

                    'stergere norma compusa de pe pozitia cmdArt.pozitieInDeviz
                    cmd = "" &
                    "   DELETE FROM GrupResursa " &
                    vbCrLf & "   WHERE codDeviz = " & _codDeviz &
                    vbCrLf & "       AND PozitieInDeviz = " & cmdArt.pozitieInDeviz.ToString &
                    vbCrLf & "       AND codGrupresursa = " & cmdArt.codGrupResursa
                    ' Deletes the NC's own group row only after all its parts have been moved out.
                    utilDB.executeNonQuery(cmd, command)

                Next
            End If

            ' Only after the commit is the form marked as needing a save and an undo point added,
            ' so a failed run leaves neither.
            transaction.Commit()
            SetSaveRequired = True
            addUndoPoint("Degrupare norma compusa")

        Finally
            ' Runs on every exit; after a successful commit, or if the transaction never started,
            ' Rollback throws and the empty Catch ignores it, so only an unfinished transaction is
            ' undone.
            Try : transaction.Rollback() : Catch : End Try
            connDeg.Close()
            ' The grid is rebuilt from the database whether or not the commit happened, so it
            ' always shows the stored state.
            fillCorpDeviz(False, "")
            If Not IsNothing(dgvCorpDeviz.CurrentCell) Then
                ' Reselects the component rows by their new positions and passes the current row
                ' index and first visible row index of the grid.
                SelecteazaLiniiGrid(-1, -1, lstPozitiiNCDegrupate, dgvCorpDeviz.CurrentCell.RowIndex, dgvCorpDeviz.FirstDisplayedCell.RowIndex)
            End If
        End Try

    End Sub


#End Region

#Region "Functii diverse"

    ''' <summary>
    ''' Whenever the form's title changes, this enables the timer on the single frmWinDoc instance.
    ''' </summary>
    Private Sub frmDeviz_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        Dim projectDoc As frmWinDoc
        projectDoc = frmWinDoc.getUniqueInstance
        projectDoc.timMDIChildActivate.Enabled = True
    End Sub

#End Region


#Region "Tratare NC"


    ''' <summary>
    ''' Recalculates the quantities of an NC's components from its parameter values, using the first
    ''' selected grid row as the NC.
    ''' </summary>
    Private Sub tsmiSetareParametriiNormaCompusa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSetareParametriiNormaCompusa.Click
        Dim cDeviz, cGrupResursa, pozDev As Long
        Dim cmd As String
        Dim cDrGv As dsDeviz.corpDevizRow
        Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
        If _tipEditor = enum_TipEditor.Oferta Or _tipEditor = enum_TipEditor.Deviz Then
            ' SelectedRows(0) needs a selected row; with none, it throws
            ' ArgumentOutOfRangeException.
            cDrGv = CType(dgvCorpDeviz.SelectedRows(0).DataBoundItem, DataRowView).Row
            cDeviz = cDrGv.codDeviz
            ' The selected row's codResursa column is used as the NC's group code.
            cGrupResursa = cDrGv.codResursa
            pozDev = CType(cDrGv, dsDeviz.corpDevizRow).Poz_0
            cmd = "SELECT COUNT(*) FROM ParametriiNC_GrupResursa " & vbCrLf & _
            "WHERE codDeviz = " & cDeviz.ToString & " AND codGrupResursa=" & cGrupResursa.ToString & _
            "   AND PozitieInDeviz=" & pozDev.ToString
            ' Stops if the NC has no rows in ParametriiNC_GrupResursa, because there are then no
            ' values to feed the formulas.
            If CType(utilDB.executeScalar(cmd, conn), Long) = 0 Then
                MessageBox.Show("Norma compusa nu are parametrii! Nu se poate face recalcularea parametrilor!")
                Exit Sub
            End If
            Dim ff As New frmValoriParametriiNorma(cDrGv.codDeviz, cDrGv.codResursa, cDrGv.Poz_0)
            If ff.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Picks the rows of the open recipe that belong to this NC (same group and
                ' estimate position) and carry a quantity formula.
                For Each dr As dsDeviz.corpDevizRow In _dtCorpDeviz.Select("CR_0 = " & cGrupResursa.ToString & " AND Poz_0 = " & pozDev.ToString & " AND FormulaCantitateNC<>''")
                    ' Starts True and is checked after calculFormulaCant; a row for which it ends
                    ' False keeps its old quantity.
                    Dim trebuieLivrat As Boolean = True
                    Dim cantitateCalculata As Decimal = frmValoriParametriiNorma.calculFormulaCant(dr("FormulaCantitateNC").ToString, ff.ParametriiCalculati, trebuieLivrat)

                    If trebuieLivrat Then
                        dr.BeginEdit()
                        ' Writes the new quantity into the in-memory row; it reaches the screen
                        ' through the fillCorpDeviz call below.
                        dr.cntDB = cantitateCalculata
                        dr.EndEdit()
                        Dim sirulCalculAct As String = ff.SirulCalculNC

                        ' Stores the dialog's calculation string on the NC, doubling single quotes
                        ' so the SQL literal stays valid; the same update is repeated for each
                        ' recalculated row.
                        cmd = "UPDATE    GrupResursa" & vbCrLf & "SET " & _
                            "            sirCalcul = '" & Replace(sirulCalculAct, "'", "''") & "'" & vbCrLf & _
                        "WHERE     (codDeviz = " & cDeviz & ") AND (codGrupResursa = " & cGrupResursa & ") AND (PozitieInDeviz = " & pozDev & ")"

                        utilDB.executeNonQuery(cmd, conn)
                    End If

                Next

                fillCorpDeviz(False, "")
            End If
        End If
    End Sub

#End Region

#Region "Coloane meniu contextual"
    ''' <summary>
    ''' Picks the grid's context menu on each mouse press, before the right-click menu opens.
    ''' </summary>
    Private Sub dgvCorpDeviz_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvCorpDeviz.MouseDown
        If _coduriDeviz.Length > 0 Then
            Select Case _tipEditor
                Case enum_TipEditor.decont
                    ' Select Case True takes the first checked button, so Realizat wins if both
                    ' are checked; a decont view uses cmsDecont except when only Suplimentat is
                    ' checked.
                    Select Case True
                        Case tsbRealizat.Checked
                            dgvCorpDeviz.ContextMenuStrip = cmsDecont
                        Case tsbSuplimentat.Checked
                            dgvCorpDeviz.ContextMenuStrip = cmsDeviz
                        Case Else
                            dgvCorpDeviz.ContextMenuStrip = cmsDecont
                    End Select
                Case Else
                    dgvCorpDeviz.ContextMenuStrip = cmsDeviz
            End Select
        Else
            ' With no estimate codes loaded, the grid has no context menu.
            dgvCorpDeviz.ContextMenuStrip = Nothing
        End If
        formatComponenteCapTabel(True)
    End Sub

    Private Sub clpDecontareActualizari_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Keeps the menu item's check mark equal to the panel's real visibility.
        tsmiPanouActualizariDecontare.Checked = pnlDecontareActualizari.Visible
    End Sub

#Region "Vizibilitate panouri"
    Private Sub tsmi_VizibilitatePanouri_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPanouActualizariDecontare.Click, tsmiPanouTotaluri.Click, tsmiPanouRecapitulatie.Click
        ' Flips the clicked item's check state first, because formatComponenteVizibilitatePanouri
        ' reads the check marks to lay out the panels.
        DirectCast(sender, ToolStripMenuItem).Checked = Not DirectCast(sender, ToolStripMenuItem).Checked
        formatComponenteVizibilitatePanouri()
    End Sub
#End Region

    Private Sub cmsColoaneCorpDeviz_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosingEventArgs) Handles cmsColoaneCorpDeviz.Closing, _
        cmsRapoarteDeviz.Closing, cmsRapoarteDecont.Closing, cmsPretTotalContainer.Closing, cmsPretUnitarCuSporDetaliatContainer.Closing, cmsCantitateContainer.Closing, _
        cmsAfiseazaPozitiiContainer.Closing, cmsGrosimeLiniiContainer.Closing, cmsGreutateContainer.Closing, cmsIndexContainer.Closing, _
        cmsPretUnitarFaraSporDetaliatContainer.Closing, cmsSporConsumContainer.Closing, cmsAfiseazaDetaliiArticolContainer.Closing
        ' Keeps these menus open after an item is clicked, so several options can be toggled in
        ' one visit; other close reasons close them normally.
        If e.CloseReason = ToolStripDropDownCloseReason.ItemClicked Then
            e.Cancel = True
        End If
    End Sub

#End Region

#Region "Tratare control trvDeviz"


    Private Sub trvInvestitii_BeforeSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs)
    End Sub

    ''' <summary>
    ''' Reloads the recapitulation and estimate data for the current estimate, in a way that depends
    ''' on the editor type.
    ''' </summary>
    Private Sub trvInvestitii_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Select Case _tipEditor
            Case enum_TipEditor.Deviz, enum_TipEditor.Antemasuratoare
                Dim codRecapitulatie As Long = 0
                ' The loaded code list is narrowed to the current estimate before the reload; the
                ' Oferta branch leaves _coduriDeviz unchanged.
                _coduriDeviz = _codDeviz.ToString
                FillRecap(codRecapitulatie)
                FillDateDeviz()
                setRowFilter()
            Case enum_TipEditor.Oferta
                Dim codRecapitulatie As Long = 0
                FillRecap(codRecapitulatie)
                FillDateDeviz()
                setRowFilter()

            Case enum_TipEditor.decont
                Dim codRecapitulatie As Long = 0

                'se va prelua codul de recapitulatie pentru devizul curent!
                _coduriDeviz = _codDeviz.ToString
                _codDevizSursa = _codDeviz
                ' In a decont, the recapitulation code comes from RecapitulatieDecont for this
                ' estimate and decont, while the other branches pass 0.
                Dim cmd As String = "SELECT codRecapitulatie FROM RecapitulatieDecont WHERE codDeviz=" & _codDeviz & " AND codDecont=" & _codDecont
                Dim conn As New SqlConnection(_EdDevizDataBaseConnectionString)
                codRecapitulatie = Optim.getLongValue(utilDB.executeScalar(cmd, conn))

                FillRecap(codRecapitulatie)
                FillDateDeviz()
                setRowFilter()

                Dim Sql As String = _
                "SELECT * FROM Decont WHERE codDecont=" & _codDecont
                Dim dadDec As SqlDataAdapter = New SqlDataAdapter(Sql, _EdDevizDataBaseConnectionString)
                Dim drDec As DataTable = New DataTable
                dadDec.Fill(drDec)
                ' Reads the Decont row to set _tipDecont, and for an offer decont also fills the
                ' exchange-rate fields.
                For Each dr As DataRow In drDec.Select
                    _tipDecont = Optim.getLongValue(dr("TipDecont"))
                    Select Case _tipDecont
                        Case enum_tipDecont.oferta
                            'da valoare cu care racumparates
                            txtActualizareEuroCursOferta.Valoare = _valoareCursEuroCurent.curs
                            dtpActualizareEuroDataCursOferta.Value = _valoareCursEuroCurent.data
                            ' A stored rate of 0 falls back to the current rate just put into the
                            ' offer field.
                            If Optim.getDecimalValue(dr("CursEuro")) = 0 Then
                                txtActualizareEuroCursDecont.Valoare = txtActualizareEuroCursOferta.Valoare
                            Else
                                txtActualizareEuroCursDecont.Valoare = Optim.getDecimalValue(dr("CursEuro"))
                            End If

                            dtpActualizareEuroDataCursDecont.Value = Optim.getDateValue(dr("DataCurs"))
                        Case enum_tipDecont.realizat
                            ' A realised decont runs the same calculation as its button, with
                            ' placeholder arguments.
                            btnCalculPolin_Click(New Object, New System.EventArgs)
                        Case enum_tipDecont.suplimentar

                    End Select
                Next
                ' Runs after the rate fields are set, so the update handler uses the final values.
                txtActualizareEuro_ValoareModificata(New Object, New System.EventArgs)
        End Select
    End Sub

#End Region

#Region "Arborescenta deviz"

    ''' <summary>
    ''' Recipe expansion is forwarded only in Deviz, Oferta and Antemasuratoare editors; in a decont
    ''' the click does nothing.
    ''' </summary>
    Private Sub tsbExpand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAfisareReteta.Click, tsb___Expand.Click
        Select Case _tipEditor
            Case enum_TipEditor.Deviz, enum_TipEditor.Oferta, enum_TipEditor.Antemasuratoare
                tsmiExpandareReteta_Click(sender, e)
        End Select
    End Sub

    ''' <summary>
    ''' Collapse follows the same editor filter as expansion.
    ''' </summary>
    Private Sub tsbColapse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRestrangeReteta.Click, tsb___Colapse.Click
        Select Case _tipEditor
            Case enum_TipEditor.Deviz, enum_TipEditor.Oferta, enum_TipEditor.Antemasuratoare
                tsmiRestrangereReteta_Click(sender, e)
        End Select


    End Sub

#End Region

#Region "Rapoarte deviz"

#Region "Rapoarte devize"


    Private Sub tssplRapoarteDeviz_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsddbRapoarteDeviz.DropDownItemClicked
    End Sub

#End Region


#Region "Coloane meniu contextual"
    Private Sub tsmi_Vizibilitate_MeniuriContainer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    tsmi_Vizibilitate_PretUnitarCuSporDetaliatContainer.Click, tsmi_Vizibilitate_PretUnitarFaraSporDetaliatContainer.Click, tsmi_Vizibilitate_PretTotalContainer.Click, tsmi_Vizibilitate_PuncteContainer.Click, _
    tsmi_Vizibilitate_SporConsumContainer.Click, tsmi_Vizibilitate_IndexContainer.Click, tsmi_Vizibilitate_GreutateContainer.Click, tsmi_Vizibilitate_CantitateContainer.Click
        ' The sender is one of the container menu items listed in the Handles clause.
        Dim mnu As ToolStripMenuItem = sender
        ' The parent's check mark flips first, and each child is then set to the opposite of the
        ' parent's new state.
        mnu.Checked = Not mnu.Checked
        For Each mnut As ToolStripMenuItem In mnu.DropDownItems
            mnut.Checked = Not mnu.Checked
            ' Each child item goes through the same handler as a direct column toggle, with no
            ' event arguments.
            tsmi_AfisareColoane_Click(mnut, Nothing)
        Next

    End Sub

#End Region

#End Region


    Private Sub cmsDecont_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsDecont.Opening
        ' Updates which "set values for selected cells" items are enabled just before the decont
        ' menu is shown.
        ActivareMeniuriSetareValoriCeluleSelectate()
    End Sub
End Class
