' Keeps a shared table of rounding rules, each row pairing a rounding step with the minimum value
' from which that step applies, and lets the user edit those minimums. FillDsOpRot rebuilds the
' shared dataset from built-in defaults, then overrides minimums with values read from the stored
' settings location. ValoareRotunjita reads that shared dataset and fills it on first use. The
' form loads the table on a timer tick after Load, writes every row's minimum back on OK, and
' reloads the shared copy on both OK and Cancel.
Option Compare Text
Imports System.Windows.Forms
Imports System

Public Class frmOptiuniRorunjire

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        DataGridView1.AutoGenerateColumns = False

        GarneTo.Utilitare.SetariFormatare.FormateazaDataGridViewExport(DataGridView1)


        'intrucat nu se percepe BackColor (cum e numai la read only DGV-uri), setam direct
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
        ' Only the minimum column is coloured as editable; the step columns get the read-only
        ' colour.
        dgvcol_ValoareMinima.DefaultCellStyle.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        dgvcol_ValoareRotunjire.DefaultCellStyle.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        dgvcol_ValoareRotComboBox.DefaultCellStyle.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly

    End Sub

    Public Shared ReadOnly Property ValoareRotunjita(ByVal valoare As Decimal) As Decimal
        Get
            ' Fills lazily when the shared dataset is missing or has no rows.
            If IsNothing(dsOpRot) OrElse dsOpRot.Rotunjiri.Rows.Count = 0 Then FillDsOpRot()

            Dim valMaxPentruRotunjireaCurenta As dsOptiuniRotunjire.RotunjiriRow = Nothing
            Dim rotCurent As dsOptiuniRotunjire.RotunjiriRow
            ' An empty filter with a sort on the minimum column yields all rows in ascending
            ' minimum order. The loop stops at the first minimum above valoare, so the kept row
            ' has the largest minimum not exceeding it.
            For Each rotCurent In dsOpRot.Rotunjiri.Select("", dsOpRot.Rotunjiri.ValoareMinimaRotunjireColumn.ColumnName)
                If valoare < rotCurent.ValoareMinimaRotunjire Then Exit For
                valMaxPentruRotunjireaCurenta = rotCurent
            Next

            If Not IsNothing(valMaxPentruRotunjireaCurenta) Then
                ' This rounds up to a multiple of the step. For example, with step 0.1 and valoare
                ' 12.34: Ceiling(123.4) = 124, and 124 × 0.1 = 12.4.
                Return Math.Ceiling(valoare / valMaxPentruRotunjireaCurenta.ValoareRotunjire) * valMaxPentruRotunjireaCurenta.ValoareRotunjire
            Else
                ' When valoare is below every minimum, no rule applies and the value is returned
                ' unchanged.
                Return valoare
            End If
        End Get
    End Property

    Public Shared dsOpRot As dsOptiuniRotunjire
    Public Shared Sub FillDsOpRot()
        dsOpRot = New dsOptiuniRotunjire
        dsOpRot.BeginInit()
        dsOpRot.DataSetName = "dsOptiuniRotunjire"
        dsOpRot.SchemaSerializationMode = Data.SchemaSerializationMode.IncludeSchema
        dsOpRot.EndInit()

        ' Clears the tables before the defaults are added, so they are not duplicated.
        dsOpRot.Clear()
        'valorile implicite
        'sa le punem si explicit in clar
        dsOpRot.Rotunjiri.AddRotunjiriRow(0.001, 0.100D, "miime")
        dsOpRot.Rotunjiri.AddRotunjiriRow(0.01, 1.00D, "sutime")
        dsOpRot.Rotunjiri.AddRotunjiriRow(0.1, 10.0D, "zecime")
        dsOpRot.Rotunjiri.AddRotunjiriRow(1, 100, "unitate")
        dsOpRot.Rotunjiri.AddRotunjiriRow(10, 1000, "zece")
        dsOpRot.Rotunjiri.AddRotunjiriRow(100, 10000, "suta")
        dsOpRot.Rotunjiri.AddRotunjiriRow(1000, 100000, "mie")

        'se incearca citirea valorilor stocate anterior
        For Each vr As GarneTo.FormatareControale.clsFormatareCheckBox.ValoriRegistri_DevizD In GarneTo.FormatareControale.clsFormatareCheckBox.GetValoriRegistri_DevizD(LocatieSetariRotunjire)
            If vr.Nume.IndexOf(DenumirePrefixRotunjire) = 0 Then
                ' Stripping the prefix leaves the step text. For example, "Rotunjire Valoare 0.1"
                ' becomes "0.1".
                Dim strValRot As String = vr.Nume.Replace(DenumirePrefixRotunjire, "")
                If IsNumeric(strValRot) Then
                    Dim valRotunjire As Decimal = CDec(strValRot)
                    ' Stored entries whose step matches no existing row are ignored.
                    If dsOpRot.Rotunjiri.FindByValoareRotunjire(valRotunjire) IsNot Nothing Then
                        dsOpRot.Rotunjiri.FindByValoareRotunjire(valRotunjire).ValoareMinimaRotunjire = GarneTo.Utilitare.Optim.getDecimalValue(vr.Valoare, dsOpRot.Rotunjiri.FindByValoareRotunjire(valRotunjire).ValoareMinimaRotunjire)
                    End If
                End If
            End If
        Next

        ' Marks the loaded values as unchanged, so a later RejectChanges reverts to them.
        dsOpRot.AcceptChanges()

    End Sub
    Private Sub frmOptiuniRorunjire_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    Public Const LocatieSetariRotunjire As String = "\Editor Deviz\Calcul Cantitate"
    Public Const DenumirePrefixRotunjire As String = "Rotunjire Valoare "
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False

        FillDsOpRot()

        DataGridView1.DataSource = dsOpRot
    End Sub



    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            For Each rotCurent In dsOpRot.Rotunjiri
                ' The setting name is the prefix plus the step, which is the same form that
                ' FillDsOpRot parses back.
                GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(LocatieSetariRotunjire, DenumirePrefixRotunjire & rotCurent.ValoareRotunjire) = rotCurent.ValoareMinimaRotunjire
            Next
            dsOpRot.AcceptChanges()
        Finally
            ' Reloads even if writing fails, so the shared data matches what was actually stored.
            FillDsOpRot()
        End Try


        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Discards grid edits, then reloads from the stored settings.
        dsOpRot.RejectChanges()
        FillDsOpRot()
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
