<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectConfigConsult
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
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.dtpSelectData = New System.Windows.Forms.DateTimePicker()
        Me.txtValoare = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grpText = New System.Windows.Forms.GroupBox()
        Me.grpData = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.grpDictionar = New System.Windows.Forms.GroupBox()
        Me.cmbDictionar = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.grpRecapitulatia = New System.Windows.Forms.GroupBox()
        Me.cmbRecapitulatia = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.grpText.SuspendLayout()
        Me.grpData.SuspendLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDictionar.SuspendLayout()
        Me.grpRecapitulatia.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(258, 98)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'dtpSelectData
        '
        Me.dtpSelectData.CustomFormat = "m/d/Y"
        Me.dtpSelectData.Location = New System.Drawing.Point(109, 42)
        Me.dtpSelectData.Name = "dtpSelectData"
        Me.dtpSelectData.Size = New System.Drawing.Size(200, 20)
        Me.dtpSelectData.TabIndex = 1
        '
        'txtValoare
        '
        Me.txtValoare.Location = New System.Drawing.Point(133, 34)
        Me.txtValoare.Name = "txtValoare"
        Me.txtValoare.Size = New System.Drawing.Size(100, 20)
        Me.txtValoare.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Introduceti valoarea"
        '
        'grpText
        '
        Me.grpText.Controls.Add(Me.txtValoare)
        Me.grpText.Controls.Add(Me.Label1)
        Me.grpText.Enabled = False
        Me.grpText.Location = New System.Drawing.Point(6, 12)
        Me.grpText.Name = "grpText"
        Me.grpText.Size = New System.Drawing.Size(332, 80)
        Me.grpText.TabIndex = 4
        Me.grpText.TabStop = False
        Me.grpText.Visible = False
        '
        'grpData
        '
        Me.grpData.Controls.Add(Me.dtpSelectData)
        Me.grpData.Controls.Add(Me.Label2)
        Me.grpData.Enabled = False
        Me.grpData.Location = New System.Drawing.Point(35, 6)
        Me.grpData.Name = "grpData"
        Me.grpData.Size = New System.Drawing.Size(326, 80)
        Me.grpData.TabIndex = 4
        Me.grpData.TabStop = False
        Me.grpData.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Selectati Data"
        '
        'btnOk
        '
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOk.Location = New System.Drawing.Point(177, 98)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "&Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'grpDictionar
        '
        Me.grpDictionar.Controls.Add(Me.cmbDictionar)
        Me.grpDictionar.Controls.Add(Me.Label3)
        Me.grpDictionar.Enabled = False
        Me.grpDictionar.Location = New System.Drawing.Point(24, 6)
        Me.grpDictionar.Name = "grpDictionar"
        Me.grpDictionar.Size = New System.Drawing.Size(326, 80)
        Me.grpDictionar.TabIndex = 4
        Me.grpDictionar.TabStop = False
        Me.grpDictionar.Visible = False
        '
        'cmbDictionar
        '
        Me.cmbDictionar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbDictionar.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmbDictionar.DisplayMember = "Denumire"
        Me.cmbDictionar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDictionar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDictionar.Location = New System.Drawing.Point(24, 40)
        Me.cmbDictionar.Name = "cmbDictionar"
        Me.cmbDictionar.Size = New System.Drawing.Size(276, 22)
        Me.cmbDictionar.TabIndex = 134
        Me.cmbDictionar.ValueMember = "codDictionar"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Selectati Dictionarul"
        '
        'grpRecapitulatia
        '
        Me.grpRecapitulatia.Controls.Add(Me.cmbRecapitulatia)
        Me.grpRecapitulatia.Controls.Add(Me.Label4)
        Me.grpRecapitulatia.Enabled = False
        Me.grpRecapitulatia.Location = New System.Drawing.Point(32, 6)
        Me.grpRecapitulatia.Name = "grpRecapitulatia"
        Me.grpRecapitulatia.Size = New System.Drawing.Size(326, 80)
        Me.grpRecapitulatia.TabIndex = 4
        Me.grpRecapitulatia.TabStop = False
        Me.grpRecapitulatia.Visible = False
        '
        'cmbRecapitulatia
        '
        Me.cmbRecapitulatia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbRecapitulatia.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmbRecapitulatia.DisplayMember = "Denumire"
        Me.cmbRecapitulatia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRecapitulatia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRecapitulatia.Location = New System.Drawing.Point(24, 40)
        Me.cmbRecapitulatia.Name = "cmbRecapitulatia"
        Me.cmbRecapitulatia.Size = New System.Drawing.Size(276, 22)
        Me.cmbRecapitulatia.TabIndex = 134
        Me.cmbRecapitulatia.ValueMember = "codRecapitulatie"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(113, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Selectati Recapitulatia"
        '
        'frmSelectConfigConsult
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(375, 136)
        Me.Controls.Add(Me.grpText)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.grpRecapitulatia)
        Me.Controls.Add(Me.grpDictionar)
        Me.Controls.Add(Me.grpData)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1000, 300)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(6, 160)
        Me.Name = "frmSelectConfigConsult"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmSelectConfigConsult"
        Me.grpText.ResumeLayout(False)
        Me.grpText.PerformLayout()
        Me.grpData.ResumeLayout(False)
        Me.grpData.PerformLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDictionar.ResumeLayout(False)
        Me.grpDictionar.PerformLayout()
        Me.grpRecapitulatia.ResumeLayout(False)
        Me.grpRecapitulatia.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents dtpSelectData As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtValoare As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grpText As System.Windows.Forms.GroupBox
    Friend WithEvents grpData As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents err As System.Windows.Forms.ErrorProvider
    Friend WithEvents grpDictionar As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbDictionar As System.Windows.Forms.ComboBox
    Friend WithEvents grpRecapitulatia As System.Windows.Forms.GroupBox
    Friend WithEvents cmbRecapitulatia As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
