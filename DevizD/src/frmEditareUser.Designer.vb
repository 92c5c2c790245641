<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditareUser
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
        Me.components = New System.ComponentModel.Container()
        Me.lblUser = New System.Windows.Forms.Label()
        Me.tbUser = New System.Windows.Forms.TextBox()
        Me.lblParola = New System.Windows.Forms.Label()
        Me.tbParola = New System.Windows.Forms.TextBox()
        Me.lblConfirmare = New System.Windows.Forms.Label()
        Me.tbConfirmare = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.tbUser.Location = New System.Drawing.Point(120, 12)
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
        Me.tbParola.Location = New System.Drawing.Point(120, 38)
        Me.tbParola.Name = "tbParola"
        Me.tbParola.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbParola.Size = New System.Drawing.Size(170, 20)
        Me.tbParola.TabIndex = 3
        '
        'lblConfirmare
        '
        Me.lblConfirmare.AutoSize = True
        Me.lblConfirmare.Location = New System.Drawing.Point(12, 67)
        Me.lblConfirmare.Name = "lblConfirmare"
        Me.lblConfirmare.Size = New System.Drawing.Size(94, 13)
        Me.lblConfirmare.TabIndex = 4
        Me.lblConfirmare.Text = "Confirmare parola"
        '
        'tbConfirmare
        '
        Me.tbConfirmare.Location = New System.Drawing.Point(120, 64)
        Me.tbConfirmare.Name = "tbConfirmare"
        Me.tbConfirmare.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbConfirmare.Size = New System.Drawing.Size(170, 20)
        Me.tbConfirmare.TabIndex = 5
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(134, 96)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(215, 96)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Renunta"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'frmEditareUser
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(304, 131)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.tbConfirmare)
        Me.Controls.Add(Me.lblConfirmare)
        Me.Controls.Add(Me.tbParola)
        Me.Controls.Add(Me.lblParola)
        Me.Controls.Add(Me.tbUser)
        Me.Controls.Add(Me.lblUser)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEditareUser"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Utilizator SQL"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents tbUser As System.Windows.Forms.TextBox
    Friend WithEvents lblParola As System.Windows.Forms.Label
    Friend WithEvents tbParola As System.Windows.Forms.TextBox
    Friend WithEvents lblConfirmare As System.Windows.Forms.Label
    Friend WithEvents tbConfirmare As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
End Class
