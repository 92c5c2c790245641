' Small modal picker that asks for one value whose kind is set by the integer passed to New: a
' date (1), free text (2), a currency name (3), a dictionary entry (9) or a recapitulation (10).
' The constructor shows only the group box for that kind. Tip 9 fills its list right away, while
' tip 10 fills its list in Shown. OK copies the matching control's value into the fields behind
' Textul, DataVal and Value, which the caller reads after the dialog returns. For tip 10, the
' caller sets the two public attached-recapitulation fields before showing the form.
Imports GarneTo.Utilitare

Public Class frmSelectConfigConsult
    Dim _text As String
    Dim _data As Date
    ''' <summary>
    ''' Kind code from New. The constructor, btnOk_Click, Shown and the TextChanged handler all
    ''' branch on it; any other code leaves the groups as designed, and OK reads nothing.
    ''' </summary>
    Dim _tip As Integer
    Dim _value As Long
    Dim adapDictionar As New dsConfigurareTableAdapters.DictionarTableAdapter
    Dim dsConf As New dsConfigurare()
    ''' <summary>
    ''' Code of the recapitulation already attached. Shown preselects it and adds it to the list
    ''' when the loaded table lacks it; zero matches the placeholder row.
    ''' </summary>
    Public _codRecapitulatieAtasataDeja As Long
    Public _denumireRecapitulatieAtasataDeja As String
    ''' <summary>The tipvaloare of New that opens the window on a group; 10 shows the recapitulation choice.</summary>
    Public Enum PaginaInitiala As Integer
        Recapitulatii = 10
    End Enum
    Property Textul() As String
        Get
            Return _text
        End Get
        Set(ByVal Value As String)
            ' An empty string is not stored: _text keeps its previous value and the error icon
            ' appears on the text box.
            If Value.Length <> 0 Then
                _text = Value
            Else
                Me.err.SetError(Me.txtValoare, "Trebuie sa introduceti o valoare")
            End If
        End Set
    End Property
    Property DataVal() As Date
        Get
            Return _data
        End Get
        Set(ByVal Value As Date)
            _data = Value
        End Set
    End Property
    Property Value() As Long
        Get
            Return _value
        End Get
        Set(ByVal value As Long)
            _value = value
        End Set
    End Property
    Public Sub New(ByVal tipvaloare As Integer)

        _tip = tipvaloare
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.txtValoare.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        If Me._tip = 2 Or tipvaloare = 3 Then
            Me.grpText.Enabled = True
            Me.grpText.Visible = True
            Me.grpData.SendToBack()
            Me.grpData.Enabled = False
            Me.grpData.Visible = False
        ElseIf Me._tip = 1 Then
            Me.grpData.Enabled = True
            Me.grpData.Visible = True
            Me.grpText.SendToBack()
            Me.grpText.Enabled = False
            Me.grpText.Visible = False
        ElseIf Me._tip = 9 Then
            Me.grpData.Enabled = False
            Me.grpData.Visible = False
            Me.grpText.SendToBack()
            Me.grpText.Enabled = False
            Me.grpText.Visible = False
            Me.grpDictionar.Enabled = True
            Me.grpDictionar.Visible = True
            ' Dictionary rows are loaded here, before the form appears, so the combo already has
            ' entries when shown.
            adapDictionar.Fill(dsConf.Dictionar)
            cmbDictionar.DataSource = dsConf.Dictionar
        ElseIf Me._tip = 10 Then
            Me.grpData.Enabled = False
            Me.grpData.Visible = False
            Me.grpText.SendToBack()
            Me.grpText.Enabled = False
            Me.grpText.Visible = False
            Me.grpDictionar.Enabled = False
            Me.grpDictionar.Visible = False
            Me.grpRecapitulatia.Visible = True
            Me.grpRecapitulatia.Enabled = True
        End If
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If _tip = 2 Or _tip = 3 Then
            _text = txtValoare.Text
        ElseIf _tip = 1 Then
            _data = dtpSelectData.Value
        ElseIf _tip = 9 Then
            ' SelectedValue is Nothing when nothing is selected, for example when the list is
            ' empty; the dialog then stays open.
            If cmbDictionar.SelectedValue Is Nothing Then
                Me.err.SetError(Me.cmbDictionar, "Trebuie sa alegeti un dictionar!")
                Me.DialogResult = DialogResult.None
                Exit Sub
            Else
                _text = cmbDictionar.Text
                ' SelectedValue comes from the combo's value column and is converted to Long,
                ' while Text is the name shown.
                _value = CLng(cmbDictionar.SelectedValue)
            End If
        ElseIf _tip = 10 Then
            If cmbRecapitulatia.SelectedValue Is Nothing Then
                Me.err.SetError(Me.cmbRecapitulatia, "Trebuie sa alegeti o recapitulatie!")
                Me.DialogResult = DialogResult.None
                Exit Sub
            Else
                _text = cmbRecapitulatia.Text
                _value = CLng(cmbRecapitulatia.SelectedValue)
            End If
        End If
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel disposes the form without copying anything, so the fields keep whatever they held
        ' before.
        Me.Dispose()
    End Sub

    Private Sub frmSelectConfigConsult_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub frmSelectConfigConsult_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Me._tip = 10 Then
            Dim strSQL As String = "SELECT     Recapitulatii.codRecapitulatie, Recapitulatii.Denumire " & _
           "           FROM Recapitulatii"

            utilDB.FillDataTable(strSQL, dsConf.Recapitulatii)
            Dim drNoRecapitulatia As dsConfigurare.RecapitulatiiRow = _
             dsConf.Recapitulatii.NewRecapitulatiiRow
            drNoRecapitulatia.CodRecapitulatie = 0
            drNoRecapitulatia.Denumire = "[Recapitulatie Neatasata]"

            ' The placeholder with code 0 is inserted first, so the list always offers the
            ' not-attached choice at the top.
            dsConf.Recapitulatii.Rows.InsertAt(drNoRecapitulatia, 0)

            ' Lookup is by primary key. Example: an attached code 57 absent from the table gives
            ' the order placeholder, the name with " [atasat]" (57), then the loaded rows. An
            ' attached code 0 finds the placeholder and adds nothing, which avoids a duplicate
            ' key.
            If IsNothing(dsConf.Recapitulatii.FindByCodRecapitulatie(_codRecapitulatieAtasataDeja)) Then
                Dim drSpecificRecapitulatia As dsConfigurare.RecapitulatiiRow = _
                    dsConf.Recapitulatii.NewRecapitulatiiRow
                drSpecificRecapitulatia.CodRecapitulatie = _codRecapitulatieAtasataDeja
                drSpecificRecapitulatia.Denumire = _denumireRecapitulatieAtasataDeja & " [atasat]"

                dsConf.Recapitulatii.Rows.InsertAt(drSpecificRecapitulatia, 1)


            End If
            Me.cmbRecapitulatia.DataSource = Me.dsConf.Recapitulatii
            Me.cmbRecapitulatia.DisplayMember = Me.dsConf.Recapitulatii.DenumireColumn.ColumnName
            Me.cmbRecapitulatia.ValueMember = Me.dsConf.Recapitulatii.CodRecapitulatieColumn.ColumnName
            ' Set after DisplayMember and ValueMember so the code is matched against the value
            ' column; the check above guarantees a row with this code exists.
            Me.cmbRecapitulatia.SelectedValue = Me._codRecapitulatieAtasataDeja

        End If
    End Sub

    Private Sub VerificaTextMoneda(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValoare.TextChanged
        ' Only the currency kind is normalized. Any edit becomes "euro" when the text starts with
        ' e or E, otherwise "lei"; for example, typing "x" yields "lei".
        If _tip = 3 Then
            If Me.txtValoare.Text.ToLower.StartsWith("e") Then
                Me.txtValoare.Text = "euro"
            Else
                Me.txtValoare.Text = "lei"
            End If
        End If
    End Sub
End Class
