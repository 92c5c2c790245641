' Dialog for creating or editing one field of a cost template (the CampuriDG rows) and for editing
' the formula or default value of a field. A constructor picks one of four operation modes. On
' Load, mysetup reads that mode's data from SQL Server into the list, the tree and the text boxes.
' The user builds the formula text with the calculator buttons, by double-clicking symbols in the
' list and by double-clicking positions in the tree; all of these go through introduSirInFormula.
' OK and Add check the name and symbol against the table that mysetup loaded, then validate the
' formula through UtilDG and either hand the field to frmSabloaneDevizGeneral or just set
' DialogResult. A shared reference to the newest instance lets the condition form reach this
' dialog, and it is cleared when the form closes.
Imports System.Data.Common
Imports System.Data.SqlClient
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare
Public Class frmAddModifCampuriDG

    ''' <summary>
    ''' Selects which branch mysetup loads and what btnOk commits; adaugare and modificare come from
    ''' the template constructors, modificarevaloareimplicita from the three-argument one, and any
    ''' value can arrive through the op parameter of the four-argument one.
    ''' </summary>
    Enum enum_operatieCampDG
        adaugare
        modificare
        modificarevaloareimplicita
        editordg
    End Enum

#Region ".:Variabile:."

    ''' <summary>
    ''' The first constructor never assigns this, so it stays 0 in that path, where _codStructura
    ''' keys the queries instead.
    ''' </summary>
    Private _codSablonDG As Long
    Private _codStructura As Long
    Private _denumireCamp As String
    Private _tipOperatie As enum_operatieCampDG
    ''' <summary>
    ''' Filled by mysetup only in adaugare and modificare; the duplicate checks in verificaDenumire
    ''' and verificaSimbol query it, and they only do so in those same two modes.
    ''' </summary>
    Private _sursaLst As DataTable
    ''' <summary>
    ''' Symbol as it was loaded in modificare, passed as the old symbol when the change is saved.
    ''' </summary>
    Private _simbolCamp As String
    Private _tblTreeCapitole As DSDate.TreeViewSourceDataTable
    Private _codDevizGeneral As Long
