''' <summary>
''' Lets the user build a row filter for one column, starting from the single value held in
''' _valoareFiltru. Instances come only from getInstance, since the constructor is private. Loading
''' the form starts timer1, whose first tick runs Init once to choose the numeric or the text panel
''' and copy the value into that panel's text boxes. Each text box edit writes two Tags: the radio
''' button gets the filter expression and the text box gets a readable form. getRowFilterPrivat and
''' getRowFilterPublic then return one or the other for whichever radio button is checked.
''' </summary>
Public Class frmFiltruStringDecimal
    ''' <summary>
    ''' Starting value. Only its ToString() is used, in Init, so it must not be Nothing by the time
    ''' the timer fires.
    ''' </summary>
    Dim _valoareFiltru As Object
    ''' <summary>
    ''' Column name put verbatim at the start of every expression and description built by the
    ''' TextChanged handlers.
    ''' </summary>
    Dim _numeColoanaModificare As String
    Private Sub New(ByVal valoareFiltru As Object, ByVal numeColoanaModificare As String, ByVal NumeColoanaAfisare As String)
        Me.InitializeComponent()

        _valoareFiltru = valoareFiltru
        _numeColoanaModificare = numeColoanaModificare
        Me.grbFiltru.Text = NumeColoanaAfisare
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie


        ' All eight text boxes get the editable background, whether or not their panel is shown
        ' later by Init.
        txtMaiMicDecat.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtMaiMicSauEgalDecat.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtEgalCu.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtMaiMareSauEgalDecat.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtMaiMareDecat.BackColor = SetariFormatare.CuloareFundalTabeleEditabil

        txtIncepeCu.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtIncepeCuSiContine.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtContine.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
    End Sub

    ''' <summary>
    ''' The only way to create the form; it passes the arguments straight to the private
    ''' constructor.
    ''' </summary>
    Public Shared Function getInstance(ByVal valoareFiltru As Object, ByVal numeColoanaModificare As String, ByVal NumeColoanaAfisare As String) As frmFiltruStringDecimal
        Return New frmFiltruStringDecimal(valoareFiltru, numeColoanaModificare, NumeColoanaAfisare)
    End Function

    ''' <summary>
    ''' Returns the Tag of the first checked radio button, in the order listed. Only the TextChanged
    ''' handlers write these Tags, so the result is the last value that passed their checks. With no
    ''' button checked it returns the literal "TRUE".
    ''' </summary>
    Public Function getRowFilterPrivat() As String
        If rbtMaiMicDecat.Checked = True Then Return rbtMaiMicDecat.Tag.ToString()
        If rbtMaiMicSauEgalDecat.Checked = True Then Return rbtMaiMicSauEgalDecat.Tag.ToString()
        If rbtEgalCu.Checked = True Then Return rbtEgalCu.Tag.ToString()
        If rbtMaiMareSauEgalDecat.Checked = True Then Return rbtMaiMareSauEgalDecat.Tag.ToString()
        If rbtMaiMareDecat.Checked = True Then Return rbtMaiMareDecat.Tag.ToString()

        If rbtIncepeCu.Checked = True Then Return rbtIncepeCu.Tag.ToString()
        If rbtIncepeCuSiContine.Checked = True Then Return rbtIncepeCuSiContine.Tag.ToString()
        If rbtContine.Checked = True Then Return rbtContine.Tag.ToString()
        Return "TRUE"
    End Function

    ''' <summary>
    ''' Chooses the button the same way as getRowFilterPrivat but reads the matching text box Tag.
    ''' For the numeric options this equals the expression; for the text options it is a description
    ''' such as Nume contine 'abc'.
    ''' </summary>
    Public Function getRowFilterPublic() As String
        If rbtMaiMicDecat.Checked = True Then Return txtMaiMicDecat.Tag.ToString()
        If rbtMaiMicSauEgalDecat.Checked = True Then Return txtMaiMicSauEgalDecat.Tag.ToString()
        If rbtEgalCu.Checked = True Then Return txtEgalCu.Tag.ToString()
        If rbtMaiMareSauEgalDecat.Checked = True Then Return txtMaiMareSauEgalDecat.Tag.ToString()
        If rbtMaiMareDecat.Checked = True Then Return txtMaiMareDecat.Tag.ToString()

        If rbtIncepeCu.Checked = True Then Return txtIncepeCu.Tag.ToString()
        If rbtIncepeCuSiContine.Checked = True Then Return txtIncepeCuSiContine.Tag.ToString()
        If rbtContine.Checked = True Then Return txtContine.Tag.ToString()
        Return "TRUE"
    End Function
