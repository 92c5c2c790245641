<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class msgProgresSimplu
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblEveniment = New System.Windows.Forms.Label
        Me.pgbStadiu = New System.Windows.Forms.ProgressBar
        Me.SuspendLayout()
        '
        'lblEveniment
        '
        Me.lblEveniment.AutoSize = True
        Me.lblEveniment.Location = New System.Drawing.Point(12, 17)
        Me.lblEveniment.Name = "lblEveniment"
        Me.lblEveniment.Size = New System.Drawing.Size(67, 13)
        Me.lblEveniment.TabIndex = 0
        Me.lblEveniment.Text = "lblEveniment"
        '
        'pgbStadiu
        '
        Me.pgbStadiu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pgbStadiu.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pgbStadiu.Location = New System.Drawing.Point(15, 62)
        Me.pgbStadiu.Name = "pgbStadiu"
        Me.pgbStadiu.Size = New System.Drawing.Size(443, 23)
        Me.pgbStadiu.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pgbStadiu.TabIndex = 1
        '
        'msgProgresSimplu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SkyBlue
        Me.ClientSize = New System.Drawing.Size(474, 97)
        Me.ControlBox = False
        Me.Controls.Add(Me.pgbStadiu)
        Me.Controls.Add(Me.lblEveniment)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "msgProgresSimplu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operatie in desfasurare..."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblEveniment As System.Windows.Forms.Label
    Friend WithEvents pgbStadiu As System.Windows.Forms.ProgressBar
End Class
