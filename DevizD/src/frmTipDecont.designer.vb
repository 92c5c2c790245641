<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTipDecont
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
        Me.rbtActPolinomial = New System.Windows.Forms.RadioButton
        Me.rbtActIndividual = New System.Windows.Forms.RadioButton
        Me.rbActCAEN = New System.Windows.Forms.RadioButton
        Me.rbtNeactualizat = New System.Windows.Forms.RadioButton
        Me.rbtActCurs = New System.Windows.Forms.RadioButton
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnAdauga = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'rbtActPolinomial
        '
        Me.rbtActPolinomial.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtActPolinomial.AutoSize = True
        Me.rbtActPolinomial.Location = New System.Drawing.Point(37, 148)
        Me.rbtActPolinomial.Name = "rbtActPolinomial"
        Me.rbtActPolinomial.Size = New System.Drawing.Size(122, 17)
        Me.rbtActPolinomial.TabIndex = 48
        Me.rbtActPolinomial.Text = "Metoda polinomaiala"
        Me.rbtActPolinomial.UseVisualStyleBackColor = True
        '
        'rbtActIndividual
        '
        Me.rbtActIndividual.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtActIndividual.AutoSize = True
        Me.rbtActIndividual.Location = New System.Drawing.Point(37, 189)
        Me.rbtActIndividual.Name = "rbtActIndividual"
        Me.rbtActIndividual.Size = New System.Drawing.Size(100, 17)
        Me.rbtActIndividual.TabIndex = 51
        Me.rbtActIndividual.Text = "Pret de achizitie"
        Me.rbtActIndividual.UseVisualStyleBackColor = True
        '
        'rbActCAEN
        '
        Me.rbActCAEN.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbActCAEN.AutoSize = True
        Me.rbActCAEN.Location = New System.Drawing.Point(37, 66)
        Me.rbActCAEN.Name = "rbActCAEN"
        Me.rbActCAEN.Size = New System.Drawing.Size(160, 17)
        Me.rbActCAEN.TabIndex = 50
        Me.rbActCAEN.Text = "Metoda HG 411/05.05.2005"
        Me.rbActCAEN.UseVisualStyleBackColor = True
        '
        'rbtNeactualizat
        '
        Me.rbtNeactualizat.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtNeactualizat.AutoSize = True
        Me.rbtNeactualizat.Location = New System.Drawing.Point(37, 25)
        Me.rbtNeactualizat.Name = "rbtNeactualizat"
        Me.rbtNeactualizat.Size = New System.Drawing.Size(132, 17)
        Me.rbtNeactualizat.TabIndex = 49
        Me.rbtNeactualizat.Text = "Fara actualizare preturi"
        Me.rbtNeactualizat.UseVisualStyleBackColor = True
        '
        'rbtActCurs
        '
        Me.rbtActCurs.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtActCurs.AutoSize = True
        Me.rbtActCurs.Location = New System.Drawing.Point(37, 107)
        Me.rbtActCurs.Name = "rbtActCurs"
        Me.rbtActCurs.Size = New System.Drawing.Size(109, 17)
        Me.rbtActCurs.TabIndex = 47
        Me.rbtActCurs.Text = "Metoda Curs euro"
        Me.rbtActCurs.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(92, 245)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(62, 23)
        Me.btnOK.TabIndex = 54
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(160, 245)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(62, 23)
        Me.btnCancel.TabIndex = 53
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnAdauga
        '
        Me.btnAdauga.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdauga.Enabled = False
        Me.btnAdauga.Location = New System.Drawing.Point(92, 245)
        Me.btnAdauga.Name = "btnAdauga"
        Me.btnAdauga.Size = New System.Drawing.Size(62, 23)
        Me.btnAdauga.TabIndex = 52
        Me.btnAdauga.Text = "Adauga"
        Me.btnAdauga.UseVisualStyleBackColor = True
        Me.btnAdauga.Visible = False
        '
        'frmTipDecont
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(234, 280)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnAdauga)
        Me.Controls.Add(Me.rbtActPolinomial)
        Me.Controls.Add(Me.rbtActIndividual)
        Me.Controls.Add(Me.rbActCAEN)
        Me.Controls.Add(Me.rbtNeactualizat)
        Me.Controls.Add(Me.rbtActCurs)
        Me.Name = "frmTipDecont"
        Me.Text = " Tip Decont"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbtActPolinomial As System.Windows.Forms.RadioButton
    Friend WithEvents rbtActIndividual As System.Windows.Forms.RadioButton
    Friend WithEvents rbActCAEN As System.Windows.Forms.RadioButton
    Friend WithEvents rbtNeactualizat As System.Windows.Forms.RadioButton
    Friend WithEvents rbtActCurs As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnAdauga As System.Windows.Forms.Button
End Class
