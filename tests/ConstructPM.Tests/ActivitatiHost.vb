Imports GarneTo.ConstructPM
Imports GarneTo.Utilitare

''' <summary>The project-management window as 010 hosts it: frmPrincipal over the program's main window.</summary>
Friend Class ActivitatiHost
    Public Shared Function Principal() As frmPrincipal
        Return frmPrincipal.getInstance(New frmWinDocBase)
    End Function
End Class
