<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectTratament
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
        Me.radSuprascriu = New System.Windows.Forms.RadioButton()
        Me.radIntreaba = New System.Windows.Forms.RadioButton()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.radCompletare = New System.Windows.Forms.RadioButton()
        Me.lblTitlu = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ckbNuMaiIntreba = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'radSuprascriu
        '
        Me.radSuprascriu.AutoSize = True
        Me.radSuprascriu.Location = New System.Drawing.Point(26, 13)
        Me.radSuprascriu.Name = "radSuprascriu"
        Me.radSuprascriu.Size = New System.Drawing.Size(296, 17)
        Me.radSuprascriu.TabIndex = 0
        Me.radSuprascriu.Text = "Suprascriere resursa din baza de date cu cea din importat"
        Me.radSuprascriu.UseVisualStyleBackColor = True
        '
        'radIntreaba
        '
        Me.radIntreaba.AutoSize = True
        Me.radIntreaba.Location = New System.Drawing.Point(26, 59)
        Me.radIntreaba.Name = "radIntreaba"
        Me.radIntreaba.Size = New System.Drawing.Size(147, 17)
        Me.radIntreaba.TabIndex = 0
        Me.radIntreaba.TabStop = True
        Me.radIntreaba.Text = "Intreaba la fiecare conflict"
        Me.radIntreaba.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(305, 163)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "&Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(386, 163)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'radCompletare
        '
        Me.radCompletare.AutoSize = True
        Me.radCompletare.Checked = True
        Me.radCompletare.Location = New System.Drawing.Point(26, 36)
        Me.radCompletare.Name = "radCompletare"
        Me.radCompletare.Size = New System.Drawing.Size(155, 17)
        Me.radCompletare.TabIndex = 0
        Me.radCompletare.TabStop = True
        Me.radCompletare.Text = "Completeaza resursele lipsa"
        Me.radCompletare.UseVisualStyleBackColor = True
        '
        'lblTitlu
        '
        Me.lblTitlu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitlu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTitlu.Location = New System.Drawing.Point(0, 0)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(473, 60)
        Me.lblTitlu.TabIndex = 2
        Me.lblTitlu.Text = "Titlu"
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.radSuprascriu)
        Me.Panel1.Controls.Add(Me.radIntreaba)
        Me.Panel1.Controls.Add(Me.radCompletare)
        Me.Panel1.Location = New System.Drawing.Point(0, 61)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(473, 96)
        Me.Panel1.TabIndex = 3
        '
        'ckbNuMaiIntreba
        '
        Me.ckbNuMaiIntreba.Location = New System.Drawing.Point(12, 169)
        Me.ckbNuMaiIntreba.Name = "ckbNuMaiIntreba"
        Me.ckbNuMaiIntreba.Size = New System.Drawing.Size(216, 24)
        Me.ckbNuMaiIntreba.TabIndex = 4
        Me.ckbNuMaiIntreba.Text = "Salveaza optiune selectata"
        Me.ckbNuMaiIntreba.UseVisualStyleBackColor = True
        '
        'frmSelectTratament
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(473, 192)
        Me.Controls.Add(Me.ckbNuMaiIntreba)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblTitlu)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmSelectTratament"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cum tratam resursele transferate deja in baza de date?"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents radSuprascriu As System.Windows.Forms.RadioButton
    Friend WithEvents radIntreaba As System.Windows.Forms.RadioButton
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents radCompletare As System.Windows.Forms.RadioButton
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ckbNuMaiIntreba As System.Windows.Forms.CheckBox
End Class
