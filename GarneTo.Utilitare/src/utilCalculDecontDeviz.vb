Option Explicit On

Partial Public Class utilCalculDecontDeviz
    Inherits Object

    'Constante de versiune
    ' ATENTIE!!!: Daca se modifica logica de calcul/descarcare sau parcurgere a tuturor tabelelor pentru calculul
    ' pe obiect de deviz, se va modifica valoarea acestei constante!!!
    Public Const VersiuneDecont_Actuala As Long = 1

    'are rotunjire sau nu?
    Public Const RotunjireValoriIntermediare As Boolean = False

    ''' <summary>
    ''' Recalculates the estimates listed in coduriDeviz using the caller's command.
    ''' </summary>
    Public Shared Sub CalculareDevize(ByVal coduriDeviz As String, ByRef cmm As SqlClient.SqlCommand, Optional ByVal updatareSumare As Boolean = True)

        ' Both middle flags are always True; only the totals update comes from the caller.
        CalculareValoriOfertate(coduriDeviz, cmm, True, True, updatareSumare)

    End Sub

End Class
