<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProgres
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProgres))
        Me.PanouGradient1 = New PanouGradient(Me.components)
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblMesaj = New System.Windows.Forms.Label
        Me.pbProgres = New System.Windows.Forms.ProgressBar
        Me.PanouGradient1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanouGradient1
        '
        Me.PanouGradient1.BackgroundImage = CType(resources.GetObject("PanouGradient1.BackgroundImage"), System.Drawing.Image)
        Me.PanouGradient1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanouGradient1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanouGradient1.Controls.Add(Me.btnCancel)
        Me.PanouGradient1.Controls.Add(Me.lblMesaj)
        Me.PanouGradient1.Controls.Add(Me.pbProgres)
        Me.PanouGradient1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanouGradient1.Location = New System.Drawing.Point(0, 0)
        Me.PanouGradient1.Name = "PanouGradient1"
        Me.PanouGradient1.PageEndColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.PanouGradient1.PageStartColor = System.Drawing.Color.White
        Me.PanouGradient1.Size = New System.Drawing.Size(639, 67)
        Me.PanouGradient1.TabIndex = 3
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(559, 10)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(70, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblMesaj
        '
        Me.lblMesaj.BackColor = System.Drawing.Color.Transparent
        Me.lblMesaj.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesaj.Location = New System.Drawing.Point(10, 44)
        Me.lblMesaj.Name = "lblMesaj"
        Me.lblMesaj.Size = New System.Drawing.Size(543, 13)
        Me.lblMesaj.TabIndex = 4
        '
        'pbProgres
        '
        Me.pbProgres.Location = New System.Drawing.Point(10, 10)
        Me.pbProgres.Name = "pbProgres"
        Me.pbProgres.Size = New System.Drawing.Size(543, 24)
        Me.pbProgres.TabIndex = 3
        '
        'frmProgres
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(639, 67)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanouGradient1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmProgres"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmProgres"
        Me.PanouGradient1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanouGradient1 As GarneTo.ConstructPM.PanouGradient
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblMesaj As System.Windows.Forms.Label
    Friend WithEvents pbProgres As System.Windows.Forms.ProgressBar
End Class
