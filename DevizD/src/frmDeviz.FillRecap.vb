' Backs the deviz editor form with per-editor-type access checks, a label showing the calculation
' currency and euro rate, and the loading of the recap ("recapitulatie") chooser and its
' coefficient grid. FillRecap fills cmbRecap from the deviz's own recap rows plus every catalog
' recap, then selects one, with the combo's SelectedValueChanged handler detached while the list
' is rebuilt. FillIndiciRecap maps the selected combo value to a codRecapitulatie and loads index
' and level rows into _dtIndiciRecapitulatie and _dtNivelRecapitulatie. It then calls
' CalculIndiciRecapitulatie, which feeds resource totals from _dtSumare to the grid and writes the
' difference the recap adds back into the totals row. On close the form unlocks its structure
' unless opened read-only, then clears undo history and disposes itself. Option Compare Text makes
' string comparisons in this file case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Optim

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form


#Region "Proprietati publice"

    ''' <summary>
    ''' Shared, so the value written to _EnablePaste is seen by every frmDeviz instance, not just
    ''' the one that sets it.
    ''' </summary>
    Public Shared WriteOnly Property EnablePaste() As Boolean
        Set(ByVal value As Boolean)
            _EnablePaste = value
        End Set
    End Property

    ''' <summary>
    ''' Returns False only when the user is restricted on the editing right that matches the editor
    ''' type; any editor type not listed falls through to True.
    ''' </summary>
    Public Shared ReadOnly Property PermitEditareDeviz(ByVal tipFereastra As GarneTo.Utilitare.enum_TipEditor) As Boolean
        Get
            Select Case tipFereastra
                Case enum_TipEditor.Antemasuratoare
                    Return Not Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.EditareInvestitieAntemasuratoare)
                Case enum_TipEditor.Estimator_Deviz
                    Return Not Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.EditareInvestitieEstimator)
                Case enum_TipEditor.Decont
                    Return Not Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.EditareInvestitieDecont)
            End Select
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Antemasuratoare needs only its editing right; Estimator_Deviz and Decont need both the
    ''' investment editing right and the separate price editing right unrestricted, so either
    ''' restriction alone blocks price edits.
    ''' </summary>
    Public Shared ReadOnly Property PermitEditarePreturi(ByVal tipFereastra As GarneTo.Utilitare.enum_TipEditor) As Boolean
        Get
            Select Case tipFereastra
                Case enum_TipEditor.Antemasuratoare
                    Return Not Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.EditareInvestitieAntemasuratoare)
                Case enum_TipEditor.Estimator_Deviz
                    If Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.EditareInvestitieEstimator) OrElse Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.EditarePreturiEstimator) Then
                        Return False
                    End If
                    Return True
                Case enum_TipEditor.Decont
                    If Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.EditareInvestitieDecont) OrElse Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.EditarePreturiDecont) Then
                        Return False
                    End If
                    Return True
            End Select
            Return True
        End Get
    End Property

    Public ReadOnly Property tipEditor() As GarneTo.Utilitare.enum_TipEditor
        Get
            Return _tipEditor
        End Get
    End Property

    ''' <summary>
    ''' Returns the constant Neincarcat whatever the form's state.
    ''' </summary>
    Public ReadOnly Property tipAdaugareResursa() As GarneTo.Utilitare.enum_TipAdaugareResursa
        Get
            Return enum_TipAdaugareResursa.Neincarcat
        End Get
    End Property

    Public ReadOnly Property tipDecont() As GarneTo.Utilitare.enum_tipDecont
        Get
            Return _tipDecont
        End Get
    End Property

    Public ReadOnly Property cod() As Long
        Get
            Return _cod
        End Get
    End Property

    ''' <summary>
    ''' Codul devizului din care se importa datele. Daca importul de date se face prin pozitii, aceasta proprietate
    ''' este de fapt codul deviz destinatie, diferit de cod
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property codDevizSursa() As Long
        Get
            Return _codDevizSursa
        End Get
    End Property

#End Region

#Region "Declaratii variabile dataTable"
#Region "  Eveniment cheie primara in DataTable-"

#End Region

#End Region

#Region "Proprietati clase, frm Editor Situatii de plata "


    ''' <summary>
    ''' Write-only setter paired with the read-only Get_frmSituatiiPlata below; both go through
    ''' _editorSP.
    ''' </summary>
    Public WriteOnly Property Set_frmSituatiiPlata() As frmSituatiiPlata
        Set(ByVal value As frmSituatiiPlata)
            _editorSP = value
        End Set

    End Property

    Public ReadOnly Property Get_frmSituatiiPlata() As frmSituatiiPlata
        Get
            Return _editorSP
        End Get
    End Property

#End Region

#Region "   Eveniment CheckedChanged pentru Lei si Euro : "

    'semnatura functiei NU se poate modifica deoarece join-ul de eveniment din Designer, in partea initializeComponents
    ' se face automat si semnatura functiei este predefinita.
    Private Sub tsmiCalculeazaInEuro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCalculeazaInLei.CheckedChanged, tsmiCalculeazaInEuro.CheckedChanged


    End Sub

    ''' <summary>
    ''' Builds a two-line label such as "Calculat in lei", then "1 euro=&lt;rate&gt; lei" on the
    ''' next line; when neither currency item is checked the label is emptied and the method returns
    ''' before the rate check.
    ''' </summary>
    Private Sub seteazaMonedaLabel()
        Try
            tsbtnMonedaCalcul.Text = "Calculat in "

            If tsmiCalculeazaInLei.Checked = True Then
                tsbtnMonedaCalcul.Text &= "lei"

            ElseIf tsmiCalculeazaInEuro.Checked = True Then
                tsbtnMonedaCalcul.Text &= "euro"
            Else
                tsbtnMonedaCalcul.Text = ""
                Exit Sub
            End If

            tsbtnMonedaCalcul.Text &= vbCrLf & "1 euro=" & _valoareCursEuroCurent.curs & " lei"

        Catch ex As Exception
            ' Any exception while building the text leaves the button label empty rather than
            ' half-built.
            tsbtnMonedaCalcul.Text = ""
        End Try

        ' A zero rate opens the rate dialog; if the user confirms there, tsbtnMonedaCalcul_Click
        ' calls this method again, so the prompt repeats until a non-zero rate is chosen or the
        ' dialog is closed without Retry.
        If _valoareCursEuroCurent.curs = 0 Then
            MessageBox.Show("Nu ati selectat cursul euro al devizului..." & vbCrLf & _
                              "Trebuie sa selectati un curs euro pentru deviz", "Curs euro", _
                          MessageBoxButtons.OK, MessageBoxIcon.Information)
            tsbtnMonedaCalcul_Click(New Object, New EventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Only a Retry result from the dialog counts as a confirmed rate; any other result just
    ''' disposes the dialog and changes nothing.
    ''' </summary>
    Private Sub tsbtnMonedaCalcul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnMonedaCalcul.Click
        Dim frm As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.CursEuro, True)
        If frm.ShowDialog = System.Windows.Forms.DialogResult.Retry Then
            SetCurrentRowLiniiSelectateGridPunctUndo()

            ' The order matters: the new rate is stored before the undo point, the label refresh
            ' and the recalculation, so all three see the new value, and SaveDetaliiDeviz runs
            ' last on the recalculated deviz.
            _valoareCursEuroCurent = New GarneTo.Utilitare.ClasaCursEuro(frm.ValoareCursEuro, frm.DataCursEuro)
            Me.SetSaveRequired = True
            Me.addUndoPoint("Modificare curs euro")

            seteazaMonedaLabel()

            tsbtnCalcul_Click(sender, e)
            SaveDetaliiDeviz()
        End If
        frm.Dispose()

    End Sub


