' A dialog that adds a new resource or edits an existing one in the shared pmDataSet's Resursa
' table. The constructor chosen sets the mode: the first leaves res empty with modific False, and
' the second loads res by id with modific True. The Load handler copies res into the fields when
' it exists. Saving validates the input, writes the fields into res and calls Save, then fills the
' Explicatie text column from each row's tip. The caller reads the saved resource through
' ResursaSel.
Imports GarneTo.PMDatasets
Imports GarneTo.PMClase

Public Class frmResursa
    ''' <summary>
    ''' Holds the resource being edited; in add mode every save creates a fresh Resursa, so
    ''' ResursaSel returns the last one saved.
    ''' </summary>
    Dim res As Resursa
    Dim ds As pmDataSet
    Dim modific As Boolean = False

    Public Sub New(ByRef dset As pmDataSet)
        MyBase.New()
        '
        ' This call is required by the Windows Form Designer.
        '
        InitializeComponent()
        ds = dset
        Me.Text = "Adaugare resursa"
        modific = False
        cmbUM.Items.Clear()
        Dim lista As Hashtable
        Dim key As Object
        ' The unit list holds the distinct "um" values of existing resources, but a new unit can
        ' still be typed, since Validare checks only cmbUM.Text.
        lista = DBUtils.Distinct(dset.Resursa, "um", "'")
        For Each key In lista.Keys
            cmbUM.Items.Add(CStr(lista(key)))
        Next
        ' TextBox1 holds CodWindoc and starts at 0 for a new resource.
        TextBox1.Text = "0"

    End Sub

    Public Sub New(ByRef dset As pmDataSet, ByVal id As Integer, ByVal blochezUM As Boolean)
        MyBase.New()
        '
        ' This call is required by the Windows Form Designer.
        '
        InitializeComponent()
        ' When blochezUM is True the unit of an existing resource cannot be changed.
        cmbUM.Enabled = Not blochezUM
        ' Hidden in edit mode because saving an edit always closes the dialog.
        cbOpen.Visible = False
        ds = dset
        Dim lista As Hashtable
        Dim key As Object
        res = Resursa.GetResursa(id, 99, True, ds.Resursa)
        Me.Text = "Modificare resursa"
        modific = True
        cmbUM.Items.Clear()
        lista = DBUtils.Distinct(dset.Resursa, "um", "'")
        For Each key In lista.Keys
            cmbUM.Items.Add(CStr(lista(key)))
        Next
        cmbUM.Text = res.UM
        TextBox1.Text = res.CodWindoc.ToString
    End Sub

    Public ReadOnly Property ResursaSel() As Resursa
        Get
            Return res
        End Get
    End Property

    Private Sub frmResursa_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not res Is Nothing Then
            Me.txtDenumire.Text = res.Denumire.ToString
            Me.txtPret.Text = Format(res.Pret, "#,##0.00")
            ' Tip is stored 1-based and the combo is 0-based, so tip 3 selects index 2.
            Me.cmbTip.SelectedIndex = CInt(res.Tip) - 1
        Else
            ' A new resource defaults to the first type, stored as tip 1.
            cmbTip.SelectedIndex = 0
        End If
    End Sub

    Private Function Validare() As Boolean
        If Me.txtDenumire.Text.Trim = "" Then
            MessageBox.Show("Introduceti o denumire!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        Else
            ErrorProvider1.SetError(Me.txtDenumire, "")
        End If
        If Me.cmbUM.Text.Trim = "" Then
            MessageBox.Show("Introduceti sau selectati o unitate de masura!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        ' A blank code is turned into 0 here, so the integer check below accepts it.
        If TextBox1.Text = "" Then
            TextBox1.Text = "0"
        End If
        If Me.txtPret.Text = "" OrElse Not IsNumeric(Me.txtPret.Text) Then
            MessageBox.Show("Introduceti un numar!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        Else
            ErrorProvider1.SetError(txtPret, "")
        End If

        ' Only the parse result matters, so the parsed value is discarded.
        If Not Integer.TryParse(TextBox1.Text, Nothing) Then
            MessageBox.Show("Introduceti un numar intreg!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        Else
            ErrorProvider1.SetError(TextBox1, "")
        End If
        Return True
    End Function

    Private Sub btnSalveaza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalveaza.Click
        If Me.Validare = False Then Exit Sub
        ' Add mode builds a new row; edit mode updates the row loaded in the constructor.
        If modific = False Then
            res = Resursa.NewResursa(True, ds.Resursa)
            res.Denumire = txtDenumire.Text
            res.Pret = Decimal.Parse(txtPret.Text)
            ' Maps the combo index back to the 1-based tip, so index 2 becomes tip 3.
            res.Tip = cmbTip.SelectedIndex + 1
            res.UM = cmbUM.Text
            res.CodWindoc = CInt(TextBox1.Text)
            res.Save()
            ' With cbOpen checked the dialog stays open so another resource can be added.
            If Not cbOpen.Checked Then Me.DialogResult = DialogResult.OK
        Else
            res.Denumire = txtDenumire.Text
            res.Pret = Decimal.Parse(txtPret.Text)
            res.Tip = cmbTip.SelectedIndex + 1
            res.UM = cmbUM.Text
            res.CodWindoc = CInt(TextBox1.Text)
            res.Save()
            Me.DialogResult = DialogResult.OK
        End If
        '' adaugat coloana explicatie la tabela Resurse
        If Not ds.Resursa.Columns.Contains("Explicatie") Then
            ' The Explicatie column is created once per data set, and every row's text is derived
            ' from its tip code. Deleted rows are skipped because reading their fields throws.
            ds.Resursa.Columns.Add(New DataColumn("Explicatie", GetType(String)))
            For Each x As DataRow In ds.Resursa.Rows
                If x.RowState = DataRowState.Deleted Then Continue For
                ' A tip outside 1 to 5 leaves Explicatie empty.
                Select Case CInt(x("tip"))
                    Case 1
                        x("Explicatie") = "material"
                    Case 2
                        x("Explicatie") = "manopera"
                    Case 3
                        x("Explicatie") = "utilaj"
                    Case 4
                        x("Explicatie") = "transport"
                    Case 5
                        x("Explicatie") = "echipament"
                End Select
            Next
        Else
            For Each y As DataRow In ds.Resursa.Rows
                If y.RowState = DataRowState.Deleted Then Continue For
                ' Rows that already have text keep it, so only blank ones are filled.
                If Not y("Explicatie").ToString.Trim.Equals(String.Empty) Then Continue For
                Select Case CInt(y("tip"))
                    Case 1
                        y("Explicatie") = "material"
                    Case 2
                        y("Explicatie") = "manopera"
                    Case 3
                        y("Explicatie") = "utilaj"
                    Case 4
                        y("Explicatie") = "transport"
                    Case 5
                        y("Explicatie") = "echipament"
                End Select
            Next
        End If

    End Sub

    Private Sub btnRenunta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenunta.Click
        ' Setting DialogResult closes the modal dialog.
        Me.DialogResult = DialogResult.Cancel
    End Sub


    Private Sub txtPret_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPret.KeyPress
        ' Digits, control keys such as Backspace and a single comma are allowed. A second comma is
        ' rejected because the box already contains one.
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsNumber(e.KeyChar) Then
            If e.KeyChar <> "," OrElse CType(sender, TextBox).Text.Contains(",") Then
                MessageBox.Show("Caracter invalid. (Caractere acceptate: 0-9 si ',')", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                e.Handled = True
            End If
        End If
    End Sub
End Class
