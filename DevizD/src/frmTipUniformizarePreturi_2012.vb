' A modal dialog where the user chooses how prices are made uniform: how resources are matched,
' which price to use, how the price and its surcharge are treated, and what the change applies to.
' Callers use only the shared Show. It builds the form, waits for the user, and on OK copies the
' chosen options into its ByRef arguments. Each radio button handler writes its choice into a
' private field as soon as that button becomes checked. The price-choice handlers also enable or
' disable the two checkboxes, and Show reads those checkboxes afterwards.
Option Compare Text
Public Class frmTipUniformizarePreturi_2012
    Dim _locatieRegistriSetari As String
    ''' <summary>
    ''' These defaults are returned unchanged if no radio handler overwrites them before OK.
    ''' </summary>
    Dim _tipIdentificareResurse As enum_TipIdentificareResurse = enum_TipIdentificareResurse.SimbolDenumireUM
    Dim _tipPretDorit As enum_TipPretDorit = enum_TipPretDorit.PretActual
    Dim _tipUniformizare As enum_TipUniformizare = enum_TipUniformizare.ModificarePretResetareSporPret
    Dim _tipAplicare As enum_TipAplicare = enum_TipAplicare.Selectie

    ''' <summary>
    ''' The ByRef arguments are assigned only when the result is OK. On Cancel or any other result
    ''' they keep the values the caller passed in.
    ''' </summary>
    Public Overloads Shared Function Show(ByRef tipIdentificareResurse As enum_TipIdentificareResurse, ByRef tipPretDorit As enum_TipPretDorit, ByRef tipUniformizare As enum_TipUniformizare, ByRef tipAplicare As enum_TipAplicare, ByVal locatieRegistriSetari As String, ByVal txtTabelSelectat As String, ByRef resetareSporPret As Boolean, ByRef setarePretCuSpor As Boolean) As DialogResult

        Dim fTipUniformizare As frmTipUniformizarePreturi_2012
        fTipUniformizare = New frmTipUniformizarePreturi_2012(locatieRegistriSetari, txtTabelSelectat)

        Dim rez As DialogResult = fTipUniformizare.ShowDialog()

        If rez = Windows.Forms.DialogResult.OK Then
            tipIdentificareResurse = fTipUniformizare._tipIdentificareResurse
            tipPretDorit = fTipUniformizare._tipPretDorit
            tipUniformizare = fTipUniformizare._tipUniformizare
            tipAplicare = fTipUniformizare._tipAplicare
            ' The two flags depend on the price choice. For PretActual, the surcharge-reset flag
            ' comes from its checkbox and setarePretCuSpor is always False. PretMaxim and
            ' PretMinim read both checkboxes. PretMediuPonderat and any other value force both
            ' flags to True. Example: Minim is chosen with only the reset box ticked, so
            ' resetareSporPret is True and setarePretCuSpor is False.
            Select Case tipPretDorit
                Case enum_TipPretDorit.PretActual
                    resetareSporPret = fTipUniformizare.chkResetareSporPret.Checked
                    setarePretCuSpor = False
                Case enum_TipPretDorit.PretMaxim, enum_TipPretDorit.PretMinim
                    resetareSporPret = fTipUniformizare.chkResetareSporPret.Checked
                    setarePretCuSpor = fTipUniformizare.chkSetarePretCuSpor.Checked

                Case enum_TipPretDorit.PretMediuPonderat
                    resetareSporPret = True
                    setarePretCuSpor = True
                Case Else
                    resetareSporPret = True
                    setarePretCuSpor = True
            End Select

        End If

        ' ShowDialog does not dispose the form when it closes, so it is disposed here, after its
        ' fields and checkbox states have been read.
        fTipUniformizare.Dispose()
        Return rez

    End Function

    ''' <summary>
    ''' The constructor is private, so the dialog can only be opened through Show.
    ''' </summary>
    Private Sub New(ByVal locatieRegistriSetari As String, ByVal txtTabelSelectat As String)

        InitializeComponent()
        'setam culoarea de fundal atat pentru formular, cat si pentru obiectele de pe el
        Me._locatieRegistriSetari = locatieRegistriSetari
        ' The caller supplies the caption of the "selected table" option, typically the name of
        ' the table being shown.
        rbt_Aplica_TabSelectat.Text = txtTabelSelectat
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
    End Sub


