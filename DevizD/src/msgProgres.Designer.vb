<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class msgProgres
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
        Me.lblTitlu = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblProgres = New System.Windows.Forms.Label
        Me.lblSursaSus = New System.Windows.Forms.Label
        Me.lblDestinatieSus = New System.Windows.Forms.Label
        Me.lblSursaJos = New System.Windows.Forms.Label
        Me.lblDestinatieJos = New System.Windows.Forms.Label
        Me.lstDate = New System.Windows.Forms.ListBox
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.SuspendLayout()
        '
        'lblTitlu
        '
        Me.lblTitlu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitlu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTitlu.Location = New System.Drawing.Point(12, 9)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(801, 69)
        Me.lblTitlu.TabIndex = 0
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(738, 394)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 42
        Me.btnCancel.Text = "Cancel"
        '
        'lblProgres
        '
        Me.lblProgres.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblProgres.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgres.Location = New System.Drawing.Point(12, 109)
        Me.lblProgres.Name = "lblProgres"
        Me.lblProgres.Size = New System.Drawing.Size(801, 13)
        Me.lblProgres.TabIndex = 41
        Me.lblProgres.Text = "    >    >    >    >    >    >    >    >    >    >    >    >    >    >    >    >"
        '
        'lblSursaSus
        '
        Me.lblSursaSus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSursaSus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSursaSus.Location = New System.Drawing.Point(12, 93)
        Me.lblSursaSus.Name = "lblSursaSus"
        Me.lblSursaSus.Size = New System.Drawing.Size(224, 24)
        Me.lblSursaSus.TabIndex = 40
        Me.lblSursaSus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDestinatieSus
        '
        Me.lblDestinatieSus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDestinatieSus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDestinatieSus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDestinatieSus.Location = New System.Drawing.Point(594, 93)
        Me.lblDestinatieSus.Name = "lblDestinatieSus"
        Me.lblDestinatieSus.Size = New System.Drawing.Size(219, 24)
        Me.lblDestinatieSus.TabIndex = 39
        Me.lblDestinatieSus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSursaJos
        '
        Me.lblSursaJos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSursaJos.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSursaJos.Location = New System.Drawing.Point(12, 117)
        Me.lblSursaJos.Name = "lblSursaJos"
        Me.lblSursaJos.Size = New System.Drawing.Size(224, 24)
        Me.lblSursaJos.TabIndex = 38
        Me.lblSursaJos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDestinatieJos
        '
        Me.lblDestinatieJos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDestinatieJos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDestinatieJos.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDestinatieJos.Location = New System.Drawing.Point(594, 117)
        Me.lblDestinatieJos.Name = "lblDestinatieJos"
        Me.lblDestinatieJos.Size = New System.Drawing.Size(219, 24)
        Me.lblDestinatieJos.TabIndex = 37
        Me.lblDestinatieJos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstDate
        '
        Me.lstDate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstDate.Location = New System.Drawing.Point(12, 153)
        Me.lstDate.Name = "lstDate"
        Me.lstDate.Size = New System.Drawing.Size(801, 264)
        Me.lstDate.TabIndex = 1
        '
        'msgProgres
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.SkyBlue
        Me.ClientSize = New System.Drawing.Size(825, 423)
        Me.Controls.Add(Me.lstDate)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblTitlu)
        Me.Controls.Add(Me.lblDestinatieSus)
        Me.Controls.Add(Me.lblDestinatieJos)
        Me.Controls.Add(Me.lblSursaSus)
        Me.Controls.Add(Me.lblSursaJos)
        Me.Controls.Add(Me.lblProgres)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(691, 449)
        Me.Name = "msgProgres"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
    Friend WithEvents lblProgres As System.Windows.Forms.Label
    Friend WithEvents lblSursaSus As System.Windows.Forms.Label
    Friend WithEvents lblDestinatieSus As System.Windows.Forms.Label
    Friend WithEvents lblSursaJos As System.Windows.Forms.Label
    Friend WithEvents lblDestinatieJos As System.Windows.Forms.Label
    Friend WithEvents lstDate As System.Windows.Forms.ListBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
End Class
