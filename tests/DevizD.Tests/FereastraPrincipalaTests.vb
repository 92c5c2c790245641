Imports System.Reflection
Imports System.Windows.Forms
Imports GarneTo.Utilitare

''' <summary>
''' The main window behind its licence verdict (its constructor, with no dongle here, ends there
''' with the window's menus built), with the project manager joined as the ConstructPM button joins
''' it.
''' </summary>
Public Class FereastraPrincipalaTests

    ''' <summary>Runs the action while a timer confirms each modal message and keeps its text.</summary>
    Friend Shared Function mesajeInTimp(ByVal actiune As Action) As List(Of String)
        Dim mesaje As New List(Of String)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If Not f.Visible OrElse Not f.Modal Then Continue For
                                       Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       mesaje.Add(If(text IsNot Nothing, CStr(text.GetValue(f)), f.Text))
                                       For Each detalii As RichTextBox In f.Controls.Find("RichTextBox1", True).OfType(Of RichTextBox)()
                                           mesaje.Add(detalii.Text)
                                       Next
                                       f.Close()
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

    <Fact>
    Public Sub RapoarteleConstructPM_DinBaraFerestreiPrincipale_AjungLaComenzileProiectului()
        SetariFormatare.IncarcaSetariFormatareDinRegistri()
        SetariFormatare.Fereastra_Initiala = TipuriFerestreInitiale.Nimic
        SetariFormatare.SalveazaSetariFormatareInRegistri()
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