#Region "Init"
    Private Sub frmFiltruStringDecimal_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Init is not called here; the timer defers it to its first tick.
        timer1.Enabled = True
    End Sub

    Private Sub timer1_Tick(sender As Object, e As EventArgs) Handles timer1.Tick
        ' Disabled before Init so that Init runs only once per load.
        timer1.Enabled = False
        Me.Init()
    End Sub

    Private Sub Init()
        Dim val As String = ""
        Dim valNumeric As Decimal = 0
        Dim esteNumeric As Boolean = False
        ' Parses with the current culture, unlike valoareNumerica, which turns commas into points
        ' and then parses with the invariant culture.
        If Decimal.TryParse(_valoareFiltru.ToString(), valNumeric) = True Then
            esteNumeric = True
            val = _valoareFiltru.ToString()
        Else
            esteNumeric = False
            ' Text values keep only their first word: "  Ion Popescu " trims to "Ion Popescu" and
            ' splits to "Ion".
            val = _valoareFiltru.ToString().Trim().Split(" "c)(0)
        End If

        ' Init enables only the buttons of the panel it shows and never touches the other group.
        If esteNumeric = False Then
            rbtContine.Enabled = Not esteNumeric
            ' Assigning Text runs txtContine_TextChanged when the new text differs from the old,
            ' and that handler fills both Tags for this option.
            txtContine.Text = val

            rbtIncepeCuSiContine.Enabled = Not esteNumeric
            txtIncepeCuSiContine.Text = val

            rbtIncepeCu.Enabled = Not esteNumeric
            txtIncepeCu.Text = val

            Me.pnlValoriNumerice.Visible = False
            Me.pnlValoriString.Visible = True
        End If

        If esteNumeric = True Then
            rbtMaiMicDecat.Enabled = esteNumeric
            ' Each assignment runs that box's TextChanged handler, so the numeric Tags are built
            ' from val through valoareNumerica. A value that the current culture accepts but
            ' valoareNumerica rejects leaves those Tags unchanged.
            txtMaiMicDecat.Text = val

            rbtMaiMicSauEgalDecat.Enabled = esteNumeric
            txtMaiMicSauEgalDecat.Text = val

            rbtEgalCu.Enabled = esteNumeric
            txtEgalCu.Text = val

            rbtMaiMareSauEgalDecat.Enabled = esteNumeric
            txtMaiMareSauEgalDecat.Text = val

            rbtMaiMareDecat.Enabled = esteNumeric
            txtMaiMareDecat.Text = val

            Me.pnlValoriNumerice.Visible = True
            Me.pnlValoriString.Visible = False
        End If
    End Sub
#End Region
#Region "RadioButton-uri si textbox-uri"
    Private Sub rbtMaiMicDecat_CheckedChanged(sender As Object, e As EventArgs) Handles rbtMaiMicDecat.CheckedChanged
        ' Only the text box of the checked option can be edited, and unchecking a button disables
        ' its box again.
        txtMaiMicDecat.Enabled = rbtMaiMicDecat.Checked
    End Sub

    ''' <summary>
    ''' The comma becomes a point because filter expressions use a point as the decimal
    ''' separator: "12,5" gives "12.5". Text that is not a number gives Nothing.
    ''' </summary>
    Private Shared Function valoareNumerica(ByVal text As String) As String
        Dim valoare As Decimal
        ' Because commas are already points, a thousands-grouped "1,234.5" becomes "1.234.5",
        ' which fails to parse and gives Nothing.
        If Decimal.TryParse(text.Replace(","c, "."c), Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, valoare) = False Then Return Nothing
        ' Invariant formatting always writes a point, so the result can be put straight into the
        ' expression.
        Return valoare.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Sub txtMaiMicDecat_TextChanged(sender As Object, e As EventArgs) Handles txtMaiMicDecat.TextChanged
        ' Numeric text goes in unquoted: "12,5" gives "Col < 12.5". Text that is not numeric keeps
        ' the last valid filter.
        Dim valoareText As String = valoareNumerica(txtMaiMicDecat.Text)
        If valoareText Is Nothing Then Return
        rbtMaiMicDecat.Tag = _numeColoanaModificare + " < " + valoareText
        txtMaiMicDecat.Tag = _numeColoanaModificare + " < " + valoareText
    End Sub

#Region "Merge"
    Private Sub rbtMaiMicSauEgalDecat_CheckedChanged(sender As Object, e As EventArgs) Handles rbtMaiMicSauEgalDecat.CheckedChanged
        txtMaiMicSauEgalDecat.Enabled = rbtMaiMicSauEgalDecat.Checked
    End Sub

    Private Sub txtMaiMicSauEgalDecat_TextChanged(sender As Object, e As EventArgs) Handles txtMaiMicSauEgalDecat.TextChanged
        Dim valoareText As String = valoareNumerica(txtMaiMicSauEgalDecat.Text)
        If valoareText Is Nothing Then Return
        ' Follows the txtMaiMicDecat_TextChanged pattern with <=, and both Tags get the same text.
        rbtMaiMicSauEgalDecat.Tag = _numeColoanaModificare + " <= " + valoareText
        txtMaiMicSauEgalDecat.Tag = _numeColoanaModificare + " <= " + valoareText
    End Sub
