<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCautare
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbText = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbCautare = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cbSus = New System.Windows.Forms.CheckBox
        Me.btnCauta = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnCautaToate = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.bgwCautare = New System.ComponentModel.BackgroundWorker
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Text de cautat:"
        '
        'cbText
        '
        Me.cbText.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbText.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbText.FormattingEnabled = True
        Me.cbText.Location = New System.Drawing.Point(15, 25)
        Me.cbText.Name = "cbText"
        Me.cbText.Size = New System.Drawing.Size(229, 21)
        Me.cbText.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Cautare in:"
        '
        'cbCautare
        '
        Me.cbCautare.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCautare.FormattingEnabled = True
        Me.cbCautare.Location = New System.Drawing.Point(15, 65)
        Me.cbCautare.Name = "cbCautare"
        Me.cbCautare.Size = New System.Drawing.Size(229, 21)
        Me.cbCautare.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbSus)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 92)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(229, 58)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Optiuni cautare"
        '
        'cbSus
        '
        Me.cbSus.AutoSize = True
        Me.cbSus.Location = New System.Drawing.Point(12, 26)
        Me.cbSus.Name = "cbSus"
        Me.cbSus.Size = New System.Drawing.Size(93, 17)
        Me.cbSus.TabIndex = 6
        Me.cbSus.Text = "Cautare in sus"
        Me.cbSus.UseVisualStyleBackColor = True
        '
        'btnCauta
        '
        Me.btnCauta.Location = New System.Drawing.Point(258, 9)
        Me.btnCauta.Name = "btnCauta"
        Me.btnCauta.Size = New System.Drawing.Size(75, 23)
        Me.btnCauta.TabIndex = 5
        Me.btnCauta.Text = "Cauta"
        Me.btnCauta.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(250, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(2, 143)
        Me.Label3.TabIndex = 6
        '
        'btnCautaToate
        '
        Me.btnCautaToate.Location = New System.Drawing.Point(258, 38)
        Me.btnCautaToate.Name = "btnCautaToate"
        Me.btnCautaToate.Size = New System.Drawing.Size(75, 23)
        Me.btnCautaToate.TabIndex = 7
        Me.btnCautaToate.Text = "Cauta toate"
        Me.btnCautaToate.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(258, 127)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'bgwCautare
        '
        Me.bgwCautare.WorkerReportsProgress = True
        Me.bgwCautare.WorkerSupportsCancellation = True
        '
        'frmCautare
        '
        Me.AcceptButton = Me.btnCauta
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(345, 161)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnCautaToate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnCauta)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cbCautare)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbText)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmCautare"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cautare"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbText As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbCautare As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbSus As System.Windows.Forms.CheckBox
    Friend WithEvents btnCauta As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnCautaToate As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents bgwCautare As System.ComponentModel.BackgroundWorker
End Class
