' Backs the report-dossier form: it reorders the selected reports in _dtDosarRaportare by swapping
' Pozitia values with neighbouring rows, reselects them in dgvDosarRaportare, recomputes start
' pages, opens or exports the selected reports, ticks tree nodes by level and saves the whole
' dossier to SQL Server. The selected reports travel between methods as the position list from
' getPozitiiSelectate. That list is used inside DataTable IN(...) filters and is also searched as
' text for " n " tokens. The methods share form state: the data table, _dtTree, paginaStart and
' the _renumerotarePagini flag. Option Compare Text makes VB string comparisons here
' case-insensitive, such as the empty check on PaginaStart.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.FormatareControale
Imports System.Data.SqlClient
Partial Public Class frmDosarRaportare_2012
    Inherits System.Windows.Forms.Form





    ''' <summary>
    ''' Moves the selected reports one place up (Sus) or down (Jos). A selection that already
    ''' holds the first or the last position stays where it is.
    ''' </summary>
    Private Sub MutarePozitie(ByVal sens As enum_MutarePozitie)
        ' MutareRapoarteDosar and SelectareLinii match entries as " n ", so every position in this
        ' list must have a space on each side; an empty list means nothing is selected.
        Dim pozitiiSelectate As String = getPozitiiSelectate()
        If pozitiiSelectate.Length = 0 Then Exit Sub

        Dim filtruVecini As String = ""
        ' Only the selected position nearest the direction of travel matters. With rows 1..5 and
        ' 3,5 selected, moving down takes MAX = 5, and the filter "Pozitia>5" matches no row.
        Select Case sens
            Case enum_MutarePozitie.Jos
                filtruVecini = "Pozitia>" & getLongValue(_dtDosarRaportare.Compute("MAX(Pozitia)", "Pozitia IN(" & pozitiiSelectate & ")"))
            Case enum_MutarePozitie.Sus
                filtruVecini = "Pozitia<" & getLongValue(_dtDosarRaportare.Compute("MIN(Pozitia)", "Pozitia IN(" & pozitiiSelectate & ")"))
        End Select
        ' When no row lies beyond the extreme selected position the whole block is at the edge and
        ' nothing moves. This check also guarantees that each neighbour lookup in
        ' MutareRapoarteDosar finds a row.
        If _dtDosarRaportare.Select(filtruVecini).Length = 0 Then Exit Sub

        MutareRapoarteDosar(pozitiiSelectate, sens)
    End Sub

    ''' <summary>
    ''' Swaps each selected row with its nearest unselected-or-already-moved neighbour, then
    ''' reselects the rows and renumbers pages.
    ''' </summary>
    Private Sub MutareRapoarteDosar(ByVal pozitiiSelectate As String, ByVal sens As enum_MutarePozitie)

        Dim orderby As String = ""

        ' The selected rows are walked starting with the one closest to the direction of travel,
        ' so an adjacent block moves as a whole. Example moving 3,4 down among 1..5: row 4 swaps
        ' with 5, then row 3 swaps with the row now at 4, leaving the selection at 4,5 and old row
        ' 5 at 3.
        Select Case sens
            Case enum_MutarePozitie.Jos
                orderby = "DESC"
            Case enum_MutarePozitie.Sus
                orderby = "ASC"
            Case Else
                Throw New Exception("PPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPP")
        End Select

        Dim rowCrt As dsDosarRaportare.dtDosarRaportareRow
        Dim rowNext As dsDosarRaportare.dtDosarRaportareRow

        Dim pozitieCrt As Long
        Dim pozitieNext As Long

        For Each rowCrt In _dtDosarRaportare.Select("Pozitia IN(" & pozitiiSelectate & ")", "Pozitia " & orderby)

            pozitieCrt = rowCrt.Pozitia
            pozitieNext = 0
            Select Case sens
                Case enum_MutarePozitie.Jos
                    ' The neighbour is the nearest position beyond the current row, not simply
                    ' Pozitia±1, so gaps in the numbering are handled.
                    pozitieNext = getLongValue(_dtDosarRaportare.Compute("MIN(Pozitia)", "Pozitia>" & rowCrt.Pozitia))
                Case enum_MutarePozitie.Sus
                    pozitieNext = getLongValue(_dtDosarRaportare.Compute("MAX(Pozitia)", "Pozitia<" & rowCrt.Pozitia))
            End Select

            ' The neighbour row exists because MutarePozitie already found a row beyond the
            ' extreme selected position. Without that precondition, indexing (0) would fail on an
            ' empty result.
            rowNext = _dtDosarRaportare.Select("Pozitia=" & pozitieNext)(0)
            ' The neighbour is parked at 0 so that at no step of the three-step swap do two rows
            ' hold the same Pozitia value.
            rowNext.Pozitia = 0
            rowCrt.Pozitia = pozitieNext
            rowNext.Pozitia = pozitieCrt

            ' Keeps the selection list in step with the swap. For " 3 " moving to 4, the token
            ' becomes " 0 " and then " 4 ", so SelectareLinii finds the row at its new position.
            pozitiiSelectate = pozitiiSelectate.Replace(" " & pozitieCrt.ToString & " ", " 0 ")
            pozitiiSelectate = pozitiiSelectate.Replace(" 0 ", " " & pozitieNext.ToString & " ")

        Next

        ' Selection is redone from the updated list before the page numbers are recomputed from
        ' the new order.
        SelectareLinii(pozitiiSelectate)

        renumerotarePagini()

    End Sub


    Private Sub SelectareLinii(ByVal pozitiiSelectate As String)

        ' Clearing the cells first removes any cell-level selection that row selection alone would
        ' leave behind.
        For Each cell As DataGridViewCell In dgvDosarRaportare.SelectedCells
            cell.Selected = False
        Next

        Dim amSelectatPrimaLinie As Boolean = False
        Dim cellCurentaSetata As Boolean = False

        For Each dgvRow As DataGridViewRow In dgvDosarRaportare.Rows

            ' The row's Pozitia is wrapped in spaces before the search, so position 1 does not
            ' match inside " 12 ".
            If pozitiiSelectate.Contains(" " & dgvRow.Cells(dgvtbc_Pozitia.Name).Value.ToString & " ") Then

                If Not cellCurentaSetata Then
                    If Not amSelectatPrimaLinie Then
                        ' The current cell moves to the first matching row in grid order, which
                        ' brings it into view. This is done before that row is marked selected, so
                        ' the later Selected assignments decide the final selection.
                        dgvDosarRaportare.CurrentCell = dgvRow.Cells(dgvtbc_Pozitia.Name)
                        amSelectatPrimaLinie = True
                    End If
                    cellCurentaSetata = True
                End If

                dgvRow.Selected = True

            Else
                dgvRow.Selected = False

            End If

        Next

    End Sub

    Private Sub renumerotarePagini()

        ' Any nested call made while the loop below is running returns at once; the flag is
        ' cleared when the pass ends.
        If _renumerotarePagini Then
            Exit Sub
        End If

        _renumerotarePagini = True

        Dim pstart As Long = paginaStart

        Dim row As dsDosarRaportare.dtDosarRaportareRow
        Dim nrPag As Long

        ' Start pages are reassigned in the order returned by Select(), and the pass stops at the
        ' first row whose PaginaStart is empty.
        For Each row In _dtDosarRaportare.Select()
            If row.PaginaStart = "" Then
                'Trebuie sa se termine in acest caz
                Exit For
            End If

            row.PaginaStart = pstart.ToString
            If row.IncludeInCuprins Then
                If String.IsNullOrEmpty(row(_dtDosarRaportare.NrPaginiRaportColumn.ColumnName).ToString) Then
                    nrPag = 0
                Else
                    nrPag = CLng(row.NrPaginiRaport)
                End If
                ' PaginaStart was just set to pstart, so this adds nrPag to pstart. Only rows
                ' included in the contents advance the counter. Example with paginaStart 1: an
                ' included 3-page row starts at 1, an excluded row starts at 4, and the next
                ' included row also starts at 4.
                pstart += CLng(row.PaginaStart) - pstart + nrPag
            End If
        Next

        _renumerotarePagini = False

    End Sub

    Private Sub setPozitiegrid()
        Dim drGrid As DataRow
        Dim drTree As DataRow
        For Each drGrid In _dtDosarRaportare.Rows
            ' Fields of a deleted DataRow cannot be read, so deleted rows are skipped.
            If drGrid.RowState <> DataRowState.Deleted Then
                ' Each grid row takes PozitieConcatenat from the tree node whose codNod equals its
                ' codStructura. If several nodes match, the last one wins; if none match, the
                ' value is left unchanged.
                For Each drTree In _dtTree.Select("codNod=" & drGrid("codStructura").ToString())
                    drGrid("PozitieConcatenat") = drTree("PozitieConcatenat").ToString()
                Next
            End If
        Next
    End Sub
    Private Function IntoarceCodNodSelectat() As Long
        ' A ticked tree node takes priority; when several are ticked, the first row returned by
        ' Select is used. Only when nothing is ticked does the tree's own current node decide.
        If _dtTree.Select(_dtTree.CheckedColumn.ColumnName & "=TRUE").Length > 0 Then
            Return DirectCast(_dtTree.Select(_dtTree.CheckedColumn.ColumnName & "=TRUE")(0), DSDate.TreeViewSourceRow).codNod
        End If

        Return trvInvestitii.GetCodNod
    End Function

