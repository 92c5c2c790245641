<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddDenLista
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddDenLista))
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.txtDenumire = New System.Windows.Forms.TextBox
        Me.txtCursOf = New System.Windows.Forms.TextBox
        Me.Denumire = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.cboUM = New System.Windows.Forms.ComboBox
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.lblUMMatTeh = New System.Windows.Forms.Label
        Me.btnCoduri = New System.Windows.Forms.Button
        Me.txtCod = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Location = New System.Drawing.Point(312, 133)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 26)
        Me.btnCancel.TabIndex = 85
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Location = New System.Drawing.Point(231, 133)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 26)
        Me.btnOK.TabIndex = 86
        Me.btnOK.TabStop = False
        Me.btnOK.Text = "OK"
        '
        'txtDenumire
        '
        Me.txtDenumire.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDenumire.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDenumire.Location = New System.Drawing.Point(76, 42)
        Me.txtDenumire.Name = "txtDenumire"
        Me.txtDenumire.Size = New System.Drawing.Size(311, 21)
        Me.txtDenumire.TabIndex = 0
        Me.txtDenumire.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCursOf
        '
        Me.txtCursOf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCursOf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCursOf.Location = New System.Drawing.Point(12, 42)
        Me.txtCursOf.Name = "txtCursOf"
        Me.txtCursOf.ReadOnly = True
        Me.txtCursOf.Size = New System.Drawing.Size(66, 21)
        Me.txtCursOf.TabIndex = 100
        Me.txtCursOf.Text = " Lista:"
        '
        'Denumire
        '
        Me.Denumire.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Denumire.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Denumire.Location = New System.Drawing.Point(12, 19)
        Me.Denumire.Name = "Denumire"
        Me.Denumire.Size = New System.Drawing.Size(375, 24)
        Me.Denumire.TabIndex = 82
        Me.Denumire.Text = "Denumire"
        Me.Denumire.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Image = CType(resources.GetObject("Label21.Image"), System.Drawing.Image)
        Me.Label21.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label21.Location = New System.Drawing.Point(0, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(399, 0)
        Me.Label21.TabIndex = 80
        Me.Label21.Text = "               Liste anexe"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label21.Visible = False
        '
        'cboUM
        '
        Me.cboUM.FormattingEnabled = True
        Me.cboUM.Location = New System.Drawing.Point(178, 92)
        Me.cboUM.Name = "cboUM"
        Me.cboUM.Size = New System.Drawing.Size(64, 21)
        Me.cboUM.TabIndex = 104
        Me.cboUM.Visible = False
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'lblUMMatTeh
        '
        Me.lblUMMatTeh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUMMatTeh.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUMMatTeh.Location = New System.Drawing.Point(178, 69)
        Me.lblUMMatTeh.Name = "lblUMMatTeh"
        Me.lblUMMatTeh.Size = New System.Drawing.Size(64, 24)
        Me.lblUMMatTeh.TabIndex = 105
        Me.lblUMMatTeh.Text = "  UM"
        Me.lblUMMatTeh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUMMatTeh.Visible = False
        '
        'btnCoduri
        '
        Me.btnCoduri.BackColor = System.Drawing.Color.Silver
        Me.btnCoduri.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCoduri.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.btnCoduri.Image = My.Resources.Resources.Diverse_Automation
        Me.btnCoduri.Location = New System.Drawing.Point(12, 69)
        Me.btnCoduri.Name = "btnCoduri"
        Me.btnCoduri.Size = New System.Drawing.Size(50, 43)
        Me.btnCoduri.TabIndex = 107
        Me.btnCoduri.UseVisualStyleBackColor = False
        '
        'txtCod
        '
        Me.txtCod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCod.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCod.Location = New System.Drawing.Point(68, 88)
        Me.txtCod.Name = "txtCod"
        Me.txtCod.Size = New System.Drawing.Size(104, 24)
        Me.txtCod.TabIndex = 106
        Me.txtCod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label39.Location = New System.Drawing.Point(68, 69)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(104, 20)
        Me.Label39.TabIndex = 108
        Me.Label39.Text = "  Cod"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(12, 122)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(375, 2)
        Me.Label1.TabIndex = 109
        '
        'frmAddDenLista
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.SkyBlue
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(399, 171)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCoduri)
        Me.Controls.Add(Me.txtCod)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.lblUMMatTeh)
        Me.Controls.Add(Me.cboUM)
        Me.Controls.Add(Me.txtDenumire)
        Me.Controls.Add(Me.txtCursOf)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Denumire)
        Me.Controls.Add(Me.Label21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddDenLista"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Liste anexe"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents txtCursOf As System.Windows.Forms.TextBox
    Friend WithEvents Denumire As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtDenumire As System.Windows.Forms.TextBox
    Friend WithEvents cboUM As System.Windows.Forms.ComboBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblUMMatTeh As System.Windows.Forms.Label
    Friend WithEvents btnCoduri As System.Windows.Forms.Button
    Friend WithEvents txtCod As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
