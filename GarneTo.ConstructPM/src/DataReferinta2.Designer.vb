<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataReferinta2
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
        Me.lblData1 = New System.Windows.Forms.Label
        Me.dtpData1 = New System.Windows.Forms.DateTimePicker
        Me.lblData2 = New System.Windows.Forms.Label
        Me.dtpData2 = New System.Windows.Forms.DateTimePicker
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnRenunta = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.lblData1.Location = New System.Drawing.Point(12, 12)
        Me.lblData1.Name = "lblData1"
        Me.lblData1.Size = New System.Drawing.Size(260, 16)
        Me.dtpData1.Location = New System.Drawing.Point(12, 30)
        Me.dtpData1.Name = "dtpData1"
        Me.dtpData1.Size = New System.Drawing.Size(260, 20)
        Me.dtpData1.TabIndex = 0
        Me.lblData2.Location = New System.Drawing.Point(12, 60)
        Me.lblData2.Name = "lblData2"
        Me.lblData2.Size = New System.Drawing.Size(260, 16)
        Me.dtpData2.Location = New System.Drawing.Point(12, 78)
        Me.dtpData2.Name = "dtpData2"
        Me.dtpData2.Size = New System.Drawing.Size(260, 20)
        Me.dtpData2.TabIndex = 1
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(116, 112)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnRenunta.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnRenunta.Location = New System.Drawing.Point(197, 112)
        Me.btnRenunta.Name = "btnRenunta"
        Me.btnRenunta.Size = New System.Drawing.Size(75, 23)
        Me.btnRenunta.TabIndex = 3
        Me.btnRenunta.Text = "Renunta"
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnRenunta
        Me.ClientSize = New System.Drawing.Size(284, 147)
        Me.Controls.Add(Me.btnRenunta)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.dtpData2)
        Me.Controls.Add(Me.lblData2)
        Me.Controls.Add(Me.dtpData1)
        Me.Controls.Add(Me.lblData1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DataReferinta2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Interval"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lblData1 As System.Windows.Forms.Label
    Friend WithEvents dtpData1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblData2 As System.Windows.Forms.Label
    Friend WithEvents dtpData2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnRenunta As System.Windows.Forms.Button

End Class
