<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectieDevEchip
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectieDevEchip))
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkAfiseazaDevizeAtasate = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.trvSelectie = New GarneTo.DataSourceComponents.Investitii_DataSourceTreeview()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rbtValMaterial = New System.Windows.Forms.RadioButton()
        Me.rbtnValManopera = New System.Windows.Forms.RadioButton()
        Me.rbtnValUtilaj = New System.Windows.Forms.RadioButton()
        Me.rbtnTransport = New System.Windows.Forms.RadioButton()
        Me.rbtnValCheltuieliIndirecte = New System.Windows.Forms.RadioButton()
        Me.rbtnValMaterialBeneficiar = New System.Windows.Forms.RadioButton()
        Me.rbtnValTotal = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(168, 17)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 50
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkAfiseazaDevizeAtasate)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.trvSelectie)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(345, 610)
        Me.Panel1.TabIndex = 2
        '
        'chkAfiseazaDevizeAtasate
        '
        Me.chkAfiseazaDevizeAtasate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAfiseazaDevizeAtasate.AutoSize = True
        Me.chkAfiseazaDevizeAtasate.Location = New System.Drawing.Point(168, 535)
        Me.chkAfiseazaDevizeAtasate.Name = "chkAfiseazaDevizeAtasate"
        Me.chkAfiseazaDevizeAtasate.Size = New System.Drawing.Size(161, 17)
        Me.chkAfiseazaDevizeAtasate.TabIndex = 2
        Me.chkAfiseazaDevizeAtasate.Text = "Afiseaza devize deja atasate"
        Me.chkAfiseazaDevizeAtasate.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 45)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Selectati ce valori vor fi " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "preluate din devizele " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selectate."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'trvSelectie
        '
        Me.trvSelectie.AfiseazaPozitieConcatenat = False
        Me.trvSelectie.AfiseazaSimbol = False
        Me.trvSelectie.AfiseazaWBS = False
        Me.trvSelectie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trvSelectie.AutoCheckFii = False
        Me.trvSelectie.BackColor = System.Drawing.SystemColors.Control
        Me.trvSelectie.CheckBoxes = True
        Me.trvSelectie.codParinteTop = CType(0, Long)
        Me.trvSelectie.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.trvSelectie.ImageIndex = 0
        Me.trvSelectie.Indent = 20
        Me.trvSelectie.ItemHeight = 25
        Me.trvSelectie.Location = New System.Drawing.Point(12, 57)
        Me.trvSelectie.Name = "trvSelectie"
        Me.trvSelectie.OrdonareNoduriInParinte = Nothing
        Me.trvSelectie.PierdeSelectiaLaClick = False
        Me.trvSelectie.SelectedDataSourceNode = Nothing
        Me.trvSelectie.SelectedImageIndex = 0
        Me.trvSelectie.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvSelectie.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvSelectie.SelectedNodeKeepsNodeIcon = False
        Me.trvSelectie.SelectNodeAfterEdit = True
        Me.trvSelectie.SelectNodeOnMouseDown = False
        Me.trvSelectie.Size = New System.Drawing.Size(321, 472)
        Me.trvSelectie.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnOK)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 558)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(345, 52)
        Me.Panel2.TabIndex = 3
        '
        'rbtValMaterial
        '
        Me.rbtValMaterial.AutoSize = True
        Me.rbtValMaterial.Location = New System.Drawing.Point(42, 53)
        Me.rbtValMaterial.Name = "rbtValMaterial"
        Me.rbtValMaterial.Size = New System.Drawing.Size(62, 17)
        Me.rbtValMaterial.TabIndex = 0
        Me.rbtValMaterial.Text = "Material"
        Me.rbtValMaterial.UseVisualStyleBackColor = True
        '
        'rbtnValManopera
        '
        Me.rbtnValManopera.AutoSize = True
        Me.rbtnValManopera.Location = New System.Drawing.Point(42, 84)
        Me.rbtnValManopera.Name = "rbtnValManopera"
        Me.rbtnValManopera.Size = New System.Drawing.Size(73, 17)
        Me.rbtnValManopera.TabIndex = 1
        Me.rbtnValManopera.Text = "Manopera"
        Me.rbtnValManopera.UseVisualStyleBackColor = True
        '
        'rbtnValUtilaj
        '
        Me.rbtnValUtilaj.AutoSize = True
        Me.rbtnValUtilaj.Location = New System.Drawing.Point(42, 115)
        Me.rbtnValUtilaj.Name = "rbtnValUtilaj"
        Me.rbtnValUtilaj.Size = New System.Drawing.Size(48, 17)
        Me.rbtnValUtilaj.TabIndex = 2
        Me.rbtnValUtilaj.Text = "Utilaj"
        Me.rbtnValUtilaj.UseVisualStyleBackColor = True
        '
        'rbtnTransport
        '
        Me.rbtnTransport.AutoSize = True
        Me.rbtnTransport.Location = New System.Drawing.Point(42, 146)
        Me.rbtnTransport.Name = "rbtnTransport"
        Me.rbtnTransport.Size = New System.Drawing.Size(70, 17)
        Me.rbtnTransport.TabIndex = 3
        Me.rbtnTransport.Text = "Transport"
        Me.rbtnTransport.UseVisualStyleBackColor = True
        '
        'rbtnValCheltuieliIndirecte
        '
        Me.rbtnValCheltuieliIndirecte.AutoSize = True
        Me.rbtnValCheltuieliIndirecte.Location = New System.Drawing.Point(42, 177)
        Me.rbtnValCheltuieliIndirecte.Name = "rbtnValCheltuieliIndirecte"
        Me.rbtnValCheltuieliIndirecte.Size = New System.Drawing.Size(110, 17)
        Me.rbtnValCheltuieliIndirecte.TabIndex = 4
        Me.rbtnValCheltuieliIndirecte.Text = "Cheltuieli indirecte"
        Me.rbtnValCheltuieliIndirecte.UseVisualStyleBackColor = True
        '
        'rbtnValMaterialBeneficiar
        '
        Me.rbtnValMaterialBeneficiar.AutoSize = True
        Me.rbtnValMaterialBeneficiar.Location = New System.Drawing.Point(42, 208)
        Me.rbtnValMaterialBeneficiar.Name = "rbtnValMaterialBeneficiar"
        Me.rbtnValMaterialBeneficiar.Size = New System.Drawing.Size(111, 17)
        Me.rbtnValMaterialBeneficiar.TabIndex = 5
        Me.rbtnValMaterialBeneficiar.Text = "Material beneficiar"
        Me.rbtnValMaterialBeneficiar.UseVisualStyleBackColor = True
        '
        'rbtnValTotal
        '
        Me.rbtnValTotal.AutoSize = True
        Me.rbtnValTotal.Checked = True
        Me.rbtnValTotal.Location = New System.Drawing.Point(42, 239)
        Me.rbtnValTotal.Name = "rbtnValTotal"
        Me.rbtnValTotal.Size = New System.Drawing.Size(121, 30)
        Me.rbtnValTotal.TabIndex = 6
        Me.rbtnValTotal.TabStop = True
        Me.rbtnValTotal.Text = "Total " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Chelt indir + Recap)"
        Me.rbtnValTotal.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtnValTotal)
        Me.GroupBox1.Controls.Add(Me.rbtnValMaterialBeneficiar)
        Me.GroupBox1.Controls.Add(Me.rbtnValCheltuieliIndirecte)
        Me.GroupBox1.Controls.Add(Me.rbtnTransport)
        Me.GroupBox1.Controls.Add(Me.rbtnValUtilaj)
        Me.GroupBox1.Controls.Add(Me.rbtnValManopera)
        Me.GroupBox1.Controls.Add(Me.rbtValMaterial)
        Me.GroupBox1.Location = New System.Drawing.Point(57, 96)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(188, 308)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Valoarea preluata din devize"
        Me.GroupBox1.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(249, 17)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmSelectieDevEchip
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(345, 610)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmSelectieDevEchip"
        Me.Text = "Selectie deviz"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents trvSelectie As GarneTo.DataSourceComponents.Investitii_DataSourceTreeview
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkAfiseazaDevizeAtasate As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtnValTotal As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnValMaterialBeneficiar As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnValCheltuieliIndirecte As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnTransport As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnValUtilaj As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnValManopera As System.Windows.Forms.RadioButton
    Friend WithEvents rbtValMaterial As System.Windows.Forms.RadioButton
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
