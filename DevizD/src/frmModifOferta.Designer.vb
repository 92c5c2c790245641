<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModifOferta
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmModifOferta))
        Me.txtDenumire = New System.Windows.Forms.TextBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.boxOferte = New System.Windows.Forms.GroupBox()
        Me.lblCPSA = New System.Windows.Forms.Label()
        Me.cboCPSA = New System.Windows.Forms.ComboBox()
        Me.lblCAEN = New System.Windows.Forms.Label()
        Me.cboCAEN = New System.Windows.Forms.ComboBox()
        Me.txtCodEx = New System.Windows.Forms.TextBox()
        Me.lblCodEx = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblMatComMesaj = New System.Windows.Forms.Label()
        Me.lblFurnbox1 = New System.Windows.Forms.Label()
        Me.lblUm = New System.Windows.Forms.Label()
        Me.cmbUM = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnUMNoua = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.mnuModifRap = New System.Windows.Forms.MenuItem()
        Me.lblAddWizardTitlu = New System.Windows.Forms.Label()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxOferte.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtDenumire
        '
        Me.txtDenumire.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDenumire.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDenumire.Location = New System.Drawing.Point(136, 123)
        Me.txtDenumire.Name = "txtDenumire"
        Me.txtDenumire.Size = New System.Drawing.Size(440, 20)
        Me.txtDenumire.TabIndex = 4
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Silver
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnCancel.Location = New System.Drawing.Point(517, 416)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.Silver
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnOK.Location = New System.Drawing.Point(437, 416)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 9
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.DataMember = ""
        '
        'boxOferte
        '
        Me.boxOferte.Controls.Add(Me.lblCPSA)
        Me.boxOferte.Controls.Add(Me.cboCPSA)
        Me.boxOferte.Controls.Add(Me.lblCAEN)
        Me.boxOferte.Controls.Add(Me.cboCAEN)
        Me.boxOferte.Controls.Add(Me.txtCodEx)
        Me.boxOferte.Controls.Add(Me.lblCodEx)
        Me.boxOferte.Controls.Add(Me.Panel2)
        Me.boxOferte.Controls.Add(Me.txtDenumire)
        Me.boxOferte.Controls.Add(Me.lblFurnbox1)
        Me.boxOferte.Controls.Add(Me.lblUm)
        Me.boxOferte.Controls.Add(Me.cmbUM)
        Me.boxOferte.Controls.Add(Me.Label5)
        Me.boxOferte.Controls.Add(Me.btnUMNoua)
        Me.boxOferte.Controls.Add(Me.Label8)
        Me.boxOferte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.boxOferte.Location = New System.Drawing.Point(12, 66)
        Me.boxOferte.Name = "boxOferte"
        Me.boxOferte.Size = New System.Drawing.Size(584, 344)
        Me.boxOferte.TabIndex = 10
        Me.boxOferte.TabStop = False
        '
        'lblCPSA
        '
        Me.lblCPSA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCPSA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCPSA.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCPSA.Location = New System.Drawing.Point(8, 309)
        Me.lblCPSA.Name = "lblCPSA"
        Me.lblCPSA.Size = New System.Drawing.Size(128, 22)
        Me.lblCPSA.TabIndex = 81
        Me.lblCPSA.Text = "CPSA"
        Me.lblCPSA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCPSA
        '
        Me.cboCPSA.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboCPSA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCPSA.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCPSA.Location = New System.Drawing.Point(136, 309)
        Me.cboCPSA.Name = "cboCPSA"
        Me.cboCPSA.Size = New System.Drawing.Size(440, 23)
        Me.cboCPSA.TabIndex = 80
        '
        'lblCAEN
        '
        Me.lblCAEN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCAEN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCAEN.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCAEN.Location = New System.Drawing.Point(8, 260)
        Me.lblCAEN.Name = "lblCAEN"
        Me.lblCAEN.Size = New System.Drawing.Size(128, 23)
        Me.lblCAEN.TabIndex = 79
        Me.lblCAEN.Text = "CAEN"
        Me.lblCAEN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCAEN
        '
        Me.cboCAEN.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboCAEN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCAEN.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCAEN.Location = New System.Drawing.Point(136, 260)
        Me.cboCAEN.Name = "cboCAEN"
        Me.cboCAEN.Size = New System.Drawing.Size(440, 23)
        Me.cboCAEN.TabIndex = 78
        '
        'txtCodEx
        '
        Me.txtCodEx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodEx.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodEx.Location = New System.Drawing.Point(136, 216)
        Me.txtCodEx.Name = "txtCodEx"
        Me.txtCodEx.Size = New System.Drawing.Size(440, 20)
        Me.txtCodEx.TabIndex = 71
        '
        'lblCodEx
        '
        Me.lblCodEx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCodEx.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodEx.Image = CType(resources.GetObject("lblCodEx.Image"), System.Drawing.Image)
        Me.lblCodEx.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCodEx.Location = New System.Drawing.Point(8, 216)
        Me.lblCodEx.Name = "lblCodEx"
        Me.lblCodEx.Size = New System.Drawing.Size(128, 20)
        Me.lblCodEx.TabIndex = 70
        Me.lblCodEx.Text = "  Cod"
        Me.lblCodEx.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblMatComMesaj)
        Me.Panel2.Location = New System.Drawing.Point(8, 16)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(568, 48)
        Me.Panel2.TabIndex = 69
        '
        'lblMatComMesaj
        '
        Me.lblMatComMesaj.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMatComMesaj.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMatComMesaj.Location = New System.Drawing.Point(0, 0)
        Me.lblMatComMesaj.Name = "lblMatComMesaj"
        Me.lblMatComMesaj.Size = New System.Drawing.Size(566, 46)
        Me.lblMatComMesaj.TabIndex = 0
        Me.lblMatComMesaj.Text = "          Modificati denumirea sau unitatea de masura a ofertei."
        Me.lblMatComMesaj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFurnbox1
        '
        Me.lblFurnbox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFurnbox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFurnbox1.Location = New System.Drawing.Point(136, 80)
        Me.lblFurnbox1.Name = "lblFurnbox1"
        Me.lblFurnbox1.Size = New System.Drawing.Size(440, 20)
        Me.lblFurnbox1.TabIndex = 1
        Me.lblFurnbox1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUm
        '
        Me.lblUm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblUm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUm.Location = New System.Drawing.Point(8, 168)
        Me.lblUm.Name = "lblUm"
        Me.lblUm.Size = New System.Drawing.Size(128, 22)
        Me.lblUm.TabIndex = 3
        Me.lblUm.Text = "  Um"
        Me.lblUm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbUM
        '
        Me.cmbUM.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmbUM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUM.Location = New System.Drawing.Point(136, 168)
        Me.cmbUM.Name = "cmbUM"
        Me.cmbUM.Size = New System.Drawing.Size(128, 22)
        Me.cmbUM.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 20)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "  Denumire"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnUMNoua
        '
        Me.btnUMNoua.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnUMNoua.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnUMNoua.Location = New System.Drawing.Point(269, 168)
        Me.btnUMNoua.Name = "btnUMNoua"
        Me.btnUMNoua.Size = New System.Drawing.Size(32, 23)
        Me.btnUMNoua.TabIndex = 6
        Me.btnUMNoua.Text = ". . ."
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 20)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "  Furnizor"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuModifRap})
        '
        'mnuModifRap
        '
        Me.mnuModifRap.Index = 0
        Me.mnuModifRap.Text = "Modificare raport"
        '
        'lblAddWizardTitlu
        '
        Me.lblAddWizardTitlu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAddWizardTitlu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAddWizardTitlu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddWizardTitlu.Location = New System.Drawing.Point(0, 0)
        Me.lblAddWizardTitlu.Name = "lblAddWizardTitlu"
        Me.lblAddWizardTitlu.Size = New System.Drawing.Size(611, 56)
        Me.lblAddWizardTitlu.TabIndex = 13
        Me.lblAddWizardTitlu.Text = "Modificare oferta"
        Me.lblAddWizardTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmModifOferta
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.SkyBlue
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(611, 453)
        Me.Controls.Add(Me.lblAddWizardTitlu)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.boxOferte)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmModifOferta"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Modificare"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.boxOferte.ResumeLayout(False)
        Me.boxOferte.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblCPSA As System.Windows.Forms.Label
    Friend WithEvents cboCPSA As System.Windows.Forms.ComboBox
    Friend WithEvents lblCAEN As System.Windows.Forms.Label
    Friend WithEvents cboCAEN As System.Windows.Forms.ComboBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtDenumire As System.Windows.Forms.TextBox
    Friend WithEvents boxOferte As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblFurnbox1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblMatComMesaj As System.Windows.Forms.Label
    Friend WithEvents lblAddWizardTitlu As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuModifRap As System.Windows.Forms.MenuItem
    Friend WithEvents cmbUM As System.Windows.Forms.ComboBox
    Friend WithEvents btnUMNoua As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtCodEx As System.Windows.Forms.TextBox
    Friend WithEvents lblCodEx As System.Windows.Forms.Label
    Friend WithEvents lblUm As System.Windows.Forms.Label
End Class
