' Loads an estimate editor's data and builds its grid. mySetupEditor prepares menus, decont
' panels, the header layout and optional cloning of the source, then fires the tree refresh and
' applies final formatting and access rights. FillDateDeviz reads units and saved window settings,
' calls fillCorpDeviz, and restores the saved grid position. fillCorpDeviz optionally recalculates
' in the database, refills _dtCorpDeviz, rebinds it to the grid through dvwCorpDeviz, and then
' restores the row and selection it saved on entry. Option Compare Text makes every string
' comparison here case-insensitive, so a menu Tag of "g" matches "G".
Option Compare Text

Imports System.Data.SqlClient
Imports Garneto.Utilitare
Imports Garneto.Utilitare.Optim
Imports Garneto.Utilitare.utilDB
Imports Garneto.Utilitare.UtilInv
Imports Garneto.Utilitare.utilEdDev
Imports Garneto.Utilitare.frmWinDocBase
Imports Garneto.ClipboardValues
Imports Garneto.FormatareControale.clsFormatareCheckBox

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region "Form default event handlers"

    ''' <summary>
    ''' Each editor type starts its own timer: supply notices and take-offs share the estimate
    ''' timer, and settlements use the settlement timer.
    ''' </summary>
    Private Sub frmDeviz_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Timing checkpoints only label progress; they do not change editor state.
        frmCronometru_timpIntermediar("Load: Inceput load")

        tstbModificPozitie_MouseLeave(sender, e)

        frmCronometru_timpIntermediar("Load: Modific Pozitie")

        ' Editor types not listed here start no timer.
        Select Case _tipEditor
            Case enum_TipEditor.EditareDevizGeneral, enum_TipEditor.EditareAvizAprov, enum_TipEditor.Antemasuratoare
                TimerEditorDeviz.Enabled = True
            Case enum_TipEditor.EditareDecont
                TimerEditorDecont.Enabled = True
        End Select

    End Sub

    Private Sub FillDateDeviz()

        Dim cmdSelectUM As String
        ' Unit symbols come from dataBaseConnectionString, not the estimate database used below,
        ' and replace any earlier _dtUM.
        cmdSelectUM = "SELECT Simbol FROM UM"
        Dim adptUM As New SqlDataAdapter(cmdSelectUM, dataBaseConnectionString)
        _dtUM = New DataTable
        adptUM.Fill(_dtUM)

        Dim cmdSelectStructuri As String
        cmdSelectStructuri = "SELECT codStructura FROM Deviz WHERE codDeviz=" & _codDevizSursa
        Dim coduriStructuri As String = getCoduriStructuriParinte(executeScalar(cmdSelectStructuri).ToString, Nothing)
        Dim TabelCitireSetariCorpIdentic As String
        ' Window settings live per estimate in Deviz, but per decont/estimate pair in
        ' Link_Decont_Deviz when editing a decont.
        TabelCitireSetariCorpIdentic = "Deviz"
        Select Case _tipEditor
            Case enum_TipEditor.EditareDecont
                TabelCitireSetariCorpIdentic = "Link_Decont_Deviz"
        End Select

        ' Example: _codDeviz=15, _codDecont=3 in a decont editor gives "SELECT * FROM
        ' Link_Decont_Deviz WHERE codDeviz=15 AND codDecont=3" across two lines.
        cmdSelectStructuri = "   SELECT * FROM " & TabelCitireSetariCorpIdentic & _
            "   WHERE codDeviz=" & _codDeviz & _
            IIf(_tipEditor = enum_TipEditor.EditareDecont, _
                vbCrLf & "       AND codDecont=" & _codDecont, _
                "").ToString
        adptUM = New SqlDataAdapter(cmdSelectStructuri, _EdDevizDataBaseConnectionString)
        Dim dtSetWinDoc As New DataTable
        adptUM.Fill(dtSetWinDoc)

        ' If several rows match, the last one sets the exchange rate; if none match,
        ' _valoareCursEuroCurent keeps its previous value.
        For Each rowWinDoc As DataRow In dtSetWinDoc.Select
            _valoareCursEuroCurent = New ClasaCursEuro(getDecimalValue(rowWinDoc("CursEuro"), 1), getDateValue(rowWinDoc("DataCurs")))

            seteazaMonedaLabel()
        Next

        ' The full reload must run before the loop below, because the saved SelectedIndex refers
        ' to rows that only exist once the grid is bound.
        fillCorpDeviz(True, "")
        CalculIndiciRecapitulatie()
        For Each rowSelectedCell As DataRow In dtSetWinDoc.Select
            Try
                ' A stale index or a grid with no displayed cell throws here; the exception is
                ' swallowed so loading still finishes.
                Me.dgvCorpDeviz.CurrentCell = dgvCorpDeviz.Rows(getLongValue(rowSelectedCell("SelectedIndex"))).Cells(dgvCorpDeviz.FirstDisplayedCell.ColumnIndex)
            Catch
            End Try

            Try
                ' The saved first visible row is stored for TimerSetarePrimaCelulaVizibila, which
                ' is enabled right after, instead of being applied directly.
                _rowIndexPrimaCelulaVizibila_Fill = getLongValue(rowSelectedCell("PrimaCelulaVizibila"))
                TimerSetarePrimaCelulaVizibila.Enabled = True

            Catch
            End Try

        Next

    End Sub

    ''' <summary>
    ''' An empty ConditieSuplimentaraFill reloads everything. A non-empty one deletes only the
    ''' matching local rows and re-reads them with the same text used as the SQL WHERE, so it must
    ''' be valid both as a DataTable filter and as SQL.
    ''' </summary>
    Sub fillCorpDeviz(ByVal CalculareAutomata As Boolean, Optional ByVal ConditieSuplimentaraFill As String = "")
        ' RefreshDeviz is never set to False, so the redraw at the end always runs.
        Dim RefreshDeviz As Boolean = True

        _RedesenatLiniiGridCorpDeviz = False

        Dim adptSAVasDataSet As SqlDataAdapter

        Dim listaSelectieDeSelectat As New List(Of ArticolDevizClipboardItem)


        ' Current row, first displayed cell and selected articles are captured before the data
        ' source is replaced, so they can be restored once the grid is rebound.
        If dgvCorpDeviz.RowCount <> 0 AndAlso dgvCorpDeviz.CurrentRow IsNot Nothing Then
            _rowindexVechi_Fill = dgvCorpDeviz.CurrentRow.Index
            Try
                _rowIndexPrimaCelulaVizibila_Fill = dgvCorpDeviz.FirstDisplayedCell.RowIndex
                _columnIndexPrimaCelulaVizibila_Fill = dgvCorpDeviz.FirstDisplayedCell.ColumnIndex
            Catch
            End Try

            ' Selected groups are flattened into one list, which is passed to selectArticole at
            ' the end.
            For Each grupArticoleSelectate In getGrupuriArticoleSelectate(False)
                For Each articolSelectat As ArticolDevizClipboardItem In grupArticoleSelectate
                    listaSelectieDeSelectat.Add(articolSelectat)
                Next
            Next

        End If


        'Citire date tabel corp deviz
        frmCronometru_timpIntermediar("         01. fillCorpDeviz - Initializare fill CD")

        Dim cmdSelectCorpDeviz As String = ""

        If ConditieSuplimentaraFill = "" Then
            _dtCorpDeviz = New dsDeviz.corpDevizDataTable
        Else
            ' Only rows matching the condition are marked deleted; rows outside it stay in the
            ' table and are merged with the re-read rows by the later Fill.
            For Each rowCorpDeviz As dsDeviz.corpDevizRow In _dtCorpDeviz.Select(ConditieSuplimentaraFill)
                rowCorpDeviz.Delete()
            Next
        End If
        ' Table expressions are reset before Fill and reapplied by setExprCorpDeviz after it.
        resetExpressionsTabel(_dtCorpDeviz)

        frmCronometru_timpIntermediar("         02. fillCorpDeviz - resetare expresii CD")

        'Rezolvare bug ReSort grid in urma stergerii articole
        'La stergerea articolelor se elimina randurile din grid in loc sa se reincarcas DataSource-ul
        'la shimbarea datasourcului acesta este regenerat pe baza datasourcului setat anterior
        dvwCorpDeviz.Table = Nothing


        ' One connection object serves the recalculation branches and the decont price UPDATE
        ' further down.
        Dim cnCorpDeviz As New SqlConnection(_EdDevizDataBaseConnectionString)
        Select Case _tipEditor
            Case enum_TipEditor.EditareDevizGeneral, enum_TipEditor.EditareAvizAprov, enum_TipEditor.Antemasuratoare
                If CalculareAutomata Then
                    cnCorpDeviz.Open()
                    Dim cmdCalcul As New SqlCommand("", cnCorpDeviz)
                    ' The command timeout takes the connection timeout value, in seconds.
                    cmdCalcul.CommandTimeout = cnCorpDeviz.ConnectionTimeout

                    ' If CalculareDevize throws, the Finally rollback undoes its partial work and
                    ' the exception propagates. After a successful Commit the rollback itself
                    ' throws, which is why that exception is swallowed. The connection is closed
                    ' in both cases.
                    cmdCalcul.Transaction = cmdCalcul.Connection.BeginTransaction
                    Try
                        utilCalculDecontDeviz.CalculareDevize(_codDeviz.ToString, cmdCalcul, False)
                        cmdCalcul.Transaction.Commit()
                    Finally
                        Try
                            cmdCalcul.Transaction.Rollback()
                        Catch ex As Exception
                        End Try
                        cnCorpDeviz.Close()
                    End Try
                End If


                ' A WHERE clause is appended only when a condition is given, so the generated
                ' query must not already end with its own WHERE.
                cmdSelectCorpDeviz = getSQLSCorpDeviz(_coduriDeviz, _coduriDecont, "NULL", "") & _
                    IIf(ConditieSuplimentaraFill <> "", vbCrLf & "       WHERE " & ConditieSuplimentaraFill, "").ToString
            Case enum_TipEditor.EditareDecont
                cmdSelectCorpDeviz = getSQLSCorpDeviz(_coduriDeviz, _coduriDecont, "NULL", "") & _
               IIf(ConditieSuplimentaraFill <> "", vbCrLf & "       WHERE " & ConditieSuplimentaraFill, "").ToString

                If CalculareAutomata Then
                    ' Prices are adjusted for "Decontare" before the decont is recalculated on its
                    ' own connection.
                    ModifPrDec(_EdDevizDataBaseConnectionString, _coduriDecont, _coduriDeviz, "Decontare", "")

                    cnCorpDeviz.Open()
                    Dim cmdCalcul As New SqlCommand("", cnCorpDeviz)
                    cmdCalcul.CommandTimeout = cnCorpDeviz.ConnectionTimeout
                    Try
                        Dim scCalculDecont As SqlClient.SqlTransaction = Nothing
                        ' No transaction is created here; a Nothing variable is passed by the
                        ' caller.
                        Call utilCalculDecontDeviz.CalculareDeconturi(cnCorpDeviz, scCalculDecont, _codDecont.ToString, utilCalculDecontDeviz.tipPreturiCalculDecont.TP_PC, True)
                    Finally
                        cnCorpDeviz.Close()
                    End Try
                End If

                ' Select Case True takes the first checked button. With no condition and
                ' tsbRealizat checked, the query ends "WHERE ProvenientaArticol='Deviz'"; with
                ' condition "x=1" it ends "WHERE x=1 AND ProvenientaArticol='Deviz'". If neither
                ' button is checked, no provenance filter is added.
                Select Case True
                    Case tsbRealizat.Checked
                        cmdSelectCorpDeviz = cmdSelectCorpDeviz & _
                        IIf(ConditieSuplimentaraFill = "", vbCrLf & "       WHERE ", " AND ").ToString & _
                        " ProvenientaArticol='" & tipProvenientaArticol.Deviz.ToString & "'"
                    Case tsbSuplimentat.Checked
                        cmdSelectCorpDeviz = cmdSelectCorpDeviz & _
                        IIf(ConditieSuplimentaraFill = "", vbCrLf & "       WHERE ", " AND ").ToString & _
                        " ProvenientaArticol='" & tipProvenientaArticol.Suplimentar.ToString & "'"
                End Select
        End Select

        frmCronometru_timpIntermediar("         03. fillCorpDeviz - calculare CD")

        ' Fill adds into _dtCorpDeviz, so a partial reload puts back only the rows deleted above.
        adptSAVasDataSet = New SqlDataAdapter(cmdSelectCorpDeviz, _EdDevizDataBaseConnectionString)
        adptSAVasDataSet.Fill(_dtCorpDeviz)

        frmCronometru_timpIntermediar("         04. fillCorpDeviz - fill CD")

        setExprCorpDeviz()

        frmCronometru_timpIntermediar("         05. fillCorpDeviz - calculare CD")

        Select Case _tipEditor
            Case enum_TipEditor.EditareDecont
                ' The offer price and currency are copied into ResursaDecont after the table was
                ' filled, so already loaded rows keep the values they were read with.
                cmdSelectCorpDeviz = "   UPDATE ResursaDecont SET Pret=OfertarePret, Moneda=OfertareMoneda " & _
                    "WHERE codDeviz=" & _codDeviz.ToString & " AND codDecont=" & _codDecont.ToString
                executeNonQuery(cmdSelectCorpDeviz, cnCorpDeviz)
        End Select

        frmCronometru_timpIntermediar("         06. fillCorpDeviz - setare pret pentru decont")

        ' The view is reattached only after the refill, while it was detached above.
        dvwCorpDeviz.Table = _dtCorpDeviz

        frmCronometru_timpIntermediar("         07. fillCorpDeviz - setare datasource la dataview")

        ' The row filter is set on the view before the grid is bound to it.
        setRowFilter()

        frmCronometru_timpIntermediar("         08. fillCorpDeviz - setare filtru tabel")

        ' Only the grid's designer columns are shown; columns of the table are not added
        ' automatically.
        dgvCorpDeviz.AutoGenerateColumns = False
        dgvCorpDeviz.DataSource = dvwCorpDeviz

        frmCronometru_timpIntermediar("         09. fillCorpDeviz - setare datasource la datagrid")

        Dim nivelCorp As Long
        ' The deepest group level drives the sort expression. Example in a decont: "SELECT
        ' MAX(Nivel) FROM GrupResursaDecont WHERE codDeviz IN (15) AND codDecont=3".
        cmdSelectCorpDeviz = "   SELECT MAX(Nivel) " & _
        vbCrLf & "   FROM GrupResursa" & IIf(_tipEditor = enum_TipEditor.EditareDecont, "Decont", "").ToString & _
        vbCrLf & "   WHERE codDeviz IN (" & _codDeviz & ")" & _
        IIf(_tipEditor = enum_TipEditor.EditareDecont, vbCrLf & "       AND codDecont=" & _codDecont, "").ToString
        nivelCorp = Convert.ToInt64(getDecimalValue(executeScalar(cmdSelectCorpDeviz)))
        dvwCorpDeviz.Sort = getCorpDevizOrderByColumns("", nivelCorp)

        frmCronometru_timpIntermediar("         10. fillCorpDeviz - sortare dataview")

        'deselectare celule in dataGrid
        Dim rowSelectedCell As DataGridViewCell
        ' Binding can leave cells selected, so selection is cleared before selectArticole
        ' reapplies the saved articles.
        For Each rowSelectedCell In Me.dgvCorpDeviz.SelectedCells
            rowSelectedCell.Selected = False
        Next

        formatComponenteNumberFormat()

        frmCronometru_timpIntermediar("         11. fillCorpDeviz - setare format numar")

        formatComponenteVizibilitate()
        frmCronometru_timpIntermediar("         12. fillCorpDeviz - setare vizibilitate componente")

        formatComponenteVizibilitatePanouri()
        frmCronometru_timpIntermediar("         13. fillCorpDeviz - sortare vizibilitate panouri")

        ' The old row is restored only if it still exists. With 10 rows and a saved index of 12
        ' nothing is selected. If the grid was empty on entry, the index kept from an earlier fill
        ' is used.
        If dgvCorpDeviz.RowCount <> 0 AndAlso dgvCorpDeviz.RowCount > _rowindexVechi_Fill Then
            Try
                Me.dgvCorpDeviz.CurrentCell = dgvCorpDeviz.Rows(_rowindexVechi_Fill).Cells(dgvCorpDeviz.FirstDisplayedCell.ColumnIndex)
                TimerSetarePrimaCelulaVizibila.Enabled = True
            Catch
            End Try
        End If
        frmCronometru_timpIntermediar("         14. fillCorpDeviz - setare currentrow si prima celula vizibila")
        ' Reloading clears any pending cut state.
        _cutted = False

        seteazaMonedaLabel()

        frmCronometru_timpIntermediar("         15. fillCorpDeviz - setare label moneda")

        selectArticole(listaSelectieDeSelectat, True, False)

        frmCronometru_timpIntermediar("         16. fillCorpDeviz - selectare articole din grid")

        ' Every fill marks the estimate as needing a save; mySetupEditor may clear this
        ' afterwards.
        SetSaveRequired = True

        frmCronometru_timpIntermediar("         17. fillCorpDeviz - activare buton salvare")

        ' Or does not short-circuit, so the registry value is read on every fill even though
        ' RefreshDeviz is already True.
        If RefreshDeviz Or getBoolValue(regKey_DevizD_Value(LocatieRegistriSetari, "Refresh Grid Fill Deviz"), False) Then RedesenareLiniiGridCorpDeviz()
    End Sub

    Private Sub mySetupEditor(ByVal ClonareSursa As Boolean)
        ' _mysetupTerminat stays False until the whole setup has finished, at the end of this
        ' method.
        _mysetupTerminat = False
        ' Checking Realizat by default makes a decont reload filter on articles whose provenance
        ' is Deviz.
        tsbRealizat.Checked = True

        tscmbTipAfisareCapTabel.Items.Clear()
        ' Item positions follow enum values 0 to count-1, which assumes tipCapTabel is numbered
        ' contiguously from 0; underscores become spaces, so "A_B" shows as "A B".
        For n As Integer = 0 To [Enum].GetValues(GetType(tipCapTabel)).Length - 1
            tscmbTipAfisareCapTabel.Items.Add(CType(n, tipCapTabel).ToString.Replace("_", " "))
        Next

        Dim inDevizCuClonareDeviz As Boolean = True

        _InitialSetup = True


        frmCronometru_timpIntermediar("Load: Setari generale editor")

        'Ascundere meniuri inutile editorului deschis
        Select Case _tipEditor
            Case enum_TipEditor.EditareAvizAprov

                ' In supply notices only tags G and C are enabled and P and S are disabled; items
                ' with other tags or no tag are left unchanged.
                For Each tsmiColoanaCD As ToolStripItem In getItemuriCMSColoaneCorpDeviz() 'Format Vizibilitate articol
                    If tsmiColoanaCD.Tag IsNot Nothing Then
                        Select Case tsmiColoanaCD.Tag.ToString
                            Case "G", "C"
                                tsmiColoanaCD.Enabled = True
                            Case "P", "S"
                                tsmiColoanaCD.Enabled = False
                        End Select
                    End If
                Next

                tsmi_Vizibilitate_PretUnitarFaraSpor.Visible = False
                tsmi_Vizibilitate_PretUnitarFaraSporDetaliatContainer.Visible = False
                tsmi_Vizibilitate_IndexContainer.Visible = False
                tsmi_Vizibilitate_SporConsumContainer.Visible = True
                tsmi_Vizibilitate_CantitateFaraSpor.Visible = True
                tsmi_Vizibilitate_PretUnitarCuSporDetaliatContainer.Visible = False
                tsmi_Vizibilitate_PretUnitarCuSpor.Visible = False
                tsmi_Vizibilitate_PretTotal.Visible = False

        End Select

        'Citire date tabel corp deviz
        Select Case _tipEditor
            Case enum_TipEditor.EditareDecont
                ' Previous quantities are prepared before the decont header is read and before the
                ' grid is filled.
                CalculareCantitatiAnterioareDecontSursa()

                Dim cmdGetDecont As String = "SELECT * FROM Decont WHERE codDecont=" & _codDecont
                Dim adpt As New SqlDataAdapter(cmdGetDecont, _EdDevizDataBaseConnectionString)
                Dim dtDecont As New DataTable
                adpt.Fill(dtDecont)

                ' All update panels are hidden first and then the one matching TipDecont is shown;
                ' an unknown type leaves every panel hidden.
                For Each rowDecont As DataRow In dtDecont.Select
                    _tipDecont = getLongValue(rowDecont("TipDecont"))

                    panDecontActualizareEuro.Visible = False
                    panDecontActualizazrePolinomial.Visible = False
                    panDecontActualizareCAEN.Visible = False
                    panDecontActualizarePretFerm.Visible = False

                    Select Case _tipDecont
                        Case enum_tipDecont.Pret_Euro
                            panDecontActualizareEuro.Visible = True
                        Case enum_tipDecont.Pret_Polinomial
                            panDecontActualizazrePolinomial.Visible = True
                        Case enum_tipDecont.Pret_CAEN
                            panDecontActualizareCAEN.Visible = True
                        Case enum_tipDecont.Pret_fix
                            panDecontActualizarePretFerm.Visible = True
                    End Select

                Next

        End Select


        frmCronometru_timpIntermediar("Load: Ascundere meniuri inutile Editorului deschis")

        'Formatare cap tabel in functie de tipul Devizului - Decont, Avans, etc... - (indiferent de TipDeviz - Deviz, Fisa Aviz/Necesar Aprovizionare)
        fillSetariTabel()

        frmCronometru_timpIntermediar("Load: Incarcare setari cap de tabel")


        If ClonareSursa Then
            ' Only general estimates and supply notices with an existing source ask whether
            ' cloning is needed; other editors always clone.
            If (tipEditor = enum_TipEditor.EditareDevizGeneral Or tipEditor = enum_TipEditor.EditareAvizAprov) And _codDevizSursa <> codDevizInexistent Then
                inDevizCuClonareDeviz = inDevizCuClonareDeviz And frmOptiuniDeschidereDeviz.NecesaraClonareSursa(_codDevizSursa)
            End If

            If inDevizCuClonareDeviz Then
                CloneSursa()

                ' After cloning this sets SetSaveRequired to False, since inDevizCuClonareDeviz is
                ' True on this path.
                SetSaveRequired = Not inDevizCuClonareDeviz
            Else
                ' Without cloning, the editor switches to the editing copy already recorded for
                ' the source in EditariDevize and marks the estimate as needing a save.
                _codDeviz = getLongValue(executeScalar("SELECT codDevizEditare FROM EditariDevize WHERE codDeviz=" & _codDevizSursa))
                _coduriDeviz = _codDeviz.ToString
                SetSaveRequired = True
            End If
        End If

        frmCronometru_timpIntermediar("Load: Creare copie temporara deviz editat")

        frmCronometru_timpIntermediar("Load: Fill setari editor")

        ' The handler is attached after the header settings and cloning, so changes made before
        ' this point do not reach it.
        AddHandler cmbRecap.SelectedValueChanged, AddressOf Me.cmbRecap_SelectedValueChanged


        'refresh corp deviz
        trvInvestitii_DoubleClick(New [Object](), New TreeViewEventArgs(New TreeNode()))
        frmCronometru_timpIntermediar("Load: Fill corp deviz")

        ' Formatting is applied again after the refresh, then access rights, so menu states set by
        ' fillCorpDeviz are overridden here.
        formatComponenteNumberFormat()
        formatComponenteVizibilitate()
        formatComponenteVizibilitatePanouri()

        setareComponenteDrepturiAcces()

        frmCronometru_timpIntermediar("Load: Formatari finaale vizibilitate componente editor")


        _InitialSetup = False

        ' inDevizCuClonareDeviz is still True here, so this sets SetSaveRequired to False and
        ' overrides the True left by fillCorpDeviz.
        If Not ClonareSursa Then SetSaveRequired = Not inDevizCuClonareDeviz
        _mysetupTerminat = True

    End Sub

    ''' <summary>
    ''' The connection is used only by SetareCantitatiAnterioare; the copy step runs its own queries
    ''' through executeNonQuery. It is closed in Finally even if either step throws.
    ''' </summary>
    Private Sub CalculareCantitatiAnterioareDecontSursa()

        Dim cnCalc As New SqlConnection(_EdDevizDataBaseConnectionString)
        cnCalc.Open()
        Dim cmdCalcul As New SqlCommand("", cnCalc)
        cmdCalcul.CommandTimeout = cnCalc.ConnectionTimeout
        Try


            SetareCantitatiAnterioare(_codDecontSursa, cmdCalcul)

            CalculareCantitatiAnterioareDecontEditare()

        Finally
            cnCalc.Close()
        End Try
    End Sub

    Private Sub CalculareCantitatiAnterioareDecontEditare()
        ' Copying runs only when a source decont exists (nonzero) and differs from the edited one.
        If _codDecont <> _codDecontSursa AndAlso _codDecontSursa <> 0 Then

            Dim SoloAsciundeEroarea As Object

            Dim cmdCalcDecont As String

            ' Previous realised and abandoned quantities are copied from the source decont to
            ' matching rows of the edited decont, matched by estimate, group and position. Rows
            ' with no match keep their values.
            cmdCalcDecont = "   UPDATE Destinatie" & vbCrLf & _
            "   SET   RealizatAnterior = Sursa.RealizatAnterior" & vbCrLf & _
            "       , RenuntatAnterior = Sursa.RenuntatAnterior" & vbCrLf & _
            "   FROM Link_Decont_GrupResursaDecont AS Destinatie INNER JOIN Link_Decont_GrupResursaDecont AS Sursa " & vbCrLf & _
            "            ON       Destinatie.codDeviz = Sursa.codDeviz " & vbCrLf & _
            "           AND Destinatie.codGrupResursa = Sursa.codGrupResursa " & vbCrLf & _
            "           AND Destinatie.PozitieInDeviz = Sursa.PozitieInDeviz" & vbCrLf & _
            "   WHERE        Sursa.codDecont =  " & _codDecontSursa & vbCrLf & _
            "       AND Destinatie.codDecont = " & _codDecont
            SoloAsciundeEroarea = executeNonQuery(cmdCalcDecont)

            ' Resource links also match on resource and position in article, so each resource line
            ' receives its own earlier quantities.
            cmdCalcDecont = "   UPDATE Destinatie" & vbCrLf & _
            "   SET   RealizatAnterior = Sursa.RealizatAnterior" & vbCrLf & _
            "       , RenuntatAnterior = Sursa.RenuntatAnterior" & vbCrLf & _
            "   FROM Link_GrupResursaDecont_ResursaDecont AS Destinatie INNER JOIN Link_GrupResursaDecont_ResursaDecont AS Sursa " & vbCrLf & _
            "            ON       Destinatie.codDeviz   = Sursa.codDeviz " & vbCrLf & _
            "           AND Destinatie.codGrupResursa   = Sursa.codGrupResursa " & vbCrLf & _
            "           AND Destinatie.PozitieInDeviz   = Sursa.PozitieInDeviz" & vbCrLf & _
            "           AND Destinatie.codResursa       = Sursa.codResursa" & vbCrLf & _
            "           AND Destinatie.PozitieInArticol = Sursa.PozitieInArticol" & vbCrLf & _
            "   WHERE        Sursa.codDecont =  " & _codDecontSursa & vbCrLf & _
            "       AND Destinatie.codDecont = " & _codDecont
            SoloAsciundeEroarea = executeNonQuery(cmdCalcDecont)

            ' Parent group totals get the same copy, so they stay consistent with the group and
            ' resource rows updated above.
            cmdCalcDecont = "   UPDATE Destinatie" & vbCrLf & _
            "   SET   RealizatAnterior = Sursa.RealizatAnterior" & vbCrLf & _
            "       , RenuntatAnterior = Sursa.RenuntatAnterior" & vbCrLf & _
            "   FROM GrupResursaParintiDecont AS Destinatie INNER JOIN GrupResursaParintiDecont AS Sursa " & vbCrLf & _
            "            ON       Destinatie.codDeviz = Sursa.codDeviz " & vbCrLf & _
            "           AND Destinatie.codGrupResursa = Sursa.codGrupResursa " & vbCrLf & _
            "           AND Destinatie.PozitieInDeviz = Sursa.PozitieInDeviz" & vbCrLf & _
            "   WHERE        Sursa.codDecont =  " & _codDecontSursa & vbCrLf & _
            "       AND Destinatie.codDecont = " & _codDecont
            SoloAsciundeEroarea = executeNonQuery(cmdCalcDecont)
        End If
    End Sub

#End Region

#Region "Proprietati Generale"

#End Region

#Region "Grafic FilesLocking"

    Private Sub setareComponenteDrepturiAcces()
        ' Saving needs both editing permission for this editor type and SaveEnabled, and the menu
        ' item and toolbar button always receive the same state.
        tsmiSalvare.Enabled = PermitEditareDeviz(_tipEditor) AndAlso SaveEnabled

        tsbtnSalvare.Enabled = PermitEditareDeviz(_tipEditor) AndAlso SaveEnabled
    End Sub

#End Region

End Class
