'------------------------------------------------------------------------------
' The application's start: MyType WindowsForms, with frmWinDoc as the main form.
'------------------------------------------------------------------------------

Option Strict On
Option Explicit On


Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        ''' <summary>
        ''' frmWinDoc's constructor does the start-up (settings, switches, database choice, licence,
        ''' login). When it has asked to close, the program ends without running the window.
        ''' </summary>
        Protected Overrides Sub OnRun()
            Dim frm As New Global.DevizD.frmWinDoc
            If frm.CloseApp Then
                frm.Dispose()
                Return
            End If
            Me.MainForm = frm
            MyBase.OnRun()
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            If Me.MainForm Is Nothing Then Me.MainForm = New Global.DevizD.frmWinDoc
        End Sub
    End Class
End Namespace
