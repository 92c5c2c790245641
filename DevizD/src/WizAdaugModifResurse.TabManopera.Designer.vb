Partial Class WizAdaugModifResurse
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor. 
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WizAdaugModifResurse))
        '
        'lblUMMatTeh
        '
        Me.lblUMMatTeh.Size = New System.Drawing.Size(44, 20)
        Me.lblUMMatTeh.TabIndex = 10
        Me.lblUMMatTeh.Text = "  UM"
        Me.lblUMMatTeh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.Image = CType(resources.GetObject("Label48.Image"), System.Drawing.Image)
        Me.Label48.Location = New System.Drawing.Point(55, 95)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(10, 10)
        Me.Label48.TabIndex = 84
        '
        'btnUMnoua
        '
        Me.btnUMnoua.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnUMnoua.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.btnUMnoua.Location = New System.Drawing.Point(55, 190)
        Me.btnUMnoua.Name = "btnUMnoua"
        Me.btnUMnoua.Size = New System.Drawing.Size(34, 21)
        Me.btnUMnoua.TabIndex = 14
        Me.btnUMnoua.Text = ". . ."
        Me.btnUMnoua.UseVisualStyleBackColor = False
        '
        'Label49
        '
        Me.Label49.Image = CType(resources.GetObject("Label49.Image"), System.Drawing.Image)
        Me.Label49.Location = New System.Drawing.Point(56, 191)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(10, 10)
        Me.Label49.TabIndex = 85
        '
        'SplitButton3
        '
        Me.SplitButton3.ClickedImage = "Clicked"
        Me.SplitButton3.ContextMenuStrip = Me.cmsVedereCAEN
        Me.SplitButton3.DisabledImage = "Disabled"
        Me.SplitButton3.FocusedImage = "Focused"
        Me.SplitButton3.HoverImage = "Hover"
        Me.SplitButton3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SplitButton3.ImageKey = "Normal"
        Me.SplitButton3.Location = New System.Drawing.Point(424, 85)
        Me.SplitButton3.Name = "SplitButton3"
        Me.SplitButton3.NormalImage = "Normal"
        Me.SplitButton3.Size = New System.Drawing.Size(76, 28)
        Me.SplitButton3.TabIndex = 90
        Me.SplitButton3.Text = "Vedere"
        Me.SplitButton3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SplitButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.SplitButton3.UseVisualStyleBackColor = False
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
        'lblDenMatTeh
        '
        Me.lblDenMatTeh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDenMatTeh.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDenMatTeh.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDenMatTeh.Location = New System.Drawing.Point(12, 16)
        Me.lblDenMatTeh.Name = "lblDenMatTeh"
        Me.lblDenMatTeh.Size = New System.Drawing.Size(582, 20)
        Me.lblDenMatTeh.TabIndex = 6
        Me.lblDenMatTeh.Text = "  Denumire"
        Me.lblDenMatTeh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabMatOferta
        '
        Me.tabMatOferta.Controls.Add(Me.dtpDataMaxOferta)
        Me.tabMatOferta.Controls.Add(Me.dtpDataOferta)
        Me.tabMatOferta.Controls.Add(Me.Label153)
        Me.tabMatOferta.Controls.Add(Me.btnUmNouMatOferta)
        Me.tabMatOferta.Controls.Add(Me.btnFurnNouMatOferta)
        Me.tabMatOferta.Controls.Add(Me.Label167)
        Me.tabMatOferta.Controls.Add(Me.Label165)
        Me.tabMatOferta.Controls.Add(Me.Label151)
        Me.tabMatOferta.Controls.Add(Me.Label164)
        Me.tabMatOferta.Controls.Add(Me.Label152)
        Me.tabMatOferta.Controls.Add(Me.Label154)
        Me.tabMatOferta.Controls.Add(Me.cbUmMatOferta)
        Me.tabMatOferta.Controls.Add(Me.Label156)
        Me.tabMatOferta.Controls.Add(Me.tbDenMatOferta)
        Me.tabMatOferta.Controls.Add(Me.Label157)
        Me.tabMatOferta.Controls.Add(Me.Label163)
        Me.tabMatOferta.Controls.Add(Me.cbMonedaMatOferta)
        Me.tabMatOferta.Controls.Add(Me.CheckBox2)
        Me.tabMatOferta.Controls.Add(Me.Label162)
        Me.tabMatOferta.Controls.Add(Me.cbFurnMatOferta)
        Me.tabMatOferta.Controls.Add(Me.cbCAENMatOferta)
        Me.tabMatOferta.Controls.Add(Me.Label161)
        Me.tabMatOferta.Controls.Add(Me.btnCodExMatOferta)
        Me.tabMatOferta.Controls.Add(Me.Label166)
        Me.tabMatOferta.Controls.Add(Me.Label158)
        Me.tabMatOferta.Controls.Add(Me.sbVedereMatOferta)
        Me.tabMatOferta.Controls.Add(Me.tbPrRefMatOferta)
        Me.tabMatOferta.Controls.Add(Me.sbSortareMatOferta)
        Me.tabMatOferta.Controls.Add(Me.tbCodExMatOferta)
        Me.tabMatOferta.Location = New System.Drawing.Point(4, 25)
        Me.tabMatOferta.Name = "tabMatOferta"
        Me.tabMatOferta.Padding = New System.Windows.Forms.Padding(3)
        Me.tabMatOferta.Size = New System.Drawing.Size(615, 389)
        Me.tabMatOferta.TabIndex = 11
        Me.tabMatOferta.Text = "MatOferta"
        '
        'dtpDataMaxOferta
        '
        Me.dtpDataMaxOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.dtpDataMaxOferta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataMaxOferta.Location = New System.Drawing.Point(354, 247)
        Me.dtpDataMaxOferta.Name = "dtpDataMaxOferta"
        Me.dtpDataMaxOferta.Size = New System.Drawing.Size(123, 24)
        Me.dtpDataMaxOferta.TabIndex = 95
        '
        'dtpDataOferta
        '
        Me.dtpDataOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.dtpDataOferta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataOferta.Location = New System.Drawing.Point(225, 247)
        Me.dtpDataOferta.Name = "dtpDataOferta"
        Me.dtpDataOferta.Size = New System.Drawing.Size(123, 24)
        Me.dtpDataOferta.TabIndex = 94
        '
        'Label153
        '
        Me.Label153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label153.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.Location = New System.Drawing.Point(354, 227)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(123, 20)
        Me.Label153.TabIndex = 93
        Me.Label153.Text = "  Valabilitatea ofertei"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnUmNouMatOferta
        '
        Me.btnUmNouMatOferta.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnUmNouMatOferta.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.btnUmNouMatOferta.Location = New System.Drawing.Point(563, 25)
        Me.btnUmNouMatOferta.Name = "btnUmNouMatOferta"
        Me.btnUmNouMatOferta.Size = New System.Drawing.Size(34, 20)
        Me.btnUmNouMatOferta.TabIndex = 14
        Me.btnUmNouMatOferta.Text = ". . ."
        Me.btnUmNouMatOferta.UseVisualStyleBackColor = False
        '
        'btnFurnNouMatOferta
        '
        Me.btnFurnNouMatOferta.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFurnNouMatOferta.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.btnFurnNouMatOferta.Location = New System.Drawing.Point(399, 104)
        Me.btnFurnNouMatOferta.Name = "btnFurnNouMatOferta"
        Me.btnFurnNouMatOferta.Size = New System.Drawing.Size(34, 20)
        Me.btnFurnNouMatOferta.TabIndex = 91
        Me.btnFurnNouMatOferta.Text = ". . ."
        Me.btnFurnNouMatOferta.UseVisualStyleBackColor = False
        '
        'Label167
        '
        Me.Label167.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label167.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.Location = New System.Drawing.Point(520, 25)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(44, 20)
        Me.Label167.TabIndex = 10
        Me.Label167.Text = "  UM"
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label165
        '
        Me.Label165.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label165.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.Location = New System.Drawing.Point(225, 227)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(123, 20)
        Me.Label165.TabIndex = 8
        Me.Label165.Text = "  Data ofertei"
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label151
        '
        Me.Label151.Image = CType(resources.GetObject("Label151.Image"), System.Drawing.Image)
        Me.Label151.Location = New System.Drawing.Point(109, 228)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(10, 10)
        Me.Label151.TabIndex = 89
        '
        'Label164
        '
        Me.Label164.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label164.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.Location = New System.Drawing.Point(8, 227)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(112, 20)
        Me.Label164.TabIndex = 19
        Me.Label164.Text = "  Pret de referinta"
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label152
        '
        Me.Label152.Image = CType(resources.GetObject("Label152.Image"), System.Drawing.Image)
        Me.Label152.Location = New System.Drawing.Point(180, 229)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(10, 10)
        Me.Label152.TabIndex = 88
        '
        'Label154
        '
        Me.Label154.Image = CType(resources.GetObject("Label154.Image"), System.Drawing.Image)
        Me.Label154.Location = New System.Drawing.Point(549, 27)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(10, 10)
        Me.Label154.TabIndex = 86
        '
        'cbUmMatOferta
        '
        Me.cbUmMatOferta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUmMatOferta.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbUmMatOferta.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbUmMatOferta.Location = New System.Drawing.Point(520, 45)
        Me.cbUmMatOferta.Name = "cbUmMatOferta"
        Me.cbUmMatOferta.Size = New System.Drawing.Size(77, 23)
        Me.cbUmMatOferta.Sorted = True
        Me.cbUmMatOferta.TabIndex = 1
        '
        'Label156
        '
        Me.Label156.Image = CType(resources.GetObject("Label156.Image"), System.Drawing.Image)
        Me.Label156.Location = New System.Drawing.Point(51, 168)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(10, 10)
        Me.Label156.TabIndex = 84
        '
        'tbDenMatOferta
        '
        Me.tbDenMatOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDenMatOferta.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDenMatOferta.Location = New System.Drawing.Point(8, 45)
        Me.tbDenMatOferta.Multiline = True
        Me.tbDenMatOferta.Name = "tbDenMatOferta"
        Me.tbDenMatOferta.Size = New System.Drawing.Size(505, 46)
        Me.tbDenMatOferta.TabIndex = 0
        '
        'Label157
        '
        Me.Label157.Image = CType(resources.GetObject("Label157.Image"), System.Drawing.Image)
        Me.Label157.Location = New System.Drawing.Point(75, 28)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(10, 10)
        Me.Label157.TabIndex = 83
        '
        'Label163
        '
        Me.Label163.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label163.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label163.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.Location = New System.Drawing.Point(126, 228)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(93, 20)
        Me.Label163.TabIndex = 22
        Me.Label163.Text = "  Moneda"
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbMonedaMatOferta
        '
        Me.cbMonedaMatOferta.DisplayMember = "lei"
        Me.cbMonedaMatOferta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMonedaMatOferta.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMonedaMatOferta.Items.AddRange(New Object() {"lei", "euro"})
        Me.cbMonedaMatOferta.Location = New System.Drawing.Point(126, 248)
        Me.cbMonedaMatOferta.Name = "cbMonedaMatOferta"
        Me.cbMonedaMatOferta.Size = New System.Drawing.Size(93, 23)
        Me.cbMonedaMatOferta.TabIndex = 3
        Me.cbMonedaMatOferta.Tag = "0"
        Me.cbMonedaMatOferta.ValueMember = "lei"
        '
        'CheckBox2
        '
        Me.CheckBox2.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Image = My.Resources.Resources.Diverse_Comment
        Me.CheckBox2.Location = New System.Drawing.Point(569, 158)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(30, 28)
        Me.CheckBox2.TabIndex = 79
        Me.CheckBox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'Label162
        '
        Me.Label162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label162.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label162.Location = New System.Drawing.Point(495, 104)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(104, 20)
        Me.Label162.TabIndex = 25
        Me.Label162.Text = "  Cod"
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbFurnMatOferta
        '
        Me.cbFurnMatOferta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFurnMatOferta.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbFurnMatOferta.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFurnMatOferta.Location = New System.Drawing.Point(8, 124)
        Me.cbFurnMatOferta.Name = "cbFurnMatOferta"
        Me.cbFurnMatOferta.Size = New System.Drawing.Size(424, 23)
        Me.cbFurnMatOferta.TabIndex = 8
        '
        'cbCAENMatOferta
        '
        Me.cbCAENMatOferta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCAENMatOferta.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCAENMatOferta.Location = New System.Drawing.Point(8, 186)
        Me.cbCAENMatOferta.Name = "cbCAENMatOferta"
        Me.cbCAENMatOferta.Size = New System.Drawing.Size(593, 23)
        Me.cbCAENMatOferta.TabIndex = 5
        '
        'Label161
        '
        Me.Label161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label161.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label161.Location = New System.Drawing.Point(8, 166)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(408, 20)
        Me.Label161.TabIndex = 28
        Me.Label161.Text = "  CAEN"
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCodExMatOferta
        '
        Me.btnCodExMatOferta.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCodExMatOferta.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.btnCodExMatOferta.Image = My.Resources.Resources.Diverse_Automation
        Me.btnCodExMatOferta.Location = New System.Drawing.Point(439, 104)
        Me.btnCodExMatOferta.Name = "btnCodExMatOferta"
        Me.btnCodExMatOferta.Size = New System.Drawing.Size(50, 43)
        Me.btnCodExMatOferta.TabIndex = 15
        Me.btnCodExMatOferta.UseVisualStyleBackColor = False
        '
        'Label166
        '
        Me.Label166.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label166.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label166.Location = New System.Drawing.Point(8, 26)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(505, 20)
        Me.Label166.TabIndex = 6
        Me.Label166.Text = "  Denumire"
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label158
        '
        Me.Label158.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label158.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label158.Location = New System.Drawing.Point(8, 104)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(394, 20)
        Me.Label158.TabIndex = 34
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
        Me.sbVedereMatOferta.Location = New System.Drawing.Point(422, 158)
        Me.sbVedereMatOferta.Name = "sbVedereMatOferta"
        Me.sbVedereMatOferta.NormalImage = "Normal"
        Me.sbVedereMatOferta.Size = New System.Drawing.Size(76, 28)
        Me.sbVedereMatOferta.TabIndex = 90
        Me.sbVedereMatOferta.Text = "Vedere"
        Me.sbVedereMatOferta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.sbVedereMatOferta.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.sbVedereMatOferta.UseVisualStyleBackColor = False
        '
        'tbPrRefMatOferta
        '
        Me.tbPrRefMatOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPrRefMatOferta.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPrRefMatOferta.Location = New System.Drawing.Point(8, 246)
        Me.tbPrRefMatOferta.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Numeric
        Me.tbPrRefMatOferta.Name = "tbPrRefMatOferta"
        Me.tbPrRefMatOferta.Size = New System.Drawing.Size(112, 24)
        Me.tbPrRefMatOferta.TabIndex = 2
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
        Me.sbSortareMatOferta.Location = New System.Drawing.Point(495, 158)
        Me.sbSortareMatOferta.Name = "sbSortareMatOferta"
        Me.sbSortareMatOferta.NormalImage = "Normal"
        Me.sbSortareMatOferta.Size = New System.Drawing.Size(76, 28)
        Me.sbSortareMatOferta.TabIndex = 80
        Me.sbSortareMatOferta.Text = "Sortare"
        Me.sbSortareMatOferta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.sbSortareMatOferta.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.sbSortareMatOferta.UseVisualStyleBackColor = False
        '
        'tbCodExMatOferta
        '
        Me.tbCodExMatOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCodExMatOferta.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCodExMatOferta.Location = New System.Drawing.Point(495, 123)
        Me.tbCodExMatOferta.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Digit
        Me.tbCodExMatOferta.Name = "tbCodExMatOferta"
        Me.tbCodExMatOferta.Size = New System.Drawing.Size(104, 24)
        Me.tbCodExMatOferta.TabIndex = 7
        Me.tbCodExMatOferta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tabManopera
        '
        Me.tabManopera.Controls.Add(Me.SplitButton2)
        Me.tabManopera.Controls.Add(Me.SplitButtonMan)
        Me.tabManopera.Controls.Add(Me.Label78)
        Me.tabManopera.Controls.Add(Me.Label77)
        Me.tabManopera.Controls.Add(Me.Label76)
        Me.tabManopera.Controls.Add(Me.lblRetetaMan)
        Me.tabManopera.Controls.Add(Me.dtpDataMan)
        Me.tabManopera.Controls.Add(Me.Label12)
        Me.tabManopera.Controls.Add(Me.cboMonedaMan)
        Me.tabManopera.Controls.Add(Me.Label11)
        Me.tabManopera.Controls.Add(Me.Label7)
        Me.tabManopera.Controls.Add(Me.Label46)
        Me.tabManopera.Controls.Add(Me.Label45)
        Me.tabManopera.Controls.Add(Me.Label44)
        Me.tabManopera.Controls.Add(Me.Label43)
        Me.tabManopera.Controls.Add(Me.ckbSugereazaCOR)
        Me.tabManopera.Controls.Add(Me.btnCoduriMan)
        Me.tabManopera.Controls.Add(Me.ckbSugereazaCAEN)
        Me.tabManopera.Controls.Add(Me.cboCOR2)
        Me.tabManopera.Controls.Add(Me.Label2)
        Me.tabManopera.Controls.Add(Me.lblCodMan)
        Me.tabManopera.Controls.Add(Me.cboCOR1)
        Me.tabManopera.Controls.Add(Me.Label6)
        Me.tabManopera.Controls.Add(Me.txtUMMan)
        Me.tabManopera.Controls.Add(Me.Label5)
        Me.tabManopera.Controls.Add(Me.txtDenMan)
        Me.tabManopera.Controls.Add(Me.Label3)
        Me.tabManopera.Controls.Add(Me.txtPretMan)
        Me.tabManopera.Controls.Add(Me.txtCodMan)
        Me.tabManopera.Controls.Add(Me.txtRetetaMan)
        Me.tabManopera.Location = New System.Drawing.Point(4, 25)
        Me.tabManopera.Name = "tabManopera"
        Me.tabManopera.Padding = New System.Windows.Forms.Padding(3)
        Me.tabManopera.Size = New System.Drawing.Size(615, 389)
        Me.tabManopera.TabIndex = 0
        Me.tabManopera.Text = "Manopera"
        Me.tabManopera.UseVisualStyleBackColor = True
        '
        'SplitButton2
        '
        Me.SplitButton2.ClickedImage = "Clicked"
        Me.SplitButton2.ContextMenuStrip = Me.cmsCOR
        Me.SplitButton2.DisabledImage = "Disabled"
        Me.SplitButton2.FocusedImage = "Focused"
        Me.SplitButton2.HoverImage = "Hover"
        Me.SplitButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SplitButton2.ImageKey = "Normal"
        Me.SplitButton2.Location = New System.Drawing.Point(419, 118)
        Me.SplitButton2.Name = "SplitButton2"
        Me.SplitButton2.NormalImage = "Normal"
        Me.SplitButton2.Size = New System.Drawing.Size(77, 28)
        Me.SplitButton2.TabIndex = 98
        Me.SplitButton2.Text = "Vedere"
        Me.SplitButton2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SplitButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.SplitButton2.UseVisualStyleBackColor = False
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
        'SplitButtonMan
        '
        Me.SplitButtonMan.ClickedImage = "Clicked"
        Me.SplitButtonMan.ContextMenuStrip = Me.cmsCOR
        Me.SplitButtonMan.DisabledImage = "Disabled"
        Me.SplitButtonMan.FocusedImage = "Focused"
        Me.SplitButtonMan.HoverImage = "Hover"
        Me.SplitButtonMan.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SplitButtonMan.ImageKey = "Normal"
        Me.SplitButtonMan.Location = New System.Drawing.Point(494, 118)
        Me.SplitButtonMan.Name = "SplitButtonMan"
        Me.SplitButtonMan.NormalImage = "Normal"
        Me.SplitButtonMan.Size = New System.Drawing.Size(81, 28)
        Me.SplitButtonMan.TabIndex = 97
        Me.SplitButtonMan.Text = "Sortare"
        Me.SplitButtonMan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SplitButtonMan.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.SplitButtonMan.UseVisualStyleBackColor = False
        '
        'Label78
        '
        Me.Label78.Image = CType(resources.GetObject("Label78.Image"), System.Drawing.Image)
        Me.Label78.Location = New System.Drawing.Point(280, 242)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(10, 10)
        Me.Label78.TabIndex = 96
        '
        'Label77
        '
        Me.Label77.Image = CType(resources.GetObject("Label77.Image"), System.Drawing.Image)
        Me.Label77.Location = New System.Drawing.Point(191, 243)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(10, 10)
        Me.Label77.TabIndex = 95
        '
        'Label76
        '
        Me.Label76.Image = CType(resources.GetObject("Label76.Image"), System.Drawing.Image)
        Me.Label76.Location = New System.Drawing.Point(115, 243)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(10, 10)
        Me.Label76.TabIndex = 94
        '
        'lblRetetaMan
        '
        Me.lblRetetaMan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRetetaMan.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblRetetaMan.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRetetaMan.Location = New System.Drawing.Point(356, 241)
        Me.lblRetetaMan.Name = "lblRetetaMan"
        Me.lblRetetaMan.Size = New System.Drawing.Size(97, 20)
        Me.lblRetetaMan.TabIndex = 93
        Me.lblRetetaMan.Text = "  Cantitate reteta"
        Me.lblRetetaMan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRetetaMan.Visible = False
        '
        'dtpDataMan
        '
        Me.dtpDataMan.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtpDataMan.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.dtpDataMan.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataMan.Location = New System.Drawing.Point(245, 261)
        Me.dtpDataMan.Name = "dtpDataMan"
        Me.dtpDataMan.Size = New System.Drawing.Size(102, 24)
        Me.dtpDataMan.TabIndex = 90
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(245, 241)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(102, 20)
        Me.Label12.TabIndex = 91
        Me.Label12.Text = "  Data"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMonedaMan
        '
        Me.cboMonedaMan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonedaMan.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.cboMonedaMan.Items.AddRange(New Object() {"lei", "euro"})
        Me.cboMonedaMan.Location = New System.Drawing.Point(63, 261)
        Me.cboMonedaMan.Name = "cboMonedaMan"
        Me.cboMonedaMan.Size = New System.Drawing.Size(88, 24)
        Me.cboMonedaMan.TabIndex = 88
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(63, 241)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 20)
        Me.Label11.TabIndex = 89
        Me.Label11.Text = "  Moneda"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(157, 241)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 20)
        Me.Label7.TabIndex = 87
        Me.Label7.Text = "  Pret"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.Image = CType(resources.GetObject("Label46.Image"), System.Drawing.Image)
        Me.Label46.Location = New System.Drawing.Point(172, 185)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(10, 10)
        Me.Label46.TabIndex = 85
        '
        'Label45
        '
        Me.Label45.Image = CType(resources.GetObject("Label45.Image"), System.Drawing.Image)
        Me.Label45.Location = New System.Drawing.Point(164, 128)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(10, 10)
        Me.Label45.TabIndex = 84
        '
        'Label44
        '
        Me.Label44.Image = CType(resources.GetObject("Label44.Image"), System.Drawing.Image)
        Me.Label44.Location = New System.Drawing.Point(38, 243)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(10, 10)
        Me.Label44.TabIndex = 83
        '
        'Label43
        '
        Me.Label43.Image = CType(resources.GetObject("Label43.Image"), System.Drawing.Image)
        Me.Label43.Location = New System.Drawing.Point(75, 24)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(10, 10)
        Me.Label43.TabIndex = 82
        '
        'ckbSugereazaCOR
        '
        Me.ckbSugereazaCOR.Appearance = System.Windows.Forms.Appearance.Button
        Me.ckbSugereazaCOR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbSugereazaCOR.Image = My.Resources.Resources.Diverse_Comment
        Me.ckbSugereazaCOR.Location = New System.Drawing.Point(574, 118)
        Me.ckbSugereazaCOR.Name = "ckbSugereazaCOR"
        Me.ckbSugereazaCOR.Size = New System.Drawing.Size(30, 28)
        Me.ckbSugereazaCOR.TabIndex = 81
        Me.ckbSugereazaCOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ckbSugereazaCOR.UseVisualStyleBackColor = False
        '
        'btnCoduriMan
        '
        Me.btnCoduriMan.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCoduriMan.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.btnCoduriMan.Image = My.Resources.Resources.Diverse_Automation
        Me.btnCoduriMan.Location = New System.Drawing.Point(459, 241)
        Me.btnCoduriMan.Name = "btnCoduriMan"
        Me.btnCoduriMan.Size = New System.Drawing.Size(50, 43)
        Me.btnCoduriMan.TabIndex = 80
        Me.btnCoduriMan.UseVisualStyleBackColor = False
        '
        'ckbSugereazaCAEN
        '
        Me.ckbSugereazaCAEN.AutoSize = True
        Me.ckbSugereazaCAEN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbSugereazaCAEN.Location = New System.Drawing.Point(520, 382)
        Me.ckbSugereazaCAEN.Name = "ckbSugereazaCAEN"
        Me.ckbSugereazaCAEN.Size = New System.Drawing.Size(84, 18)
        Me.ckbSugereazaCAEN.TabIndex = 79
        Me.ckbSugereazaCAEN.Text = "Sugereaza"
        Me.ckbSugereazaCAEN.UseVisualStyleBackColor = True
        Me.ckbSugereazaCAEN.Visible = False
        '
        'cboCOR2
        '
        Me.cboCOR2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCOR2.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.cboCOR2.Location = New System.Drawing.Point(8, 204)
        Me.cboCOR2.Name = "cboCOR2"
        Me.cboCOR2.Size = New System.Drawing.Size(596, 24)
        Me.cboCOR2.TabIndex = 36
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Location = New System.Drawing.Point(8, 184)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(596, 20)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "  COR (Ocupatii componente)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodMan
        '
        Me.lblCodMan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCodMan.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodMan.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCodMan.Location = New System.Drawing.Point(515, 242)
        Me.lblCodMan.Name = "lblCodMan"
        Me.lblCodMan.Size = New System.Drawing.Size(89, 20)
        Me.lblCodMan.TabIndex = 33
        Me.lblCodMan.Text = "  Cod"
        Me.lblCodMan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCOR1
        '
        Me.cboCOR1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCOR1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.cboCOR1.Location = New System.Drawing.Point(8, 145)
        Me.cboCOR1.Name = "cboCOR1"
        Me.cboCOR1.Size = New System.Drawing.Size(596, 24)
        Me.cboCOR1.TabIndex = 29
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Location = New System.Drawing.Point(8, 125)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(411, 20)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "  COR (Clasificarea de baza)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUMMan
        '
        Me.txtUMMan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUMMan.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.txtUMMan.Location = New System.Drawing.Point(8, 260)
        Me.txtUMMan.Name = "txtUMMan"
        Me.txtUMMan.ReadOnly = True
        Me.txtUMMan.Size = New System.Drawing.Size(49, 24)
        Me.txtUMMan.TabIndex = 6
        Me.txtUMMan.Text = "ora"
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 241)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 20)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "  UM"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDenMan
        '
        Me.txtDenMan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDenMan.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDenMan.Location = New System.Drawing.Point(8, 41)
        Me.txtDenMan.Multiline = True
        Me.txtDenMan.Name = "txtDenMan"
        Me.txtDenMan.Size = New System.Drawing.Size(586, 71)
        Me.txtDenMan.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(586, 20)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "  Denumire"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPretMan
        '
        Me.txtPretMan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPretMan.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.txtPretMan.Location = New System.Drawing.Point(157, 260)
        Me.txtPretMan.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Numeric
        Me.txtPretMan.Name = "txtPretMan"
        Me.txtPretMan.Size = New System.Drawing.Size(82, 24)
        Me.txtPretMan.TabIndex = 86
        Me.txtPretMan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCodMan
        '
        Me.txtCodMan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodMan.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.txtCodMan.Location = New System.Drawing.Point(515, 261)
        Me.txtCodMan.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Digit
        Me.txtCodMan.Name = "txtCodMan"
        Me.txtCodMan.Size = New System.Drawing.Size(89, 24)
        Me.txtCodMan.TabIndex = 34
        '
        'txtRetetaMan
        '
        Me.txtRetetaMan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRetetaMan.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.txtRetetaMan.Location = New System.Drawing.Point(356, 260)
        Me.txtRetetaMan.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Numeric
        Me.txtRetetaMan.Name = "txtRetetaMan"
        Me.txtRetetaMan.Size = New System.Drawing.Size(97, 24)
        Me.txtRetetaMan.TabIndex = 92
        Me.txtRetetaMan.Visible = False
        '
        'tabPretManopera
        '
        Me.tabPretManopera.Controls.Add(Me.Label79)
        Me.tabPretManopera.Controls.Add(Me.Label80)
        Me.tabPretManopera.Controls.Add(Me.Label81)
        Me.tabPretManopera.Controls.Add(Me.txtRetetaMan1)
        Me.tabPretManopera.Controls.Add(Me.Label82)
        Me.tabPretManopera.Controls.Add(Me.dtpDataMan1)
        Me.tabPretManopera.Controls.Add(Me.Label83)
        Me.tabPretManopera.Controls.Add(Me.cboMonedaMan1)
        Me.tabPretManopera.Controls.Add(Me.Label84)
        Me.tabPretManopera.Controls.Add(Me.Label85)
        Me.tabPretManopera.Controls.Add(Me.Label86)
        Me.tabPretManopera.Controls.Add(Me.txtUMMan1)
        Me.tabPretManopera.Controls.Add(Me.Label87)
        Me.tabPretManopera.Controls.Add(Me.txtPretMan1)
        Me.tabPretManopera.Location = New System.Drawing.Point(4, 25)
        Me.tabPretManopera.Name = "tabPretManopera"
        Me.tabPretManopera.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPretManopera.Size = New System.Drawing.Size(615, 389)
        Me.tabPretManopera.TabIndex = 1
        Me.tabPretManopera.Text = "PretManopera"
        Me.tabPretManopera.UseVisualStyleBackColor = True
        '
        'Label79
        '
        Me.Label79.Image = CType(resources.GetObject("Label79.Image"), System.Drawing.Image)
        Me.Label79.Location = New System.Drawing.Point(213, 89)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(10, 10)
        Me.Label79.TabIndex = 110
        '
        'Label80
        '
        Me.Label80.Image = CType(resources.GetObject("Label80.Image"), System.Drawing.Image)
        Me.Label80.Location = New System.Drawing.Point(108, 39)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(10, 10)
        Me.Label80.TabIndex = 109
        '
        'Label81
        '
        Me.Label81.Image = CType(resources.GetObject("Label81.Image"), System.Drawing.Image)
        Me.Label81.Location = New System.Drawing.Point(472, 39)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(10, 10)
        Me.Label81.TabIndex = 108
        '
        'txtRetetaMan1
        '
        Me.txtRetetaMan1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRetetaMan1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.txtRetetaMan1.Location = New System.Drawing.Point(348, 108)
        Me.txtRetetaMan1.Name = "txtRetetaMan1"
        Me.txtRetetaMan1.Size = New System.Drawing.Size(170, 24)
        Me.txtRetetaMan1.TabIndex = 106
        Me.txtRetetaMan1.Visible = False
        '
        'Label82
        '
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label82.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label82.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(348, 89)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(170, 20)
        Me.Label82.TabIndex = 107
        Me.Label82.Text = "  Cantitate reteta"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label82.Visible = False
        '
        'dtpDataMan1
        '
        Me.dtpDataMan1.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtpDataMan1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.dtpDataMan1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataMan1.Location = New System.Drawing.Point(178, 108)
        Me.dtpDataMan1.Name = "dtpDataMan1"
        Me.dtpDataMan1.Size = New System.Drawing.Size(164, 24)
        Me.dtpDataMan1.TabIndex = 104
        '
        'Label83
        '
        Me.Label83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label83.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label83.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(178, 88)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(164, 20)
        Me.Label83.TabIndex = 105
        Me.Label83.Text = "  Data"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMonedaMan1
        '
        Me.cboMonedaMan1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonedaMan1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.cboMonedaMan1.Items.AddRange(New Object() {"lei", "euro"})
        Me.cboMonedaMan1.Location = New System.Drawing.Point(420, 57)
        Me.cboMonedaMan1.Name = "cboMonedaMan1"
        Me.cboMonedaMan1.Size = New System.Drawing.Size(98, 24)
        Me.cboMonedaMan1.TabIndex = 102
        '
        'Label84
        '
        Me.Label84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label84.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label84.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(420, 37)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(98, 20)
        Me.Label84.TabIndex = 103
        Me.Label84.Text = "  Moneda"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label85
        '
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label85.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label85.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(74, 37)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(340, 20)
        Me.Label85.TabIndex = 101
        Me.Label85.Text = "  Pret"
    End Sub

End Class
