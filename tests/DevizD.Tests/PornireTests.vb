Imports System.Reflection
Imports System.Windows.Forms
Imports GarneTo.Utilitare

' The windows under test share static state and open modal windows: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's start as My.Application runs it: frmWinDoc's constructor, with no dongle here,
''' ends at the licence verdict and asks the program to end without running its window.
''' </summary>
Public Class PornireTests

    <Fact>
    Public Sub FaraCheie_PornireaSeOpresteLaVerdictulLicentei()
        SetariFormatare.IncarcaSetariFormatareDinRegistri()
        SetariFormatare.Fereastra_Initiala = TipuriFerestreInitiale.Nimic
        SetariFormatare.SalveazaSetariFormatareInRegistri()

        ' The user cancels the licence window and confirms each message; their texts are kept.
        Dim mesaje As New List(Of String)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If Not f.Visible OrElse Not f.Modal Then Continue For
                                       Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       If text IsNot Nothing Then mesaje.Add(CStr(text.GetValue(f)))
                                       f.Close()
                                   Next
                               End Sub
        timer.Start()
        Dim frm As DevizD.frmWinDoc
        Try
            frm = New DevizD.frmWinDoc()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try

        Dim inchide As PropertyInfo = GetType(DevizD.frmWinDoc).GetProperty("CloseApp", BindingFlags.NonPublic Or BindingFlags.Instance)
        Assert.True(CBool(inchide.GetValue(frm)))
        Assert.Contains(mesaje, Function(m) m.Contains("nu este activa"))
        frm.Dispose()
    End Sub
End Class
