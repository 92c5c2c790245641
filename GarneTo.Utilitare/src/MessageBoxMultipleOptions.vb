''' <summary>
''' A question with any number of answers. With a single choice each answer is a button; with
''' multiple choice the answers are ticked in a list and confirmed with OK. The implicit index
''' marks the default answer (-1 for none). The result lists the chosen answers (one empty text
''' when the window is closed without an answer) and whether the user asked to keep the answer.
''' </summary>
Public Class MessageBoxMultipleOptions
    Inherits Form

    ''' <summary>
    ''' Filled while the dialog is open and handed back by Show. RezultatReturn holds the answers in
    ''' the order they were taken, and MemorareRaspuns stays False unless the keep checkbox was
    ''' shown and ticked.
    ''' </summary>
    Public Class Rezultat
        Private _rezultatReturn As New List(Of String)
        Private _memorareRaspuns As Boolean

        Public ReadOnly Property RezultatReturn() As List(Of String)
            Get
                Return _rezultatReturn
            End Get
        End Property

        Public Property MemorareRaspuns() As Boolean
            Get
                Return _memorareRaspuns
            End Get
            Set(ByVal value As Boolean)
                _memorareRaspuns = value
            End Set
        End Property
    End Class

    Private ReadOnly _rezultat As New Rezultat
    ''' <summary>
    ''' Created only for multiple choice and _memorare only when afiseazaMemorare is set; otherwise
    ''' they stay Nothing, which is why Show tests _memorare before reading it.
    ''' </summary>
    Private ReadOnly _lista As CheckedListBox
    Private ReadOnly _memorare As CheckBox

    Private Sub New(ByVal mesaj As String, ByVal titlu As String, ByVal optiuni As List(Of String), ByVal indexImplicit As Integer, _
                    ByVal selectieMultipla As Boolean, ByVal afiseazaMemorare As Boolean)
        Me.Text = titlu
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.MinimizeBox = False
        Me.MaximizeBox = False
        Me.ShowInTaskbar = False
        Me.AutoSize = True
        Me.AutoSizeMode = AutoSizeMode.GrowAndShrink
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        Dim panou As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .AutoSize = True, .Padding = New Padding(10)}
        panou.Controls.Add(New Label With {.Text = mesaj, .AutoSize = True, .MaximumSize = New Size(600, 0)})
        Dim butoane As New FlowLayoutPanel With {.FlowDirection = FlowDirection.LeftToRight, .AutoSize = True}
        If selectieMultipla Then
            ' The list grows 18 pixels per answer on a 20 pixel base and is capped at 300: 5
            ' answers give 110, 20 answers would give 380 and get 300.
            _lista = New CheckedListBox With {.CheckOnClick = True, .Width = 400, .Height = Math.Min(300, 20 + 18 * optiuni.Count)}
            For i As Integer = 0 To optiuni.Count - 1
                ' Only the answer whose index equals indexImplicit starts ticked, so -1 or an
                ' index past the end ticks none.
                _lista.Items.Add(optiuni(i), i = indexImplicit)
            Next
            panou.Controls.Add(_lista)
            Dim btnOK As New Button With {.Text = "OK", .AutoSize = True}
            AddHandler btnOK.Click, AddressOf btnOK_Click
            ' Cancel closes the dialog through its DialogResult alone, without adding anything, so
            ' a cancelled multiple choice comes back with an empty list.
            Dim btnCancel As New Button With {.Text = "Cancel", .AutoSize = True, .DialogResult = DialogResult.Cancel}
            butoane.Controls.Add(btnOK)
            butoane.Controls.Add(btnCancel)
            Me.AcceptButton = btnOK
            Me.CancelButton = btnCancel
        Else
            For i As Integer = 0 To optiuni.Count - 1
                Dim btn As New Button With {.Text = optiuni(i), .AutoSize = True}
                AddHandler btn.Click, AddressOf btnOptiune_Click
                butoane.Controls.Add(btn)
                ' Making the default answer the AcceptButton lets Enter pick it; with no matching
                ' index Enter picks nothing.
                If i = indexImplicit Then Me.AcceptButton = btn
            Next
        End If
        If afiseazaMemorare Then
            _memorare = New CheckBox With {.Text = "Memoreaza raspunsul", .AutoSize = True}
            panou.Controls.Add(_memorare)
        End If
        panou.Controls.Add(butoane)
        Me.Controls.Add(panou)
    End Sub

    Private Sub btnOptiune_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The answer is the button's own text; setting DialogResult on the modal form closes it.
        _rezultat.RezultatReturn.Add(CType(sender, Button).Text)
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' CheckedItems follows the list's order, not the order in which the boxes were ticked.
        For Each item As Object In _lista.CheckedItems
            _rezultat.RezultatReturn.Add(item.ToString)
        Next
        Me.DialogResult = DialogResult.OK
    End Sub

    Public Overloads Shared Function Show(ByVal mesaj As String, ByVal titlu As String, ByVal optiuni As List(Of String), ByVal indexImplicit As Integer, _
                                          ByVal selectieMultipla As Boolean, ByVal afiseazaMemorare As Boolean) As Rezultat
        Using frm As New MessageBoxMultipleOptions(mesaj, titlu, optiuni, indexImplicit, selectieMultipla, afiseazaMemorare)
            frm.ShowDialog()
            ' Only a single choice closed without a button, for example with the title bar's close
            ' box, gets the one empty text.
            If Not selectieMultipla AndAlso frm._rezultat.RezultatReturn.Count = 0 Then frm._rezultat.RezultatReturn.Add(String.Empty)
            ' The form is closed but not yet disposed inside Using, so the checkbox can still be
            ' read here.
            If frm._memorare IsNot Nothing Then frm._rezultat.MemorareRaspuns = frm._memorare.Checked
            Return frm._rezultat
        End Using
    End Function
End Class
