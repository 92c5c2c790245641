' A dialog that edits one index found in imported lines: it shows the source lines, the index
' name, its value and the cost categories it applies to, and on confirmation records those choices
' in a shared exceptions table keyed by name. The constructor pre-fills the controls, then
' overrides them from a matching exception row, locating the value by stored line number and split
' position. On OK, three checks guard the save, after which a new exception row is added or the
' existing one updated. Load calls the same confirmation at once when "retain" is checked, so a
' remembered choice can close the dialog without input. Option Compare Text makes the string "="
' and "<>" tests in this code case-insensitive.
Option Compare Text
Imports GarneTo.Utilitare
Public Class frmEditIndiceRecapImpDocLib

    ''' <summary>
    ''' Limits the duplicate-name check to recap rows of this deviz.
    ''' </summary>
    Dim _codDeviz As Integer
    ''' <summary>
    ''' Both hold the caller's DataTable references, so rows added or edited in _tblExceptii are
    ''' seen by the caller after the dialog closes.
    ''' </summary>
    Dim _tblRecap, _tblExceptii As DataTable

    Public Sub New(ByVal investitie As String, _
                   ByVal obiect As String, _
                   ByVal deviz As String, _
                   ByVal liniiIndice As String, _
                   ByVal denumireIndice As String, _
                   ByVal valindice As Decimal, _
                   ByVal aplicatMat As Boolean, _
                   ByVal aplicatMan As Boolean, _
                   ByVal aplicatUti As Boolean, _
                   ByVal aplicatTra As Boolean, _
                   ByVal aplicatGreutMaterial As Boolean, _
                   ByVal aplicatOreManop As Boolean, _
                   ByVal codDeviz As Integer, _
                   ByVal tblRecap As DataTable, _
                   ByRef tblExceptii As DataTable)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.lblInvestitie.Text = investitie
        Me.lblObiect.Text = obiect
        Me.lblDeviz.Text = deviz
        Me.rtxtLiniiIndice.Text = liniiIndice
        Me.txtDenumireIndice.Text = denumireIndice
        ' Decimal is converted to text with the current culture; an exception row below may
        ' replace it.
        Me.txtValoare.Text = valindice
        Me.chkMaterial.Checked = aplicatMat
        Me.chkManopera.Checked = aplicatMan
        Me.chkUtilaj.Checked = aplicatUti
        Me.chkTransport.Checked = aplicatTra
        Me.chkGreutMat.Checked = aplicatGreutMaterial
        Me.chkOreManop.Checked = aplicatOreManop

        _codDeviz = codDeviz
        _tblRecap = tblRecap
        _tblExceptii = tblExceptii

        'setare controale din exceptii
        If Me._tblExceptii.Select("Denumire='" & denumireIndice.Trim.Replace("'", "''") & "'").GetUpperBound(0) > -1 Then
            ' The name is trimmed and single quotes are doubled for the filter expression; only
            ' the first matching exception is used.
            Dim _rowExceptie As dsStructuraImportDocLib.ExceptiiRow = CType(Me._tblExceptii.Select("Denumire='" & denumireIndice.Trim.Replace("'", "''") & "'")(0), dsStructuraImportDocLib.ExceptiiRow)

            ' NrLinie is a zero-based line index; if the text has fewer lines, the whole exception
            ' is ignored, including Retine, so Load will not auto-confirm.
            If Me.rtxtLiniiIndice.Lines.GetUpperBound(0) >= _rowExceptie.NrLinie Then
                Dim linieCurenta As String = Me.rtxtLiniiIndice.Lines(_rowExceptie.NrLinie)
                ' Pieces come from '=' and '*': "2.5 * 4 = 10" gives "2.5 ", " 4 ", " 10", so
                ' Index 1 yields "4" after trimming.
                Dim linieSplit() As String = linieCurenta.Split(New Char() {"=", "*"})

                ' When Index is past the last piece the passed-in value stays, but the checkboxes
                ' are still overwritten.
                If linieSplit.GetUpperBound(0) >= _rowExceptie.Index Then Me.txtValoare.Text = linieSplit(_rowExceptie.Index).Trim

                ' Each assignment fires the CheckedChanged handlers below, so the order matters: a
                ' stored true for GreutMat or OreManop, set later, clears the four basic boxes set
                ' here.
                Me.chkMaterial.Checked = _rowExceptie.AplicatMaterial
                Me.chkManopera.Checked = _rowExceptie.AplicatManopera
                Me.chkUtilaj.Checked = _rowExceptie.AplicatUtilaj
                Me.chkTransport.Checked = _rowExceptie.AplicatTransport
                Me.chkGreutMat.Checked = _rowExceptie.AplicatGreutateMaterial
                Me.chkOreManop.Checked = _rowExceptie.AplicatOreManopera
                ' A true value here makes the Load handler confirm the dialog immediately.
                Me.chkRetineAlegerea.Checked = _rowExceptie.Retine
            End If

        End If

        'setare culori
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
        Me.rtxtLiniiIndice.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        Me.txtDenumireIndice.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        Me.txtValoare.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalTabeleEditabil

    End Sub

    Private Function verificaDenumire() As Boolean
        ' Fails if any recap row of the same deviz already has this name; the error icon is
        ' cleared on success.
        If Me._tblRecap.Select("codDeviz=" & Me._codDeviz & " AND Denumire ='" & utilDB.OptimizareStrForSql(Me.txtDenumireIndice.Text, True) & "'").GetUpperBound(0) > -1 Then
            Me.err.SetError(Me.txtDenumireIndice, "Denumirea exista deja")
            Return False
        Else
            Me.err.SetError(Me.txtDenumireIndice, "")
            Return True
        End If
    End Function

    ''' <summary>
    ''' Empty text is reported first; otherwise the text is normalised by Optim.FormatareNumar
    ''' before the numeric test.
    ''' </summary>
    Private Function verificaValoare() As Boolean
        If Me.txtValoare.Text = "" Then
            Me.err.SetError(Me.txtValoare, "Trebuie sa introduceti o valoare!")
            Return False
        ElseIf Not IsNumeric(Optim.FormatareNumar(Me.txtValoare.Text)) Then
            Me.err.SetError(Me.txtValoare, "Trebuie sa introduceti un numar real!")
            Return False
        Else
            Me.err.SetError(Me.txtValoare, "")
            Return True
        End If
    End Function

    Private Function verificaAplicare() As Boolean
        ' At least one of the six categories must be checked; the error is shown on the group box.
        If Not Me.chkMaterial.Checked AndAlso Not Me.chkManopera.Checked AndAlso Not Me.chkUtilaj.Checked AndAlso _
           Not Me.chkTransport.Checked AndAlso Not Me.chkGreutMat.Checked AndAlso Not Me.chkOreManop.Checked Then
            Me.err.SetError(Me.GroupBox2, "Trebuie sa alegeti la ce se aplica indicele!")
            Return False
        Else
            Me.err.SetError(Me.GroupBox2, "")
            Return True
        End If
    End Function

    Private Sub ok()
        ' AndAlso stops at the first failing check, so only that check's error is refreshed.
        If verificaDenumire() AndAlso verificaValoare() AndAlso verificaAplicare() Then
            If Me._tblExceptii.Select("Denumire='" & Me.txtDenumireIndice.Text.Replace("'", "''") & "'").GetUpperBound(0) = -1 Then
                'exceptia nu exista
                For i As Integer = 0 To Me.rtxtLiniiIndice.Lines.GetUpperBound(0)
                    Dim linieCurenta As String = Me.rtxtLiniiIndice.Lines(i)
                    ' The first line containing the value text as a substring is used, so value
                    ' "4" would also match a line such as "14 = 14" if it came first.
                    If linieCurenta.IndexOf(Me.txtValoare.Text) > -1 Then
                        'line Index
                        Dim nrLinie As Integer = i

                        'valoare Index
                        Dim indexValoare As Integer = 1
                        ' indexValoare stays 1 when no piece equals the value exactly; otherwise
                        ' the last equal piece wins, e.g. "4 * 4 = 16" with value "4" gives 1.
                        Dim linieSplit() As String = linieCurenta.Split(New Char() {"=", "*"})
                        For j As Integer = 0 To linieSplit.GetUpperBound(0)
                            If linieSplit(j).Trim = Me.txtValoare.Text.Trim Then indexValoare = j
                        Next

                        Dim tblExceptiiNewExceptie As DataRow = Me._tblExceptii.NewRow

                        tblExceptiiNewExceptie("Denumire") = Me.txtDenumireIndice.Text
                        tblExceptiiNewExceptie("NrLinie") = nrLinie
                        tblExceptiiNewExceptie("Index") = indexValoare
                        tblExceptiiNewExceptie("AplicatMaterial") = Me.chkMaterial.Checked
                        tblExceptiiNewExceptie("AplicatManopera") = Me.chkManopera.Checked
                        tblExceptiiNewExceptie("AplicatUtilaj") = Me.chkUtilaj.Checked
                        tblExceptiiNewExceptie("AplicatTransport") = Me.chkTransport.Checked
                        tblExceptiiNewExceptie("AplicatGreutateMaterial") = Me.chkGreutMat.Checked
                        tblExceptiiNewExceptie("AplicatOreManopera") = Me.chkOreManop.Checked
                        tblExceptiiNewExceptie("Retine") = Me.chkRetineAlegerea.Checked

                        ' If no line contains the value, no row is added, yet the dialog still
                        ' closes with OK.
                        Me._tblExceptii.Rows.Add(tblExceptiiNewExceptie)
                        Exit For
                    End If
                Next
            Else
                'exceptia exista
                Dim _rowExceptie As dsStructuraImportDocLib.ExceptiiRow = CType(Me._tblExceptii.Select("Denumire='" & Me.txtDenumireIndice.Text.Replace("'", "''") & "'")(0), dsStructuraImportDocLib.ExceptiiRow)
                For i As Integer = 0 To Me.rtxtLiniiIndice.Lines.GetUpperBound(0)
                    Dim linieCurenta As String = Me.rtxtLiniiIndice.Lines(i)
                    If linieCurenta.IndexOf(Me.txtValoare.Text) > -1 Then
                        'line Index
                        Dim nrLinie As Integer = i

                        'valoare Index
                        Dim indexValoare As Integer = 1
                        ' Same position search as for a new exception, so stored NrLinie and Index
                        ' follow the current text and value.
                        Dim linieSplit() As String = linieCurenta.Split(New Char() {"=", "*"})
                        For j As Integer = 0 To linieSplit.GetUpperBound(0)
                            If linieSplit(j).Trim = Me.txtValoare.Text.Trim Then indexValoare = j
                        Next

                        ' BeginEdit and EndEdit apply the field changes to the row as one edit.
                        _rowExceptie.BeginEdit()
                        _rowExceptie.Index = indexValoare
                        _rowExceptie.NrLinie = nrLinie
                        _rowExceptie.AplicatMaterial = Me.chkMaterial.Checked
                        _rowExceptie.AplicatManopera = Me.chkManopera.Checked
                        _rowExceptie.AplicatUtilaj = Me.chkUtilaj.Checked
                        _rowExceptie.AplicatTransport = Me.chkTransport.Checked
                        _rowExceptie.AplicatGreutateMaterial = Me.chkGreutMat.Checked
                        _rowExceptie.AplicatOreManopera = Me.chkOreManop.Checked
                        _rowExceptie.Retine = Me.chkRetineAlegerea.Checked
                        _rowExceptie.EndEdit()

                        Exit For
                    End If
                Next
            End If

            ' Setting DialogResult before Close lets the caller tell confirmation from cancel.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ok()
    End Sub


    ''' <summary>
    ''' Greutate material excludes every other category; unchecking it changes nothing else.
    ''' </summary>
    Private Sub chkGreutMat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGreutMat.CheckedChanged
        If Me.chkGreutMat.Checked Then
            Me.chkMaterial.Checked = False
            Me.chkManopera.Checked = False
            Me.chkUtilaj.Checked = False
            Me.chkTransport.Checked = False
            Me.chkOreManop.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Ore manopera likewise excludes every other category.
    ''' </summary>
    Private Sub chkOreManop_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOreManop.CheckedChanged
        If Me.chkOreManop.Checked Then
            Me.chkMaterial.Checked = False
            Me.chkManopera.Checked = False
            Me.chkUtilaj.Checked = False
            Me.chkTransport.Checked = False
            Me.chkGreutMat.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' One handler serves the four basic categories, which may be combined but clear the two
    ''' exclusive ones.
    ''' </summary>
    Private Sub chkMaterial_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMaterial.CheckedChanged, chkManopera.CheckedChanged, chkUtilaj.CheckedChanged, chkTransport.CheckedChanged
        Dim chk As CheckBox = CType(sender, CheckBox)
        If chk.Checked Then
            Me.chkGreutMat.Checked = False
            Me.chkOreManop.Checked = False
        End If
    End Sub

    Private Sub btnPreiaSelectia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreiaSelectia.Click
        ' An empty selection leaves the current value untouched.
        If Me.rtxtLiniiIndice.SelectedText <> "" Then
            Me.txtValoare.Text = Me.rtxtLiniiIndice.SelectedText.Trim
        End If
    End Sub

    Private Sub frmEditIndiceRecapImpDocLib_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When validation fails here, the form stays open showing the error icons.
        If Me.chkRetineAlegerea.Checked Then
            ok()
        End If
    End Sub
End Class
