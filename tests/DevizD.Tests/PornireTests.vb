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
        FereastraPrincipalaTests.faraFereastraInitiala()

        ' The user cancels the licence window and confirms each message; their texts are kept.
        Dim frm As DevizD.frmWinDoc = Nothing
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(Sub() frm = New DevizD.frmWinDoc())

        Dim inchide As PropertyInfo = GetType(DevizD.frmWinDoc).GetProperty("CloseApp", BindingFlags.NonPublic Or BindingFlags.Instance)
        Assert.True(CBool(inchide.GetValue(frm)))
        Assert.Contains(mesaje, Function(m) m.Contains("nu este activa"))
        frm.Dispose()
    End Sub
End Class
