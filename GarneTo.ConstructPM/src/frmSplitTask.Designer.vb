<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplitTask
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSplitTask))
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtDenumireActivitate = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lgA2 = New LabelGradient.LabelGradient
        Me.lgA1 = New LabelGradient.LabelGradient
        Me.nudA2 = New System.Windows.Forms.NumericUpDown
        Me.nudA1 = New System.Windows.Forms.NumericUpDown
        Me.tbA2 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lgA = New LabelGradient.LabelGradient
        Me.tbA1 = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudA2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudA1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.txtDenumireActivitate)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(516, 48)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Denumire activitate"
        '
        'txtDenumireActivitate
        '
        Me.txtDenumireActivitate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDenumireActivitate.BackColor = System.Drawing.SystemColors.Info
        Me.txtDenumireActivitate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDenumireActivitate.Location = New System.Drawing.Point(12, 19)
        Me.txtDenumireActivitate.Name = "txtDenumireActivitate"
        Me.txtDenumireActivitate.ReadOnly = True
        Me.txtDenumireActivitate.Size = New System.Drawing.Size(494, 21)
        Me.txtDenumireActivitate.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(12, 346)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(516, 2)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Label1"
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(372, 355)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(453, 355)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lgA2)
        Me.GroupBox1.Controls.Add(Me.lgA1)
        Me.GroupBox1.Controls.Add(Me.nudA2)
        Me.GroupBox1.Controls.Add(Me.nudA1)
        Me.GroupBox1.Controls.Add(Me.tbA2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lgA)
        Me.GroupBox1.Controls.Add(Me.tbA1)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 66)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(516, 277)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Optiuni"
        '
        'lgA2
        '
        Me.lgA2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lgA2.GradientColorTwo = System.Drawing.Color.LightSteelBlue
        Me.lgA2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lgA2.Location = New System.Drawing.Point(186, 156)
        Me.lgA2.Name = "lgA2"
        Me.lgA2.Size = New System.Drawing.Size(314, 23)
        Me.lgA2.TabIndex = 11
        Me.lgA2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lgA1
        '
        Me.lgA1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lgA1.GradientColorTwo = System.Drawing.Color.LightSteelBlue
        Me.lgA1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lgA1.Location = New System.Drawing.Point(9, 156)
        Me.lgA1.Name = "lgA1"
        Me.lgA1.Size = New System.Drawing.Size(176, 23)
        Me.lgA1.TabIndex = 10
        Me.lgA1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudA2
        '
        Me.nudA2.Location = New System.Drawing.Point(428, 87)
        Me.nudA2.Maximum = New Decimal(New Integer() {2147483647, 0, 0, 0})
        Me.nudA2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudA2.Name = "nudA2"
        Me.nudA2.Size = New System.Drawing.Size(51, 20)
        Me.nudA2.TabIndex = 7
        Me.nudA2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudA1
        '
        Me.nudA1.Location = New System.Drawing.Point(428, 45)
        Me.nudA1.Maximum = New Decimal(New Integer() {2147483647, 0, 0, 0})
        Me.nudA1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudA1.Name = "nudA1"
        Me.nudA1.Size = New System.Drawing.Size(51, 20)
        Me.nudA1.TabIndex = 6
        Me.nudA1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'tbA2
        '
        Me.tbA2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbA2.Location = New System.Drawing.Point(12, 86)
        Me.tbA2.Name = "tbA2"
        Me.tbA2.Size = New System.Drawing.Size(410, 21)
        Me.tbA2.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Denumie activitate 2:"
        '
        'lgA
        '
        Me.lgA.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lgA.GradientColorTwo = System.Drawing.Color.LightSteelBlue
        Me.lgA.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lgA.Location = New System.Drawing.Point(9, 122)
        Me.lgA.Name = "lgA"
        Me.lgA.Size = New System.Drawing.Size(491, 23)
        Me.lgA.TabIndex = 3
        Me.lgA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbA1
        '
        Me.tbA1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbA1.Location = New System.Drawing.Point(12, 45)
        Me.tbA1.Name = "tbA1"
        Me.tbA1.Size = New System.Drawing.Size(410, 21)
        Me.tbA1.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Info
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 197)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(494, 74)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Info"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(13, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(475, 39)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Denumire activitate 1:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(480, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "zile"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(480, 90)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(26, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "zile"
        '
        'frmSplitTask
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(540, 390)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSplitTask"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impartire activitate"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nudA2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudA1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDenumireActivitate As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbA1 As System.Windows.Forms.TextBox
    Friend WithEvents lgA As LabelGradient.LabelGradient
    Friend WithEvents tbA2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nudA2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudA1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lgA2 As LabelGradient.LabelGradient
    Friend WithEvents lgA1 As LabelGradient.LabelGradient
End Class
