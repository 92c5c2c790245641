<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEroriBackupAuto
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
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.tcJurnale = New System.Windows.Forms.TabControl()
        Me.btnReincarca = New System.Windows.Forms.Button()
        Me.btnInchide = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblInfo
        '
        Me.lblInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInfo.Location = New System.Drawing.Point(12, 9)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(560, 18)
        Me.lblInfo.TabIndex = 0
        '
        'tcJurnale
        '
        Me.tcJurnale.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tcJurnale.Location = New System.Drawing.Point(12, 30)
        Me.tcJurnale.Name = "tcJurnale"
        Me.tcJurnale.SelectedIndex = 0
        Me.tcJurnale.Size = New System.Drawing.Size(560, 290)
        Me.tcJurnale.TabIndex = 1
        '
        'btnReincarca
        '
        Me.btnReincarca.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReincarca.Location = New System.Drawing.Point(416, 326)
        Me.btnReincarca.Name = "btnReincarca"
        Me.btnReincarca.Size = New System.Drawing.Size(75, 23)
        Me.btnReincarca.TabIndex = 2
        Me.btnReincarca.Text = "Reincarca"
        Me.btnReincarca.UseVisualStyleBackColor = True
        '
        'btnInchide
        '
        Me.btnInchide.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInchide.Location = New System.Drawing.Point(497, 326)
        Me.btnInchide.Name = "btnInchide"
        Me.btnInchide.Size = New System.Drawing.Size(75, 23)
        Me.btnInchide.TabIndex = 3
        Me.btnInchide.Text = "Inchide"
        Me.btnInchide.UseVisualStyleBackColor = True
        '
        'frmEroriBackupAuto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 361)
        Me.Controls.Add(Me.btnInchide)
        Me.Controls.Add(Me.btnReincarca)
        Me.Controls.Add(Me.tcJurnale)
        Me.Controls.Add(Me.lblInfo)
        Me.Name = "frmEroriBackupAuto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Erori salvare automata"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents tcJurnale As System.Windows.Forms.TabControl
    Friend WithEvents btnReincarca As System.Windows.Forms.Button
    Friend WithEvents btnInchide As System.Windows.Forms.Button
End Class
