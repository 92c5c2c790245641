' A Windows Forms dialog that defines a parameter (name, symbol, unit and an optional formula)
' against a private copy of the caller's parameter table, and can also step through a parent grid
' editing each row's quantity formula. Each constructor loads the unit list from the UM table,
' copies the parameter table through setTblParametriNC and binds the parameter list, then fixes
' the operation that later decides validation and navigation. The formula is built by inserting
' text at the caret from the keypad buttons, the parameter list and the brackets button.
' FormularOK checks the fields for the current operation before AdaugareSolicitata is raised, and
' a shared keyboard hook is subscribed on Shown and released on FormClosed so that Ctrl+Enter can
' trigger an addition. Option Compare Text makes the string = and <> comparisons in this file
' ignore case.
Option Compare Text

Imports System.Data.SqlClient
Imports System.ComponentModel
Imports GarneTo

Public Class frmAddModifParamNC

#Region "Declarations"

    ''' <summary>
    ''' Shared, so every instance of the dialog and any other code read and write the same value;
    ''' only ckbCancelEdit changes it here.
    ''' </summary>
    Public Shared CanceledEditFormula As Boolean = True

#Region "Enums"

    ''' <summary>
    ''' Operation chosen by the constructor; it decides which checks FormularOK runs and whether
    ''' Back and Next do anything.
    ''' </summary>
    Enum enum_OperatieParamNc
        Modificare = 0
        Adaugare = 1
        Redenumire = 2
        EditareFormula = 3
    End Enum

#End Region

#Region "Fields"

    ''' <summary>
    ''' Set only by the modification constructor; the uniqueness filters use it to leave out the
    ''' parameter being edited.
    ''' </summary>
    Private _codParametru As Long
    Private _operatie As enum_OperatieParamNc
    ''' <summary>
    ''' Replaced by setTblParametriNC with a copy of the caller's table, so deleting or filtering
    ''' rows here leaves the caller's table untouched.
    ''' </summary>
    Private WithEvents _ParametriNC As New dsNormeCompuse.ParametriiNCDataTable
    ''' <summary>
    ''' Any text change in txtSimbol sets this, including the assignment made when the modification
    ''' constructor loads the existing symbol.
    ''' </summary>
    Private _simbolModificat As Boolean

#End Region

#End Region
#Region "Properties"

    Public Property SimbolModificat() As Boolean
        Get
            Return _simbolModificat
        End Get
        Set(ByVal value As Boolean)
            _simbolModificat = value
        End Set
    End Property
