<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditareActivitate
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.tbDenumire = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dgvResurse = New GarneTo.Utilitare.DataGridViewExport()
        Me.dtcCod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtcDenumire = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtcTip = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtcPret = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtcUm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtcIdResursa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cantitate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.nudDurata = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rtbNote = New System.Windows.Forms.RichTextBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgvResurse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.nudDurata, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(419, 486)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(500, 486)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(12, 478)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(560, 2)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Label1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tbDenumire)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(563, 52)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Denumire activitate"
        '
        'tbDenumire
        '
        Me.tbDenumire.BackColor = System.Drawing.SystemColors.Info
        Me.tbDenumire.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDenumire.Location = New System.Drawing.Point(6, 19)
        Me.tbDenumire.Name = "tbDenumire"
        Me.tbDenumire.ReadOnly = True
        Me.tbDenumire.Size = New System.Drawing.Size(551, 21)
        Me.tbDenumire.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dgvResurse)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 70)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(563, 259)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Selectare resurse"
        '
        'dgvResurse
        '
        Me.dgvResurse.AllowUserToAddRows = False
        Me.dgvResurse.AllowUserToDeleteRows = False
        Me.dgvResurse.AllowUserToResizeRows = False
        Me.dgvResurse.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvResurse.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dtcCod, Me.dtcDenumire, Me.dtcTip, Me.dtcPret, Me.dtcUm, Me.dtcIdResursa, Me.Cantitate})
        Me.dgvResurse.Location = New System.Drawing.Point(6, 19)
        Me.dgvResurse.Name = "dgvResurse"
        Me.dgvResurse.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvResurse.Size = New System.Drawing.Size(551, 234)
        Me.dgvResurse.TabIndex = 0
        '
        'dtcCod
        '
        Me.dtcCod.FillWeight = 50.0!
        Me.dtcCod.HeaderText = "Cod"
        Me.dtcCod.Name = "dtcCod"
        Me.dtcCod.ReadOnly = True
        Me.dtcCod.Width = 70
        '
        'dtcDenumire
        '
        Me.dtcDenumire.HeaderText = "Denumire"
        Me.dtcDenumire.Name = "dtcDenumire"
        Me.dtcDenumire.ReadOnly = True
        Me.dtcDenumire.Width = 120
        '
        'dtcTip
        '
        Me.dtcTip.HeaderText = "Tip"
        Me.dtcTip.Name = "dtcTip"
        Me.dtcTip.ReadOnly = True
        Me.dtcTip.Width = 80
        '
        'dtcPret
        '
        Me.dtcPret.HeaderText = "Pret"
        Me.dtcPret.Name = "dtcPret"
        Me.dtcPret.ReadOnly = True
        Me.dtcPret.Width = 60
        '
        'dtcUm
        '
        Me.dtcUm.HeaderText = "UM"
        Me.dtcUm.Name = "dtcUm"
        Me.dtcUm.ReadOnly = True
        Me.dtcUm.Width = 60
        '
        'dtcIdResursa
        '
        Me.dtcIdResursa.HeaderText = "idResursa"
        Me.dtcIdResursa.Name = "dtcIdResursa"
        Me.dtcIdResursa.ReadOnly = True
        Me.dtcIdResursa.Visible = False
        '
        'Cantitate
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Info
        Me.Cantitate.DefaultCellStyle = DataGridViewCellStyle1
        Me.Cantitate.HeaderText = "Cantitate"
        Me.Cantitate.Name = "Cantitate"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.nudDurata)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.rtbNote)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 335)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(563, 140)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Note"
        '
        'nudDurata
        '
        Me.nudDurata.Location = New System.Drawing.Point(139, 112)
        Me.nudDurata.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudDurata.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudDurata.Name = "nudDurata"
        Me.nudDurata.Size = New System.Drawing.Size(62, 20)
        Me.nudDurata.TabIndex = 4
        Me.nudDurata.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 116)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(127, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Durata (in zile lucratoare):"
        '
        'rtbNote
        '
        Me.rtbNote.Location = New System.Drawing.Point(6, 19)
        Me.rtbNote.Name = "rtbNote"
        Me.rtbNote.Size = New System.Drawing.Size(551, 86)
        Me.rtbNote.TabIndex = 2
        Me.rtbNote.Text = ""
        '
        'EditareActivitate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(587, 521)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EditareActivitate"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Editare activitate"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dgvResurse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.nudDurata, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tbDenumire As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents dgvResurse As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents nudDurata As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rtbNote As System.Windows.Forms.RichTextBox
    Friend WithEvents dtcCod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtcDenumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtcTip As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtcPret As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtcUm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtcIdResursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cantitate As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