#Region "TAB ManevraResurse"


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' ShowDialog returns the DialogResult set here, and Show checks it to decide whether to
        ' copy the options.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub rbt_Identificare_SimbUm_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_Identificare_SimbUm.CheckedChanged
        ' CheckedChanged fires both for the button being cleared and for the one being selected.
        ' The Checked test lets only the newly selected button write the field.
        If DirectCast(sender, RadioButton).Checked Then
            _tipIdentificareResurse = enum_TipIdentificareResurse.SimbolUM
        End If
    End Sub

    Private Sub rbt_Identificare_SimbDenUm_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_Identificare_SimbDenUm.CheckedChanged
        If DirectCast(sender, RadioButton).Checked Then
            _tipIdentificareResurse = enum_TipIdentificareResurse.SimbolDenumireUM
        End If
    End Sub

    ''' <summary>
    ''' Only the surcharge-reset box is enabled, which matches Show ignoring the setting checkbox
    ''' for the current price.
    ''' </summary>
    Private Sub rbt_PretDorit_Actual_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_PretDorit_Actual.CheckedChanged
        If DirectCast(sender, RadioButton).Checked Then
            _tipPretDorit = enum_TipPretDorit.PretActual
            chkResetareSporPret.Enabled = True
            chkSetarePretCuSpor.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Maximum and minimum are the only choices that enable both checkboxes, because Show reads
    ''' both in these cases.
    ''' </summary>
    Private Sub rbt_PretDorit_Maxim_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_PretDorit_Maxim.CheckedChanged
        If DirectCast(sender, RadioButton).Checked Then
            _tipPretDorit = enum_TipPretDorit.PretMaxim
            chkResetareSporPret.Enabled = True
            chkSetarePretCuSpor.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Both boxes are disabled because Show forces both flags to True for the weighted average,
    ''' whatever the boxes show.
    ''' </summary>
    Private Sub rbt_PretDorit_MediuPonderat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_PretDorit_MediuPonderat.CheckedChanged
        If DirectCast(sender, RadioButton).Checked Then
            _tipPretDorit = enum_TipPretDorit.PretMediuPonderat
            chkResetareSporPret.Enabled = False
            chkSetarePretCuSpor.Enabled = False
        End If
    End Sub

    Private Sub rbt_PretDorit_Minim_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_PretDorit_Minim.CheckedChanged
        If DirectCast(sender, RadioButton).Checked Then
            _tipPretDorit = enum_TipPretDorit.PretMinim
            chkResetareSporPret.Enabled = True
            chkSetarePretCuSpor.Enabled = True
        End If
    End Sub

    Private Sub rbt_Uniformizare_PastrarePretSetareSporPret_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_Uniformizare_PastrarePretSetareSporPret.CheckedChanged
        If DirectCast(sender, RadioButton).Checked Then
            _tipUniformizare = enum_TipUniformizare.PastrarePretSetareSporPret
        End If
    End Sub

    Private Sub rbt_Uniformizare_ModificarePretResetareSporPret_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_Uniformizare_ModificarePretResetareSporPret.CheckedChanged
        If DirectCast(sender, RadioButton).Checked Then
            _tipUniformizare = enum_TipUniformizare.ModificarePretResetareSporPret
        End If
    End Sub

    Private Sub rbt_Aplica_Selectie_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_Aplica_Selectie.CheckedChanged
        If DirectCast(sender, RadioButton).Checked Then
            _tipAplicare = enum_TipAplicare.Selectie
        End If
    End Sub

    ''' <summary>
    ''' This is the option whose caption the constructor sets to the caller's table text.
    ''' </summary>
    Private Sub rbt_Aplica_TabSelectat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_Aplica_TabSelectat.CheckedChanged
        If DirectCast(sender, RadioButton).Checked Then
            _tipAplicare = enum_TipAplicare.TabelAfisat
        End If
    End Sub

    Private Sub rbt_Aplica_ToateResursele_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_Aplica_ToateResursele.CheckedChanged
        If DirectCast(sender, RadioButton).Checked Then
            _tipAplicare = enum_TipAplicare.ToateResursele
        End If

    End Sub
#End Region

    ''' <summary>
    ''' These are the explicit integer values of the application scope. Selectie matches the field
    ''' default.
    ''' </summary>
    Public Enum enum_TipAplicare As Integer
        Selectie = 1
        TabelAfisat = 2
        ToateResursele = 3
    End Enum

    ''' <summary>
    ''' SimbolDenumireUM is 0, and it is the default for the identification field.
    ''' </summary>
    Public Enum enum_TipIdentificareResurse As Integer
        SimbolDenumireUM = 0
        SimbolUM = 1
    End Enum

    ''' <summary>
    ''' The Select Case in Show branches on these values to decide the two surcharge flags.
    ''' </summary>
    Public Enum enum_TipPretDorit As Integer
        PretActual = 1
        PretMaxim = 2
        PretMinim = 3
        PretMediuPonderat = 4
    End Enum

    ''' <summary>
    ''' This is the uniformization mode. ModificarePretResetareSporPret is the field default.
    ''' </summary>
    Public Enum enum_TipUniformizare As Integer
        ModificarePretResetareSporPret = 1
        PastrarePretSetareSporPret = 2
    End Enum

End Class
