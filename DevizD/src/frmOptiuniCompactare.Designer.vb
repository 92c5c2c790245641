<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptiuniCompactare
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
        Me.lblTitlu = New System.Windows.Forms.Label()
        Me.grbOptiuni = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.ckbStergereMinus666 = New System.Windows.Forms.CheckBox()
        Me.ckbStergereIstoricEdDev = New System.Windows.Forms.CheckBox()
        Me.lblDetaliiStructuri666 = New System.Windows.Forms.Label()
        Me.lblDetaliiIstoricEdDev = New System.Windows.Forms.Label()
        Me.grbOptiuni.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitlu
        '
        Me.lblTitlu.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblTitlu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTitlu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitlu.Location = New System.Drawing.Point(0, 0)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(619, 71)
        Me.lblTitlu.TabIndex = 0
        Me.lblTitlu.Text = "               Alegeti tipurile de informatii la care vreti sa renuntati definit" & _
            "iv. Se recomanda eliminarea acestor informatii redundante atunci cand baza de da" & _
            "te are o dimensiune mai mare de 1,5 GB"
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grbOptiuni
        '
        Me.grbOptiuni.Controls.Add(Me.lblDetaliiIstoricEdDev)
        Me.grbOptiuni.Controls.Add(Me.lblDetaliiStructuri666)
        Me.grbOptiuni.Controls.Add(Me.ckbStergereIstoricEdDev)
        Me.grbOptiuni.Controls.Add(Me.ckbStergereMinus666)
        Me.grbOptiuni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grbOptiuni.Location = New System.Drawing.Point(0, 71)
        Me.grbOptiuni.Name = "grbOptiuni"
        Me.grbOptiuni.Size = New System.Drawing.Size(619, 215)
        Me.grbOptiuni.TabIndex = 1
        Me.grbOptiuni.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 286)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(619, 40)
        Me.Panel1.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(532, 8)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'ckbStergereMinus666
        '
        Me.ckbStergereMinus666.AutoSize = True
        Me.ckbStergereMinus666.Checked = True
        Me.ckbStergereMinus666.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbStergereMinus666.Location = New System.Drawing.Point(12, 19)
        Me.ckbStergereMinus666.Name = "ckbStergereMinus666"
        Me.ckbStergereMinus666.Size = New System.Drawing.Size(239, 17)
        Me.ckbStergereMinus666.TabIndex = 0
        Me.ckbStergereMinus666.Text = "Eliminare structuri sterse din <<Recycle bin>>"
        Me.ckbStergereMinus666.UseVisualStyleBackColor = True
        '
        'ckbStergereIstoricEdDev
        '
        Me.ckbStergereIstoricEdDev.AutoSize = True
        Me.ckbStergereIstoricEdDev.Location = New System.Drawing.Point(12, 119)
        Me.ckbStergereIstoricEdDev.Name = "ckbStergereIstoricEdDev"
        Me.ckbStergereIstoricEdDev.Size = New System.Drawing.Size(161, 17)
        Me.ckbStergereIstoricEdDev.TabIndex = 1
        Me.ckbStergereIstoricEdDev.Text = "Stergere istoric editari devize"
        Me.ckbStergereIstoricEdDev.UseVisualStyleBackColor = True
        '
        'lblDetaliiStructuri666
        '
        Me.lblDetaliiStructuri666.BackColor = System.Drawing.Color.White
        Me.lblDetaliiStructuri666.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDetaliiStructuri666.Location = New System.Drawing.Point(12, 39)
        Me.lblDetaliiStructuri666.Name = "lblDetaliiStructuri666"
        Me.lblDetaliiStructuri666.Size = New System.Drawing.Size(595, 52)
        Me.lblDetaliiStructuri666.TabIndex = 2
        Me.lblDetaliiStructuri666.Text = "..."
        '
        'lblDetaliiIstoricEdDev
        '
        Me.lblDetaliiIstoricEdDev.BackColor = System.Drawing.Color.White
        Me.lblDetaliiIstoricEdDev.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDetaliiIstoricEdDev.Location = New System.Drawing.Point(12, 139)
        Me.lblDetaliiIstoricEdDev.Name = "lblDetaliiIstoricEdDev"
        Me.lblDetaliiIstoricEdDev.Size = New System.Drawing.Size(595, 52)
        Me.lblDetaliiIstoricEdDev.TabIndex = 3
        Me.lblDetaliiIstoricEdDev.Text = "..."
        '
        'frmOptiuniCompactare
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(619, 326)
        Me.Controls.Add(Me.grbOptiuni)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblTitlu)
        Me.Name = "frmOptiuniCompactare"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Optiuni compactare"
        Me.grbOptiuni.ResumeLayout(False)
        Me.grbOptiuni.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
    Friend WithEvents grbOptiuni As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblDetaliiIstoricEdDev As System.Windows.Forms.Label
    Friend WithEvents lblDetaliiStructuri666 As System.Windows.Forms.Label
    Friend WithEvents ckbStergereIstoricEdDev As System.Windows.Forms.CheckBox
    Friend WithEvents ckbStergereMinus666 As System.Windows.Forms.CheckBox
End Class
