<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFisierExportToExcel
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rbtnSuprascrie = New System.Windows.Forms.RadioButton()
        Me.rbtnAdaugaSheet = New System.Windows.Forms.RadioButton()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(292, 28)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Fisierul exista deja"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbtnSuprascrie
        '
        Me.rbtnSuprascrie.AutoSize = True
        Me.rbtnSuprascrie.Checked = True
        Me.rbtnSuprascrie.Location = New System.Drawing.Point(76, 37)
        Me.rbtnSuprascrie.Name = "rbtnSuprascrie"
        Me.rbtnSuprascrie.Size = New System.Drawing.Size(99, 17)
        Me.rbtnSuprascrie.TabIndex = 1
        Me.rbtnSuprascrie.TabStop = True
        Me.rbtnSuprascrie.Text = "Suprascrie fisier"
        Me.rbtnSuprascrie.UseVisualStyleBackColor = True
        '
        'rbtnAdaugaSheet
        '
        Me.rbtnAdaugaSheet.AutoSize = True
        Me.rbtnAdaugaSheet.Location = New System.Drawing.Point(76, 61)
        Me.rbtnAdaugaSheet.Name = "rbtnAdaugaSheet"
        Me.rbtnAdaugaSheet.Size = New System.Drawing.Size(141, 17)
        Me.rbtnAdaugaSheet.TabIndex = 2
        Me.rbtnAdaugaSheet.Text = "Adauga un sheet la fisier"
        Me.rbtnAdaugaSheet.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(202, 94)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(121, 94)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmFisierExportToExcel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 123)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.rbtnAdaugaSheet)
        Me.Controls.Add(Me.rbtnSuprascrie)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmFisierExportToExcel"
        Me.Text = "Fisier existent"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Public WithEvents rbtnSuprascrie As System.Windows.Forms.RadioButton
    Public WithEvents rbtnAdaugaSheet As System.Windows.Forms.RadioButton
End Class
