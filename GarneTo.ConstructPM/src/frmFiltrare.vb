' Lets the user build a single filter condition, in DataTable filter-expression syntax, from a
' field, an operator and a value. The constructor keeps the dataset and fills the field combo with
' fixed activity fields plus every used custom field from Campuri, each tagged with a kind code.
' Changing the field swaps between the date picker and a value combo prefilled with that field's
' distinct values from Activitate. OK validates the value for the field's kind, stores the
' expression in Filtru and closes the dialog with OK, so callers read Filtru only after an OK
' result.
Imports GarneTo.PMClase
Public Class frmFiltrare

    Private _listaCampuri As List(Of ComboItem)
    Private _ds As PMDatasets.pmDataSet
    ''' <summary>
    ''' Stays Nothing until OK passes validation, and keeps its last value when validation fails.
    ''' </summary>
    Private _filtru As String

    ''' <summary>
    ''' The dataset must already hold the Campuri and Activitate tables, because the combo setup
    ''' reads both.
    ''' </summary>
    Public Sub New(ByRef ds As PMDatasets.pmDataSet)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _ds = ds
        IncarcaCampuriInCombo()
    End Sub

    Public ReadOnly Property Filtru() As String
        Get
            Return _filtru
        End Get
    End Property

    ''' <summary>
    ''' Kind codes are 1 integer, 2 decimal, 3 date, 4 text quoted as a literal, 5 contains-match.
    ''' </summary>
    Private Sub IncarcaCampuriInCombo()
        _listaCampuri = New List(Of ComboItem)
        Dim item As ComboItem
        item = New ComboItem("procentIncheiat", "Procent realizat", 1)
        _listaCampuri.Add(item)
        item = New ComboItem("nrechipe", "Numar echipe", 1)
        _listaCampuri.Add(item)
        item = New ComboItem("durata", "Durata", 1)
        _listaCampuri.Add(item)
        item = New ComboItem("simbolActivitate", "Simbol activitate", 4)
        _listaCampuri.Add(item)
        item = New ComboItem("denumire", "Denumire activitate", 5)
        _listaCampuri.Add(item)
        item = New ComboItem("dataInceput", "Data inceput", 3)
        _listaCampuri.Add(item)
        item = New ComboItem("dataSfarsit", "Data sfarsit", 3)
        _listaCampuri.Add(item)

        Dim i As Integer
        Dim c As PMDatasets.pmDataSet.CampuriRow
        For Each c In _ds.Campuri.Select("utilizat=True")
            ' A prefix matching no case leaves i at the previous row's code, or 0 for the first
            ' row. Names starting with "nume" get kind 2, decimal.
            Select Case c.denumire.Substring(0, 4)
                Case "data"
                    i = 3
                Case "text"
                    i = 4
                Case "nume"
                    i = 2
            End Select
            item = New ComboItem(c.denumire, c.header, i)
            _listaCampuri.Add(item)
        Next

        cmbCamp.ValueMember = "ValueMember"
        cmbCamp.DisplayMember = "DisplayMember"
        ' DataSource is set last, after the member names, so that the bound items show header text
        ' and yield the column name as value.
        cmbCamp.DataSource = _listaCampuri
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim camp As ComboItem
        camp = CType(cmbCamp.SelectedItem, ComboItem)

        ' The operator is required only while its combo is enabled; kind 5 disables it because it
        ' always uses like.
        If cmbOper.SelectedItem Is Nothing AndAlso cmbOper.Enabled = True Then
            MessageBox.Show("Selectati un operator din lista", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Select Case CType(camp.TagMember, Integer)
            Case 1
                If Not Utils.EsteIntreg(cmbValoare.Text) Then
                    MessageBox.Show("Introduceti un numar intreg.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                ' For example, field durata, operator ">" and value "12" give "durata>12".
                _filtru = camp.ValueMember.ToString & cmbOper.Text & CInt(cmbValoare.Text).ToString
            Case 2
                If Not IsNumeric(cmbValoare.Text) Then
                    Me.ErrorProvider1.SetError(Me.cmbValoare, "Introduceti un numar!")
                    Exit Sub
                Else
                    Me.ErrorProvider1.SetError(Me.cmbValoare, "")
                End If
                _filtru = camp.ValueMember.ToString & cmbOper.Text & Utils.DecimalToString(CDec(cmbValoare.Text))
            Case 3
                ' The value comes from dtpData, not cmbValoare, and is wrapped in # as the
                ' expression syntax requires for dates.
                _filtru = camp.ValueMember.ToString & cmbOper.Text & "#" & Utils.DateToString(dtpData.Value) & "#"
            Case 4
                ' Single quotes are doubled so the literal stays closed, so O'Neil becomes
                ' 'O''Neil'.
                _filtru = camp.ValueMember.ToString & cmbOper.Text & "'" & cmbValoare.Text.Trim.Replace("'", "''") & "'"
            Case 5
                ' The chosen operator is ignored, so "zid" gives "denumire like '%zid%'". Unlike
                ' kind 4, the text is not trimmed.
                _filtru = camp.ValueMember.ToString & " like '%" & cmbValoare.Text.Replace("'", "''") & "%'"
        End Select

        ' Setting DialogResult closes the modal form. Every failed check exits earlier, which
        ' keeps it open.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub cmbCamp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCamp.SelectedIndexChanged
        Dim camp As ComboItem
        camp = CType(cmbCamp.SelectedItem, ComboItem)

        ' Date fields take their value from the picker, so the value combo is hidden.
        If CType(camp.TagMember, Integer) = 3 Then
            dtpData.Visible = True
            cmbValoare.Visible = False
            cmbOper.Enabled = True
        ElseIf CType(camp.TagMember, Integer) = 5 Then ' denumire activitate
            cmbOper.Enabled = False
            cmbValoare.Items.Clear()
            Dim o As Object
            ' Distinct values of the column in Activitate are offered as suggestions, but any
            ' typed text is still accepted.
            For Each o In DBUtils.Distinct(_ds.Activitate, camp.ValueMember).Values
                cmbValoare.Items.Add(CStr(o))
            Next
            dtpData.Visible = False
            cmbValoare.Visible = True
        Else
            cmbValoare.Items.Clear()
            cmbOper.Enabled = True
            Dim o As Object
            For Each o In DBUtils.Distinct(_ds.Activitate, camp.ValueMember).Values
                cmbValoare.Items.Add(CStr(o))
            Next
            dtpData.Visible = False
            cmbValoare.Visible = True
        End If
    End Sub
End Class