#End Region

    ''' <summary>
    ''' Mirrors btnCalculInves onto two toolstrip items for both Enabled and Visible, so when the
    ''' button is disabled those items are hidden rather than greyed out.
    ''' </summary>
    Private Sub btnCalculInves_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculInves.EnabledChanged
        ToolStripDropDownButton1.Enabled = btnCalculInves.Enabled
        ToolStripDropDownButton1.Visible = btnCalculInves.Enabled

        ToolStripMenuItem10.Enabled = btnCalculInves.Enabled
        ToolStripMenuItem10.Visible = btnCalculInves.Enabled

    End Sub


    ''' <summary>
    ''' codRecapitulatieInitial 0 means "select this deviz's own recap row"; any other value selects
    ''' the first row whose codRecapitulatie equals it.
    ''' </summary>
    Private Sub FillRecap(ByVal codRecapitulatieInitial As Long)

        ' Detached so clearing and rebinding the data source below does not raise the selection
        ' handler; it is reattached at the end just before the final selection.
        RemoveHandler cmbRecap.SelectedValueChanged, AddressOf cmbRecap_SelectedValueChanged

        cmbRecap.DataSource = Nothing
        _dtRecapitulatie = New GarneTo.Utilitare.dsDeviz.RecapitulatiiDataTable

        Dim sql As String = ""
        ' Estimator and antemasuratoare read links from Recapitulatie, decont from
        ' RecapitulatieDecont; any other editor type leaves the table name empty.
        Select Case _tipEditor
            Case enum_TipEditor.Estimator_Deviz, enum_TipEditor.Antemasuratoare
                sql = "Recapitulatie"
            Case enum_TipEditor.Decont
                sql = "RecapitulatieDecont"
            Case Else
        End Select

        ' For a decont the filter also matches codDecont, placed on its own line of the query
        ' text.
        Dim daDeviz As New SqlDataAdapter("   SELECT * FROM " & sql & "   WHERE  codDeviz=" & _codDeviz & _
                                          IIf(_tipEditor = enum_TipEditor.Decont, _
                                              vbCrLf & "       AND codDecont=" & _codDecont, "").ToString, _
                                          _EdDevizDataBaseConnectionString)
        Dim dtRecap As New DataTable
        daDeviz.Fill(dtRecap)

        ' codDecont stays 0 for non-decont editors, so their rows are added with codDecont 0.
        Dim codDeviz As Long = 0
        Dim codDecont As Long = 0


        ' Each linked row keeps its real codDeviz/codDecont, which is what later separates it from
        ' the catalog rows added with both set to 0.
        If dtRecap.Rows.Count > 0 Then
            For Each dr As DataRow In dtRecap.Select
                Select Case _tipEditor
                    Case enum_TipEditor.Decont
                        codDecont = CType(dr("codDecont"), Long)
                End Select

                codDeviz = CType(dr("codDeviz"), Long)
                _dtRecapitulatie.AddRecapitulatiiRow(codDecont, codDeviz, CType(dr.Item("codRecapitulatie"), Long), dr.Item("Denumire").ToString)
            Next
        Else
            'daca devizul nu are asociata nici o recapitulatie
            daDeviz = New SqlDataAdapter("   SELECT * FROM " & sql & "   WHERE  codDeviz=" & _codDeviz & _
                              IIf(_tipEditor = enum_TipEditor.Decont, _
                                  vbCrLf & "       AND codDecont=" & _codDecont, "").ToString, _
                              _EdDevizDataBaseConnectionString)
            daDeviz.Fill(dtRecap)

            If dtRecap.Rows.Count > 0 Then
                For Each dr As DataRow In dtRecap.Select
                    Select Case _tipEditor
                        Case enum_TipEditor.Decont
                            codDecont = CType(dr("codDecont"), Long)
                    End Select

                    codDeviz = CType(dr("codDeviz"), Long)
                    _dtRecapitulatie.AddRecapitulatiiRow(codDecont, codDeviz, CType(dtRecap.Rows(0).Item("codRecapitulatie"), Long), dtRecap.Rows(0).Item("Denumire").ToString)
                Next
            Else
                ' Placeholder with codRecapitulatie 0; codDeviz and codDecont are still 0 here, so
                ' it matches the fallback filter in the Catch at the end and is selected when the
                ' deviz has no recap.
                _dtRecapitulatie.AddRecapitulatiiRow(codDecont, codDeviz, 0, "[Recapitulatie Neatasata]")

            End If
        End If

        ' Catalog recaps come from the general database connection, not the deviz one, with
        ' codDecont and codDeviz forced to 0 so they never match the deviz filter used for the
        ' initial selection.
        sql = "SELECT 0 AS codDecont, 0 AS codDeviz, codRecapitulatie, Denumire" & _
                " FROM Recapitulatii" & _
              " ORDER BY Denumire ASC"

        Dim daRecap As New SqlDataAdapter(sql, GarneTo.Utilitare.utilDB.dataBaseConnectionString)

        ' Fill appends after the linked or placeholder rows. AutoNr is not in the query, so it
        ' does not come from the database; it is the combo's value key and the key FillIndiciRecap
        ' looks up with FindByAutoNr.
        daRecap.Fill(_dtRecapitulatie)

        ' The view is detached while ValueMember and DisplayMember are set, so the member names
        ' are changed while the combo has no rows bound.
        dvwRecap.Table = Nothing
        cmbRecap.ValueMember = _dtRecapitulatie.AutoNrColumn.ColumnName
        cmbRecap.DisplayMember = _dtRecapitulatie.DenumireColumn.ColumnName
        dvwRecap.Table = _dtRecapitulatie

        cmbRecap.DataSource = dvwRecap
        Dim codRecapitulatie As Long

        ' Example: for deviz 57 with no linked recap, the filter "codDeviz=57" matches nothing,
        ' indexing (0) throws, and the Catch takes the first row with codDeviz=0 and codDecont=0,
        ' the placeholder added first. In the Case Else branch there is no Try, so a code with no
        ' matching row throws.
        Select Case codRecapitulatieInitial
            Case 0
                Try
                    sql = "codDeviz=" & _codDeviz & IIf(_tipEditor = enum_TipEditor.Decont, _
                                                                                " AND codDecont=" & _codDecont, "").ToString
                    codRecapitulatie = CType(_dtRecapitulatie.Select(sql)(0)("AutoNr"), Long)
                Catch
                    codRecapitulatie = CType(_dtRecapitulatie.Select("codDeviz=" & 0 & " AND codDecont=" & 0)(0)("AutoNr"), Long)
                End Try
            Case Else
                codRecapitulatie = CType(_dtRecapitulatie.Select("codRecapitulatie=" & codRecapitulatieInitial)(0)("AutoNr"), Long)
        End Select

        ' Setting -1 first makes the assignment after AddHandler a real change, so the handler
        ' fires even when the chosen AutoNr was already selected.
        cmbRecap.SelectedValue = -1
        AddHandler cmbRecap.SelectedValueChanged, AddressOf cmbRecap_SelectedValueChanged
        cmbRecap.SelectedValue = codRecapitulatie


    End Sub

    ''' <summary>
    ''' Rebuilds both recap tables from scratch for the combo's current selection, so it needs
    ''' cmbRecap to hold an AutoNr present in _dtRecapitulatie, as FillRecap leaves it.
    ''' </summary>
    Private Sub FillIndiciRecap()
        DataGridViewExempluRecapitulatie1.DataSource = Nothing
        _dtIndiciRecapitulatie = New dsIndiciRecapitulatii.IndiciCoeficientiDataTable
        _dtNivelRecapitulatie = New dsIndiciRecapitulatii.NiveluriDataTable
        Dim da As SqlDataAdapter
        Dim sql As String
        Dim sqlRecapNeatasata As String
        Dim codRecapitulatie As Long = _dtRecapitulatie.FindByAutoNr(CType(cmbRecap.SelectedValue, Long)).codRecapitulatie

        Dim sqlIndici As String = "", sqlLink As String = ""


        ' Table names follow the editor type: Indici with Deviz, or IndiciDecont with
        ' Link_Decont_Deviz for a decont; other types leave both empty.
        Select Case _tipEditor
            Case enum_TipEditor.Estimator_Deviz, enum_TipEditor.Antemasuratoare
                sqlIndici = "Indici"
                sqlLink = "Deviz"
            Case enum_TipEditor.Decont
                sqlIndici = "IndiciDecont"
                sqlLink = "Link_Decont_Deviz"
            Case Else
        End Select

        ' Negative codes take the branch that reads indices already generated for the deviz; zero,
        ' which is the placeholder, and positive codes read the recap definition from the catalog.
        If codRecapitulatie < 0 Then
            '1. sa vad daca exista indici in devizul curre generati pt recapitulatia de care am nevoie.
            '    Daca exista aratt directe, indirecte , etc, iau aici. Daca nu exista caut in alte devizuri/alte recapitulatii
            '2. Daca exista alte devizuri cu recapitulatia respectiva (decenta sau context curent) -> le iau
            ' Momentan iau din primul/unicul deviz care are generata recapitulatia curent

            sql = "   SELECT COUNT(codDeviz)" & vbCrLf & _
                  "   FROM " & sqlLink & vbCrLf & _
                  "   WHERE codDeviz=" & _codDeviz & vbCrLf & _
                        IIf(_tipEditor = enum_TipEditor.Decont, "       AND codDecont=" & _codDecont & vbCrLf, "").ToString

            ' When the link table has no row for this deviz (and decont), indices are read from
            ' Indici through Deviz with _codDecontSursa placed in the codDecont column; otherwise
            ' they come from the editor's own index table joined to its link table.
            If (getLongValue(utilDB.executeScalar(sql)) = 0) Then
                sql = "   SELECT " & _codDecontSursa & " AS codDecont, Indici.*" & vbCrLf & _
                      "   FROM Indici " & vbCrLf & _
                      "       INNER JOIN Deviz" & vbCrLf & _
                      "            ON Deviz.codDeviz=Indici.codDeviz" & vbCrLf & _
                      "   WHERE Deviz.codDeviz=" & _codDeviz & vbCrLf & _
                    "   ORDER BY Indici.Nivel, Indici.Pozitie, Indici.Denumire"

                ' Level names for levels 4 and up are the level number cast to text, one row per
                ' recap and level, marked expanded.
                sqlRecapNeatasata = "   SELECT codRecapitulatie, Nivel, " & vbCrLf & _
                    "           CAST(NIVEL AS VARCHAR(MAX)) AS Denumire, CAST(1 AS BIT) AS Expanded" & vbCrLf & _
                    "   FROM Indici " & vbCrLf & _
                    "   WHERE Nivel >=4 AND codDeviz=" & _codDeviz & vbCrLf & _
                    "   GROUP BY codRecapitulatie, Nivel"
            Else
                sql = "   SELECT I.*" & vbCrLf & _
                    "   FROM " & sqlIndici & " AS I" & vbCrLf & _
                    "       INNER JOIN " & sqlLink & " AS D" & vbCrLf & _
                          "            ON D.codDeviz =I.codDeviz" & vbCrLf & _
                          IIf(_tipEditor = enum_TipEditor.Decont, _
                                  "           AND D.codDecont=I.codDecont" & vbCrLf, "").ToString & _
                    "   WHERE D.codDeviz=" & _codDeviz & vbCrLf & _
                          IIf(_tipEditor = enum_TipEditor.Decont, _
                                                           "       AND D.codDecont=" & _codDecont & vbCrLf, "").ToString & _
                    "   ORDER BY I.Nivel, I.Pozitie, I.Denumire"


                sqlRecapNeatasata = "   SELECT codRecapitulatie, Nivel, " & vbCrLf & _
                    "           CAST(NIVEL AS VARCHAR(MAX)) AS Denumire, CAST(1 AS BIT) AS Expanded" & vbCrLf & _
                    "   FROM " & sqlIndici & vbCrLf & _
                    "   WHERE Nivel >=4 AND codDeviz=" & _codDeviz & vbCrLf & _
                          IIf(_tipEditor = enum_TipEditor.Decont, _
                                "       AND codDecont=" & _codDecont & vbCrLf, "").ToString & _
                    "   GROUP BY codRecapitulatie, Nivel"
            End If
        Else


            'varianta cu recapitulatie atasata in context curent
            sql = "   SELECT " & 0 & " AS codDeviz, L_R_IR.CodRecapitulatie, L_R_IR.CodIndice, " & vbCrLf & _
                 vbTab & vbTab & "CAST(FLOOR(L_R_IR.Pozitie / 100) AS Varchar) + '. ' + CAST(L_R_IR.Pozitie - FLOOR(L_R_IR.Pozitie / 100) * 100 AS varchar) AS Pozitie, " & vbCrLf & _
                "       IR.Denumire, L_R_IR.Valoare, L_R_IR.TipValoare, " & vbCrLf & _
                 vbTab & vbTab & "CAST(FLOOR(L_R_IR.Pozitie / 100) AS Varchar) AS Nivel, " & vbCrLf & _
                "       CASE WHEN IR.Aplicat LIKE '%1%' THEN - 1 ELSE 0 END AS AplicatMaterial, " & vbCrLf & _
                "       CASE WHEN IR.Aplicat LIKE '%2%' THEN - 1 ELSE 0 END AS AplicatManopera, " & vbCrLf & _
                "       CASE WHEN IR.Aplicat LIKE '%3%' THEN - 1 ELSE 0 END AS AplicatUtilaj, " & vbCrLf & _
                "       CASE WHEN IR.Aplicat LIKE '%4%' THEN - 1 ELSE 0 END AS AplicatTransport, " & vbCrLf & _
                "       CASE WHEN IR.Aplicat LIKE '%5%' THEN - 1 ELSE 0 END AS AplicatGreutateMaterial, " & vbCrLf & _
                "       CASE WHEN IR.Aplicat LIKE '%6%' THEN - 1 ELSE 0 END AS AplicatOreManopera" & vbCrLf & _
                "   FROM  IndiciRecapitulatii AS IR" & vbCrLf & _
                "       INNER JOIN Link_Recapitulatii_IndiciRecapitulatii AS L_R_IR ON IR.CodIndice = L_R_IR.CodIndice " & vbCrLf & _
                "       CROSS JOIN " & sqlLink & " D" & vbCrLf & _
                "   WHERE L_R_IR.codRecapitulatie=" & codRecapitulatie & vbCrLf & _
                "   AND D.codDeviz=" & _codDeviz & vbCrLf & _
                    IIf(_tipEditor = enum_TipEditor.Decont, _
                    "       AND D.codDecont=" & _codDecont & vbCrLf, "").ToString & _
                "   ORDER BY Tip, Pozitie, Denumire"

            ' In the catalog query above, Pozitie encodes level*100 plus an index, so 203 becomes
            ' Pozitie "2. 3" and Nivel "2". A digit 1 to 6 inside Aplicat sets the matching
            ' material, labour, equipment, transport, weight or labour-hours flag to -1, VB's
            ' True. The CROSS JOIN with the link table returns nothing if the deviz has no link
            ' row. Level names here come from NiveluriCoeficienti.
            sqlRecapNeatasata = _
                "   SELECT codRecapitulatie, Nivel, Denumire, 'True' AS Expanded" & vbCrLf & _
                "   FROM NiveluriCoeficienti" & vbCrLf & _
                "   WHERE Nivel >=4 AND codRecapitulatie = " & codRecapitulatie
        End If

        Dim strConn As String = _EdDevizDataBaseConnectionString

        ' Index rows use the deviz database connection; the same adapter is reused below for the
        ' level query.
        da = New SqlDataAdapter(sql, strConn)
        _dtIndiciRecapitulatie.Clear()
        da.Fill(_dtIndiciRecapitulatie)
        ' Level rows are built only when index rows exist: levels 1 to 3 get fixed names first,
        ' then levels from the database, then default names for any of 4, 5 or 6 still missing
        ' under the (codRecapitulatie, Nivel) key.
        If _dtIndiciRecapitulatie.Rows.Count > 0 Then
            Dim codCurentRecapitulatii As Long = CType(_dtIndiciRecapitulatie.Rows(0), dsIndiciRecapitulatii.IndiciCoeficientiRow).CodRecapitulatie
            _dtNivelRecapitulatie.Clear()
            _dtNivelRecapitulatie.AddNiveluriRow(codCurentRecapitulatii, 1, "Cheltuieli directe", True)
            _dtNivelRecapitulatie.AddNiveluriRow(codCurentRecapitulatii, 2, "Cheltuieli indirecte", True)
            _dtNivelRecapitulatie.AddNiveluriRow(codCurentRecapitulatii, 3, "Beneficiu", True)

            ' Swaps only the command text, so the level query runs on the same connection string
            ' as the index query.
            da.SelectCommand.CommandText = sqlRecapNeatasata
            da.Fill(_dtNivelRecapitulatie)
            If IsNothing(_dtNivelRecapitulatie.FindBycodRecapitulatieNivel(codRecapitulatie, 4)) Then
                _dtNivelRecapitulatie.AddNiveluriRow(codCurentRecapitulatii, 4, "Diverse cheltuieli 1", True)
            End If

            If IsNothing(_dtNivelRecapitulatie.FindBycodRecapitulatieNivel(codRecapitulatie, 5)) Then
                _dtNivelRecapitulatie.AddNiveluriRow(codCurentRecapitulatii, 5, "Diverse cheltuieli 2", True)
            End If

            If IsNothing(_dtNivelRecapitulatie.FindBycodRecapitulatieNivel(codRecapitulatie, 6)) Then
                _dtNivelRecapitulatie.AddNiveluriRow(codCurentRecapitulatii, 6, "Diverse cheltuieli 3", True)
            End If

            ' Marks every added level row as unchanged, so none of them counts as an added row
            ' afterwards.
            _dtNivelRecapitulatie.AcceptChanges()
        End If
        dgvCorpDeviz.AutoGenerateColumns = False
        CalculIndiciRecapitulatie()

    End Sub

    ''' <summary>
    ''' Does nothing until FillIndiciRecap has created _dtIndiciRecapitulatie.
    ''' </summary>
    Private Sub CalculIndiciRecapitulatie()
        If _dtIndiciRecapitulatie Is Nothing Then Exit Sub

        Dim tipSumareRow As GarneTo.Utilitare.dsDeviz.TotaluriDecontRow
        Dim Tip As tipuriSumare = tipuriSumare.Ofertat

        If _tipEditor = enum_TipEditor.Decont Then
            Tip = tipuriSumare.Valoare_Actuala
        End If
        ' The enum name is turned into the totals row key by replacing underscores, so
        ' Valoare_Actuala looks up "Valoare Actuala"; a decont uses the current value, every other
        ' editor the offered one.
        tipSumareRow = _dtSumare.FindByTip(Tip.ToString.Replace("_", " "))

        Dim Materiale As Decimal
        Dim Manopera As Decimal
        Dim Utilaj As Decimal
        Dim Ore_Manopera As Decimal
        Dim Transport As Decimal
        Dim Greutate_Materiale As Decimal
        Dim Material_Beneficiar_InainteRecap As Decimal

        ' Without a matching totals row every amount stays 0 and the row is not written back
        ' below.
        If Not (tipSumareRow Is Nothing) Then

            Materiale = getDecimalValue(tipSumareRow(_dtSumare.MaterialColumn.ColumnName))
            Manopera = getDecimalValue(tipSumareRow(_dtSumare.ManoperaColumn.ColumnName))
            Utilaj = getDecimalValue(tipSumareRow(_dtSumare.UtilajColumn.ColumnName))
            Transport = getDecimalValue(tipSumareRow(_dtSumare.TransportColumn.ColumnName))
            Greutate_Materiale = getDecimalValue(tipSumareRow(_dtSumare.Greutate_MaterialeColumn.ColumnName))
            Ore_Manopera = getDecimalValue(tipSumareRow(_dtSumare.Ore_ManoperaColumn.ColumnName))

            Material_Beneficiar_InainteRecap = getDecimalValue(tipSumareRow(_dtSumare.Material_Beneficiar_InainteRecapColumn.ColumnName))

        End If

        ' Beneficiary material counted before the recap is added to material before the markups
        ' are applied.
        Materiale += Material_Beneficiar_InainteRecap

        ' Each markup is a percentage: material 1000 with _sporMatDev 5 gives 1000 * (1 + 5/100) =
        ' 1050. Weight and labour hours get no markup and are not part of SumaLinieResurse.
        Materiale = Materiale * (1 + _sporMatDev / 100)
        Manopera = Manopera * (1 + _sporManDev / 100)
        Utilaj = Utilaj * (1 + _sporUtiDev / 100)
        Transport = Transport * (1 + _sporTraDev / 100)

        Dim SumaLinieResurse As Decimal = Materiale + Manopera + Utilaj + Transport

        ' The recap code passed to the grid comes from the first index row, not from the combo
        ' selection.
        If _dtIndiciRecapitulatie.Rows.Count > 0 Then
            Dim codRecapitulatie As Long = getLongValue(_dtIndiciRecapitulatie.Rows(0)("codRecapitulatie"))
            DataGridViewExempluRecapitulatie1.Setup(_dtIndiciRecapitulatie, _dtNivelRecapitulatie, codRecapitulatie, _
             Materiale, _
             Manopera, _
             Utilaj, _
             Transport, _
             Greutate_Materiale, _
             Ore_Manopera)
        End If

        ' The grid's four totals include the recap coefficients, so subtracting the marked-up
        ' resource sum leaves only what the recap adds: resources 10000 and grid total 11800 give
        ' Recapitulatie 1800. A zero grid total stores 0 instead of -10000.
        Dim sumaLinieTabelRecap As Decimal = DataGridViewExempluRecapitulatie1.TotalMaterial + DataGridViewExempluRecapitulatie1.TotalManopera + DataGridViewExempluRecapitulatie1.TotalUtilaj + DataGridViewExempluRecapitulatie1.TotalTransport

        If Not tipSumareRow Is Nothing Then
            If sumaLinieTabelRecap <> 0 Then
                tipSumareRow.Recapitulatie = sumaLinieTabelRecap - SumaLinieResurse
            Else
                tipSumareRow.Recapitulatie = 0
            End If

        End If
    End Sub

    ''' <summary>
    ''' Unless the form was opened read-only, the structure code is read from Deviz or Decont using
    ''' _cod and passed to DeblocareDeviz; another editor type shows a message and still calls it
    ''' with the default 0.
    ''' </summary>
    Private Sub frmDeviz_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
#Region "deblocare deviz"

        Dim codStructura As Long

        If Not _doarInCitire Then
            Select Case _tipEditor
                Case enum_TipEditor.Antemasuratoare, enum_TipEditor.Estimator_Deviz
                    codStructura = getLongValue(utilDB.executeScalar("SELECT codStructura FROM Deviz WHERE codDeviz = " & _cod.ToString))
                Case enum_TipEditor.Decont
                    codStructura = getLongValue(utilDB.executeScalar("SELECT codStructura FROM Decont WHERE codDecont = " & _cod.ToString))
                Case Else
                    MessageBox.Show("Nu se poate realiza deblocarea" & vbCrLf & Environment.StackTrace)
            End Select
            Utilizatori.DeblocareDeviz(codStructura.ToString)
        End If
#End Region
        ' Undo history is cleared before the form disposes itself, and garbage collections are
        ' then forced for the generations holding the list and the form, then for all generations.
        _ListaActiuniUndo.Clear()
        GC.Collect(GC.GetGeneration(_ListaActiuniUndo))
        Me.Dispose()
        GC.Collect(GC.GetGeneration(Me))
        GC.Collect()
    End Sub

End Class
