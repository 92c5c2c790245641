' A dialog that lists the Resursa rows of a shared dataset through a sorted, filtered DataView and
' lets the user add, edit, delete and search resources. In attach mode the Cantitate column
' collects quantities, and after the dialog returns OK the caller reads ids, names, prices, types,
' codes and units through the read-only properties. Every filter change (type combo, name search,
' code search, reset) rebuilds dv.RowFilter and then calls SetareCantitati, so the activity's
' stored quantities are written back into the rows now shown. dv is created in the Load handler,
' so every filter handler depends on Load having run first.
Imports GarneTo.PMClase

Public Class frmListaResurse
    ''' <summary>
    ''' Set once in the constructor. It switches between attach mode and browse mode, decides which
    ''' buttons are visible, and gates the selection properties below.
    ''' </summary>
    Private atasez As Boolean
    Private ds As GarneTo.PMDatasets.pmDataSet
    Private dv As DataView
    ''' <summary>
    ''' The activity whose existing resource quantities prefill the grid. When it is Nothing, the
    ''' Cantitate column is hidden on load.
    ''' </summary>
    Private act As Activitate
    ''' <summary>
    ''' Sort expression applied to dv once, on load.
    ''' </summary>
    Private order As String = "Denumire"

#Region "Proprietati"

    ''' <summary>
    ''' Gives the idResursa of the current row. Returns 0 when not in attach mode or when there is
    ''' no current row.
    ''' </summary>
    Public ReadOnly Property IDSelectat() As Integer
        Get
            If atasez AndAlso DataGridView1.CurrentRow IsNot Nothing AndAlso DataGridView1.CurrentRow.Index >= 0 Then
                Dim drv As DataRowView

                drv = DataGridView1.CurrentRow.DataBoundItem
                Return drv.Item("idResursa")
            End If
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' Collects ids only from rows whose quantity is above zero. A quantity of 0 or DBNull is
    ''' skipped and 2.5 is included, so this list is not index-aligned with the other list
    ''' properties. Returns Nothing outside attach mode or when the grid is empty, so callers must
    ''' test for Nothing before Count.
    ''' </summary>
    Public ReadOnly Property IDuriSelectate() As List(Of Integer)
        Get
            Dim lst As New List(Of Integer)
            Dim dgvr As DataGridViewRow
            Dim drv As DataRowView

            If atasez And DataGridView1.Rows.Count > 0 Then
                For Each dgvr In DataGridView1.Rows
                    If Not IsDBNull(dgvr.Cells("cantitate").Value) AndAlso Decimal.Compare(dgvr.Cells("cantitate").Value, 0) > 0 Then
                        drv = dgvr.DataBoundItem
                        lst.Add(drv("idResursa"))
                    End If
                Next
                Return lst
            End If
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Walks SelectedRows rather than every row, so it reflects the user's highlighted rows, not
    ''' the entered quantities. Ids are returned boxed in an ArrayList.
    ''' </summary>
    Public ReadOnly Property RanduriSelectate() As ArrayList
        Get
            Dim lst As New ArrayList
            Dim dgvr As DataGridViewRow
            Dim drv As DataRowView

            If atasez And DataGridView1.SelectedRows.Count > 0 Then
                For Each dgvr In DataGridView1.SelectedRows
                    drv = dgvr.DataBoundItem
                    lst.Add(drv("idResursa"))
                Next
                Return lst
            End If
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Adds every row's Cantitate value, DBNull and Nothing included. Because the same Rows order
    ''' is used by the name, price, type, code and unit lists, index i refers to the same resource
    ''' in each of those lists.
    ''' </summary>
    Public ReadOnly Property CantitatiSelectate() As ArrayList
        Get
            Dim lst As New ArrayList
            Dim dgvr As DataGridViewRow

            If atasez And DataGridView1.Rows.Count > 0 Then
                For Each dgvr In DataGridView1.Rows
                    lst.Add(dgvr.Cells("Cantitate").Value)
                Next
                Return lst
            End If
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' ToString turns a DBNull name into an empty string instead of failing.
    ''' </summary>
    Public ReadOnly Property DenumiriSelectate() As List(Of String)
        Get
            Dim lst As New List(Of String)
            Dim dgvr As DataGridViewRow
            Dim drv As DataRowView

            If atasez And DataGridView1.Rows.Count > 0 Then
                For Each dgvr In DataGridView1.Rows
                    drv = dgvr.DataBoundItem
                    lst.Add(drv("denumire").ToString)
                Next
                Return lst
            End If
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Returns an empty string, not Nothing, when nothing is selected or the form is not in attach
    ''' mode.
    ''' </summary>
    Public ReadOnly Property DenumireSelectata() As String
        Get
            Dim dr As DataRowView
            If atasez AndAlso DataGridView1.CurrentRow IsNot Nothing AndAlso DataGridView1.CurrentRow.Index >= 0 Then
                dr = DataGridView1.CurrentRow.DataBoundItem
                Return dr.Item("denumire")
            End If
            Return ""
        End Get
    End Property

    'Proprietate care returneaza lista cu preturile tuturor resurselor, in ordinea existenta in grid
    Public ReadOnly Property PreturiSelectate() As List(Of Decimal)
        Get
            Dim lst As New List(Of Decimal)
            Dim dgvr As DataGridViewRow
            Dim drv As DataRowView

            If atasez And DataGridView1.Rows.Count > 0 Then
                For Each dgvr In DataGridView1.Rows
                    drv = dgvr.DataBoundItem
                    lst.Add(drv("pret"))
                Next
                Return lst
            End If
            Return Nothing
        End Get
    End Property

    'Proprietate care returneaza pretul resursei selectate in grid
    Public ReadOnly Property PretSelectat() As Decimal
        Get
            Dim dr As DataRowView
            If atasez And DataGridView1.CurrentRow.Index >= 0 Then
                dr = DataGridView1.CurrentRow.DataBoundItem
                Return dr.Item("pret")
            End If
            Return 0
        End Get
    End Property

    'Proprietatea returneaza o lista cu tipurile resurselor din grid, in ordinea aparitiei acestora in grid
    Public ReadOnly Property TipuriSelectate() As List(Of TipResursa)
        Get
            Dim lst As New List(Of TipResursa)
            Dim dgvr As DataGridViewRow
            Dim drv As DataRowView

            If atasez And DataGridView1.Rows.Count > 0 Then
                For Each dgvr In DataGridView1.Rows
                    drv = dgvr.DataBoundItem
                    lst.Add(drv("tip"))
                Next
                Return lst
            End If
            Return Nothing
        End Get
    End Property

    'Proprietatea returneaza tipul resursei selectate curent in grid
    Public ReadOnly Property TipSelectat() As Integer
        Get
            Dim dr As DataRowView
            If atasez And DataGridView1.CurrentRow.Index >= 0 Then
                dr = DataGridView1.CurrentRow.DataBoundItem
                Return dr.Item("tip")
            End If
            Return 0
        End Get
    End Property

    'Proprietatea returneaza o lista cu toate codurile resurselor disponibile in grid
    Public ReadOnly Property CoduriSelectate() As List(Of Integer)
        Get
            Dim lst As New List(Of Integer)
            Dim dgvr As DataGridViewRow
            Dim drv As DataRowView

            If atasez And DataGridView1.Rows.Count > 0 Then
                For Each dgvr In DataGridView1.Rows
                    drv = dgvr.DataBoundItem
                    lst.Add(drv("codWindoc"))
                Next
                Return lst
            End If
            Return Nothing
        End Get
    End Property

    'Proprietatea returneaza codul resursei selectate curent
    Public ReadOnly Property CodSelectat() As Integer
        Get
            Dim dr As DataRowView
            If atasez And DataGridView1.CurrentRow.Index >= 0 Then
                dr = DataGridView1.CurrentRow.DataBoundItem
                Return dr.Item("codWindoc")
            End If
            Return 0
        End Get
    End Property

    'Proprietatea returneaza toate unitatile de masura, in ordinea in care sunt in grid
    Public ReadOnly Property UMSelectate() As List(Of String)
        Get
            Dim lst As New List(Of String)
            Dim dgvr As DataGridViewRow
            Dim drv As DataRowView

            If atasez And DataGridView1.Rows.Count > 0 Then
                For Each dgvr In DataGridView1.Rows
                    drv = dgvr.DataBoundItem
                    lst.Add(drv("um").ToString)
                Next
                Return lst
            End If
            Return Nothing
        End Get
    End Property

    'Proprietatea returneaza unitatea de masura a resursei selectate
    Public ReadOnly Property UMSelectata() As String
        Get
            Dim dr As DataRowView
            If atasez And DataGridView1.CurrentRow.Index >= 0 Then
                dr = DataGridView1.CurrentRow.DataBoundItem
                Return dr.Item("um")
            End If
            Return ""
        End Get
    End Property

    'Seteaza textul butonului Atasez si al optiunii Atasez din meniul contextual
    Public WriteOnly Property DenumireButonAtaseaza() As String
        Set(ByVal value As String)
            ' btnAtasez_Click validates quantities only when the text is exactly "Atasez". With
            ' any other text, the button closes the dialog with OK directly.
            btnAtasez.Text = value
            ctmAtasez.Text = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' The dataset is shared with the caller and with frmResursa, so changes they make show up in
    ''' dv without reloading. Attach mode shows Atasez and hides Inchide; browse mode does the
    ''' reverse.
    ''' </summary>
    Public Sub New(ByRef dset As GarneTo.PMDatasets.pmDataSet, ByVal act As Activitate, Optional ByVal atasez As Boolean = False)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ds = dset
        Me.atasez = atasez
        Me.act = act

        btnAtasez.Visible = Me.atasez
        ctmAtasez.Visible = Me.atasez
        btnInchide.Visible = Not Me.atasez
    End Sub

    'Seteaza cantitatile in dataGrid
    Private Sub SetareCantitati()
        ' For each resource of the activity, finds the grid row with the same idResursa and copies
        ' its quantity, stopping at the first match. Resources filtered out of the view are simply
        ' not written. Cantitate gets no DataPropertyName here, so its values live in the grid
        ' cells, which is why every filter change calls this again.
        If Not act Is Nothing Then
            For Each www As ActivitateResursa In act.Resurse
                For Each dgvr As DataGridViewRow In DataGridView1.Rows
                    If CInt(dgvr.Cells("idResursa").Value) = www.IDResursa Then
                        dgvr.Cells("Cantitate").Value = www.Cantitate
                        Exit For
                    End If
                Next
            Next
        End If
    End Sub

    Private Sub frmListaResurse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The view wraps ds.Resursa directly, so rows added or deleted through ds appear or
        ' disappear here.
        dv = New DataView(ds.Resursa)
        dv.Sort = order
        ' Every later filter starts with this same idSalvare = 99 clause; the delete path uses the
        ' same value when loading and deleting resources.
        dv.RowFilter = "idSalvare = " & 99 & ""
        ' With auto-generation off, only the designer columns show; the mappings below bind them.
        DataGridView1.AutoGenerateColumns = False

        dtcDenumire.DataPropertyName = "denumire"
        ' The type column displays tipText, while filtering uses the numeric tip column.
        dtcTip.DataPropertyName = "tipText"
        dtcPret.DataPropertyName = "pret"
        dtcUM.DataPropertyName = "um"
        dtcCod.DataPropertyName = "codWindoc"
        idResursa.DataPropertyName = "idResursa"

        DataGridView1.DataSource = dv
        ' This can raise SelectedIndexChanged, which sets the same base filter. SetareCantitati is
        ' still called explicitly below in case the index was already 0.
        cmbTipRes.SelectedIndex = 0
        If act Is Nothing Then
            DataGridView1.Columns("Cantitate").Visible = False
        End If
        SetareCantitati()
        Dim x As New DataGridViewCellStyle
        ' Builds a numeric format from the configured number of decimals. For example, an option
        ' value of 2 gives "N2", so 1234.5 is shown with group separators and two decimals.
        x.Format = "N" & frmPrincipal._setari.GetOptiune("numarZecimale")
        x.BackColor = Color.FromArgb(224, 224, 224)
        ' Null prices display as empty cells.
        x.NullValue = Nothing
        dtcPret.DefaultCellStyle = x
    End Sub

    Private Sub btnAdauga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdauga.Click, ctmAdaug.Click
        ' frmResursa edits the shared dataset, so a new resource appears in dv on its own if it
        ' passes the current filter; the dialog result is not needed here.
        Dim f As New frmResursa(ds)
        If f.ShowDialog = DialogResult.OK Then

        End If
    End Sub

    Private Sub btnProprietati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProprietati.Click, ctmProprietati.Click
        Dim drv As DataRowView
        If DataGridView1.CurrentRow IsNot Nothing AndAlso DataGridView1.CurrentRow.Index >= 0 Then
            drv = DataGridView1.CurrentRow.DataBoundItem
            ' Opens the current resource for editing by id. Quantities are reapplied afterwards,
            ' since the change to the row can refresh the grid.
            Dim f As New frmResursa(ds, drv.Item("idResursa"), True)
            If f.ShowDialog = DialogResult.OK Then

            End If
            SetareCantitati()
        End If
    End Sub

    Private Sub btnAtasez_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAtasez.Click, ctmAtasez.Click
        If btnAtasez.Text.Equals("Atasez") Then
            ' IDuriSelectate is non-empty only if at least one row has a positive quantity, so a
            ' grid where every quantity is 0 gets the warning in the Else branch.
            If Not IDuriSelectate Is Nothing AndAlso IDuriSelectate.Count > 0 Then
                Dim i As Integer = 0
                For Each r As DataGridViewRow In DataGridView1.Rows
                    ' i counts rows with no quantity. If every row is empty, the user is warned
                    ' instead of closing. For example, with 3 rows holding empty, 2 and empty, i
                    ' is 2, which differs from 3, so the dialog closes with OK.
                    If r.Cells("Cantitate").Value Is Nothing OrElse IsDBNull(r.Cells("Cantitate").Value) Then
                        i = i + 1
                    End If
                    ' Any single negative quantity stops the whole attach with a warning.
                    If Not IsDBNull(r.Cells("Cantitate").Value) AndAlso CDec(r.Cells("Cantitate").Value) < 0 Then
                        MessageBox.Show("Cantitatile de participare trebuie sa aiba valori pozitive!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                Next
                If i = DataGridView1.Rows.Count Then
                    MessageBox.Show("Precizati cantitatile de participare." & vbCrLf & "Modificati valorile din coloana 'Cantitate'", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    ' Setting DialogResult closes the modal dialog; the caller then reads the
                    ' selection properties.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
            Else
                MessageBox.Show("Precizati cantitatile de participare." & vbCrLf & "Modificati valorile din coloana 'Cantitate'", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub btnSterge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSterge.Click, ctmSterg.Click
        Dim drv As DataRowView
        If DataGridView1.CurrentRow IsNot Nothing AndAlso DataGridView1.CurrentRow.Index >= 0 Then
            drv = DataGridView1.CurrentRow.DataBoundItem
            Dim idr As Long = CInt(drv.Item("idResursa"))
            ' Loads the resource together with its attachments (Atasari) so the user can be warned
            ' how many activities use it.
            Dim r As Resursa = Resursa.GetResursa(idr, 99, True, ds.Resursa)
            If r.Atasari.Count > 0 Then
                If MsgBox("Resursa este atasata la " & r.Atasari.Count.ToString & " activitati." & vbCrLf & _
                          "Sunteti sigur ca doriti sa o stergeti?", MsgBoxStyle.YesNo, "Confirmare") = MsgBoxResult.Yes Then
                    ' Detaches the resource from each activity and saves that activity before the
                    ' resource itself is deleted. This local act shadows the form's field and does
                    ' not change the activity shown in this dialog.
                    For i As Integer = 0 To r.Atasari.Count - 1
                        Dim ida As Long = r.Atasari(i).IDActivitate
                        Dim act As Activitate = Activitate.GetActivitate(ida, True, ds.Activitate, True, False, 99)
                        act.Resurse.Remove(r.IDResursa)
                        act.Salvare(False)
                    Next
                    Resursa.DeleteResursa(r.IDResursa, 99, True, ds.Resursa)
                End If
            Else
                ' Without attachments, the resource is deleted with no confirmation.
                Resursa.DeleteResursa(r.IDResursa, 99, True, ds.Resursa)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The combo index doubles as the tip value: 0 means all types, and index 2 produces "idSalvare
    ''' = 99 and tip = 2". Any name or code search filter is dropped.
    ''' </summary>
    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipRes.SelectedIndexChanged
        If cmbTipRes.SelectedIndex > 0 Then
            dv.RowFilter = "idSalvare = " & 99 & " and tip = " & cmbTipRes.SelectedIndex.ToString
        Else
            dv.RowFilter = "idSalvare = " & 99 & ""
        End If
        SetareCantitati()
    End Sub

    Private Sub btnInchide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInchide.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    'Protejeaza textul cautat pentru folosirea intr-o expresie LIKE din filtru
    Private Function EscapeazaLike(ByVal text As String) As String
        If text Is Nothing Then Return ""
        Dim sb As New System.Text.StringBuilder
        For Each ch As Char In text
            Select Case ch
                Case "["c, "]"c, "*"c, "%"c
                    sb.Append("[").Append(ch).Append("]")
                Case "'"c
                    sb.Append("''")
                Case Else
                    sb.Append(ch)
            End Select
        Next
        Return sb.ToString
    End Function

    Private Sub btnCautaDen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCautaDen.Click
        ErrorProvider1.SetError(txtCauta.Control, "")
        If cmbTipRes.SelectedIndex > 0 Then
            ' Surrounding % signs make this a substring match. Empty search text matches every
            ' non-null name, leaving only the type and idSalvare conditions in effect.
            dv.RowFilter = "idSalvare = " & 99 & " and tip = " & cmbTipRes.SelectedIndex.ToString & " AND denumire LIKE '%" & EscapeazaLike(txtCauta.Text) & "%'"
        Else
            dv.RowFilter = "idSalvare = " & 99 & " AND denumire LIKE '%" & EscapeazaLike(txtCauta.Text) & "%'"
        End If
        SetareCantitati()
    End Sub

    Private Sub btnCautaCod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCautaCod.Click
        Dim code As Integer
        Try
            ' Parse failures are reported through ErrorProvider instead of being thrown.
            ' ArgumentNullException covers a Nothing text.
            code = Integer.Parse(txtCauta.Text)
        Catch fe As FormatException
            ErrorProvider1.SetError(txtCauta.Control, "Introduceti un numar intreg!")
            Exit Sub
        Catch ae As ArgumentNullException
            ErrorProvider1.SetError(txtCauta.Control, "Introduceti un numar intreg!")
            Exit Sub
        Catch oe As OverflowException
            ErrorProvider1.SetError(txtCauta.Control, "Numarul depaseste domeniul de valori! Introduceti un numar mai mic")
            Exit Sub
        End Try
        ' Zero and negative codes are rejected before filtering.
        If code < 1 Then
            ErrorProvider1.SetError(txtCauta.Control, "Introduceti o valoare mai mare decat 0!")
            Exit Sub
        End If

        ' Writes the parsed number back into the text box, so " 007" becomes "7". The filter below
        ' concatenates this text, so only a plain integer reaches the expression.
        txtCauta.Text = code
        ErrorProvider1.SetError(txtCauta.Control, "")

        If cmbTipRes.SelectedIndex > 0 Then
            dv.RowFilter = "idSalvare = " & 99 & " and tip = " & cmbTipRes.SelectedIndex.ToString & " AND codWindoc =" & txtCauta.Text
        Else
            dv.RowFilter = "idSalvare = " & 99 & " AND codWindoc = " & txtCauta.Text
        End If
        SetareCantitati()
    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        ' Clears the search error and text filter while keeping the selected type.
        ErrorProvider1.SetError(txtCauta.Control, "")
        If cmbTipRes.SelectedIndex > 0 Then
            dv.RowFilter = "idSalvare = " & 99 & " and tip = " & cmbTipRes.SelectedIndex.ToString
        Else
            dv.RowFilter = "idSalvare = " & 99 & ""
        End If
        SetareCantitati()
    End Sub

    Private Sub txtCauta_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCauta.KeyUp
        ' Enter always runs the name search, never the code search.
        If e.KeyCode = Keys.Enter Then
            btnCautaDen_Click(sender, New EventArgs)
        End If
    End Sub

    Private WithEvents tbCur As TextBox
    Private Sub DataGridView1_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        ' The grid reuses its editing control, so the handler is removed before it is added.
        ' Otherwise each edit would attach it again and the warning would show several times per
        ' key.
        RemoveHandler DataGridView1.EditingControl.KeyPress, AddressOf tbCur_KeyPress
        AddHandler DataGridView1.EditingControl.KeyPress, AddressOf tbCur_KeyPress
    End Sub

    Private Sub tbCur_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbCur.KeyPress
        ' Allows control keys such as Backspace, digits and a single comma. A second comma, a dot
        ' or any other character shows a warning and is swallowed, so "1,5" is accepted but "1,5,"
        ' stops at the last key.
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsNumber(e.KeyChar) Then
            If e.KeyChar <> "," OrElse CType(sender, TextBox).Text.Contains(",") Then
                MessageBox.Show("Caracter invalid. (Caractere acceptate: 0-9 si ',')", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Handled = True
            End If
        End If
    End Sub
End Class
