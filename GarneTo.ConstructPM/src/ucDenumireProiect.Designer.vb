''' <summary>
''' Wizard step 1: the project name, read by the wizard from tbDenumire.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ucDenumireProiect
    Inherits System.Windows.Forms.UserControl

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
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbDenumire = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Denumire proiect:"
        Me.tbDenumire.Location = New System.Drawing.Point(15, 35)
        Me.tbDenumire.Name = "tbDenumire"
        Me.tbDenumire.Size = New System.Drawing.Size(400, 20)
        Me.tbDenumire.TabIndex = 0
        Me.Controls.Add(Me.tbDenumire)
        Me.Controls.Add(Me.Label1)
        Me.Name = "ucDenumireProiect"
        Me.Size = New System.Drawing.Size(545, 348)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbDenumire As System.Windows.Forms.TextBox

End Class
