Partial Class frmAlegLista
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlegLista))
        Me.dvwLista = New System.Data.DataView
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.boxLista = New System.Windows.Forms.Panel
        Me.dgvResurse = New GarneTo.Utilitare.DataGridViewExport
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cbPozImplicit = New System.Windows.Forms.CheckBox
        Me.nudPozitieImplicit = New System.Windows.Forms.NumericUpDown
        Me.lblResImplicita = New System.Windows.Forms.Label
        Me.txtFiltrare = New System.Windows.Forms.TextBox
        Me.lblLista = New System.Windows.Forms.Label
        Me.cmbUM = New System.Windows.Forms.ComboBox
        Me.lblUM = New System.Windows.Forms.Label
        Me.btnSalvareFiltru = New System.Windows.Forms.Button
        Me.lblFiltruDen = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.boxDenumire = New System.Windows.Forms.Panel
        Me.lblAtentie = New System.Windows.Forms.Label
        Me.txtDenumire = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.dvwLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxLista.SuspendLayout()
        CType(Me.dgvResurse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.nudPozitieImplicit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxDenumire.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Location = New System.Drawing.Point(384, 75)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 11
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Location = New System.Drawing.Point(384, 47)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 12
        Me.btnOK.TabStop = False
        Me.btnOK.Text = "OK"
        '
        'boxLista
        '
        Me.boxLista.Controls.Add(Me.dgvResurse)
        Me.boxLista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.boxLista.Location = New System.Drawing.Point(0, 139)
        Me.boxLista.Name = "boxLista"
        Me.boxLista.Size = New System.Drawing.Size(552, 406)
        Me.boxLista.TabIndex = 13
        '
        'dgvResurse
        '
        Me.dgvResurse.AllowUserToAddRows = False
        Me.dgvResurse.AllowUserToDeleteRows = False
        Me.dgvResurse.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvResurse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvResurse.Location = New System.Drawing.Point(0, 0)
        Me.dgvResurse.Name = "dgvResurse"
        Me.dgvResurse.ReadOnly = True
        Me.dgvResurse.Size = New System.Drawing.Size(552, 406)
        Me.dgvResurse.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cbPozImplicit)
        Me.Panel2.Controls.Add(Me.nudPozitieImplicit)
        Me.Panel2.Controls.Add(Me.lblResImplicita)
        Me.Panel2.Controls.Add(Me.txtFiltrare)
        Me.Panel2.Controls.Add(Me.lblLista)
        Me.Panel2.Controls.Add(Me.cmbUM)
        Me.Panel2.Controls.Add(Me.lblUM)
        Me.Panel2.Controls.Add(Me.btnSalvareFiltru)
        Me.Panel2.Controls.Add(Me.lblFiltruDen)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.btnOK)
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(552, 139)
        Me.Panel2.TabIndex = 14
        '
        'cbPozImplicit
        '
        Me.cbPozImplicit.AutoSize = True
        Me.cbPozImplicit.Location = New System.Drawing.Point(12, 84)
        Me.cbPozImplicit.Name = "cbPozImplicit"
        Me.cbPozImplicit.Size = New System.Drawing.Size(94, 17)
        Me.cbPozImplicit.TabIndex = 38
        Me.cbPozImplicit.Text = "Pozitie implicit:"
        Me.cbPozImplicit.UseVisualStyleBackColor = True
        '
        'nudPozitieImplicit
        '
        Me.nudPozitieImplicit.Enabled = False
        Me.nudPozitieImplicit.Location = New System.Drawing.Point(112, 83)
        Me.nudPozitieImplicit.Name = "nudPozitieImplicit"
        Me.nudPozitieImplicit.Size = New System.Drawing.Size(120, 20)
        Me.nudPozitieImplicit.TabIndex = 37
        Me.nudPozitieImplicit.Visible = False
        '
        'lblResImplicita
        '
        Me.lblResImplicita.Location = New System.Drawing.Point(9, 118)
        Me.lblResImplicita.Name = "lblResImplicita"
        Me.lblResImplicita.Size = New System.Drawing.Size(357, 18)
        Me.lblResImplicita.TabIndex = 36
        Me.lblResImplicita.Text = "Material implicit din pozitia marcata (daca exista)"
        Me.lblResImplicita.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFiltrare
        '
        Me.txtFiltrare.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFiltrare.Location = New System.Drawing.Point(8, 57)
        Me.txtFiltrare.Name = "txtFiltrare"
        Me.txtFiltrare.Size = New System.Drawing.Size(271, 20)
        Me.txtFiltrare.TabIndex = 35
        '
        'lblLista
        '
        Me.lblLista.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLista.Location = New System.Drawing.Point(8, 6)
        Me.lblLista.Name = "lblLista"
        Me.lblLista.Size = New System.Drawing.Size(543, 33)
        Me.lblLista.TabIndex = 29
        Me.lblLista.Text = "Lista:"
        '
        'cmbUM
        '
        Me.cmbUM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbUM.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbUM.Location = New System.Drawing.Point(285, 56)
        Me.cmbUM.Name = "cmbUM"
        Me.cmbUM.Size = New System.Drawing.Size(53, 21)
        Me.cmbUM.TabIndex = 34
        '
        'lblUM
        '
        Me.lblUM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUM.Location = New System.Drawing.Point(282, 35)
        Me.lblUM.Name = "lblUM"
        Me.lblUM.Size = New System.Drawing.Size(36, 21)
        Me.lblUM.TabIndex = 30
        Me.lblUM.Text = "UM:"
        Me.lblUM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSalvareFiltru
        '
        Me.btnSalvareFiltru.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalvareFiltru.Enabled = False
        Me.btnSalvareFiltru.Image = CType(resources.GetObject("btnSalvareFiltru.Image"), System.Drawing.Image)
        Me.btnSalvareFiltru.Location = New System.Drawing.Point(344, 55)
        Me.btnSalvareFiltru.Name = "btnSalvareFiltru"
        Me.btnSalvareFiltru.Size = New System.Drawing.Size(22, 21)
        Me.btnSalvareFiltru.TabIndex = 33
        Me.btnSalvareFiltru.Text = "..."
        Me.btnSalvareFiltru.UseVisualStyleBackColor = False
        Me.btnSalvareFiltru.Visible = False
        '
        'lblFiltruDen
        '
        Me.lblFiltruDen.Location = New System.Drawing.Point(8, 34)
        Me.lblFiltruDen.Name = "lblFiltruDen"
        Me.lblFiltruDen.Size = New System.Drawing.Size(37, 21)
        Me.lblFiltruDen.TabIndex = 31
        Me.lblFiltruDen.Text = "Filtru:"
        Me.lblFiltruDen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 105)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(368, 26)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Resurse din lista curenta:"
        '
        'boxDenumire
        '
        Me.boxDenumire.Controls.Add(Me.lblAtentie)
        Me.boxDenumire.Controls.Add(Me.txtDenumire)
        Me.boxDenumire.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.boxDenumire.Location = New System.Drawing.Point(0, 545)
        Me.boxDenumire.Name = "boxDenumire"
        Me.boxDenumire.Size = New System.Drawing.Size(552, 56)
        Me.boxDenumire.TabIndex = 15
        Me.boxDenumire.Visible = False
        '
        'lblAtentie
        '
        Me.lblAtentie.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAtentie.Location = New System.Drawing.Point(207, 8)
        Me.lblAtentie.Name = "lblAtentie"
        Me.lblAtentie.Size = New System.Drawing.Size(342, 46)
        Me.lblAtentie.TabIndex = 1
        Me.lblAtentie.Text = "lblAtentie"
        '
        'txtDenumire
        '
        Me.txtDenumire.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDenumire.Location = New System.Drawing.Point(0, 0)
        Me.txtDenumire.Multiline = True
        Me.txtDenumire.Name = "txtDenumire"
        Me.txtDenumire.Size = New System.Drawing.Size(552, 56)
        Me.txtDenumire.TabIndex = 0
        Me.txtDenumire.Visible = False
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'frmAlegLista
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(552, 601)
        Me.Controls.Add(Me.boxLista)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.boxDenumire)
        Me.Name = "frmAlegLista"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmAlegLista"
        CType(Me.dvwLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.boxLista.ResumeLayout(False)
        CType(Me.dgvResurse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.nudPozitieImplicit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.boxDenumire.ResumeLayout(False)
        Me.boxDenumire.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dvwLista As System.Data.DataView = New System.Data.DataView
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents boxLista As System.Windows.Forms.Panel
    Friend WithEvents boxDenumire As System.Windows.Forms.Panel
    Friend WithEvents txtDenumire As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblLista As System.Windows.Forms.Label
    Friend WithEvents lblFiltruDen As System.Windows.Forms.Label
    Friend WithEvents lblUM As System.Windows.Forms.Label
    Friend WithEvents btnSalvareFiltru As System.Windows.Forms.Button
    Friend WithEvents cmbUM As System.Windows.Forms.ComboBox
    Friend WithEvents txtFiltrare As System.Windows.Forms.TextBox
    Friend WithEvents lblAtentie As System.Windows.Forms.Label
    Friend WithEvents lblResImplicita As System.Windows.Forms.Label
    Friend WithEvents dgvResurse As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents nudPozitieImplicit As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbPozImplicit As System.Windows.Forms.CheckBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
End Class
