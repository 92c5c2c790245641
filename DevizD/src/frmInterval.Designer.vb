<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInterval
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
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpInceput = New System.Windows.Forms.DateTimePicker()
        Me.dtpSfarsit = New System.Windows.Forms.DateTimePicker()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbtnInterval = New System.Windows.Forms.RadioButton()
        Me.rbtnToate = New System.Windows.Forms.RadioButton()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Data inceput"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Data sfarsit"
        '
        'dtpInceput
        '
        Me.dtpInceput.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.dtpInceput.Enabled = False
        Me.dtpInceput.Location = New System.Drawing.Point(89, 43)
        Me.dtpInceput.Name = "dtpInceput"
        Me.dtpInceput.Size = New System.Drawing.Size(125, 20)
        Me.dtpInceput.TabIndex = 2
        '
        'dtpSfarsit
        '
        Me.dtpSfarsit.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.dtpSfarsit.Enabled = False
        Me.dtpSfarsit.Location = New System.Drawing.Point(89, 71)
        Me.dtpSfarsit.Name = "dtpSfarsit"
        Me.dtpSfarsit.Size = New System.Drawing.Size(125, 20)
        Me.dtpSfarsit.TabIndex = 3
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(108, 112)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(60, 23)
        Me.btnOk.TabIndex = 4
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(174, 112)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(59, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.rbtnInterval)
        Me.GroupBox2.Controls.Add(Me.rbtnToate)
        Me.GroupBox2.Controls.Add(Me.dtpInceput)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.dtpSfarsit)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(221, 100)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Domeniu pret"
        '
        'rbtnInterval
        '
        Me.rbtnInterval.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.rbtnInterval.AutoSize = True
        Me.rbtnInterval.Location = New System.Drawing.Point(105, 20)
        Me.rbtnInterval.Name = "rbtnInterval"
        Me.rbtnInterval.Size = New System.Drawing.Size(60, 17)
        Me.rbtnInterval.TabIndex = 1
        Me.rbtnInterval.Text = "Interval"
        Me.rbtnInterval.UseVisualStyleBackColor = True
        '
        'rbtnToate
        '
        Me.rbtnToate.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.rbtnToate.AutoSize = True
        Me.rbtnToate.Checked = True
        Me.rbtnToate.Location = New System.Drawing.Point(27, 20)
        Me.rbtnToate.Name = "rbtnToate"
        Me.rbtnToate.Size = New System.Drawing.Size(53, 17)
        Me.rbtnToate.TabIndex = 0
        Me.rbtnToate.TabStop = True
        Me.rbtnToate.Text = "Toate"
        Me.rbtnToate.UseVisualStyleBackColor = True
        '
        'frmInterval
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(244, 145)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmInterval"
        Me.Text = "Interval"
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpInceput As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpSfarsit As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents err As System.Windows.Forms.ErrorProvider
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtnInterval As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnToate As System.Windows.Forms.RadioButton
End Class
