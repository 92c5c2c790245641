<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportRaport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnExporta = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.txtCaleExport = New System.Windows.Forms.TextBox
        Me.fbdFolder = New System.Windows.Forms.FolderBrowserDialog
        Me.chkExportExcel = New System.Windows.Forms.CheckBox
        Me.chkExcelRecord = New System.Windows.Forms.CheckBox
        Me.chkHTML32 = New System.Windows.Forms.CheckBox
        Me.chkHTML40 = New System.Windows.Forms.CheckBox
        Me.chkPortableDocFormat = New System.Windows.Forms.CheckBox
        Me.grbTipExport = New System.Windows.Forms.GroupBox
        Me.chkWordForWindows = New System.Windows.Forms.CheckBox
        Me.chkRichTextFormat = New System.Windows.Forms.CheckBox
        Me.crbAlteSetari = New System.Windows.Forms.GroupBox
        Me.lblAvertismentCale = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkIncludeDenumireRaport = New System.Windows.Forms.CheckBox
        Me.chkIncludePaginaStart = New System.Windows.Forms.CheckBox
        Me.chkIncludeDenumire = New System.Windows.Forms.CheckBox
        Me.btnCaleExport = New System.Windows.Forms.Button
        Me.lblCale = New System.Windows.Forms.Label
        Me.chkCreazaFoldereStructuraInv = New System.Windows.Forms.CheckBox
        Me.chkIncludeSimbolRaport = New System.Windows.Forms.CheckBox
        Me.grbTipExport.SuspendLayout()
        Me.crbAlteSetari.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExporta
        '
        Me.btnExporta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExporta.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnExporta.Enabled = False
        Me.btnExporta.Location = New System.Drawing.Point(264, 430)
        Me.btnExporta.Name = "btnExporta"
        Me.btnExporta.Size = New System.Drawing.Size(62, 23)
        Me.btnExporta.TabIndex = 81
        Me.btnExporta.Text = "Exporta"
        Me.btnExporta.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(333, 430)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(62, 23)
        Me.btnCancel.TabIndex = 80
        Me.btnCancel.Text = "Renunta"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'txtCaleExport
        '
        Me.txtCaleExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.txtCaleExport.BackColor = System.Drawing.SystemColors.Control
        Me.txtCaleExport.Location = New System.Drawing.Point(12, 189)
        Me.txtCaleExport.Name = "txtCaleExport"
        Me.txtCaleExport.ReadOnly = True
        Me.txtCaleExport.Size = New System.Drawing.Size(358, 20)
        Me.txtCaleExport.TabIndex = 82
        '
        'chkExportExcel
        '
        Me.chkExportExcel.AutoSize = True
        Me.chkExportExcel.Location = New System.Drawing.Point(14, 30)
        Me.chkExportExcel.Name = "chkExportExcel"
        Me.chkExportExcel.Size = New System.Drawing.Size(81, 17)
        Me.chkExportExcel.TabIndex = 83
        Me.chkExportExcel.Text = "Excel (XLS)"
        Me.chkExportExcel.UseVisualStyleBackColor = True
        '
        'chkExcelRecord
        '
        Me.chkExcelRecord.AutoSize = True
        Me.chkExcelRecord.Location = New System.Drawing.Point(225, 30)
        Me.chkExcelRecord.Name = "chkExcelRecord"
        Me.chkExcelRecord.Size = New System.Drawing.Size(119, 17)
        Me.chkExcelRecord.TabIndex = 84
        Me.chkExcelRecord.Text = "Excel Record (XLS)"
        Me.chkExcelRecord.UseVisualStyleBackColor = True
        '
        'chkHTML32
        '
        Me.chkHTML32.AutoSize = True
        Me.chkHTML32.Location = New System.Drawing.Point(14, 62)
        Me.chkHTML32.Name = "chkHTML32"
        Me.chkHTML32.Size = New System.Drawing.Size(107, 17)
        Me.chkHTML32.TabIndex = 85
        Me.chkHTML32.Text = "HTML 3.2 (HTM)"
        Me.chkHTML32.UseVisualStyleBackColor = True
        '
        'chkHTML40
        '
        Me.chkHTML40.AutoSize = True
        Me.chkHTML40.Location = New System.Drawing.Point(225, 62)
        Me.chkHTML40.Name = "chkHTML40"
        Me.chkHTML40.Size = New System.Drawing.Size(107, 17)
        Me.chkHTML40.TabIndex = 86
        Me.chkHTML40.Text = "HTML 4.0 (HTM)"
        Me.chkHTML40.UseVisualStyleBackColor = True
        '
        'chkPortableDocFormat
        '
        Me.chkPortableDocFormat.AutoSize = True
        Me.chkPortableDocFormat.Location = New System.Drawing.Point(14, 126)
        Me.chkPortableDocFormat.Name = "chkPortableDocFormat"
        Me.chkPortableDocFormat.Size = New System.Drawing.Size(147, 17)
        Me.chkPortableDocFormat.TabIndex = 87
        Me.chkPortableDocFormat.Text = "PortableDocFormat (PDF)"
        Me.chkPortableDocFormat.UseVisualStyleBackColor = True
        '
        'grbTipExport
        '
        Me.grbTipExport.Controls.Add(Me.chkWordForWindows)
        Me.grbTipExport.Controls.Add(Me.chkRichTextFormat)
        Me.grbTipExport.Controls.Add(Me.chkExportExcel)
        Me.grbTipExport.Controls.Add(Me.chkPortableDocFormat)
        Me.grbTipExport.Controls.Add(Me.chkExcelRecord)
        Me.grbTipExport.Controls.Add(Me.chkHTML40)
        Me.grbTipExport.Controls.Add(Me.chkHTML32)
        Me.grbTipExport.Location = New System.Drawing.Point(12, 12)
        Me.grbTipExport.Name = "grbTipExport"
        Me.grbTipExport.Size = New System.Drawing.Size(383, 155)
        Me.grbTipExport.TabIndex = 88
        Me.grbTipExport.TabStop = False
        Me.grbTipExport.Text = "Tip Export"
        '
        'chkWordForWindows
        '
        Me.chkWordForWindows.AutoSize = True
        Me.chkWordForWindows.Location = New System.Drawing.Point(14, 94)
        Me.chkWordForWindows.Name = "chkWordForWindows"
        Me.chkWordForWindows.Size = New System.Drawing.Size(149, 17)
        Me.chkWordForWindows.TabIndex = 89
        Me.chkWordForWindows.Text = "Word For Windows (DOC)"
        Me.chkWordForWindows.UseVisualStyleBackColor = True
        '
        'chkRichTextFormat
        '
        Me.chkRichTextFormat.AutoSize = True
        Me.chkRichTextFormat.Location = New System.Drawing.Point(225, 94)
        Me.chkRichTextFormat.Name = "chkRichTextFormat"
        Me.chkRichTextFormat.Size = New System.Drawing.Size(134, 17)
        Me.chkRichTextFormat.TabIndex = 88
        Me.chkRichTextFormat.Text = "RichText Format (RTF)"
        Me.chkRichTextFormat.UseVisualStyleBackColor = True
        '
        'crbAlteSetari
        '
        Me.crbAlteSetari.Controls.Add(Me.lblAvertismentCale)
        Me.crbAlteSetari.Controls.Add(Me.GroupBox1)
        Me.crbAlteSetari.Controls.Add(Me.btnCaleExport)
        Me.crbAlteSetari.Controls.Add(Me.lblCale)
        Me.crbAlteSetari.Controls.Add(Me.chkCreazaFoldereStructuraInv)
        Me.crbAlteSetari.Controls.Add(Me.txtCaleExport)
        Me.crbAlteSetari.Location = New System.Drawing.Point(12, 194)
        Me.crbAlteSetari.Name = "crbAlteSetari"
        Me.crbAlteSetari.Size = New System.Drawing.Size(383, 229)
        Me.crbAlteSetari.TabIndex = 89
        Me.crbAlteSetari.TabStop = False
        Me.crbAlteSetari.Text = "Optiuni fisiere"
        '
        'lblAvertismentCale
        '
        Me.lblAvertismentCale.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAvertismentCale.AutoSize = True
        Me.lblAvertismentCale.ForeColor = System.Drawing.Color.Red
        Me.lblAvertismentCale.Location = New System.Drawing.Point(17, 197)
        Me.lblAvertismentCale.Name = "lblAvertismentCale"
        Me.lblAvertismentCale.Size = New System.Drawing.Size(0, 13)
        Me.lblAvertismentCale.TabIndex = 89
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkIncludeSimbolRaport)
        Me.GroupBox1.Controls.Add(Me.chkIncludeDenumireRaport)
        Me.GroupBox1.Controls.Add(Me.chkIncludePaginaStart)
        Me.GroupBox1.Controls.Add(Me.chkIncludeDenumire)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 44)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(371, 116)
        Me.GroupBox1.TabIndex = 88
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Denumire Fisier"
        '
        'chkIncludeDenumireRaport
        '
        Me.chkIncludeDenumireRaport.AutoSize = True
        Me.chkIncludeDenumireRaport.Checked = True
        Me.chkIncludeDenumireRaport.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIncludeDenumireRaport.Location = New System.Drawing.Point(6, 88)
        Me.chkIncludeDenumireRaport.Name = "chkIncludeDenumireRaport"
        Me.chkIncludeDenumireRaport.Size = New System.Drawing.Size(240, 17)
        Me.chkIncludeDenumireRaport.TabIndex = 87
        Me.chkIncludeDenumireRaport.Text = "Include denumire raport in denumirea fisierului"
        Me.chkIncludeDenumireRaport.UseVisualStyleBackColor = True
        '
        'chkIncludePaginaStart
        '
        Me.chkIncludePaginaStart.AutoSize = True
        Me.chkIncludePaginaStart.Checked = True
        Me.chkIncludePaginaStart.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIncludePaginaStart.Location = New System.Drawing.Point(6, 19)
        Me.chkIncludePaginaStart.Name = "chkIncludePaginaStart"
        Me.chkIncludePaginaStart.Size = New System.Drawing.Size(269, 17)
        Me.chkIncludePaginaStart.TabIndex = 86
        Me.chkIncludePaginaStart.Text = "Include numar pagina de start in denumirea fisierului"
        Me.chkIncludePaginaStart.UseVisualStyleBackColor = True
        '
        'chkIncludeDenumire
        '
        Me.chkIncludeDenumire.AutoSize = True
        Me.chkIncludeDenumire.Checked = True
        Me.chkIncludeDenumire.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIncludeDenumire.Location = New System.Drawing.Point(6, 42)
        Me.chkIncludeDenumire.Name = "chkIncludeDenumire"
        Me.chkIncludeDenumire.Size = New System.Drawing.Size(340, 17)
        Me.chkIncludeDenumire.TabIndex = 84
        Me.chkIncludeDenumire.Text = "Include denumire investieie, obiect sau deviz in denumirea fisierului"
        Me.chkIncludeDenumire.UseVisualStyleBackColor = True
        '
        'btnCaleExport
        '
        Me.btnCaleExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCaleExport.Location = New System.Drawing.Point(295, 166)
        Me.btnCaleExport.Name = "btnCaleExport"
        Me.btnCaleExport.Size = New System.Drawing.Size(75, 23)
        Me.btnCaleExport.TabIndex = 85
        Me.btnCaleExport.Text = "Browse"
        Me.btnCaleExport.UseVisualStyleBackColor = True
        '
        'lblCale
        '
        Me.lblCale.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCale.AutoSize = True
        Me.lblCale.Location = New System.Drawing.Point(12, 171)
        Me.lblCale.Name = "lblCale"
        Me.lblCale.Size = New System.Drawing.Size(142, 13)
        Me.lblCale.TabIndex = 83
        Me.lblCale.Text = "Cale salvare fisiere exportate"
        '
        'chkCreazaFoldereStructuraInv
        '
        Me.chkCreazaFoldereStructuraInv.AutoSize = True
        Me.chkCreazaFoldereStructuraInv.Checked = True
        Me.chkCreazaFoldereStructuraInv.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCreazaFoldereStructuraInv.Location = New System.Drawing.Point(12, 21)
        Me.chkCreazaFoldereStructuraInv.Name = "chkCreazaFoldereStructuraInv"
        Me.chkCreazaFoldereStructuraInv.Size = New System.Drawing.Size(240, 17)
        Me.chkCreazaFoldereStructuraInv.TabIndex = 0
        Me.chkCreazaFoldereStructuraInv.Text = "Creaza subfoldere conform structura investitie"
        Me.chkCreazaFoldereStructuraInv.UseVisualStyleBackColor = True
        '
        'chkIncludeSimbolRaport
        '
        Me.chkIncludeSimbolRaport.AutoSize = True
        Me.chkIncludeSimbolRaport.Checked = True
        Me.chkIncludeSimbolRaport.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIncludeSimbolRaport.Location = New System.Drawing.Point(6, 65)
        Me.chkIncludeSimbolRaport.Name = "chkIncludeSimbolRaport"
        Me.chkIncludeSimbolRaport.Size = New System.Drawing.Size(226, 17)
        Me.chkIncludeSimbolRaport.TabIndex = 88
        Me.chkIncludeSimbolRaport.Text = "Include simbol raport in denumirea fisierului"
        Me.chkIncludeSimbolRaport.UseVisualStyleBackColor = True
        '
        'frmExportRaport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(407, 465)
        Me.Controls.Add(Me.crbAlteSetari)
        Me.Controls.Add(Me.grbTipExport)
        Me.Controls.Add(Me.btnExporta)
        Me.Controls.Add(Me.btnCancel)
        Me.Name = "frmExportRaport"
        Me.Text = "Export raport"
        Me.grbTipExport.ResumeLayout(False)
        Me.grbTipExport.PerformLayout()
        Me.crbAlteSetari.ResumeLayout(False)
        Me.crbAlteSetari.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExporta As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtCaleExport As System.Windows.Forms.TextBox
    Friend WithEvents fbdFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents chkExportExcel As System.Windows.Forms.CheckBox
    Friend WithEvents chkExcelRecord As System.Windows.Forms.CheckBox
    Friend WithEvents chkHTML32 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHTML40 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPortableDocFormat As System.Windows.Forms.CheckBox
    Friend WithEvents grbTipExport As System.Windows.Forms.GroupBox
    Friend WithEvents chkRichTextFormat As System.Windows.Forms.CheckBox
    Friend WithEvents chkWordForWindows As System.Windows.Forms.CheckBox
    Friend WithEvents crbAlteSetari As System.Windows.Forms.GroupBox
    Friend WithEvents chkCreazaFoldereStructuraInv As System.Windows.Forms.CheckBox
    Friend WithEvents lblCale As System.Windows.Forms.Label
    Friend WithEvents chkIncludeDenumire As System.Windows.Forms.CheckBox
    Friend WithEvents btnCaleExport As System.Windows.Forms.Button
    Friend WithEvents chkIncludePaginaStart As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkIncludeDenumireRaport As System.Windows.Forms.CheckBox
    Friend WithEvents lblAvertismentCale As System.Windows.Forms.Label
    Friend WithEvents chkIncludeSimbolRaport As System.Windows.Forms.CheckBox

End Class
