Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare

''' <summary>
''' The main window behind its licence verdict (its constructor, with no dongle here, ends there
''' with the window's menus built), with the project manager joined as the ConstructPM button joins
''' it.
''' </summary>
Public Class FereastraPrincipalaTests

    ''' <summary>Runs the action while a timer confirms each modal message and keeps its text.</summary>
    Friend Shared Function mesajeInTimp(ByVal actiune As Action) As List(Of String)
        Return cuDialoguri(actiune, New Dictionary(Of Type, Action(Of Form)))
    End Function

    ''' <summary>
    ''' Runs the action while a timer answers each modal dialog: a dialog of a type in raspunsuri is
    ''' filled by its answer; any other (a message) is confirmed and its text kept.
    ''' </summary>
    Friend Shared Function cuDialoguri(ByVal actiune As Action, ByVal raspunsuri As Dictionary(Of Type, Action(Of Form))) As List(Of String)
        Return modaleInTimp(actiune,
            Sub(f, mesaje)
                If raspunsuri.ContainsKey(f.GetType) Then
                    raspunsuri(f.GetType)(f)
                    Return
                End If
                confirmaMesajul(f, mesaje)
            End Sub)
    End Function

    ''' <summary>A message confirmed as the user reads it: its text kept, and its details (an error's).</summary>
    Friend Shared Sub confirmaMesajul(ByVal f As Form, ByVal mesaje As List(Of String))
        mesaje.Add(textMesaj(f))
        For Each detalii As RichTextBox In f.Controls.Find("RichTextBox1", True).OfType(Of RichTextBox)()
            mesaje.Add(detalii.Text)
        Next
        f.Close()
    End Sub

    ''' <summary>As mesajeInTimp, but a question is answered Yes and a dialog's OK pressed.</summary>
    Friend Shared Function cuDa(ByVal actiune As Action) As List(Of String)
        Return modaleInTimp(actiune,
            Sub(f, mesaje)
                mesaje.Add(textMesaj(f))
                Dim butoane As FieldInfo = f.GetType().GetField("msgbox_buttons", BindingFlags.NonPublic Or BindingFlags.Instance)
                Dim ok As Control() = f.Controls.Find("btnOK", True)
                If butoane IsNot Nothing AndAlso {MessageBoxButtons.YesNo, MessageBoxButtons.YesNoCancel}.Contains(CType(butoane.GetValue(f), MessageBoxButtons)) Then
                    f.DialogResult = DialogResult.Yes
                ElseIf ok.Length > 0 Then
                    CType(ok(0), Button).PerformClick()
                Else
                    f.Close()
                End If
            End Sub)
    End Function

    ''' <summary>A message box's text, or another window's title.</summary>
    Private Shared Function textMesaj(ByVal f As Form) As String
        Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(text IsNot Nothing, CStr(text.GetValue(f)), f.Text)
    End Function

    ''' <summary>Runs the action while a timer hands each modal window shown, with the texts kept so far, to raspunde.</summary>
    Private Shared Function modaleInTimp(ByVal actiune As Action, ByVal raspunde As Action(Of Form, List(Of String))) As List(Of String)
        Dim mesaje As New List(Of String)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If f.Visible AndAlso f.Modal Then raspunde(f, mesaje)
                                   Next
                               End Sub
        timer.Start()
        Try
            actiune()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return mesaje
    End Function

    ''' <summary>
    ''' The user logged in behind the licence with the account the upgrade creates, remembered as the
    ''' log-in keeps it; the body runs, then the settings are put back.
    ''' </summary>
    Friend Shared Sub cuUtilizatorAutentificat(ByVal corp As Action)
        Dim setari As String()() = {New String() {"", "User"}, New String() {"", "Parola"}}
        Dim vechi As List(Of Object) = setari.Select(Function(s) clsFormatareCheckBox.regKey_DevizD_Value(s(0), s(1))).ToList()
        Try
            clsFormatareCheckBox.regKey_DevizD_Value("", "User") = Utilizatori.criptare("admin")
            clsFormatareCheckBox.regKey_DevizD_Value("", "Parola") = Utilizatori.criptare("admin")
            Assert.True(frmLoginApp.TryLogin())
            corp()
        Finally
            For i As Integer = 0 To setari.Length - 1
                clsFormatareCheckBox.regKey_DevizD_Value(setari(i)(0), setari(i)(1)) = If(vechi(i), String.Empty)
            Next
        End Try
    End Sub

    ''' <summary>The program's own setting that no window opens first (OptiuniAplicatie\Fereastra_Initiala), saved.</summary>
    Friend Shared Sub faraFereastraInitiala()
        SetariFormatare.IncarcaSetariFormatareDinRegistri()
        SetariFormatare.Fereastra_Initiala = TipuriFerestreInitiale.Nimic
        SetariFormatare.SalveazaSetariFormatareInRegistri()
    End Sub

    ''' <summary>A printed line: each text at its column.</summary>
    Friend Shared Function linie(ByVal ParamArray parti As Object()) As String
        Dim s As New Text.StringBuilder
        For i As Integer = 0 To parti.Length - 1 Step 2
            Dim coloana As Integer = CInt(parti(i))
            If s.Length < coloana Then s.Append(" "c, coloana - s.Length)
            s.Append(CStr(parti(i + 1)))
        Next
        Return s.ToString
    End Function

    ''' <summary>A property's or a field's value, public or not.</summary>
    Friend Shared Function membru(ByVal obj As Object, ByVal nume As String) As Object
        Dim t As Type = obj.GetType
        Dim p As PropertyInfo = t.GetProperty(nume, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        If p IsNot Nothing Then Return p.GetValue(obj, Nothing)
        Return t.GetField(nume, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(obj)
    End Function

    ''' <summary>The windows the main window's bar lists, in the order of its buttons.</summary>
    Friend Shared Function ferestrePeBara(ByVal principala As frmWinDoc) As List(Of Form)
        Return principala.tsFerestreActive.Items.Cast(Of ToolStripItem).Select(Function(b) CType(b.Tag, frmWinDoc.tsFerestreActiveTag).Formular).ToList
    End Function

    ''' <summary>As membru, taken as a T.</summary>
    Friend Shared Function membru(Of T)(ByVal obj As Object, ByVal nume As String) As T
        Return CType(membru(obj, nume), T)
    End Function

    ''' <summary>Runs the windows' events for the given time.</summary>
    Friend Shared Sub asteapta(ByVal ms As Integer)
        Dim limita As Date = Now.AddMilliseconds(ms)
        Do While Now < limita
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>
    ''' Runs the windows' events until the condition holds, the state that the end of a worker, a paste or a
    ''' fill leaves, however slow the machine; the limit is only against a hang.
    ''' </summary>
    Friend Shared Sub panaLaSfarsit(ByVal conditie As Func(Of Boolean))
        Dim limita As Date = Now.AddMinutes(5)
        Do While Not conditie() AndAlso Now < limita
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Runs the windows' events until the condition holds or ten seconds pass.</summary>
    Friend Shared Sub asteapta(ByVal conditie As Func(Of Boolean))
        Dim t0 As DateTime = Now
        While Not conditie() AndAlso (Now - t0).TotalSeconds < 10
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    <Fact>
    Public Sub RapoarteleConstructPM_DinBaraFerestreiPrincipale_AjungLaComenzileProiectului()
        faraFereastraInitiala()
        Dim frm As DevizD.frmWinDoc = Nothing
        mesajeInTimp(Sub() frm = New DevizD.frmWinDoc())
        Try
            GetType(DevizD.frmWinDoc).GetField("princ", BindingFlags.NonPublic Or BindingFlags.Instance) _
                .SetValue(frm, GarneTo.ConstructPM.frmPrincipal.getInstance(frm))
            Dim iteme As ToolStripMenuItem() = {frm.tsmiListaActivitati, frm.tsmiListaMateriale, frm.tsmiListaManopera, frm.tsmiListaUtilaje,
                                               frm.tsmiListaTransporturi, frm.tsmiListaEchipamente, frm.tsmiFluxuri, frm.tsmiBuget,
                                               frm.tsmiBugetComparativ, frm.tsmiActitivatiDepasitBuget, frm.tsmiResurseDepasitBuget}
            ' With no project window open, each report command of the project manager asks for one.
            Dim mesaje As List(Of String) = mesajeInTimp(
                Sub()
                    For Each item As ToolStripMenuItem In iteme
                        item.PerformClick()
                    Next
                End Sub)
            Assert.Equal(Enumerable.Repeat("Selectati un proiect!", iteme.Length), mesaje)
        Finally
            frm.Dispose()
        End Try
    End Sub

End Class
