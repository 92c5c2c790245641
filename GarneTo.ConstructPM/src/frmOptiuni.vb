' Lets the user view and edit a set of named string options held in an Optiuni object: colors,
' three combo-box values, a check box, two numeric values and a three-way choice. On Load each
' option is read with GetOptiune and shown in a control, with a fixed default when the stored
' string is empty. Color buttons keep the picked color in their own BackColor until OK is pressed.
' On OK every control is written back as a string with SetOptiune and then Salveaza is called, so
' the object passed to the constructor must be ready before the form is shown.
Imports GarneTo.PMClase

Public Class frmOptiuni
    ''' <summary>
    ''' Options object read in Load and written in btnOK_Click, always by string key.
    ''' </summary>
    Private setari As Optiuni

    Public Sub New(ByRef setap As Optiuni)
        MyBase.New()

        'De apelat in componente fereastra
        InitializeComponent()
        ' Assigned here because Load reads setari as soon as the form is shown.
        setari = setap
    End Sub

    ''' <summary>
    ''' One handler serves all twelve color buttons, so a new color button only needs adding to the
    ''' Handles list plus matching lines in Load and OK.
    ''' </summary>
    Private Sub btnCulAB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCulAB.Click, btnCulA.Click, btnCulProcent.Click, btnCulABR.Click, btnCulAR.Click, btnCulDC.Click, btnCulMargineSel.Click, btnCulFillGI.Click, btnCulPH.Click, btnCulAB1.Click, btnCulAB2.Click, btnCulAB3.Click
        If cdCulori.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The clicked control is cast to Button and its BackColor becomes the stored color;
            ' cancelling the dialog leaves the previous color in place.
            CType(sender, Button).BackColor = cdCulori.Color
        End If
    End Sub

    Private Sub frmOptiuni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'grafic
        If setari.GetOptiune("CuloareAB") = "" Then
            Me.btnCulAB.BackColor = Drawing.Color.Black
        Else
            Me.btnCulAB.BackColor = Drawing.Color.FromArgb(CInt(setari.GetOptiune("CuloareAB")))
        End If

        If setari.GetOptiune("CuloareAB1") = "" Then
            Me.btnCulAB1.BackColor = Drawing.Color.Black
        Else
            Me.btnCulAB1.BackColor = Drawing.Color.FromArgb(CInt(setari.GetOptiune("CuloareAB1")))
        End If

        If setari.GetOptiune("CuloareAB2") = "" Then
            Me.btnCulAB2.BackColor = Drawing.Color.Black
        Else
            Me.btnCulAB2.BackColor = Drawing.Color.FromArgb(CInt(setari.GetOptiune("CuloareAB2")))
        End If

        If setari.GetOptiune("CuloareAB3") = "" Then
            Me.btnCulAB3.BackColor = Drawing.Color.Black
        Else
            Me.btnCulAB3.BackColor = Drawing.Color.FromArgb(CInt(setari.GetOptiune("CuloareAB3")))
        End If

        If setari.GetOptiune("CuloarePH") = "" Then
            Me.btnCulPH.BackColor = Drawing.Color.Black
        Else
            Me.btnCulPH.BackColor = Drawing.Color.FromArgb(CInt(setari.GetOptiune("CuloarePH")))
        End If

        If setari.GetOptiune("CuloareA") = "" Then
            Me.btnCulA.BackColor = Drawing.Color.Blue
        Else
            Me.btnCulA.BackColor = Drawing.Color.FromArgb(CInt(setari.GetOptiune("CuloareA")))
        End If

        If setari.GetOptiune("CuloareABR") = "" Then
            Me.btnCulABR.BackColor = Drawing.Color.DarkGray
        Else
            Me.btnCulABR.BackColor = Drawing.Color.FromArgb(CInt(setari.GetOptiune("CuloareABR")))
        End If

        If setari.GetOptiune("CuloareAR") = "" Then
            Me.btnCulAR.BackColor = Drawing.Color.Gray
        Else
            Me.btnCulAR.BackColor = Drawing.Color.FromArgb(CInt(setari.GetOptiune("CuloareAR")))
        End If

        If setari.GetOptiune("CuloareDC") = "" Then
            Me.btnCulDC.BackColor = Drawing.Color.Red
        Else
            Me.btnCulDC.BackColor = Drawing.Color.FromArgb(CInt(setari.GetOptiune("CuloareDC")))
        End If

        If setari.GetOptiune("CuloareProcent") = "" Then
            Me.btnCulProcent.BackColor = Drawing.Color.Black
        Else
            Me.btnCulProcent.BackColor = Drawing.Color.FromArgb(CInt(setari.GetOptiune("CuloareProcent")))
        End If

        If setari.GetOptiune("CuloareMargineSel") = "" Then
            Me.btnCulMargineSel.BackColor = Drawing.Color.Black
        Else
            Me.btnCulMargineSel.BackColor = Drawing.Color.FromArgb(CInt(setari.GetOptiune("CuloareMargineSel")))
        End If

        If setari.GetOptiune("CuloareFillGI") = "" Then
            btnCulFillGI.BackColor = Drawing.Color.Blue
        Else
            btnCulFillGI.BackColor = Drawing.Color.FromArgb(CInt(setari.GetOptiune("CuloareFillGI")))
        End If

        If setari.GetOptiune("GrosimeAB") = "" Then
            ' Combo texts are not parsed; whatever string is stored or typed is shown and later
            ' saved unchanged.
            Me.cmbGrosimeAB.Text = "100"
        Else
            Me.cmbGrosimeAB.Text = setari.GetOptiune("GrosimeAB")
        End If

        If setari.GetOptiune("GrosimeA") = "" Then
            Me.cmbGrosimeA.Text = "100"
        Else
            Me.cmbGrosimeA.Text = setari.GetOptiune("GrosimeA")
        End If

        If setari.GetOptiune("GrosimeProcent") = "" Then
            Me.cmbGrosimeProcent.Text = "50"
        Else
            Me.cmbGrosimeProcent.Text = setari.GetOptiune("GrosimeProcent")
        End If

        If setari.GetOptiune("GGLandscape") = "" Then
            Me.chkLandscape.Checked = True
        Else
            ' CStr(Boolean) in btnOK_Click writes "True" or "False", which CBool reads back here.
            Me.chkLandscape.Checked = CBool(setari.GetOptiune("GGLandscape"))
        End If

        If setari.GetOptiune("numarZecimale") = "" Then
            Me.nudZec.Value = 2
        Else
            ' The NumericUpDown raises an exception if the stored number is outside its
            ' Minimum..Maximum range.
            Me.nudZec.Value = CInt(setari.GetOptiune("numarZecimale"))
        End If

        If setari.GetOptiune("minuteSalvare") = "" Then
            Me.nudSalvare.Value = 0
        Else
            Me.nudSalvare.Value = CInt(setari.GetOptiune("minuteSalvare"))
        End If

        ' If the stored string matches none of "mediu", "max" or "min", no radio button is changed
        ' and the designer's initial state is kept.
        If setari.GetOptiune("PretComasare").Equals("mediu") Then
            rbPretMediu.Checked = True
        ElseIf setari.GetOptiune("PretComasare").Equals("max") Then
            rbPretMax.Checked = True
        ElseIf setari.GetOptiune("PretComasare").Equals("min") Then
            rbPretMin.Checked = True
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'grafic
        setari.SetOptiune("CuloareAB", Me.btnCulAB.BackColor.ToArgb.ToString)
        setari.SetOptiune("CuloareAB1", Me.btnCulAB1.BackColor.ToArgb.ToString)
        setari.SetOptiune("CuloareAB2", Me.btnCulAB2.BackColor.ToArgb.ToString)
        setari.SetOptiune("CuloareAB3", Me.btnCulAB3.BackColor.ToArgb.ToString)
        setari.SetOptiune("CuloarePH", Me.btnCulPH.BackColor.ToArgb.ToString)
        setari.SetOptiune("CuloareA", Me.btnCulA.BackColor.ToArgb.ToString)
        setari.SetOptiune("CuloareABR", Me.btnCulABR.BackColor.ToArgb.ToString)
        setari.SetOptiune("CuloareAR", Me.btnCulAR.BackColor.ToArgb.ToString)
        setari.SetOptiune("CuloareDC", Me.btnCulDC.BackColor.ToArgb.ToString)
        setari.SetOptiune("CuloareProcent", btnCulProcent.BackColor.ToArgb.ToString)
        setari.SetOptiune("CuloareMargineSel", btnCulMargineSel.BackColor.ToArgb.ToString)
        setari.SetOptiune("CuloareFillGI", btnCulFillGI.BackColor.ToArgb.ToString)

        setari.SetOptiune("GrosimeAB", Me.cmbGrosimeAB.Text)
        setari.SetOptiune("GrosimeA", Me.cmbGrosimeA.Text)
        setari.SetOptiune("GrosimeProcent", Me.cmbGrosimeProcent.Text)

        ' Stored as "True"/"False" to match the CBool read in Load.
        setari.SetOptiune("GGLandscape", CStr(Me.chkLandscape.Checked))

        ' NumericUpDown.Value is a Decimal, so the text is saved without any fixed formatting, and
        ' Load reads it with CInt.
        setari.SetOptiune("numarZecimale", Me.nudZec.Value.ToString)
        setari.SetOptiune("minuteSalvare", Me.nudSalvare.Value.ToString)
        'Pret comasare
        If rbPretMediu.Checked = True Then
            setari.SetOptiune("PretComasare", "mediu")
        ElseIf rbPretMax.Checked = True Then
            setari.SetOptiune("PretComasare", "max")
        ElseIf rbPretMin.Checked = True Then
            setari.SetOptiune("PretComasare", "min")
        End If

        ' Salveaza runs only after every SetOptiune call, so all the new values are in the object
        ' before it is called.
        setari.Salveaza()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
    End Sub

    Private Sub tpGrafic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tpGrafic.Click

    End Sub
End Class
