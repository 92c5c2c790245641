<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCampuri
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
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.rbtData = New System.Windows.Forms.RadioButton
        Me.rbtNumeric = New System.Windows.Forms.RadioButton
        Me.rbtText = New System.Windows.Forms.RadioButton
        Me.CampuriTableAdapter1 = New GarneTo.PMDatasets.pmDataSetTableAdapters.CampuriTableAdapter
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.DataView1 = New System.Data.DataView
        Me.PmDataSet1 = New GarneTo.PMDatasets.pmDataSet
        Me.grp = New System.Windows.Forms.GroupBox
        Me.txtHeader = New System.Windows.Forms.TextBox
        Me.chkUtilizat = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Panel2.SuspendLayout()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PmDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbtData)
        Me.Panel2.Controls.Add(Me.rbtNumeric)
        Me.Panel2.Controls.Add(Me.rbtText)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(453, 24)
        Me.Panel2.TabIndex = 2
        '
        'rbtData
        '
        Me.rbtData.AutoSize = True
        Me.rbtData.Location = New System.Drawing.Point(329, 3)
        Me.rbtData.Name = "rbtData"
        Me.rbtData.Size = New System.Drawing.Size(116, 17)
        Me.rbtData.TabIndex = 2
        Me.rbtData.TabStop = True
        Me.rbtData.Text = "Campuri de tip data"
        Me.rbtData.UseVisualStyleBackColor = True
        '
        'rbtNumeric
        '
        Me.rbtNumeric.AutoSize = True
        Me.rbtNumeric.Location = New System.Drawing.Point(171, 3)
        Me.rbtNumeric.Name = "rbtNumeric"
        Me.rbtNumeric.Size = New System.Drawing.Size(109, 17)
        Me.rbtNumeric.TabIndex = 1
        Me.rbtNumeric.TabStop = True
        Me.rbtNumeric.Text = "Campuri numerice"
        Me.rbtNumeric.UseVisualStyleBackColor = True
        '
        'rbtText
        '
        Me.rbtText.AutoSize = True
        Me.rbtText.Location = New System.Drawing.Point(5, 3)
        Me.rbtText.Name = "rbtText"
        Me.rbtText.Size = New System.Drawing.Size(83, 17)
        Me.rbtText.TabIndex = 0
        Me.rbtText.TabStop = True
        Me.rbtText.Text = "Campuri text"
        Me.rbtText.UseVisualStyleBackColor = True
        '
        'CampuriTableAdapter1
        '
        Me.CampuriTableAdapter1.ClearBeforeFill = True
        '
        'ListBox1
        '
        Me.ListBox1.DataSource = Me.DataView1
        Me.ListBox1.DisplayMember = "denumire"
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(5, 30)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(175, 121)
        Me.ListBox1.TabIndex = 3
        Me.ListBox1.ValueMember = "idCamp"
        '
        'DataView1
        '
        Me.DataView1.AllowDelete = False
        Me.DataView1.AllowNew = False
        Me.DataView1.Table = Me.PmDataSet1.Campuri
        '
        'PmDataSet1
        '
        Me.PmDataSet1.DataSetName = "pmDataSet"
        Me.PmDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grp
        '
        Me.grp.Controls.Add(Me.txtHeader)
        Me.grp.Controls.Add(Me.chkUtilizat)
        Me.grp.Controls.Add(Me.Label1)
        Me.grp.Location = New System.Drawing.Point(186, 30)
        Me.grp.Name = "grp"
        Me.grp.Size = New System.Drawing.Size(259, 121)
        Me.grp.TabIndex = 4
        Me.grp.TabStop = False
        Me.grp.Text = "Detalii camp"
        '
        'txtHeader
        '
        Me.txtHeader.Location = New System.Drawing.Point(99, 24)
        Me.txtHeader.Name = "txtHeader"
        Me.txtHeader.Size = New System.Drawing.Size(154, 20)
        Me.txtHeader.TabIndex = 2
        '
        'chkUtilizat
        '
        Me.chkUtilizat.Location = New System.Drawing.Point(55, 54)
        Me.chkUtilizat.Name = "chkUtilizat"
        Me.chkUtilizat.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkUtilizat.Size = New System.Drawing.Size(57, 24)
        Me.chkUtilizat.TabIndex = 1
        Me.chkUtilizat.Text = "Utilizat:"
        Me.chkUtilizat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUtilizat.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Denumire proprie:"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(289, 157)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(370, 157)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmCampuri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(453, 189)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.grp)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCampuri"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Campuri definite de utilizator"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PmDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp.ResumeLayout(False)
        Me.grp.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rbtData As System.Windows.Forms.RadioButton
    Friend WithEvents rbtNumeric As System.Windows.Forms.RadioButton
    Friend WithEvents rbtText As System.Windows.Forms.RadioButton
    Friend WithEvents CampuriTableAdapter1 As GarneTo.PMDatasets.pmDataSetTableAdapters.CampuriTableAdapter
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents grp As System.Windows.Forms.GroupBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents chkUtilizat As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtHeader As System.Windows.Forms.TextBox
    Friend WithEvents DataView1 As System.Data.DataView
    Friend WithEvents PmDataSet1 As GarneTo.PMDatasets.pmDataSet
End Class
