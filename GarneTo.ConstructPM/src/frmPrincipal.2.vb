' A single shared form, created through getInstance and tied to the main MDI window, listens to a
' global keyboard hook and turns key combinations into project commands. Commands run only while
' the active MDI child is a frmActivitati and the activata flag is set. Each hook event carries
' one key, so Ctrl state is kept across events in CTRLapasat. Ctrl with a letter runs a command on
' key-down (code 256). Ctrl with minus or plus calls Micsorez or Maresc on key-down and reloads
' the child's chart on a later event.
Imports System
Imports System.Data.SqlClient
Imports PMDataSets
Imports PMDataSets.PMDataSetTableAdapters
Imports PMClase.Utilitare
Imports ReportTools
Imports ReportTools.MainReport
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.CDataGrid
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports System.Drawing.Printing.PrintDocument
Imports System.Threading
Imports Microsoft.VisualBasic

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    ' Timer pentru +/- in modul real-time pe chart

#Region " Declaratii "
    ' folosite pentru modul de acces
    Public Shared ArePermisiuneRapoarte As Boolean = True
    ''' <summary>
    ''' Shared access flags, both True unless changed elsewhere; they are shared by every instance.
    ''' </summary>
    Public Shared ArePermisiuneEditarePreturi As Boolean = True

    ''' <summary>
    ''' Always returns True.
    ''' </summary>
    Public Shared ReadOnly Property demo() As Boolean
        Get
            Return True
        End Get
    End Property
#End Region

