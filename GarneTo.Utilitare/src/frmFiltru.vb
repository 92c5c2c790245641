''' <summary>
''' A dialog that collects one filter criterion for a single field and turns it into a SQL-style
''' condition string. The constructor fills the operator list according to the field type. Text
''' fields get "starts with", "contains" and "exact", plus an optional second "and contains" row.
''' Numeric fields get comparison operators, and the second row is disabled. OK validates the inputs
''' before closing, and the caller then reads formeazaFiltru.
''' </summary>
Public Class frmFiltru
    Public Enum enum_TipCamp
        [Sir]
        [Numar]
    End Enum
    Dim _tipcamp As enum_TipCamp
    Dim _campFiltru As String
    Public Property CampFiltru() As String
        Get
            Return _campFiltru
        End Get
        Set(ByVal value As String)
            _campFiltru = value
            ' The setter also shows the field name on the label, so the constructor sets the field
            ' through the property.
            lblCamp.Text = value
        End Set
    End Property
    Public Sub New(ByVal obiectFiltru As String, ByVal camp As String, ByVal tipCamp As enum_TipCamp)
        InitializeComponent()
        lblAfiseaza.Text = obiectFiltru
        CampFiltru = camp
        _tipcamp = tipCamp
        ' Numeric fields never use the second row, and cmbUnu_SelectedIndexChanged keeps it
        ' disabled for them.
        Select Case _tipcamp
            Case enum_TipCamp.Numar
                cmbDoi.Enabled = False
                txtDoi.Enabled = False

                With cmbUnu.Items
                    .Add("<")
                    .Add(">")
                    .Add("=")
                    .Add("<=")
                    .Add(">=")
                End With
            Case enum_TipCamp.Sir
                With cmbUnu.Items
                    .Add("Incepe cu")
                    .Add("Contine")
                    .Add("Exact")
                End With
                With cmbDoi.Items
                    .Add("si contine")
                End With
        End Select
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        cmbUnu.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        cmbDoi.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtUnu.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtDoi.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
    End Sub
    ''' <summary>
    ''' Returns an empty string when no operator is chosen or when txtUnu is empty after
    ''' utilDB.OptimizareStrForSql. Otherwise it returns the condition with no leading AND or WHERE.
    ''' </summary>
    Public Function formeazaFiltru() As String
        formeazaFiltru = ""
        If cmbUnu.SelectedIndex <> -1 Or cmbDoi.SelectedIndex <> -1 Then
            If (utilDB.OptimizareStrForSql(txtUnu.Text, True) = "" AndAlso utilDB.OptimizareStrForSql(txtDoi.Text, True) = "") OrElse utilDB.OptimizareStrForSql(txtUnu.Text, True) = "" Then Exit Function
            If cmbUnu.SelectedIndex > -1 Then
                Select Case _tipcamp
                    Case enum_TipCamp.Sir
                        formeazaFiltru = CampFiltru & " LIKE '"
                        ' Index 0 "Incepe cu" gets only a trailing %, index 1 "Contine" gets both,
                        ' and index 2 "Exact" gets none. For example, field Nume with "Contine"
                        ' and "Pop" gives Nume LIKE '%Pop%'.
                        If cmbUnu.SelectedIndex = 1 Then formeazaFiltru = formeazaFiltru & "%"
                        formeazaFiltru = formeazaFiltru & utilDB.OptimizareStrForSql(txtUnu.Text, True)
                        If cmbUnu.SelectedIndex = 0 Or cmbUnu.SelectedIndex = 1 Then formeazaFiltru = formeazaFiltru & "%"
                        formeazaFiltru = formeazaFiltru & "'"
                        ' The second row is always a contains-match joined with AND, for example
                        ' Nume LIKE 'A%' AND Nume LIKE '%x%'.
                        If cmbDoi.SelectedIndex > -1 Then
                            If cmbDoi.SelectedIndex = 0 Then formeazaFiltru = formeazaFiltru & " AND " & CampFiltru & " LIKE '%" & utilDB.OptimizareStrForSql(txtDoi.Text, True) & "%'"
                        End If
                    Case enum_TipCamp.Numar
                        ' The operator text is placed directly between the field and the number,
                        ' with no spaces. CDec throws if the text cannot convert, which the
                        ' IsNumeric check in verifica_txtUnu guards against on the OK path.
                        formeazaFiltru = CampFiltru & cmbUnu.Text & utilDB.VirgulaInPunctDec(CDec(Optim.FormatareNumar(txtUnu.Text)))
                End Select
            End If
        End If
    End Function
    Private Function verifica_cmbUnu() As Boolean
        If cmbUnu.SelectedIndex = -1 Then
            ' Setting the error on the combo shows the message next to it, and err.Clear below
            ' removes every error shown by the provider.
            err.SetError(cmbUnu, "Trebuie sa alegeti un criteriu!")
            Return False
        Else
            err.Clear()
            Return True
        End If
    End Function
    Private Function verifica_txtUnu() As Boolean
        If utilDB.OptimizareStrForSql(txtUnu.Text, True) = "" Then
            err.SetError(txtUnu, "Trebuie sa introduceti un text !")
            Return False
        End If
        If _tipcamp = enum_TipCamp.Numar AndAlso Not IsNumeric(txtUnu.Text) Then
            err.SetError(txtUnu, "Trebuie sa introduceti un numar!")
            Return False
        End If
        Return True
    End Function
    Private Function verifica_txtDoi() As Boolean

        ' The second value is checked only when a second operator is chosen, so an empty txtDoi
        ' passes otherwise.
        If cmbDoi.SelectedIndex > -1 Then
            If utilDB.OptimizareStrForSql(txtDoi.Text, True) = "" Then
                err.SetError(txtDoi, "Trebuie sa introduceti un text !")
                Return False
            End If
            If _tipcamp = enum_TipCamp.Numar AndAlso Not IsNumeric(txtDoi.Text) Then
                err.SetError(txtDoi, "Trebuie sa introduceti un numar!")
                Return False
            End If
        End If
        Return True
    End Function
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The checks stop at the first failure, so only one error is raised per click and the
        ' dialog stays open until all three pass.
        If Not verifica_cmbUnu() Then Exit Sub
        If Not verifica_txtUnu() Then Exit Sub
        If Not verifica_txtDoi() Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub cmbUnu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnu.SelectedIndexChanged
        ' Choosing "Exact" (index 2) or having a numeric field resets and disables the second row.
        ' That way formeazaFiltru never appends a stale second condition.
        If cmbUnu.SelectedIndex = 2 OrElse _tipcamp = enum_TipCamp.Numar Then
            cmbDoi.Enabled = False
            cmbDoi.SelectedIndex = -1
            txtDoi.Text = ""
            txtDoi.Enabled = False
        Else
            cmbDoi.Enabled = True
            txtDoi.Enabled = True
        End If

    End Sub
End Class
