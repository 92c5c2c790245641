' Loads lookup tables from SQL Server into the resource wizard's combo boxes and sets up its tabs
' for four modes: adding a material, adding an offer material, adding labor and editing labor.
' Each config method clears the tab control, shows only the tabs for its mode, hides the Back/Next
' wizard buttons, then calls the Filare methods or runs its own queries. The methods share
' form-level DataTables (_tblCAEN, _tblCOR, _tblCOR2, _tblUM, _tblListeAnexe) and selection codes
' where -1 means "not set yet"; when a code is unset, the parent form parinte usually supplies the
' current value. Option Compare Text makes string tests such as tipAfisareMateriale = "123" and
' the control-name checks case-insensitive.
Option Compare Text

Imports GarneTo
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.Optim
Imports Utilitare.ConstObiecte
Imports Utilitare.utilSQL
Imports Utilitare.Preturi
Imports System.Data.SqlClient
Imports Utilitare.Resurse
Imports Utilitare.ConstDB
Imports Utilitare.ConstMesaje
Imports DevizD.ModificPretResurse

Partial Public Class WizAdaugModifResurse
    Inherits System.Windows.Forms.Form

#Region "filari"

    ''' <summary>
    ''' Binds cboCategMijTra to every transport group and picks the starting group. In add mode it
    ''' uses the parent's group when that group is positive, otherwise group 1, and always sets
    ''' _codGrupMijlocTransport to 1. In any other mode it selects the parent's group either way;
    ''' the only difference is that an unset (-1) code becomes 0. Any query or binding error is
    ''' shown in a message box.
    ''' </summary>
    Private Sub FilareCboGrupeMijloaceTransport()
        Dim sqlstr As String = ""
        cboCategMijTra.DataSource = Nothing
        ' The adapter is built with empty text only to get a SelectCommand; the real query is put
        ' on SelectCommand.CommandText before Fill.
        Dim dad As New SqlDataAdapter(sqlstr, dataBaseConnectionString)
        Try
            sqlstr = "SELECT DISTINCT GrupParcAuto.codGrupParcAuto, GrupParcAuto.Denumire FROM GrupParcAuto"
            _tblCategMijTransport = New DataTable
            dad.SelectCommand.CommandText = sqlstr
            dad.Fill(_tblCategMijTransport)
            cboCategMijTra.DataSource = _tblCategMijTransport
            cboCategMijTra.DisplayMember = "Denumire"
            cboCategMijTra.ValueMember = "codGrupParcAuto"

            ' Add mode for a transport means: if the parent has no positive group, select group 1.
            If Me._sursa = enum_Sursa.addmijloctransport Then
                Dim codAddGrupPA As Int64 = parinte.codMijlocTransportGrupaReal
                If codAddGrupPA > 0 Then
                    Me.cboCategMijTra.SelectedValue = codAddGrupPA
                Else
                    Me.cboCategMijTra.SelectedValue = 1
                End If
                Me._codGrupMijlocTransport = 1
            Else
                If Me._codGrupMijlocTransport <> -1 Then
                    cboCategMijTra.SelectedValue = parinte.codMijlocTransportGrupaReal
                Else
                    Me._codGrupMijlocTransport = 0
                    cboCategMijTra.SelectedValue = parinte.codMijlocTransportGrupaReal
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills either of two CAEN combos with the CAEN codes that have at least one CPSA row, because
    ''' of the inner join. tipAfisareMateriale picks the display text: digit 1 is the code, 2 is
    ''' CuvantCheie and 3 is Denumire. Example: "13" on code 4120 with name N shows "4120-N". In
    ''' "123" the parts appear in the order code-name-keyword. tip picks the ORDER BY. After
    ''' binding, the starting selection is chosen from the control's name and _sursa.
    ''' </summary>
    Private Sub FilareCboCAEN(ByVal cboCAEN As ComboBox, ByVal tip As SortareCAEN)
        Dim sqlstr As String = ""
        cboCAEN.DataSource = Nothing
        Dim dad As New SqlDataAdapter(sqlstr, dataBaseConnectionString)
        Try
            ' In the CuvantCheie branch the keyword column is selected on its own as well, because
            ' with SELECT DISTINCT every ORDER BY item must be in the select list. In the Denumire
            ' branch ORDER BY resolves to the composed alias, so the sort follows the shown text.
            ' Under "123" that means the code, cast to text, comes first.
            Select Case tip
                Case SortareCAEN.codCAEN
                    If tipAfisareMateriale = "123" Then
                        sqlstr = "SELECT DISTINCT CAEN.codCAEN, cast(CAEN.codCAEN as varchar(max)) + '-' + CAEN.Denumire + '-' + CAEN.CuvantCheie as Denumire FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN ORDER BY codCAEN"
                    ElseIf tipAfisareMateriale = "12" Then
                        sqlstr = "SELECT DISTINCT CAEN.codCAEN, cast(CAEN.codCAEN as varchar(max)) + '-' + CAEN.CuvantCheie as Denumire FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN ORDER BY codCAEN"
                    ElseIf tipAfisareMateriale = "13" Then
                        sqlstr = "SELECT DISTINCT CAEN.codCAEN, cast(CAEN.codCAEN as varchar(max)) + '-' + CAEN.Denumire as Denumire FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN ORDER BY codCAEN"
                    ElseIf tipAfisareMateriale = "23" Then
                        sqlstr = "SELECT DISTINCT CAEN.codCAEN, CAEN.CuvantCheie + '-' + CAEN.Denumire as Denumire FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN ORDER BY codCAEN"
                    ElseIf tipAfisareMateriale = "1" Then
                        sqlstr = "SELECT DISTINCT CAEN.codCAEN, CAEN.codCAEN as Denumire FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN ORDER BY codCAEN"
                    ElseIf tipAfisareMateriale = "2" Then
                        sqlstr = "SELECT DISTINCT CAEN.codCAEN, CAEN.CuvantCheie as Denumire FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN ORDER BY codCAEN"
                    ElseIf tipAfisareMateriale = "3" Then
                        sqlstr = "SELECT DISTINCT CAEN.codCAEN, CAEN.Denumire as Denumire FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN ORDER BY codCAEN"
                    End If
                Case SortareCAEN.cuvantCheie
                    If tipAfisareMateriale = "123" Then
                        sqlstr = "SELECT DISTINCT CAEN.codCAEN, CuvantCheie, cast(CAEN.codCAEN as varchar(max)) + '-' + CAEN.Denumire + '-' + CAEN.CuvantCheie as Denumire FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN ORDER BY CuvantCheie"
                    ElseIf tipAfisareMateriale = "12" Then
                        sqlstr = "SELECT DISTINCT CAEN.codCAEN, CuvantCheie,  cast(CAEN.codCAEN as varchar(max)) + '-' + CAEN.CuvantCheie as Denumire FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN ORDER BY CuvantCheie"
                    ElseIf tipAfisareMateriale = "13" Then
                        sqlstr = "SELECT DISTINCT CAEN.codCAEN, CuvantCheie, cast(CAEN.codCAEN as varchar(max)) + '-' + CAEN.Denumire as Denumire FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN ORDER BY CuvantCheie"
                    ElseIf tipAfisareMateriale = "23" Then
                        sqlstr = "SELECT DISTINCT CAEN.codCAEN, CuvantCheie, CAEN.CuvantCheie + '-' + CAEN.Denumire as Denumire FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN ORDER BY CuvantCheie"
                    ElseIf tipAfisareMateriale = "1" Then
                        sqlstr = "SELECT DISTINCT CAEN.codCAEN, CuvantCheie, CAEN.codCAEN as Denumire FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN ORDER BY CuvantCheie"
                    ElseIf tipAfisareMateriale = "2" Then
                        sqlstr = "SELECT DISTINCT CAEN.codCAEN, CuvantCheie, CAEN.CuvantCheie as Denumire FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN ORDER BY CuvantCheie"
                    ElseIf tipAfisareMateriale = "3" Then
                        sqlstr = "SELECT DISTINCT CAEN.codCAEN, CuvantCheie, CAEN.Denumire as Denumire FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN ORDER BY CuvantCheie"
                    End If
                Case SortareCAEN.Denumire
                    If tipAfisareMateriale = "123" Then
                        sqlstr = "SELECT DISTINCT CAEN.codCAEN, cast(CAEN.codCAEN as varchar(max)) + '-' + CAEN.Denumire + '-' + CAEN.CuvantCheie as Denumire FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN ORDER BY Denumire"
                    ElseIf tipAfisareMateriale = "12" Then
                        sqlstr = "SELECT DISTINCT CAEN.codCAEN, cast(CAEN.codCAEN as varchar(max)) + '-' + CAEN.CuvantCheie as Denumire FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN ORDER BY Denumire"
                    ElseIf tipAfisareMateriale = "13" Then
                        sqlstr = "SELECT DISTINCT CAEN.codCAEN, cast(CAEN.codCAEN as varchar(max)) + '-' + CAEN.Denumire as Denumire FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN ORDER BY Denumire"
                    ElseIf tipAfisareMateriale = "23" Then
                        sqlstr = "SELECT DISTINCT CAEN.codCAEN, CAEN.CuvantCheie + '-' + CAEN.Denumire as Denumire FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN ORDER BY Denumire"
                    ElseIf tipAfisareMateriale = "1" Then
                        sqlstr = "SELECT DISTINCT CAEN.codCAEN, CAEN.codCAEN as Denumire FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN ORDER BY Denumire"
                    ElseIf tipAfisareMateriale = "2" Then
                        sqlstr = "SELECT DISTINCT CAEN.codCAEN, CAEN.CuvantCheie as Denumire FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN ORDER BY Denumire"
                    ElseIf tipAfisareMateriale = "3" Then
                        sqlstr = "SELECT DISTINCT CAEN.codCAEN, CAEN.Denumire as Denumire FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN ORDER BY Denumire"
                    End If
            End Select

            _tblCAEN = New DataTable
            dad.SelectCommand.CommandText = sqlstr
            ' If tipAfisareMateriale matches no branch, sqlstr stays empty. The fill is then
            ' skipped and the combo is bound to a new, empty table.
            If Not String.IsNullOrEmpty(sqlstr) Then dad.Fill(_tblCAEN)
            cboCAEN.DataSource = _tblCAEN
            cboCAEN.DisplayMember = "Denumire"
            cboCAEN.ValueMember = "codCAEN"

            ' One method serves two controls, told apart by Name: cboCAEN on the material tab and
            ' cbCAENMatOferta on the offer tab. Each reads its own parent code, codCAENReal or
            ' codCAENOfertaReal.
            If cboCAEN.Name = "cboCAEN" Then
                Select Case _sursa
                    Case enum_Sursa.addmaterial, enum_Sursa.addmateriallista
                        ' When adding, the parent's current CAEN is taken only if its CAEN/CPSA
                        ' menu item is checked. An unset code then becomes 0 before it is
                        ' selected.
                        If Not IsNothing(parinte) AndAlso parinte.CAENCPSAToolStripMenuItem.Checked Then _codCAEN = parinte.codCAENReal
                        If _codCAEN = -1 Then _codCAEN = 0
                        cboCAEN.SelectedValue = _codCAEN
                    Case Else
                        ' Outside add mode an already set _codCAEN wins. Otherwise _codCAEN is set
                        ' to 0 but the parent's code is shown, and 0 is used only when there is no
                        ' parent.
                        If _codCAEN <> -1 Then
                            cboCAEN.SelectedValue = _codCAEN
                        Else
                            _codCAEN = 0
                            If Not IsNothing(parinte) Then
                                cboCAEN.SelectedValue = CType(parinte, frmResurse).codCAENReal
                            Else
                                cboCAEN.SelectedValue = _codCAEN
                            End If
                        End If
                End Select
            ElseIf cboCAEN.Name = "cbCAENMatOferta" Then
                ' Same rule as for cboCAEN: the offer add mode takes the parent's offer CAEN when
                ' the menu item is checked. Other modes keep a set code or show the parent's.
                If _sursa = enum_Sursa.addmaterialoferta Then
                    If Not IsNothing(parinte) AndAlso parinte.CAENCPSAToolStripMenuItem.Checked Then _codCAEN = parinte.codCAENOfertaReal
                    If _codCAEN = -1 Then _codCAEN = 0
                    cboCAEN.SelectedValue = _codCAEN
                Else
                    If _codCAEN <> -1 Then
                        cboCAEN.SelectedValue = _codCAEN
                    Else
                        _codCAEN = 0
                        cboCAEN.SelectedValue = CType(parinte, frmResurse).codCAENOfertaReal
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Binds cboCOR1 to the COR codes that have at least one COR2 child, sorted by code or by name.
    ''' It first selects 0, then, when a parent exists, the parent's codCORReal. Both branches
    ''' select the parent's code; the -1 check only turns an unset _codCOR into 0.
    ''' </summary>
    Private Sub FilareCboCOR(ByVal tip As SortareCOR)
        Dim sqlstr As String = ""
        cboCOR1.DataSource = Nothing
        Dim dad As New SqlDataAdapter(sqlstr, dataBaseConnectionString)
        Try
            Select Case tip
                Case SortareCOR.codCOR
                    sqlstr = "SELECT DISTINCT COR.codCOR, COR.Denumire FROM COR INNER JOIN COR2 ON COR.codCOR = COR2.codCOR ORDER BY COR.codCOR "
                Case SortareCOR.Denumire
                    sqlstr = "SELECT DISTINCT COR.codCOR, COR.Denumire FROM COR INNER JOIN COR2 ON COR.codCOR = COR2.codCOR ORDER BY COR.Denumire "
            End Select

            _tblCOR = New DataTable
            dad.SelectCommand.CommandText = sqlstr
            dad.Fill(_tblCOR)
            cboCOR1.DataSource = _tblCOR
            cboCOR1.DisplayMember = "Denumire"
            cboCOR1.ValueMember = "codCOR"
            cboCOR1.SelectedValue = 0
            If parinte IsNot Nothing Then
                If Me._codCOR <> -1 Then
                    cboCOR1.SelectedValue = CType(parinte, frmResurse).codCORReal
                Else
                    Me._codCOR = 0
                    cboCOR1.SelectedValue = CType(parinte, frmResurse).codCORReal
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads every material group through FillDataTable and shows each one as "DenumireGrupa -
    ''' DenumireTransport", keyed by codGrupaMateriale.
    ''' </summary>
    Private Sub FilareCboGrupeMateriale()
        Dim sqlstr As String = "SELECT     codGrupaMateriale, DenumireGrupa, DenumireTransport, GrupeMateriale.DenumireGrupa + ' - ' + GrupeMateriale.DenumireTransport AS DenumireGrupaMateriale" & vbCrLf & _
"FROM         GrupeMateriale"
        Dim tblGrupeMat As New DataTable
        FillDataTable(sqlstr, tblGrupeMat)
        cboGrupeMateriale.DataSource = tblGrupeMat
        cboGrupeMateriale.ValueMember = "codGrupaMateriale"
        cboGrupeMateriale.DisplayMember = "DenumireGrupaMateriale"
    End Sub

#End Region

#Region "configuri"

    ''' <summary>
    ''' Material add mode shows only tabMaterial, fills the groups, units, currencies, CAEN and list
    ''' combos, and puts defaults into weight, freight and reference price. Everything after the
    ''' group fill runs in one Try. A failing query therefore leaves the later controls unfilled and
    ''' shows the message.
    ''' </summary>
    Private Sub configFormAdaugareMaterial()
        tabResurse.TabPages.Clear()
        tabResurse.TabPages.Add(tabMaterial)
        tabResurse.SelectedTab = tabMaterial
        btnBack.Visible = False
        btnNext.Visible = False
        btnAdauga.Visible = True

        FilareCboGrupeMateriale()

        Dim sqlstr As String = ""
        Dim dad As New SqlDataAdapter(sqlstr, dataBaseConnectionString)
        Try
            _tblUM = New DataTable("UM")
            sqlstr = "SELECT Simbol FROM UM ORDER BY Simbol"
            dad.SelectCommand.CommandText = sqlstr
            dad.Fill(_tblUM)
            cboUMMatTeh.DataSource = _tblUM
            cboUMMatTeh.DisplayMember = "Simbol"
            cboUMMatTeh.ValueMember = "Simbol"

            ' SelectedItem only takes effect if "lei" is already among the combo's items.
            cboMoneda.SelectedItem = "lei"
            cboMonedaFraht.SelectedItem = "lei"

            FilareCboCAEN(cboCAEN, SortareCAEN.codCAEN)

            ' Default weight and freight text come from frmRetetaArticol.Resursa.
            txtGreutate.Text = frmRetetaArticol.Resursa.txtGreutateDefault
            txtFraht.Text = frmRetetaArticol.Resursa.txtFrahtDefault

            txtPretRef.Text = "1"

            ' SUBSTRING from position 8 drops the first seven characters of each list name, so a
            ' 10-character name keeps characters 8 to 10 after "codEx - ".
            sqlstr = "SELECT codListaResurse, CAST(codEx as varchar) + ' - ' + SUBSTRING(Denumire,8,LEN(Denumire)) AS Denumire FROM ListaResurse"
            _tblListeAnexe = New DataTable
            dad.SelectCommand.CommandText = sqlstr
            dad.Fill(_tblListeAnexe)
            ' Adds a blank row with code -1 as the "no list" choice. Sorting the view by Denumire
            ' puts the single-space text before names that start with letters or digits. When
            ' _codLista is -1, this row is the one selected.
            Dim rw As DataRow = _tblListeAnexe.NewRow
            rw("codListaResurse") = -1
            rw("Denumire") = " "
            _tblListeAnexe.Rows.Add(rw)
            _tblListeAnexe.DefaultView.Sort = "Denumire"
            cboLista.DataSource = _tblListeAnexe
            cboLista.DisplayMember = "Denumire"
            cboLista.ValueMember = "codListaResurse"
            cboLista.SelectedValue = _codLista
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Offer-material add mode shows only tabMatOferta. It fills units (unsorted here, unlike the
    ''' material tab), currency, CAEN, reference price and the supplier list, then derives the
    ''' maximum offer date.
    ''' </summary>
    Private Sub configFormAdaugareMatOferta()
        tabResurse.TabPages.Clear()
        tabResurse.TabPages.Add(tabMatOferta)
        tabResurse.SelectedTab = tabMatOferta
        btnBack.Visible = False
        btnNext.Visible = False
        btnAdauga.Visible = True

        Dim sqlstr As String = ""
        Dim dad As New SqlDataAdapter(sqlstr, dataBaseConnectionString)
        Try
            _tblUM = New DataTable("UM")
            sqlstr = "SELECT Simbol FROM UM"
            dad.SelectCommand.CommandText = sqlstr
            dad.Fill(_tblUM)
            cbUmMatOferta.DataSource = _tblUM
            cbUmMatOferta.DisplayMember = "Simbol"
            cbUmMatOferta.ValueMember = "Simbol"

            cbMonedaMatOferta.SelectedItem = "lei"

            FilareCboCAEN(cbCAENMatOferta, SortareCAEN.codCAEN)

            tbPrRefMatOferta.Text = "1"

            fillFurnizori(cbFurnMatOferta)
            ' A supplier is preselected only when _codFurnizor has been set.
            If _codFurnizor <> -1 Then cbFurnMatOferta.SelectedValue = _codFurnizor

            ' The maximum date is one year after the offer date minus one day. An offer dated on
            ' the 10th gets the 9th of the same month in the next year.
            dtpDataMaxOferta.Value = dtpDataOferta.Value.AddYears(1).AddDays(-1)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Labor add mode shows the labor and labor-price tabs and hides the date controls at the end.
    ''' COR1 is filled first so that _codCOR is settled before the COR2 list is filtered by it.
    ''' </summary>
    Private Sub configFormAdaugareManopera()
        tabResurse.TabPages.Clear()
        tabResurse.TabPages.Add(tabManopera)
        tabResurse.TabPages.Add(tabPretManopera)
        tabResurse.SelectedTab = tabManopera
        btnBack.Enabled = False
        btnAdauga.Visible = True
        btnBack.Visible = False
        btnNext.Visible = False

        ' The tables are created only if missing. FilareCboCOR replaces _tblCOR, but _tblCOR2 is
        ' filled here into whatever table already exists.
        If _tblCOR Is Nothing Then _tblCOR = New DataTable
        If _tblCOR2 Is Nothing Then _tblCOR2 = New DataTable

        Dim sqlstr As String = String.Empty
        Try
            FilareCboCOR(SortareCOR.codCOR)
            ' An unset COR resets both codes to 0, so the COR2 filter becomes codCOR=0 and 0 is
            ' selected in cboCOR2.
            If _codCOR = -1 Then
                _codCOR = 0
                _codCOR2 = 0
            End If

            sqlstr = "SELECT DISTINCT COR2.codCOR2, COR2.codCOR, COR2.Denumire FROM COR2 ORDER BY COR2.Denumire "
            Dim dad2 As New SqlDataAdapter(sqlstr, dataBaseConnectionString)
            dad2.SelectCommand.CommandText = sqlstr
            dad2.Fill(_tblCOR2)
            cboCOR2.DataSource = _tblCOR2
            cboCOR2.DisplayMember = "Denumire"
            cboCOR2.ValueMember = "codCOR2"
            ' The row filter limits cboCOR2 to the subcodes of the current COR.
            _tblCOR2.DefaultView.RowFilter = "codCOR=" & _codCOR
            ' This runs only when _codCOR was set but _codCOR2 was not. The first filtered row is
            ' then taken. If the filter leaves no rows, Item(0) throws and the Catch shows the
            ' message.
            If _codCOR2 = -1 Then
                _codCOR2 = _tblCOR2.DefaultView.Item(0).Row("codCOR2").ToString
            End If
            cboCOR2.SelectedValue = _codCOR2

            cboMonedaMan.Text = "lei"
            txtPretMan.Text = "1"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' The price date is hidden in add mode, together with its two labels.
        dtpDataMan.Visible = False
        Label12.Visible = False
        Label78.Visible = False
    End Sub

    ''' <summary>
    ''' Labor edit mode reloads both COR tables, then reads the labor record named by _codResursa
    ''' and shows its name, UM, COR codes, code, price, currency and date. The tabs are rebuilt only
    ''' when tabManopera is not already selected, but Prev/Fwd are shown and Back/Next hidden on
    ''' every call.
    ''' </summary>
    Private Sub configFormModificareManopera()
        If tabResurse.SelectedTab IsNot tabManopera Then
            tabResurse.TabPages.Clear()
            tabResurse.TabPages.Add(tabManopera)
            tabResurse.SelectedTab = tabManopera
            btnPrev.Visible = True
            btnFwd.Visible = True
        End If
        btnPrev.Visible = True
        btnFwd.Visible = True
        btnBack.Visible = False
        btnNext.Visible = False

        If _tblCOR Is Nothing Then _tblCOR = New DataTable
        If _tblCOR2 Is Nothing Then _tblCOR2 = New DataTable

        Dim sqlstr As String = "SELECT DISTINCT COR.codCOR, COR.Denumire " & vbCrLf & "FROM COR INNER JOIN COR2 ON COR.codCOR = COR2.codCOR ORDER BY COR.Denumire "
        Try
            Dim dad As New SqlDataAdapter(sqlstr, dataBaseConnectionString)
            ' Clear comes before each Fill. Fill on a table without a key appends rows, so
            ' repeated edits would otherwise list every code again.
            _tblCOR.Clear()
            dad.Fill(_tblCOR)
            Me.cboCOR1.DataSource = _tblCOR
            Me.cboCOR1.DisplayMember = "Denumire"
            Me.cboCOR1.ValueMember = "codCOR"

            sqlstr = "SELECT DISTINCT COR2.codCOR2, COR2.codCOR, COR2.Denumire FROM COR2 ORDER BY COR2.Denumire "
            dad.SelectCommand.CommandText = sqlstr
            _tblCOR2.Clear()
            dad.Fill(_tblCOR2)
            cboCOR2.DataSource = _tblCOR2
            cboCOR2.DisplayMember = "Denumire"
            cboCOR2.ValueMember = "codCOR2"

            ' Both sources alias their columns to the same names (Denumire, codEx, codCOR,
            ' codCOR2, UM, Data, Moneda, Pret), so one reader block fills the form for either one.
            ' Investitii takes its FROM/WHERE text from getSqlsFromWhereResursaInvestitii. Any
            ' other source throws, and the outer Catch shows the message.
            Select Case _sursaEditor
                Case enum_SursaEditorResurse.Surse
                    sqlstr = "SELECT     Manopera.Denumire, Manopera.codEx, Link_Manopera_COR.codCOR, Link_Manopera_COR.codCOR2, Manopera.UM, PretManopera.Data, " & vbCrLf & _
                    "                      PretManopera.Moneda, PretManopera.Pret" & vbCrLf & _
                        "FROM         Manopera INNER JOIN" & vbCrLf & _
                        "                      Link_Manopera_COR ON Manopera.codManopera = Link_Manopera_COR.codManopera INNER JOIN" & vbCrLf & _
                        "                      PretManopera ON Manopera.codManopera = PretManopera.codManopera" & vbCrLf & _
                        "WHERE     (Manopera.codManopera = " & _codResursa & ")"
                Case enum_SursaEditorResurse.Investitii
                    sqlstr = "SELECT     DenumireAlternativa AS Denumire, Simbol AS codEx, codGrup1 AS codCOR, codGrup2 AS codCOR2, UM, DataPret AS Data, Moneda, Pret" & vbCrLf & _
                        Me.getSqlsFromWhereResursaInvestitii
                Case Else
                    Throw New Exception("Caz neprevazut: " & _sursaEditor.ToString)
            End Select

            'Citim Resursa    
            Dim cmd As New SqlCommand(sqlstr, New SqlConnection(dataBaseConnectionString))
            Try
                cmd.Connection.Open()
                Dim rdr As SqlDataReader = cmd.ExecuteReader
                Try
                    ' Only the first row is used. If the joins return several price rows for one
                    ' labor item, the first one the server returns is shown.
                    If rdr.Read Then
                        Me.txtDenMan.Text = rdr.Item("Denumire").ToString
                        Me.txtUMMan.Text = rdr.Item("UM").ToString
                        ' A NULL codCOR makes CType throw. The fields after it stay unfilled, and
                        ' the outer Catch shows the message. A NULL codCOR2 leaves no COR2 selected.
                        Me.cboCOR1.SelectedValue = CType(rdr.Item("codCOR"), Int64)
                        ' The COR2 filter is set after COR1 is selected, so cboCOR2 offers only
                        ' that code's subcodes before the stored subcode is chosen.
                        _tblCOR2.DefaultView.RowFilter = "codCOR=" & rdr.Item("codCOR").ToString
                        If IsDBNull(rdr.Item("codCOR2")) Then
                            Me.cboCOR2.SelectedIndex = -1
                        Else
                            Me.cboCOR2.SelectedValue = CType(rdr.Item("codCOR2"), Int64)
                        End If
                        Me.txtCodMan.Text = rdr.Item("codEx").ToString
                        Me.txtPretMan.Text = rdr.Item("Pret").ToString
                        Me.cboMonedaMan.Text = rdr.Item("Moneda").ToString
                        ' getDateValue converts the raw Data value for the date picker.
                        Me.dtpDataMan.Value = getDateValue(rdr.Item("Data"))
                    End If
                Catch et As Exception
                    ' Rethrowing sends reader errors to the outer Catch. Finally closes the reader
                    ' first, and the outer Finally closes the connection.
                    Throw et
                Finally
                    rdr.Close()
                End Try
            Catch et1 As Exception
                Throw et1
            Finally
                cmd.Connection.Close()
            End Try
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

End Class
