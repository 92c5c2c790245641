Imports System.Windows.Forms

Partial Class msgErr

    Inherits System.Windows.Forms.Form
    Private components As System.ComponentModel.IContainer
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents txtErr As System.Windows.Forms.RichTextBox
    Friend WithEvents lblDenumire As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtErr = New System.Windows.Forms.RichTextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.lblDenumire = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txtErr
        '
        Me.txtErr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtErr.Location = New System.Drawing.Point(8, 56)
        Me.txtErr.Name = "txtErr"
        Me.txtErr.ReadOnly = True
        Me.txtErr.Size = New System.Drawing.Size(464, 208)
        Me.txtErr.TabIndex = 0
        Me.txtErr.Text = "Update esuat -> luati legatura cu baza"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(320, 272)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'lblDenumire
        '
        Me.lblDenumire.BackColor = System.Drawing.Color.LightGray
        Me.lblDenumire.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDenumire.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDenumire.ForeColor = System.Drawing.Color.Black
        Me.lblDenumire.Location = New System.Drawing.Point(8, 8)
        Me.lblDenumire.Name = "lblDenumire"
        Me.lblDenumire.Size = New System.Drawing.Size(464, 40)
        Me.lblDenumire.TabIndex = 2
        Me.lblDenumire.Text = "Eroare nr 14"
        Me.lblDenumire.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(400, 272)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        '
        'msgErr
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(480, 298)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblDenumire)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtErr)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "msgErr"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "..."
        Me.ResumeLayout(False)

    End Sub

End Class
