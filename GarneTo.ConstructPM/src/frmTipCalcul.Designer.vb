<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTipCalcul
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
        Me.lblMesaj = New System.Windows.Forms.Label
        Me.btnDa = New System.Windows.Forms.Button
        Me.btnNu = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.lblMesaj.Location = New System.Drawing.Point(12, 12)
        Me.lblMesaj.Name = "lblMesaj"
        Me.lblMesaj.Size = New System.Drawing.Size(360, 48)
        Me.lblMesaj.Text = "Activitatea este calculata prin norme. Pentru a o modifica direct, tipul de calcul devine neutru. Continuati?"
        Me.btnDa.Location = New System.Drawing.Point(216, 70)
        Me.btnDa.Name = "btnDa"
        Me.btnDa.Size = New System.Drawing.Size(75, 23)
        Me.btnDa.TabIndex = 0
        Me.btnDa.Text = "Da"
        Me.btnNu.Location = New System.Drawing.Point(297, 70)
        Me.btnNu.Name = "btnNu"
        Me.btnNu.Size = New System.Drawing.Size(75, 23)
        Me.btnNu.TabIndex = 1
        Me.btnNu.Text = "Nu"
        Me.AcceptButton = Me.btnDa
        Me.CancelButton = Me.btnNu
        Me.ClientSize = New System.Drawing.Size(384, 105)
        Me.Controls.Add(Me.btnNu)
        Me.Controls.Add(Me.btnDa)
        Me.Controls.Add(Me.lblMesaj)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTipCalcul"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tip calcul"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lblMesaj As System.Windows.Forms.Label
    Friend WithEvents btnDa As System.Windows.Forms.Button
    Friend WithEvents btnNu As System.Windows.Forms.Button

End Class
