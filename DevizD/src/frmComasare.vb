' Runs a calculation for one node on a background worker, using an aggregation level and start
' date the user picks in this dialog. The OK click reads the radio buttons and date picker on the
' UI thread and packs them with the node code into a parametriActivitate object. It then disables
' the form's controls and starts the worker, which calls
' ProiectPM.CalculareInitialaDurateDateInceputSfarsit. Progress reports drive the progress bar. On
' completion the controls are re-enabled, and the dialog either shows the error or closes with
' DialogResult OK.
Option Compare Text

Public Class frmComasare

    Public Enum enum_NivelComasare
        Articol
        Deviz
        Obiect
    End Enum
    ''' <summary>
    ''' Node code fixed at construction and copied into the worker parameters on each OK click.
    ''' </summary>
    Private _codNod As Long
    Sub New(ByVal codNod As Long)
        InitializeComponent()
        _codNod = codNod
    End Sub
    Public Property NivelComasare As enum_NivelComasare
        Get
            ' Select Case True takes the first checked radio button in the order Articol, Deviz,
            ' Obiect; if none is checked it warns and falls back to Articol.
            Select Case True
                Case rbtArticol.Checked
                    Return enum_NivelComasare.Articol
                Case rbtDeviz.Checked
                    Return enum_NivelComasare.Deviz
                Case rbtObiect.Checked
                    Return enum_NivelComasare.Obiect
                Case Else
                    MessageBox.Show("Nu prea e normal sa nu fie selectat nimic..." & vbCrLf & Environment.StackTrace, "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return enum_NivelComasare.Articol
            End Select
        End Get
        Set(ByVal value As enum_NivelComasare)
            Select Case value
                Case enum_NivelComasare.Articol
                    rbtArticol.Checked = True
                Case enum_NivelComasare.Deviz
                    rbtDeviz.Checked = True
                Case enum_NivelComasare.Obiect
                    rbtObiect.Checked = True
                Case Else
                    MessageBox.Show("Valoare necunoscuta pentru nivel comasare: " & value.ToString & vbCrLf & Environment.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        End Set
    End Property
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Form values are read here on the UI thread because DoWork runs on another thread and
        ' sees only the parametriActivitate copy.
        Dim TipComasare = NivelComasare
        Me.Cursor = Cursors.WaitCursor

        EnableDisableControls(False)

        Dim p As New parametriActivitate
        p.codNod = _codNod
        ' Date drops the time of day, so 14:30 on a given day becomes midnight of that same day.
        p.dataStart = DateTimePicker1.Value.Date
        p.TipComasare = TipComasare
        BackgroundWorker1.RunWorkerAsync(p)
    End Sub

    Private Class parametriActivitate
        Public codNod As Long
        Public dataStart As DateTime
        Public TipComasare As enum_NivelComasare
    End Class

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim p = CType(e.Argument, parametriActivitate)
        Dim codNod = p.codNod
        Dim dataStart = p.dataStart
        Dim TipComasare = p.TipComasare
        Dim bw = CType(sender, System.ComponentModel.BackgroundWorker)
        ProiectPM.CalculareInitialaDurateDateInceputSfarsit(codNod, dataStart, TipComasare, bw)
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ' Raised on the UI thread with whatever percentage the calculation reports through the
        ' worker passed to it.
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Me.Cursor = Cursors.Default
        EnableDisableControls(True)

        ' On failure the dialog stays open with its controls enabled again, so the user can retry;
        ' only success sets DialogResult, which closes the modal dialog.
        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub EnableDisableControls(ByVal enable As Boolean)
        ' Only the form's direct children are toggled; controls inside containers follow their
        ' parent's Enabled state.
        For Each c As Control In Me.Controls
            c.Enabled = enable
        Next
    End Sub

End Class
