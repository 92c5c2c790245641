<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetariDataFurnizorPretManual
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
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkBifaData = New System.Windows.Forms.CheckBox()
        Me.chkBifaParteneri = New System.Windows.Forms.CheckBox()
        Me.dtpData = New System.Windows.Forms.DateTimePicker()
        Me.cmbFurnizor = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(184, 159)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 17
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(103, 159)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 16
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(31, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(216, 26)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Bifati campurile care urmeaza a fi propagate " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in mo" & _
            "mentul setarii pretului meu"
        '
        'chkBifaData
        '
        Me.chkBifaData.AutoSize = True
        Me.chkBifaData.Location = New System.Drawing.Point(22, 64)
        Me.chkBifaData.Name = "chkBifaData"
        Me.chkBifaData.Size = New System.Drawing.Size(15, 14)
        Me.chkBifaData.TabIndex = 19
        Me.chkBifaData.UseVisualStyleBackColor = True
        '
        'chkBifaParteneri
        '
        Me.chkBifaParteneri.AutoSize = True
        Me.chkBifaParteneri.Location = New System.Drawing.Point(22, 113)
        Me.chkBifaParteneri.Name = "chkBifaParteneri"
        Me.chkBifaParteneri.Size = New System.Drawing.Size(15, 14)
        Me.chkBifaParteneri.TabIndex = 20
        Me.chkBifaParteneri.UseVisualStyleBackColor = True
        '
        'dtpData
        '
        Me.dtpData.Location = New System.Drawing.Point(55, 62)
        Me.dtpData.Name = "dtpData"
        Me.dtpData.Size = New System.Drawing.Size(201, 20)
        Me.dtpData.TabIndex = 21
        '
        'cmbFurnizor
        '
        Me.cmbFurnizor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFurnizor.FormattingEnabled = True
        Me.cmbFurnizor.Location = New System.Drawing.Point(55, 110)
        Me.cmbFurnizor.Name = "cmbFurnizor"
        Me.cmbFurnizor.Size = New System.Drawing.Size(201, 21)
        Me.cmbFurnizor.TabIndex = 22
        '
        'frmSetariDataFurnizorPretManual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(271, 194)
        Me.Controls.Add(Me.cmbFurnizor)
        Me.Controls.Add(Me.dtpData)
        Me.Controls.Add(Me.chkBifaParteneri)
        Me.Controls.Add(Me.chkBifaData)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Name = "frmSetariDataFurnizorPretManual"
        Me.Text = "Setari pretul meu"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkBifaData As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifaParteneri As System.Windows.Forms.CheckBox
    Friend WithEvents dtpData As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbFurnizor As System.Windows.Forms.ComboBox
End Class
