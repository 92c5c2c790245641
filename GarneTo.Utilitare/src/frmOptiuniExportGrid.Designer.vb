<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptiuniExportGrid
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptiuniExportGrid))
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.txtCale = New System.Windows.Forms.TextBox
        Me.rbExportTabelComplet = New System.Windows.Forms.RadioButton
        Me.rbtExportLiniiSelectate = New System.Windows.Forms.RadioButton
        Me.sfdExcel = New System.Windows.Forms.SaveFileDialog
        Me.chkDeschideFisierulGenerat = New System.Windows.Forms.CheckBox
        Me.grbInformatieExportata = New System.Windows.Forms.GroupBox
        Me.grbAlteSetari = New System.Windows.Forms.GroupBox
        Me.chkWrapText = New System.Windows.Forms.CheckBox
        Me.grbInformatieExportata.SuspendLayout()
        Me.grbAlteSetari.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnBrowse
        '
        Me.btnBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse.BackgroundImage = My.Resources.Resources.General_Export
        Me.btnBrowse.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowse.Location = New System.Drawing.Point(346, 123)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(25, 25)
        Me.btnBrowse.TabIndex = 0
        Me.btnBrowse.Text = ". . ."
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(296, 163)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(215, 163)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 11
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'txtCale
        '
        Me.txtCale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCale.Location = New System.Drawing.Point(13, 125)
        Me.txtCale.Name = "txtCale"
        Me.txtCale.ReadOnly = True
        Me.txtCale.Size = New System.Drawing.Size(327, 20)
        Me.txtCale.TabIndex = 13
        '
        'rbExportTabelComplet
        '
        Me.rbExportTabelComplet.AutoSize = True
        Me.rbExportTabelComplet.Checked = True
        Me.rbExportTabelComplet.Location = New System.Drawing.Point(14, 66)
        Me.rbExportTabelComplet.Name = "rbExportTabelComplet"
        Me.rbExportTabelComplet.Size = New System.Drawing.Size(121, 17)
        Me.rbExportTabelComplet.TabIndex = 14
        Me.rbExportTabelComplet.TabStop = True
        Me.rbExportTabelComplet.Text = "Export tabel complet"
        Me.rbExportTabelComplet.UseVisualStyleBackColor = True
        '
        'rbtExportLiniiSelectate
        '
        Me.rbtExportLiniiSelectate.AutoSize = True
        Me.rbtExportLiniiSelectate.Location = New System.Drawing.Point(14, 26)
        Me.rbtExportLiniiSelectate.Name = "rbtExportLiniiSelectate"
        Me.rbtExportLiniiSelectate.Size = New System.Drawing.Size(118, 17)
        Me.rbtExportLiniiSelectate.TabIndex = 16
        Me.rbtExportLiniiSelectate.Text = "Export linii selectate"
        Me.rbtExportLiniiSelectate.UseVisualStyleBackColor = True
        '
        'sfdExcel
        '
        Me.sfdExcel.Filter = "Fisiere excel|*.xls"
        '
        'chkDeschideFisierulGenerat
        '
        Me.chkDeschideFisierulGenerat.AutoSize = True
        Me.chkDeschideFisierulGenerat.Checked = True
        Me.chkDeschideFisierulGenerat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDeschideFisierulGenerat.Location = New System.Drawing.Point(25, 67)
        Me.chkDeschideFisierulGenerat.Name = "chkDeschideFisierulGenerat"
        Me.chkDeschideFisierulGenerat.Size = New System.Drawing.Size(142, 17)
        Me.chkDeschideFisierulGenerat.TabIndex = 17
        Me.chkDeschideFisierulGenerat.Text = "Deschide fisierul generat"
        Me.chkDeschideFisierulGenerat.UseVisualStyleBackColor = True
        '
        'grbInformatieExportata
        '
        Me.grbInformatieExportata.Controls.Add(Me.rbExportTabelComplet)
        Me.grbInformatieExportata.Controls.Add(Me.rbtExportLiniiSelectate)
        Me.grbInformatieExportata.Location = New System.Drawing.Point(13, 12)
        Me.grbInformatieExportata.Name = "grbInformatieExportata"
        Me.grbInformatieExportata.Size = New System.Drawing.Size(153, 100)
        Me.grbInformatieExportata.TabIndex = 18
        Me.grbInformatieExportata.TabStop = False
        Me.grbInformatieExportata.Text = "Ce se va exporta?"
        '
        'grbAlteSetari
        '
        Me.grbAlteSetari.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbAlteSetari.Controls.Add(Me.chkWrapText)
        Me.grbAlteSetari.Controls.Add(Me.chkDeschideFisierulGenerat)
        Me.grbAlteSetari.Location = New System.Drawing.Point(185, 12)
        Me.grbAlteSetari.Name = "grbAlteSetari"
        Me.grbAlteSetari.Size = New System.Drawing.Size(186, 100)
        Me.grbAlteSetari.TabIndex = 19
        Me.grbAlteSetari.TabStop = False
        Me.grbAlteSetari.Text = "Alte setari"
        '
        'chkWrapText
        '
        Me.chkWrapText.AutoSize = True
        Me.chkWrapText.Checked = True
        Me.chkWrapText.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWrapText.Location = New System.Drawing.Point(25, 26)
        Me.chkWrapText.Name = "chkWrapText"
        Me.chkWrapText.Size = New System.Drawing.Size(72, 17)
        Me.chkWrapText.TabIndex = 18
        Me.chkWrapText.Text = "Wrap text"
        Me.chkWrapText.UseVisualStyleBackColor = True
        '
        'frmOptiuniExportGrid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 198)
        Me.Controls.Add(Me.grbAlteSetari)
        Me.Controls.Add(Me.grbInformatieExportata)
        Me.Controls.Add(Me.txtCale)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnBrowse)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(5000, 236)
        Me.MinimumSize = New System.Drawing.Size(400, 236)
        Me.Name = "frmOptiuniExportGrid"
        Me.Text = "Setari export tabel"
        Me.grbInformatieExportata.ResumeLayout(False)
        Me.grbInformatieExportata.PerformLayout()
        Me.grbAlteSetari.ResumeLayout(False)
        Me.grbAlteSetari.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents btnBrowse As System.Windows.Forms.Button
    Private WithEvents btnCancel As System.Windows.Forms.Button
    Private WithEvents btnOK As System.Windows.Forms.Button
    Private WithEvents txtCale As System.Windows.Forms.TextBox
    Private WithEvents rbExportTabelComplet As System.Windows.Forms.RadioButton
    Private WithEvents rbtExportLiniiSelectate As System.Windows.Forms.RadioButton
    Private WithEvents chkDeschideFisierulGenerat As System.Windows.Forms.CheckBox
    Private WithEvents grbInformatieExportata As System.Windows.Forms.GroupBox
    Private WithEvents grbAlteSetari As System.Windows.Forms.GroupBox
    Private WithEvents chkWrapText As System.Windows.Forms.CheckBox
    Private WithEvents sfdExcel As System.Windows.Forms.SaveFileDialog
End Class
