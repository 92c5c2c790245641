<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImputDenumire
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
        Me.txtInput = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.lblMesaj = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblExemplu = New System.Windows.Forms.Label
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.cmbNoteSubsol = New System.Windows.Forms.ComboBox
        Me.lblNote = New System.Windows.Forms.Label
        Me.pnlDown = New System.Windows.Forms.Panel
        Me.txtCantitate = New System.Windows.Forms.TextBox
        Me.lblCantitate = New System.Windows.Forms.Label
        Me.pnlCenter = New System.Windows.Forms.Panel
        Me.PanelSimbol = New System.Windows.Forms.Panel
        Me.cboUM = New System.Windows.Forms.ComboBox
        Me.txtPozitie = New System.Windows.Forms.TextBox
        Me.lblPozitie = New System.Windows.Forms.Label
        Me.txtSimbol = New System.Windows.Forms.TextBox
        Me.lblSimbol = New System.Windows.Forms.Label
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.pnlTop.SuspendLayout()
        Me.pnlDown.SuspendLayout()
        Me.pnlCenter.SuspendLayout()
        Me.PanelSimbol.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtInput
        '
        Me.txtInput.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInput.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInput.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInput.Location = New System.Drawing.Point(3, 100)
        Me.txtInput.MaxLength = 5000
        Me.txtInput.Multiline = True
        Me.txtInput.Name = "txtInput"
        Me.txtInput.Size = New System.Drawing.Size(408, 16)
        Me.txtInput.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOK.Location = New System.Drawing.Point(220, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        '
        'lblMesaj
        '
        Me.lblMesaj.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblMesaj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMesaj.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesaj.Location = New System.Drawing.Point(8, 6)
        Me.lblMesaj.Name = "lblMesaj"
        Me.lblMesaj.Size = New System.Drawing.Size(408, 64)
        Me.lblMesaj.TabIndex = 0
        Me.lblMesaj.Text = "       Introduceti numele operatorului sau al persoanei care va folosi in mod cur" & _
            "ent GarneTo Deviz Profesional 2011!"
        Me.lblMesaj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCancel.Location = New System.Drawing.Point(316, 6)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        '
        'lblExemplu
        '
        Me.lblExemplu.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExemplu.Location = New System.Drawing.Point(8, 73)
        Me.lblExemplu.Name = "lblExemplu"
        Me.lblExemplu.Size = New System.Drawing.Size(408, 24)
        Me.lblExemplu.TabIndex = 1
        Me.lblExemplu.Text = "( ca de exemplu:  Andrei )"
        Me.lblExemplu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.cmbNoteSubsol)
        Me.pnlTop.Controls.Add(Me.txtInput)
        Me.pnlTop.Controls.Add(Me.lblNote)
        Me.pnlTop.Controls.Add(Me.lblExemplu)
        Me.pnlTop.Controls.Add(Me.lblMesaj)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(426, 130)
        Me.pnlTop.TabIndex = 0
        '
        'cmbNoteSubsol
        '
        Me.cmbNoteSubsol.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbNoteSubsol.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmbNoteSubsol.DropDownHeight = 212
        Me.cmbNoteSubsol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNoteSubsol.FormattingEnabled = True
        Me.cmbNoteSubsol.IntegralHeight = False
        Me.cmbNoteSubsol.ItemHeight = 13
        Me.cmbNoteSubsol.Location = New System.Drawing.Point(93, 73)
        Me.cmbNoteSubsol.Name = "cmbNoteSubsol"
        Me.cmbNoteSubsol.Size = New System.Drawing.Size(313, 21)
        Me.cmbNoteSubsol.TabIndex = 3
        Me.cmbNoteSubsol.Visible = False
        '
        'lblNote
        '
        Me.lblNote.BackColor = System.Drawing.Color.Transparent
        Me.lblNote.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNote.Location = New System.Drawing.Point(8, 72)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(89, 23)
        Me.lblNote.TabIndex = 57
        Me.lblNote.Text = "Note existente:"
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNote.Visible = False
        '
        'pnlDown
        '
        Me.pnlDown.Controls.Add(Me.btnCancel)
        Me.pnlDown.Controls.Add(Me.btnOK)
        Me.pnlDown.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlDown.Location = New System.Drawing.Point(0, 208)
        Me.pnlDown.Name = "pnlDown"
        Me.pnlDown.Size = New System.Drawing.Size(426, 32)
        Me.pnlDown.TabIndex = 3
        '
        'txtCantitate
        '
        Me.txtCantitate.BackColor = System.Drawing.Color.White
        Me.txtCantitate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCantitate.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantitate.Location = New System.Drawing.Point(331, 9)
        Me.txtCantitate.Name = "txtCantitate"
        Me.txtCantitate.Size = New System.Drawing.Size(85, 23)
        Me.txtCantitate.TabIndex = 1
        Me.txtCantitate.Text = "1"
        Me.txtCantitate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCantitate
        '
        Me.lblCantitate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblCantitate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCantitate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCantitate.Location = New System.Drawing.Point(8, 9)
        Me.lblCantitate.Name = "lblCantitate"
        Me.lblCantitate.Size = New System.Drawing.Size(323, 23)
        Me.lblCantitate.TabIndex = 0
        Me.lblCantitate.Text = "Introduceti cantitatea echivalenta din deviz a normei compuse :"
        Me.lblCantitate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlCenter
        '
        Me.pnlCenter.Controls.Add(Me.lblCantitate)
        Me.pnlCenter.Controls.Add(Me.txtCantitate)
        Me.pnlCenter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlCenter.Location = New System.Drawing.Point(0, 167)
        Me.pnlCenter.Name = "pnlCenter"
        Me.pnlCenter.Size = New System.Drawing.Size(426, 41)
        Me.pnlCenter.TabIndex = 2
        Me.pnlCenter.Visible = False
        '
        'PanelSimbol
        '
        Me.PanelSimbol.Controls.Add(Me.cboUM)
        Me.PanelSimbol.Controls.Add(Me.txtPozitie)
        Me.PanelSimbol.Controls.Add(Me.lblPozitie)
        Me.PanelSimbol.Controls.Add(Me.txtSimbol)
        Me.PanelSimbol.Controls.Add(Me.lblSimbol)
        Me.PanelSimbol.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelSimbol.Location = New System.Drawing.Point(0, 130)
        Me.PanelSimbol.Name = "PanelSimbol"
        Me.PanelSimbol.Size = New System.Drawing.Size(426, 37)
        Me.PanelSimbol.TabIndex = 1
        Me.PanelSimbol.Visible = False
        '
        'cboUM
        '
        Me.cboUM.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboUM.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboUM.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboUM.DropDownHeight = 212
        Me.cboUM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUM.IntegralHeight = False
        Me.cboUM.Location = New System.Drawing.Point(52, 6)
        Me.cboUM.Name = "cboUM"
        Me.cboUM.Size = New System.Drawing.Size(104, 22)
        Me.cboUM.TabIndex = 56
        Me.cboUM.Visible = False
        '
        'txtPozitie
        '
        Me.txtPozitie.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtPozitie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPozitie.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPozitie.Location = New System.Drawing.Point(52, 5)
        Me.txtPozitie.MaxLength = 100
        Me.txtPozitie.Multiline = True
        Me.txtPozitie.Name = "txtPozitie"
        Me.txtPozitie.Size = New System.Drawing.Size(106, 40)
        Me.txtPozitie.TabIndex = 3
        '
        'lblPozitie
        '
        Me.lblPozitie.BackColor = System.Drawing.Color.Transparent
        Me.lblPozitie.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPozitie.Location = New System.Drawing.Point(8, 5)
        Me.lblPozitie.Name = "lblPozitie"
        Me.lblPozitie.Size = New System.Drawing.Size(42, 23)
        Me.lblPozitie.TabIndex = 2
        Me.lblPozitie.Text = "Pozitie:"
        Me.lblPozitie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSimbol
        '
        Me.txtSimbol.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSimbol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSimbol.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSimbol.Location = New System.Drawing.Point(209, 5)
        Me.txtSimbol.MaxLength = 100
        Me.txtSimbol.Multiline = True
        Me.txtSimbol.Name = "txtSimbol"
        Me.txtSimbol.Size = New System.Drawing.Size(207, 23)
        Me.txtSimbol.TabIndex = 1
        '
        'lblSimbol
        '
        Me.lblSimbol.BackColor = System.Drawing.Color.Transparent
        Me.lblSimbol.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSimbol.Location = New System.Drawing.Point(165, 5)
        Me.lblSimbol.Name = "lblSimbol"
        Me.lblSimbol.Size = New System.Drawing.Size(50, 23)
        Me.lblSimbol.TabIndex = 0
        Me.lblSimbol.Text = "Simbol:"
        Me.lblSimbol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'ImputDenumire
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Silver
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(426, 240)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlTop)
        Me.Controls.Add(Me.PanelSimbol)
        Me.Controls.Add(Me.pnlCenter)
        Me.Controls.Add(Me.pnlDown)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "ImputDenumire"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Utilizator local"
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        Me.pnlDown.ResumeLayout(False)
        Me.pnlCenter.ResumeLayout(False)
        Me.pnlCenter.PerformLayout()
        Me.PanelSimbol.ResumeLayout(False)
        Me.PanelSimbol.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtInput As System.Windows.Forms.TextBox
    Friend WithEvents lblMesaj As System.Windows.Forms.Label
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents pnlDown As System.Windows.Forms.Panel
    Friend WithEvents txtCantitate As System.Windows.Forms.TextBox
    Friend WithEvents lblCantitate As System.Windows.Forms.Label
    Friend WithEvents pnlCenter As System.Windows.Forms.Panel
    Friend WithEvents PanelSimbol As System.Windows.Forms.Panel
    Friend WithEvents txtSimbol As System.Windows.Forms.TextBox
    Friend WithEvents lblSimbol As System.Windows.Forms.Label
    Friend WithEvents txtPozitie As System.Windows.Forms.TextBox
    Friend WithEvents lblPozitie As System.Windows.Forms.Label
    Friend WithEvents cboUM As System.Windows.Forms.ComboBox
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents cmbNoteSubsol As System.Windows.Forms.ComboBox
    Friend WithEvents lblExemplu As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
End Class
