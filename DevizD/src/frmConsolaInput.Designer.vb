<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConsolaInput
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
        Me.btn7 = New System.Windows.Forms.Button
        Me.btn8 = New System.Windows.Forms.Button
        Me.btn9 = New System.Windows.Forms.Button
        Me.btn6 = New System.Windows.Forms.Button
        Me.btn5 = New System.Windows.Forms.Button
        Me.btn4 = New System.Windows.Forms.Button
        Me.btn3 = New System.Windows.Forms.Button
        Me.btn2 = New System.Windows.Forms.Button
        Me.btn1 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.btnPlus = New System.Windows.Forms.Button
        Me.btnMinus = New System.Windows.Forms.Button
        Me.btnProdus = New System.Windows.Forms.Button
        Me.btnImpartit = New System.Windows.Forms.Button
        Me.btnParanteze = New System.Windows.Forms.Button
        Me.btnEgal = New System.Windows.Forms.Button
        Me.btnMMinus = New System.Windows.Forms.Button
        Me.btnMPlus = New System.Windows.Forms.Button
        Me.btnSterge = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btn7
        '
        Me.btn7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7.Location = New System.Drawing.Point(12, 12)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(40, 30)
        Me.btn7.TabIndex = 0
        Me.btn7.Text = "7"
        Me.btn7.UseVisualStyleBackColor = True
        '
        'btn8
        '
        Me.btn8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.Location = New System.Drawing.Point(58, 12)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(40, 30)
        Me.btn8.TabIndex = 1
        Me.btn8.Text = "8"
        Me.btn8.UseVisualStyleBackColor = True
        '
        'btn9
        '
        Me.btn9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.Location = New System.Drawing.Point(104, 12)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(40, 30)
        Me.btn9.TabIndex = 2
        Me.btn9.Text = "9"
        Me.btn9.UseVisualStyleBackColor = True
        '
        'btn6
        '
        Me.btn6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.Location = New System.Drawing.Point(104, 48)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(40, 30)
        Me.btn6.TabIndex = 5
        Me.btn6.Text = "6"
        Me.btn6.UseVisualStyleBackColor = True
        '
        'btn5
        '
        Me.btn5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.Location = New System.Drawing.Point(58, 48)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(40, 30)
        Me.btn5.TabIndex = 4
        Me.btn5.Text = "5"
        Me.btn5.UseVisualStyleBackColor = True
        '
        'btn4
        '
        Me.btn4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.Location = New System.Drawing.Point(12, 48)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(40, 30)
        Me.btn4.TabIndex = 3
        Me.btn4.Text = "4"
        Me.btn4.UseVisualStyleBackColor = True
        '
        'btn3
        '
        Me.btn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.Location = New System.Drawing.Point(104, 84)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(40, 30)
        Me.btn3.TabIndex = 8
        Me.btn3.Text = "3"
        Me.btn3.UseVisualStyleBackColor = True
        '
        'btn2
        '
        Me.btn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.Location = New System.Drawing.Point(58, 84)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(40, 30)
        Me.btn2.TabIndex = 7
        Me.btn2.Text = "2"
        Me.btn2.UseVisualStyleBackColor = True
        '
        'btn1
        '
        Me.btn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.Location = New System.Drawing.Point(12, 84)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(40, 30)
        Me.btn1.TabIndex = 6
        Me.btn1.Text = "1"
        Me.btn1.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(12, 120)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(86, 30)
        Me.Button10.TabIndex = 9
        Me.Button10.Text = "0"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(104, 120)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(40, 30)
        Me.Button11.TabIndex = 10
        Me.Button11.Text = "."
        Me.Button11.UseVisualStyleBackColor = True
        '
        'btnPlus
        '
        Me.btnPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlus.Location = New System.Drawing.Point(150, 12)
        Me.btnPlus.Name = "btnPlus"
        Me.btnPlus.Size = New System.Drawing.Size(40, 30)
        Me.btnPlus.TabIndex = 11
        Me.btnPlus.Text = "+"
        Me.btnPlus.UseVisualStyleBackColor = True
        '
        'btnMinus
        '
        Me.btnMinus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMinus.Location = New System.Drawing.Point(150, 48)
        Me.btnMinus.Name = "btnMinus"
        Me.btnMinus.Size = New System.Drawing.Size(40, 30)
        Me.btnMinus.TabIndex = 12
        Me.btnMinus.Text = "-"
        Me.btnMinus.UseVisualStyleBackColor = True
        '
        'btnProdus
        '
        Me.btnProdus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProdus.Location = New System.Drawing.Point(150, 84)
        Me.btnProdus.Name = "btnProdus"
        Me.btnProdus.Size = New System.Drawing.Size(40, 30)
        Me.btnProdus.TabIndex = 13
        Me.btnProdus.Text = "*"
        Me.btnProdus.UseVisualStyleBackColor = True
        '
        'btnImpartit
        '
        Me.btnImpartit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImpartit.Location = New System.Drawing.Point(150, 120)
        Me.btnImpartit.Name = "btnImpartit"
        Me.btnImpartit.Size = New System.Drawing.Size(40, 30)
        Me.btnImpartit.TabIndex = 14
        Me.btnImpartit.Text = "/"
        Me.btnImpartit.UseVisualStyleBackColor = True
        '
        'btnParanteze
        '
        Me.btnParanteze.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnParanteze.Location = New System.Drawing.Point(12, 156)
        Me.btnParanteze.Name = "btnParanteze"
        Me.btnParanteze.Size = New System.Drawing.Size(86, 30)
        Me.btnParanteze.TabIndex = 15
        Me.btnParanteze.Text = "( ... )"
        Me.btnParanteze.UseVisualStyleBackColor = True
        '
        'btnEgal
        '
        Me.btnEgal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEgal.Location = New System.Drawing.Point(104, 156)
        Me.btnEgal.Name = "btnEgal"
        Me.btnEgal.Size = New System.Drawing.Size(40, 30)
        Me.btnEgal.TabIndex = 16
        Me.btnEgal.Text = "="
        Me.btnEgal.UseVisualStyleBackColor = True
        '
        'btnMMinus
        '
        Me.btnMMinus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMMinus.Location = New System.Drawing.Point(104, 230)
        Me.btnMMinus.Name = "btnMMinus"
        Me.btnMMinus.Size = New System.Drawing.Size(86, 30)
        Me.btnMMinus.TabIndex = 18
        Me.btnMMinus.Text = "M -"
        Me.btnMMinus.UseVisualStyleBackColor = True
        '
        'btnMPlus
        '
        Me.btnMPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMPlus.Location = New System.Drawing.Point(12, 230)
        Me.btnMPlus.Name = "btnMPlus"
        Me.btnMPlus.Size = New System.Drawing.Size(86, 30)
        Me.btnMPlus.TabIndex = 17
        Me.btnMPlus.Text = "M +"
        Me.btnMPlus.UseVisualStyleBackColor = True
        '
        'btnSterge
        '
        Me.btnSterge.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSterge.Location = New System.Drawing.Point(150, 156)
        Me.btnSterge.Name = "btnSterge"
        Me.btnSterge.Size = New System.Drawing.Size(40, 30)
        Me.btnSterge.TabIndex = 19
        Me.btnSterge.Text = "<-"
        Me.btnSterge.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.BackgroundImage = My.Resources.Resources.Diverse_Check
        Me.btnOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(150, 192)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(40, 30)
        Me.btnOK.TabIndex = 20
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmConsolaInput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(204, 229)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnSterge)
        Me.Controls.Add(Me.btnMMinus)
        Me.Controls.Add(Me.btnMPlus)
        Me.Controls.Add(Me.btnEgal)
        Me.Controls.Add(Me.btnParanteze)
        Me.Controls.Add(Me.btnImpartit)
        Me.Controls.Add(Me.btnProdus)
        Me.Controls.Add(Me.btnMinus)
        Me.Controls.Add(Me.btnPlus)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.btn6)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.btn9)
        Me.Controls.Add(Me.btn8)
        Me.Controls.Add(Me.btn7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConsolaInput"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Consola input"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn7 As System.Windows.Forms.Button
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents btn6 As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents btn3 As System.Windows.Forms.Button
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents btnPlus As System.Windows.Forms.Button
    Friend WithEvents btnMinus As System.Windows.Forms.Button
    Friend WithEvents btnProdus As System.Windows.Forms.Button
    Friend WithEvents btnImpartit As System.Windows.Forms.Button
    Friend WithEvents btnParanteze As System.Windows.Forms.Button
    Friend WithEvents btnEgal As System.Windows.Forms.Button
    Friend WithEvents btnMMinus As System.Windows.Forms.Button
    Friend WithEvents btnMPlus As System.Windows.Forms.Button
    Friend WithEvents btnSterge As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
