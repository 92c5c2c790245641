' Asks the user, through a modal dialog, whether and how resource prices are unified and how
' resources are merged, and keeps the answers under a registry path so later calls can skip the
' dialog. Callers use the shared Show method. If the "dontshow" flag is set, it reads the saved
' values back. Otherwise it builds the form with its private constructor, shows it, maps the
' checked radio buttons to the two enums, and writes the choices and the flag back.
' OK_Button_Click keeps the dialog open until a price type is picked whenever unification is
' chosen.
Imports GarneTo.Optim
Imports GarneTo.FormatareControale.clsFormatareCheckBox
Public Class frmTipUniformizare

    Public Enum enum_TipComasareResurse As Integer
        SimbolDenumireUM = 0
        SimbolUM = 1
    End Enum
    Public Enum enum_TipUniformizare As Integer
        Nu = 0
        PretActual = 1
        PretMaxim = 2
        PretMinim = 3
        PretMediuPonderat = 4
    End Enum

    ''' <summary>
    ''' Registry subpath shared by the flag, the price rule and the comasare choice, all written as
    ''' strings.
    ''' </summary>
    Public Const caleRegistru As String = "\ListaResurse\TipUniformizare\"
    Public Const numeRegistruNuMaiArata As String = "dontshow"
    Const numeRegistruValoare As String = "valoare"
    Const numeRegistruComasare As String = "comasare"
    ''' <summary>
    ''' Both ByRef parameters are only assigned at the very end, so their incoming values are
    ''' ignored.
    ''' </summary>
    Public Shared Sub Show(ByRef tipUniformizarePreturi As enum_TipUniformizare, ByRef tipComasareResurse As enum_TipComasareResurse)
        ' False is passed as the fallback, so a missing flag means the dialog is shown.
        Dim noDisturb As Boolean = getBoolValue(regKey_DevizD_Value(caleRegistru, numeRegistruNuMaiArata), False)
        Dim uniformizz As enum_TipUniformizare
        Dim comasare As enum_TipComasareResurse
        ' When the dialog is suppressed the saved price rule and comasare are read back; a missing
        ' comasare value gives SimbolDenumireUM (0).
        If noDisturb Then
            'de folosit ultima valoare
            uniformizz = CType(getIntegerValue(regKey_DevizD_Value(caleRegistru, numeRegistruValoare), 0), enum_TipUniformizare)
            comasare = CType(getIntegerValue(regKey_DevizD_Value(caleRegistru, numeRegistruComasare), 0), enum_TipComasareResurse)
        Else
            Using currentFrmTipUniformizare As New frmTipUniformizare()
            If currentFrmTipUniformizare.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Select Case True takes the first checked button. If rbDA is checked but no price
                ' button is, uniformizz keeps its default Nu (0).
                Select Case True
                    Case currentFrmTipUniformizare.rbDA.Checked
                        Select Case True
                            Case currentFrmTipUniformizare.rbActual.Checked
                                uniformizz = enum_TipUniformizare.PretActual
                            Case currentFrmTipUniformizare.rbMaxim.Checked
                                uniformizz = enum_TipUniformizare.PretMaxim
                            Case currentFrmTipUniformizare.rbMinim.Checked
                                uniformizz = enum_TipUniformizare.PretMinim
                            Case currentFrmTipUniformizare.rbMediuPonderat.Checked
                                uniformizz = enum_TipUniformizare.PretMediuPonderat
                        End Select
                    Case Else
                        uniformizz = enum_TipUniformizare.Nu
                End Select
                ' If neither merge button is checked, comasare keeps its default SimbolDenumireUM
                ' (0).
                Select Case True
                    Case currentFrmTipUniformizare.rbtSimbDenUm.Checked
                        comasare = enum_TipComasareResurse.SimbolDenumireUM
                    Case currentFrmTipUniformizare.rbtSimbUm.Checked
                        comasare = enum_TipComasareResurse.SimbolUM
                End Select
            Else
                ' On Cancel, comasare also stays SimbolDenumireUM. The values and the checkbox are
                ' still saved below, so ticking the box and then cancelling stores Nu permanently.
                uniformizz = enum_TipUniformizare.Nu
            End If
            regKey_DevizD_Value(caleRegistru, numeRegistruNuMaiArata) = currentFrmTipUniformizare.cbNoDisturb.Checked
            ' Enums are stored as their integer text; for example, PretMinim becomes "3", which
            ' the suppressed branch converts back with CType.
            regKey_DevizD_Value(caleRegistru, numeRegistruValoare) = CStr(CInt(uniformizz))
            regKey_DevizD_Value(caleRegistru, numeRegistruComasare) = CStr(CInt(comasare))
            End Using
        End If
        tipComasareResurse = comasare
        tipUniformizarePreturi = uniformizz
    End Sub
    Private Sub New()

        InitializeComponent()

        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If rbDA.Checked Then
            If Not rbActual.Checked AndAlso Not rbMaxim.Checked AndAlso Not rbMinim.Checked AndAlso Not rbMediuPonderat.Checked Then
                ' Returning without setting DialogResult keeps the form open until a price type is
                ' chosen.
                ErrorProvider1.SetError(grpTipUniformizare, "Trebuie sa selectati un tip de uniformizare")
                Exit Sub
            End If
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub rbDA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbDA.CheckedChanged
        ' The price-type group can only be changed while unification is selected.
        grpTipUniformizare.Enabled = rbDA.Checked
    End Sub
End Class