#Region " Property "
    ''' <summary>
    ''' Returns the main window that was passed to the constructor.
    ''' </summary>
    Public ReadOnly Property GetMain() As frmWinDocBase
        Get
            Return main
        End Get
    End Property
#End Region

#Region " Constructori "
    ''' <summary>
    ''' Private, so new instances come only from getInstance.
    ''' </summary>
    Private Sub New(ByVal main As frmWinDocBase)
        ' The culture is set on the calling thread before InitializeComponent. Later formatting on
        ' that thread follows ro-RO, not only formatting in this form.
        Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("ro-RO")
        InitializeComponent()
        timerZI = New Windows.Forms.Timer
        timerZO = New Windows.Forms.Timer
        Me.main = main
        ' Setting SelectedIndex to 0 needs each combo box to hold at least one item; an empty list
        ' throws.
        main.cpm_tscbGrup.SelectedIndex = 0
        main.cpm_tlcbCaut.SelectedIndex = 0
        ' The hook is shared, so each newly constructed instance adds one more subscription to it.
        AddHandler frmWinDocBase._keyboardHook.KeyboardEvent, AddressOf keyboardHook_KeyboardEvent
    End Sub
    Public Shared Function getInstance(ByVal main As frmWinDocBase) As frmPrincipal
        ' A new form is built when none exists or the previous one was disposed; otherwise the
        ' same object is returned.
        If (m_Instance Is Nothing) OrElse m_Instance.IsDisposed Then
            m_Instance = New frmPrincipal(main)
        End If
        Return m_Instance
    End Function

    ''' <summary>
    ''' Creates nothing and can return Nothing before the first getInstance call.
    ''' </summary>
    Public Shared Function getUniqueInstance() As frmPrincipal
        Return m_Instance
    End Function
#End Region

#Region " Proceduri "
    ' folosite pentru tastele fierbinti
    Private Sub keyboardHook_KeyboardEvent(ByVal kEvent As Kennedy.ManagedHooks.KeyboardEvents, ByVal key As System.Windows.Forms.Keys)
        Try

            If TypeOf main.ActiveMdiChild Is frmActivitati Then
                If activata = True Then
                    Dim msg As String = String.Format("Keyboard event: {0}: {1}.", kEvent.ToString, key)

                    ' Ctrl is a key of its own in the hook, so it is recorded here. The letter
                    ' that arrives in a later event is then read as a shortcut.
                    Dim tastaCtrl As Boolean = key = Keys.ControlKey OrElse key = Keys.LControlKey OrElse key = Keys.RControlKey
                    If tastaCtrl Then
                        CTRLapasat = True
                    End If

                    ' 256 and 257 are the Windows WM_KEYDOWN and WM_KEYUP message codes. Letter
                    ' shortcuts act only on key-down.
                    If key = Keys.N And CTRLapasat = True And kEvent = 256 Then
                        ProiectNou()
                        ' Only Ctrl+N clears the flag. The other shortcuts leave it set, so they
                        ' can repeat while Ctrl stays pressed.
                        CTRLapasat = False
                    ElseIf key = Keys.S And CTRLapasat = True And kEvent = 256 Then
                        If Not (main.ActiveMdiChild Is Nothing) AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
                            CType(main.ActiveMdiChild, frmActivitati).SalvarePM()
                        Else
                            MsgBox("Selectati un proiect!")
                        End If
                    ElseIf key = Keys.O And CTRLapasat = True And kEvent = 256 Then
                        DeschidePM()
                    ElseIf key = Keys.R And CTRLapasat = True And kEvent = 256 Then
                        ' The menu check marks are set before the view opens, so only one of the
                        ' two views is shown as checked.
                        main.cpm_tmnuListaResursa.Checked = True
                        main.cpm_tmnuGantt.Checked = False
                        ListaResurse()
                    ElseIf key = Keys.D And CTRLapasat = True And kEvent = 256 Then
                        main.cpm_tmnuListaResursa.Checked = False
                        main.cpm_tmnuGantt.Checked = True
                        VeziDiagrama()
                    ElseIf key = Keys.T And CTRLapasat = True And kEvent = 256 Then
                        If Not (main.ActiveMdiChild Is Nothing) AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
                            ' The current check state is passed first and then inverted, so the
                            ' call receives the value from before the toggle.
                            CType(main.ActiveMdiChild, frmActivitati).AfiseazaDrumCritic(main.cpm_AfiseazaDrumCriticToolStripMenuItem.Checked)
                            main.cpm_AfiseazaDrumCriticToolStripMenuItem.Checked = Not main.cpm_AfiseazaDrumCriticToolStripMenuItem.Checked
                        Else
                            MsgBox("Selectati un proiect!")
                        End If
                    ElseIf key = Keys.G And CTRLapasat = True And kEvent = 256 Then
                        If Not (main.ActiveMdiChild Is Nothing) AndAlso TypeOf (main.ActiveMdiChild) Is GarneTo.ConstructPM.frmActivitati Then
                            ' Flips the menu item and copies its state to the toolbar button, so
                            ' the two controls stay in step.
                            If main.cpm_tsmiGrafic.Checked Then
                                main.cpm_tsmiGrafic.Checked = False
                            Else
                                main.cpm_tsmiGrafic.Checked = True
                            End If
                            main.cpm_tlsbGrafic.Checked = main.cpm_tsmiGrafic.Checked
                            CType(main.ActiveMdiChild, frmActivitati).AfiseazaGraficIncarcare(main.cpm_tsmiGrafic.Checked)
                        Else
                            System.Windows.Forms.MessageBox.Show("Selectati un proiect!", "Atentie!", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                        End If
                    ElseIf key = Keys.Subtract Or key = Keys.OemMinus Then
                        If CTRLapasat Then
                            If kEvent = 256 Then
                                Micsorez()
                            ElseIf kEvent = 257 Then
                                If Not (main.ActiveMdiChild Is Nothing) AndAlso TypeOf (main.ActiveMdiChild) Is frmActivitati Then
                                    CType(main.ActiveMdiChild, frmActivitati).ReincarcareChart(CType(main.ActiveMdiChild, frmActivitati).cmbTipRes.SelectedIndex >= 0, True, False)
                                End If
                            End If
                        End If
                    ElseIf key = Keys.Add Or key = Keys.Oemplus Then
                        If CTRLapasat Then
                            If kEvent = 256 Then
                                Maresc()
                            ElseIf Not (main.ActiveMdiChild Is Nothing) AndAlso TypeOf (main.ActiveMdiChild) Is frmActivitati Then
                                CType(main.ActiveMdiChild, frmActivitati).ReincarcareChart(CType(main.ActiveMdiChild, frmActivitati).cmbTipRes.SelectedIndex >= 0, True, False)
                            End If
                        End If
                    ElseIf Not tastaCtrl And key <> Keys.Subtract And key <> Keys.Add Then
                        CTRLapasat = False
                    End If
                End If
            End If
        Catch ex As Exception
            ' Errors are shown in a message box and go no further back into the hook.
            MessageBox.Show(ex.Message.ToString)
        End Try
    End Sub
    Private Sub AddText(ByVal mesaj As String)
        ' A Nothing message is ignored, so no empty box is shown.
        If mesaj Is Nothing Then Exit Sub


        MessageBox.Show(mesaj)
    End Sub
#End Region

End Class