#End Region
#Region "Constructors"

    ''' <summary>
    ''' TextBox that, once locked, reverts any edit and tells the user the symbol is used by other
    ''' parameters.
    ''' </summary>
    Public Class SimbolTextBox
        Inherits TextBox


        Dim _valoareString As String
        Dim _blocat As Boolean

        Public Property Blocat() As Boolean
            Get
                Return _blocat
            End Get
            Set(ByVal value As Boolean)
                _blocat = value

                ' The snapshot is taken only when locking, so the text at that moment becomes the
                ' value that edits are reverted to.
                If value = True Then
                    _valoareString = Me.Text
                End If
            End Set
        End Property

        Private Sub SimbolTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged

            If Me.Blocat = True Then
                ' Because of Option Compare Text, a change in letter case alone compares equal and
                ' is not reverted.
                If Me.Text <> _valoareString Then


                    MessageBox.Show("Nu puteti modifica simbolul deoarece este folosit in calculul altor parametri", _
                                    "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Restoring the text raises TextChanged again, but the texts are now equal, so
                    ' the handler does not loop.
                    Me.Text = _valoareString
                End If
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Parent grid walked by Back and Next; only the formula-editing constructor sets it, and the
    ''' other constructors leave it Nothing.
    ''' </summary>
    Private dgvParametriFrmNC As DataGridView


    ''' <summary>
    ''' Formula-editing constructor: it collapses the parameter-definition panel, enables the
    ''' formula panel, hides the add button and links to the parent grid. The grid must have a
    ''' current row, because its index seeds the Back and Next states.
    ''' </summary>
    Public Sub New(ByRef ParametriNC As dsNormeCompuse.ParametriiNCDataTable, _
                   ByVal op As enum_OperatieParamNc, ByVal denumres As String, _
                   ByRef gridParametriParinte As utilitare.DataGridViewExport)
        'apel generat de designer
        InitializeComponent()

        'init
        InitComunConstructori()


        'um
        Dim adpUM As New SqlDataAdapter("SELECT Simbol FROM UM ORDER BY Simbol", _
                                        utilitare.utilDB.dataBaseConnectionString)
        Dim tbl As New DataTable
        adpUM.Fill(tbl)
        
        Me.cmbUM.DataSource = tbl
        Me.cmbUM.DisplayMember = "Simbol"
        Me.cmbUM.ValueMember = "Simbol"
        
        Me.setTblParametriNC(ParametriNC)
        ' Select() with no filter returns the current rows; with no parameters there is nothing
        ' for a formula to reference, so the calculated option is disabled.
        If _ParametriNC.Select.Length = 0 Then Me.rbtnParametruCalculat.Enabled = False
        Me.lstParametri.DataSource = _ParametriNC
        Me.lstParametri.DisplayMember = _ParametriNC.DenumireListaColumn.ColumnName
        Me.lstParametri.ValueMember = _ParametriNC.codParametruNCColumn.ColumnName

        _operatie = op
        SplitContainer1.Panel1Collapsed = True
        SplitContainer1.Panel2.Enabled = True
        lblResursa.Text = "Introduceti formula pentru resursa : " & denumres
        lblResursa.Visible = True
        With Me.btnAdaugare
            .Visible = False
            .Enabled = False
        End With

        Me.dgvParametriFrmNC = gridParametriParinte
        ' Back is enabled unless the current row is the first one, and Next is enabled unless it
        ' is the last one.
        Me.checkBackNext(Me.dgvParametriFrmNC, CType(gridParametriParinte, Windows.Forms.DataGridView).CurrentRow.Index)
    End Sub

    ''' <summary>
    ''' Constructor for adding a new parameter; there is no parent grid, so both navigation buttons
    ''' start disabled.
    ''' </summary>
    Public Sub New(ByRef ParametriNC As dsNormeCompuse.ParametriiNCDataTable)

        'apel generat de designer
        InitializeComponent()

        'init
        InitComunConstructori()

        'um
        Dim adpUM As New SqlDataAdapter("SELECT Simbol FROM UM ORDER BY Simbol", _
                                        utilitare.utilDB.dataBaseConnectionString)
        Dim tbl As New DataTable
        adpUM.Fill(tbl)

        Me.cmbUM.DataSource = tbl
        Me.cmbUM.DisplayMember = "Simbol"
        Me.cmbUM.ValueMember = "Simbol"


        Me.setTblParametriNC(ParametriNC)
        If _ParametriNC.Select.Length = 0 Then Me.rbtnParametruCalculat.Enabled = False

        Me.lstParametri.DataSource = _ParametriNC
        Me.lstParametri.DisplayMember = _ParametriNC.DenumireListaColumn.ColumnName
        Me.lstParametri.ValueMember = _ParametriNC.codParametruNCColumn.ColumnName

        _operatie = enum_OperatieParamNc.Adaugare
        btnNext.Enabled = False
        btnBack.Enabled = False

    End Sub

    ''' <summary>
    ''' Modification constructor: it fills the fields from the row whose codParametruNC matches,
    ''' then removes that row from the copy so the parameter cannot reference itself.
    ''' </summary>
    Public Sub New(ByVal codParametruNC As Long, _
                   ByRef ParametriNC As dsNormeCompuse.ParametriiNCDataTable)

        'apel generat de designer
        InitializeComponent()

        'init
        InitComunConstructori()

        'um
        Dim adpUM As New SqlDataAdapter("SELECT Simbol FROM UM ORDER BY Simbol", _
                                        utilitare.utilDB.dataBaseConnectionString)
        Dim tbl As New DataTable
        adpUM.Fill(tbl)

        Me.cmbUM.DataSource = tbl
        Me.cmbUM.DisplayMember = "Simbol"
        Me.cmbUM.ValueMember = "Simbol"

        'nu facem filter, deoarece este clonat tabelul pentru modificare 
        ' o optiune ar fi cea de a filta tabelul ParametriNC
        _operatie = enum_OperatieParamNc.Modificare
        _codParametru = codParametruNC

        Me.setTblParametriNC(ParametriNC)
        Dim paramNcRow As dsNormeCompuse.ParametriiNCRow
        ' Taking element (0) throws if the code is not in the table, so the caller must pass an
        ' existing parameter.
        paramNcRow = CType(_ParametriNC.Select("codParametruNC=" & CStr(_codParametru))(0), dsNormeCompuse.ParametriiNCRow)
        Me.cmbUM.SelectedValue = paramNcRow.UM
        Me.txtDenumire.Text = paramNcRow.Denumire
        Me.txtSimbol.Text = paramNcRow.Simbol

        ' Reading through Item(...).ToString turns a DBNull formula into an empty string, whereas
        ' the typed Formula property would throw on DBNull.
        If String.IsNullOrEmpty(paramNcRow.Item("Formula").ToString) Then
            Me.rbtnParametruInitial.Checked = True
        Else
            ' Checking this radio button raises CheckedChanged, which enables the formula panel
            ' before the stored formula is shown.
            Me.rbtnParametruCalculat.Checked = True
            Me.txtFormula.Text = paramNcRow.Formula

        End If

        ' The deleted row drops out of the default view bound to the list and out of later Select
        ' calls, which return only current rows.
        If Me._ParametriNC.Select("codParametruNC=" & CStr(codParametruNC)).Length > 0 Then
            Me._ParametriNC.Select("codParametruNc=" & CStr(codParametruNC))(0).Delete()
        End If

        Me.lstParametri.DataSource = _ParametriNC
        Me.lstParametri.DisplayMember = _ParametriNC.DenumireListaColumn.ColumnName
        Me.lstParametri.ValueMember = _ParametriNC.codParametruNCColumn.ColumnName
        Me.btnBack.Enabled = False
        Me.btnAdaugare.Visible = False

    End Sub

    ''' <summary>
    ''' Copy duplicates both the schema and the rows; the cleared filter and the sort by Denumire on
    ''' the default view make the bound list show every parameter in name order.
    ''' </summary>
    Public Sub setTblParametriNC(ByVal ParametriNC As dsNormeCompuse.ParametriiNCDataTable)
        Dim tblParamNC As dsNormeCompuse.ParametriiNCDataTable = CType(ParametriNC.Copy, dsNormeCompuse.ParametriiNCDataTable)
        tblParamNC.DefaultView.RowFilter = String.Empty
        tblParamNC.DefaultView.Sort = tblParamNC.DenumireColumn.ColumnName
        Me._ParametriNC = tblParamNC
        Me.lstParametri.DataSource = tblParamNC
    End Sub

#End Region

#Region "Private Methods"


    Private Sub InitComunConstructori()
        Me.BackColor = utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
        Me.txtDenumire.BackColor = utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        Me.txtSimbol.BackColor = utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        Me.lstParametri.BackColor = utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        Me.txtFormula.BackColor = utilitare.SetariFormatare.CuloareFundalTabeleEditabil

    End Sub


#End Region

#Region "Public Methods"

    ''' <summary>
    ''' The getter turns both '.' and ',' into the current culture's decimal separator: with ',' as
    ''' separator, "2.5*[L]" comes back as "2,5*[L]". The setter stores the text unchanged.
    ''' </summary>
    Public Property Formula() As String
        Get
            Return Me.txtFormula.Text.Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator).Replace(",", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
        End Get
        Set(ByVal value As String)
            Me.txtFormula.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Runs on Shown; the empty EditareFormula case keeps Back and Next, and every other operation
    ''' hides and disables them.
    ''' </summary>
    Private Sub MySetup()
        Select Case _operatie
            Case enum_OperatieParamNc.EditareFormula
            Case Else
                btnBack.Enabled = False
                btnBack.Visible = False
                btnNext.Enabled = False
                btnNext.Visible = False
        End Select

    End Sub

#End Region

#Region "Control's Events"

    ''' <summary>
    ''' Both radio buttons share this handler; Select Case True acts on whichever one is now
    ''' checked, and switching to an initial parameter clears any formula already typed.
    ''' </summary>
    Private Sub rbtnParametruUnic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnParametruInitial.CheckedChanged, rbtnParametruCalculat.CheckedChanged
        Select Case True
            Case Me.rbtnParametruInitial.Checked
                Me.SplitContainer1.Panel2.Enabled = False
                Me.txtFormula.Clear()
            Case Me.rbtnParametruCalculat.Checked
                Me.SplitContainer1.Panel2.Enabled = True
        End Select

    End Sub

    ''' <summary>
    ''' Each keypad button inserts its own caption, so a button's text must be exactly the token it
    ''' should add.
    ''' </summary>
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlus.Click, _
                    btnInmultit.Click, btnImpartit.Click, btnMinus.Click, btnPunct.Click, btn3.Click, _
                    btn9.Click, btn8.Click, btn7.Click, btn6.Click, btn5.Click, btn4.Click, btn2.Click, _
                    btn1.Click, btn0.Click

        introduSirInFormula(DirectCast(sender, Button).Text)
    End Sub

    ''' <summary>
    ''' SelectedValue holds codParametruNC; the symbol of that row is inserted in square brackets,
    ''' so a parameter with symbol L adds "[L]".
    ''' </summary>
    Private Sub lstParametri_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstParametri.DoubleClick

        If Me.lstParametri.SelectedValue Is Nothing Then Exit Sub

        Dim sir As String = "[" & _
        _ParametriNC.Select(_ParametriNC.codParametruNCColumn.ColumnName & "=" & Me.lstParametri.SelectedValue.ToString)(0)(_ParametriNC.SimbolColumn.ColumnName).ToString & _
        "]"


        introduSirInFormula(sir)


    End Sub

    Private Sub btnParanteze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParanteze.Click

        introduSirInFormula("()")
        ' This puts the caret between the brackets: with the caret at 3, the insert leaves it at
        ' 5, and this line moves it to 4.
        Me.txtFormula.SelectionStart -= 1

    End Sub

    ''' <summary>
    ''' Replaces the current selection with sir and puts the caret after it. For "a+b" with the
    ''' selection at 2 and length 1, aux is "a+", the result is "a+[x]" and the caret goes to 5. The
    ''' caret is set explicitly because assigning Text resets the selection.
    ''' </summary>
    Private Sub introduSirInFormula(ByVal sir As String)
        Dim seknewesecsi As Integer
        Dim sel As Integer = Me.txtFormula.SelectionStart
        Dim sleng As Integer = Me.txtFormula.SelectionLength

        Dim la_tine As String = Me.txtFormula.Text
        Dim aux As String = la_tine.Substring(0, sel) & la_tine.Substring(sel + sleng)
        Me.txtFormula.Text = aux.Insert(sel, sir)

        seknewesecsi = sel + sir.Length
        Me.txtFormula.SelectionStart = seknewesecsi

    End Sub

    Public Sub selectTxtFormula()
        txtFormula.Select()
    End Sub

#End Region

#Region "Formular"
    ''' <summary>
    ''' The name must be non-empty after OptimizareStrForSql and must not match another row's
    ''' Denumire under the table's CaseSensitive setting, which verificaSimbol always leaves False.
    ''' </summary>
    Private Function verificaDenumire() As Boolean
        Dim filtru As String


        If String.IsNullOrEmpty(utilitare.utilDB.OptimizareStrForSql(txtDenumire.Text, True).Trim) Then
            err.SetError(txtDenumire, "Trebuie sa introduceti o denumire!")
            Return False
        Else
            'verificare denumire unica
            filtru = "Denumire = '" & utilitare.utilDB.OptimizareStrForSql(txtDenumire.Text, True) & "'"

            If Me._operatie = enum_OperatieParamNc.Modificare Then
                filtru &= " AND codParametruNC <>" & Me._codParametru.ToString
            End If

            ' GetUpperBound(0) is -1 for an empty result, so any value above it means at least one
            ' other row already has this name.
            If _ParametriNC.Select(filtru).GetUpperBound(0) > -1 Then
                err.SetError(txtDenumire, "Exista deja un parametru cu aceasta denumire!")
                Return False
            End If

            err.SetError(txtDenumire, "")
            Return True

        End If
    End Function

    ''' <summary>
    ''' The symbol must be non-empty, contain only letters and digits, and be unique. Uniqueness is
    ''' tested case-sensitively, so "L" and "l" count as different symbols.
    ''' </summary>
    Private Function verificaSimbol() As Boolean
        Dim filtru As String

        If String.IsNullOrEmpty(utilitare.utilDB.OptimizareStrForSql(txtSimbol.Text, True).Trim) Then
            err.SetError(txtSimbol, "Trebuie sa introduceti o denumire!")
            Return False
        End If

        If Not utilitare.Validare.isCifreLitere(txtSimbol.Text, False) Then
            err.SetError(txtSimbol, "Simbolul poate contine doar cifre sau litere")
            Return False
        End If

        filtru = "Simbol = '" & utilitare.utilDB.OptimizareStrForSql(txtSimbol.Text, True) & "'"

        If Me._operatie = enum_OperatieParamNc.Modificare Then
            filtru &= " AND codParametruNC <>" & Me._codParametru.ToString
        End If
        ' CaseSensitive is switched on only for this Select, and both exit paths below set it back
        ' to False.
        Me._ParametriNC.CaseSensitive = True
        If _ParametriNC.Select(filtru).GetUpperBound(0) > -1 Then
            err.SetError(txtSimbol, "Exista deja un parametru cu acest simbol!")
            Me._ParametriNC.CaseSensitive = False
            Return False
        End If
        Me._ParametriNC.CaseSensitive = False
        err.SetError(txtSimbol, "")
        Return True

    End Function

    Private Function verificaUM() As Boolean
        If Me.cmbUM.SelectedIndex = -1 Then
            err.SetError(cmbUM, "Trebuie sa alegeti o UM!")
            Return False
        End If

        err.SetError(cmbUM, "")
        Return True


    End Function

    ''' <summary>
    ''' Accepts any formula text, including empty, and only clears the error marker.
    ''' </summary>
    Private Function verificaFormula() As Boolean


        err.SetError(txtFormula, "")
        Return True

    End Function

    ''' <summary>
    ''' Moves to the next or previous grid row only if the matching button is enabled. The
    ''' direction's numeric value is added to the index until a row is found with codParinte 0 and a
    ''' PozitieStr not ending in ".L", or until the index leaves the grid.
    ''' </summary>
    Private Sub mutaRand(ByVal directie As utilitare.enum_tipIncrenentare)


#Region "MutaRand Nou"
        If (directie = utilitare.enum_tipIncrenentare.IncrementPozitive And Me.btnNext.Enabled) Or _
                (directie = utilitare.enum_tipIncrenentare.IncrementNegative And Me.btnBack.Enabled) Then
            With Me.dgvParametriFrmNC

                If IsNothing(Me.dgvParametriFrmNC) OrElse IsNothing(.CurrentRow) Then
                    Me.btnBack.Enabled = False
                    Me.btnNext.Enabled = False
                Else


                    'gasim primul rand selectabil in directia specificata
                    Dim pozitieViitoare As Integer = .CurrentRow.Index
                    Do
                        pozitieViitoare += directie
                        Select Case True
                            Case pozitieViitoare >= 0 AndAlso pozitieViitoare <= .RowCount - 1
                            Case Else
                                Exit Do
                        End Select

                        Select Case True
                            Case CInt(CType(.Rows(pozitieViitoare).DataBoundItem, DataRowView).Row.Item("codParinte")) = 0 And Not CType(CType(.Rows(pozitieViitoare).DataBoundItem, DataRowView).Row.Item("PozitieStr"), String).EndsWith(".L")
                                ' Because pozitieViitoare is an Integer, this resolves to the
                                ' overload that saves the formula and moves the selection, not to
                                ' this method.
                                mutaRand(pozitieViitoare)

                                'setam focus-ul pe txtFormula
                                Me.txtFormula.Select()
                                Exit Do

                        End Select
                    Loop

                    'setam stadiul butoanelor back si next
                    checkBackNext(dgvParametriFrmNC, pozitieViitoare)


                End If
            End With
        End If

#End Region

    End Sub

    ''' <summary>
    ''' The current row's formula is saved before the selection moves, because CurrentRow changes
    ''' afterwards. It goes to FormulaCantitateNC when the table has that column and to Cantitate
    ''' otherwise, and the new row's value from the same column is then shown. The raw textbox text
    ''' is stored, not the culture-normalized Formula.
    ''' </summary>
    Private Sub mutaRand(ByVal pozitieViitoare As Integer)
        With Me.dgvParametriFrmNC

            Dim FormulaCantitateNC As String

            Dim row As dsNormeCompuse.ContinutNormaCompusaRow

            row = CType(CType(.CurrentRow.DataBoundItem, DataRowView).Row, dsNormeCompuse.ContinutNormaCompusaRow)

            Dim tbl As dsNormeCompuse.ContinutNormaCompusaDataTable
            tbl = CType(row.Table, dsNormeCompuse.ContinutNormaCompusaDataTable)

            If tbl.Columns.Contains("FormulaCantitateNC") Then
                FormulaCantitateNC = "FormulaCantitateNC"
            Else
                FormulaCantitateNC = tbl.CantitateColumn.ColumnName
            End If

            'salvam formula
            DirectCast(DirectCast(.CurrentRow.DataBoundItem, DataRowView).Row, dsNormeCompuse.ContinutNormaCompusaRow)(FormulaCantitateNC) = Me.txtFormula.Text

            'setam focus-ul pe randul viitor
            utilitare.utilControale.selectLinieInGrid(dgvParametriFrmNC, pozitieViitoare)

            'afisam formula
            Me.txtFormula.Text = .Rows(pozitieViitoare).Cells(FormulaCantitateNC).Value.ToString

        End With
    End Sub

    ''' <summary>
    ''' With RowCount 5, position 0 enables only Next and position 4 enables only Back.
    ''' </summary>
    Private Sub checkBackNext(ByRef dgv As DataGridView, ByVal pozitieViitoare As Integer)
        'setam stadiul butoanelor back si next
        Me.btnBack.Enabled = pozitieViitoare > 0
        Me.btnNext.Enabled = pozitieViitoare < dgv.RowCount - 1

    End Sub

    Private Sub nextEditFormula()
        mutaRand(utilitare.enum_tipIncrenentare.IncrementPozitive)
    End Sub

    Private Sub backEditFormula()
        mutaRand(utilitare.enum_tipIncrenentare.IncrementNegative)
    End Sub

    ''' <summary>
    ''' Back and Next act only in formula-editing mode.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Select Case Me._operatie
            Case enum_OperatieParamNc.EditareFormula
                nextEditFormula()
        End Select
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Select Case Me._operatie
            Case enum_OperatieParamNc.EditareFormula
                backEditFormula()

        End Select
    End Sub

    ''' <summary>
    ''' Resets the fields for another addition; setting SelectedIndex to 0 requires at least one
    ''' unit in the list.
    ''' </summary>
    Public Sub clearControale()
        Me.txtDenumire.Clear()
        Me.txtSimbol.Clear()
        Me.cmbUM.SelectedIndex = 0
        Me.txtFormula.Clear()
        Me.txtDenumire.Select()

    End Sub

    ''' <summary>
    ''' Raised only after FormularOK succeeds; the handler is expected to read the form's values
    ''' through its public members.
    ''' </summary>
    Public Event AdaugareSolicitata()

    ''' <summary>
    ''' Add validates and raises the event but leaves the dialog open; OK below also closes it
    ''' through DialogResult.
    ''' </summary>
    Private Sub btnAdaugare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdaugare.Click

        If FormularOK() Then
            RaiseEvent AdaugareSolicitata()
        End If

    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If FormularOK() Then
            RaiseEvent AdaugareSolicitata()
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Redenumire checks only the name and EditareFormula only the formula. Every other operation
    ''' checks the name first and stops there on failure, then the symbol, the unit and, for a
    ''' calculated parameter, the formula; with neither radio button checked it fails.
    ''' </summary>
    Private Function FormularOK() As Boolean
        Select Case _operatie
            Case enum_OperatieParamNc.Redenumire
                If Not verificaDenumire() Then Return False
            Case enum_OperatieParamNc.EditareFormula
                If Not verificaFormula() Then Return False
            Case Else
                If verificaDenumire() Then
                    If Not verificaSimbol() Then Return False
                    If Not verificaUM() Then Return False
                    If rbtnParametruCalculat.Checked Then
                        If Not verificaFormula() Then Return False
                    ElseIf rbtnParametruInitial.Checked Then

                        'do nothing pentru ca nu vrem sa intram la else ( adica sa returnam False )
                    Else

                        'nu s-a selectat tipul parametrului
                        Return False
                    End If
                Else
                    Return False
                End If
        End Select

        Return True
    End Function

    Private Sub frmAddModifParamNC_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        MySetup()
        Me.txtDenumire.Focus()


        ' The hook is shared application-wide, so this form subscribes only while it is shown.
        AddHandler utilitare.frmWinDocBase._keyboardHook.KeyboardEvent, New Kennedy.ManagedHooks.KeyboardHook.KeyboardEventHandler(AddressOf keyboardHook_KeyboardEvent)


    End Sub

    Private Sub frmAddModifParamNC_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' A new delegate to the same method and instance compares equal to the one added in Shown,
        ' so this removes that subscription.
        RemoveHandler utilitare.frmWinDocBase._keyboardHook.KeyboardEvent, New Kennedy.ManagedHooks.KeyboardHook.KeyboardEventHandler(AddressOf keyboardHook_KeyboardEvent)
    End Sub

    Private Sub txtSimbol_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSimbol.TextChanged
        _simbolModificat = True
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub btnAddUM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddUM.Click

        Dim frmAddUM As New utilitare.frmEditNod("Alegeti UM", "", True)

        If frmAddUM.ShowDialog = Windows.Forms.DialogResult.OK Then

            frmComponenteAnexe.addUM(frmAddUM.Denumire, frmAddUM.Denumire, 1)

            ' The new unit is appended to the combo's own table, so it can be chosen at once
            ' without reloading UM; it goes at the end rather than in sorted order.
            Dim tbl As DataTable = CType(Me.cmbUM.DataSource, DataTable)
            Dim row As DataRow = tbl.NewRow
            row.Item("Simbol") = frmAddUM.Denumire
            tbl.Rows.Add(row)

        End If

    End Sub

    ''' <summary>
    ''' Ctrl state taken from the global hook; it is updated only while this form is the active
    ''' form.
    ''' </summary>
    Private _ctrlApasat As Boolean = False

    ''' <summary>
    ''' Ctrl+Enter on key down acts like clicking Add, but only while the Add button is visible and
    ''' enabled.
    ''' </summary>
    Private Sub keyboardHook_KeyboardEvent(ByVal kEvent As Kennedy.ManagedHooks.KeyboardEvents, ByVal key As System.Windows.Forms.Keys)

        Select Case key
            Case Keys.ControlKey, Keys.LControlKey, Keys.RControlKey
                If Form.ActiveForm Is Me Then
                    If kEvent = Kennedy.ManagedHooks.KeyboardEvents.KeyDown Then _ctrlApasat = True
                    If kEvent = Kennedy.ManagedHooks.KeyboardEvents.KeyUp Then _ctrlApasat = False
                End If
            Case Keys.Enter
                If _ctrlApasat Then
                    If kEvent = Kennedy.ManagedHooks.KeyboardEvents.KeyDown Then
                        If Me.btnAdaugare.Visible AndAlso Me.btnAdaugare.Enabled Then btnAdaugare_Click(utilitare.frmWinDocBase._keyboardHook, New EventArgs)

                    End If

                End If
        End Select
    End Sub

    ''' <summary>
    ''' Writes the shared flag, so the choice is visible to code outside this instance.
    ''' </summary>
    Private Sub ckbCancelEdit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbCancelEdit.CheckedChanged
        CanceledEditFormula = ckbCancelEdit.Checked


    End Sub

#End Region


End Class
