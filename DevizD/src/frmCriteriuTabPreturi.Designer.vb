<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCriteriuTabPreturi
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
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtdenumire = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtpDataMinima = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtpDataMaxima = New System.Windows.Forms.DateTimePicker
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lstFurnizori = New System.Windows.Forms.ListBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rdbtnCriteriuExistent = New System.Windows.Forms.RadioButton
        Me.rdbtnCriteriuNou = New System.Windows.Forms.RadioButton
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Label5 = New System.Windows.Forms.Label
        Me.lstCriterii = New System.Windows.Forms.ListBox
        Me.chkMin = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lstJudete = New System.Windows.Forms.ListBox
        Me.chkMax = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Denumire"
        '
        'txtdenumire
        '
        Me.txtdenumire.Location = New System.Drawing.Point(125, 13)
        Me.txtdenumire.Name = "txtdenumire"
        Me.txtdenumire.Size = New System.Drawing.Size(200, 20)
        Me.txtdenumire.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Data minima"
        '
        'dtpDataMinima
        '
        Me.dtpDataMinima.Location = New System.Drawing.Point(125, 38)
        Me.dtpDataMinima.Name = "dtpDataMinima"
        Me.dtpDataMinima.Size = New System.Drawing.Size(200, 20)
        Me.dtpDataMinima.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Data maxima"
        '
        'dtpDataMaxima
        '
        Me.dtpDataMaxima.Location = New System.Drawing.Point(125, 65)
        Me.dtpDataMaxima.Name = "dtpDataMaxima"
        Me.dtpDataMaxima.Size = New System.Drawing.Size(200, 20)
        Me.dtpDataMaxima.TabIndex = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lstFurnizori)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 232)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(311, 161)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Furnizori"
        '
        'lstFurnizori
        '
        Me.lstFurnizori.FormattingEnabled = True
        Me.lstFurnizori.Location = New System.Drawing.Point(21, 14)
        Me.lstFurnizori.Name = "lstFurnizori"
        Me.lstFurnizori.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstFurnizori.Size = New System.Drawing.Size(269, 134)
        Me.lstFurnizori.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(308, 475)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(227, 475)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 10
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rdbtnCriteriuExistent)
        Me.GroupBox2.Controls.Add(Me.rdbtnCriteriuNou)
        Me.GroupBox2.Location = New System.Drawing.Point(37, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(346, 47)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        '
        'rdbtnCriteriuExistent
        '
        Me.rdbtnCriteriuExistent.AutoSize = True
        Me.rdbtnCriteriuExistent.Location = New System.Drawing.Point(180, 19)
        Me.rdbtnCriteriuExistent.Name = "rdbtnCriteriuExistent"
        Me.rdbtnCriteriuExistent.Size = New System.Drawing.Size(96, 17)
        Me.rdbtnCriteriuExistent.TabIndex = 1
        Me.rdbtnCriteriuExistent.Text = "Criteriu existent"
        Me.rdbtnCriteriuExistent.UseVisualStyleBackColor = True
        '
        'rdbtnCriteriuNou
        '
        Me.rdbtnCriteriuNou.AutoSize = True
        Me.rdbtnCriteriuNou.Checked = True
        Me.rdbtnCriteriuNou.Location = New System.Drawing.Point(71, 19)
        Me.rdbtnCriteriuNou.Name = "rdbtnCriteriuNou"
        Me.rdbtnCriteriuNou.Size = New System.Drawing.Size(78, 17)
        Me.rdbtnCriteriuNou.TabIndex = 0
        Me.rdbtnCriteriuNou.TabStop = True
        Me.rdbtnCriteriuNou.Text = "Criteriu nou"
        Me.rdbtnCriteriuNou.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Location = New System.Drawing.Point(37, 56)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lstCriterii)
        Me.SplitContainer1.Panel1Collapsed = True
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkMin)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtdenumire)
        Me.SplitContainer1.Panel2.Controls.Add(Me.dtpDataMaxima)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.dtpDataMinima)
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkMax)
        Me.SplitContainer1.Size = New System.Drawing.Size(346, 413)
        Me.SplitContainer1.SplitterDistance = 115
        Me.SplitContainer1.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(34, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Criterii"
        '
        'lstCriterii
        '
        Me.lstCriterii.FormattingEnabled = True
        Me.lstCriterii.Location = New System.Drawing.Point(20, 37)
        Me.lstCriterii.Name = "lstCriterii"
        Me.lstCriterii.Size = New System.Drawing.Size(307, 277)
        Me.lstCriterii.TabIndex = 0
        '
        'chkMin
        '
        Me.chkMin.AutoSize = True
        Me.chkMin.Location = New System.Drawing.Point(81, 40)
        Me.chkMin.Name = "chkMin"
        Me.chkMin.Size = New System.Drawing.Size(43, 17)
        Me.chkMin.TabIndex = 10
        Me.chkMin.Text = "Min"
        Me.chkMin.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lstJudete)
        Me.GroupBox3.Location = New System.Drawing.Point(14, 91)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(311, 135)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Judete"
        '
        'lstJudete
        '
        Me.lstJudete.FormattingEnabled = True
        Me.lstJudete.Location = New System.Drawing.Point(21, 14)
        Me.lstJudete.Name = "lstJudete"
        Me.lstJudete.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstJudete.Size = New System.Drawing.Size(269, 108)
        Me.lstJudete.TabIndex = 0
        '
        'chkMax
        '
        Me.chkMax.AutoSize = True
        Me.chkMax.Location = New System.Drawing.Point(81, 67)
        Me.chkMax.Name = "chkMax"
        Me.chkMax.Size = New System.Drawing.Size(46, 17)
        Me.chkMax.TabIndex = 11
        Me.chkMax.Text = "Max"
        Me.chkMax.UseVisualStyleBackColor = True
        '
        'frmCriteriuTabPreturi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(412, 522)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Name = "frmCriteriuTabPreturi"
        Me.Text = "Criteriu"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtdenumire As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpDataMinima As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtpDataMaxima As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lstFurnizori As System.Windows.Forms.ListBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents err As System.Windows.Forms.ErrorProvider
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lstCriterii As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents rdbtnCriteriuExistent As System.Windows.Forms.RadioButton
    Friend WithEvents rdbtnCriteriuNou As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lstJudete As System.Windows.Forms.ListBox
    Friend WithEvents chkMin As System.Windows.Forms.CheckBox
    Friend WithEvents chkMax As System.Windows.Forms.CheckBox
End Class
