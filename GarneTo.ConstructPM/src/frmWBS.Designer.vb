<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWBS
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
        Me.dgvWBS = New System.Windows.Forms.DataGridView
        Me.pnlButoane = New System.Windows.Forms.Panel
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnRenunta = New System.Windows.Forms.Button
        CType(Me.dgvWBS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButoane.SuspendLayout()
        Me.SuspendLayout()
        Me.dgvWBS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvWBS.Name = "dgvWBS"
        Me.dgvWBS.TabIndex = 0
        Me.pnlButoane.Controls.Add(Me.btnRenunta)
        Me.pnlButoane.Controls.Add(Me.btnOK)
        Me.pnlButoane.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButoane.Name = "pnlButoane"
        Me.pnlButoane.Size = New System.Drawing.Size(384, 36)
        Me.btnOK.Location = New System.Drawing.Point(216, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnRenunta.Location = New System.Drawing.Point(297, 6)
        Me.btnRenunta.Name = "btnRenunta"
        Me.btnRenunta.Size = New System.Drawing.Size(75, 23)
        Me.btnRenunta.TabIndex = 2
        Me.btnRenunta.Text = "Renunta"
        Me.ClientSize = New System.Drawing.Size(384, 262)
        Me.Controls.Add(Me.dgvWBS)
        Me.Controls.Add(Me.pnlButoane)
        Me.Name = "frmWBS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Coduri WBS"
        CType(Me.dgvWBS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButoane.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents dgvWBS As System.Windows.Forms.DataGridView
    Friend WithEvents pnlButoane As System.Windows.Forms.Panel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnRenunta As System.Windows.Forms.Button

End Class
