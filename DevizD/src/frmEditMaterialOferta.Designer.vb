<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditMaterialOferta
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditMaterialOferta))
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.cmsCOR = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiOrdCOR = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiOrdDen = New System.Windows.Forms.ToolStripMenuItem
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cmsCAEN = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiCod = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCuvCheie = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDenumire = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsVedereCAEN = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAfisareCAEN = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAfisareCheie = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAfisareDen = New System.Windows.Forms.ToolStripMenuItem
        Me.dtpDataMaxOferta = New System.Windows.Forms.DateTimePicker
        Me.dtpDataOferta = New System.Windows.Forms.DateTimePicker
        Me.cmsFisaTehnica = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuModificareFisa = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStergereFisa = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDeatasareFisa = New System.Windows.Forms.ToolStripMenuItem
        Me.Label153 = New System.Windows.Forms.Label
        Me.btnUmNouMatOferta = New System.Windows.Forms.Button
        Me.btnFurnNouMatOferta = New System.Windows.Forms.Button
        Me.Label167 = New System.Windows.Forms.Label
        Me.Label165 = New System.Windows.Forms.Label
        Me.Label151 = New System.Windows.Forms.Label
        Me.Label164 = New System.Windows.Forms.Label
        Me.Label152 = New System.Windows.Forms.Label
        Me.Label154 = New System.Windows.Forms.Label
        Me.cbUmMatOferta = New System.Windows.Forms.ComboBox
        Me.Label156 = New System.Windows.Forms.Label
        Me.tbDenMatOferta = New System.Windows.Forms.TextBox
        Me.Label157 = New System.Windows.Forms.Label
        Me.Label163 = New System.Windows.Forms.Label
        Me.cbMonedaMatOferta = New System.Windows.Forms.ComboBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Label162 = New System.Windows.Forms.Label
        Me.cbFurnMatOferta = New System.Windows.Forms.ComboBox
        Me.cbCAENMatOferta = New System.Windows.Forms.ComboBox
        Me.Label161 = New System.Windows.Forms.Label
        Me.btnCodExMatOferta = New System.Windows.Forms.Button
        Me.Label166 = New System.Windows.Forms.Label
        Me.Label158 = New System.Windows.Forms.Label
        Me.sbVedereMatOferta = New GarneTo.CommonControls.SplitButton
        Me.tbPrRefMatOferta = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca
        Me.sbSortareMatOferta = New GarneTo.CommonControls.SplitButton
        Me.tbCodExMatOferta = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca
        Me.cmsCOR.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsCAEN.SuspendLayout()
        Me.cmsVedereCAEN.SuspendLayout()
        Me.cmsFisaTehnica.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(529, 270)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 126
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(434, 270)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 125
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'cmsCOR
        '
        Me.cmsCOR.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiOrdCOR, Me.tsmiOrdDen})
        Me.cmsCOR.Name = "SplitButtonDropDown"
        Me.cmsCOR.Size = New System.Drawing.Size(209, 48)
        '
        'tsmiOrdCOR
        '
        Me.tsmiOrdCOR.Checked = True
        Me.tsmiOrdCOR.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiOrdCOR.Name = "tsmiOrdCOR"
        Me.tsmiOrdCOR.Size = New System.Drawing.Size(208, 22)
        Me.tsmiOrdCOR.Text = "Ordonare dupa cod COR"
        '
        'tsmiOrdDen
        '
        Me.tsmiOrdDen.Name = "tsmiOrdDen"
        Me.tsmiOrdDen.Size = New System.Drawing.Size(208, 22)
        Me.tsmiOrdDen.Text = "Ordonare dupa denumire"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.DataMember = ""
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'cmsCAEN
        '
        Me.cmsCAEN.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCod, Me.tsmiCuvCheie, Me.tsmiDenumire})
        Me.cmsCAEN.Name = "SplitButtonDropDown"
        Me.cmsCAEN.Size = New System.Drawing.Size(225, 70)
        '
        'tsmiCod
        '
        Me.tsmiCod.Checked = True
        Me.tsmiCod.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiCod.Name = "tsmiCod"
        Me.tsmiCod.Size = New System.Drawing.Size(224, 22)
        Me.tsmiCod.Text = "Ordonare dupa cod CAEN"
        '
        'tsmiCuvCheie
        '
        Me.tsmiCuvCheie.Name = "tsmiCuvCheie"
        Me.tsmiCuvCheie.Size = New System.Drawing.Size(224, 22)
        Me.tsmiCuvCheie.Text = "Ordonare dupa cuvant cheie"
        '
        'tsmiDenumire
        '
        Me.tsmiDenumire.Name = "tsmiDenumire"
        Me.tsmiDenumire.Size = New System.Drawing.Size(224, 22)
        Me.tsmiDenumire.Text = "Ordonare dupa denumire"
        '
        'cmsVedereCAEN
        '
        Me.cmsVedereCAEN.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAfisareCAEN, Me.tsmiAfisareCheie, Me.tsmiAfisareDen})
        Me.cmsVedereCAEN.Name = "SplitButtonDropDown"
        Me.cmsVedereCAEN.Size = New System.Drawing.Size(144, 70)
        '
        'tsmiAfisareCAEN
        '
        Me.tsmiAfisareCAEN.Checked = True
        Me.tsmiAfisareCAEN.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiAfisareCAEN.Name = "tsmiAfisareCAEN"
        Me.tsmiAfisareCAEN.Size = New System.Drawing.Size(143, 22)
        Me.tsmiAfisareCAEN.Text = "Cod CAEN"
        '
        'tsmiAfisareCheie
        '
        Me.tsmiAfisareCheie.Checked = True
        Me.tsmiAfisareCheie.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiAfisareCheie.Name = "tsmiAfisareCheie"
        Me.tsmiAfisareCheie.Size = New System.Drawing.Size(143, 22)
        Me.tsmiAfisareCheie.Text = "Cuvant cheie"
        '
        'tsmiAfisareDen
        '
        Me.tsmiAfisareDen.Checked = True
        Me.tsmiAfisareDen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiAfisareDen.Name = "tsmiAfisareDen"
        Me.tsmiAfisareDen.Size = New System.Drawing.Size(143, 22)
        Me.tsmiAfisareDen.Text = "Denumire"
        '
        'dtpDataMaxOferta
        '
        Me.dtpDataMaxOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.dtpDataMaxOferta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataMaxOferta.Location = New System.Drawing.Point(358, 230)
        Me.dtpDataMaxOferta.Name = "dtpDataMaxOferta"
        Me.dtpDataMaxOferta.Size = New System.Drawing.Size(123, 24)
        Me.dtpDataMaxOferta.TabIndex = 159
        '
        'dtpDataOferta
        '
        Me.dtpDataOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.dtpDataOferta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataOferta.Location = New System.Drawing.Point(229, 230)
        Me.dtpDataOferta.Name = "dtpDataOferta"
        Me.dtpDataOferta.Size = New System.Drawing.Size(123, 24)
        Me.dtpDataOferta.TabIndex = 158
        '
        'cmsFisaTehnica
        '
        Me.cmsFisaTehnica.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuModificareFisa, Me.mnuStergereFisa, Me.mnuDeatasareFisa})
        Me.cmsFisaTehnica.Name = "cmsFisaTehnica"
        Me.cmsFisaTehnica.Size = New System.Drawing.Size(237, 70)
        '
        'mnuModificareFisa
        '
        Me.mnuModificareFisa.Name = "mnuModificareFisa"
        Me.mnuModificareFisa.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.mnuModificareFisa.Size = New System.Drawing.Size(236, 22)
        Me.mnuModificareFisa.Text = "Modificare fisa tehnica"
        '
        'mnuStergereFisa
        '
        Me.mnuStergereFisa.Name = "mnuStergereFisa"
        Me.mnuStergereFisa.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.mnuStergereFisa.Size = New System.Drawing.Size(236, 22)
        Me.mnuStergereFisa.Text = "Stergere fisa tehnica"
        '
        'mnuDeatasareFisa
        '
        Me.mnuDeatasareFisa.Name = "mnuDeatasareFisa"
        Me.mnuDeatasareFisa.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.mnuDeatasareFisa.Size = New System.Drawing.Size(236, 22)
        Me.mnuDeatasareFisa.Text = "Deataseaza fisa tehnica"
        '
        'Label153
        '
        Me.Label153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label153.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.Location = New System.Drawing.Point(358, 210)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(123, 20)
        Me.Label153.TabIndex = 157
        Me.Label153.Text = "  Valabilitatea ofertei"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnUmNouMatOferta
        '
        Me.btnUmNouMatOferta.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnUmNouMatOferta.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.btnUmNouMatOferta.Location = New System.Drawing.Point(567, 8)
        Me.btnUmNouMatOferta.Name = "btnUmNouMatOferta"
        Me.btnUmNouMatOferta.Size = New System.Drawing.Size(34, 20)
        Me.btnUmNouMatOferta.TabIndex = 141
        Me.btnUmNouMatOferta.Text = ". . ."
        Me.btnUmNouMatOferta.UseVisualStyleBackColor = False
        '
        'btnFurnNouMatOferta
        '
        Me.btnFurnNouMatOferta.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFurnNouMatOferta.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.btnFurnNouMatOferta.Location = New System.Drawing.Point(403, 87)
        Me.btnFurnNouMatOferta.Name = "btnFurnNouMatOferta"
        Me.btnFurnNouMatOferta.Size = New System.Drawing.Size(34, 20)
        Me.btnFurnNouMatOferta.TabIndex = 156
        Me.btnFurnNouMatOferta.Text = ". . ."
        Me.btnFurnNouMatOferta.UseVisualStyleBackColor = False
        '
        'Label167
        '
        Me.Label167.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label167.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.Location = New System.Drawing.Point(524, 8)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(44, 20)
        Me.Label167.TabIndex = 140
        Me.Label167.Text = "  UM"
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label165
        '
        Me.Label165.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label165.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.Location = New System.Drawing.Point(229, 210)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(123, 20)
        Me.Label165.TabIndex = 138
        Me.Label165.Text = "  Data ofertei"
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label151
        '
        Me.Label151.Image = CType(resources.GetObject("Label151.Image"), System.Drawing.Image)
        Me.Label151.Location = New System.Drawing.Point(113, 211)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(10, 10)
        Me.Label151.TabIndex = 154
        '
        'Label164
        '
        Me.Label164.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label164.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.Location = New System.Drawing.Point(12, 210)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(112, 20)
        Me.Label164.TabIndex = 143
        Me.Label164.Text = "  Pret"
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label152
        '
        Me.Label152.Image = CType(resources.GetObject("Label152.Image"), System.Drawing.Image)
        Me.Label152.Location = New System.Drawing.Point(184, 212)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(10, 10)
        Me.Label152.TabIndex = 153
        '
        'Label154
        '
        Me.Label154.Image = CType(resources.GetObject("Label154.Image"), System.Drawing.Image)
        Me.Label154.Location = New System.Drawing.Point(553, 10)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(10, 10)
        Me.Label154.TabIndex = 152
        '
        'cbUmMatOferta
        '
        Me.cbUmMatOferta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUmMatOferta.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbUmMatOferta.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbUmMatOferta.Location = New System.Drawing.Point(524, 28)
        Me.cbUmMatOferta.Name = "cbUmMatOferta"
        Me.cbUmMatOferta.Size = New System.Drawing.Size(77, 23)
        Me.cbUmMatOferta.Sorted = True
        Me.cbUmMatOferta.TabIndex = 132
        '
        'Label156
        '
        Me.Label156.Image = CType(resources.GetObject("Label156.Image"), System.Drawing.Image)
        Me.Label156.Location = New System.Drawing.Point(55, 151)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(10, 10)
        Me.Label156.TabIndex = 151
        '
        'tbDenMatOferta
        '
        Me.tbDenMatOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDenMatOferta.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDenMatOferta.Location = New System.Drawing.Point(12, 28)
        Me.tbDenMatOferta.Multiline = True
        Me.tbDenMatOferta.Name = "tbDenMatOferta"
        Me.tbDenMatOferta.Size = New System.Drawing.Size(505, 46)
        Me.tbDenMatOferta.TabIndex = 131
        '
        'Label157
        '
        Me.Label157.Image = CType(resources.GetObject("Label157.Image"), System.Drawing.Image)
        Me.Label157.Location = New System.Drawing.Point(79, 11)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(10, 10)
        Me.Label157.TabIndex = 150
        '
        'Label163
        '
        Me.Label163.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label163.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label163.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.Location = New System.Drawing.Point(130, 211)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(93, 20)
        Me.Label163.TabIndex = 144
        Me.Label163.Text = "  Moneda"
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbMonedaMatOferta
        '
        Me.cbMonedaMatOferta.DisplayMember = "lei"
        Me.cbMonedaMatOferta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMonedaMatOferta.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMonedaMatOferta.Items.AddRange(New Object() {"lei", "euro"})
        Me.cbMonedaMatOferta.Location = New System.Drawing.Point(130, 231)
        Me.cbMonedaMatOferta.Name = "cbMonedaMatOferta"
        Me.cbMonedaMatOferta.Size = New System.Drawing.Size(93, 23)
        Me.cbMonedaMatOferta.TabIndex = 134
        Me.cbMonedaMatOferta.Tag = "0"
        Me.cbMonedaMatOferta.ValueMember = "lei"
        '
        'CheckBox2
        '
        Me.CheckBox2.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Image = My.Resources.Resources.Diverse_Comment
        Me.CheckBox2.Location = New System.Drawing.Point(573, 141)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(30, 28)
        Me.CheckBox2.TabIndex = 148
        Me.CheckBox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'Label162
        '
        Me.Label162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label162.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label162.Location = New System.Drawing.Point(499, 87)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(104, 20)
        Me.Label162.TabIndex = 145
        Me.Label162.Text = "  Cod"
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbFurnMatOferta
        '
        Me.cbFurnMatOferta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFurnMatOferta.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbFurnMatOferta.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFurnMatOferta.Location = New System.Drawing.Point(12, 107)
        Me.cbFurnMatOferta.Name = "cbFurnMatOferta"
        Me.cbFurnMatOferta.Size = New System.Drawing.Size(424, 23)
        Me.cbFurnMatOferta.TabIndex = 139
        '
        'cbCAENMatOferta
        '
        Me.cbCAENMatOferta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCAENMatOferta.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCAENMatOferta.Location = New System.Drawing.Point(12, 169)
        Me.cbCAENMatOferta.Name = "cbCAENMatOferta"
        Me.cbCAENMatOferta.Size = New System.Drawing.Size(593, 23)
        Me.cbCAENMatOferta.TabIndex = 135
        '
        'Label161
        '
        Me.Label161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label161.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label161.Location = New System.Drawing.Point(12, 149)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(408, 20)
        Me.Label161.TabIndex = 146
        Me.Label161.Text = "  CAEN"
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCodExMatOferta
        '
        Me.btnCodExMatOferta.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCodExMatOferta.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.btnCodExMatOferta.Image = My.Resources.Resources.Diverse_Automation
        Me.btnCodExMatOferta.Location = New System.Drawing.Point(443, 87)
        Me.btnCodExMatOferta.Name = "btnCodExMatOferta"
        Me.btnCodExMatOferta.Size = New System.Drawing.Size(50, 43)
        Me.btnCodExMatOferta.TabIndex = 142
        Me.btnCodExMatOferta.UseVisualStyleBackColor = False
        '
        'Label166
        '
        Me.Label166.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label166.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label166.Location = New System.Drawing.Point(12, 9)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(505, 20)
        Me.Label166.TabIndex = 136
        Me.Label166.Text = "  Denumire"
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label158
        '
        Me.Label158.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label158.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label158.Location = New System.Drawing.Point(12, 87)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(394, 20)
        Me.Label158.TabIndex = 147
        Me.Label158.Text = "Furnizor"
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'sbVedereMatOferta
        '
        Me.sbVedereMatOferta.ClickedImage = "Clicked"
        Me.sbVedereMatOferta.ContextMenuStrip = Me.cmsVedereCAEN
        Me.sbVedereMatOferta.DisabledImage = "Disabled"
        Me.sbVedereMatOferta.FocusedImage = "Focused"
        Me.sbVedereMatOferta.HoverImage = "Hover"
        Me.sbVedereMatOferta.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.sbVedereMatOferta.ImageKey = "Normal"
        Me.sbVedereMatOferta.Location = New System.Drawing.Point(426, 141)
        Me.sbVedereMatOferta.Name = "sbVedereMatOferta"
        Me.sbVedereMatOferta.NormalImage = "Normal"
        Me.sbVedereMatOferta.Size = New System.Drawing.Size(76, 28)
        Me.sbVedereMatOferta.TabIndex = 155
        Me.sbVedereMatOferta.Text = "Vedere"
        Me.sbVedereMatOferta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.sbVedereMatOferta.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.sbVedereMatOferta.UseVisualStyleBackColor = False
        '
        'tbPrRefMatOferta
        '
        Me.tbPrRefMatOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPrRefMatOferta.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPrRefMatOferta.Location = New System.Drawing.Point(12, 229)
        Me.tbPrRefMatOferta.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.PRETMATERIALOFERTA
        Me.tbPrRefMatOferta.Name = "tbPrRefMatOferta"
        Me.tbPrRefMatOferta.Size = New System.Drawing.Size(112, 24)
        Me.tbPrRefMatOferta.TabIndex = 133
        Me.tbPrRefMatOferta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'sbSortareMatOferta
        '
        Me.sbSortareMatOferta.ClickedImage = "Clicked"
        Me.sbSortareMatOferta.ContextMenuStrip = Me.cmsCAEN
        Me.sbSortareMatOferta.DisabledImage = "Disabled"
        Me.sbSortareMatOferta.FocusedImage = "Focused"
        Me.sbSortareMatOferta.HoverImage = "Hover"
        Me.sbSortareMatOferta.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.sbSortareMatOferta.ImageKey = "Normal"
        Me.sbSortareMatOferta.Location = New System.Drawing.Point(499, 141)
        Me.sbSortareMatOferta.Name = "sbSortareMatOferta"
        Me.sbSortareMatOferta.NormalImage = "Normal"
        Me.sbSortareMatOferta.Size = New System.Drawing.Size(76, 28)
        Me.sbSortareMatOferta.TabIndex = 149
        Me.sbSortareMatOferta.Text = "Sortare"
        Me.sbSortareMatOferta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.sbSortareMatOferta.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.sbSortareMatOferta.UseVisualStyleBackColor = False
        '
        'tbCodExMatOferta
        '
        Me.tbCodExMatOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCodExMatOferta.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCodExMatOferta.Location = New System.Drawing.Point(499, 106)
        Me.tbCodExMatOferta.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.CODEX
        Me.tbCodExMatOferta.Name = "tbCodExMatOferta"
        Me.tbCodExMatOferta.Size = New System.Drawing.Size(104, 24)
        Me.tbCodExMatOferta.TabIndex = 137
        Me.tbCodExMatOferta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'frmEditMaterialOferta
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(616, 305)
        Me.Controls.Add(Me.Label166)
        Me.Controls.Add(Me.dtpDataMaxOferta)
        Me.Controls.Add(Me.dtpDataOferta)
        Me.Controls.Add(Me.Label153)
        Me.Controls.Add(Me.btnUmNouMatOferta)
        Me.Controls.Add(Me.btnFurnNouMatOferta)
        Me.Controls.Add(Me.Label167)
        Me.Controls.Add(Me.Label165)
        Me.Controls.Add(Me.Label151)
        Me.Controls.Add(Me.Label164)
        Me.Controls.Add(Me.Label152)
        Me.Controls.Add(Me.Label154)
        Me.Controls.Add(Me.cbUmMatOferta)
        Me.Controls.Add(Me.Label156)
        Me.Controls.Add(Me.tbDenMatOferta)
        Me.Controls.Add(Me.Label157)
        Me.Controls.Add(Me.Label163)
        Me.Controls.Add(Me.cbMonedaMatOferta)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.Label162)
        Me.Controls.Add(Me.cbFurnMatOferta)
        Me.Controls.Add(Me.cbCAENMatOferta)
        Me.Controls.Add(Me.Label161)
        Me.Controls.Add(Me.btnCodExMatOferta)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Label158)
        Me.Controls.Add(Me.sbVedereMatOferta)
        Me.Controls.Add(Me.tbPrRefMatOferta)
        Me.Controls.Add(Me.sbSortareMatOferta)
        Me.Controls.Add(Me.tbCodExMatOferta)
        Me.Controls.Add(Me.btnOK)
        Me.Name = "frmEditMaterialOferta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Editare material oferta"
        Me.cmsCOR.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsCAEN.ResumeLayout(False)
        Me.cmsVedereCAEN.ResumeLayout(False)
        Me.cmsFisaTehnica.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents btnCancel As System.Windows.Forms.Button
    Private WithEvents btnOK As System.Windows.Forms.Button
    Private WithEvents cmsCOR As System.Windows.Forms.ContextMenuStrip
    Private WithEvents tsmiOrdCOR As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents tsmiOrdDen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents dtpDataMaxOferta As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDataOferta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents btnUmNouMatOferta As System.Windows.Forms.Button
    Friend WithEvents btnFurnNouMatOferta As System.Windows.Forms.Button
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents cbUmMatOferta As System.Windows.Forms.ComboBox
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents tbDenMatOferta As System.Windows.Forms.TextBox
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents Label163 As System.Windows.Forms.Label
    Friend WithEvents cbMonedaMatOferta As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents cbFurnMatOferta As System.Windows.Forms.ComboBox
    Friend WithEvents cbCAENMatOferta As System.Windows.Forms.ComboBox
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents btnCodExMatOferta As System.Windows.Forms.Button
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents sbVedereMatOferta As GarneTo.CommonControls.SplitButton
    Private WithEvents cmsVedereCAEN As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAfisareCAEN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAfisareCheie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAfisareDen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbPrRefMatOferta As GarneTo.Utilitare.TextBoxMasca.TextBoxMasca
    Friend WithEvents sbSortareMatOferta As GarneTo.CommonControls.SplitButton
    Private WithEvents cmsCAEN As System.Windows.Forms.ContextMenuStrip
    Private WithEvents tsmiCod As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents tsmiCuvCheie As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents tsmiDenumire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbCodExMatOferta As GarneTo.Utilitare.TextBoxMasca.TextBoxMasca
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cmsFisaTehnica As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuModificareFisa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStergereFisa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeatasareFisa As System.Windows.Forms.ToolStripMenuItem
End Class
