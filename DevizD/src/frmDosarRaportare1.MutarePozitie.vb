' Drives this report-dossier form's report list, held in _dtDosarRaportare and shown in
' dgvDosarRaportare, and its investment tree backed by _dtTree. Selected rows are passed around as
' a string of space-padded Pozitia values, such as " 3 , 7 ". That string serves both as an
' SQL-style IN list and as text searched by SelectareLinii. A move goes from MutarePozitie through
' MutareRapoarteDosar, then reselects the rows and renumbers pages with renumerotarePagini.
' Background report runs start with startProgress, report through ProgressChanged, and rethrow any
' stored error on completion. SalveazaDosar rewrites the whole dossier in one SQL transaction.
Option Compare Text

Imports System.ComponentModel
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.dsDosarRaportare
Imports GarneTo.DataSourceComponents


Imports System.Data.SqlClient

Partial Public Class frmDosarRaportare1
    Inherits System.Windows.Forms.Form

#Region "Variabile"




#End Region

#Region "Evenimente"
    ''' <summary>
    ''' Runs on the UI thread. UserState carries an actiuneProgressWindow, and its Pozitia is padded
    ''' with spaces to match the format SelectareLinii searches for.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwDosarRaportare.ProgressChanged
        Dim linieProc As clsOpenRapoarteDosarRaportare.actiuneProgressWindow
        linieProc = e.UserState
        ' An error report carries no row.
        If linieProc.linieMod IsNot Nothing Then SelectareLinii(" " & linieProc.linieMod.Pozitia & " ")
        ' Each action kind drives one call on the progress window. Kinds not listed here show a
        ' message box.
        Select Case linieProc.actiune
            Case enum_actiuneDosarRaportare_ReportProgress.start
                _progres.addText(linieProc.txt0)
            Case enum_actiuneDosarRaportare_ReportProgress.SalvarePDF
                _progres.setTextSursaDestinatie(linieProc.txt0, linieProc.txt1, linieProc.txt2, linieProc.txt3)
            Case enum_actiuneDosarRaportare_ReportProgress.contor
                _progres.contor()
            Case enum_actiuneDosarRaportare_ReportProgress.NuS
                _progres.stergeDinLista(linieProc.txt0)
            Case enum_actiuneDosarRaportare_ReportProgress.eroare_Print_Calcul
                ' The error is only stored here. RunWorkerCompleted throws it after the progress
                ' window has closed.
                _err_Print_Calcul = linieProc.err_Print_Calcul
            Case Else
                MessageBox.Show(linieProc.actiune.ToString & "  CE REPREZINTA ASTA???", "", MessageBoxButtons.OK, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)


        End Select

    End Sub
    ''' <summary>
    ''' Closes the progress window and enables every control except Panel1. Any exception raised
    ''' while enabling controls is ignored.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwDosarRaportare.RunWorkerCompleted
        _progres.Close()
        _progres.Dispose()
        Try
            For Each ctrl As Control In Me.Controls
                If ctrl.Name <> Panel1.Name Then ctrl.Enabled = True
            Next
        Catch

        End Try

        ' An exception from the worker itself takes precedence. The stored print or calculation
        ' error is thrown only when the worker ended without one.
        If Not IsNothing(e.Error) Then Throw e.Error
        If Not IsNothing(_err_Print_Calcul) Then Throw _err_Print_Calcul
    End Sub
    ''' <summary>
    ''' Closing the progress window by any means asks the worker to stop. CancelAsync throws
    ''' InvalidOperationException unless WorkerSupportsCancellation is set first.
    ''' </summary>
    Private Sub _progres_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles _progres.FormClosing
        bgwDosarRaportare.WorkerSupportsCancellation = True
        bgwDosarRaportare.CancelAsync()
    End Sub
    Private Sub timerSelectTree_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerSelectTree.Tick
        ' The timer turns itself off so that focus moves to the grid only once per start.
        timerSelectTree.Enabled = False
        dgvDosarRaportare.Select()
        dgvDosarRaportare.Focus()
    End Sub


    Private Sub frmDosarRaportare_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' A read-only form closes with no save prompt and leaves this handler before the instance
        ' list is touched.
        If _doarInCitire Then Exit Sub


        If SalvareEnabled Then
            Dim rez As DialogResult
            rez = MessageBox.Show("Salvati dosarul de raportare", "Salvare", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Select Case rez
                Case Windows.Forms.DialogResult.Yes
                    ' Yes saves through the Save button handler. No clears SalvareEnabled so the
                    ' form closes without saving. Cancel keeps the form open.
                    btnSalvare_Click(New Object, New EventArgs)
                Case Windows.Forms.DialogResult.No
                    SalvareEnabled = False
                Case Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
            End Select
        End If
        ' The form leaves _mInstances only when the close actually goes ahead.
        If Not e.Cancel Then _mInstances.Remove(Me)
    End Sub

    Private Sub frmDosarRaportare1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Disposes the form and then forces a garbage collection once it has closed.
        Me.Dispose()
        GC.Collect(GC.GetGeneration(Me))
        GC.Collect()
    End Sub
#End Region

#Region "Functii & Proceduri"


    Private Function getNumarPaginiTotale() As Integer
        ' Commits pending edits so that deleted rows are gone before the filters below run.
        _dtDosarRaportare.AcceptChanges()

        ' Returns -1 in two cases: some printed row has no page count yet, or no printed row has a
        ' count other than '0'. NrPaginiRaport is compared as text.
        getNumarPaginiTotale = -1
        If _dtDosarRaportare.Select(_dtDosarRaportare.TiparesteColumn.ColumnName & " = TRUE AND NrPaginiRaport = ''").Length > 0 Then
            Exit Function
        End If

        If _dtDosarRaportare.Select(_dtDosarRaportare.TiparesteColumn.ColumnName & " = TRUE AND NrPaginiRaport <>'0'").Length = 0 Then Exit Function

        ' Uses the printed row with the highest Pozitia. For example, PaginaStart 12 with 3 pages
        ' gives 12 + 3 - 1 = 14.
        getNumarPaginiTotale = Optim.getIntegerValue(_dtDosarRaportare.Select(_dtDosarRaportare.TiparesteColumn.ColumnName, "Pozitia DESC")(0).Item(_dtDosarRaportare.PaginaStartColumn.ColumnName)) + Optim.getIntegerValue(_dtDosarRaportare.Select(_dtDosarRaportare.TiparesteColumn.ColumnName, "Pozitia DESC")(0).Item(_dtDosarRaportare.NrPaginiRaportColumn.ColumnName)) - 1


    End Function

    ''' <summary>
    ''' Builds the padded list in the order utilControale.randuriCuSelectie returns the rows. For
    ''' example, rows 3 and 7 give ", 3 , 7 ", which becomes " 3 , 7 ". No selection gives "".
    ''' </summary>
    Private Function getPozitiiSelectate() As String
        getPozitiiSelectate = ""

        For Each ranc As DataGridViewRow In utilControale.randuriCuSelectie(dgvDosarRaportare)
            Dim linie As dsDosarRaportare.dtDosarRaportareRow
            linie = CType(CType(ranc.DataBoundItem, System.Data.DataRowView).Row, dsDosarRaportare.dtDosarRaportareRow)

            getPozitiiSelectate &= ", " & linie.Pozitia.ToString & " "

        Next
        ' Removes only the leading comma and keeps the space, so every number stays padded on both
        ' sides.
        If getPozitiiSelectate.Length > 0 Then getPozitiiSelectate = getPozitiiSelectate.Substring(1)

    End Function

    ''' <summary>
    ''' Collects checked nodes depth-first, with each parent listed before its descendants.
    ''' </summary>
    Private Function getNoduriSelectate() As System.Collections.Generic.List(Of DataSourceTreeNode)
        getNoduriSelectate = New System.Collections.Generic.List(Of DataSourceTreeNode)

        For Each nod As DataSourceTreeNode In trvInvestitii.Nodes
            If nod.DataSource.Checked Then getNoduriSelectate.Add(nod)
            ' Recursion always runs, so a checked node under an unchecked parent is still
            ' collected.
            getNoduriSelectate(nod, getNoduriSelectate)
        Next

    End Function
    ''' <summary>
    ''' Appends to the caller's list in place, level by level down the subtree.
    ''' </summary>
    Private Sub getNoduriSelectate(ByVal nod As DataSourceTreeNode, ByRef rezultat As System.Collections.Generic.List(Of DataSourceTreeNode))

        For Each subnod As DataSourceTreeNode In nod.Nodes
            If subnod.DataSource.Checked Then rezultat.Add(subnod)
            getNoduriSelectate(subnod, rezultat)
        Next

    End Sub

    ''' <summary>
    ''' Moves the selected reports one place up or down. A selection that already holds the
    ''' first or the last position stays where it is.
    ''' </summary>
    Private Sub MutarePozitie(ByVal sens As enum_MutarePozitie)
        Dim pozitiiSelectate As String = getPozitiiSelectate()
        ' With no selected row there is nothing to move.
        If pozitiiSelectate.Length = 0 Then Exit Sub

        Select Case sens
            Case enum_MutarePozitie.MutarePozitieJos
                ' When no row lies beyond the largest selected Pozitia, the block already sits at
                ' the bottom. Otherwise a downward move swaps rows starting from the bottom of the
                ' selection.
                If _dtDosarRaportare.Select("Pozitia>" & Optim.getLongValue(_dtDosarRaportare.Compute("MAX(Pozitia)", "Pozitia IN(" & pozitiiSelectate & ")"))).Length = 0 Then Exit Sub
                MutareRapoarteDosar(pozitiiSelectate, enum_MutarePozitie.SusJos)
            Case enum_MutarePozitie.MutarePozitieSus
                ' Same test as above, mirrored for the smallest selected Pozitia and an upward
                ' move.
                If _dtDosarRaportare.Select("Pozitia<" & Optim.getLongValue(_dtDosarRaportare.Compute("MIN(Pozitia)", "Pozitia IN(" & pozitiiSelectate & ")"))).Length = 0 Then Exit Sub
                MutareRapoarteDosar(pozitiiSelectate, enum_MutarePozitie.JosSus)
        End Select
    End Sub

    ''' <summary>
    ''' Swaps each selected row with its nearest neighbour in the direction of travel. Rows closest
    ''' to the destination go first, so the whole block shifts by one. Example, moving 2 and 3 down
    ''' in 1..5: row 3 swaps with 4, then row 2 swaps with the row now at 3, giving a selection of "
    ''' 3 , 4 ".
    ''' </summary>
    Private Sub MutareRapoarteDosar(ByVal pozitiiSelectate As String, ByVal sens As enum_MutarePozitie)
        Dim ordonare As String
        ordonare = ""

        Select Case sens
            Case enum_MutarePozitie.SusJos
                ordonare = " DESC"
            Case enum_MutarePozitie.JosSus
                ordonare = " ASC"
            Case Else
                ' Only the two swap directions are accepted. Any other value throws.
                Throw New Exception("PPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPP")
        End Select


        ' The row array is fixed before the loop, so each selected row is still visited after its
        ' Pozitia has changed.
        For Each linie As dtDosarRaportareRow In _dtDosarRaportare.Select("Pozitia IN(" & pozitiiSelectate & ")", "Pozitia" & ordonare)

            Dim pozCurent As Int64
            pozCurent = linie.Pozitia

            Dim pozMod As Int64
            pozMod = 0
            Select Case sens
                Case enum_MutarePozitie.SusJos
                    ' The neighbour is the nearest existing position, not Pozitia plus one, so
                    ' gaps in the numbering are skipped over.
                    pozMod = Optim.getLongValue(_dtDosarRaportare.Compute("MIN(Pozitia)", "Pozitia>" & linie.Pozitia))
                Case enum_MutarePozitie.JosSus
                    pozMod = Optim.getLongValue(_dtDosarRaportare.Compute("MAX(Pozitia)", "Pozitia<" & linie.Pozitia))
            End Select

            Dim linieMod As dtDosarRaportareRow
            ' MutarePozitie has already checked that a neighbour exists for the first row. Each
            ' later row's neighbour is the row just displaced.
            linieMod = _dtDosarRaportare.Select("Pozitia=" & pozMod)(0)

            'schimb pozitia obiectului mijloc
            linieMod.Pozitia = 0
            linie.Pozitia = pozMod
            linieMod.Pozitia = pozCurent

            ' Keeps the selection string pointing at the moved row. Because the spaces are part of
            ' the match, " 1 " does not match inside " 11 ".
            pozitiiSelectate = pozitiiSelectate.Replace(" " & pozCurent.ToString & " ", " 0 ")
            pozitiiSelectate = pozitiiSelectate.Replace(" 0 ", " " & pozMod.ToString & " ")
        Next
        ' Reselects the moved rows at their new positions, then recomputes start pages for the new
        ' order.
        SelectareLinii(pozitiiSelectate)
        renumerotarePagini()

    End Sub

    ''' <summary>
    ''' Clears every selected cell, then selects each grid row whose padded Pozitia occurs in the
    ''' string. The first matching row becomes the current cell.
    ''' </summary>
    Private Sub SelectareLinii(ByVal pozitiiSelectate As String)
        For Each ca As DataGridViewCell In dgvDosarRaportare.SelectedCells
            ca.Selected = False
        Next

        Dim _selCurrentCell As Boolean = False
        Dim ExistaSelectie As Boolean = False
        For Each linie As DataGridViewRow In dgvDosarRaportare.Rows
            If pozitiiSelectate.Contains(" " & linie.Cells(dgvtbc_Pozitia.Name).Value.ToString & " ") Then
                If Not ExistaSelectie Then
                    If Not _selCurrentCell Then
                        dgvDosarRaportare.CurrentCell = linie.Cells(dgvtbc_Pozitia.Name)
                        _selCurrentCell = True
                    End If
                    ExistaSelectie = True
                End If
                linie.Selected = True
            Else
                linie.Selected = False
            End If
        Next
    End Sub

    Private Sub renumerotarePagini()
        ' A call made while a renumbering is already running returns at once.
        If _renumerotarePagini Then Exit Sub
        _renumerotarePagini = True

        Dim paginaCurenta As Int64
        paginaCurenta = paginaStart

        ' Select() with no sort walks the rows in the table's own order.
        For Each linie As dtDosarRaportareRow In _dtDosarRaportare.Select
            ' The first row with an empty PaginaStart stops renumbering, and the rows after it
            ' keep their values.
            If linie.PaginaStart = "" Then Exit For
            linie.PaginaStart = paginaCurenta.ToString

            If linie.IncludeInCuprins Then

                Dim numarPagini As Int64

                If String.IsNullOrEmpty(linie.Item(_dtDosarRaportare.NrPaginiRaportColumn.ColumnName).ToString) Then
                    numarPagini = 0
                Else
                    numarPagini = linie.NrPaginiRaport
                End If

                ' PaginaStart was just set to paginaCurenta, so this adds only numarPagini. For
                ' example, start 1 with a 3-page row makes the next row start at 4. Rows left out
                ' of the contents get the current page without advancing it.
                paginaCurenta += CLng(linie.PaginaStart) - paginaCurenta + numarPagini

            End If

        Next
        _renumerotarePagini = False
    End Sub

    Private Sub setPozitiegrid()
        For Each linie As System.Data.DataRow In _dtDosarRaportare.Rows
            ' Deleted rows are skipped because reading their fields throws. When several tree rows
            ' match, the last one wins.
            If linie.RowState <> DataRowState.Deleted Then
                For Each linie2 As System.Data.DataRow In _dtTree.Select("codNod=" & linie("codStructura").ToString)
                    linie.Item("PozitieConcatenat") = linie2.Item("PozitieConcatenat").ToString
                Next
            End If
        Next linie

    End Sub

    Private Function IntoarceCodNodSelectat() As Int64
        ' Returns the first checked tree row. With none checked, it falls back to the tree's own
        ' current node code.
        If _dtTree.Select(_dtTree.CheckedColumn.ColumnName & "=TRUE").Length > 0 Then
            Return CType(_dtTree.Select(_dtTree.CheckedColumn.ColumnName & "=TRUE")(0), DSDate.TreeViewSourceRow).codNod
        Else
            Return trvInvestitii.GetCodNod
        End If

    End Function

    Private Sub startProgress(ByVal Titlu As String, ByVal explicatie As String)
        ' Each run starts with no stored error; one reported by its worker stays until completion.
        _err_Print_Calcul = Nothing
        ' Each run gets a new non-modal progress window with its cancel button shown. Closing that
        ' window fires the cancel handler above.
        _progres = New msgProgres(Titlu, explicatie)
        _progres.setBtnCancelVisible(True)
        _progres.Show()
    End Sub

    ''' <summary>
    ''' Opens each selected row's report in the shared viewer. The row's codFisier chooses how the
    ''' report is built: 8001 builds a contents report over the whole table, 5001 an image report,
    ''' 6001 is skipped, and any other code uses the general builder.
    ''' </summary>
    Private Sub OpenRaport()
        Dim pozitiiSelectate As String = getPozitiiSelectate()
        If pozitiiSelectate.Length > 0 Then

            For Each linie As dtDosarRaportareRow In _dtDosarRaportare.Select("Pozitia IN(" & pozitiiSelectate & ")")
                Dim codFisier As Int64 = linie.codFisier
                Dim denumire As String = linie.Denumire
                Dim codStructura As Int64 = linie.codStructura
                Dim rezultat As utilsRapoarte.RezultatRaport

                ' A separate timing is started for every report opened.
                frmWinDocBase.frmCronometru_startCronometrare()

                Select Case linie.codFisier
                    Case 8001
                        Dim rapoarteCuprins As New utilsRapoarte(CLng(linie.PaginaStart), linie.codStructura, linie.codStructura, 50, False, "", -1, False, False)
                        rezultat = rapoarteCuprins.getCuprins(_dtDosarRaportare, UtilInv.getDenumireInvestitie(linie.codStructura, "Denumire"))
                    Case 5001
                        ' getNumarPaginiTotale may pass -1 here when the total page count is not
                        ' known.
                        Dim rapoarteImagine As New utilsRapoarte(CLng(linie.PaginaStart), 0, 0, 0, False, "", getNumarPaginiTotale(), False, False)
                        rezultat = rapoarteImagine.getRaportImagine(linie.Descriere, linie.Denumire)
                    Case 6001
                        Continue For
                    Case Else
                        Dim sql As String = "SELECT Nivel from Structura where codStructura = " & linie.codStructura
                        Dim conexiune As New SqlConnection(_dataBaseConnectionString)
                        Dim nivel As Int64
                        nivel = Optim.getLongValue(utilDB.executeScalar(sql, conexiune))
                        ' Passes the part of Denumire before its first hyphen, trimmed, to the
                        ' general builder.
                        rezultat = utilsRapoarte.getRaport(Optim.getLongValue(linie("PaginaStart"), 1), codFisier, codStructura, codStructura, False, True, _demo, linie.Denumire.Substring(0, linie.Denumire.IndexOf("-")).Trim(), getNumarPaginiTotale(), False, False)
                End Select

                ' Codes 52 and 60 are exported to a spreadsheet for a chosen date interval instead
                ' of being shown in the viewer. Cancelling the interval dialog opens nothing.
                If linie.codFisier = 52 Or linie.codFisier = 60 Then
                    Dim frm As New frmInterval(codStructura, frmInterval.TipInterval.DPRTP)
                    If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        If Not IO.Directory.Exists(IO.Path.GetTempPath() & "GALDEZO_Temp") Then
                            IO.Directory.CreateDirectory(IO.Path.GetTempPath() & "GALDEZO_Temp")
                        End If
                        ' A GUID file name keeps exports apart inside a fixed subfolder of the
                        ' temp directory.
                        Dim fisier As String = IO.Path.GetTempPath() & "GALDEZO_Temp\" & Guid.NewGuid().ToString() & ".xls"
                        Dim listaSP As New List(Of frmImportExportNew2.R03_Export_BCSP.ParametriExport_BCSP.codSP_DataSP)

                        ' Takes the structure's child nodes at Nivel 1011 in Data order, and keeps
                        ' only the date part of each Data.
                        For Each nodSP As DSDate.TreeViewSourceRow In _dtTree.Select("codParinte=" & codStructura & " AND Nivel=" & 1011L, "Data")
                            listaSP.Add(New frmImportExportNew2.R03_Export_BCSP.ParametriExport_BCSP.codSP_DataSP(nodSP.codNod, New DateTime(nodSP.Data.Year, nodSP.Data.Month, nodSP.Data.Day)))
                        Next

                        Dim parametri As New frmImportExportNew2.R03_Export_BCSP.ParametriExport_BCSP(frm.DataInceput, frm.DataSfarsit, codStructura, fisier, listaSP, linie.codFisier)
                        frmImportExportNew2.R03_Export_BCSP.v(parametri)
                        ' Starting a process on the file path opens it with the application
                        ' associated with .xls files.
                        Process.Start(fisier)
                    End If
                Else
                    frmWinDocBase.frmCronometru_timpIntermediar("Fill Raport:" & denumire)
                    ' The viewer comes from GetInstance, and each report is added as a tab named
                    ' SimbolRap-NumeTab.
                    Dim viewer As Garneto.ReportTools.frmReportViewer = Garneto.ReportTools.frmReportViewer.GetInstance()
                    viewer.addReport(GarneTo.FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Demo, rezultat.Raport, linie("SimbolRap").ToString() & "-" & rezultat.NumeTab, -1, linie("SimbolRap").ToString() & "-" & rezultat.NumeTab)
                    frmWinDocBase.frmCronometru_stopCronometrare("Afisare Report:" & denumire)
                End If
            Next
        End If
    End Sub

    Private Sub SelectareItemsTree()
        ' Clears the tree's selected node, then sets Checked on every tree row from the toolbar
        ' toggles by Nivel. Rows whose level no toggle covers end up unchecked.
        trvInvestitii.SelectedNode = Nothing

        For Each linie As DSDate.TreeViewSourceRow In _dtTree.Select()
            linie.Checked = False
            If linie.Nivel = enum_NivelStructuri.Investitie Then linie.Checked = tsbtnSelInv.Checked
            If linie.Nivel > 100 AndAlso linie.Nivel <= 1000 Then linie.Checked = tsbtnSelOb.Checked
            If linie.Nivel = 1001 Or linie.Nivel = 1005 Then linie.Checked = tsbtnSelDev.Checked
            If linie.Nivel = 1003 Then linie.Checked = tsbtnSelRapPart.Checked
        Next
    End Sub

    ''' <summary>
    ''' Replaces the stored dossier inside one transaction. First it deletes the Structura records
    ''' tied to this dossier's ImportImagine and SaltInPagina link rows. Then it deletes all link
    ''' rows and re-inserts one per table row. Finally it updates the dossier header.
    ''' </summary>
    Private Sub SalveazaDosar()
        Dim conexiune As New SqlConnection(_dataBaseConnectionString)
        conexiune.Open()
        Dim sql As String
        Dim tranzactie As SqlTransaction = conexiune.BeginTransaction()

        Try
            sql = "SELECT codStructura FROM Link_DosarRaportare_Structura where codFisier IN (" & enum_SimbolFisier.ImportImagine & ", " & enum_SimbolFisier.SaltInPagina & ")" & vbCrLf & "AND codDosarRaportare = " & _codDosarRaportare

            Dim reader As SqlDataReader = Nothing
            Dim cmd As New SqlCommand(sql, conexiune, tranzactie)
            ' The command timeout is set to the connection's timeout value.
            cmd.CommandTimeout = conexiune.ConnectionTimeout
            Dim coduri As String = ""
            reader = cmd.ExecuteReader()
            While reader.Read()
                If coduri.Length = 0 Then
                    coduri &= reader(0).ToString()
                Else
                    coduri = coduri & ", " & reader(0).ToString()
                End If
            End While
            Try
                reader.Close()
            Catch
            End Try

            If coduri.Length > 0 Then
                ' Link rows are removed before the Structura rows they refer to.
                sql = "DELETE FROM Link_DosarRaportare_Structura where codFisier IN (" & enum_SimbolFisier.ImportImagine & ", " & enum_SimbolFisier.SaltInPagina & ")" & vbCrLf & " AND codStructura IN (" & coduri & ")"
                utilDB.executeNonQuery(sql, conexiune, tranzactie)
                sql = "DELETE FROM Structura where codStructura IN (" & coduri & ")"
                utilDB.executeNonQuery(sql, conexiune, tranzactie)
            End If

            sql = "DELETE FROM Link_DosarRaportare_Structura WHERE codDosarRaportare=" & _codDosarRaportare
            utilDB.executeNonQuery(sql, conexiune, tranzactie)

            For Each linie As dtDosarRaportareRow In _dtDosarRaportare.Select()
                Dim codStructura As Int64 = linie.codStructura
                ' Rows with codFisier 5001 or 6001 get a new Structura record on every save, under
                ' a code taken from clsGetCod on the same transaction.
                If linie.codFisier = 5001 OrElse linie.codFisier = 6001 Then
                    codStructura = New clsGetCod("Structura", "codStructura", conexiune, tranzactie).getCod()
                    Using cmdStructura As New SqlCommand("INSERT Structura(codStructura, Denumire) VALUES (@codStructura, @Denumire)", conexiune, tranzactie)
                        cmdStructura.CommandTimeout = conexiune.ConnectionTimeout
                        cmdStructura.Parameters.AddWithValue("@codStructura", codStructura)
                        ' A null Denumire is written as an empty string.
                        cmdStructura.Parameters.AddWithValue("@Denumire", If(linie.Denumire, ""))
                        cmdStructura.ExecuteNonQuery()
                    End Using
                End If

                Dim nrPagini As String = linie.NrPaginiRaport
                ' An empty page count is stored as 0, and an empty PaginaStart is stored as 1.
                If String.IsNullOrEmpty(nrPagini) Then nrPagini = "0"

                ' Text goes through OptimizareStrForSql inside N'' literals. CInt turns True into
                ' -1 and False into 0.
                sql = "   INSERT Link_DosarRaportare_Structura    (          codDosarRaportare, codFisier, codStructura, Denumire, Descriere,        IncludeInCuprins, NrPaginiRaport, PaginaStart, Pozitia, Tipareste   )   VALUES    (          " &
                    _codDosarRaportare & ", " & linie.codFisier & ", " & codStructura & ", N'" &
                    utilDB.OptimizareStrForSql(linie.Denumire, True) & "', N'" &
                    utilDB.OptimizareStrForSql(linie.Descriere, True) & "',        " &
                    CInt(linie.IncludeInCuprins) & ", " & nrPagini & ", " &
                    CStr(IIf(String.IsNullOrEmpty(linie.PaginaStart), 1, linie.PaginaStart)) & ", " &
                    linie.Pozitia & ", " & CInt(linie.Tipareste) & "   )"
                utilDB.executeNonQuery(sql, conexiune, tranzactie)
            Next

            ' The filter checkboxes are written as the text 'True' or 'False'. The dates are
            ' formatted by Optim.DataInString.
            sql = "UPDATE DosarRaportare SET PaginaStart=" & paginaStart.ToString() & ", " & vbCrLf &
                "FiltrareDeviz = '" & cbDevize.Checked.ToString() & "', " & vbCrLf &
                "FiltrareListeEchipamente = '" & cbListeEchipamente.Checked.ToString() & "' ," & vbCrLf &
                "FiltrareDeconturi = '" & cbDeconturi.Checked.ToString() & "' ," & vbCrLf &
                "FiltrareExtraseResurseSP = '" & cbExtraseResurseSP.Checked.ToString() & "' ," & vbCrLf &
                "FiltrareOfertari = '" & cbOfertari.Checked.ToString() & "' ," & vbCrLf &
                "FiltrareInterval = '" & cbInterval.Checked.ToString() & "' ," & vbCrLf &
                "DataInceputFiltrare = " & Optim.DataInString(dtpDataInceput.Value) & " ," & vbCrLf &
                "DataSfarsitFiltrare = " & Optim.DataInString(dtpDataSfarsit.Value) & vbCrLf &
                " WHERE codDosarRaportare=" & _codDosarRaportare
            utilDB.executeNonQuery(sql, conexiune, tranzactie)

            clsGetCod.SalvareCod()
            tranzactie.Commit()
        Finally
            Try
                ' After a successful Commit this Rollback throws and is ignored. If anything
                ' failed before Commit, it undoes every write and the original exception
                ' propagates.
                tranzactie.Rollback()
            Catch ex As Exception
            End Try
            conexiune.Close()
        End Try
    End Sub

#End Region

#Region "Proprietati"

    Private ReadOnly Property AreDreptSaDeschidaRaport As Boolean
        Get
            ' Whether a report may be opened is decided by Utilizatori for this form's
            ' _tipFereastra.
            Return Utilizatori.AreDreptulSaDeschidaRaport(_tipFereastra)
        End Get
    End Property

#End Region

#Region "Form Designer"


#End Region

End Class