#Region "Generare raport"

    Private Sub startProgress(ByVal Titlu As String, ByVal explicatie As String)
        ' Each run starts with no stored error; one reported by its worker stays until completion.
        _err_Print_Calcul = Nothing
        ' A new progress window replaces the one held in _progres on every call, and its cancel
        ' button is shown.
        _progres = New msgProgres(Titlu, explicatie)
        _progres.setBtnCancelVisible(True)

        _progres.Show()

    End Sub

    Private ReadOnly Property AreDreptSaDeschidaRaport() As Boolean
        Get
            ' The permission depends only on the window type held in _tipFereastra.
            Return Utilizatori.AreDreptulSaDeschidaRaport(_tipFereastra)
        End Get
    End Property

    Private Sub OpenRaport()

        Dim codPozitie As String = getPozitiiSelectate()
        If codPozitie.Length <= 0 Then Exit Sub

        Dim codFisier, codStructura As Long

        Dim rowDosar As dsDosarRaportare.dtDosarRaportareRow
        Dim denRaport As String

        Dim rezultat As utilsRapoarte.RezultatRaport

        ' Each selected row produces its own report; the code in codFisier chooses how that report
        ' is built.
        For Each rowDosar In _dtDosarRaportare.Select("Pozitia IN(" & codPozitie & ")")

            codFisier = rowDosar.codFisier
            denRaport = rowDosar.Denumire
            codStructura = rowDosar.codStructura


            frmWinDocBase.frmCronometru_startCronometrare()

            Select Case rowDosar.codFisier
                Case 8001 'Cuprins
                    ' The table-of-contents report receives the whole _dtDosarRaportare, so it
                    ' reflects the current order and start pages.
                    Dim un As New utilsRapoarte(rowDosar.PaginaStart, rowDosar.codStructura, rowDosar.codStructura, 50, False, "", -1, False, False)
                    rezultat = un.getCuprins(_dtDosarRaportare, UtilInv.getDenumireInvestitie(rowDosar.codStructura, "Denumire"))

                Case 5001 'Raport Imagini 
                    Dim un As New utilsRapoarte(rowDosar.PaginaStart, 0, 0, 0, False, "", getNumarPaginiTotale(), False, False)
                    rezultat = un.getRaportImagine(rowDosar.Descriere, rowDosar.Denumire)

                Case 6001 'Anexa BCSP
                    ' Rows with code 6001 are skipped entirely and produce neither a report nor an
                    ' export.
                    Continue For

                Case Else

                    Dim qStr As String = "SELECT Nivel from Structura where codStructura = " & rowDosar.codStructura
                    Dim cnARB As New SqlClient.SqlConnection(_dataBaseConnectionString)

                    Dim nivelNod As Long = getLongValue(utilDB.executeScalar(qStr, cnARB))

                    ' The report symbol is the part of Denumire before the first "-", trimmed; "D5
                    ' - Deviz" gives "D5". A Denumire without "-" makes Substring throw. An empty
                    ' PaginaStart falls back to page 1.
                    rezultat = utilsRapoarte.getRaport(getLongValue(rowDosar("PaginaStart"), 1), codFisier, codStructura, codStructura, False, True, _demo, rowDosar.Denumire.Substring(0, rowDosar.Denumire.IndexOf("-")).Trim, getNumarPaginiTotale(), False, False)


            End Select

            ' Codes 52 and 60 are not shown in the viewer. Instead they are exported to Excel for
            ' a date range the user picks, and cancelling the dialog produces nothing.
            If rowDosar.codFisier = 52 Or rowDosar.codFisier = 60 Then 'Antemasuratori si factura la furnizori
                Dim fInterval As New frmInterval(rowDosar.codStructura, frmInterval.TipInterval.DPRTP)
                If fInterval.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    If Not IO.Directory.Exists(IO.Path.GetTempPath & "GALDEZO_Temp") Then
                        IO.Directory.CreateDirectory(IO.Path.GetTempPath & "GALDEZO_Temp")
                    End If

                    ' A new GUID names each export file, so repeated exports never overwrite one
                    ' another in the temp folder.
                    Dim denFisier As String = IO.Path.GetTempPath & "GALDEZO_Temp\" & System.Guid.NewGuid.ToString & ".xls"
                    Dim listaSP As New List(Of frmImportExportNew2.R03_Export_BCSP.ParametriExport_BCSP.codSP_DataSP)

                    ' Only child nodes of this structure at the SituatiePlata level are passed,
                    ' ordered by Data. Their dates are cut to the day before the export runs.
                    For Each rowSP As TreeViewSourceRow In _dtTree.Select("codParinte=" & rowDosar.codStructura & " AND Nivel=" & Ierarhie.SituatiePlata, "Data")
                        listaSP.Add(New frmImportExportNew2.R03_Export_BCSP.ParametriExport_BCSP.codSP_DataSP(rowSP.codNod, New Date(rowSP.Data.Year, rowSP.Data.Month, rowSP.Data.Day)))
                    Next

                    Dim parametriExport As New frmImportExportNew2.R03_Export_BCSP.ParametriExport_BCSP(fInterval.DataInceput, fInterval.DataSfarsit, rowDosar.codStructura, denFisier, listaSP, rowDosar.codFisier)
                    frmImportExportNew2.R03_Export_BCSP.v(parametriExport)
                    ' The exported file is opened through the shell with whatever program is
                    ' associated with .xls.
                    Process.Start(denFisier)

                End If
            Else


                frmWinDocBase.frmCronometru_timpIntermediar("Fill Raport:" & denRaport)
                ' All reports go to the single shared viewer instance, each as a tab titled
                ' "SimbolRap-NumeTab".
                Dim rapCtrl As Garneto.ReportTools.frmReportViewer = Garneto.ReportTools.frmReportViewer.GetInstance

                rapCtrl.addReport(clsDrepturiAplicatie.drepturiAplicatie.Demo, _
                                    rezultat.Raport, _
                                    rowDosar("SimbolRap").ToString & "-" & rezultat.NumeTab, _
                                    -1, rowDosar("SimbolRap").ToString & "-" & rezultat.NumeTab)
                frmWinDocBase.frmCronometru_stopCronometrare("Afisare Report:" & denRaport)


            End If

        Next

    End Sub

