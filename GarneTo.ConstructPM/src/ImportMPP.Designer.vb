<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportMPP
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
        Me.tbCale = New System.Windows.Forms.TextBox
        Me.btnAlege = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblInfo = New System.Windows.Forms.Label
        Me.pbProgres = New System.Windows.Forms.ProgressBar
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.ofdSelectie = New System.Windows.Forms.OpenFileDialog
        Me.PmDataSet = New GarneTo.PMDatasets.pmDataSet
        Me.ProiectTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.ProiectTableAdapter
        Me.bgw = New System.ComponentModel.BackgroundWorker
        Me.ActivitateTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.ActivitateTableAdapter
        Me.PrecedentaTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.PrecedentaTableAdapter
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.scheduleComboBox = New System.Windows.Forms.ComboBox
        Me.txtProiectant = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtExec = New System.Windows.Forms.TextBox
        Me.Contractant = New System.Windows.Forms.Label
        Me.txtBen = New System.Windows.Forms.TextBox
        Me.Beneficiar = New System.Windows.Forms.Label
        Me.dtpDataSfarsit = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtpDataInceput = New System.Windows.Forms.DateTimePicker
        Me.txtDenumire = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ResursaTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.ResursaTableAdapter
        Me.rtbGhost = New System.Windows.Forms.RichTextBox
        Me.ZileTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.ZileTableAdapter
        Me.AtasataTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.AtasataTableAdapter
        Me.GroupBox1.SuspendLayout()
        CType(Me.PmDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbCale
        '
        Me.tbCale.BackColor = System.Drawing.SystemColors.Info
        Me.tbCale.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCale.Location = New System.Drawing.Point(6, 19)
        Me.tbCale.Name = "tbCale"
        Me.tbCale.ReadOnly = True
        Me.tbCale.Size = New System.Drawing.Size(368, 21)
        Me.tbCale.TabIndex = 0
        '
        'btnAlege
        '
        Me.btnAlege.Location = New System.Drawing.Point(379, 19)
        Me.btnAlege.Name = "btnAlege"
        Me.btnAlege.Size = New System.Drawing.Size(75, 23)
        Me.btnAlege.TabIndex = 1
        Me.btnAlege.Text = "Alege"
        Me.btnAlege.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tbCale)
        Me.GroupBox1.Controls.Add(Me.btnAlege)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(460, 53)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Selectare fisier"
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Location = New System.Drawing.Point(16, 272)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(0, 13)
        Me.lblInfo.TabIndex = 4
        '
        'pbProgres
        '
        Me.pbProgres.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pbProgres.Location = New System.Drawing.Point(12, 293)
        Me.pbProgres.Name = "pbProgres"
        Me.pbProgres.Size = New System.Drawing.Size(302, 23)
        Me.pbProgres.TabIndex = 3
        Me.pbProgres.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(320, 292)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(71, 23)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(397, 292)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'ofdSelectie
        '
        Me.ofdSelectie.RestoreDirectory = True
        '
        'PmDataSet
        '
        Me.PmDataSet.DataSetName = "pmDataSet"
        Me.PmDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ProiectTableAdapter
        '
        Me.ProiectTableAdapter.ClearBeforeFill = True
        '
        'bgw
        '
        Me.bgw.WorkerReportsProgress = True
        '
        'ActivitateTableAdapter
        '
        Me.ActivitateTableAdapter.ClearBeforeFill = True
        '
        'PrecedentaTableAdapter
        '
        Me.PrecedentaTableAdapter.ClearBeforeFill = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.scheduleComboBox)
        Me.GroupBox2.Controls.Add(Me.txtProiectant)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.txtExec)
        Me.GroupBox2.Controls.Add(Me.Contractant)
        Me.GroupBox2.Controls.Add(Me.txtBen)
        Me.GroupBox2.Controls.Add(Me.Beneficiar)
        Me.GroupBox2.Controls.Add(Me.dtpDataSfarsit)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.dtpDataInceput)
        Me.GroupBox2.Controls.Add(Me.txtDenumire)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 73)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(460, 190)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Informatii proiect"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(87, 57)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 13)
        Me.Label11.TabIndex = 49
        Me.Label11.Text = "Calcul Proiect:"
        '
        'scheduleComboBox
        '
        Me.scheduleComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.scheduleComboBox.Enabled = False
        Me.scheduleComboBox.FormattingEnabled = True
        Me.scheduleComboBox.Items.AddRange(New Object() {"Direct", "Invers"})
        Me.scheduleComboBox.Location = New System.Drawing.Point(90, 77)
        Me.scheduleComboBox.Name = "scheduleComboBox"
        Me.scheduleComboBox.Size = New System.Drawing.Size(135, 21)
        Me.scheduleComboBox.TabIndex = 48
        '
        'txtProiectant
        '
        Me.txtProiectant.Location = New System.Drawing.Point(90, 156)
        Me.txtProiectant.Name = "txtProiectant"
        Me.txtProiectant.Size = New System.Drawing.Size(334, 20)
        Me.txtProiectant.TabIndex = 47
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(30, 159)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 13)
        Me.Label12.TabIndex = 46
        Me.Label12.Text = "Proiectant:"
        '
        'txtExec
        '
        Me.txtExec.Location = New System.Drawing.Point(90, 130)
        Me.txtExec.Name = "txtExec"
        Me.txtExec.Size = New System.Drawing.Size(334, 20)
        Me.txtExec.TabIndex = 45
        '
        'Contractant
        '
        Me.Contractant.AutoSize = True
        Me.Contractant.Location = New System.Drawing.Point(30, 133)
        Me.Contractant.Name = "Contractant"
        Me.Contractant.Size = New System.Drawing.Size(58, 13)
        Me.Contractant.TabIndex = 44
        Me.Contractant.Text = "Executant:"
        '
        'txtBen
        '
        Me.txtBen.Location = New System.Drawing.Point(90, 104)
        Me.txtBen.Name = "txtBen"
        Me.txtBen.Size = New System.Drawing.Size(334, 20)
        Me.txtBen.TabIndex = 43
        '
        'Beneficiar
        '
        Me.Beneficiar.AutoSize = True
        Me.Beneficiar.Location = New System.Drawing.Point(31, 107)
        Me.Beneficiar.Name = "Beneficiar"
        Me.Beneficiar.Size = New System.Drawing.Size(57, 13)
        Me.Beneficiar.TabIndex = 42
        Me.Beneficiar.Text = "Beneficiar:"
        '
        'dtpDataSfarsit
        '
        Me.dtpDataSfarsit.Enabled = False
        Me.dtpDataSfarsit.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataSfarsit.Location = New System.Drawing.Point(324, 79)
        Me.dtpDataSfarsit.Name = "dtpDataSfarsit"
        Me.dtpDataSfarsit.Size = New System.Drawing.Size(100, 20)
        Me.dtpDataSfarsit.TabIndex = 41
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(257, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "Data sfarsit:"
        '
        'dtpDataInceput
        '
        Me.dtpDataInceput.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataInceput.Location = New System.Drawing.Point(324, 53)
        Me.dtpDataInceput.Name = "dtpDataInceput"
        Me.dtpDataInceput.Size = New System.Drawing.Size(100, 20)
        Me.dtpDataInceput.TabIndex = 39
        '
        'txtDenumire
        '
        Me.txtDenumire.Location = New System.Drawing.Point(92, 27)
        Me.txtDenumire.Name = "txtDenumire"
        Me.txtDenumire.Size = New System.Drawing.Size(332, 20)
        Me.txtDenumire.TabIndex = 38
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(249, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "Data inceput:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(33, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Denumire:"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(12, 286)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(460, 2)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Label4"
        '
        'ResursaTableAdapter
        '
        Me.ResursaTableAdapter.ClearBeforeFill = True
        '
        'rtbGhost
        '
        Me.rtbGhost.Location = New System.Drawing.Point(448, 264)
        Me.rtbGhost.Name = "rtbGhost"
        Me.rtbGhost.Size = New System.Drawing.Size(24, 22)
        Me.rtbGhost.TabIndex = 9
        Me.rtbGhost.Text = ""
        Me.rtbGhost.Visible = False
        '
        'ZileTableAdapter
        '
        Me.ZileTableAdapter.ClearBeforeFill = True
        '
        'AtasataTableAdapter
        '
        Me.AtasataTableAdapter.ClearBeforeFill = True
        '
        'ImportMPP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 327)
        Me.ControlBox = False
        Me.Controls.Add(Me.rtbGhost)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.pbProgres)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ImportMPP"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importdin MPP"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PmDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbCale As System.Windows.Forms.TextBox
    Friend WithEvents btnAlege As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents pbProgres As System.Windows.Forms.ProgressBar
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ofdSelectie As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PmDataSet As GarneTo.PMDatasets.pmDataSet
    Friend WithEvents ProiectTableAdapter As GarneTo.PMDatasets.pmDataSetTableAdapters.ProiectTableAdapter
    Friend WithEvents bgw As System.ComponentModel.BackgroundWorker
    Friend WithEvents ActivitateTableAdapter As GarneTo.PMDatasets.pmDataSetTableAdapters.ActivitateTableAdapter
    Friend WithEvents PrecedentaTableAdapter As GarneTo.PMDatasets.pmDataSetTableAdapters.PrecedentaTableAdapter
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents scheduleComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents txtProiectant As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtExec As System.Windows.Forms.TextBox
    Friend WithEvents Contractant As System.Windows.Forms.Label
    Friend WithEvents txtBen As System.Windows.Forms.TextBox
    Friend WithEvents Beneficiar As System.Windows.Forms.Label
    Friend WithEvents dtpDataSfarsit As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpDataInceput As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDenumire As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ResursaTableAdapter As GarneTo.PMDatasets.pmDataSetTableAdapters.ResursaTableAdapter
    Friend WithEvents rtbGhost As System.Windows.Forms.RichTextBox
    Friend WithEvents ZileTableAdapter As GarneTo.PMDatasets.pmDataSetTableAdapters.ZileTableAdapter
    Friend WithEvents AtasataTableAdapter As GarneTo.PMDatasets.pmDataSetTableAdapters.AtasataTableAdapter
End Class
