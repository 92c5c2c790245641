<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBrowseInfo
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
        Me.tbcFiseTehnice = New System.Windows.Forms.TabControl
        Me.btnCloseRap = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'tbcFiseTehnice
        '
        Me.tbcFiseTehnice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcFiseTehnice.Location = New System.Drawing.Point(0, 0)
        Me.tbcFiseTehnice.Name = "tbcFiseTehnice"
        Me.tbcFiseTehnice.SelectedIndex = 0
        Me.tbcFiseTehnice.Size = New System.Drawing.Size(766, 490)
        Me.tbcFiseTehnice.TabIndex = 0
        '
        'btnCloseRap
        '
        Me.btnCloseRap.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCloseRap.BackColor = System.Drawing.SystemColors.Control
        Me.btnCloseRap.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnCloseRap.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnCloseRap.Location = New System.Drawing.Point(749, -2)
        Me.btnCloseRap.Name = "btnCloseRap"
        Me.btnCloseRap.Size = New System.Drawing.Size(17, 20)
        Me.btnCloseRap.TabIndex = 5
        Me.btnCloseRap.Text = "X"
        Me.btnCloseRap.UseVisualStyleBackColor = False
        '
        'frmBrowseInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(766, 490)
        Me.Controls.Add(Me.btnCloseRap)
        Me.Controls.Add(Me.tbcFiseTehnice)
        Me.Name = "frmBrowseInfo"
        Me.Text = "Browser"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tbcFiseTehnice As System.Windows.Forms.TabControl
    Friend WithEvents btnCloseRap As System.Windows.Forms.Button
End Class
