<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class msgTipDepasire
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
        Me.ckbDefault = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblMesaj = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.pan1 = New System.Windows.Forms.Panel
        Me.rbtIgnor = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.rbtComplet = New System.Windows.Forms.RadioButton
        Me.rbtAdaugare = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.rbtDepasire = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.pan1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ckbDefault
        '
        Me.ckbDefault.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ckbDefault.AutoSize = True
        Me.ckbDefault.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ckbDefault.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbDefault.Location = New System.Drawing.Point(12, 295)
        Me.ckbDefault.Name = "ckbDefault"
        Me.ckbDefault.Size = New System.Drawing.Size(138, 19)
        Me.ckbDefault.TabIndex = 81
        Me.ckbDefault.Text = "   Optiune permanenta"
        Me.ckbDefault.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblMesaj)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(520, 156)
        Me.Panel1.TabIndex = 79
        '
        'lblMesaj
        '
        Me.lblMesaj.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMesaj.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesaj.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMesaj.Location = New System.Drawing.Point(0, 0)
        Me.lblMesaj.Name = "lblMesaj"
        Me.lblMesaj.Size = New System.Drawing.Size(518, 154)
        Me.lblMesaj.TabIndex = 56
        Me.lblMesaj.Text = "             Cantitatea pe care doriti sa o realizati este mai mare decat cantita" & _
            "tea ramasa de realizat. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ce doriti sa faceti in aceasta sit" & _
            "uatie?"
        Me.lblMesaj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(457, 295)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 77
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(376, 295)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 78
        Me.btnOK.TabStop = False
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'pan1
        '
        Me.pan1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pan1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan1.Controls.Add(Me.rbtIgnor)
        Me.pan1.Controls.Add(Me.Label3)
        Me.pan1.Controls.Add(Me.rbtComplet)
        Me.pan1.Controls.Add(Me.rbtAdaugare)
        Me.pan1.Controls.Add(Me.Label6)
        Me.pan1.Controls.Add(Me.Label1)
        Me.pan1.Controls.Add(Me.rbtDepasire)
        Me.pan1.Controls.Add(Me.Label2)
        Me.pan1.Location = New System.Drawing.Point(12, 174)
        Me.pan1.Name = "pan1"
        Me.pan1.Size = New System.Drawing.Size(520, 115)
        Me.pan1.TabIndex = 80
        '
        'rbtIgnor
        '
        Me.rbtIgnor.AutoSize = True
        Me.rbtIgnor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtIgnor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtIgnor.Location = New System.Drawing.Point(144, 81)
        Me.rbtIgnor.Name = "rbtIgnor"
        Me.rbtIgnor.Size = New System.Drawing.Size(227, 19)
        Me.rbtIgnor.TabIndex = 67
        Me.rbtIgnor.Text = "     Renunta la aceasta cantitate realizata"
        Me.rbtIgnor.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 21)
        Me.Label3.TabIndex = 68
        Me.Label3.Text = "Renunt"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbtComplet
        '
        Me.rbtComplet.AutoSize = True
        Me.rbtComplet.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtComplet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtComplet.Location = New System.Drawing.Point(144, 33)
        Me.rbtComplet.Name = "rbtComplet"
        Me.rbtComplet.Size = New System.Drawing.Size(347, 19)
        Me.rbtComplet.TabIndex = 63
        Me.rbtComplet.Text = "     Setare cantitate realizata astfel incat restul de resursa sa fie 0"
        Me.rbtComplet.UseVisualStyleBackColor = False
        '
        'rbtAdaugare
        '
        Me.rbtAdaugare.AutoSize = True
        Me.rbtAdaugare.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtAdaugare.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtAdaugare.Location = New System.Drawing.Point(144, 8)
        Me.rbtAdaugare.Name = "rbtAdaugare"
        Me.rbtAdaugare.Size = New System.Drawing.Size(365, 19)
        Me.rbtAdaugare.TabIndex = 60
        Me.rbtAdaugare.Text = "     Realizare completa si surplusul se transforma in nota de adaugare"
        Me.rbtAdaugare.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 21)
        Me.Label6.TabIndex = 64
        Me.Label6.Text = "Adaugare"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 21)
        Me.Label1.TabIndex = 65
        Me.Label1.Text = "Depasire"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbtDepasire
        '
        Me.rbtDepasire.AutoSize = True
        Me.rbtDepasire.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtDepasire.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtDepasire.Location = New System.Drawing.Point(144, 57)
        Me.rbtDepasire.Name = "rbtDepasire"
        Me.rbtDepasire.Size = New System.Drawing.Size(377, 19)
        Me.rbtDepasire.TabIndex = 62
        Me.rbtDepasire.Text = "     Setare catitate realizata chiar daca se depaseste  cantitatea ofertata"
        Me.rbtDepasire.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 21)
        Me.Label2.TabIndex = 66
        Me.Label2.Text = "Complet"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'msgTipDepasire
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(544, 323)
        Me.Controls.Add(Me.pan1)
        Me.Controls.Add(Me.ckbDefault)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "msgTipDepasire"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Depasire Ofertat"
        Me.Panel1.ResumeLayout(False)
        Me.pan1.ResumeLayout(False)
        Me.pan1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents ckbDefault As System.Windows.Forms.CheckBox
    Private WithEvents Panel1 As System.Windows.Forms.Panel
    Private WithEvents lblMesaj As System.Windows.Forms.Label
    Private WithEvents btnCancel As System.Windows.Forms.Button
    Private WithEvents btnOK As System.Windows.Forms.Button
    Private WithEvents pan1 As System.Windows.Forms.Panel
    Private WithEvents rbtIgnor As System.Windows.Forms.RadioButton
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents rbtComplet As System.Windows.Forms.RadioButton
    Private WithEvents rbtAdaugare As System.Windows.Forms.RadioButton
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents rbtDepasire As System.Windows.Forms.RadioButton
    Private WithEvents Label2 As System.Windows.Forms.Label
End Class
