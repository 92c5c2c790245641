<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptComasare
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbtEchipament = New System.Windows.Forms.RadioButton
        Me.rbtTransport = New System.Windows.Forms.RadioButton
        Me.rbtUtilaj = New System.Windows.Forms.RadioButton
        Me.rbtManopera = New System.Windows.Forms.RadioButton
        Me.rbtMaterial = New System.Windows.Forms.RadioButton
        Me.rbtToate = New System.Windows.Forms.RadioButton
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.pbProgres = New System.Windows.Forms.ProgressBar
        Me.bgw = New System.ComponentModel.BackgroundWorker
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tslStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.lbResurse = New System.Windows.Forms.ListView
        Me.nume = New System.Windows.Forms.ColumnHeader
        Me.stare = New System.Windows.Forms.ColumnHeader
        Me.ilPoze = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtEchipament)
        Me.GroupBox1.Controls.Add(Me.rbtTransport)
        Me.GroupBox1.Controls.Add(Me.rbtUtilaj)
        Me.GroupBox1.Controls.Add(Me.rbtManopera)
        Me.GroupBox1.Controls.Add(Me.rbtMaterial)
        Me.GroupBox1.Controls.Add(Me.rbtToate)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(118, 178)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Optiuni comasare"
        '
        'rbtEchipament
        '
        Me.rbtEchipament.AutoSize = True
        Me.rbtEchipament.Location = New System.Drawing.Point(6, 144)
        Me.rbtEchipament.Name = "rbtEchipament"
        Me.rbtEchipament.Size = New System.Drawing.Size(87, 17)
        Me.rbtEchipament.TabIndex = 9
        Me.rbtEchipament.Text = "Echipamente"
        Me.rbtEchipament.UseVisualStyleBackColor = True
        '
        'rbtTransport
        '
        Me.rbtTransport.AutoSize = True
        Me.rbtTransport.Location = New System.Drawing.Point(6, 121)
        Me.rbtTransport.Name = "rbtTransport"
        Me.rbtTransport.Size = New System.Drawing.Size(70, 17)
        Me.rbtTransport.TabIndex = 8
        Me.rbtTransport.Text = "Transport"
        Me.rbtTransport.UseVisualStyleBackColor = True
        '
        'rbtUtilaj
        '
        Me.rbtUtilaj.AutoSize = True
        Me.rbtUtilaj.Location = New System.Drawing.Point(6, 98)
        Me.rbtUtilaj.Name = "rbtUtilaj"
        Me.rbtUtilaj.Size = New System.Drawing.Size(54, 17)
        Me.rbtUtilaj.TabIndex = 7
        Me.rbtUtilaj.Text = "Utilaje"
        Me.rbtUtilaj.UseVisualStyleBackColor = True
        '
        'rbtManopera
        '
        Me.rbtManopera.AutoSize = True
        Me.rbtManopera.Location = New System.Drawing.Point(6, 75)
        Me.rbtManopera.Name = "rbtManopera"
        Me.rbtManopera.Size = New System.Drawing.Size(73, 17)
        Me.rbtManopera.TabIndex = 6
        Me.rbtManopera.Text = "Manopera"
        Me.rbtManopera.UseVisualStyleBackColor = True
        '
        'rbtMaterial
        '
        Me.rbtMaterial.AutoSize = True
        Me.rbtMaterial.Location = New System.Drawing.Point(6, 52)
        Me.rbtMaterial.Name = "rbtMaterial"
        Me.rbtMaterial.Size = New System.Drawing.Size(68, 17)
        Me.rbtMaterial.TabIndex = 5
        Me.rbtMaterial.Text = "Materiale"
        Me.rbtMaterial.UseVisualStyleBackColor = True
        '
        'rbtToate
        '
        Me.rbtToate.AutoSize = True
        Me.rbtToate.Location = New System.Drawing.Point(6, 29)
        Me.rbtToate.Name = "rbtToate"
        Me.rbtToate.Size = New System.Drawing.Size(98, 17)
        Me.rbtToate.TabIndex = 4
        Me.rbtToate.Text = "Toate resursele"
        Me.rbtToate.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(273, 274)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(354, 274)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'pbProgres
        '
        Me.pbProgres.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pbProgres.Location = New System.Drawing.Point(12, 274)
        Me.pbProgres.Name = "pbProgres"
        Me.pbProgres.Size = New System.Drawing.Size(255, 23)
        Me.pbProgres.TabIndex = 3
        Me.pbProgres.Visible = False
        '
        'bgw
        '
        Me.bgw.WorkerReportsProgress = True
        Me.bgw.WorkerSupportsCancellation = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 300)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(441, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tslStatus
        '
        Me.tslStatus.Name = "tslStatus"
        Me.tslStatus.Size = New System.Drawing.Size(0, 17)
        '
        'lbResurse
        '
        Me.lbResurse.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.nume, Me.stare})
        Me.lbResurse.GridLines = True
        Me.lbResurse.Location = New System.Drawing.Point(136, 20)
        Me.lbResurse.Name = "lbResurse"
        Me.lbResurse.Size = New System.Drawing.Size(293, 170)
        Me.lbResurse.TabIndex = 6
        Me.lbResurse.UseCompatibleStateImageBehavior = False
        Me.lbResurse.View = System.Windows.Forms.View.Details
        '
        'nume
        '
        Me.nume.Text = "Nume resursa"
        Me.nume.Width = 120
        '
        'stare
        '
        Me.stare.Text = "Stare"
        Me.stare.Width = 80
        '
        'ilPoze
        '
        Me.ilPoze.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilPoze.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilPoze.TransparentColor = System.Drawing.Color.Transparent
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 198)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(417, 71)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Informatii"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(6, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(345, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "3. Pentru resursele cu preturi unitare diferite se va folosi pretul mediu."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(6, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(295, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "2. Resursele cu unitati de masura diferite nu se vor comasa."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(261, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "1. Comasarea resurselor se face dupa primul cuvant."
        '
        'frmOptComasare
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(441, 322)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lbResurse)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.pbProgres)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptComasare"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mod Comasare"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtUtilaj As System.Windows.Forms.RadioButton
    Friend WithEvents rbtManopera As System.Windows.Forms.RadioButton
    Friend WithEvents rbtMaterial As System.Windows.Forms.RadioButton
    Friend WithEvents rbtToate As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents rbtEchipament As System.Windows.Forms.RadioButton
    Friend WithEvents rbtTransport As System.Windows.Forms.RadioButton
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents pbProgres As System.Windows.Forms.ProgressBar
    Friend WithEvents bgw As System.ComponentModel.BackgroundWorker
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tslStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbResurse As System.Windows.Forms.ListView
    Friend WithEvents ilPoze As System.Windows.Forms.ImageList
    Friend WithEvents nume As System.Windows.Forms.ColumnHeader
    Friend WithEvents stare As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
