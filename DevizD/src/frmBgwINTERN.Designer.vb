<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBgwIntern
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
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.lblProcentMare = New System.Windows.Forms.Label()
        Me.baraMica = New System.Windows.Forms.ProgressBar()
        Me.lblProcentMic = New System.Windows.Forms.Label()
        Me.baraMare = New System.Windows.Forms.ProgressBar()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.bgw = New System.ComponentModel.BackgroundWorker()
        Me.SuspendLayout()
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(13, 13)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(40, 13)
        Me.lblStatus.TabIndex = 0
        Me.lblStatus.Text = "Status:"
        '
        'lblProcentMare
        '
        Me.lblProcentMare.AutoSize = True
        Me.lblProcentMare.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblProcentMare.Location = New System.Drawing.Point(620, 97)
        Me.lblProcentMare.Name = "lblProcentMare"
        Me.lblProcentMare.Size = New System.Drawing.Size(16, 13)
        Me.lblProcentMare.TabIndex = 1
        Me.lblProcentMare.Text = "%"
        '
        'baraMica
        '
        Me.baraMica.Location = New System.Drawing.Point(19, 55)
        Me.baraMica.Name = "baraMica"
        Me.baraMica.Size = New System.Drawing.Size(595, 12)
        Me.baraMica.TabIndex = 2
        '
        'lblProcentMic
        '
        Me.lblProcentMic.AutoSize = True
        Me.lblProcentMic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblProcentMic.Location = New System.Drawing.Point(620, 55)
        Me.lblProcentMic.Name = "lblProcentMic"
        Me.lblProcentMic.Size = New System.Drawing.Size(16, 13)
        Me.lblProcentMic.TabIndex = 1
        Me.lblProcentMic.Text = "%"
        '
        'baraMare
        '
        Me.baraMare.Location = New System.Drawing.Point(19, 97)
        Me.baraMare.Name = "baraMare"
        Me.baraMare.Size = New System.Drawing.Size(595, 12)
        Me.baraMare.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.baraMare.TabIndex = 2
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Location = New System.Drawing.Point(16, 81)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(31, 13)
        Me.lblTotal.TabIndex = 0
        Me.lblTotal.Text = "Total"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(218, 115)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(222, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'bgw
        '
        Me.bgw.WorkerReportsProgress = True
        Me.bgw.WorkerSupportsCancellation = True
        '
        'frmBgwIntern
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(667, 148)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.baraMare)
        Me.Controls.Add(Me.baraMica)
        Me.Controls.Add(Me.lblProcentMic)
        Me.Controls.Add(Me.lblProcentMare)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.lblStatus)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBgwIntern"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Executa: "
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblProcentMare As System.Windows.Forms.Label
    Friend WithEvents baraMica As System.Windows.Forms.ProgressBar
    Friend WithEvents lblProcentMic As System.Windows.Forms.Label
    Friend WithEvents baraMare As System.Windows.Forms.ProgressBar
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents bgw As System.ComponentModel.BackgroundWorker
End Class
