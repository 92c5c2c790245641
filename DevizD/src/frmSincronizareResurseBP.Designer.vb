<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSincronizareResurseBP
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
        Me.lblTitlu = New System.Windows.Forms.Label
        Me.grbIdentificareResurse = New System.Windows.Forms.GroupBox
        Me.rbtSimbolUM = New System.Windows.Forms.RadioButton
        Me.rbtSimbol = New System.Windows.Forms.RadioButton
        Me.rbtSimbolDenumireUM = New System.Windows.Forms.RadioButton
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.grbIdentificareResurse.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitlu
        '
        Me.lblTitlu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTitlu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitlu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitlu.Location = New System.Drawing.Point(0, 0)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(497, 58)
        Me.lblTitlu.TabIndex = 0
        Me.lblTitlu.Text = "lblTitlu"
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grbIdentificareResurse
        '
        Me.grbIdentificareResurse.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbIdentificareResurse.Controls.Add(Me.rbtSimbolUM)
        Me.grbIdentificareResurse.Controls.Add(Me.rbtSimbol)
        Me.grbIdentificareResurse.Controls.Add(Me.rbtSimbolDenumireUM)
        Me.grbIdentificareResurse.Location = New System.Drawing.Point(12, 70)
        Me.grbIdentificareResurse.Name = "grbIdentificareResurse"
        Me.grbIdentificareResurse.Size = New System.Drawing.Size(473, 125)
        Me.grbIdentificareResurse.TabIndex = 2
        Me.grbIdentificareResurse.TabStop = False
        Me.grbIdentificareResurse.Text = "Selectati modalitatea de identificare a resurselor"
        '
        'rbtSimbolUM
        '
        Me.rbtSimbolUM.AutoSize = True
        Me.rbtSimbolUM.Checked = True
        Me.rbtSimbolUM.Location = New System.Drawing.Point(28, 59)
        Me.rbtSimbolUM.Name = "rbtSimbolUM"
        Me.rbtSimbolUM.Size = New System.Drawing.Size(144, 17)
        Me.rbtSimbolUM.TabIndex = 2
        Me.rbtSimbolUM.TabStop = True
        Me.rbtSimbolUM.Text = "Simbol, UM (recomandat)"
        Me.rbtSimbolUM.UseVisualStyleBackColor = True
        '
        'rbtSimbol
        '
        Me.rbtSimbol.AutoSize = True
        Me.rbtSimbol.Location = New System.Drawing.Point(28, 90)
        Me.rbtSimbol.Name = "rbtSimbol"
        Me.rbtSimbol.Size = New System.Drawing.Size(56, 17)
        Me.rbtSimbol.TabIndex = 1
        Me.rbtSimbol.Text = "Simbol"
        Me.rbtSimbol.UseVisualStyleBackColor = True
        '
        'rbtSimbolDenumireUM
        '
        Me.rbtSimbolDenumireUM.AutoSize = True
        Me.rbtSimbolDenumireUM.Location = New System.Drawing.Point(28, 30)
        Me.rbtSimbolDenumireUM.Name = "rbtSimbolDenumireUM"
        Me.rbtSimbolDenumireUM.Size = New System.Drawing.Size(130, 17)
        Me.rbtSimbolDenumireUM.TabIndex = 0
        Me.rbtSimbolDenumireUM.Text = "Simbol, Denumire, UM"
        Me.rbtSimbolDenumireUM.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(316, 201)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(397, 201)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmSincronizareResurseBP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(497, 230)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.grbIdentificareResurse)
        Me.Controls.Add(Me.lblTitlu)
        Me.Name = "frmSincronizareResurseBP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sincronizare Resurse BP - Resurse Surse"
        Me.grbIdentificareResurse.ResumeLayout(False)
        Me.grbIdentificareResurse.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
    Friend WithEvents grbIdentificareResurse As System.Windows.Forms.GroupBox
    Friend WithEvents rbtSimbol As System.Windows.Forms.RadioButton
    Friend WithEvents rbtSimbolDenumireUM As System.Windows.Forms.RadioButton
    Friend WithEvents rbtSimbolUM As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
