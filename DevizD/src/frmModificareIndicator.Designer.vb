<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModificareIndicator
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
        Me.components = New System.ComponentModel.Container()
        Me.boxIndicatoare = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.panUM = New System.Windows.Forms.Panel()
        Me.btnUM = New System.Windows.Forms.Button()
        Me.lblUm = New System.Windows.Forms.Label()
        Me.cmbUm = New System.Windows.Forms.ComboBox()
        Me.txtSimbol = New System.Windows.Forms.TextBox()
        Me.lblSimbol = New System.Windows.Forms.Label()
        Me.txtCantitateInDeviz = New GarneTo.Utilitare.NumericTextBox()
        Me.lblDenumire = New System.Windows.Forms.Label()
        Me.txtDenumire = New System.Windows.Forms.TextBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnApply = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SdsdsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.chkInlocuiesteInDeviz = New System.Windows.Forms.CheckBox()
        Me.chkAdaugaInIndicatoare = New System.Windows.Forms.CheckBox()
        Me.rbtnAdaugare = New System.Windows.Forms.RadioButton()
        Me.rbtnSuprascriere = New System.Windows.Forms.RadioButton()
        Me.grboxSalvareArt = New System.Windows.Forms.GroupBox()
        Me.boxIndicatoare.SuspendLayout()
        Me.panUM.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.grboxSalvareArt.SuspendLayout()
        Me.SuspendLayout()
        '
        'boxIndicatoare
        '
        Me.boxIndicatoare.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.boxIndicatoare.Controls.Add(Me.Label1)
        Me.boxIndicatoare.Controls.Add(Me.panUM)
        Me.boxIndicatoare.Controls.Add(Me.txtSimbol)
        Me.boxIndicatoare.Controls.Add(Me.lblSimbol)
        Me.boxIndicatoare.Controls.Add(Me.txtCantitateInDeviz)
        Me.boxIndicatoare.Location = New System.Drawing.Point(12, 19)
        Me.boxIndicatoare.Name = "boxIndicatoare"
        Me.boxIndicatoare.Size = New System.Drawing.Size(638, 198)
        Me.boxIndicatoare.TabIndex = 48
        Me.boxIndicatoare.TabStop = False
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(395, 171)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(153, 22)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "Factor de demultiplicare"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.Visible = False
        '
        'panUM
        '
        Me.panUM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panUM.Controls.Add(Me.btnUM)
        Me.panUM.Controls.Add(Me.lblUm)
        Me.panUM.Controls.Add(Me.cmbUm)
        Me.panUM.Location = New System.Drawing.Point(155, 171)
        Me.panUM.Name = "panUM"
        Me.panUM.Size = New System.Drawing.Size(234, 22)
        Me.panUM.TabIndex = 21
        '
        'btnUM
        '
        Me.btnUM.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnUM.Location = New System.Drawing.Point(196, 0)
        Me.btnUM.Name = "btnUM"
        Me.btnUM.Size = New System.Drawing.Size(32, 22)
        Me.btnUM.TabIndex = 19
        Me.btnUM.Text = "..."
        '
        'lblUm
        '
        Me.lblUm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUm.Location = New System.Drawing.Point(0, 0)
        Me.lblUm.Name = "lblUm"
        Me.lblUm.Size = New System.Drawing.Size(75, 22)
        Me.lblUm.TabIndex = 17
        Me.lblUm.Text = "Um"
        Me.lblUm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbUm
        '
        Me.cmbUm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUm.Location = New System.Drawing.Point(74, 0)
        Me.cmbUm.Name = "cmbUm"
        Me.cmbUm.Size = New System.Drawing.Size(119, 23)
        Me.cmbUm.TabIndex = 3
        '
        'txtSimbol
        '
        Me.txtSimbol.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSimbol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSimbol.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSimbol.Location = New System.Drawing.Point(68, 171)
        Me.txtSimbol.MaxLength = 20
        Me.txtSimbol.Name = "txtSimbol"
        Me.txtSimbol.Size = New System.Drawing.Size(81, 22)
        Me.txtSimbol.TabIndex = 2
        '
        'lblSimbol
        '
        Me.lblSimbol.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSimbol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSimbol.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSimbol.Location = New System.Drawing.Point(8, 171)
        Me.lblSimbol.Name = "lblSimbol"
        Me.lblSimbol.Size = New System.Drawing.Size(57, 22)
        Me.lblSimbol.TabIndex = 18
        Me.lblSimbol.Text = "Simbol"
        Me.lblSimbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCantitateInDeviz
        '
        Me.txtCantitateInDeviz.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCantitateInDeviz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCantitateInDeviz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantitateInDeviz.Location = New System.Drawing.Point(554, 171)
        Me.txtCantitateInDeviz.Name = "txtCantitateInDeviz"
        Me.txtCantitateInDeviz.NumberFormat = ""
        Me.txtCantitateInDeviz.Size = New System.Drawing.Size(78, 22)
        Me.txtCantitateInDeviz.TabIndex = 52
        Me.txtCantitateInDeviz.Text = "1"
        Me.txtCantitateInDeviz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCantitateInDeviz.Valoare = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtCantitateInDeviz.Visible = False
        '
        'lblDenumire
        '
        Me.lblDenumire.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDenumire.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblDenumire.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDenumire.Location = New System.Drawing.Point(21, 28)
        Me.lblDenumire.Name = "lblDenumire"
        Me.lblDenumire.Size = New System.Drawing.Size(96, 20)
        Me.lblDenumire.TabIndex = 2
        Me.lblDenumire.Text = "Denumire"
        Me.lblDenumire.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDenumire
        '
        Me.txtDenumire.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDenumire.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDenumire.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDenumire.Location = New System.Drawing.Point(21, 48)
        Me.txtDenumire.MaxLength = 255
        Me.txtDenumire.Multiline = True
        Me.txtDenumire.Name = "txtDenumire"
        Me.txtDenumire.Size = New System.Drawing.Size(624, 135)
        Me.txtDenumire.TabIndex = 1
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(494, 252)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 47
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(413, 252)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 46
        Me.btnOK.TabStop = False
        Me.btnOK.Text = "OK"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.DataMember = ""
        '
        'btnApply
        '
        Me.btnApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApply.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnApply.Location = New System.Drawing.Point(575, 252)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnApply.TabIndex = 50
        Me.btnApply.TabStop = False
        Me.btnApply.Text = "Apply"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SdsdsToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(178, 26)
        '
        'SdsdsToolStripMenuItem
        '
        Me.SdsdsToolStripMenuItem.Name = "SdsdsToolStripMenuItem"
        Me.SdsdsToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SdsdsToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.SdsdsToolStripMenuItem.Text = "sdsds"
        '
        'chkInlocuiesteInDeviz
        '
        Me.chkInlocuiesteInDeviz.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkInlocuiesteInDeviz.AutoSize = True
        Me.chkInlocuiesteInDeviz.Checked = True
        Me.chkInlocuiesteInDeviz.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkInlocuiesteInDeviz.Location = New System.Drawing.Point(20, 223)
        Me.chkInlocuiesteInDeviz.Name = "chkInlocuiesteInDeviz"
        Me.chkInlocuiesteInDeviz.Size = New System.Drawing.Size(140, 17)
        Me.chkInlocuiesteInDeviz.TabIndex = 51
        Me.chkInlocuiesteInDeviz.Text = "Salvare in lista de lucrari"
        Me.chkInlocuiesteInDeviz.UseVisualStyleBackColor = True
        Me.chkInlocuiesteInDeviz.Visible = False
        '
        'chkAdaugaInIndicatoare
        '
        Me.chkAdaugaInIndicatoare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkAdaugaInIndicatoare.AutoSize = True
        Me.chkAdaugaInIndicatoare.Location = New System.Drawing.Point(19, 246)
        Me.chkAdaugaInIndicatoare.Name = "chkAdaugaInIndicatoare"
        Me.chkAdaugaInIndicatoare.Size = New System.Drawing.Size(128, 17)
        Me.chkAdaugaInIndicatoare.TabIndex = 52
        Me.chkAdaugaInIndicatoare.Text = "Salvare in indicatoare"
        Me.chkAdaugaInIndicatoare.UseVisualStyleBackColor = True
        Me.chkAdaugaInIndicatoare.Visible = False
        '
        'rbtnAdaugare
        '
        Me.rbtnAdaugare.AutoSize = True
        Me.rbtnAdaugare.Checked = True
        Me.rbtnAdaugare.Location = New System.Drawing.Point(6, 17)
        Me.rbtnAdaugare.Name = "rbtnAdaugare"
        Me.rbtnAdaugare.Size = New System.Drawing.Size(71, 17)
        Me.rbtnAdaugare.TabIndex = 0
        Me.rbtnAdaugare.TabStop = True
        Me.rbtnAdaugare.Text = "Adaugare"
        Me.rbtnAdaugare.UseVisualStyleBackColor = True
        '
        'rbtnSuprascriere
        '
        Me.rbtnSuprascriere.AutoSize = True
        Me.rbtnSuprascriere.Location = New System.Drawing.Point(83, 17)
        Me.rbtnSuprascriere.Name = "rbtnSuprascriere"
        Me.rbtnSuprascriere.Size = New System.Drawing.Size(84, 17)
        Me.rbtnSuprascriere.TabIndex = 1
        Me.rbtnSuprascriere.Text = "Suprascriere"
        Me.rbtnSuprascriere.UseVisualStyleBackColor = True
        '
        'grboxSalvareArt
        '
        Me.grboxSalvareArt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grboxSalvareArt.Controls.Add(Me.rbtnSuprascriere)
        Me.grboxSalvareArt.Controls.Add(Me.rbtnAdaugare)
        Me.grboxSalvareArt.Location = New System.Drawing.Point(166, 246)
        Me.grboxSalvareArt.Name = "grboxSalvareArt"
        Me.grboxSalvareArt.Size = New System.Drawing.Size(180, 40)
        Me.grboxSalvareArt.TabIndex = 53
        Me.grboxSalvareArt.TabStop = False
        Me.grboxSalvareArt.Text = "Salvare articole existente"
        Me.grboxSalvareArt.Visible = False
        '
        'frmModificareIndicator
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(662, 294)
        Me.Controls.Add(Me.grboxSalvareArt)
        Me.Controls.Add(Me.chkAdaugaInIndicatoare)
        Me.Controls.Add(Me.chkInlocuiesteInDeviz)
        Me.Controls.Add(Me.lblDenumire)
        Me.Controls.Add(Me.txtDenumire)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.boxIndicatoare)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(668, 240)
        Me.Name = "frmModificareIndicator"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Modificare"
        Me.boxIndicatoare.ResumeLayout(False)
        Me.boxIndicatoare.PerformLayout()
        Me.panUM.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.grboxSalvareArt.ResumeLayout(False)
        Me.grboxSalvareArt.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents boxIndicatoare As System.Windows.Forms.GroupBox
    Friend WithEvents cmbUm As System.Windows.Forms.ComboBox
    Friend WithEvents txtDenumire As System.Windows.Forms.TextBox
    Friend WithEvents lblDenumire As System.Windows.Forms.Label
    Friend WithEvents lblUm As System.Windows.Forms.Label
    Friend WithEvents txtSimbol As System.Windows.Forms.TextBox
    Friend WithEvents lblSimbol As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnUM As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents panUM As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SdsdsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtCantitateInDeviz As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents chkAdaugaInIndicatoare As System.Windows.Forms.CheckBox
    Friend WithEvents chkInlocuiesteInDeviz As System.Windows.Forms.CheckBox
    Friend WithEvents grboxSalvareArt As System.Windows.Forms.GroupBox
    Friend WithEvents rbtnSuprascriere As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnAdaugare As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
