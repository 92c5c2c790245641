Option Compare Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComasare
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbtObiect = New System.Windows.Forms.RadioButton
        Me.rbtDeviz = New System.Windows.Forms.RadioButton
        Me.rbtArticol = New System.Windows.Forms.RadioButton
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblPrimaDeschidere = New System.Windows.Forms.Label
        Me.cbSelectareDataInceputActivitati = New System.Windows.Forms.CheckBox
        Me.cbCalculOreManoperaNumarMuncitori = New System.Windows.Forms.CheckBox
        Me.cbCalculareDurataActivitati = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtObiect)
        Me.GroupBox1.Controls.Add(Me.rbtDeviz)
        Me.GroupBox1.Controls.Add(Me.rbtArticol)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 45)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(510, 98)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Comasare activitati"
        '
        'rbtObiect
        '
        Me.rbtObiect.AutoSize = True
        Me.rbtObiect.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.rbtObiect.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtObiect.Location = New System.Drawing.Point(20, 65)
        Me.rbtObiect.Name = "rbtObiect"
        Me.rbtObiect.Size = New System.Drawing.Size(108, 17)
        Me.rbtObiect.TabIndex = 3
        Me.rbtObiect.TabStop = True
        Me.rbtObiect.Text = "La nivel de obiect"
        Me.rbtObiect.UseVisualStyleBackColor = True
        '
        'rbtDeviz
        '
        Me.rbtDeviz.AutoSize = True
        Me.rbtDeviz.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.rbtDeviz.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtDeviz.Location = New System.Drawing.Point(20, 42)
        Me.rbtDeviz.Name = "rbtDeviz"
        Me.rbtDeviz.Size = New System.Drawing.Size(104, 17)
        Me.rbtDeviz.TabIndex = 2
        Me.rbtDeviz.TabStop = True
        Me.rbtDeviz.Text = "La nivel de deviz"
        Me.rbtDeviz.UseVisualStyleBackColor = True
        '
        'rbtArticol
        '
        Me.rbtArticol.AutoSize = True
        Me.rbtArticol.Checked = True
        Me.rbtArticol.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtArticol.Location = New System.Drawing.Point(20, 19)
        Me.rbtArticol.Name = "rbtArticol"
        Me.rbtArticol.Size = New System.Drawing.Size(96, 17)
        Me.rbtArticol.TabIndex = 0
        Me.rbtArticol.TabStop = True
        Me.rbtArticol.Text = "Fara comasare"
        Me.rbtArticol.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(370, 286)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 11
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(449, 286)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblPrimaDeschidere
        '
        Me.lblPrimaDeschidere.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPrimaDeschidere.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblPrimaDeschidere.Location = New System.Drawing.Point(0, 0)
        Me.lblPrimaDeschidere.Name = "lblPrimaDeschidere"
        Me.lblPrimaDeschidere.Size = New System.Drawing.Size(536, 42)
        Me.lblPrimaDeschidere.TabIndex = 12
        Me.lblPrimaDeschidere.Text = "Prima deschidere - initializare parametri investitie"
        Me.lblPrimaDeschidere.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbSelectareDataInceputActivitati
        '
        Me.cbSelectareDataInceputActivitati.AutoSize = True
        Me.cbSelectareDataInceputActivitati.Checked = True
        Me.cbSelectareDataInceputActivitati.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSelectareDataInceputActivitati.Enabled = False
        Me.cbSelectareDataInceputActivitati.Location = New System.Drawing.Point(6, 24)
        Me.cbSelectareDataInceputActivitati.Name = "cbSelectareDataInceputActivitati"
        Me.cbSelectareDataInceputActivitati.Size = New System.Drawing.Size(175, 17)
        Me.cbSelectareDataInceputActivitati.TabIndex = 13
        Me.cbSelectareDataInceputActivitati.Text = "Selectare data inceput activitati"
        Me.cbSelectareDataInceputActivitati.UseVisualStyleBackColor = True
        '
        'cbCalculOreManoperaNumarMuncitori
        '
        Me.cbCalculOreManoperaNumarMuncitori.AutoSize = True
        Me.cbCalculOreManoperaNumarMuncitori.Checked = True
        Me.cbCalculOreManoperaNumarMuncitori.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbCalculOreManoperaNumarMuncitori.Enabled = False
        Me.cbCalculOreManoperaNumarMuncitori.Location = New System.Drawing.Point(6, 47)
        Me.cbCalculOreManoperaNumarMuncitori.Name = "cbCalculOreManoperaNumarMuncitori"
        Me.cbCalculOreManoperaNumarMuncitori.Size = New System.Drawing.Size(339, 17)
        Me.cbCalculOreManoperaNumarMuncitori.TabIndex = 14
        Me.cbCalculOreManoperaNumarMuncitori.Text = "Calculare ore manopera si numar muncitori pentru fiecare activitate"
        Me.cbCalculOreManoperaNumarMuncitori.UseVisualStyleBackColor = True
        '
        'cbCalculareDurataActivitati
        '
        Me.cbCalculareDurataActivitati.AutoSize = True
        Me.cbCalculareDurataActivitati.Checked = True
        Me.cbCalculareDurataActivitati.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbCalculareDurataActivitati.Enabled = False
        Me.cbCalculareDurataActivitati.Location = New System.Drawing.Point(6, 70)
        Me.cbCalculareDurataActivitati.Name = "cbCalculareDurataActivitati"
        Me.cbCalculareDurataActivitati.Size = New System.Drawing.Size(504, 17)
        Me.cbCalculareDurataActivitati.TabIndex = 15
        Me.cbCalculareDurataActivitati.Text = "Calculare durata activitati in functie de parametrii mentionati anterior (ore man" & _
            "opera si numar muncitori)"
        Me.cbCalculareDurataActivitati.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox2.Controls.Add(Me.cbSelectareDataInceputActivitati)
        Me.GroupBox2.Controls.Add(Me.cbCalculareDurataActivitati)
        Me.GroupBox2.Controls.Add(Me.cbCalculOreManoperaNumarMuncitori)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 149)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(512, 98)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(187, 19)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(200, 20)
        Me.DateTimePicker1.TabIndex = 16
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 253)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(510, 23)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 17
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        '
        'frmComasare
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(536, 321)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lblPrimaDeschidere)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmComasare"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Project Manger 2013"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents rbtObiect As System.Windows.Forms.RadioButton
    Private WithEvents rbtDeviz As System.Windows.Forms.RadioButton
    Private WithEvents rbtArticol As System.Windows.Forms.RadioButton
    Private WithEvents btnOK As System.Windows.Forms.Button
    Private WithEvents btnCancel As System.Windows.Forms.Button
    Private WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Private WithEvents lblPrimaDeschidere As System.Windows.Forms.Label
    Private WithEvents cbSelectareDataInceputActivitati As System.Windows.Forms.CheckBox
    Private WithEvents cbCalculOreManoperaNumarMuncitori As System.Windows.Forms.CheckBox
    Private WithEvents cbCalculareDurataActivitati As System.Windows.Forms.CheckBox
    Private WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Private WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
End Class
