' Declares the main document window's toolbar and menu items, asks the user to confirm before the
' system close command closes the window, and reports which aggregation mode is checked in the
' menu. It also hides status-bar items whose text is blank. It keeps a single stopwatch window
' shared by every instance. The stopwatch entry points are Shared, so any code can start timing,
' record intermediate times and stop timing without a reference to a form. Each of those calls
' first recreates the stopwatch form if it is missing or disposed, so they need no setup call
' beforehand.
Imports GarneTo.FormatareControale
Imports GarneTo.PMClase
Partial Public Class frmWinDocBase
    Inherits System.Windows.Forms.Form

    Public WithEvents stpPreturi As System.Windows.Forms.ToolStripDropDownButton
    Public WithEvents tsmiDataRef1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiDataRef2 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiDataRef3 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiDataRef4 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiDataRef5 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiDataRef6 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiDataRef7 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiDataRef8 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents btnLoader As System.Windows.Forms.ToolStripDropDownButton
    Public WithEvents tsbtnAntemasuratoare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsbtnDevizAnalitic As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsbtnRaportExecutie As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsbtnDevizGeneral As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsbtnConstructPM As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsbtnManual As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsbtnOnline As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsbtnAsistenta As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsbtnActualizare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsBtnMinimize As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsbtnIesire As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiExportMSPM As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiPregatirePreturiActuale As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents bgwHASP As System.ComponentModel.BackgroundWorker
    Public WithEvents ExportPlanificareInSIGRIDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Shared field, so one keyboard hook is created when the class is first used, and all
    ''' instances of the window use that same hook.
    ''' </summary>
    Public Shared _keyboardHook As New Kennedy.ManagedHooks.KeyboardHook()

    ''' <summary>
    ''' Read-only, so callers get the stored options object but cannot replace it through this
    ''' property.
    ''' </summary>
    Public ReadOnly Property Setari() As Optiuni
        Get
            Return _setari
        End Get
    End Property

    ''' <summary>
    ''' DebuggerStepThrough keeps the debugger from stepping into this handler, which runs for every
    ''' window message.
    ''' </summary>
    <Diagnostics.DebuggerStepThrough()> _
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        'intercepteaza butonul de close cu X pentru a anula comanda / intreba
        Const WM_SYSCOMMAND As Integer = &H112
        Const SC_CLOSE As Integer = &HF060
        ' Only the system close command is intercepted (title-bar X, Alt+F4, system menu); every
        ' other message goes straight to the base handler.
        If ((m.Msg = WM_SYSCOMMAND) AndAlso (m.WParam.ToInt32() = SC_CLOSE)) Then
            ' The setting is read each time a close is attempted, so changing it takes effect at
            ' once.
            If SetariFormatare.CereConfirmareInchidereAplicatie Then
                Dim res As DialogResult = MessageBox.Show("Doriti inchiderea aplicatiei ?", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If res = Windows.Forms.DialogResult.No Then
                    ' Returning without calling MyBase.WndProc discards the message, so the window
                    ' stays open.
                    Return
                End If
            End If
        End If
        MyBase.WndProc(m)
    End Sub

#Region "Functii"
    Public Enum tipCalculSumare
        Suma
        Media
        Maxim
        Minim
        Count
    End Enum
    ''' <summary>
    ''' The checks run in order and a later checked item overrides an earlier one, so when several
    ''' are checked the last wins. For example, Media and Max both checked gives Maxim. With nothing
    ''' checked the result is Suma.
    ''' </summary>
    Public ReadOnly Property getTipCalculSumare() As tipCalculSumare
        Get
            Dim tip As tipCalculSumare
            tip = tipCalculSumare.Suma
            If tsmiSuma.Checked Then tip = tipCalculSumare.Suma
            If tsmiMedia.Checked Then tip = tipCalculSumare.Media
            If tsmiMax.Checked Then tip = tipCalculSumare.Maxim
            If tsmiMin.Checked Then tip = tipCalculSumare.Minim
            If tsmiCount.Checked Then tip = tipCalculSumare.Count

            Return tip
        End Get
    End Property

    Private Sub tsmiDictionare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDictionare.Click

    End Sub

    Private Sub AfiseazaAscundeMeniuAscunsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AfiseazaAscundeMeniuAscunsToolStripMenuItem.Click
        MeniuAscunsPentruVariiFunctiiToolStripMenuItem.Visible = Not MeniuAscunsPentruVariiFunctiiToolStripMenuItem.Visible
    End Sub


#End Region
#Region "cronometru executie"
    ''' <summary>
    ''' One stopwatch form for the whole application, shared by all document windows.
    ''' </summary>
    Private Shared frmCronometru As frmChrono
    Private Shared Sub frmCronometru_Init()
        ' The form is rebuilt when it was never created or has been disposed, for example after
        ' the user closed it. Without this, callers would use a disposed form.
        If frmCronometru Is Nothing OrElse frmCronometru.IsDisposed Then
            frmCronometru = New frmChrono
        End If
    End Sub

    Public Shared Sub frmCronometru_startCronometrare()
        ' Init runs first, so this call works even when no stopwatch form exists yet.
        frmCronometru_Init()
        frmCronometru.startCronometrare()
    End Sub

    Public Shared Sub frmCronometru_timpIntermediar(ByVal operatiune As String)
        ' A fresh form is created here too if needed, so an intermediate time can be recorded on a
        ' new instance.
        frmCronometru_Init()
        frmCronometru.timpIntermediar(operatiune)
    End Sub
    Public Shared Sub frmCronometru_stopCronometrare(ByVal operatiune As String)
        frmCronometru_Init()
        frmCronometru.stopCronometrare(operatiune)
    End Sub


    Private Sub DeschidereCronometruToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeschidereCronometruToolStripMenuItem.Click
        frmCronometru_Init()
        ' Shows the same shared instance that the Shared timing methods write to, so timings
        ' recorded earlier remain visible.
        frmCronometru.Show()
    End Sub
#End Region
    ''' <summary>
    ''' One handler serves nine status-bar items. An item is hidden whenever its text is empty or
    ''' whitespace; for example, text "  " trims to length 0, so the item is hidden.
    ''' </summary>
    Private Sub stpCale_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stpPreturi.TextChanged, stpModConectare.TextChanged, stpPauza.TextChanged, stpVersiuneApp.TextChanged, stpVersiuneDB.TextChanged, stpLei.TextChanged, stpFunctie.TextChanged, stpCale.TextChanged, stpUser.TextChanged
        CType(sender, ToolStripItem).Visible = CType(sender, ToolStripItem).Text.Trim.Length > 0

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub tsbtnActualizare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnActualizare.Click

    End Sub

End Class