#End Region

    Private Sub rbtEgalCu_CheckedChanged(sender As Object, e As EventArgs) Handles rbtEgalCu.CheckedChanged
        txtEgalCu.Enabled = rbtEgalCu.Checked
    End Sub

    Private Sub txtEgalCu_TextChanged(sender As Object, e As EventArgs) Handles txtEgalCu.TextChanged
        Dim valoareText As String = valoareNumerica(txtEgalCu.Text)
        If valoareText Is Nothing Then Return
        ' Equality uses the invariant number, so "7,0" gives "Col = 7.0".
        rbtEgalCu.Tag = _numeColoanaModificare + " = " + valoareText
        txtEgalCu.Tag = _numeColoanaModificare + " = " + valoareText
    End Sub

#Region "Merge"
    Private Sub rbtMaiMareSauEgalDecat_CheckedChanged(sender As Object, e As EventArgs) Handles rbtMaiMareSauEgalDecat.CheckedChanged
        txtMaiMareSauEgalDecat.Enabled = rbtMaiMareSauEgalDecat.Checked
    End Sub

    Private Sub txtMaiMareSauEgalDecat_TextChanged(sender As Object, e As EventArgs) Handles txtMaiMareSauEgalDecat.TextChanged
        Dim valoareText As String = valoareNumerica(txtMaiMareSauEgalDecat.Text)
        If valoareText Is Nothing Then Return
        ' Follows the same pattern with >=.
        rbtMaiMareSauEgalDecat.Tag = _numeColoanaModificare + " >= " + valoareText
        txtMaiMareSauEgalDecat.Tag = _numeColoanaModificare + " >= " + valoareText
    End Sub
#End Region

    Private Sub rbtMaiMareDecat_CheckedChanged(sender As Object, e As EventArgs) Handles rbtMaiMareDecat.CheckedChanged
        txtMaiMareDecat.Enabled = rbtMaiMareDecat.Checked
    End Sub

    Private Sub txtMaiMareDecat_TextChanged(sender As Object, e As EventArgs) Handles txtMaiMareDecat.TextChanged
        Dim valoareText As String = valoareNumerica(txtMaiMareDecat.Text)
        If valoareText Is Nothing Then Return
        ' Follows the same pattern with >.
        rbtMaiMareDecat.Tag = _numeColoanaModificare + " > " + valoareText
        txtMaiMareDecat.Tag = _numeColoanaModificare + " > " + valoareText
    End Sub

    Private Sub rbtIncepeCu_CheckedChanged(sender As Object, e As EventArgs) Handles rbtIncepeCu.CheckedChanged
        txtIncepeCu.Enabled = rbtIncepeCu.Checked
    End Sub

    Private Sub txtIncepeCu_TextChanged(sender As Object, e As EventArgs) Handles txtIncepeCu.TextChanged
        ' Apostrophes are doubled only in the expression: "O'Neil" gives TRIM(Col) LIKE
        ' 'O''Neil%', while the description keeps O'Neil. TRIM on the column lets stored values
        ' with surrounding spaces still match the prefix.
        rbtIncepeCu.Tag = "TRIM(" + _numeColoanaModificare + ") LIKE '" + txtIncepeCu.Text.Replace("'", "''") + "%'"
        txtIncepeCu.Tag = _numeColoanaModificare + " incepe cu " + "'" + txtIncepeCu.Text + "'"
    End Sub

    Private Sub rbtIncepeCuSiContine_CheckedChanged(sender As Object, e As EventArgs) Handles rbtIncepeCuSiContine.CheckedChanged
        txtIncepeCuSiContine.Enabled = rbtIncepeCuSiContine.Checked
    End Sub

    Private Sub txtIncepeCuSiContine_TextChanged(sender As Object, e As EventArgs) Handles txtIncepeCuSiContine.TextChanged
        ' The expression uses the same prefix pattern as txtIncepeCu_TextChanged; only the
        ' description text differs.
        rbtIncepeCuSiContine.Tag = "TRIM(" + _numeColoanaModificare + ") LIKE '" + txtIncepeCuSiContine.Text.Replace("'", "''") + "%'"
        txtIncepeCuSiContine.Tag = _numeColoanaModificare + " incepe cu si contine " + "'" + txtIncepeCuSiContine.Text + "'"
    End Sub

    Private Sub rbtContine_CheckedChanged(sender As Object, e As EventArgs) Handles rbtContine.CheckedChanged
        txtContine.Enabled = rbtContine.Checked
    End Sub

    Private Sub txtContine_TextChanged(sender As Object, e As EventArgs) Handles txtContine.TextChanged
        ' Wildcards on both sides match the text anywhere in the trimmed column value. Text boxes
        ' are never checked here, so any input, even non-numeric, updates both Tags.
        rbtContine.Tag = "TRIM(" + _numeColoanaModificare + ") LIKE '%" + txtContine.Text.Replace("'", "''") + "%'"
        txtContine.Tag = _numeColoanaModificare + " contine " + "'" + txtContine.Text + "'"
    End Sub
#End Region
End Class
