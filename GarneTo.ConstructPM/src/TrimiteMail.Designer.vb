<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TrimiteMail
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblCatre = New System.Windows.Forms.Label
        Me.txtCatre = New System.Windows.Forms.TextBox
        Me.lblSubiect = New System.Windows.Forms.Label
        Me.txtSubiect = New System.Windows.Forms.TextBox
        Me.txtMesaj = New System.Windows.Forms.TextBox
        Me.btnTrimite = New System.Windows.Forms.Button
        Me.btnRenunta = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.lblCatre.Location = New System.Drawing.Point(12, 15)
        Me.lblCatre.Name = "lblCatre"
        Me.lblCatre.Size = New System.Drawing.Size(60, 16)
        Me.lblCatre.Text = "Catre:"
        Me.txtCatre.Location = New System.Drawing.Point(78, 12)
        Me.txtCatre.Name = "txtCatre"
        Me.txtCatre.Size = New System.Drawing.Size(394, 20)
        Me.txtCatre.TabIndex = 0
        Me.lblSubiect.Location = New System.Drawing.Point(12, 41)
        Me.lblSubiect.Name = "lblSubiect"
        Me.lblSubiect.Size = New System.Drawing.Size(60, 16)
        Me.lblSubiect.Text = "Subiect:"
        Me.txtSubiect.Location = New System.Drawing.Point(78, 38)
        Me.txtSubiect.Name = "txtSubiect"
        Me.txtSubiect.Size = New System.Drawing.Size(394, 20)
        Me.txtSubiect.TabIndex = 1
        Me.txtMesaj.Location = New System.Drawing.Point(12, 64)
        Me.txtMesaj.Multiline = True
        Me.txtMesaj.Name = "txtMesaj"
        Me.txtMesaj.Size = New System.Drawing.Size(460, 150)
        Me.txtMesaj.TabIndex = 2
        Me.btnTrimite.Location = New System.Drawing.Point(316, 222)
        Me.btnTrimite.Name = "btnTrimite"
        Me.btnTrimite.Size = New System.Drawing.Size(75, 23)
        Me.btnTrimite.TabIndex = 3
        Me.btnTrimite.Text = "Trimite"
        Me.btnRenunta.Location = New System.Drawing.Point(397, 222)
        Me.btnRenunta.Name = "btnRenunta"
        Me.btnRenunta.Size = New System.Drawing.Size(75, 23)
        Me.btnRenunta.TabIndex = 4
        Me.btnRenunta.Text = "Renunta"
        Me.CancelButton = Me.btnRenunta
        Me.ClientSize = New System.Drawing.Size(484, 257)
        Me.Controls.Add(Me.btnRenunta)
        Me.Controls.Add(Me.btnTrimite)
        Me.Controls.Add(Me.txtMesaj)
        Me.Controls.Add(Me.txtSubiect)
        Me.Controls.Add(Me.lblSubiect)
        Me.Controls.Add(Me.txtCatre)
        Me.Controls.Add(Me.lblCatre)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TrimiteMail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Trimite proiectul prin e-mail"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents lblCatre As System.Windows.Forms.Label
    Friend WithEvents txtCatre As System.Windows.Forms.TextBox
    Friend WithEvents lblSubiect As System.Windows.Forms.Label
    Friend WithEvents txtSubiect As System.Windows.Forms.TextBox
    Friend WithEvents txtMesaj As System.Windows.Forms.TextBox
    Friend WithEvents btnTrimite As System.Windows.Forms.Button
    Friend WithEvents btnRenunta As System.Windows.Forms.Button

End Class
