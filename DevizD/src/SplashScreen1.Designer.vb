<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashScreen1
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
        Me.lblTitlu = New System.Windows.Forms.Label()
        Me.lblVersiune = New System.Windows.Forms.Label()
        Me.lblPbar = New System.Windows.Forms.Label()
        Me.prbWinDoc = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'lblTitlu
        '
        Me.lblTitlu.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitlu.Location = New System.Drawing.Point(12, 30)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(396, 36)
        Me.lblTitlu.TabIndex = 0
        Me.lblTitlu.Text = "GarneTo"
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVersiune
        '
        Me.lblVersiune.Location = New System.Drawing.Point(12, 72)
        Me.lblVersiune.Name = "lblVersiune"
        Me.lblVersiune.Size = New System.Drawing.Size(396, 18)
        Me.lblVersiune.TabIndex = 1
        Me.lblVersiune.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPbar
        '
        Me.lblPbar.Location = New System.Drawing.Point(12, 130)
        Me.lblPbar.Name = "lblPbar"
        Me.lblPbar.Size = New System.Drawing.Size(396, 18)
        Me.lblPbar.TabIndex = 2
        '
        'prbWinDoc
        '
        Me.prbWinDoc.Location = New System.Drawing.Point(12, 152)
        Me.prbWinDoc.Name = "prbWinDoc"
        Me.prbWinDoc.Size = New System.Drawing.Size(396, 14)
        Me.prbWinDoc.TabIndex = 3
        '
        'SplashScreen1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(420, 180)
        Me.ControlBox = False
        Me.Controls.Add(Me.prbWinDoc)
        Me.Controls.Add(Me.lblPbar)
        Me.Controls.Add(Me.lblVersiune)
        Me.Controls.Add(Me.lblTitlu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SplashScreen1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
    Friend WithEvents lblVersiune As System.Windows.Forms.Label
    Friend WithEvents lblPbar As System.Windows.Forms.Label
    Friend WithEvents prbWinDoc As System.Windows.Forms.ProgressBar
End Class
