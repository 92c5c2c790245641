<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptiuniDeschidereDeviz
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptiuniDeschidereDeviz))
        Me.btnOK = New System.Windows.Forms.Button
        Me.rbDeschidereEditare = New System.Windows.Forms.RadioButton
        Me.rbtStergereEditare = New System.Windows.Forms.RadioButton
        Me.lblTitlu = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(478, 365)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(62, 23)
        Me.btnOK.TabIndex = 60
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'rbDeschidereEditare
        '
        Me.rbDeschidereEditare.Checked = True
        Me.rbDeschidereEditare.Location = New System.Drawing.Point(12, 122)
        Me.rbDeschidereEditare.Name = "rbDeschidereEditare"
        Me.rbDeschidereEditare.Size = New System.Drawing.Size(528, 117)
        Me.rbDeschidereEditare.TabIndex = 61
        Me.rbDeschidereEditare.TabStop = True
        Me.rbDeschidereEditare.Text = resources.GetString("rbDeschidereEditare.Text")
        Me.rbDeschidereEditare.UseVisualStyleBackColor = True
        '
        'rbtStergereEditare
        '
        Me.rbtStergereEditare.Location = New System.Drawing.Point(12, 243)
        Me.rbtStergereEditare.Name = "rbtStergereEditare"
        Me.rbtStergereEditare.Size = New System.Drawing.Size(528, 93)
        Me.rbtStergereEditare.TabIndex = 62
        Me.rbtStergereEditare.Text = "[NERECOMANDAT] Stergere editare si deschidere deviz de la momentul ultimei salva" & _
            "ri"
        Me.rbtStergereEditare.UseVisualStyleBackColor = True
        '
        'lblTitlu
        '
        Me.lblTitlu.Location = New System.Drawing.Point(12, 24)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(528, 73)
        Me.lblTitlu.TabIndex = 63
        Me.lblTitlu.Text = resources.GetString("lblTitlu.Text")
        '
        'frmOptiuniDeschidereDeviz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(552, 400)
        Me.Controls.Add(Me.lblTitlu)
        Me.Controls.Add(Me.rbtStergereEditare)
        Me.Controls.Add(Me.rbDeschidereEditare)
        Me.Controls.Add(Me.btnOK)
        Me.Name = "frmOptiuniDeschidereDeviz"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inchidere eronata deviz"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents rbDeschidereEditare As System.Windows.Forms.RadioButton
    Friend WithEvents rbtStergereEditare As System.Windows.Forms.RadioButton
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
End Class
