' Edits one technical sheet held in a DataRow, in place. The constructor stores the row and a flag
' that chooses between two sets of column names. When the form is shown, the row's values are
' copied into a name box and fifteen text boxes, five sections of three texts each. OK writes the
' values back into the same row object and closes the dialog with OK. The preview tab is rebuilt
' from the current box contents each time it is selected, and Back/Next step through the tabs.
Imports System.Windows.Forms

Public Class frmEditareFisa

    ''' <summary>
    ''' Keys read from the row by MySetupModif; the flag decides the set: _codColectie and _codFisa
    ''' in one mode, _codStructura and _codEchipament in the other. A key whose column is not read
    ''' keeps its default of 0.
    ''' </summary>
    Private _codFisa As Long
    Private _codColectie As Long
    Private _codStructura As Long
    Private _codEchipament As Long
    ''' <summary>
    ''' The row under edit; modDr assigns into this same object, so whoever holds the row sees the
    ''' new values once OK is accepted. Nothing here saves it to storage.
    ''' </summary>
    Private _dr As DataRow
    ''' <summary>
    ''' True means the row uses "DenumireFisa", "codStructura" and "codEchipament"; false means
    ''' "Denumire", "codFisaTehnica" and, if the table has it, "codColectie". The other columns are
    ''' the same in both modes.
    ''' </summary>
    Private _editareInEditorEchipamente As Boolean

    ''' <summary>
    ''' Leaves _editareInEditorEchipamente False, so the row must have the "Denumire" and
    ''' "codFisaTehnica" columns or MySetupModif throws when the form is shown.
    ''' </summary>
    Public Sub New(ByRef dr As DataRow)

        InitializeComponent()
        _dr = dr

        ' Must follow InitializeComponent, because it sets colours on controls created there.
        InitComunConstructori()
    End Sub

    Public Sub New(ByRef dr As DataRow, ByVal editorEchipamente As Boolean)

        InitializeComponent()
        _dr = dr
        _editareInEditorEchipamente = editorEchipamente

        InitComunConstructori()
    End Sub

    ''' <summary>
    ''' Applies the SetariFormatare colours: the window colour on the form and on each tab page, the
    ''' editable colour on the sixteen input boxes and the read-only colour on the preview. Panel2
    ''' is raised in z-order so it is drawn above controls it overlaps.
    ''' </summary>
    Private Sub InitComunConstructori()
        Panel2.BringToFront()
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        Dim tp As TabPage
        For Each tp In TabControl1.TabPages
            tp.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Next

        txtDenFisa.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        rtbParametrii.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        rtbParametriiP.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtParametriiProducator.BackColor = SetariFormatare.CuloareFundalTabeleEditabil

        rtbSpecificatii.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        rtbSpecificatiiP.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtSpecificatiiProducator.BackColor = SetariFormatare.CuloareFundalTabeleEditabil

        rtbConditiiS.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        rtbConditiiSP.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtConditiiSProducator.BackColor = SetariFormatare.CuloareFundalTabeleEditabil

        rtbConditiiG.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        rtbConditiiGP.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtConditiiGProducator.BackColor = SetariFormatare.CuloareFundalTabeleEditabil

        rtbAlte.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        rtbAlteP.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtAlteProducator.BackColor = SetariFormatare.CuloareFundalTabeleEditabil

        txtPreview.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
    End Sub


#Region "Proprietati"

    ''' <summary>
    ''' Each property reads or writes its control's Text directly, with no stored copy, so a read
    ''' always returns what is currently on screen.
    ''' </summary>
    Public Property DenumireFisa() As String
        Get
            Return txtDenFisa.Text
        End Get
        Set(ByVal value As String)
            txtDenFisa.Text = value
        End Set
    End Property

    Public Property Parametrii() As String
        Get
            Return rtbParametrii.Text
        End Get
        Set(ByVal value As String)
            rtbParametrii.Text = value
        End Set
    End Property

    Public Property ParametriiP() As String
        Get
            Return rtbParametriiP.Text
        End Get
        Set(ByVal value As String)
            rtbParametriiP.Text = value
        End Set
    End Property

    Public Property ParametriiProducator() As String
        Get
            Return txtParametriiProducator.Text
        End Get
        Set(ByVal value As String)
            txtParametriiProducator.Text = value
        End Set
    End Property

    Public Property Specificatii() As String
        Get
            Return rtbSpecificatii.Text
        End Get
        Set(ByVal value As String)
            rtbSpecificatii.Text = value
        End Set
    End Property

    Public Property SpecificatiiP() As String
        Get
            Return rtbSpecificatiiP.Text
        End Get
        Set(ByVal value As String)
            rtbSpecificatiiP.Text = value
        End Set
    End Property

    Public Property SpecificatiiProducator() As String
        Get
            Return txtSpecificatiiProducator.Text
        End Get
        Set(ByVal value As String)
            txtSpecificatiiProducator.Text = value
        End Set
    End Property

    Public Property ConditiiS() As String
        Get
            Return rtbConditiiS.Text
        End Get
        Set(ByVal value As String)
            rtbConditiiS.Text = value
        End Set
    End Property

    Public Property ConditiiSP() As String
        Get
            Return rtbConditiiSP.Text
        End Get
        Set(ByVal value As String)
            rtbConditiiSP.Text = value
        End Set
    End Property

    Public Property ConditiiSProducator() As String
        Get
            Return txtConditiiSProducator.Text
        End Get
        Set(ByVal value As String)
            txtConditiiSProducator.Text = value
        End Set
    End Property

    Public Property ConditiiG() As String
        Get
            Return rtbConditiiG.Text
        End Get
        Set(ByVal value As String)
            rtbConditiiG.Text = value
        End Set
    End Property

    Public Property ConditiiGP() As String
        Get
            Return rtbConditiiGP.Text
        End Get
        Set(ByVal value As String)
            rtbConditiiGP.Text = value
        End Set
    End Property

    Public Property ConditiiGProducator() As String
        Get
            Return txtConditiiGProducator.Text
        End Get
        Set(ByVal value As String)
            txtConditiiGProducator.Text = value
        End Set
    End Property

    Public Property Alte() As String
        Get
            Return rtbAlte.Text
        End Get
        Set(ByVal value As String)
            rtbAlte.Text = value
        End Set
    End Property

    Public Property AlteP() As String
        Get
            Return rtbAlteP.Text
        End Get
        Set(ByVal value As String)
            rtbAlteP.Text = value
        End Set
    End Property

    Public Property AlteProducator() As String
        Get
            Return txtAlteProducator.Text
        End Get
        Set(ByVal value As String)
            txtAlteProducator.Text = value
        End Set
    End Property

#End Region


    ''' <summary>
    ''' Copies the row into the boxes. ToString turns a DBNull cell into an empty string, so null
    ''' columns show as blank rather than failing. A column name missing from the table throws.
    ''' </summary>
    Private Sub MySetupModif()
        Dim dr As DataRow
        dr = _dr

        If _editareInEditorEchipamente Then
            DenumireFisa = dr("DenumireFisa").ToString
        Else
            DenumireFisa = dr("Denumire").ToString
        End If

        Parametrii = dr("Parametrii").ToString
        ParametriiP = dr("ParametriiPr").ToString
        ParametriiProducator = dr("ParametriiProducator").ToString

        Specificatii = dr("Specificatii").ToString
        SpecificatiiP = dr("SpecificatiiPr").ToString
        SpecificatiiProducator = dr("SpecificatiiProducator").ToString

        ConditiiS = dr("ConditiiS").ToString
        ConditiiSP = dr("ConditiiSPr").ToString
        ConditiiSProducator = dr("ConditiiSProducator").ToString

        ConditiiG = dr("ConditiiG").ToString
        ConditiiGP = dr("ConditiiGPr").ToString
        ConditiiGProducator = dr("ConditiiGProducator").ToString

        Alte = dr("Alte").ToString
        AlteP = dr("AltePr").ToString
        AlteProducator = dr("AlteProducator").ToString


        If Not _editareInEditorEchipamente Then
            ' The collection column is optional; when it is absent, _codColectie stays 0 and modDr
            ' also skips the column.
            If dr.Table.Columns.Contains("codColectie") Then
                _codColectie = Optim.getLongValue(dr("codColectie"))
            End If
            _codFisa = Optim.getLongValue(dr("codFisaTehnica").ToString)
        Else
            _codStructura = Optim.getLongValue(dr("codStructura").ToString)
            _codEchipament = Optim.getLongValue(dr("codEchipament").ToString)
        End If

    End Sub

    ''' <summary>
    ''' Writes every box back to the same column it was read from, using the same flag as
    ''' MySetupModif, so the two methods must change together. Assigning to the columns marks the
    ''' row as modified in its table.
    ''' </summary>
    Private Sub modDr()
        Dim dr As DataRow
        dr = _dr

        dr("Alte") = Alte
        dr("AltePr") = AlteP
        dr("AlteProducator") = AlteProducator

        dr("ConditiiG") = ConditiiG
        dr("ConditiiGPr") = ConditiiGP
        dr("ConditiiGProducator") = ConditiiGProducator

        dr("ConditiiS") = ConditiiS
        dr("ConditiiSPr") = ConditiiSP
        dr("ConditiiSProducator") = ConditiiSProducator

        If _editareInEditorEchipamente Then
            dr("DenumireFisa") = DenumireFisa
        Else
            dr("Denumire") = DenumireFisa
        End If

        dr("Parametrii") = Parametrii
        dr("ParametriiPr") = ParametriiP
        dr("ParametriiProducator") = ParametriiProducator

        dr("Specificatii") = Specificatii
        dr("SpecificatiiPr") = SpecificatiiP
        dr("SpecificatiiProducator") = SpecificatiiProducator

        ' Only the key columns that the current mode reads are written back, and the collection
        ' code only if the column exists, mirroring the read above.
        If Not _editareInEditorEchipamente Then
            If dr.Table.Columns.Contains("codColectie") Then
                dr("codColectie") = _codColectie
            End If
        Else
            dr("codStructura") = _codStructura
            dr("codEchipament") = _codEchipament
        End If

    End Sub

    ''' <summary>
    ''' Builds the preview in a fixed order of five sections. Each section is a heading indented by
    ''' two spaces, then the main text, the P text and a "Producator: " line, all joined with CRLF.
    ''' For example, Parametrii "A", an empty ParametriiP and producer "X" give the heading, "A", an
    ''' empty line, then "Producator: X". Empty boxes therefore leave blank lines rather than being
    ''' dropped.
    ''' </summary>
    Private Sub SincronizareInfo()
        txtPreview.Text = "  Parametrii tehnici si functionali:" & vbCrLf & _
                          rtbParametrii.Text & vbCrLf & _
                          rtbParametriiP.Text & vbCrLf & _
                          "Producator: " & ParametriiProducator & vbCrLf & _
                          "  Specificatii de performanta si conditii privind siguranta in exploatare:" & vbCrLf & _
                          rtbSpecificatii.Text & vbCrLf & _
                          rtbSpecificatiiP.Text & vbCrLf & _
                          "Producator: " & SpecificatiiProducator & vbCrLf & _
                          "  Conditii privind conformitatea cu standardele relevante:" & vbCrLf & _
                          rtbConditiiS.Text & vbCrLf & _
                          rtbConditiiSP.Text & vbCrLf & _
                          "Producator: " & ConditiiSProducator & vbCrLf & _
                          "  Conditii de garantie si postgarantie:" & vbCrLf & _
                          rtbConditiiG.Text & vbCrLf & _
                          rtbConditiiGP.Text & vbCrLf & _
                          "Producator: " & ConditiiGProducator & vbCrLf & _
                          "  Alte conditii cu caracter tehnic:" & vbCrLf & _
                          rtbAlte.Text & vbCrLf & _
                          rtbAlteP.Text & vbCrLf & _
                          "Producator: " & AlteProducator
    End Sub

    ''' <summary>
    ''' Disables Back on the first tab and Next on the last. With three tabs, index 2 gives 2 &lt;
    ''' 2, which is False, so Next is disabled. The click handlers rely on this to keep
    ''' SelectedIndex in range.
    ''' </summary>
    Private Sub setBtnBackNext()
        btnBack.Enabled = TabControl1.SelectedIndex > 0
        btnNext.Enabled = TabControl1.SelectedIndex < TabControl1.TabPages.Count - 1
    End Sub

    ''' <summary>
    ''' Runs on Shown rather than on construction, so the boxes are filled only once the form is
    ''' displayed. With no row, the boxes stay empty.
    ''' </summary>
    Private Sub frmEditareFisa_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        setBtnBackNext()

        If Not IsNothing(_dr) Then
            'avem de modificat inregistrarea selectata
            MySetupModif()
        End If
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' Changing SelectedIndex raises SelectedIndexChanged, which refreshes both buttons and the
        ' preview.
        TabControl1.SelectedIndex -= 1
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        TabControl1.SelectedIndex += 1
    End Sub


    ''' <summary>
    ''' An empty name shows an error icon and leaves DialogResult unset, so the dialog stays open. A
    ''' name of only spaces passes, because only null or empty is checked. Setting DialogResult to
    ''' OK closes a modal form.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click

        If String.IsNullOrEmpty(DenumireFisa) Then
            ErrorProvider1.SetError(txtDenFisa, "Trebuie completata denumirea")
        Else
            ' An empty message removes any error icon left from an earlier attempt.
            ErrorProvider1.SetError(txtDenFisa, "")
            If Not IsNothing(_dr) Then
                'modificam datele
                modDr()
            Else
                ' Without a row there is nothing to write to, so OK throws instead of returning a
                ' result.
                Throw New Exception("Cum se poate sa fie nule si dt-ul si dr-ul???")
            End If

            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closes without calling modDr, so the row keeps its values; text typed in the boxes is
        ' dropped.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' The preview is rebuilt on every visit, so edits made on other tabs always appear. Label1 and
    ''' Label2 are hidden only while the preview tab is selected.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        setBtnBackNext()

        If TabControl1.SelectedTab Is tpPreview Then
            'sincronizam cu tooate datele introduse
            SincronizareInfo()
            Me.Label1.Visible = False
            Me.Label2.Visible = False
        Else
            Me.Label1.Visible = True
            Me.Label2.Visible = True
        End If
    End Sub
End Class
