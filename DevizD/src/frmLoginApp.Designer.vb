<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLoginApp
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
        Me.lblUser = New System.Windows.Forms.Label()
        Me.tbUser = New System.Windows.Forms.TextBox()
        Me.lblParola = New System.Windows.Forms.Label()
        Me.tbParola = New System.Windows.Forms.TextBox()
        Me.lblMesaj = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnRenunta = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblUser
        '
        Me.lblUser.AutoSize = True
        Me.lblUser.Location = New System.Drawing.Point(12, 15)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(84, 13)
        Me.lblUser.TabIndex = 0
        Me.lblUser.Text = "Nume utilizator"
        '
        'tbUser
        '
        Me.tbUser.Location = New System.Drawing.Point(110, 12)
        Me.tbUser.Name = "tbUser"
        Me.tbUser.Size = New System.Drawing.Size(170, 20)
        Me.tbUser.TabIndex = 1
        '
        'lblParola
        '
        Me.lblParola.AutoSize = True
        Me.lblParola.Location = New System.Drawing.Point(12, 41)
        Me.lblParola.Name = "lblParola"
        Me.lblParola.Size = New System.Drawing.Size(37, 13)
        Me.lblParola.TabIndex = 2
        Me.lblParola.Text = "Parola"
        '
        'tbParola
        '
        Me.tbParola.Location = New System.Drawing.Point(110, 38)
        Me.tbParola.Name = "tbParola"
        Me.tbParola.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbParola.Size = New System.Drawing.Size(170, 20)
        Me.tbParola.TabIndex = 3
        '
        'lblMesaj
        '
        Me.lblMesaj.ForeColor = System.Drawing.Color.Red
        Me.lblMesaj.Location = New System.Drawing.Point(12, 64)
        Me.lblMesaj.Name = "lblMesaj"
        Me.lblMesaj.Size = New System.Drawing.Size(268, 18)
        Me.lblMesaj.TabIndex = 4
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(124, 88)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnRenunta
        '
        Me.btnRenunta.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnRenunta.Location = New System.Drawing.Point(205, 88)
        Me.btnRenunta.Name = "btnRenunta"
        Me.btnRenunta.Size = New System.Drawing.Size(75, 23)
        Me.btnRenunta.TabIndex = 6
        Me.btnRenunta.Text = "Renunta"
        Me.btnRenunta.UseVisualStyleBackColor = True
        '
        'frmLoginApp
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnRenunta
        Me.ClientSize = New System.Drawing.Size(292, 123)
        Me.Controls.Add(Me.btnRenunta)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblMesaj)
        Me.Controls.Add(Me.tbParola)
        Me.Controls.Add(Me.lblParola)
        Me.Controls.Add(Me.tbUser)
        Me.Controls.Add(Me.lblUser)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLoginApp"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Autentificare"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents tbUser As System.Windows.Forms.TextBox
    Friend WithEvents lblParola As System.Windows.Forms.Label
    Friend WithEvents tbParola As System.Windows.Forms.TextBox
    Friend WithEvents lblMesaj As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnRenunta As System.Windows.Forms.Button
End Class
