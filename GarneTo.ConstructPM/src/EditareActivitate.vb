' Dialog that edits either a Wizard.FazeProiect or a Wizard.ActivitateProiect: it shows the name
' and lets the user change RTF notes, the duration and the quantity of each resource. Either
' constructor fills the controls, binds the resource grid to the caller's DataView and keeps the
' edited object in act. Load then copies the stored quantities into the Cantitate column, and OK
' copies the typed quantities, notes and duration back into that same object. On both types
' Resurse is read as a flat list of pairs, with an id at each even position and its quantity right
' after it. While a cell is edited, a KeyPress filter attached at edit time limits typing to
' digits and one comma.
Option Explicit On
Option Strict On

Public Class EditareActivitate

    Private denumire As String = String.Empty
    Private dvResursa As DataView
    ''' <summary>
    ''' Holds either a Wizard.FazeProiect or a Wizard.ActivitateProiect; every handler tests TypeOf
    ''' act Is Wizard.FazeProiect and treats anything else as an ActivitateProiect.
    ''' </summary>
    Private act As Object

    Public Sub New(ByRef fp As Wizard.FazeProiect, ByVal dv As DataView)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        ' Setez denumirea activitatii
        tbDenumire.Text = fp.Denumire
        rtbNote.Rtf = fp.Note

        Me.nudDurata.Value = fp.Durata
        ' With automatic generation off, only the designer's columns appear, each filled from the
        ' view field named in its DataPropertyName below.
        Me.dgvResurse.AutoGenerateColumns = False
        Me.dvResursa = dv
        Me.dgvResurse.DataSource = Me.dvResursa

        Me.dtcCod.DataPropertyName = "codWindoc"
        Me.dtcDenumire.DataPropertyName = "denumire"
        Me.dtcTip.DataPropertyName = "tipText"
        Me.dtcIdResursa.DataPropertyName = "idResursa"
        Me.dtcPret.DataPropertyName = "pret"
        Me.dtcUm.DataPropertyName = "um"
        ' An empty DataPropertyName leaves Cantitate unbound, so typed quantities live only in the
        ' grid cells and reach the object only through btnOK_Click.
        Me.Cantitate.DataPropertyName = ""

        act = fp

    End Sub

    ''' <summary>
    ''' Same setup as the FazeProiect constructor, applied to an ActivitateProiect.
    ''' </summary>
    Public Sub New(ByRef ap As Wizard.ActivitateProiect, ByVal dv As DataView)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        ' Setez denumirea activitatii
        tbDenumire.Text = ap.Denumire
        rtbNote.Rtf = ap.Note

        Me.nudDurata.Value = ap.Durata
        Me.dgvResurse.AutoGenerateColumns = False
        Me.dvResursa = dv
        Me.dgvResurse.DataSource = Me.dvResursa

        Me.dtcCod.DataPropertyName = "codWindoc"
        Me.dtcDenumire.DataPropertyName = "denumire"
        Me.dtcTip.DataPropertyName = "tipText"
        Me.dtcIdResursa.DataPropertyName = "idResursa"
        Me.dtcPret.DataPropertyName = "pret"
        Me.dtcUm.DataPropertyName = "um"
        act = ap

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Walks every grid row with a non-blank quantity (cell 6) and merges it into act.Resurse keyed
    ''' by the row's id (cell 5); these positions must stay in step with the named columns
    ''' dtcIdResursa and Cantitate that Load uses. Example: with Resurse {7, 2, 9, 1}, a row with id
    ''' 9 and quantity 4 asks whether to replace 1 with 4, and a row with id 12 appends 12 and its
    ''' quantity.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim okInchidere As Boolean = True
        Dim okDurata As Boolean
        Dim durata As Integer = 1
        Dim i As Integer
        Dim existaInVector As Boolean
        Dim k, cantitateNenula As Integer

        If TypeOf act Is Wizard.FazeProiect Then
            ' TryParse works on the decimal's text, so text with a fractional part fails to parse,
            ' and TryParse then sets durata to 0, which is the value later stored as Durata.
            okDurata = Integer.TryParse(Me.nudDurata.Value.ToString, durata)

            cantitateNenula = 0
            For i = 0 To Me.dgvResurse.Rows.Count - 1
                If Not Me.dgvResurse.Rows(i).Cells(6).Value Is Nothing Then
                    If Not Me.dgvResurse.Rows(i).Cells(6).Value.ToString.Trim.Equals(String.Empty) Then
                        existaInVector = False
                        ' Step 2 visits only the ids; the quantity belonging to the id at k sits
                        ' at k + 1.
                        For k = 0 To CType(act, Wizard.FazeProiect).Resurse.Count - 1 Step 2
                            If CType(act, Wizard.FazeProiect).Resurse(k).ToString.Equals(Me.dgvResurse.Rows(i).Cells(5).Value.ToString) Then
                                existaInVector = True
                                If MessageBox.Show("Resursa " & Me.dgvResurse.Rows(i).Cells(1).Value.ToString & " exista modificati cantitatea  ?", _
                                                   "Atentie!", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                                    ' Answering No keeps the stored quantity; either way the
                                    ' search stops at the first matching id.
                                    CType(act, Wizard.FazeProiect).Resurse(k + 1) = Me.dgvResurse.Rows(i).Cells(6).Value
                                End If
                                Exit For
                            End If
                        Next
                        If Not existaInVector Then
                            CType(act, Wizard.FazeProiect).Resurse.Add(Me.dgvResurse.Rows(i).Cells(5).Value)
                            CType(act, Wizard.FazeProiect).Resurse.Add(Me.dgvResurse.Rows(i).Cells(6).Value)
                        End If
                        ' The row is counted even when its id was already stored and the user
                        ' declined the change.
                        cantitateNenula += 1
                    End If
                End If
            Next
            ' Notes and duration are written only once a quantity is given, so they stay off the
            ' object while the dialog remains open.
            If cantitateNenula = 0 Then
                ' Staying open lets the user enter quantities; Resurse is untouched here because
                ' no row had a quantity.
                okInchidere = False
                MessageBox.Show("Precizati cantitatile de participare." & ControlChars.NewLine & _
                                "Modificati valorile din coloana 'Cantitate'", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                CType(act, Wizard.FazeProiect).Note = Me.rtbNote.Rtf
                If okDurata Then
                    If durata > 0 Then
                        CType(act, Wizard.FazeProiect).Durata = durata
                    Else
                        CType(act, Wizard.FazeProiect).Durata = durata
                    End If
                Else
                    CType(act, Wizard.FazeProiect).Durata = durata
                End If
            End If
        Else
            okDurata = Integer.TryParse(Me.nudDurata.Value.ToString, durata)

            cantitateNenula = 0
            For i = 0 To Me.dgvResurse.Rows.Count - 1
                If Not Me.dgvResurse.Rows(i).Cells(6).Value Is Nothing Then
                    If Not Me.dgvResurse.Rows(i).Cells(6).Value.ToString.Trim.Equals(String.Empty) Then
                        existaInVector = False
                        For k = 0 To CType(act, Wizard.ActivitateProiect).Resurse.Count - 1 Step 2
                            If CType(act, Wizard.ActivitateProiect).Resurse(k).ToString.Equals(Me.dgvResurse.Rows(i).Cells(5).Value.ToString) Then
                                existaInVector = True
                                ' Unlike the FazeProiect branch, quantities that are equal as
                                ' Decimal skip the prompt, so confirming an unchanged row asks
                                ' nothing; CDec throws if either value is not numeric.
                                If CDec(CType(act, Wizard.ActivitateProiect).Resurse(k + 1)) = CDec(Me.dgvResurse.Rows(i).Cells(6).Value) Then
                                    Exit For
                                End If
                                If MessageBox.Show("Resursa " & Me.dgvResurse.Rows(i).Cells(1).Value.ToString & " exista. Modificati cantitatea  ?", _
                                                   "Atentie!", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                                    CType(act, Wizard.ActivitateProiect).Resurse(k + 1) = Me.dgvResurse.Rows(i).Cells(6).Value
                                End If
                                Exit For
                            End If
                        Next
                        If Not existaInVector Then
                            CType(act, Wizard.ActivitateProiect).Resurse.Add(Me.dgvResurse.Rows(i).Cells(5).Value)
                            CType(act, Wizard.ActivitateProiect).Resurse.Add(Me.dgvResurse.Rows(i).Cells(6).Value)
                        End If
                        cantitateNenula += 1
                    End If
                End If
            Next
            If cantitateNenula = 0 Then
                okInchidere = False
                MessageBox.Show("Precizati cantitatile de participare." & ControlChars.NewLine & _
                                "Modificati valorile din coloana 'Cantitate'", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                CType(act, Wizard.ActivitateProiect).Note = Me.rtbNote.Rtf
                If okDurata Then
                    If durata > 0 Then
                        CType(act, Wizard.ActivitateProiect).Durata = durata
                    Else
                        CType(act, Wizard.ActivitateProiect).Durata = durata
                    End If
                Else
                    CType(act, Wizard.ActivitateProiect).Durata = durata
                End If
            End If
        End If

        If okInchidere Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Runs after the constructor has set act: for each id/quantity pair, every grid row whose
    ''' dtcIdResursa value matches the id gets the quantity in Cantitate, and ids with no matching
    ''' row are skipped.
    ''' </summary>
    Private Sub EditareActivitate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Clears the highlight the grid gives its current cell after binding, so no row looks
        ' chosen when the dialog opens.
        If Me.dgvResurse.CurrentCell IsNot Nothing Then
            Me.dgvResurse.CurrentCell.Selected = False
        End If

        Dim i, k As Integer
        If TypeOf act Is Wizard.FazeProiect Then
            For i = 0 To CType(act, Wizard.FazeProiect).Resurse.Count - 1 Step 2
                For k = 0 To Me.dgvResurse.Rows.Count - 1
                    If Me.dgvResurse.Rows(k).Cells("dtcIdResursa").Value.ToString.Equals(CType(act, Wizard.FazeProiect).Resurse(i).ToString) Then
                        Me.dgvResurse.Rows(k).Cells("Cantitate").Value = CType(act, Wizard.FazeProiect).Resurse(i + 1)
                    End If
                Next
            Next
        Else
            For i = 0 To CType(act, Wizard.ActivitateProiect).Resurse.Count - 1 Step 2
                For k = 0 To Me.dgvResurse.Rows.Count - 1
                    If Me.dgvResurse.Rows(k).Cells("dtcIdResursa").Value.ToString.Equals(CType(act, Wizard.ActivitateProiect).Resurse(i).ToString) Then
                        Me.dgvResurse.Rows(k).Cells("Cantitate").Value = CType(act, Wizard.ActivitateProiect).Resurse(i + 1)
                    End If
                Next
            Next
        End If
    End Sub

    Private Sub dgvResurse_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvResurse.CellClick
        Dim row As DataGridViewRow
        Dim cell As DataGridViewCell

        For Each row In Me.dgvResurse.Rows
            For Each cell In row.Cells
                If cell.ColumnIndex = e.ColumnIndex AndAlso cell.RowIndex = e.RowIndex Then
                    Dim b As Boolean = row.Selected
                End If
            Next
        Next
    End Sub

    Private WithEvents tbCur As TextBox
    Private Sub dgvResurse_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) _
    Handles dgvResurse.EditingControlShowing
        ' The grid reuses its editing control between edits, so removing the handler before adding
        ' it keeps tbCur_KeyPress attached once; otherwise each edit would add another
        ' subscription and the warning would appear several times. This runs for every column
        ' being edited, not only Cantitate.
        RemoveHandler Me.dgvResurse.EditingControl.KeyPress, AddressOf tbCur_KeyPress
        AddHandler Me.dgvResurse.EditingControl.KeyPress, AddressOf tbCur_KeyPress
    End Sub

    Private Sub tbCur_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbCur.KeyPress
        ' Control keys such as Backspace and all digits pass; a comma passes only while the text
        ' has none yet; any other key shows the warning and setting e.Handled drops the character.
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsNumber(e.KeyChar) Then
            If e.KeyChar <> "," OrElse CType(sender, TextBox).Text.Contains(",") Then
                MessageBox.Show("Caracter invalid. (Caractere acceptate: 0-9 si ',')", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Handled = True
            End If
        End If
    End Sub

End Class
