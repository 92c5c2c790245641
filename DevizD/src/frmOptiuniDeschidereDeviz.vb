' Shows a modal dialog that lets the user choose between resuming an unfinished edit and
' discarding it, and returns True when the edit should be discarded. NecesaraClonareSursa first
' counts EditariDevize rows for the given codDeviz and the current user. It shows the dialog only
' when that count is positive, and otherwise returns True directly. NecesaraClonareInvestitie
' always shows the dialog, after replacing the title and option texts with investment wording.
' Both read rbtStergereEditare.Checked after ShowDialog and then dispose the form, and the private
' constructor leaves these shared functions as the only way to open it.
Imports GarneTo.Utilitare
Public Class frmOptiuniDeschidereDeviz
    Private Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.lblTitlu.Font = SetariFormatare.FontTabele
        Me.rbDeschidereEditare.Font = SetariFormatare.FontTabele
        Me.rbtStergereEditare.Font = SetariFormatare.FontTabele
    End Sub

    ''' <summary>
    ''' The result is False only when an edit row exists and the user leaves the delete option
    ''' unchecked; with no row, or with the delete option chosen, it is True.
    ''' </summary>
    Public Shared Function NecesaraClonareSursa(ByVal codDeviz As Long) As Boolean
        NecesaraClonareSursa = True
        Dim strEx As String = "   SELECT COUNT(codDeviz) " & vbCrLf & _
                                "	FROM EditariDevize " & vbCrLf & _
                                "	WHERE codDeviz=" & codDeviz & _
                                " AND numeUtilizator='" & Replace(Utilizatori.decriptare(Utilizatori.InfoUser("User").ToString), "'", "''") & "'"
        If Optim.getIntegerValue(utilDB.executeScalar(strEx)) > 0 Then
            With New frmOptiuniDeschidereDeviz
                .ShowDialog()
                ' The radio button is read before Dispose, while the form and its controls still
                ' exist.
                NecesaraClonareSursa = .rbtStergereEditare.Checked
                .Dispose()
            End With
        Else
            NecesaraClonareSursa = True
        End If
    End Function

    Public Shared Function NecesaraClonareInvestitie() As Boolean
        NecesaraClonareInvestitie = True
        With New frmOptiuniDeschidereDeviz
            .lblTitlu.Text = "Deschiderea anterioara a acestei investitii nu a rezultat cu inchiderea normala a investitiei. " & vbCrLf & _
                                "In cazul inchiderii accidentale a aplicatiei lucrul pe investitie poate fi recuperat. " & vbCrLf & _
                                "Selectati actiunea pe care doriti sa o intreprindeti:"
            .rbDeschidereEditare.Text = "[RECOMANDAT] deschidere editare investitie si vizualizare date investitie de la momentul " & _
                "ultimei editari" & vbCrLf & "Dupa deschiderea investitiei aveti posibilitatea de a verifica datele din investitie si " & _
                "daca acestea nu sunt conforme cu specificatia puteti alege inchiderea investitiei fara a salva editarea, investitia ram" & _
                "anand cu editarile corespunzatoare ultimei salvari."
            .rbtStergereEditare.Text = "[NERECOMANDAT] Stergere editare si deschidere investitie de la momentul ultimei salvari."
            .ShowDialog()
            ' Unlike NecesaraClonareSursa, no database check is made here, so the caller decides
            ' when this prompt applies.
            NecesaraClonareInvestitie = .rbtStergereEditare.Checked
            .Dispose()
        End With
    End Function
End Class