#End Region

    Private Sub SelectareItemsTree()


        ' The current tree selection is cleared before the check marks are rebuilt from the
        ' toolbar buttons.
        trvInvestitii.SelectedNode = Nothing
        Dim tvsdr As DSDate.TreeViewSourceRow
        For Each drRow As DataRow In _dtTree.Select()
            tvsdr = drRow

            ' Every node is unticked first, so nodes at levels not handled below stay unticked.
            tvsdr.Checked = False

            If tvsdr.Nivel = Ierarhie.Investitie Then
                tvsdr.Checked = tsbtnSelInv.Checked
            End If
            ' Every level after Investitie up to and including Obiect follows the objects button.
            If (tvsdr.Nivel > Ierarhie.Investitie) AndAlso (tvsdr.Nivel <= Ierarhie.Obiect) Then
                tvsdr.Checked = tsbtnSelOb.Checked
            End If
            If (((tvsdr.Nivel = Ierarhie.Dev_Necorelat) Or (tvsdr.Nivel = Ierarhie.Devz_DeviziuGeneral))) Then
                tvsdr.Checked = tsbtnSelDev.Checked
            End If
            If (tvsdr.Nivel = Ierarhie.RecapitulatieCapitol) Then
                tvsdr.Checked = tsbtnSelRapPart.Checked
            End If
        Next
    End Sub

    Private Sub SalveazaDosar()

        ' All deletes and inserts below run on one connection inside one transaction, so the
        ' dossier is saved completely or not at all.
        Dim cn As New SqlConnection(_dataBaseConnectionString)
        cn.Open()
        Dim cmd As SqlClient.SqlCommand
        Dim qStr As String

        Dim tran As SqlTransaction = cn.BeginTransaction

        Try

            'Raport Imagini (5001) si Anexa BCSP (6001)
            qStr = "SELECT codStructura FROM Link_DosarRaportare_Structura where codFisier IN (" & _
                    5001 & ", " & 6001 & ")" & vbCrLf + _
                    "AND codDosarRaportare = " & _codDosarRaportare

            Dim dr As SqlDataReader = Nothing

            cmd = New SqlClient.SqlCommand(qStr, cn, tran)
            ' The command timeout is set to the connection's timeout value.
            cmd.CommandTimeout = cn.ConnectionTimeout

            Dim codStructuriString As String = ""

            dr = cmd.ExecuteReader()

            While dr.Read()
                If codStructuriString.Length = 0 Then
                    codStructuriString &= dr(0).ToString
                Else
                    codStructuriString &= ", " & dr(0).ToString
                End If
            End While

            ' The reader must be closed before other commands run on the same connection, and any
            ' error while closing it is ignored.
            Try
                dr.Close()
            Catch ex As Exception

            End Try


            ' When no codes were found the deletes are skipped, because the IN() clause would be
            ' empty.
            If codStructuriString.Length > 0 Then
                qStr = "DELETE FROM Link_DosarRaportare_Structura where codFisier IN (" & _
                    5001 & ", " & 6001 & ")" & vbCrLf + _
                    " AND codStructura IN (" & codStructuriString & ")"

                GarneTo.Utilitare.utilDB.executeNonQuery(qStr, cn, tran)

                qStr = "DELETE FROM Structura where codStructura IN (" & codStructuriString & ")"
                GarneTo.Utilitare.utilDB.executeNonQuery(qStr, cn, tran)

            End If


            ' Every link row of this dossier is deleted and then reinserted from the in-memory
            ' table, so rows removed in the form disappear from the database.
            qStr = "DELETE FROM Link_DosarRaportare_Structura WHERE codDosarRaportare=" & _codDosarRaportare
            GarneTo.Utilitare.utilDB.executeNonQuery(qStr, cn, tran)

            Dim row As dsDosarRaportare.dtDosarRaportareRow
            Dim codStr As Long
            Dim nrPag As String
            For Each row In _dtDosarRaportare.Select()

                codStr = row.codStructura

                If row.codFisier = 5001 OrElse row.codFisier = 6001 Then

                    ' Each 5001 and 6001 row gets a fresh Structura code and record holding its
                    ' Denumire, which replaces the ones deleted above.
                    codStr = New GarneTo.Utilitare.clsGetCod("Structura", "codStructura", cn, tran).getCod()

                    qStr = "INSERT Structura(codStructura, Denumire) VALUES (" & codStr & ", @Denumire)"

                    cmd = New SqlClient.SqlCommand(qStr, cn, tran)
                    cmd.Parameters.AddWithValue("@Denumire", row.Denumire)
                    cmd.ExecuteNonQuery()

                End If

                nrPag = row.NrPaginiRaport
                ' An empty page count is stored as "0"; an empty PaginaStart is stored as 1 a few
                ' lines below.
                If String.IsNullOrEmpty(nrPag) Then nrPag = "0"

                qStr = "   INSERT Link_DosarRaportare_Structura    " & _
                        "(          codDosarRaportare, codFisier, codStructura, Denumire, Descriere, " & _
                        "       IncludeInCuprins, NrPaginiRaport, PaginaStart, Pozitia, Tipareste   " & _
                        ")   VALUES    (          " & _
                     _codDosarRaportare & ", " & _
                     row.codFisier & ", " & _
                        codStr & ", N'" & _
                        utilDB.OptimizareStrForSql(row.Denumire, True) & "', N'" & _
                        utilDB.OptimizareStrForSql(row.Descriere, True) & "',        " & _
                            CInt(row.IncludeInCuprins) & ", " & _
                    "@NrPaginiRaport, " & _
                        "@PaginaStart, " & _
                    row.Pozitia & ", " & _
                    CInt(row.Tipareste) & _
                "   )"
                cmd = New SqlClient.SqlCommand(qStr, cn, tran)
                cmd.Parameters.AddWithValue("@NrPaginiRaport", nrPag)
                cmd.Parameters.AddWithValue("@PaginaStart", IIf(String.IsNullOrEmpty(row.PaginaStart), 1, row.PaginaStart))
                cmd.ExecuteNonQuery()

            Next

            qStr = "UPDATE DosarRaportare SET " & _
                    "PaginaStart=" & paginaStart.ToString + _
                    ", coduriSituatiiPlataSelectate = @coduriSituatiiPlataSelectate" + vbCrLf + _
                    " WHERE codDosarRaportare=" & _codDosarRaportare

            cmd = New SqlClient.SqlCommand(qStr, cn, tran)
            ' A Nothing list of selected payment situations is saved as an empty string.
            cmd.Parameters.AddWithValue("@coduriSituatiiPlataSelectate", If(_coduriSituatiiPlataSelectate, ""))
            cmd.ExecuteNonQuery()

            ' The code counters are saved inside the same transaction, just before the commit.
            GarneTo.Utilitare.clsGetCod.SalvareCod()


            tran.Commit()

        Finally
            Try
                ' If an error occurred before the commit, this rollback undoes every change. After
                ' a successful commit the rollback call fails, and that exception is swallowed.
                tran.Rollback()
            Catch ex As Exception

            End Try
            cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Renumeroteaza toate randurile incepand cu rowIndex setand pentru fiecare rand valoarea coloanei colIndex egala cu Valoarea coloanei colIndex + 1 a randului anterior
    ''' </summary>
    ''' <param name="rowIndex">Index-ul randului de la care incepe renumeroteaza</param>
    ''' <param name="colIndex">Index-ul coloanei coloanei care se renumeroteaza</param>
    ''' <remarks></remarks>
    Private Sub RenumeroteazaCustom(ByVal rowIndex As Integer, ByVal colIndex As Integer)

        'Set pentru primul rand cu valoarea specificata 


        paginaStart = getLongValue(dgvDosarRaportare.Rows(0).Cells(dgvtbc_PaginaStart.Name).Value, 1)
        ' This first sets paginaStart from the first grid row's PaginaStart cell, defaulting to 1.
        ' Numbering then starts from the value already in the cell at rowIndex and grows by the
        ' next column's page count only for rows marked Tipareste. Example: a start value of 5 for
        ' a printed 3-page row gives 5 and then 8, and an unprinted row keeps 8 for the row after
        ' it.
        Dim nr As Integer = CInt(dgvDosarRaportare.Rows(rowIndex).Cells(colIndex).Value)
        Dim NrPaginiString As String
        'Ruleaza pentru fiecare rand incepand cu "rowIndex"
        For i As Integer = rowIndex To dgvDosarRaportare.Rows.Count - 1
            dgvDosarRaportare.Rows(i).Cells(colIndex).Value = nr
            If CBool(dgvDosarRaportare.Rows(i).Cells(dgvtbc_Tipareste.Name).Value) Then
                ' Column colIndex+1 must be the page-count column, because its value is added to
                ' the running number.
                NrPaginiString = dgvDosarRaportare.Rows(i).Cells(colIndex + 1).Value.ToString
            Else
                NrPaginiString = "0"
            End If

            If String.IsNullOrEmpty(NrPaginiString) Then NrPaginiString = "0"

            nr = nr + CInt(NrPaginiString)
        Next


    End Sub

    ''' <summary>
    ''' Groups a filter string with the kind of filter button and the module it applies to. The
    ''' constructor copies the three values into public fields, which stay writable afterwards.
    ''' </summary>
    Private Class TsFiltrareTag
        Public _tipButon As enum_tipButonFiltrare
        Public _filtru As String
        Public _modul As enum_Modul

        Public Sub New(ByVal tipButon As enum_tipButonFiltrare, ByVal filtru As String, ByVal modul As enum_Modul)
            _tipButon = tipButon
            _filtru = filtru
            _modul = modul
        End Sub
    End Class

    ''' <summary>
    ''' Toate = 0 stands beside the two module values.
    ''' </summary>
    Private Enum enum_Modul As Integer
        Toate = 0
        OFF = 1
        DEC = 2
    End Enum

    ''' <summary>
    ''' These are the kinds of filter button that a TsFiltrareTag can describe.
    ''' </summary>
    Private Enum enum_tipButonFiltrare As Integer
        TipRaport = 0
        TipCumulat = 1
        CategorieRaport = 2
        Modul = 3
    End Enum

End Class
