' Calls the error message box's Show with a three-level exception chain. From inside the modal
' window it reads the title, the message, the details and which button panels are visible, then
' presses No. The returned DialogResult and the collected texts are then checked against the
' buttons and flags passed to Show.
Imports GarneTo.ErrorReporting

Public Class MessageBoxEroareTests

    <Fact>
    Public Sub Show_PuneDetaliileExceptieiSiButoaneleCerute()
        Dim cauza As New InvalidOperationException("cauza adanca")
        Dim interna As New ArgumentException("cauza interna", cauza)
        Dim ex As Exception = New ApplicationException("eroarea vazuta", interna)
        Dim titlu As String = Nothing, mesaj As String = Nothing, detalii As String = Nothing
        Dim vizibile As New Dictionary(Of String, Boolean)

        Dim rezultat As DialogResult
        ' The handler runs on a timer tick while Show blocks in its modal loop, so it stores what
        ' it reads in locals for the asserts after Show returns.
        Using New FerestreModale(Sub(f)
                                     titlu = f.Text
                                     mesaj = FerestreModale.Control(f, "lblTitlu").Text
                                     detalii = FerestreModale.Control(f, "RichTextBox1").Text
                                     For Each p As String In {"pnlYes", "pnlNo", "pnlOK", "pnlCancel", "pnlDetails", "pnlCopy"}
                                         vizibile(p) = FerestreModale.Control(f, p).Visible
                                     Next
                                     CType(FerestreModale.Control(f, "btnNo"), Button).PerformClick()
                                 End Sub)
            rezultat = MessageBoxEroare.Show(MessageBoxButtons.YesNo, True, False, "Eroare salvare", "Devizul nu a putut fi salvat.", ex)
        End Using

        Assert.Equal(DialogResult.No, rezultat)
        Assert.Equal("Eroare salvare", titlu)
        ' The message is the caller's text, a blank line, then the outermost exception's Message.
        Assert.Equal("Devizul nu a putut fi salvat." & vbCrLf & vbCrLf & "eroarea vazuta", mesaj)
        Dim pozEx As Integer = detalii.IndexOf(ex.ToString())
        ' The inner exceptions follow the outer one in order: the first is marked by six hashes
        ' and the next by six at signs, each followed by a blank line.
        Dim pozInterna As Integer = detalii.IndexOf("######" & vbCrLf & vbCrLf & interna.ToString())
        Dim pozCauza As Integer = detalii.IndexOf("@@@@@@" & vbCrLf & vbCrLf & cauza.ToString())
        Assert.True(detalii.StartsWith("Devizul nu a putut fi salvat."))
        Assert.True(pozEx > 0 AndAlso pozInterna > pozEx AndAlso pozCauza > pozInterna, detalii)
        Assert.True(vizibile("pnlYes") AndAlso vizibile("pnlNo") AndAlso vizibile("pnlDetails"))
        Assert.False(vizibile("pnlOK") OrElse vizibile("pnlCancel") OrElse vizibile("pnlCopy"))
    End Sub

End Class
