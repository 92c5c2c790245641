' Lets the user choose one or more Crystal Reports export formats and a destination folder, and
' keeps those choices between sessions under the settings path in folderRegistruSetari. The
' constructor restores saved values, Load runs the validation that enables the export button, and
' each format checkbox or path change runs it again. FormClosed writes every value back. Callers
' read the chosen folder, the list of formats and the subfolder flag through the read-only
' properties. Option Compare Text makes the string comparisons here case-insensitive.
Option Compare Text

Imports GarneTo.FormatareControale
Imports CrystalDecisions.Shared
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Optim

Public Class frmExportRaport

#Region " Variabile private "
    ''' <summary>
    ''' Settings path shared by LoadValoriComponente and SaveValoriComponente; both use identical
    ''' key names, so renaming a key in only one of them means that setting is lost.
    ''' </summary>
    Private Const folderRegistruSetari As String = "\DosarRaportare\frmExportRaport"
#End Region

#Region " Metode private "

    ''' <summary>
    ''' Loading sets Checked and Text after InitializeComponent has wired the handlers, so the
    ''' change handlers may already run EnableBtnExport here; Load runs it once more regardless.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        txtCaleExport.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        Me.LoadValoriComponente()

    End Sub

    ''' <summary>
    ''' The second argument to getBoolValue is the fallback for a key. The seven format boxes fall
    ''' back to unchecked, and the folder-structure and include options fall back to checked.
    ''' </summary>
    Private Sub LoadValoriComponente()

        chkExportExcel.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "chkExportExcel"), False)
        chkExcelRecord.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "chkExcelRecord"), False)

        chkHTML32.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "chkHTML32"), False)
        chkHTML40.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "chkHTML40"), False)

        chkWordForWindows.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "chkWordForWindows"), False)
        chkRichTextFormat.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "chkRichTextFormat"), False)

        chkPortableDocFormat.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "chkPortableDocFormat"), False)

        chkCreazaFoldereStructuraInv.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "chkCreazaFoldereStructuraInv"), True)

        chkIncludePaginaStart.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "chkIncludePaginaStart"), True)

        chkIncludeDenumire.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "chkIncludeDenumire"), True)
        chkIncludeSimbolRaport.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "chkIncludeSimbolRaport"), True)

        chkIncludeDenumireRaport.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "chkIncludeDenumireRaport"), True)

        ' The store can hand back the noValueString marker instead of a path. The box is cleared
        ' in that case so validation treats the path as empty rather than as a real folder name.
        txtCaleExport.Text = clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "txtCaleExport").ToString
        If txtCaleExport.Text = clsFormatareCheckBox.noValueString Then
            txtCaleExport.Clear()
        End If

    End Sub

    ''' <summary>
    ''' Runs only from FormClosed, so the choices are saved whether or not the user exported. A path
    ''' longer than 50 characters is saved as well and is flagged again on the next open.
    ''' </summary>
    Private Sub SaveValoriComponente()

        clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "chkExportExcel") = chkExportExcel.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "chkExcelRecord") = chkExcelRecord.Checked

        clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "chkHTML32") = chkHTML32.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "chkHTML40") = chkHTML40.Checked

        clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "chkWordForWindows") = chkWordForWindows.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "chkRichTextFormat") = chkRichTextFormat.Checked

        clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "chkPortableDocFormat") = chkPortableDocFormat.Checked

        clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "chkCreazaFoldereStructuraInv") = chkCreazaFoldereStructuraInv.Checked

        clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "chkIncludePaginaStart") = chkIncludePaginaStart.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "chkIncludeDenumire") = chkIncludeDenumire.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "chkIncludeSimbolRaport") = chkIncludeSimbolRaport.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "chkIncludeDenumireRaport") = chkIncludeDenumireRaport.Checked

        clsFormatareCheckBox.regKey_DevizD_Value(folderRegistruSetari, "txtCaleExport") = txtCaleExport.Text

    End Sub

    Private Sub txtCaleExport_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCaleExport.DoubleClick
        Me.alegereCale()
    End Sub

    Private Sub btnCaleExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCaleExport.Click
        Me.alegereCale()
    End Sub

    ''' <summary>
    ''' Seeds the folder dialog with the current path. On Cancel the text is left unchanged. The
    ''' validation call runs in every case, so the button and warning label always match the final
    ''' text.
    ''' </summary>
    Private Sub alegereCale()

        fbdFolder.SelectedPath = txtCaleExport.Text
        If fbdFolder.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim LenCurrent As Integer
            LenCurrent = fbdFolder.SelectedPath.Length
            txtCaleExport.Text = fbdFolder.SelectedPath
        End If

        Me.EnableBtnExport()

    End Sub

    Private Sub txtCaleExport_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCaleExport.TextChanged

        Me.EnableBtnExport()

    End Sub

    ''' <summary>
    ''' One handler serves all seven format checkboxes. The option checkboxes are left out because
    ''' they play no part in enabling the export.
    ''' </summary>
    Private Sub chkWordForWindows_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWordForWindows.CheckedChanged, chkRichTextFormat.CheckedChanged, chkPortableDocFormat.CheckedChanged, chkHTML40.CheckedChanged, chkHTML32.CheckedChanged, chkExportExcel.CheckedChanged, chkExcelRecord.CheckedChanged

        Me.EnableBtnExport()

    End Sub

    ''' <summary>
    ''' Export is enabled only when at least one format is ticked and the path is non-empty and at
    ''' most 50 characters. For example, a 51-character path disables the button, turns the text red
    ''' and reports 51 in the label. A 50-character path with PDF ticked enables it.
    ''' </summary>
    Private Sub EnableBtnExport()

        Dim ce As Boolean = (chkWordForWindows.Checked Or chkRichTextFormat.Checked Or chkPortableDocFormat.Checked Or chkHTML40.Checked Or _
                            chkHTML32.Checked Or chkExportExcel.Checked Or chkExcelRecord.Checked)

        btnExporta.Enabled = (ce) And (txtCaleExport.Text <> "") And (txtCaleExport.Text.Length <= 50)

        If ce Then
            grbTipExport.ForeColor = Drawing.Color.Black
        Else
            grbTipExport.ForeColor = Drawing.Color.Red
        End If

        ' The length check comes before the empty check, so an over-long path always shows the
        ' length message. An empty path has length 0, so it falls through to the second branch.
        If txtCaleExport.Text.Length > 50 Then
            lblAvertismentCale.Text = "Calea nu poate sa depaseasca 50 de caractere." + vbNewLine + "Calea selectata are " + CStr(txtCaleExport.Text.Length) + " caractere."
            txtCaleExport.ForeColor = Drawing.Color.Red
        ElseIf txtCaleExport.Text = "" Then
            lblAvertismentCale.Text = "Nu ati selectat calea exportului." + vbNewLine + "Apasati butonul Browse pentru a selecta calea."
            txtCaleExport.ForeColor = Drawing.Color.Red
        Else
            lblAvertismentCale.Text = ""
            txtCaleExport.ForeColor = Drawing.Color.Black
        End If

    End Sub

#End Region

#Region " Proprietati "

    Public ReadOnly Property getCaleFisiereExportate() As String
        Get
            Return txtCaleExport.Text
        End Get
    End Property

    ''' <summary>
    ''' Builds a new list on each read, in the fixed order Word, RTF, PDF, HTML 3.2, HTML 4.0,
    ''' Excel, Excel record, whatever the on-screen layout. The list is empty when no format is
    ''' ticked.
    ''' </summary>
    Public ReadOnly Property getTipuriExport() As Generic.List(Of ExportFormatType)
        Get
            Dim lst As New Generic.List(Of ExportFormatType)

            If chkWordForWindows.Checked Then
                lst.Add(CrystalDecisions.[Shared].ExportFormatType.WordForWindows)
            End If
            If chkRichTextFormat.Checked Then
                lst.Add(CrystalDecisions.[Shared].ExportFormatType.RichText)
            End If
            If chkPortableDocFormat.Checked Then
                lst.Add(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat)
            End If
            If chkHTML32.Checked Then
                lst.Add(CrystalDecisions.[Shared].ExportFormatType.HTML32)
            End If
            If chkHTML40.Checked Then
                lst.Add(CrystalDecisions.[Shared].ExportFormatType.HTML40)
            End If
            If chkExportExcel.Checked Then
                lst.Add(CrystalDecisions.[Shared].ExportFormatType.Excel)
            End If
            If chkExcelRecord.Checked Then
                lst.Add(CrystalDecisions.[Shared].ExportFormatType.ExcelRecord)
            End If

            Return lst
        End Get
    End Property

    Public ReadOnly Property creazaSubFoldereStructuraInvestitie() As Boolean
        Get
            Return chkCreazaFoldereStructuraInv.Checked
        End Get
    End Property

#End Region

#Region " Events "

    ''' <summary>
    ''' Persists the current control values however the form was closed.
    ''' </summary>
    Private Sub frmExportRaport_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Me.SaveValoriComponente()

    End Sub

    ''' <summary>
    ''' Sets the starting state of the export button, the group box colour and the path warning,
    ''' even when restoring values raised no change events.
    ''' </summary>
    Private Sub frmExportRaport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.EnableBtnExport()
    End Sub

#End Region

End Class
