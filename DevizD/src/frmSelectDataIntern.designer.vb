Option Compare Text
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectDataIntern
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
        Me.cmbPartener = New System.Windows.Forms.ComboBox
        Me.cmbData = New System.Windows.Forms.ComboBox
        Me.txtProcentPret = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.ckbDataExact = New System.Windows.Forms.CheckBox
        Me.ckbPartener = New System.Windows.Forms.CheckBox
        Me.ckbData = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'cmbPartener
        '
        Me.cmbPartener.FormattingEnabled = True
        Me.cmbPartener.Location = New System.Drawing.Point(12, 24)
        Me.cmbPartener.Name = "cmbPartener"
        Me.cmbPartener.Size = New System.Drawing.Size(226, 21)
        Me.cmbPartener.TabIndex = 0
        '
        'cmbData
        '
        Me.cmbData.FormattingEnabled = True
        Me.cmbData.Location = New System.Drawing.Point(12, 51)
        Me.cmbData.Name = "cmbData"
        Me.cmbData.Size = New System.Drawing.Size(226, 21)
        Me.cmbData.TabIndex = 0
        '
        'txtProcentPret
        '
        Me.txtProcentPret.Location = New System.Drawing.Point(12, 78)
        Me.txtProcentPret.Name = "txtProcentPret"
        Me.txtProcentPret.Size = New System.Drawing.Size(100, 20)
        Me.txtProcentPret.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(118, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Pret Procent +/-"
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(183, 118)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "&Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(264, 118)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'ckbDataExact
        '
        Me.ckbDataExact.AutoSize = True
        Me.ckbDataExact.Checked = True
        Me.ckbDataExact.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbDataExact.Location = New System.Drawing.Point(211, 80)
        Me.ckbDataExact.Name = "ckbDataExact"
        Me.ckbDataExact.Size = New System.Drawing.Size(83, 17)
        Me.ckbDataExact.TabIndex = 4
        Me.ckbDataExact.Text = "Select Luna"
        Me.ckbDataExact.UseVisualStyleBackColor = True
        '
        'ckbPartener
        '
        Me.ckbPartener.AutoSize = True
        Me.ckbPartener.Location = New System.Drawing.Point(245, 27)
        Me.ckbPartener.Name = "ckbPartener"
        Me.ckbPartener.Size = New System.Drawing.Size(66, 17)
        Me.ckbPartener.TabIndex = 5
        Me.ckbPartener.Text = "Partener"
        Me.ckbPartener.UseVisualStyleBackColor = True
        '
        'ckbData
        '
        Me.ckbData.AutoSize = True
        Me.ckbData.Location = New System.Drawing.Point(245, 53)
        Me.ckbData.Name = "ckbData"
        Me.ckbData.Size = New System.Drawing.Size(49, 17)
        Me.ckbData.TabIndex = 5
        Me.ckbData.Text = "Data"
        Me.ckbData.UseVisualStyleBackColor = True
        '
        'frmSelectDataIntern
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(351, 153)
        Me.Controls.Add(Me.ckbData)
        Me.Controls.Add(Me.ckbPartener)
        Me.Controls.Add(Me.ckbDataExact)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtProcentPret)
        Me.Controls.Add(Me.cmbData)
        Me.Controls.Add(Me.cmbPartener)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmSelectDataIntern"
        Me.Text = "Selecteaza Criteriu"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbPartener As System.Windows.Forms.ComboBox
    Friend WithEvents cmbData As System.Windows.Forms.ComboBox
    Friend WithEvents txtProcentPret As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ckbDataExact As System.Windows.Forms.CheckBox
    Friend WithEvents ckbPartener As System.Windows.Forms.CheckBox
    Friend WithEvents ckbData As System.Windows.Forms.CheckBox
End Class
