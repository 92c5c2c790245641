<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreluarePret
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
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.grpEchivalare = New System.Windows.Forms.GroupBox
        Me.rbSimbol = New System.Windows.Forms.RadioButton
        Me.rbSimbolUM = New System.Windows.Forms.RadioButton
        Me.rbSimbolDenumireUM = New System.Windows.Forms.RadioButton
        Me.cbDoarFurnizor = New System.Windows.Forms.CheckBox
        Me.grpEchivalare.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(143, 130)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(224, 130)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'grpEchivalare
        '
        Me.grpEchivalare.Controls.Add(Me.rbSimbol)
        Me.grpEchivalare.Controls.Add(Me.rbSimbolUM)
        Me.grpEchivalare.Controls.Add(Me.rbSimbolDenumireUM)
        Me.grpEchivalare.Location = New System.Drawing.Point(13, 13)
        Me.grpEchivalare.Name = "grpEchivalare"
        Me.grpEchivalare.Size = New System.Drawing.Size(154, 100)
        Me.grpEchivalare.TabIndex = 2
        Me.grpEchivalare.TabStop = False
        Me.grpEchivalare.Text = "Criteriu verificare"
        '
        'rbSimbol
        '
        Me.rbSimbol.AutoSize = True
        Me.rbSimbol.Location = New System.Drawing.Point(7, 66)
        Me.rbSimbol.Name = "rbSimbol"
        Me.rbSimbol.Size = New System.Drawing.Size(56, 17)
        Me.rbSimbol.TabIndex = 2
        Me.rbSimbol.Text = "Simbol"
        Me.rbSimbol.UseVisualStyleBackColor = True
        '
        'rbSimbolUM
        '
        Me.rbSimbolUM.AutoSize = True
        Me.rbSimbolUM.Location = New System.Drawing.Point(6, 43)
        Me.rbSimbolUM.Name = "rbSimbolUM"
        Me.rbSimbolUM.Size = New System.Drawing.Size(83, 17)
        Me.rbSimbolUM.TabIndex = 1
        Me.rbSimbolUM.Text = "Simbol si um"
        Me.rbSimbolUM.UseVisualStyleBackColor = True
        '
        'rbSimbolDenumireUM
        '
        Me.rbSimbolDenumireUM.AutoSize = True
        Me.rbSimbolDenumireUM.Checked = True
        Me.rbSimbolDenumireUM.Location = New System.Drawing.Point(7, 20)
        Me.rbSimbolDenumireUM.Name = "rbSimbolDenumireUM"
        Me.rbSimbolDenumireUM.Size = New System.Drawing.Size(132, 17)
        Me.rbSimbolDenumireUM.TabIndex = 0
        Me.rbSimbolDenumireUM.TabStop = True
        Me.rbSimbolDenumireUM.Text = "Simbol, denumire si um"
        Me.rbSimbolDenumireUM.UseVisualStyleBackColor = True
        '
        'cbDoarFurnizor
        '
        Me.cbDoarFurnizor.AutoSize = True
        Me.cbDoarFurnizor.Checked = True
        Me.cbDoarFurnizor.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbDoarFurnizor.Location = New System.Drawing.Point(173, 56)
        Me.cbDoarFurnizor.Name = "cbDoarFurnizor"
        Me.cbDoarFurnizor.Size = New System.Drawing.Size(127, 17)
        Me.cbDoarFurnizor.TabIndex = 3
        Me.cbDoarFurnizor.Text = "Doar furnizorul curent"
        Me.cbDoarFurnizor.UseVisualStyleBackColor = True
        '
        'frmPreluarePret
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(311, 165)
        Me.Controls.Add(Me.cbDoarFurnizor)
        Me.Controls.Add(Me.grpEchivalare)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmPreluarePret"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Preluare pret"
        Me.grpEchivalare.ResumeLayout(False)
        Me.grpEchivalare.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbSimbol As System.Windows.Forms.RadioButton
    Friend WithEvents rbSimbolUM As System.Windows.Forms.RadioButton
    Friend WithEvents rbSimbolDenumireUM As System.Windows.Forms.RadioButton
    Private WithEvents btnOK As System.Windows.Forms.Button
    Private WithEvents btnCancel As System.Windows.Forms.Button
    Private WithEvents grpEchivalare As System.Windows.Forms.GroupBox
    Private WithEvents cbDoarFurnizor As System.Windows.Forms.CheckBox
End Class