#End Region

    ''' <summary>
    ''' Every constructor overwrites this with the newest form, and FormClosed sets it back to
    ''' Nothing, so getCurrentInstance returns Nothing once the dialog has closed.
    ''' </summary>
    Private Shared m_Instance As frmAddModifCampuriDG

    Public Shared Function getCurrentInstance() As frmAddModifCampuriDG
        Return m_Instance
    End Function


    ''' <summary>
    ''' The only constructor that takes the mode from its caller and sets _codStructura; it leaves
    ''' _codSablonDG at 0.
    ''' </summary>
    Public Sub New(ByVal codStructura As Long, _
                   ByVal codDevizGeneral As Long, _
                   ByVal denumire As String, _
                   ByVal op As enum_operatieCampDG)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        _codStructura = codStructura
        _tipOperatie = op
        _codDevizGeneral = codDevizGeneral
        _denumireCamp = denumire
        m_Instance = Me
    End Sub

    ''' <summary>
    ''' Add mode, where the field name stays Nothing; the queries turn it into "" through
    ''' If(_denumireCamp, "").
    ''' </summary>
    Public Sub New(ByVal codsablon As Long)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        _codSablonDG = codsablon
        _tipOperatie = enum_operatieCampDG.adaugare
        m_Instance = Me
    End Sub

    Public Sub New(ByVal codSablon As Long, ByVal denumire As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        _codSablonDG = codSablon
        _denumireCamp = denumire
        _tipOperatie = enum_operatieCampDG.modificare
        m_Instance = Me
    End Sub

    Public Sub New(ByVal codSablon As Long, ByVal codDevizGeneral As Long, ByVal denumire As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        _codSablonDG = codSablon
        _denumireCamp = denumire
        _codDevizGeneral = codDevizGeneral
        _tipOperatie = enum_operatieCampDG.modificarevaloareimplicita
        m_Instance = Me
    End Sub

    ''' <summary>
    ''' Rebuilds every control for the current mode; it runs on Load and again after each btnAdauga,
    ''' so the list and the duplicate checks see the field that was just added.
    ''' </summary>
    Private Sub mysetup()
        Select Case _tipOperatie
            Case enum_operatieCampDG.adaugare
                Dim strSQL As String

                ' Lists the template's fields, deduplicated by GROUP BY, plus its parameters typed
                ' as functie; Denumire is shown as name plus symbol in brackets, e.g. Total and T
                ' give "Total[T]", while Simbol is the list value.
                strSQL = "SELECT CDG.Denumire+'['+Simbol+']' AS Denumire, Simbol, Tip FROM CampuriDG CDG " & vbCrLf & _
                  " INNER JOIN StructuraSablonDevizGeneral SSDG ON CDG.codDevizGeneral = SSDG.codDevizGeneral " & vbCrLf & _
                  "WHERE SSDG.codSablonDevizGeneral = " & _codSablonDG & vbCrLf & _
                  "   AND CDG.Denumire <> 'Sumar'" & vbCrLf & _
                  "GROUP BY CDG.Denumire, CDG.Simbol, CDG.Tip" & vbCrLf & _
                  vbTab & "UNION ALL" & vbCrLf & _
                  "SELECT     Denumire + '[' + Simbol + ']' AS Denumire, Simbol, " & CInt(enum_TipCampDG.functie) & " AS Tip" & vbCrLf & _
                  "FROM         ParametriSablonDevizGeneral" & vbCrLf & "WHERE     (codSablonDevizGeneral = " & _codSablonDG & ")"

                ' A new table on every run, so rows from an earlier load do not stay behind after
                ' btnAdauga calls mysetup again.
                _sursaLst = New DataTable
                Dim da As New SqlDataAdapter(strSQL, utilDB.dataBaseConnectionString)
                da.Fill(_sursaLst)
                lstCampuri.DataSource = _sursaLst
                lstCampuri.DisplayMember = "Denumire"
                lstCampuri.ValueMember = "Simbol"

                ' Empties the inputs after an add, so the next field starts blank.
                txtDenumire.Text = ""
                txtSimbol.Text = ""
                txtFormula.Text = ""

            Case enum_operatieCampDG.modificare
                Dim strSQL As String

                ' Same list as in add mode, except that the field being edited is left out, so its
                ' own name and symbol never count as duplicates of themselves.
                strSQL = "SELECT CDG.Denumire+'['+Simbol+']' AS Denumire, Simbol, Tip FROM CampuriDG CDG " & vbCrLf & _
                  " INNER JOIN StructuraSablonDevizGeneral SSDG ON CDG.codDevizGeneral = SSDG.codDevizGeneral " & vbCrLf & _
                  "WHERE SSDG.codSablonDevizGeneral = " & _codSablonDG & " AND CDG.Denumire<>@denumire" & vbCrLf & _
                  "   AND CDG.Denumire <> 'Sumar'" & vbCrLf & _
                  "GROUP BY CDG.Denumire, CDG.Simbol, CDG.Tip" & vbCrLf & _
                  vbTab & "UNION ALL" & vbCrLf & _
                  "SELECT     Denumire + '[' + Simbol + ']' AS Denumire, Simbol, " & CInt(enum_TipCampDG.functie) & " AS Tip" & vbCrLf & _
                  "FROM         ParametriSablonDevizGeneral" & vbCrLf & "WHERE     (codSablonDevizGeneral = " & _codSablonDG & ")"

                _sursaLst = New DataTable
                Dim da As New SqlDataAdapter(strSQL, utilDB.dataBaseConnectionString)
                da.SelectCommand.Parameters.AddWithValue("@denumire", If(_denumireCamp, ""))
                da.Fill(_sursaLst)
                lstCampuri.DataSource = _sursaLst
                lstCampuri.DisplayMember = "Denumire"
                lstCampuri.ValueMember = "Simbol"

                '----------------------------------
                strSQL = "SELECT DISTINCT CDG.Denumire, CDG.Simbol, CDG.Tip FROM CampuriDG CDG " & vbCrLf & _
                  " INNER JOIN StructuraSablonDevizGeneral SSDG ON CDG.codDevizGeneral = SSDG.codDevizGeneral " & vbCrLf & _
                  "WHERE SSDG.codSablonDevizGeneral = " & _codSablonDG & " AND CDG.Denumire=@denumire" & vbCrLf & _
                  "GROUP BY CDG.Denumire, CDG.Simbol,CDG.Tip"

                ' A second query reads the edited field's own row; this command keeps its
                ' connection open by hand until the outer Finally.
                Dim cmd As New SqlCommand(strSQL, New SqlConnection(utilDB.dataBaseConnectionString))
                cmd.Parameters.AddWithValue("@denumire", If(_denumireCamp, ""))
                cmd.Connection.Open()
                Try
                    With cmd.ExecuteReader
                        Try
                            If .Read Then
                                txtDenumire.Text = .Item("Denumire").ToString
                                txtSimbol.Text = .Item("Simbol").ToString
                                _simbolCamp = .Item("Simbol").ToString

                                ' Tip chooses the matching radio button; any other value leaves
                                ' the radio buttons as the designer set them.
                                Select Case CInt(.Item("Tip"))
                                    Case enum_TipCampDG.bool
                                        rbtnBool.Checked = True
                                    Case enum_TipCampDG.editabil
                                        rbtnEditabil.Checked = True
                                    Case enum_TipCampDG.functie
                                        rbtnFunctie.Checked = True
                                End Select

                            End If
                        Finally
                            ' The reader is closed before ExecuteScalar runs on the same
                            ' connection, because a SqlConnection without multiple active result
                            ' sets allows only one open reader.
                            .Close()
                        End Try
                    End With

                    ' Only function-type fields load a stored formula; the command is reused, so
                    ' it keeps its @denumire parameter and its open connection.
                    If rbtnFunctie.Checked Then
                        strSQL = "SELECT DISTINCT ISNULL(CDG.Continut,'') FROM CampuriDG CDG " & vbCrLf & _
                          " INNER JOIN StructuraSablonDevizGeneral SSDG ON CDG.codDevizGeneral = SSDG.codDevizGeneral " & vbCrLf & _
                          "WHERE SSDG.codSablonDevizGeneral = " & _codSablonDG & " AND CDG.Denumire=@denumire" & vbCrLf & _
                          "GROUP BY CDG.Continut"
                        cmd.CommandText = strSQL
                        txtFormula.Text = cmd.ExecuteScalar.ToString
                    End If
                Finally
                    cmd.Connection.Close()
                End Try

                ' Hidden, so in this mode only OK saves the change.
                btnAdauga.Visible = False

            Case enum_operatieCampDG.modificarevaloareimplicita

                ' Reads the field's symbol and stored default value, with NULL read as an empty
                ' string, for one codDevizGeneral within the template.
                Dim strSQL As String = "SELECT Simbol, ISNULL(ValoareImplicita,'') AS ValoareImplicita " & vbCrLf & _
                    "FROM CampuriDG CDG INNER JOIN StructuraSablonDevizGeneral SSDG " & vbCrLf & _
                    "   ON CDG.codDevizGeneral = SSDG.codDevizGeneral " & vbCrLf & _
                    "WHERE CDG.codDevizGeneral = " & _codDevizGeneral & " AND CDG.denumire = @denumire" & vbCrLf & _
                    "   AND SSDG.codSablonDevizGeneral = " & _codSablonDG

                Dim cnString As New SqlConnection(utilDB.dataBaseConnectionString)
                Dim cmdStr As New SqlCommand(strSQL, cnString)
                cmdStr.Parameters.AddWithValue("@denumire", If(_denumireCamp, ""))
                cnString.Open()
                Try
                    With cmdStr.ExecuteReader
                        Try
                            If .Read Then
                                txtDenumire.Text = _denumireCamp
                                txtSimbol.Text = .Item("Simbol").ToString
                                txtFormula.Text = .Item("ValoareImplicita").ToString
                            End If
                        Finally
                            .Close()
                        End Try
                    End With
                Finally
                    cnString.Close()
                End Try

                '--initializare tree capitole
                strSQL = "SELECT Denumire FROM SablonDevizGeneral WHERE codSablonDevizGeneral = " & _codSablonDG
                ' The template's Denumire becomes the label of the tree's root row.
                Dim denumireCapitol As String = utilDB.executeScalar(strSQL, cnString).ToString

                strSQL = UtilDG.getSqlFillTreeSablonDevizGeneral(moduriEditare.Sablon, _codSablonDG)
                ' Leaves the current codDevizGeneral out of the tree; the text is simply appended,
                ' so the statement from UtilDG must end in a condition it can extend.
                strSQL &= " AND codDevizGeneral <> " & _codDevizGeneral

                Dim da As New SqlDataAdapter(strSQL, utilDB.dataBaseConnectionString)
                _tblTreeCapitole = New DSDate.TreeViewSourceDataTable
                _tblTreeCapitole.Clear()
                ' A hand-made root row carrying -1, matching codParinteTop below, so the tree has
                ' one top node with the template name; the node double-click handler skips it as
                ' level 0.
                _tblTreeCapitole.AddTreeViewSourceRow(CoduriParintiDevizGeneral.codParinteCapMari, -1, denumireCapitol, denumireCapitol, _
                                                      "Black", 26, 26, True, 0, "", True, 0, False, False, 0, "", 1, 1, 1, False, "", _
                                                      Today, Today, Today, False, 0D)
                ' Fill appends to the table after the root row, because Clear ran before
                ' AddTreeViewSourceRow.
                da.Fill(_tblTreeCapitole)

                trvCapitole.codParinteTop = -1
                trvCapitole.DataSource = _tblTreeCapitole
                '///////--
                txtDenumire.Enabled = False
                txtSimbol.Enabled = False
                ' Setting Checked raises the shared CheckedChanged handler, which recomputes which
                ' panels and boxes are enabled.
                rbtnEditabil.Checked = True

                grbFormula.Enabled = True

                btnAdauga.Visible = False
                ' The condition builder is not offered while editing a default value.
                btnFunctie.Enabled = False

            Case enum_operatieCampDG.editordg

                ' Edit mode for an investment structure: the field's Continut comes from
                ' CampuriDGStructura, keyed by structure and codDevizGeneral, and goes into
                ' txtFormula.
                Dim strSQL As String = "SELECT Simbol, ISNULL(Continut,'') AS Continut " & vbCrLf & _
                    "FROM CampuriDGStructura CDGS INNER JOIN DevizGeneralStructura DGS " & vbCrLf & _
                    "   ON CDGS.codDevizGeneral = DGS.codDevizGeneral AND " & vbCrLf & _
                    "   CDGS.codStructura = DGS.codStructura " & vbCrLf & _
                    "WHERE CDGS.codstructura = " & _codStructura & " AND CDGS.denumire = @denumire" & vbCrLf & _
                    "   AND CDGS.codDevizGeneral = " & _codDevizGeneral

                Dim cnString As New SqlConnection(utilDB.dataBaseConnectionString)
                Dim cmdStr As New SqlCommand(strSQL, cnString)
                cmdStr.Parameters.AddWithValue("@denumire", If(_denumireCamp, ""))
                cnString.Open()
                Try
                    With cmdStr.ExecuteReader
                        Try
                            If .Read Then
                                txtDenumire.Text = _denumireCamp
                                txtSimbol.Text = .Item("Simbol").ToString
                                txtFormula.Text = .Item("Continut").ToString
                            End If
                        Finally
                            .Close()
                        End Try
                    End With
                Finally
                    cnString.Close()
                End Try

                '--initializare tree capitole
                strSQL = "SELECT Denumire FROM Structura WHERE codStructura = " & _codStructura
                ' Same tree setup as in the template branch, but the root label comes from
                ' Structura and the tree statement is built for moduriEditare.Investitie.
                Dim denumireCapitol As String = utilDB.executeScalar(strSQL, cnString).ToString

                strSQL = UtilDG.getSqlFillTreeSablonDevizGeneral(moduriEditare.Investitie, _codStructura)
                strSQL &= " AND codDevizGeneral <> " & _codDevizGeneral

                Dim da As New SqlDataAdapter(strSQL, utilDB.dataBaseConnectionString)
                _tblTreeCapitole = New DSDate.TreeViewSourceDataTable
                _tblTreeCapitole.Clear()
                _tblTreeCapitole.AddTreeViewSourceRow(CoduriParintiDevizGeneral.codParinteCapMari, -1, denumireCapitol, denumireCapitol, _
                                                      "Black", 26, 26, True, 0, "", True, 0, False, False, 0, "", 1, 1, 1, False, "", _
                                                      Today, Today, Today, False, 0D)
                da.Fill(_tblTreeCapitole)

                trvCapitole.codParinteTop = -1
                trvCapitole.DataSource = _tblTreeCapitole
                '///////--
                txtDenumire.Enabled = False
                txtSimbol.Enabled = False
                rbtnEditabil.Checked = True

                grbFormula.Enabled = True

                btnAdauga.Visible = False
                btnFunctie.Enabled = False

        End Select
    End Sub

    Private Sub frmAddModifCampuriDG_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mysetup()
    End Sub

    ''' <summary>
    ''' Inserts text at the caret of txtFormula; e.g. with text "A+B", caret 2 and sir "[X]", the
    ''' result is "A+[X]B" with the caret at 5.
    ''' </summary>
    Public Sub introduSirInFormula(ByVal sir As String)
        Dim poz As Integer = txtFormula.SelectionStart
        txtFormula.Text = txtFormula.Text.Insert(poz, sir)
        ' Assigning Text moves the caret, so it is put back just after the inserted text to let
        ' consecutive inserts chain.
        txtFormula.SelectionStart = poz + sir.Length

    End Sub

    ''' <summary>
    ''' One handler for all digit, operator, point and parenthesis buttons; each inserts its own
    ''' caption.
    ''' </summary>
    Private Sub btn7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7.Click, _
                btn8.Click, btn9.Click, btn6.Click, btn5.Click, btn4.Click, btn3.Click, btn0.Click, _
                btn2.Click, btnPlus.Click, btnPunct.Click, btnInmultit.Click, btnImpartit.Click, btnMinus.Click, _
                btnParantezaInchisa.Click, btnParantezaDeschisa.Click, btn1.Click

        introduSirInFormula(CType(sender, Button).Text)
    End Sub

    ''' <summary>
    ''' Double-clicking a list entry puts its Simbol in brackets either into the open condition form
    ''' or into the formula.
    ''' </summary>
    Private Sub lstCampuri_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCampuri.DoubleClick
        If lstCampuri.SelectedValue Is Nothing Then Exit Sub
        ' While a condition form is open, only bool-type fields react, and the whole condition
        ' text is replaced rather than inserted into; other types are ignored.
        If frmAddConditie.IsInstanced Then
            Dim dr As DataRow = CType(lstCampuri.SelectedItem, DataRowView).Row
            If CType(dr("Tip"), Integer) = enum_TipCampDG.bool Then
                frmAddConditie.GetCurrentInstance.txtConditie.Text = "[" & lstCampuri.SelectedValue.ToString & "]"
                frmAddConditie.GetCurrentInstance.BringToFront()
                frmAddConditie.GetCurrentInstance.Focus()
            End If
        Else
            introduSirInFormula("[" & lstCampuri.SelectedValue.ToString & "]")
        End If
    End Sub

    ''' <summary>
    ''' Rejects a name that is empty after OptimizareStrForSql and, in adaugare and modificare, a
    ''' name already in _sursaLst; the other modes only check that it is not empty.
    ''' </summary>
    Private Function verificaDenumire() As Boolean

        If utilDB.OptimizareStrForSql(txtDenumire.Text, True) = "" Then
            err.SetError(txtDenumire, "Trebuie sa introduceti o denumire!")
            Return False
        Else
            Select Case _tipOperatie

                Case enum_operatieCampDG.adaugare, enum_operatieCampDG.modificare

                    Select Case _tipOperatie
                        Case enum_operatieCampDG.adaugare
                            ' The filter concatenates per row, so typing "Total" matches a row
                            ' with Simbol "T" only if its Denumire is "Total[T]"; DataTable.Select
                            ' compares without case unless CaseSensitive is set.
                            If _sursaLst.Select("Denumire='" & utilDB.OptimizareStrForSql(txtDenumire.Text, True) & "[' + Simbol + ']'").Length > 0 Then
                                err.SetError(txtDenumire, "Exista deja un camp cu aceasta denumire!")
                                Return False
                            End If
                        Case enum_operatieCampDG.modificare
                            ' An unchanged name, compared ignoring case, skips the duplicate
                            ' search, so a change in letter case alone is accepted.
                            If _denumireCamp.ToLower <> utilDB.OptimizareStrForSql(txtDenumire.Text, True).ToLower Then
                                If _sursaLst.Select("Denumire = '" & utilDB.OptimizareStrForSql(txtDenumire.Text, True) & "[' + Simbol + ']'").Length > 0 Then
                                    err.SetError(txtDenumire, "Exista deja un camp cu aceasta denumire!")
                                    Return False
                                End If
                            End If
                    End Select
            End Select
        End If

        ' An empty message clears the error icon left by an earlier failed check.
        err.SetError(txtDenumire, "")
        Return True
    End Function

    ''' <summary>
    ''' Same pattern as verificaDenumire, for the symbol, with case-sensitive matching.
    ''' </summary>
    Private Function verificaSimbol() As Boolean
        If utilDB.OptimizareStrForSql(txtSimbol.Text, True) = "" Then
            err.SetError(txtSimbol, "Trebuie sa introduceti un simbol!")
            Return False
        Else
            Select Case _tipOperatie

                Case enum_operatieCampDG.adaugare, enum_operatieCampDG.modificare

                    Select Case _tipOperatie
                        Case enum_operatieCampDG.adaugare
                            ' Case sensitivity is switched on for the lookup, so "t" and "T" count
                            ' as different symbols.
                            _sursaLst.CaseSensitive = True
                            If _sursaLst.Select("Simbol='" & utilDB.OptimizareStrForSql(txtSimbol.Text, True) & "'").Length > 0 Then
                                err.SetError(txtSimbol, "Acest simbol exista deja!")
                                Return False
                            End If
                            _sursaLst.CaseSensitive = False
                        Case enum_operatieCampDG.modificare
                            _sursaLst.CaseSensitive = True
                            ' Also skips rows whose Denumire equals the original field name; an
                            ' apostrophe in the name is doubled so the filter expression stays
                            ' valid.
                            If _sursaLst.Select("Simbol='" & utilDB.OptimizareStrForSql(txtSimbol.Text, True) & "' AND Denumire <> '" & If(_denumireCamp, "").Replace("'", "''") & "'").Length > 0 Then
                                err.SetError(txtSimbol, "Exista deja un camp cu acest simbol!")
                                Return False
                            End If
                    End Select
            End Select
        End If
        err.SetError(txtSimbol, "")
        Return True
    End Function

    ''' <summary>
    ''' Name and symbol must both pass before any formula check; each mode then either saves through
    ''' frmSabloaneDevizGeneral or only validates.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If verificaDenumire() Then
            If Not verificaSimbol() Then Exit Sub


            ' The formula is validated as a functie only when rbtnNeeditabil is checked; the last
            ' two modes validate it again below with their own rules.
            If rbtnNeeditabil.Checked Then
                If Not UtilDG.verificaContinutCampDG(_codSablonDG, txtSimbol.Text, txtFormula.Text, enum_TipCampDG.functie) Then
                    MessageBox.Show("Formula nu este valida!")
                    Exit Sub
                End If
            End If

            Select Case _tipOperatie

                Case enum_operatieCampDG.adaugare

                    ' Type and content default to functie with the typed formula; under
                    ' rbtnEditabil, rbtnBool gives bool with "Nu" and rbtnFctCap gives editabil
                    ' with "", while any other choice keeps the defaults.
                    Dim tipcamp As enum_TipCampDG = enum_TipCampDG.functie
                    Dim functie As String = txtFormula.Text
                    If rbtnEditabil.Checked Then
                        If rbtnBool.Checked Then
                            tipcamp = enum_TipCampDG.bool
                            functie = "Nu"
                        ElseIf rbtnFctCap.Checked Then
                            tipcamp = enum_TipCampDG.editabil
                            functie = ""
                        End If
                    End If


                    ' Passes the text boxes as typed, whereas btnAdauga passes them through
                    ' OptimizareStrForSql first.
                    frmSabloaneDevizGeneral.adaugaCamp(_codSablonDG, txtDenumire.Text, txtSimbol.Text, functie, tipcamp)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Case enum_operatieCampDG.modificare
                    Dim tipcamp As enum_TipCampDG = enum_TipCampDG.functie
                    Dim functie As String = txtFormula.Text
                    If rbtnEditabil.Checked Then
                        If rbtnBool.Checked Then
                            tipcamp = enum_TipCampDG.bool
                            functie = "Nu"
                        ElseIf rbtnFctCap.Checked Then
                            tipcamp = enum_TipCampDG.editabil
                            functie = ""
                        End If
                    End If

                    ' Both the original name and symbol and the edited ones are passed.
                    frmSabloaneDevizGeneral.modificareCamp(_codSablonDG, _denumireCamp, txtDenumire.Text, _simbolCamp, txtSimbol.Text, functie, tipcamp)
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case enum_operatieCampDG.modificarevaloareimplicita

                    ' Nothing is saved here; the OK result, which closes a modal dialog, and the
                    ' contents of the text boxes are all this mode leaves for the caller.
                    If Not UtilDG.verificaContinutCampDG(_codSablonDG, txtSimbol.Text, txtFormula.Text, enum_TipCampDG.editabil) Then
                        MessageBox.Show("Formula nu este valida!")
                        Exit Sub
                    End If

                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case enum_operatieCampDG.editordg
                    ' Validated against the structure instead of a template.
                    If Not UtilDG.verificaContinutCampDGInvestitie(_codStructura, txtSimbol.Text, txtFormula.Text, enum_TipCampDG.editabil) Then
                        MessageBox.Show("Formula nu este valida!")
                        Exit Sub
                    End If

                    Me.DialogResult = Windows.Forms.DialogResult.OK


            End Select
        End If
    End Sub

    ''' <summary>
    ''' Adds a field without closing the dialog; the button is visible only in adaugare.
    ''' </summary>
    Private Sub btnAdauga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdauga.Click

        If verificaDenumire() Then
            If Not verificaSimbol() Then Exit Sub

            If rbtnFunctie.Checked Then
                If Not UtilDG.verificaContinutCampDG(_codSablonDG, txtDenumire.Text, txtFormula.Text, enum_TipCampDG.functie) Then
                    MessageBox.Show("Formula nu este valida!")
                    Exit Sub
                End If
            End If

            Dim tipcamp As enum_TipCampDG = enum_TipCampDG.functie
            Dim functie As String = txtFormula.Text

            ' Maps the radio buttons differently from btnOk: rbtnBool gives bool with "Nu",
            ' otherwise rbtnEditabil gives editabil with "", and anything else stays functie with
            ' the formula.
            If rbtnBool.Checked Then
                tipcamp = enum_TipCampDG.bool
                functie = "Nu"
            ElseIf rbtnEditabil.Checked Then
                tipcamp = enum_TipCampDG.editabil
                functie = ""
            End If

            frmSabloaneDevizGeneral.adaugaCamp(_codSablonDG, utilDB.OptimizareStrForSql(txtDenumire.Text, True), utilDB.OptimizareStrForSql(txtSimbol.Text, True), functie, tipcamp)

            ' Reloads the list and clears the inputs, so the new field counts in the next
            ' duplicate check.
            mysetup()

        End If
    End Sub


    ''' <summary>
    ''' Shared by four radio buttons and raised both by the button that clears and by the one that
    ''' gets checked; it recomputes everything from the current state, so the second call gives the
    ''' same result.
    ''' </summary>
    Private Sub rbtnNeeditabil_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        rbtnEditabil.CheckedChanged, rbtnNeeditabil.CheckedChanged, rbtnBool.CheckedChanged, rbtnFctCap.CheckedChanged

        SplitContainer1.Panel1Collapsed = False
        SplitContainer1.Panel2Collapsed = True

        GroupBox5.Enabled = rbtnNeeditabil.Checked
        GroupBox6.Enabled = Not rbtnNeeditabil.Checked

        SplitContainer1.Enabled = rbtnNeeditabil.Checked
        ' The formula box and the calculator are usable only for rbtnFctCap or rbtnNeeditabil.
        txtFormula.Enabled = rbtnFctCap.Checked Or rbtnNeeditabil.Checked
        grbCalculator.Enabled = rbtnFctCap.Checked Or rbtnNeeditabil.Checked


    End Sub

    ''' <summary>
    ''' Opens the condition builder next to this dialog, but only if the template has at least one
    ''' bool field other than 'Sumar'.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFunctie.Click
        '---verificare daca exista cel putin un camp bifa
        Dim stringSql As String = "SELECT COUNT(*) FROM CampuriDG CDG INNER JOIN " & vbCrLf & _
            "   StructuraSablonDevizGeneral SSDG ON CDg.codDevizGeneral = SSDG.codDevizGeneral " & vbCrLf & "WHERE Tip = " & _
            CInt(enum_TipCampDG.bool) & " AND codSablonDevizGeneral = " & _codSablonDG & _
            vbCrLf & "   AND CDG.Denumire <> 'Sumar'"
        Dim cn As New SqlConnection(utilDB.dataBaseConnectionString)
        If CType(utilDB.executeScalar(stringSql, cn), Integer) = 0 Then
            MessageBox.Show("Nu poate fi folosit acest buton!" & vbCrLf & "Nu exista nici o coloana de tip Adevarat/Fals.", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' At most one condition form at a time; it opens modeless, 5 pixels right of this dialog
        ' at the same top, and stays on top.
        If Not frmAddConditie.IsInstanced Then
            Dim frmAddCndForm As New frmAddConditie(_codSablonDG)
            frmAddCndForm.Left = Me.Bounds.Right + 5
            frmAddCndForm.Top = Me.Top
            frmAddCndForm.TopMost = True
            frmAddCndForm.Show()
        End If


    End Sub

    ''' <summary>
    ''' Lets getCurrentInstance report that no dialog is open.
    ''' </summary>
    Private Sub frmAddModifCampuriDG_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        m_Instance = Nothing
    End Sub

    ''' <summary>
    ''' The debugger steps over this handler; the value returned by IsInstanced is not used.
    ''' </summary>
    <DebuggerStepThrough()> _
    Private Sub frmAddModifCampuriDG_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        frmAddConditie.IsInstanced()


    End Sub

    Private Sub trvCapitole_NodeMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles trvCapitole.NodeMouseDoubleClick
        If trvCapitole.SelectedNode Is Nothing Then Exit Sub
        ' Level 0 is the root row added in mysetup, which has no StrPozitie to insert.
        If trvCapitole.SelectedNode.Level = 0 Then Exit Sub
        ' Reads StrPozitie from the DataRow behind the node and inserts it into the formula in
        ' brackets.
        Dim pozitie As String = CType(trvCapitole.SelectedDataSourceNode.DataSource, DataRow).Item("StrPozitie").ToString
        '---introdu numele pozitiei

        introduSirInFormula("[" & pozitie & "]")

    End Sub

End Class
