<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFindAdd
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFindAdd))
        Me.panMatTeh = New System.Windows.Forms.Panel
        Me.dgvRezultate = New GarneTo.Utilitare.DataGridViewExport
        Me.panFind = New System.Windows.Forms.Panel
        Me.panFiltrareDupa = New System.Windows.Forms.Panel
        Me.ckbOfeCPSA = New System.Windows.Forms.CheckBox
        Me.ckbOfeCAEN = New System.Windows.Forms.CheckBox
        Me.ckbOfePretRef = New System.Windows.Forms.CheckBox
        Me.ckbOfeGenerala = New System.Windows.Forms.CheckBox
        Me.ckbOfeFavorita = New System.Windows.Forms.CheckBox
        Me.lblCriteriuCautare = New System.Windows.Forms.Label
        Me.ckbRepetata = New System.Windows.Forms.CheckBox
        Me.btnSetareFiltru = New System.Windows.Forms.Button
        Me.ckbFiltru = New System.Windows.Forms.CheckBox
        Me.ckbFind = New System.Windows.Forms.CheckBox
        Me.btnBackFind = New System.Windows.Forms.Button
        Me.btnOkFind = New System.Windows.Forms.Button
        Me.cmbFiltrare = New System.Windows.Forms.ComboBox
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnCautare = New System.Windows.Forms.Button
        Me.btnToate = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblRezultat = New System.Windows.Forms.Label
        Me.panBut = New System.Windows.Forms.Panel
        Me.cmnExtinde = New System.Windows.Forms.ContextMenu
        Me.mnuOfeFav = New System.Windows.Forms.MenuItem
        Me.mnuOfeGen = New System.Windows.Forms.MenuItem
        Me.mnuOfeCAEN = New System.Windows.Forms.MenuItem
        Me.mnuOfeCPSA = New System.Windows.Forms.MenuItem
        Me.mnuOfePretRef = New System.Windows.Forms.MenuItem
        Me.cmnPret = New System.Windows.Forms.ContextMenu
        Me.mnuModificare = New System.Windows.Forms.MenuItem
        Me.mnuStergere = New System.Windows.Forms.MenuItem
        Me.timerFiltrare = New System.Windows.Forms.Timer(Me.components)
        Me.panJos = New System.Windows.Forms.Panel
        Me.btnAnulareCautare = New System.Windows.Forms.Button
        Me.Cancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.panMatTeh.SuspendLayout()
        CType(Me.dgvRezultate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panFind.SuspendLayout()
        Me.panFiltrareDupa.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.panBut.SuspendLayout()
        Me.panJos.SuspendLayout()
        Me.SuspendLayout()
        '
        'panMatTeh
        '
        Me.panMatTeh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panMatTeh.Controls.Add(Me.dgvRezultate)
        Me.panMatTeh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panMatTeh.Location = New System.Drawing.Point(0, 137)
        Me.panMatTeh.Name = "panMatTeh"
        Me.panMatTeh.Size = New System.Drawing.Size(692, 283)
        Me.panMatTeh.TabIndex = 15
        '
        'dgvRezultate
        '
        Me.dgvRezultate.AllowUserToAddRows = False
        Me.dgvRezultate.AllowUserToDeleteRows = False
        Me.dgvRezultate.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRezultate.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvRezultate.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRezultate.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvRezultate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvRezultate.Location = New System.Drawing.Point(0, 0)
        Me.dgvRezultate.MultiSelect = False
        Me.dgvRezultate.Name = "dgvRezultate"
        Me.dgvRezultate.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRezultate.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvRezultate.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRezultate.Size = New System.Drawing.Size(690, 281)
        Me.dgvRezultate.TabIndex = 0
        '
        'panFind
        '
        Me.panFind.Controls.Add(Me.panFiltrareDupa)
        Me.panFind.Controls.Add(Me.ckbRepetata)
        Me.panFind.Controls.Add(Me.btnSetareFiltru)
        Me.panFind.Controls.Add(Me.ckbFiltru)
        Me.panFind.Controls.Add(Me.ckbFind)
        Me.panFind.Controls.Add(Me.btnBackFind)
        Me.panFind.Controls.Add(Me.btnOkFind)
        Me.panFind.Controls.Add(Me.cmbFiltrare)
        Me.panFind.Dock = System.Windows.Forms.DockStyle.Top
        Me.panFind.Location = New System.Drawing.Point(0, 56)
        Me.panFind.Name = "panFind"
        Me.panFind.Size = New System.Drawing.Size(692, 81)
        Me.panFind.TabIndex = 71
        '
        'panFiltrareDupa
        '
        Me.panFiltrareDupa.Controls.Add(Me.ckbOfeCPSA)
        Me.panFiltrareDupa.Controls.Add(Me.ckbOfeCAEN)
        Me.panFiltrareDupa.Controls.Add(Me.ckbOfePretRef)
        Me.panFiltrareDupa.Controls.Add(Me.ckbOfeGenerala)
        Me.panFiltrareDupa.Controls.Add(Me.ckbOfeFavorita)
        Me.panFiltrareDupa.Controls.Add(Me.lblCriteriuCautare)
        Me.panFiltrareDupa.Location = New System.Drawing.Point(12, 32)
        Me.panFiltrareDupa.Name = "panFiltrareDupa"
        Me.panFiltrareDupa.Size = New System.Drawing.Size(499, 35)
        Me.panFiltrareDupa.TabIndex = 85
        '
        'ckbOfeCPSA
        '
        Me.ckbOfeCPSA.Appearance = System.Windows.Forms.Appearance.Button
        Me.ckbOfeCPSA.AutoSize = True
        Me.ckbOfeCPSA.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightSkyBlue
        Me.ckbOfeCPSA.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ckbOfeCPSA.Location = New System.Drawing.Point(438, 7)
        Me.ckbOfeCPSA.Name = "ckbOfeCPSA"
        Me.ckbOfeCPSA.Size = New System.Drawing.Size(45, 23)
        Me.ckbOfeCPSA.TabIndex = 89
        Me.ckbOfeCPSA.Text = "CPSA"
        Me.ckbOfeCPSA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ckbOfeCPSA.UseVisualStyleBackColor = True
        '
        'ckbOfeCAEN
        '
        Me.ckbOfeCAEN.Appearance = System.Windows.Forms.Appearance.Button
        Me.ckbOfeCAEN.AutoSize = True
        Me.ckbOfeCAEN.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightSkyBlue
        Me.ckbOfeCAEN.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ckbOfeCAEN.Location = New System.Drawing.Point(383, 7)
        Me.ckbOfeCAEN.Name = "ckbOfeCAEN"
        Me.ckbOfeCAEN.Size = New System.Drawing.Size(46, 23)
        Me.ckbOfeCAEN.TabIndex = 88
        Me.ckbOfeCAEN.Text = "CAEN"
        Me.ckbOfeCAEN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ckbOfeCAEN.UseVisualStyleBackColor = True
        '
        'ckbOfePretRef
        '
        Me.ckbOfePretRef.Appearance = System.Windows.Forms.Appearance.Button
        Me.ckbOfePretRef.AutoSize = True
        Me.ckbOfePretRef.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightSkyBlue
        Me.ckbOfePretRef.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ckbOfePretRef.Location = New System.Drawing.Point(286, 7)
        Me.ckbOfePretRef.Name = "ckbOfePretRef"
        Me.ckbOfePretRef.Size = New System.Drawing.Size(88, 23)
        Me.ckbOfePretRef.TabIndex = 87
        Me.ckbOfePretRef.Text = "Preturi referinta"
        Me.ckbOfePretRef.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ckbOfePretRef.UseVisualStyleBackColor = True
        '
        'ckbOfeGenerala
        '
        Me.ckbOfeGenerala.Appearance = System.Windows.Forms.Appearance.Button
        Me.ckbOfeGenerala.AutoSize = True
        Me.ckbOfeGenerala.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightSkyBlue
        Me.ckbOfeGenerala.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ckbOfeGenerala.Location = New System.Drawing.Point(191, 7)
        Me.ckbOfeGenerala.Name = "ckbOfeGenerala"
        Me.ckbOfeGenerala.Size = New System.Drawing.Size(86, 23)
        Me.ckbOfeGenerala.TabIndex = 86
        Me.ckbOfeGenerala.Text = "Preturi furnizori"
        Me.ckbOfeGenerala.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ckbOfeGenerala.UseVisualStyleBackColor = True
        '
        'ckbOfeFavorita
        '
        Me.ckbOfeFavorita.Appearance = System.Windows.Forms.Appearance.Button
        Me.ckbOfeFavorita.AutoSize = True
        Me.ckbOfeFavorita.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightSkyBlue
        Me.ckbOfeFavorita.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ckbOfeFavorita.Location = New System.Drawing.Point(97, 7)
        Me.ckbOfeFavorita.Name = "ckbOfeFavorita"
        Me.ckbOfeFavorita.Size = New System.Drawing.Size(85, 23)
        Me.ckbOfeFavorita.TabIndex = 85
        Me.ckbOfeFavorita.Text = "Preturi favorite"
        Me.ckbOfeFavorita.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ckbOfeFavorita.UseVisualStyleBackColor = False
        '
        'lblCriteriuCautare
        '
        Me.lblCriteriuCautare.AutoSize = True
        Me.lblCriteriuCautare.Location = New System.Drawing.Point(9, 12)
        Me.lblCriteriuCautare.Name = "lblCriteriuCautare"
        Me.lblCriteriuCautare.Size = New System.Drawing.Size(68, 13)
        Me.lblCriteriuCautare.TabIndex = 84
        Me.lblCriteriuCautare.Text = "Filtrare dupa:"
        '
        'ckbRepetata
        '
        Me.ckbRepetata.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ckbRepetata.AutoSize = True
        Me.ckbRepetata.Enabled = False
        Me.ckbRepetata.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ckbRepetata.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbRepetata.Location = New System.Drawing.Point(563, 35)
        Me.ckbRepetata.Name = "ckbRepetata"
        Me.ckbRepetata.Size = New System.Drawing.Size(105, 18)
        Me.ckbRepetata.TabIndex = 84
        Me.ckbRepetata.Text = "&Atasare repetata"
        Me.ckbRepetata.Visible = False
        '
        'btnSetareFiltru
        '
        Me.btnSetareFiltru.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSetareFiltru.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSetareFiltru.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetareFiltru.Location = New System.Drawing.Point(655, 12)
        Me.btnSetareFiltru.Name = "btnSetareFiltru"
        Me.btnSetareFiltru.Size = New System.Drawing.Size(28, 20)
        Me.btnSetareFiltru.TabIndex = 28
        Me.btnSetareFiltru.Text = "..."
        Me.btnSetareFiltru.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ckbFiltru
        '
        Me.ckbFiltru.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ckbFiltru.AutoSize = True
        Me.ckbFiltru.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ckbFiltru.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbFiltru.Location = New System.Drawing.Point(563, 17)
        Me.ckbFiltru.Name = "ckbFiltru"
        Me.ckbFiltru.Size = New System.Drawing.Size(83, 18)
        Me.ckbFiltru.TabIndex = 27
        Me.ckbFiltru.Text = "&Include Filtru"
        '
        'ckbFind
        '
        Me.ckbFind.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ckbFind.AutoSize = True
        Me.ckbFind.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ckbFind.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbFind.Location = New System.Drawing.Point(563, 0)
        Me.ckbFind.Name = "ckbFind"
        Me.ckbFind.Size = New System.Drawing.Size(61, 18)
        Me.ckbFind.TabIndex = 18
        Me.ckbFind.Text = "&General"
        '
        'btnBackFind
        '
        Me.btnBackFind.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnBackFind.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBackFind.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackFind.Location = New System.Drawing.Point(4, 5)
        Me.btnBackFind.Name = "btnBackFind"
        Me.btnBackFind.Size = New System.Drawing.Size(20, 23)
        Me.btnBackFind.TabIndex = 17
        Me.btnBackFind.Text = "<<<"
        Me.btnBackFind.UseVisualStyleBackColor = False
        '
        'btnOkFind
        '
        Me.btnOkFind.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOkFind.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOkFind.Location = New System.Drawing.Point(24, 5)
        Me.btnOkFind.Name = "btnOkFind"
        Me.btnOkFind.Size = New System.Drawing.Size(40, 23)
        Me.btnOkFind.TabIndex = 16
        Me.btnOkFind.Text = "OK"
        Me.btnOkFind.UseVisualStyleBackColor = False
        '
        'cmbFiltrare
        '
        Me.cmbFiltrare.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbFiltrare.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbFiltrare.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbFiltrare.Location = New System.Drawing.Point(67, 5)
        Me.cmbFiltrare.Name = "cmbFiltrare"
        Me.cmbFiltrare.Size = New System.Drawing.Size(489, 21)
        Me.cmbFiltrare.TabIndex = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        '
        'btnCautare
        '
        Me.btnCautare.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCautare.Image = CType(resources.GetObject("btnCautare.Image"), System.Drawing.Image)
        Me.btnCautare.Location = New System.Drawing.Point(4, 3)
        Me.btnCautare.Name = "btnCautare"
        Me.btnCautare.Size = New System.Drawing.Size(23, 21)
        Me.btnCautare.TabIndex = 75
        Me.btnCautare.UseVisualStyleBackColor = False
        '
        'btnToate
        '
        Me.btnToate.Enabled = False
        Me.btnToate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnToate.Image = CType(resources.GetObject("btnToate.Image"), System.Drawing.Image)
        Me.btnToate.Location = New System.Drawing.Point(4, 26)
        Me.btnToate.Name = "btnToate"
        Me.btnToate.Size = New System.Drawing.Size(23, 25)
        Me.btnToate.TabIndex = 76
        Me.btnToate.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblRezultat)
        Me.Panel2.Controls.Add(Me.panBut)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(692, 56)
        Me.Panel2.TabIndex = 77
        '
        'lblRezultat
        '
        Me.lblRezultat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRezultat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRezultat.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRezultat.Location = New System.Drawing.Point(32, 0)
        Me.lblRezultat.Name = "lblRezultat"
        Me.lblRezultat.Size = New System.Drawing.Size(660, 56)
        Me.lblRezultat.TabIndex = 77
        Me.lblRezultat.Text = "     Introduceti un criteriu de cautare !"
        Me.lblRezultat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panBut
        '
        Me.panBut.Controls.Add(Me.btnToate)
        Me.panBut.Controls.Add(Me.btnCautare)
        Me.panBut.Dock = System.Windows.Forms.DockStyle.Left
        Me.panBut.Location = New System.Drawing.Point(0, 0)
        Me.panBut.Name = "panBut"
        Me.panBut.Size = New System.Drawing.Size(32, 56)
        Me.panBut.TabIndex = 78
        '
        'cmnExtinde
        '
        Me.cmnExtinde.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOfeFav, Me.mnuOfeGen, Me.mnuOfeCAEN, Me.mnuOfeCPSA, Me.mnuOfePretRef})
        '
        'mnuOfeFav
        '
        Me.mnuOfeFav.Enabled = False
        Me.mnuOfeFav.Index = 0
        Me.mnuOfeFav.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.mnuOfeFav.Text = "OfertaFavorita"
        '
        'mnuOfeGen
        '
        Me.mnuOfeGen.Enabled = False
        Me.mnuOfeGen.Index = 1
        Me.mnuOfeGen.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.mnuOfeGen.Text = "OfertaGenerala"
        '
        'mnuOfeCAEN
        '
        Me.mnuOfeCAEN.Enabled = False
        Me.mnuOfeCAEN.Index = 2
        Me.mnuOfeCAEN.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.mnuOfeCAEN.Text = "OfertaCAEN"
        '
        'mnuOfeCPSA
        '
        Me.mnuOfeCPSA.Enabled = False
        Me.mnuOfeCPSA.Index = 3
        Me.mnuOfeCPSA.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.mnuOfeCPSA.Text = "OfertaCPSA"
        '
        'mnuOfePretRef
        '
        Me.mnuOfePretRef.Enabled = False
        Me.mnuOfePretRef.Index = 4
        Me.mnuOfePretRef.Shortcut = System.Windows.Forms.Shortcut.F9
        Me.mnuOfePretRef.Text = "OfertaPretRef"
        '
        'cmnPret
        '
        Me.cmnPret.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuModificare, Me.mnuStergere})
        '
        'mnuModificare
        '
        Me.mnuModificare.Enabled = False
        Me.mnuModificare.Index = 0
        Me.mnuModificare.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.mnuModificare.Text = "Modificare"
        Me.mnuModificare.Visible = False
        '
        'mnuStergere
        '
        Me.mnuStergere.Index = 1
        Me.mnuStergere.Shortcut = System.Windows.Forms.Shortcut.Del
        Me.mnuStergere.Text = "Stergere"
        '
        'timerFiltrare
        '
        Me.timerFiltrare.Interval = 1
        '
        'panJos
        '
        Me.panJos.AutoSize = True
        Me.panJos.Controls.Add(Me.btnAnulareCautare)
        Me.panJos.Controls.Add(Me.Cancel)
        Me.panJos.Controls.Add(Me.btnOK)
        Me.panJos.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panJos.Location = New System.Drawing.Point(0, 420)
        Me.panJos.Name = "panJos"
        Me.panJos.Size = New System.Drawing.Size(692, 32)
        Me.panJos.TabIndex = 78
        Me.panJos.Visible = False
        '
        'btnAnulareCautare
        '
        Me.btnAnulareCautare.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAnulareCautare.Location = New System.Drawing.Point(12, 3)
        Me.btnAnulareCautare.Name = "btnAnulareCautare"
        Me.btnAnulareCautare.Size = New System.Drawing.Size(95, 23)
        Me.btnAnulareCautare.TabIndex = 2
        Me.btnAnulareCautare.Text = "Anulare cautare"
        Me.btnAnulareCautare.UseVisualStyleBackColor = False
        '
        'Cancel
        '
        Me.Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Cancel.Location = New System.Drawing.Point(593, 6)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(75, 23)
        Me.Cancel.TabIndex = 1
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(493, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'frmFindAdd
        '
        Me.AcceptButton = Me.btnOkFind
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnBackFind
        Me.ClientSize = New System.Drawing.Size(692, 452)
        Me.ContextMenu = Me.cmnExtinde
        Me.Controls.Add(Me.panMatTeh)
        Me.Controls.Add(Me.panJos)
        Me.Controls.Add(Me.panFind)
        Me.Controls.Add(Me.Panel2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFindAdd"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cautare"
        Me.panMatTeh.ResumeLayout(False)
        CType(Me.dgvRezultate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panFind.ResumeLayout(False)
        Me.panFind.PerformLayout()
        Me.panFiltrareDupa.ResumeLayout(False)
        Me.panFiltrareDupa.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.panBut.ResumeLayout(False)
        Me.panJos.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents panFind As System.Windows.Forms.Panel
    Friend WithEvents btnBackFind As System.Windows.Forms.Button
    Friend WithEvents btnOkFind As System.Windows.Forms.Button
    Friend WithEvents cmbFiltrare As System.Windows.Forms.ComboBox
    Friend WithEvents btnCautare As System.Windows.Forms.Button
    Friend WithEvents btnToate As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ckbFind As System.Windows.Forms.CheckBox
    Friend WithEvents lblRezultat As System.Windows.Forms.Label
    Friend WithEvents panBut As System.Windows.Forms.Panel
    Friend WithEvents panMatTeh As System.Windows.Forms.Panel
    Friend WithEvents cmnExtinde As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuOfeFav As System.Windows.Forms.MenuItem
    Friend WithEvents cmnPret As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuModificare As System.Windows.Forms.MenuItem
    Friend WithEvents mnuStergere As System.Windows.Forms.MenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btnSetareFiltru As System.Windows.Forms.Button
    Friend WithEvents ckbFiltru As System.Windows.Forms.CheckBox
    Friend WithEvents mnuOfeGen As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOfeCAEN As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOfeCPSA As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOfePretRef As System.Windows.Forms.MenuItem
    Friend WithEvents ckbRepetata As System.Windows.Forms.CheckBox
    Friend WithEvents panFiltrareDupa As System.Windows.Forms.Panel
    Friend WithEvents ckbOfeCPSA As System.Windows.Forms.CheckBox
    Friend WithEvents ckbOfeCAEN As System.Windows.Forms.CheckBox
    Friend WithEvents ckbOfePretRef As System.Windows.Forms.CheckBox
    Friend WithEvents ckbOfeGenerala As System.Windows.Forms.CheckBox
    Friend WithEvents ckbOfeFavorita As System.Windows.Forms.CheckBox
    Friend WithEvents lblCriteriuCautare As System.Windows.Forms.Label
    Friend WithEvents dgvRezultate As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents timerFiltrare As System.Windows.Forms.Timer
    Friend WithEvents panJos As System.Windows.Forms.Panel
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnAnulareCautare As System.Windows.Forms.Button
End Class
