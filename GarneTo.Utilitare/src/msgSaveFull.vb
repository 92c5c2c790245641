''' <summary>
''' Asks whether to save before closing: Salvare (only when saving is allowed), Salvare ca, Fara
''' salvare or Anulare, answered as RezultatDialog.Salvare, SalvareCa, NuSalvare or AnulareIesire.
''' Closing the window counts as Anulare.
''' </summary>
Public Class msgSaveFull
    Inherits Form

    ''' <summary>
    ''' Only the button handlers below overwrite this default, so a window closed any other way
    ''' returns it.
    ''' </summary>
    Private _rezultat As RezultatDialog = RezultatDialog.AnulareIesire

    Private Sub New(ByVal mesaj As String, ByVal titlu As String, ByVal permiteSalvare As Boolean)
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
        ' A MaximumSize height of 0 leaves the height unlimited, so long messages wrap at 500
        ' pixels and grow downward.
        panou.Controls.Add(New Label With {.Text = mesaj, .AutoSize = True, .MaximumSize = New Size(500, 0)})
        Dim butoane As New FlowLayoutPanel With {.FlowDirection = FlowDirection.LeftToRight, .AutoSize = True}
        Dim btnSalvare As Button = adaugaButon(butoane, "Salvare", RezultatDialog.Salvare)
        btnSalvare.Enabled = permiteSalvare
        adaugaButon(butoane, "Salvare ca...", RezultatDialog.SalvareCa)
        adaugaButon(butoane, "Fara salvare", RezultatDialog.NuSalvare)
        ' Esc clicks Anulare through CancelButton, so it sets the result through the same handler
        ' as a mouse click.
        Me.CancelButton = adaugaButon(butoane, "Anulare", RezultatDialog.AnulareIesire)
        ' When saving is not allowed, Salvare is disabled and Enter has no AcceptButton, so the
        ' dialog can never answer Salvare.
        If permiteSalvare Then Me.AcceptButton = btnSalvare
        panou.Controls.Add(butoane)
        Me.Controls.Add(panou)
    End Sub

    Private Function adaugaButon(ByVal butoane As FlowLayoutPanel, ByVal text As String, ByVal rezultat As RezultatDialog) As Button
        Dim btn As New Button With {.Text = text, .AutoSize = True}
        ' Each lambda keeps its own rezultat. Setting DialogResult only ends the modal loop, and
        ' the answer travels in _rezultat.
        AddHandler btn.Click, Sub()
                                  _rezultat = rezultat
                                  Me.DialogResult = DialogResult.OK
                              End Sub
        butoane.Controls.Add(btn)
        Return btn
    End Function

    Public Overloads Shared Function Show(ByVal mesaj As String, ByVal titlu As String, ByVal permiteSalvare As Boolean) As RezultatDialog
        Using frm As New msgSaveFull(mesaj, titlu, permiteSalvare)
            frm.ShowDialog()
            ' The answer is read before Using disposes the form.
            Return frm._rezultat
        End Using
    End Function
End Class
