Partial Class WizAdaugModifResurse
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WizAdaugModifResurse))
        '
        'txtPretManMijTran
        '
        Me.txtPretManMijTran.Location = New System.Drawing.Point(8, 310)
        Me.txtPretManMijTran.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Decimal2
        Me.txtPretManMijTran.Name = "txtPretManMijTran"
        Me.txtPretManMijTran.Size = New System.Drawing.Size(209, 24)
        Me.txtPretManMijTran.TabIndex = 129
        '
        'txtPretMijlTran
        '
        Me.txtPretMijlTran.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPretMijlTran.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.txtPretMijlTran.Location = New System.Drawing.Point(8, 253)
        Me.txtPretMijlTran.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Decimal2
        Me.txtPretMijlTran.Name = "txtPretMijlTran"
        Me.txtPretMijlTran.Size = New System.Drawing.Size(121, 24)
        Me.txtPretMijlTran.TabIndex = 87
        '
        'tabPretMijlocTransport
        '
        Me.tabPretMijlocTransport.Controls.Add(Me.Label72)
        Me.tabPretMijlocTransport.Controls.Add(Me.Label71)
        Me.tabPretMijlocTransport.Controls.Add(Me.Label70)
        Me.tabPretMijlocTransport.Controls.Add(Me.dtpDataMijlTran1)
        Me.tabPretMijlocTransport.Controls.Add(Me.Label32)
        Me.tabPretMijlocTransport.Controls.Add(Me.cboMonedaMijlTran1)
        Me.tabPretMijlocTransport.Controls.Add(Me.Label33)
        Me.tabPretMijlocTransport.Controls.Add(Me.Label34)
        Me.tabPretMijlocTransport.Controls.Add(Me.txtPretMijlTran1)
        Me.tabPretMijlocTransport.Location = New System.Drawing.Point(4, 25)
        Me.tabPretMijlocTransport.Name = "tabPretMijlocTransport"
        Me.tabPretMijlocTransport.Size = New System.Drawing.Size(615, 389)
        Me.tabPretMijlocTransport.TabIndex = 7
        Me.tabPretMijlocTransport.Text = "PretFraht"
        '
        'Label72
        '
        Me.Label72.Image = CType(resources.GetObject("Label72.Image"), System.Drawing.Image)
        Me.Label72.Location = New System.Drawing.Point(125, 133)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(10, 10)
        Me.Label72.TabIndex = 85
        '
        'Label71
        '
        Me.Label71.Image = CType(resources.GetObject("Label71.Image"), System.Drawing.Image)
        Me.Label71.Location = New System.Drawing.Point(464, 75)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(10, 10)
        Me.Label71.TabIndex = 84
        '
        'Label70
        '
        Me.Label70.Image = CType(resources.GetObject("Label70.Image"), System.Drawing.Image)
        Me.Label70.Location = New System.Drawing.Point(126, 74)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(10, 10)
        Me.Label70.TabIndex = 83
        '
        'dtpDataMijlTran1
        '
        Me.dtpDataMijlTran1.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtpDataMijlTran1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.dtpDataMijlTran1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataMijlTran1.Location = New System.Drawing.Point(93, 152)
        Me.dtpDataMijlTran1.Name = "dtpDataMijlTran1"
        Me.dtpDataMijlTran1.Size = New System.Drawing.Size(160, 24)
        Me.dtpDataMijlTran1.TabIndex = 18
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(93, 132)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(160, 20)
        Me.Label32.TabIndex = 19
        Me.Label32.Text = "  Data"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMonedaMijlTran1
        '
        Me.cboMonedaMijlTran1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonedaMijlTran1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.cboMonedaMijlTran1.Items.AddRange(New Object() {"lei", "euro"})
        Me.cboMonedaMijlTran1.Location = New System.Drawing.Point(411, 93)
        Me.cboMonedaMijlTran1.Name = "cboMonedaMijlTran1"
        Me.cboMonedaMijlTran1.Size = New System.Drawing.Size(88, 24)
        Me.cboMonedaMijlTran1.TabIndex = 16
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label33.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(411, 73)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(88, 20)
        Me.Label33.TabIndex = 17
        Me.Label33.Text = "  Moneda"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(93, 73)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(312, 20)
        Me.Label34.TabIndex = 15
        Me.Label34.Text = "  Pret"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPretMijlTran1
        '
        Me.txtPretMijlTran1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPretMijlTran1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.txtPretMijlTran1.Location = New System.Drawing.Point(93, 92)
        Me.txtPretMijlTran1.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Decimal2
        Me.txtPretMijlTran1.Name = "txtPretMijlTran1"
        Me.txtPretMijlTran1.Size = New System.Drawing.Size(312, 24)
        Me.txtPretMijlTran1.TabIndex = 14
        '
        'tabEchipament
        '
        Me.tabEchipament.Controls.Add(Me.txtSimbolEchipament)
        Me.tabEchipament.Controls.Add(Me.lblSimbol)
        Me.tabEchipament.Controls.Add(Me.cbModificaSurse)
        Me.tabEchipament.Controls.Add(Me.Label143)
        Me.tabEchipament.Controls.Add(Me.cboMonedaEchipCostDiv)
        Me.tabEchipament.Controls.Add(Me.Label144)
        Me.tabEchipament.Controls.Add(Me.Label145)
        Me.tabEchipament.Controls.Add(Me.cboMonedaEchipCostMan)
        Me.tabEchipament.Controls.Add(Me.Label146)
        Me.tabEchipament.Controls.Add(Me.Label147)
        Me.tabEchipament.Controls.Add(Me.Label148)
        Me.tabEchipament.Controls.Add(Me.Label141)
        Me.tabEchipament.Controls.Add(Me.Label142)
        Me.tabEchipament.Controls.Add(Me.cboCategEchip)
        Me.tabEchipament.Controls.Add(Me.Label131)
        Me.tabEchipament.Controls.Add(Me.Label133)
        Me.tabEchipament.Controls.Add(Me.Label134)
        Me.tabEchipament.Controls.Add(Me.Label135)
        Me.tabEchipament.Controls.Add(Me.lblEchip)
        Me.tabEchipament.Controls.Add(Me.btnFurnNou)
        Me.tabEchipament.Controls.Add(Me.cboFurnizor)
        Me.tabEchipament.Controls.Add(Me.Label137)
        Me.tabEchipament.Controls.Add(Me.dtpDataEchip)
        Me.tabEchipament.Controls.Add(Me.Label138)
        Me.tabEchipament.Controls.Add(Me.cboMonedaEchip)
        Me.tabEchipament.Controls.Add(Me.Label139)
        Me.tabEchipament.Controls.Add(Me.Label140)
        Me.tabEchipament.Controls.Add(Me.Label55)
        Me.tabEchipament.Controls.Add(Me.Label54)
        Me.tabEchipament.Controls.Add(Me.cboFisaTehnica)
        Me.tabEchipament.Controls.Add(Me.btnEditFisa)
        Me.tabEchipament.Controls.Add(Me.Label26)
        Me.tabEchipament.Controls.Add(Me.cboUMechip)
        Me.tabEchipament.Controls.Add(Me.Label18)
        Me.tabEchipament.Controls.Add(Me.txtDenEchip)
        Me.tabEchipament.Controls.Add(Me.Label19)
        Me.tabEchipament.Controls.Add(Me.txtEchipAlteCheltPeOra)
        Me.tabEchipament.Controls.Add(Me.txtPretEchipManPeOra)
        Me.tabEchipament.Controls.Add(Me.txtRetetaEchip)
        Me.tabEchipament.Controls.Add(Me.txtPretEchip)
        Me.tabEchipament.Location = New System.Drawing.Point(4, 25)
        Me.tabEchipament.Name = "tabEchipament"
        Me.tabEchipament.Size = New System.Drawing.Size(615, 389)
        Me.tabEchipament.TabIndex = 4
        Me.tabEchipament.Text = "Echipament"
        '
        'txtSimbolEchipament
        '
        Me.txtSimbolEchipament.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSimbolEchipament.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSimbolEchipament.Location = New System.Drawing.Point(15, 131)
        Me.txtSimbolEchipament.Multiline = True
        Me.txtSimbolEchipament.Name = "txtSimbolEchipament"
        Me.txtSimbolEchipament.Size = New System.Drawing.Size(104, 24)
        Me.txtSimbolEchipament.TabIndex = 142
        '
        'lblSimbol
        '
        Me.lblSimbol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSimbol.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSimbol.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSimbol.Location = New System.Drawing.Point(15, 112)
        Me.lblSimbol.Name = "lblSimbol"
        Me.lblSimbol.Size = New System.Drawing.Size(104, 20)
        Me.lblSimbol.TabIndex = 141
        Me.lblSimbol.Text = "  Simbol"
        Me.lblSimbol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbModificaSurse
        '
        Me.cbModificaSurse.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbModificaSurse.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbModificaSurse.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbModificaSurse.Location = New System.Drawing.Point(15, 336)
        Me.cbModificaSurse.Name = "cbModificaSurse"
        Me.cbModificaSurse.Size = New System.Drawing.Size(128, 18)
        Me.cbModificaSurse.TabIndex = 139
        Me.cbModificaSurse.Text = "Modifica si in surse"
        Me.cbModificaSurse.Visible = False
        '
        'Label143
        '
        Me.Label143.Image = CType(resources.GetObject("Label143.Image"), System.Drawing.Image)
        Me.Label143.Location = New System.Drawing.Point(583, 282)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(10, 10)
        Me.Label143.TabIndex = 138
        '
        'cboMonedaEchipCostDiv
        '
        Me.cboMonedaEchipCostDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonedaEchipCostDiv.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.cboMonedaEchipCostDiv.Items.AddRange(New Object() {"lei", "euro"})
        Me.cboMonedaEchipCostDiv.Location = New System.Drawing.Point(529, 301)
        Me.cboMonedaEchipCostDiv.Name = "cboMonedaEchipCostDiv"
        Me.cboMonedaEchipCostDiv.Size = New System.Drawing.Size(81, 24)
        Me.cboMonedaEchipCostDiv.TabIndex = 136
        '
        'Label144
        '
        Me.Label144.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label144.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label144.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.Location = New System.Drawing.Point(529, 281)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(81, 20)
        Me.Label144.TabIndex = 137
        Me.Label144.Text = "  Moneda"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label145
        '
        Me.Label145.Image = CType(resources.GetObject("Label145.Image"), System.Drawing.Image)
        Me.Label145.Location = New System.Drawing.Point(302, 282)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(10, 10)
        Me.Label145.TabIndex = 135
        '
        'cboMonedaEchipCostMan
        '
        Me.cboMonedaEchipCostMan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonedaEchipCostMan.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.cboMonedaEchipCostMan.Items.AddRange(New Object() {"lei", "euro"})
        Me.cboMonedaEchipCostMan.Location = New System.Drawing.Point(239, 301)
        Me.cboMonedaEchipCostMan.Name = "cboMonedaEchipCostMan"
        Me.cboMonedaEchipCostMan.Size = New System.Drawing.Size(113, 24)
        Me.cboMonedaEchipCostMan.TabIndex = 133
        '
        'Label146
        '
        Me.Label146.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label146.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label146.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.Location = New System.Drawing.Point(239, 281)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(113, 20)
        Me.Label146.TabIndex = 134
        Me.Label146.Text = "  Moneda"
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label147
        '
        Me.Label147.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label147.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label147.Location = New System.Drawing.Point(358, 281)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(165, 20)
        Me.Label147.TabIndex = 132
        Me.Label147.Text = "  Alte cheltuieli (pe ora)"
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label148
        '
        Me.Label148.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label148.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label148.Location = New System.Drawing.Point(15, 281)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(218, 20)
        Me.Label148.TabIndex = 131
        Me.Label148.Text = "  Pret manopera (pe ora)"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label141
        '
        Me.Label141.Image = CType(resources.GetObject("Label141.Image"), System.Drawing.Image)
        Me.Label141.Location = New System.Drawing.Point(197, 113)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(10, 10)
        Me.Label141.TabIndex = 128
        '
        'Label142
        '
        Me.Label142.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label142.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label142.Location = New System.Drawing.Point(127, 112)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(484, 20)
        Me.Label142.TabIndex = 127
        Me.Label142.Text = "  Categoria"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCategEchip
        '
        Me.cboCategEchip.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCategEchip.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboCategEchip.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCategEchip.Location = New System.Drawing.Point(127, 131)
        Me.cboCategEchip.Name = "cboCategEchip"
        Me.cboCategEchip.Size = New System.Drawing.Size(484, 23)
        Me.cboCategEchip.TabIndex = 126
        '
        'Label131
        '
        Me.Label131.Image = CType(resources.GetObject("Label131.Image"), System.Drawing.Image)
        Me.Label131.Location = New System.Drawing.Point(272, 226)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(10, 10)
        Me.Label131.TabIndex = 103
        '
        'Label133
        '
        Me.Label133.Image = CType(resources.GetObject("Label133.Image"), System.Drawing.Image)
        Me.Label133.Location = New System.Drawing.Point(538, 227)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(10, 10)
        Me.Label133.TabIndex = 101
        Me.Label133.Visible = False
        '
        'Label134
        '
        Me.Label134.Image = CType(resources.GetObject("Label134.Image"), System.Drawing.Image)
        Me.Label134.Location = New System.Drawing.Point(182, 226)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(10, 10)
        Me.Label134.TabIndex = 100
        '
        'Label135
        '
        Me.Label135.Image = CType(resources.GetObject("Label135.Image"), System.Drawing.Image)
        Me.Label135.Location = New System.Drawing.Point(47, 226)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(10, 10)
        Me.Label135.TabIndex = 99
        '
        'lblEchip
        '
        Me.lblEchip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEchip.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblEchip.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEchip.Location = New System.Drawing.Point(358, 225)
        Me.lblEchip.Name = "lblEchip"
        Me.lblEchip.Size = New System.Drawing.Size(252, 20)
        Me.lblEchip.TabIndex = 98
        Me.lblEchip.Text = "  Cantitate din lista echipamente"
        Me.lblEchip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEchip.Visible = False
        '
        'btnFurnNou
        '
        Me.btnFurnNou.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFurnNou.Location = New System.Drawing.Point(575, 167)
        Me.btnFurnNou.Name = "btnFurnNou"
        Me.btnFurnNou.Size = New System.Drawing.Size(35, 20)
        Me.btnFurnNou.TabIndex = 96
        Me.btnFurnNou.Text = ". . ."
        Me.btnFurnNou.UseVisualStyleBackColor = False
        '
        'cboFurnizor
        '
        Me.cboFurnizor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFurnizor.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.cboFurnizor.Items.AddRange(New Object() {"electric", "termic"})
        Me.cboFurnizor.Location = New System.Drawing.Point(358, 187)
        Me.cboFurnizor.Name = "cboFurnizor"
        Me.cboFurnizor.Size = New System.Drawing.Size(252, 24)
        Me.cboFurnizor.TabIndex = 94
        '
        'Label137
        '
        Me.Label137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label137.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label137.Location = New System.Drawing.Point(358, 167)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(217, 20)
        Me.Label137.TabIndex = 95
        Me.Label137.Text = "  Furnizor"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpDataEchip
        '
        Me.dtpDataEchip.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtpDataEchip.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.dtpDataEchip.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataEchip.Location = New System.Drawing.Point(239, 245)
        Me.dtpDataEchip.Name = "dtpDataEchip"
        Me.dtpDataEchip.Size = New System.Drawing.Size(113, 24)
        Me.dtpDataEchip.TabIndex = 92
        '
        'Label138
        '
        Me.Label138.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label138.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label138.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.Location = New System.Drawing.Point(239, 225)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(113, 20)
        Me.Label138.TabIndex = 93
        Me.Label138.Text = "  Data"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMonedaEchip
        '
        Me.cboMonedaEchip.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonedaEchip.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.cboMonedaEchip.Items.AddRange(New Object() {"lei", "euro"})
        Me.cboMonedaEchip.Location = New System.Drawing.Point(127, 245)
        Me.cboMonedaEchip.Name = "cboMonedaEchip"
        Me.cboMonedaEchip.Size = New System.Drawing.Size(106, 24)
        Me.cboMonedaEchip.TabIndex = 90
        '
        'Label139
        '
        Me.Label139.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label139.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label139.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.Location = New System.Drawing.Point(127, 225)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(106, 20)
        Me.Label139.TabIndex = 91
        Me.Label139.Text = "  Moneda"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label140
        '
        Me.Label140.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label140.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label140.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.Location = New System.Drawing.Point(15, 225)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(104, 20)
        Me.Label140.TabIndex = 89
        Me.Label140.Text = "  Pret"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Me.Label55.Image = CType(resources.GetObject("Label55.Image"), System.Drawing.Image)
        Me.Label55.Location = New System.Drawing.Point(45, 168)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(10, 10)
        Me.Label55.TabIndex = 84
        '
        'Label54
        '
        Me.Label54.Image = CType(resources.GetObject("Label54.Image"), System.Drawing.Image)
        Me.Label54.Location = New System.Drawing.Point(81, 10)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(10, 10)
        Me.Label54.TabIndex = 83
        '
        'cboFisaTehnica
        '
        Me.cboFisaTehnica.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboFisaTehnica.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.cboFisaTehnica.FormattingEnabled = True
        Me.cboFisaTehnica.Location = New System.Drawing.Point(127, 187)
        Me.cboFisaTehnica.Name = "cboFisaTehnica"
        Me.cboFisaTehnica.Size = New System.Drawing.Size(225, 24)
        Me.cboFisaTehnica.TabIndex = 60
        '
        'btnEditFisa
        '
        Me.btnEditFisa.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEditFisa.Location = New System.Drawing.Point(322, 167)
        Me.btnEditFisa.Name = "btnEditFisa"
        Me.btnEditFisa.Size = New System.Drawing.Size(30, 20)
        Me.btnEditFisa.TabIndex = 59
        Me.btnEditFisa.Text = ". . ."
        Me.btnEditFisa.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(127, 167)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(195, 20)
        Me.Label26.TabIndex = 56
        Me.Label26.Text = "  Denumire fisa tehnica"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboUMechip
        '
        Me.cboUMechip.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.cboUMechip.Location = New System.Drawing.Point(15, 187)
        Me.cboUMechip.Name = "cboUMechip"
        Me.cboUMechip.Size = New System.Drawing.Size(104, 24)
        Me.cboUMechip.TabIndex = 55
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(15, 167)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(104, 20)
        Me.Label18.TabIndex = 54
        Me.Label18.Text = "  UM"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDenEchip
        '
        Me.txtDenEchip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDenEchip.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDenEchip.Location = New System.Drawing.Point(15, 27)
        Me.txtDenEchip.Multiline = True
        Me.txtDenEchip.Name = "txtDenEchip"
        Me.txtDenEchip.Size = New System.Drawing.Size(579, 71)
        Me.txtDenEchip.TabIndex = 53
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(15, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(578, 20)
        Me.Label19.TabIndex = 52
        Me.Label19.Text = "  Denumire"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEchipAlteCheltPeOra
        '
        Me.txtEchipAlteCheltPeOra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEchipAlteCheltPeOra.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.txtEchipAlteCheltPeOra.Location = New System.Drawing.Point(358, 300)
        Me.txtEchipAlteCheltPeOra.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Decimal2
        Me.txtEchipAlteCheltPeOra.Name = "txtEchipAlteCheltPeOra"
        Me.txtEchipAlteCheltPeOra.Size = New System.Drawing.Size(165, 24)
        Me.txtEchipAlteCheltPeOra.TabIndex = 130
        '
        'txtPretEchipManPeOra
        '
        Me.txtPretEchipManPeOra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPretEchipManPeOra.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.txtPretEchipManPeOra.Location = New System.Drawing.Point(15, 300)
        Me.txtPretEchipManPeOra.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Decimal2
        Me.txtPretEchipManPeOra.Name = "txtPretEchipManPeOra"
        Me.txtPretEchipManPeOra.Size = New System.Drawing.Size(218, 24)
        Me.txtPretEchipManPeOra.TabIndex = 129
        '
        'txtRetetaEchip
        '
        Me.txtRetetaEchip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRetetaEchip.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.txtRetetaEchip.Location = New System.Drawing.Point(358, 244)
        Me.txtRetetaEchip.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Decimal2
        Me.txtRetetaEchip.Name = "txtRetetaEchip"
        Me.txtRetetaEchip.Size = New System.Drawing.Size(252, 24)
        Me.txtRetetaEchip.TabIndex = 97
        Me.txtRetetaEchip.Visible = False
        '
        'txtPretEchip
        '
        Me.txtPretEchip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPretEchip.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.txtPretEchip.Location = New System.Drawing.Point(15, 244)
        Me.txtPretEchip.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Decimal2
        Me.txtPretEchip.Name = "txtPretEchip"
        Me.txtPretEchip.Size = New System.Drawing.Size(104, 24)
        Me.txtPretEchip.TabIndex = 88
        '
        'tabPretEchipament
        '
        Me.tabPretEchipament.Controls.Add(Me.Label65)
        Me.tabPretEchipament.Controls.Add(Me.Label64)
        Me.tabPretEchipament.Controls.Add(Me.Label63)
        Me.tabPretEchipament.Controls.Add(Me.Label62)
        Me.tabPretEchipament.Controls.Add(Me.Label61)
        Me.tabPretEchipament.Controls.Add(Me.txtRetetaEchip1)
        Me.tabPretEchipament.Controls.Add(Me.lblRetetaEchip)
        Me.tabPretEchipament.Controls.Add(Me.btnFurnNou1)
        Me.tabPretEchipament.Controls.Add(Me.cboFurnizor1)
        Me.tabPretEchipament.Controls.Add(Me.Label21)
        Me.tabPretEchipament.Controls.Add(Me.dtpDataEchip1)
        Me.tabPretEchipament.Controls.Add(Me.Label16)
        Me.tabPretEchipament.Controls.Add(Me.cboMonedaEchip1)
        Me.tabPretEchipament.Controls.Add(Me.Label17)
        Me.tabPretEchipament.Controls.Add(Me.Label20)
        Me.tabPretEchipament.Controls.Add(Me.txtPretEchip1)
        Me.tabPretEchipament.Location = New System.Drawing.Point(4, 25)
        Me.tabPretEchipament.Name = "tabPretEchipament"
        Me.tabPretEchipament.Size = New System.Drawing.Size(615, 389)
        Me.tabPretEchipament.TabIndex = 5
        Me.tabPretEchipament.Text = "PretEchipament"
        '
        'Label65
        '
        Me.Label65.Image = CType(resources.GetObject("Label65.Image"), System.Drawing.Image)
        Me.Label65.Location = New System.Drawing.Point(385, 107)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(10, 10)
        Me.Label65.TabIndex = 87
        '
        'Label64
        '
        Me.Label64.Image = CType(resources.GetObject("Label64.Image"), System.Drawing.Image)
        Me.Label64.Location = New System.Drawing.Point(109, 107)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(10, 10)
        Me.Label64.TabIndex = 86
        '
        'Label63
        '
        Me.Label63.Image = CType(resources.GetObject("Label63.Image"), System.Drawing.Image)
        Me.Label63.Location = New System.Drawing.Point(532, 52)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(10, 10)
        Me.Label63.TabIndex = 85
        Me.Label63.Visible = False
        '
        'Label62
        '
        Me.Label62.Image = CType(resources.GetObject("Label62.Image"), System.Drawing.Image)
        Me.Label62.Location = New System.Drawing.Point(295, 51)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(10, 10)
        Me.Label62.TabIndex = 84
        '
        'Label61
        '
        Me.Label61.Image = CType(resources.GetObject("Label61.Image"), System.Drawing.Image)
        Me.Label61.Location = New System.Drawing.Point(82, 51)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(10, 10)
        Me.Label61.TabIndex = 83
        '
        'txtRetetaEchip1
        '
        Me.txtRetetaEchip1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRetetaEchip1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.txtRetetaEchip1.Location = New System.Drawing.Point(352, 69)
        Me.txtRetetaEchip1.Name = "txtRetetaEchip1"
        Me.txtRetetaEchip1.Size = New System.Drawing.Size(203, 24)
        Me.txtRetetaEchip1.TabIndex = 34
        Me.txtRetetaEchip1.Visible = False
        '
        'lblRetetaEchip
        '
        Me.lblRetetaEchip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRetetaEchip.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblRetetaEchip.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRetetaEchip.Location = New System.Drawing.Point(352, 50)
        Me.lblRetetaEchip.Name = "lblRetetaEchip"
        Me.lblRetetaEchip.Size = New System.Drawing.Size(203, 20)
        Me.lblRetetaEchip.TabIndex = 35
        Me.lblRetetaEchip.Text = "  Cantitate din lista echipamente"
        Me.lblRetetaEchip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRetetaEchip.Visible = False
        '
        'btnFurnNou1
        '
        Me.btnFurnNou1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFurnNou1.Location = New System.Drawing.Point(311, 106)
        Me.btnFurnNou1.Name = "btnFurnNou1"
        Me.btnFurnNou1.Size = New System.Drawing.Size(35, 20)
        Me.btnFurnNou1.TabIndex = 33
        Me.btnFurnNou1.Text = ". . ."
        Me.btnFurnNou1.UseVisualStyleBackColor = False
        '
        'cboFurnizor1
        '
        Me.cboFurnizor1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.cboFurnizor1.Items.AddRange(New Object() {"electric", "termic"})
        Me.cboFurnizor1.Location = New System.Drawing.Point(50, 126)
        Me.cboFurnizor1.Name = "cboFurnizor1"
        Me.cboFurnizor1.Size = New System.Drawing.Size(296, 24)
        Me.cboFurnizor1.TabIndex = 31
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label21.Location = New System.Drawing.Point(50, 106)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(261, 20)
        Me.Label21.TabIndex = 32
        Me.Label21.Text = "  Furnizor"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpDataEchip1
        '
        Me.dtpDataEchip1.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtpDataEchip1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.dtpDataEchip1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataEchip1.Location = New System.Drawing.Point(352, 126)
        Me.dtpDataEchip1.Name = "dtpDataEchip1"
        Me.dtpDataEchip1.Size = New System.Drawing.Size(203, 24)
        Me.dtpDataEchip1.TabIndex = 18
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(352, 106)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(203, 20)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "  Data"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMonedaEchip1
        '
        Me.cboMonedaEchip1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonedaEchip1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.cboMonedaEchip1.Items.AddRange(New Object() {"lei", "euro"})
        Me.cboMonedaEchip1.Location = New System.Drawing.Point(240, 70)
        Me.cboMonedaEchip1.Name = "cboMonedaEchip1"
        Me.cboMonedaEchip1.Size = New System.Drawing.Size(106, 24)
        Me.cboMonedaEchip1.TabIndex = 16
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(240, 50)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(106, 20)
        Me.Label17.TabIndex = 17
        Me.Label17.Text = "  Moneda"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(50, 50)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(184, 20)
        Me.Label20.TabIndex = 15
        Me.Label20.Text = "  Pret"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPretEchip1
        '
        Me.txtPretEchip1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPretEchip1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.txtPretEchip1.Location = New System.Drawing.Point(50, 69)
        Me.txtPretEchip1.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Decimal2
        Me.txtPretEchip1.Name = "txtPretEchip1"
    End Sub
End Class
