<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNumeFisaImportDeviz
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
        Me.acceptaButton = New System.Windows.Forms.Button
        Me.renuntaButton = New System.Windows.Forms.Button
        Me.numeLabel = New System.Windows.Forms.Label
        Me.denumireComboBox = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'acceptaButton
        '
        Me.acceptaButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.acceptaButton.Location = New System.Drawing.Point(115, 32)
        Me.acceptaButton.Name = "acceptaButton"
        Me.acceptaButton.Size = New System.Drawing.Size(75, 23)
        Me.acceptaButton.TabIndex = 7
        Me.acceptaButton.Text = "Acceptă"
        Me.acceptaButton.UseVisualStyleBackColor = True
        '
        'renuntaButton
        '
        Me.renuntaButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.renuntaButton.Location = New System.Drawing.Point(196, 32)
        Me.renuntaButton.Name = "renuntaButton"
        Me.renuntaButton.Size = New System.Drawing.Size(75, 23)
        Me.renuntaButton.TabIndex = 6
        Me.renuntaButton.Text = "Renunţă"
        Me.renuntaButton.UseVisualStyleBackColor = True
        '
        'numeLabel
        '
        Me.numeLabel.AutoSize = True
        Me.numeLabel.Location = New System.Drawing.Point(5, 9)
        Me.numeLabel.Name = "numeLabel"
        Me.numeLabel.Size = New System.Drawing.Size(57, 13)
        Me.numeLabel.TabIndex = 4
        Me.numeLabel.Text = "Nume fişă:"
        '
        'denumireComboBox
        '
        Me.denumireComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.denumireComboBox.FormattingEnabled = True
        Me.denumireComboBox.Location = New System.Drawing.Point(69, 6)
        Me.denumireComboBox.Name = "denumireComboBox"
        Me.denumireComboBox.Size = New System.Drawing.Size(202, 21)
        Me.denumireComboBox.TabIndex = 8
        '
        'frmNumeFisaImportDeviz
        '
        Me.AcceptButton = Me.acceptaButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.renuntaButton
        Me.ClientSize = New System.Drawing.Size(276, 61)
        Me.Controls.Add(Me.denumireComboBox)
        Me.Controls.Add(Me.acceptaButton)
        Me.Controls.Add(Me.renuntaButton)
        Me.Controls.Add(Me.numeLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmNumeFisaImportDeviz"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Nume fişă import"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents acceptaButton As System.Windows.Forms.Button
    Friend WithEvents renuntaButton As System.Windows.Forms.Button
    Friend WithEvents numeLabel As System.Windows.Forms.Label
    Friend WithEvents denumireComboBox As System.Windows.Forms.ComboBox
End Class
