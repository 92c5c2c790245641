' Dialog in which the user ticks any of three categories (materials, labour, equipment), gives
' each a character-count range, and sets defaults such as weight, material group, CAEN code and
' equipment type. On load, Init fills the group and CAEN combo boxes from the database. On OK,
' Valid rebuilds the three Interval fields from the spinners and rejects overlapping ranges among
' ticked categories, an empty equipment type or a non-numeric weight; only then is DialogResult
' set to OK. getTipResursa classifies a count using those stored intervals, so it depends on Valid
' having run. Option Compare Text makes the Name matching in nudPereche case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare

Public Class frmTransformareResurseGenerice
    Public ReadOnly Property GreutateDefaultMateriale() As Decimal
        Get
            ' Parsed from the textbox on every read, so it reflects whatever text is there when
            ' the caller asks.
            Return Optim.getDecimalValue(txtGreutateMateriale.Text)
        End Get
    End Property
    Public ReadOnly Property CodGrupaMaterialeDefault() As Long
        Get
            ' SelectedValue is the codGrupaMateriale column bound to this combo in Init.
            Return Optim.getLongValue(cmbGrupaMateriale.SelectedValue)
        End Get
    End Property
    Public ReadOnly Property CodCaenDefaultMateriale() As Long
        Get
            ' SelectedValue is the codCAEN column bound to this combo in Init.
            Return Optim.getLongValue(cmbCAENMateriale.SelectedValue)
        End Get
    End Property
    Public ReadOnly Property TipUtilaj() As String
        Get
            ' Returns the displayed text, which Valid requires to be non-empty when equipment is
            ' ticked.
            Return cmbTipUtilaje.Text
        End Get
    End Property
    Public Sub New()

        InitializeComponent()
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
    End Sub

    Private Sub frmTransformareResurseGenerice_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Init()
    End Sub

    Private Sub Init()
        ' Joins the parts with the current culture's decimal separator, so the default one-tenth
        ' weight is written in the user's own number format.
        txtGreutateMateriale.Text = "0" & System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator & "1"

        ' Groups are sorted by name; the name is displayed and the code is the combo's value.
        Dim sSql As String = "SELECT     codGrupaMateriale, DenumireGrupa" & vbCrLf & _
                             "FROM         GrupeMateriale" & vbCrLf & _
                             "ORDER BY DenumireGrupa"
        Dim dt As New DataTable
        utilDB.FillDataTable(sSql, dt)
        utilControale.setProprietatiComboBox(cmbGrupaMateriale, dt, "DenumireGrupa", "codGrupaMateriale", 22)

        ' Each entry is displayed as "code - name", and codes 1 through 4 are left out of the
        ' list.
        sSql = "SELECT     codCAEN, CAST(codCAEN AS VARCHAR(MAX)) + ' - ' + Denumire AS Denumire" & vbCrLf & _
               "FROM         CAEN" & vbCrLf & _
               "WHERE     (NOT (codCAEN BETWEEN 1 AND 4))"

        dt = New DataTable
        utilDB.FillDataTable(sSql, dt)
        utilControale.setProprietatiComboBox(cmbCAENMateriale, dt, "Denumire", "codCAEN", 99)

        ' Preselects the first equipment type so TipUtilaj is not empty by default.
        cmbTipUtilaje.SelectedIndex = 0
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Valid() Then
            DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            MessageBox.Show("Sunt unele probleme pe fereastra!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Function Valid() As Boolean
        Dim ret As Boolean = True
        ' All five error marks are cleared first so messages from an earlier failed attempt
        ' disappear; ret is accumulated instead of returning early so every problem is flagged in
        ' one pass.
        ErrorProvider1.SetError(lblNumarCaractereMateriale, "")
        ErrorProvider1.SetError(lblNumarCaractereManopera, "")
        ErrorProvider1.SetError(lblNumarCaractereUtilaje, "")
        ErrorProvider1.SetError(cmbTipUtilaje, "")
        ErrorProvider1.SetError(txtGreutateMateriale, "")


        ' Rebuilt from the spinners on every validation; getTipResursa reads these fields later.
        _intervalMateriale = New Interval(nudMinimMateriale.Value, nudMaximMateriale.Value)
        _intervalManopera = New Interval(nudMinimManopera.Value, nudMaximManopera.Value)
        _intervalUtilaje = New Interval(nudMinimUtilaje.Value, nudMaximUtilaje.Value)

        ' Overlap is checked only between ticked categories; an unticked category's range may
        ' overlap anything.
        If cbMateriale.Checked AndAlso _
            cbManopera.Checked AndAlso _
            Interval.Suprapunere(_intervalMateriale, _intervalManopera) Then
            ErrorProvider1.SetError(lblNumarCaractereMateriale, "Intervalul pentru numarul de caractere se suprapune cu intervalul pentru manopera")
            ErrorProvider1.SetError(lblNumarCaractereManopera, "Intervalul pentru numarul de caractere se suprapune cu intervalul pentru materiale")
            ret = False
        End If

        If cbMateriale.Checked AndAlso _
            cbUtilaje.Checked AndAlso _
            Interval.Suprapunere(_intervalMateriale, _intervalUtilaje) Then
            ErrorProvider1.SetError(lblNumarCaractereMateriale, "Intervalul pentru numarul de caractere se suprapune cu intervalul pentru utilaje")
            ErrorProvider1.SetError(lblNumarCaractereUtilaje, "Intervalul pentru numarul de caractere se suprapune cu intervalul pentru materiale")
            ret = False
        End If

        If cbManopera.Checked AndAlso _
            cbUtilaje.Checked AndAlso _
            Interval.Suprapunere(_intervalManopera, _intervalUtilaje) Then
            ErrorProvider1.SetError(lblNumarCaractereManopera, "Intervalul pentru numarul de caractere se suprapune cu intervalul pentru utilaje")
            ErrorProvider1.SetError(lblNumarCaractereUtilaje, "Intervalul pentru numarul de caractere se suprapune cu intervalul pentru manopera")
            ret = False
        End If

        If cbUtilaje.Checked AndAlso String.IsNullOrEmpty(cmbTipUtilaje.Text) Then
            ErrorProvider1.SetError(cmbTipUtilaje, "Selectati tipul utilajului: electric sau termic")
            ret = False
        End If

        If cbMateriale.Checked Then
            ' Nu and Invalid are both rejected; any other answer is accepted.
            Select Case Validare.isDecimal(txtGreutateMateriale.Text)
                Case Validare.RaspunsNumeric.Nu, Validare.RaspunsNumeric.Invalid
                    ErrorProvider1.SetError(txtGreutateMateriale, "Introduceti greutatea in format numeric")
                    ret = False
            End Select
        End If

        Return ret
    End Function

    Private _intervalMateriale As Interval
    Private _intervalManopera As Interval
    Private _intervalUtilaje As Interval

    ''' <summary>
    ''' Tests categories in fixed order (materials, labour, equipment) and returns the first ticked
    ''' one whose inclusive range holds the count, else [nothing]. Because Valid rejects overlaps
    ''' between ticked ranges, at most one can match. Example: materials 1–3 and labour 5–6 give
    ''' Manopera for 5 and [nothing] for 4.
    ''' </summary>
    Public Function getTipResursa(ByVal numarCifre As Integer) As enum_TipResursaSelectat
        If cbMateriale.Checked AndAlso _intervalMateriale.Contine(numarCifre) Then
            Return enum_TipResursaSelectat.Materiale
        ElseIf cbManopera.Checked AndAlso _intervalManopera.Contine(numarCifre) Then
            Return enum_TipResursaSelectat.Manopera
        ElseIf cbUtilaje.Checked AndAlso _intervalUtilaje.Contine(numarCifre) Then
            Return enum_TipResursaSelectat.Utilaje
        Else
            Return enum_TipResursaSelectat.[nothing]
        End If
    End Function

    Private Sub nudMinim_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudMinimMateriale.ValueChanged, _
                                                                                                   nudMinimManopera.ValueChanged, _
                                                                                                   nudMinimUtilaje.ValueChanged

        ' Keeps minimum at or below maximum: raising the minimum to 5 while the maximum is 3
        ' pushes the maximum to 5. That assignment fires nudMaxim_ValueChanged, which finds the
        ' minimum equal and changes nothing, so the two handlers do not loop.
        Dim nudCurent As NumericUpDown = sender
        Dim nudCorespondent As NumericUpDown = nudPereche(nudCurent)
        If nudCorespondent.Value < nudCurent.Value Then
            nudCorespondent.Value = nudCurent.Value
        End If
    End Sub

    Private Sub nudMaxim_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudMaximMateriale.ValueChanged, _
                                                                                                   nudMaximManopera.ValueChanged, _
                                                                                                   nudMaximUtilaje.ValueChanged
        ' Mirror of the minimum handler: lowering the maximum below the minimum pulls the minimum
        ' down to match.
        Dim nudCurent As NumericUpDown = sender
        Dim nudCorespondent As NumericUpDown = nudPereche(nudCurent)
        If nudCorespondent.Value > nudCurent.Value Then
            nudCorespondent.Value = nudCurent.Value
        End If
    End Sub

    Private Function nudPereche(ByVal nudOriginal As NumericUpDown) As NumericUpDown
        ' Pairs spinners by Name, so each minimum maps to its category's maximum and back.
        Select Case nudOriginal.Name
            Case nudMinimMateriale.Name
                Return nudMaximMateriale
            Case nudMaximMateriale.Name
                Return nudMinimMateriale
            Case nudMinimManopera.Name
                Return nudMaximManopera
            Case nudMaximManopera.Name
                Return nudMinimManopera
            Case nudMinimUtilaje.Name
                Return nudMaximUtilaje
            Case nudMaximUtilaje.Name
                Return nudMinimUtilaje
        End Select

        Return Nothing
    End Function

    ''' <summary>
    ''' Closed range of decimals taken from a minimum and a maximum spinner.
    ''' </summary>
    Private Class Interval
        Private _minim As Decimal
        Private _maxim As Decimal
        Public Sub New(ByVal minim As Decimal, ByVal maxim As Decimal)
            _minim = minim
            _maxim = maxim
        End Sub
        Private Function Diferenta() As Decimal
            Return _maxim - _minim
        End Function
        ''' <summary>
        ''' Two ranges overlap when the span of their union is no longer than their lengths added.
        ''' For 1–3 and 4–6: span 6−1=5, lengths 2+2=4, so 5&lt;=4 is false and there is no overlap.
        ''' For 1–3 and 3–5: span 4, lengths 4, so they overlap, since both contain 3.
        ''' </summary>
        Public Shared Function Suprapunere(ByVal interval1 As Interval, ByVal interval2 As Interval) As Boolean
            Dim d0 As Decimal = Math.Max(interval1._maxim, interval2._maxim) _
                                - Math.Min(interval1._minim, interval2._minim)

            Dim d1 As Decimal = interval1.Diferenta + interval2.Diferenta
            Return d0 <= d1
        End Function

        ''' <summary>
        ''' Both ends are inclusive, matching the way Suprapunere counts shared endpoints as
        ''' overlap.
        ''' </summary>
        Public Function Contine(ByVal numar As Decimal) As Boolean
            If numar < _minim Then Return False
            If numar > _maxim Then Return False
            Return True
        End Function
    End Class

    Private Sub cbMateriale_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMateriale.CheckedChanged
        ' The filter and default panels are editable only while their category is ticked; the same
        ' pattern repeats for labour and equipment.
        pnlFiltruMateriale.Enabled = cbMateriale.Checked
        pnlDefaultMateriale.Enabled = cbMateriale.Checked
    End Sub

    Private Sub cbManopera_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbManopera.CheckedChanged
        pnlFiltruManopera.Enabled = cbManopera.Checked
        pnlDefaultManopera.Enabled = cbManopera.Checked
    End Sub

    Private Sub cbUtilaje_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbUtilaje.CheckedChanged
        pnlFiltruUtilaje.Enabled = cbUtilaje.Checked
        pnlDefaultUtilaje.Enabled = cbUtilaje.Checked
    End Sub
End Class
