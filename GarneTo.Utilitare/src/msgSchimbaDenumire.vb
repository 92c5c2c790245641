''' <summary>
''' Prompts for a name and, when given a DataTable and a column, refuses a name already present
''' there. One constructor pre-fills and selects the old name, one starts empty, and one takes only
''' the prompt text. All three apply the shared colours. On confirm, blank or whitespace input sets
''' an error and leaves DialogResult unset, so the form stays open. With a table, the duplicate
''' check runs only when the trimmed text differs from the old name; the filter doubles apostrophes,
''' so "O'Neil" becomes ='O''Neil'. Any match blocks OK. Denumire returns the text with CRLF pairs
''' replaced by spaces.
''' </summary>
Public Class msgSchimbaDenumire


    Private _dtDenumiriExistente As DataTable
    Private _ColoanaDenumiriExistente As String

    Private _denumireVeche As String

    Public Sub New(ByRef dtDenumiriExistente As DataTable, ByVal ColoanaDenumiriExistente As String, ByVal titlu As String, ByVal DenumireVeche As String)
        InitializeComponent()

        _dtDenumiriExistente = dtDenumiriExistente
        _ColoanaDenumiriExistente = ColoanaDenumiriExistente

        lblMesaj.Text = titlu
        txtInput.Text = DenumireVeche
        _denumireVeche = DenumireVeche
        txtInput.SelectAll()

        initcomun()

    End Sub
    Public Sub New(ByRef dtDenumiriExistente As DataTable, ByVal ColoanaDenumiriExistente As String, ByVal titlu As String)
        InitializeComponent()

        _dtDenumiriExistente = dtDenumiriExistente
        _ColoanaDenumiriExistente = ColoanaDenumiriExistente

        lblMesaj.Text = titlu

        initcomun()
    End Sub

    Public Sub New(ByVal titlu As String)
        InitializeComponent()
        lblMesaj.Text = titlu
        initcomun()
    End Sub

    Private Sub initcomun()
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.txtInput.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
    End Sub

    Private Sub btnDa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDa.Click
        If txtInput.Text.Trim = "" Then
            err.SetError(txtInput, "Trebuie sa introduceti o denumire!")
        Else
            If _dtDenumiriExistente Is Nothing Then
                If txtInput.Text.Trim = _denumireVeche Then
                    Me.DialogResult = DialogResult.OK
                    err.Clear()
                    Exit Sub
                End If
            ElseIf txtInput.Text.Trim <> _denumireVeche Then
                If _dtDenumiriExistente.Select(_ColoanaDenumiriExistente & "='" & Denumire.Replace("'", "''") & "'").Length > 0 Then
                    err.SetError(txtInput, "Denumire deja existenta")
                    Exit Sub
                End If
            End If

            Me.DialogResult = DialogResult.OK
            err.Clear()
        End If

    End Sub


    Public Property Denumire() As String
        Get
            Return txtInput.Text.Replace(vbCrLf, " ")

        End Get
        Set(ByVal value As String)
            txtInput.Text = value
        End Set
    End Property


End Class
