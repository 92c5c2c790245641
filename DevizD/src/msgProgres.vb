' A progress window that keeps a running log in a list box, shows top and bottom source and
' destination labels, and moves a text marker each time contor is called. Callers push lines with
' addText, extend the newest line with appendText, or drop one with stergeDinLista. Every public
' method calls Refresh, so each change is painted at once, even while the caller keeps the thread
' busy. The form cancels every close until ApasatCancel is True, which only the cancel button sets
' before closing. ApasatCancel is public and stays True after the form closes.
Option Compare Text
Imports GarneTo.Utilitare


Public Class msgProgres
    Public ApasatCancel As Boolean = False
    Sub New(ByVal Titlu As String, ByVal explicatie As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Text = Titlu
        Me.lblTitlu.Text = explicatie
        Me.lstDate.Items.Clear()
        'Seteaza culorile
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.lblDestinatieJos.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        Me.lblDestinatieSus.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        Me.lblSursaJos.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        Me.lblSursaSus.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly


    End Sub

    Public Sub contor()
        ' Switches between two strings, the second shifted three spaces right, so repeated calls
        ' make the markers step back and forth. Any other current text, such as the designer's
        ' initial text, is replaced by the unshifted string.
        If lblProgres.Text = ">     >     >     >     >     >     >     >     >     >     >     >     >     >     >" Then
            lblProgres.Text = "   >     >     >     >     >     >     >     >     >     >     >     >     >     >     >"
        Else
            lblProgres.Text = ">     >     >     >     >     >     >     >     >     >     >     >     >     >     >"
        End If
        Me.Refresh()
    End Sub

    Public Sub addText(ByVal element As String)
        Me.lstDate.Items.Add(element)
        ' Selecting the last index scrolls the list so the newest line stays in view.
        Me.lstDate.SelectedIndex = Me.lstDate.Items.Count - 1
        Me.Refresh()
    End Sub

    Public Sub appendText(ByVal element As String)
        ' Needs at least one item: on an empty list the index is -1 and the lookup throws. For
        ' example, a last line "Copiere" with element " gata" becomes "Copiere gata" and is
        ' selected again through addText.
        Dim vechi As String = Me.lstDate.Items(Me.lstDate.Items.Count - 1).ToString
        Me.lstDate.Items.RemoveAt(Me.lstDate.Items.Count - 1)
        addText(vechi & element)
        Me.Refresh()
    End Sub

    Public Sub stergeDinLista(ByVal element As String)
        ' Removes only the first item equal to element, and does nothing if there is none.
        Me.lstDate.Items.Remove(element)
        Me.Refresh()
    End Sub

    Public Sub setTextSursaDestinatie(ByVal sursaSus As String, ByVal sursaJos As String, ByVal destinatieSus As String, ByVal destinatieJos As String)
        Me.lblSursaSus.Text = sursaSus
        Me.lblSursaJos.Text = sursaJos
        Me.lblDestinatieSus.Text = destinatieSus
        Me.lblDestinatieJos.Text = destinatieJos
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Shows or hides the button, and shrinks the list by 32 pixels (298 - 266) when the button is
    ''' shown, for example from 264 to 232. Each True call shrinks it again.
    ''' </summary>
    Public Sub setBtnCancelVisible(ByVal vizibil As Boolean)
        ' Both anchors are saved and set to None around the resize, then restored, so the height
        ' change is applied without anchoring acting on it.
        Dim TempLB, TempBU As AnchorStyles
        TempLB = lstDate.Anchor
        TempBU = btnCancel.Anchor

        btnCancel.Visible = vizibil
        btnCancel.Anchor = AnchorStyles.None
        lstDate.Anchor = AnchorStyles.None
        ' Passing False only hides the button and leaves the height as it is.
        If vizibil = True Then
            lstDate.Height = lstDate.Height - 298 + 266
        End If

        lstDate.Anchor = TempLB
        btnCancel.Anchor = TempBU
        Me.Refresh()

    End Sub

    Private Sub msgProgres_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Every close, whether from the window's close box or from a Close call, is cancelled
        ' until ApasatCancel is True.
        If Not ApasatCancel Then
            e.Cancel = True
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Must be set before Close, or the Closing handler would cancel the close.
        ApasatCancel = True
        Me.Close()
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

    End Sub

End Class
