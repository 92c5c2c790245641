''' <summary>
''' Dialog that works out an activity's duration in days from its labour: on load it counts the
''' activity's Manopera resources as workers and sums their Cantitate as total labour hours,
''' disabling every input when there are no workers. The user fills exactly two of hours per day,
''' productivity index and duration, and Recalculate solves the third from total hours = workers ×
''' hours × index × duration, rounding a computed duration up. OK accepts only a positive integer
''' duration, which the caller then reads through Durata.
''' </summary>
Public Class frmCalculareDurata
    Private act As GarneTo.PMClase.Activitate

    ''' <summary>
    ''' Set only by the Load handler and left at zero before it runs; the recalculation formulas
    ''' divide by a product containing muncitori.
    ''' </summary>
    Private totalman As Decimal = 0
    Private muncitori As Integer = 0

    Public Sub New(ByVal a As GarneTo.PMClase.Activitate, ByVal timp As Integer, ByVal indice As Decimal)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        act = a
        txtTimp.Text = timp.ToString
        txtIndice.Text = PMClase.Utils.DecimalToString(indice)
    End Sub

    ''' <summary>
    ''' Converts the text on each read, so it holds a validated positive integer only after OK has
    ''' produced DialogResult OK.
    ''' </summary>
    Public ReadOnly Property Durata() As Integer
        Get
            Return CInt(txtDurata.Text)
        End Get
    End Property

    ''' <summary>
    ''' Counts the non-blank fields among index, time and duration; Recalculate requires this to be
    ''' exactly 2, so one blank field marks the value to solve for.
    ''' </summary>
    Private Function VerificaCompletareCorecta() As Integer
        Dim n As Integer = 0
        If txtIndice.Text.Trim <> "" Then
            n += 1
        End If
        If txtTimp.Text.Trim <> "" Then
            n += 1
        End If
        If txtDurata.Text.Trim <> "" Then
            n += 1
        End If
        Return n
    End Function

    ''' <summary>
    ''' Checks time, then duration, then index, skipping blank fields so the one being solved is not
    ''' checked. It stops at the first bad field, leaving its error icon set, and rewrites each good
    ''' field in normalized form, e.g. " 8" becomes "8".
    ''' </summary>
    Private Function Validare() As Boolean
        Dim indice As Decimal
        Dim timp, durata As Integer
        If txtTimp.Text.Trim <> "" Then
            Try
                timp = Integer.Parse(txtTimp.Text)
            Catch ex As FormatException
                ErrorProvider1.SetError(txtTimp, "Introduceti un numar intreg!")
                Return False
            Catch ex2 As ArgumentNullException
                ErrorProvider1.SetError(txtTimp, "Introduceti un numar intreg!")
                Return False
            Catch ex3 As OverflowException
                ErrorProvider1.SetError(txtTimp, "Numarul depaseste domeniul de valori! Introduceti un numar mai mic")
                Return False
            End Try

            If timp < 1 Then
                ErrorProvider1.SetError(txtTimp, "Introduceti o valoare mai mare decat 0!")
                Return False
            Else
                txtTimp.Text = CStr(timp)
                ErrorProvider1.SetError(txtTimp, "")
            End If
        End If

        If txtDurata.Text.Trim <> "" Then
            Try
                durata = Integer.Parse(txtDurata.Text)
            Catch ex As FormatException
                ErrorProvider1.SetError(txtDurata, "Introduceti un numar intreg!")
                Return False
            Catch ex2 As ArgumentNullException
                ErrorProvider1.SetError(txtDurata, "Introduceti un numar intreg!")
                Return False
            Catch ex3 As OverflowException
                ErrorProvider1.SetError(txtDurata, "Numarul depaseste domeniul de valori! Introduceti un numar mai mic")
                Return False
            End Try

            If durata < 1 Then
                ErrorProvider1.SetError(txtDurata, "Introduceti o valoare mai mare decat 0!")
                Return False
            Else
                txtDurata.Text = CStr(durata)
                ErrorProvider1.SetError(txtDurata, "")
            End If
        End If

        If txtIndice.Text.Trim <> "" Then
            Try
                indice = Decimal.Parse(txtIndice.Text)
            Catch ex As FormatException
                ErrorProvider1.SetError(txtIndice, "Introduceti un numar!")
                Return False
            Catch ex2 As ArgumentNullException
                ErrorProvider1.SetError(txtIndice, "Introduceti un numar!")
                Return False
            Catch ex3 As OverflowException
                ErrorProvider1.SetError(txtIndice, "Numarul depaseste domeniul de valori! Introduceti un numar mai mic")
                Return False
            End Try

            ' Unlike time and duration, which must be integers of at least 1, the index only has
            ' to be above zero, so fractions such as 0.85 pass.
            If indice <= 0 Then
                ErrorProvider1.SetError(txtIndice, "Introduceti o valoare mai mare decat 0!")
                Return False
            Else
                txtIndice.Text = PMClase.Utils.DecimalToString(indice)
                ErrorProvider1.SetError(txtIndice, "")
            End If
        End If
        Return True
    End Function

    Private Sub btnRecalculare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecalculare.Click
        If VerificaCompletareCorecta() <> 2 Then
            MsgBox("Din cele 3 elemente trebuie completate exact 2!")
        Else
            If Validare() Then
                If txtIndice.Text.Trim = "" Then
                    ' Example: 240 total hours, 3 workers, 8 hours per day, 10 days gives an index
                    ' of 240 / (3 × 8 × 10) = 1.
                    txtIndice.Text = PMClase.Utils.DecimalToString(totalman / (muncitori * CDec(txtTimp.Text) * CDec(txtDurata.Text)))
                End If
                If txtTimp.Text.Trim = "" Then
                    ' The result is not rounded, so a fractional number of hours per day can be
                    ' written here.
                    txtTimp.Text = PMClase.Utils.DecimalToString(totalman / (muncitori * CDec(txtIndice.Text) * CDec(txtDurata.Text)))
                End If
                If txtDurata.Text.Trim = "" Then
                    ' Rounded up to whole days: 250 hours, 3 workers, 8 hours, index 1 gives 250 /
                    ' 24 ≈ 10.42, shown as 11.
                    txtDurata.Text = PMClase.Utils.DecimalToString((Decimal.Ceiling(totalman / (muncitori * CDec(txtTimp.Text) * CDec(txtIndice.Text)))))
                End If
            End If
        End If
    End Sub

    Private Sub frmCalculareDurata_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each Manopera resource counts as one worker whatever its quantity, and its quantity is
        ' read by casting it to Atasare, so such resources must be Atasare instances.
        For i As Integer = 0 To act.Resurse.Count - 1
            If act.Resurse(i).TipResursa = PMClase.TipResursa.Manopera Then
                muncitori += 1
                totalman += CType(act.Resurse(i), PMClase.Atasare).Cantitate
            End If
        Next
        txtEchipa.Text = muncitori.ToString
        txtTotalManopera.Text = PMClase.Utils.DecimalToString(totalman)

        ' With no workers the formulas would divide by zero, so every input and action is disabled
        ' and the warning label is shown instead.
        If muncitori = 0 Then
            txtDurata.Enabled = False
            txtIndice.Enabled = False
            txtTimp.Enabled = False
            btnOK.Enabled = False
            btnRecalculare.Enabled = False
            lblAtentie.Visible = True
        Else
            txtDurata.Enabled = True
            txtIndice.Enabled = True
            txtTimp.Enabled = True
            btnOK.Enabled = True
            btnRecalculare.Enabled = True
            lblAtentie.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Rechecks the duration because it may have been typed without recalculating; DialogResult
    ''' becomes OK only for an integer of 1 or more, otherwise it is set to None.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim d As Integer
        If txtDurata.Text.Trim = "" Then
            MsgBox("Durata nu este calculata!")
            Me.DialogResult = Windows.Forms.DialogResult.None
        ElseIf Not Integer.TryParse(txtDurata.Text, d) OrElse d < 1 Then
            ErrorProvider1.SetError(txtDurata, "Introduceti un numar intreg mai mare decat 0!")
            Me.DialogResult = Windows.Forms.DialogResult.None
        Else
            txtDurata.Text = CStr(d)
            ErrorProvider1.SetError(txtDurata, "")
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub howButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles howButton.Click
        ' Describes the same formula Recalculate applies, with the lines joined by carriage return
        ' and line feed.
        MessageBox.Show("Calculul se face astfel:" + ChrW(13) + ChrW(10) + _
                        "Durata este egala cu suma orelor de manopera din activitate (indiferent de meserii) raportat la " + ChrW(13) + ChrW(10) + _
                        "produsul dintre numarul de muncitori / activitate, numar mediu de ore / zi lucratoare si indicele de randament.")
    End Sub
End Class
