<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIndexarePreturi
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
        Me.lblDomeniu = New System.Windows.Forms.Label()
        Me.lblProcent = New System.Windows.Forms.Label()
        Me.nudProcent = New System.Windows.Forms.NumericUpDown()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnRenunta = New System.Windows.Forms.Button()
        CType(Me.nudProcent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblDomeniu
        '
        Me.lblDomeniu.Location = New System.Drawing.Point(12, 12)
        Me.lblDomeniu.Name = "lblDomeniu"
        Me.lblDomeniu.Size = New System.Drawing.Size(300, 18)
        Me.lblDomeniu.TabIndex = 0
        '
        'lblProcent
        '
        Me.lblProcent.AutoSize = True
        Me.lblProcent.Location = New System.Drawing.Point(12, 42)
        Me.lblProcent.Name = "lblProcent"
        Me.lblProcent.Size = New System.Drawing.Size(111, 13)
        Me.lblProcent.TabIndex = 1
        Me.lblProcent.Text = "Procent de indexare %"
        '
        'nudProcent
        '
        Me.nudProcent.DecimalPlaces = 2
        Me.nudProcent.Location = New System.Drawing.Point(150, 40)
        Me.nudProcent.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudProcent.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudProcent.Name = "nudProcent"
        Me.nudProcent.Size = New System.Drawing.Size(90, 20)
        Me.nudProcent.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(156, 74)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnRenunta
        '
        Me.btnRenunta.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnRenunta.Location = New System.Drawing.Point(237, 74)
        Me.btnRenunta.Name = "btnRenunta"
        Me.btnRenunta.Size = New System.Drawing.Size(75, 23)
        Me.btnRenunta.TabIndex = 4
        Me.btnRenunta.Text = "Renunta"
        Me.btnRenunta.UseVisualStyleBackColor = True
        '
        'frmIndexarePreturi
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnRenunta
        Me.ClientSize = New System.Drawing.Size(324, 109)
        Me.Controls.Add(Me.btnRenunta)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.nudProcent)
        Me.Controls.Add(Me.lblProcent)
        Me.Controls.Add(Me.lblDomeniu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIndexarePreturi"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Indexare preturi"
        CType(Me.nudProcent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblDomeniu As System.Windows.Forms.Label
    Friend WithEvents lblProcent As System.Windows.Forms.Label
    Friend WithEvents nudProcent As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnRenunta As System.Windows.Forms.Button
End Class
