<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlegeStructDGInv
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.rbtnSablon = New System.Windows.Forms.RadioButton
		Me.rbtnInvestitie = New System.Windows.Forms.RadioButton
		Me.Label1 = New System.Windows.Forms.Label
		Me.btnCancel = New System.Windows.Forms.Button
		Me.btnOK = New System.Windows.Forms.Button
		Me.err = New System.Windows.Forms.ErrorProvider(Me.components)
		Me.GroupBox1.SuspendLayout()
		CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.rbtnInvestitie)
		Me.GroupBox1.Controls.Add(Me.rbtnSablon)
		Me.GroupBox1.Location = New System.Drawing.Point(59, 76)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(175, 84)
		Me.GroupBox1.TabIndex = 0
		Me.GroupBox1.TabStop = False
		'
		'rbtnSablon
		'
		Me.rbtnSablon.AutoSize = True
		Me.rbtnSablon.Checked = True
		Me.rbtnSablon.Location = New System.Drawing.Point(39, 17)
		Me.rbtnSablon.Name = "rbtnSablon"
		Me.rbtnSablon.Size = New System.Drawing.Size(86, 17)
		Me.rbtnSablon.TabIndex = 0
		Me.rbtnSablon.TabStop = True
		Me.rbtnSablon.Text = "Alege sablon"
		Me.rbtnSablon.UseVisualStyleBackColor = True
		'
		'rbtnInvestitie
		'
		Me.rbtnInvestitie.AutoSize = True
		Me.rbtnInvestitie.Location = New System.Drawing.Point(39, 51)
		Me.rbtnInvestitie.Name = "rbtnInvestitie"
		Me.rbtnInvestitie.Size = New System.Drawing.Size(96, 17)
		Me.rbtnInvestitie.TabIndex = 1
		Me.rbtnInvestitie.Text = "Alege investitie"
		Me.rbtnInvestitie.UseVisualStyleBackColor = True
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Label1.Location = New System.Drawing.Point(0, 0)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(292, 58)
		Me.Label1.TabIndex = 1
		Me.Label1.Text = "Investitia aleasa nu are deviz general atasat. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Trebuie sa al" & _
			"egeti metoda prin care sa atasati o structura de deviz general."
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'btnCancel
		'
		Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnCancel.Location = New System.Drawing.Point(205, 173)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(75, 23)
		Me.btnCancel.TabIndex = 2
		Me.btnCancel.Text = "Cancel"
		Me.btnCancel.UseVisualStyleBackColor = True
		'
		'btnOK
		'
		Me.btnOK.Location = New System.Drawing.Point(124, 173)
		Me.btnOK.Name = "btnOK"
		Me.btnOK.Size = New System.Drawing.Size(75, 23)
		Me.btnOK.TabIndex = 3
		Me.btnOK.Text = "OK"
		Me.btnOK.UseVisualStyleBackColor = True
		'
		'err
		'
		Me.err.ContainerControl = Me
		'
		'frmAlegeStructDGInv
		'
		Me.AcceptButton = Me.btnOK
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.LightGray
		Me.CancelButton = Me.btnCancel
		Me.ClientSize = New System.Drawing.Size(292, 208)
		Me.Controls.Add(Me.btnOK)
		Me.Controls.Add(Me.btnCancel)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.GroupBox1)
		Me.Name = "frmAlegeStructDGInv"
		Me.Text = "frmAlegeStructDGInv"
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents rbtnInvestitie As System.Windows.Forms.RadioButton
	Friend WithEvents rbtnSablon As System.Windows.Forms.RadioButton
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents btnCancel As System.Windows.Forms.Button
	Friend WithEvents btnOK As System.Windows.Forms.Button
	Friend WithEvents err As System.Windows.Forms.ErrorProvider
End Class
