Partial Class WizAdaugModifResurse
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WizAdaugModifResurse))
        '
        'Label85
        '
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label86
        '
        Me.Label86.Image = CType(resources.GetObject("Label86.Image"), System.Drawing.Image)
        Me.Label86.Location = New System.Drawing.Point(104, 90)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(10, 10)
        Me.Label86.TabIndex = 99
        '
        'txtUMMan1
        '
        Me.txtUMMan1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUMMan1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.txtUMMan1.Location = New System.Drawing.Point(74, 107)
        Me.txtUMMan1.Name = "txtUMMan1"
        Me.txtUMMan1.ReadOnly = True
        Me.txtUMMan1.Size = New System.Drawing.Size(98, 24)
        Me.txtUMMan1.TabIndex = 98
        Me.txtUMMan1.Text = "ora"
        '
        'Label87
        '
        Me.Label87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label87.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(74, 88)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(98, 20)
        Me.Label87.TabIndex = 97
        Me.Label87.Text = "  UM"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPretMan1
        '
        Me.txtPretMan1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPretMan1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.txtPretMan1.Location = New System.Drawing.Point(74, 56)
        Me.txtPretMan1.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Nr2
        Me.txtPretMan1.Name = "txtPretMan1"
        Me.txtPretMan1.Size = New System.Drawing.Size(340, 24)
        Me.txtPretMan1.TabIndex = 100
        '
        'tabUtilaj
        '
        Me.tabUtilaj.Controls.Add(Me.cboMonedaUtiCostDiv)
        Me.tabUtilaj.Controls.Add(Me.Label103)
        Me.tabUtilaj.Controls.Add(Me.cboMonedaUtiCostMan)
        Me.tabUtilaj.Controls.Add(Me.Label101)
        Me.tabUtilaj.Controls.Add(Me.Label88)
        Me.tabUtilaj.Controls.Add(Me.Label99)
        Me.tabUtilaj.Controls.Add(Me.cboCateg)
        Me.tabUtilaj.Controls.Add(Me.Label98)
        Me.tabUtilaj.Controls.Add(Me.Label97)
        Me.tabUtilaj.Controls.Add(Me.Label96)
        Me.tabUtilaj.Controls.Add(Me.Label89)
        Me.tabUtilaj.Controls.Add(Me.Label90)
        Me.tabUtilaj.Controls.Add(Me.Label91)
        Me.tabUtilaj.Controls.Add(Me.lblRetetaUti)
        Me.tabUtilaj.Controls.Add(Me.dtpDataUti)
        Me.tabUtilaj.Controls.Add(Me.Label93)
        Me.tabUtilaj.Controls.Add(Me.cboMonedaUti)
        Me.tabUtilaj.Controls.Add(Me.Label94)
        Me.tabUtilaj.Controls.Add(Me.Label95)
        Me.tabUtilaj.Controls.Add(Me.btnCoduriUt)
        Me.tabUtilaj.Controls.Add(Me.LbAlteCheltPeOra)
        Me.tabUtilaj.Controls.Add(Me.LbPretManPeOra)
        Me.tabUtilaj.Controls.Add(Me.txtTipConsum)
        Me.tabUtilaj.Controls.Add(Me.txtConsum)
        Me.tabUtilaj.Controls.Add(Me.lblConsum)
        Me.tabUtilaj.Controls.Add(Me.lblCodUti)
        Me.tabUtilaj.Controls.Add(Me.cboTipUtilaj)
        Me.tabUtilaj.Controls.Add(Me.Label8)
        Me.tabUtilaj.Controls.Add(Me.txtUMUti)
        Me.tabUtilaj.Controls.Add(Me.Label9)
        Me.tabUtilaj.Controls.Add(Me.txtDenUti)
        Me.tabUtilaj.Controls.Add(Me.Label10)
        Me.tabUtilaj.Controls.Add(Me.txtRetetaUti)
        Me.tabUtilaj.Controls.Add(Me.txtPretUti)
        Me.tabUtilaj.Controls.Add(Me.txtAlteCheltPeOra)
        Me.tabUtilaj.Controls.Add(Me.txtPretManPeOra)
        Me.tabUtilaj.Controls.Add(Me.txtCodUti)
        Me.tabUtilaj.Location = New System.Drawing.Point(4, 25)
        Me.tabUtilaj.Name = "tabUtilaj"
        Me.tabUtilaj.Size = New System.Drawing.Size(615, 389)
        Me.tabUtilaj.TabIndex = 2
        Me.tabUtilaj.Text = "Utilaj"
        Me.tabUtilaj.UseVisualStyleBackColor = True
        '
        'cboMonedaUtiCostDiv
        '
        Me.cboMonedaUtiCostDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonedaUtiCostDiv.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.cboMonedaUtiCostDiv.Items.AddRange(New Object() {"lei", "euro"})
        Me.cboMonedaUtiCostDiv.Location = New System.Drawing.Point(524, 313)
        Me.cboMonedaUtiCostDiv.Name = "cboMonedaUtiCostDiv"
        Me.cboMonedaUtiCostDiv.Size = New System.Drawing.Size(81, 24)
        Me.cboMonedaUtiCostDiv.TabIndex = 110
        '
        'Label103
        '
        Me.Label103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label103.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label103.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(524, 293)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(81, 20)
        Me.Label103.TabIndex = 111
        Me.Label103.Text = "  Moneda"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMonedaUtiCostMan
        '
        Me.cboMonedaUtiCostMan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonedaUtiCostMan.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.cboMonedaUtiCostMan.Items.AddRange(New Object() {"lei", "euro"})
        Me.cboMonedaUtiCostMan.Location = New System.Drawing.Point(226, 313)
        Me.cboMonedaUtiCostMan.Name = "cboMonedaUtiCostMan"
        Me.cboMonedaUtiCostMan.Size = New System.Drawing.Size(104, 24)
        Me.cboMonedaUtiCostMan.TabIndex = 105
        '
        'Label101
        '
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label101.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(226, 293)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(104, 20)
        Me.Label101.TabIndex = 106
        Me.Label101.Text = "  Moneda"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label88
        '
        Me.Label88.Image = CType(resources.GetObject("Label88.Image"), System.Drawing.Image)
        Me.Label88.Location = New System.Drawing.Point(75, 125)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(10, 10)
        Me.Label88.TabIndex = 102
        '
        'Label99
        '
        Me.Label99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label99.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label99.Location = New System.Drawing.Point(8, 124)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(596, 20)
        Me.Label99.TabIndex = 101
        Me.Label99.Text = "  Categoria"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCateg
        '
        Me.cboCateg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCateg.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCateg.Location = New System.Drawing.Point(8, 143)
        Me.cboCateg.Name = "cboCateg"
        Me.cboCateg.Size = New System.Drawing.Size(596, 23)
        Me.cboCateg.TabIndex = 100
        '
        'Label98
        '
        Me.Label98.Image = CType(resources.GetObject("Label98.Image"), System.Drawing.Image)
        Me.Label98.Location = New System.Drawing.Point(164, 181)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(10, 10)
        Me.Label98.TabIndex = 96
        '
        'Label97
        '
        Me.Label97.Image = CType(resources.GetObject("Label97.Image"), System.Drawing.Image)
        Me.Label97.Location = New System.Drawing.Point(41, 181)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(10, 10)
        Me.Label97.TabIndex = 96
        '
        'Label96
        '
        Me.Label96.Image = CType(resources.GetObject("Label96.Image"), System.Drawing.Image)
        Me.Label96.Location = New System.Drawing.Point(75, 24)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(10, 10)
        Me.Label96.TabIndex = 99
        '
        'Label89
        '
        Me.Label89.Image = CType(resources.GetObject("Label89.Image"), System.Drawing.Image)
        Me.Label89.Location = New System.Drawing.Point(260, 237)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(10, 10)
        Me.Label89.TabIndex = 97
        '
        'Label90
        '
        Me.Label90.Image = CType(resources.GetObject("Label90.Image"), System.Drawing.Image)
        Me.Label90.Location = New System.Drawing.Point(170, 237)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(10, 10)
        Me.Label90.TabIndex = 96
        '
        'Label91
        '
        Me.Label91.Image = CType(resources.GetObject("Label91.Image"), System.Drawing.Image)
        Me.Label91.Location = New System.Drawing.Point(43, 237)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(10, 10)
        Me.Label91.TabIndex = 95
        '
        'lblRetetaUti
        '
        Me.lblRetetaUti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRetetaUti.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblRetetaUti.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRetetaUti.Location = New System.Drawing.Point(336, 237)
        Me.lblRetetaUti.Name = "lblRetetaUti"
        Me.lblRetetaUti.Size = New System.Drawing.Size(125, 20)
        Me.lblRetetaUti.TabIndex = 94
        Me.lblRetetaUti.Text = "  Cantitate reteta"
        Me.lblRetetaUti.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRetetaUti.Visible = False
        '
        'dtpDataUti
        '
        Me.dtpDataUti.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtpDataUti.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.dtpDataUti.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataUti.Location = New System.Drawing.Point(226, 256)
        Me.dtpDataUti.Name = "dtpDataUti"
        Me.dtpDataUti.Size = New System.Drawing.Size(104, 24)
        Me.dtpDataUti.TabIndex = 91
        '
        'Label93
        '
        Me.Label93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label93.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label93.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(226, 236)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(104, 20)
        Me.Label93.TabIndex = 92
        Me.Label93.Text = "  Data"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMonedaUti
        '
        Me.cboMonedaUti.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonedaUti.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.cboMonedaUti.Items.AddRange(New Object() {"lei", "euro"})
        Me.cboMonedaUti.Location = New System.Drawing.Point(116, 256)
        Me.cboMonedaUti.Name = "cboMonedaUti"
        Me.cboMonedaUti.Size = New System.Drawing.Size(103, 24)
        Me.cboMonedaUti.TabIndex = 89
        '
        'Label94
        '
        Me.Label94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label94.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label94.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(116, 236)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(103, 20)
        Me.Label94.TabIndex = 90
        Me.Label94.Text = "  Moneda"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label95
        '
        Me.Label95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label95.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label95.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(10, 236)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(100, 20)
        Me.Label95.TabIndex = 88
        Me.Label95.Text = "  Pret"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCoduriUt
        '
        Me.btnCoduriUt.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCoduriUt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.btnCoduriUt.Image = My.Resources.Resources.Diverse_Automation
        Me.btnCoduriUt.Location = New System.Drawing.Point(467, 237)
        Me.btnCoduriUt.Name = "btnCoduriUt"
        Me.btnCoduriUt.Size = New System.Drawing.Size(50, 43)
        Me.btnCoduriUt.TabIndex = 81
        Me.btnCoduriUt.UseVisualStyleBackColor = False
        '
        'LbAlteCheltPeOra
        '
        Me.LbAlteCheltPeOra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbAlteCheltPeOra.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbAlteCheltPeOra.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LbAlteCheltPeOra.Location = New System.Drawing.Point(336, 293)
        Me.LbAlteCheltPeOra.Name = "LbAlteCheltPeOra"
        Me.LbAlteCheltPeOra.Size = New System.Drawing.Size(182, 20)
        Me.LbAlteCheltPeOra.TabIndex = 60
        Me.LbAlteCheltPeOra.Text = "  Alte cheltuieli (pe ora)"
        Me.LbAlteCheltPeOra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbPretManPeOra
        '
        Me.LbPretManPeOra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbPretManPeOra.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPretManPeOra.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LbPretManPeOra.Location = New System.Drawing.Point(10, 293)
        Me.LbPretManPeOra.Name = "LbPretManPeOra"
        Me.LbPretManPeOra.Size = New System.Drawing.Size(209, 20)
        Me.LbPretManPeOra.TabIndex = 59
        Me.LbPretManPeOra.Text = "  Pret manopera (pe ora)"
        Me.LbPretManPeOra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTipConsum
        '
        Me.txtTipConsum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTipConsum.Enabled = False
        Me.txtTipConsum.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.txtTipConsum.Location = New System.Drawing.Point(393, 198)
        Me.txtTipConsum.Name = "txtTipConsum"
        Me.txtTipConsum.Size = New System.Drawing.Size(68, 24)
        Me.txtTipConsum.TabIndex = 54
        '
        'txtConsum
        '
        Me.txtConsum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConsum.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.txtConsum.Location = New System.Drawing.Point(195, 198)
        Me.txtConsum.Name = "txtConsum"
        Me.txtConsum.Size = New System.Drawing.Size(198, 24)
        Me.txtConsum.TabIndex = 53
        '
        'lblConsum
        '
        Me.lblConsum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblConsum.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConsum.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblConsum.Location = New System.Drawing.Point(195, 179)
        Me.lblConsum.Name = "lblConsum"
        Me.lblConsum.Size = New System.Drawing.Size(266, 20)
        Me.lblConsum.TabIndex = 52
        Me.lblConsum.Text = "  Consum carburant/energie"
        Me.lblConsum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodUti
        '
        Me.lblCodUti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCodUti.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodUti.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCodUti.Location = New System.Drawing.Point(523, 237)
        Me.lblCodUti.Name = "lblCodUti"
        Me.lblCodUti.Size = New System.Drawing.Size(82, 20)
        Me.lblCodUti.TabIndex = 50
        Me.lblCodUti.Text = "  Cod"
        Me.lblCodUti.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTipUtilaj
        '
        Me.cboTipUtilaj.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTipUtilaj.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.cboTipUtilaj.Items.AddRange(New Object() {"electric", "termic"})
        Me.cboTipUtilaj.Location = New System.Drawing.Point(74, 199)
        Me.cboTipUtilaj.Name = "cboTipUtilaj"
        Me.cboTipUtilaj.Size = New System.Drawing.Size(115, 24)
        Me.cboTipUtilaj.Sorted = True
        Me.cboTipUtilaj.TabIndex = 48
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Location = New System.Drawing.Point(74, 179)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(115, 20)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "  Tipul utilajului"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUMUti
        '
        Me.txtUMUti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUMUti.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.txtUMUti.Location = New System.Drawing.Point(10, 198)
        Me.txtUMUti.Name = "txtUMUti"
        Me.txtUMUti.ReadOnly = True
        Me.txtUMUti.Size = New System.Drawing.Size(58, 24)
        Me.txtUMUti.TabIndex = 47
        Me.txtUMUti.Text = "ora"
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(10, 179)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 20)
        Me.Label9.TabIndex = 46
        Me.Label9.Text = "  UM"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDenUti
        '
        Me.txtDenUti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDenUti.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDenUti.Location = New System.Drawing.Point(8, 41)
        Me.txtDenUti.Multiline = True
        Me.txtDenUti.Name = "txtDenUti"
        Me.txtDenUti.Size = New System.Drawing.Size(587, 71)
        Me.txtDenUti.TabIndex = 45
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(587, 20)
        Me.Label10.TabIndex = 44
        Me.Label10.Text = "  Denumire"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRetetaUti
        '
        Me.txtRetetaUti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRetetaUti.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.txtRetetaUti.Location = New System.Drawing.Point(336, 256)
        Me.txtRetetaUti.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Nr2
        Me.txtRetetaUti.Name = "txtRetetaUti"
        Me.txtRetetaUti.Size = New System.Drawing.Size(125, 24)
        Me.txtRetetaUti.TabIndex = 93
        Me.txtRetetaUti.Visible = False
        '
        'txtPretUti
        '
        Me.txtPretUti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPretUti.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.txtPretUti.Location = New System.Drawing.Point(10, 255)
        Me.txtPretUti.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Nr2
        Me.txtPretUti.Name = "txtPretUti"
        Me.txtPretUti.Size = New System.Drawing.Size(100, 24)
        Me.txtPretUti.TabIndex = 87
        Me.txtPretUti.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAlteCheltPeOra
        '
        Me.txtAlteCheltPeOra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAlteCheltPeOra.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.txtAlteCheltPeOra.Location = New System.Drawing.Point(336, 312)
        Me.txtAlteCheltPeOra.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Nr2
        Me.txtAlteCheltPeOra.Name = "txtAlteCheltPeOra"
        Me.txtAlteCheltPeOra.Size = New System.Drawing.Size(182, 24)
        Me.txtAlteCheltPeOra.TabIndex = 58
        '
        'txtPretManPeOra
        '
        Me.txtPretManPeOra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPretManPeOra.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.txtPretManPeOra.Location = New System.Drawing.Point(10, 312)
        Me.txtPretManPeOra.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Nr2
        Me.txtPretManPeOra.Name = "txtPretManPeOra"
        Me.txtPretManPeOra.Size = New System.Drawing.Size(209, 24)
        Me.txtPretManPeOra.TabIndex = 56
        '
        'txtCodUti
        '
        Me.txtCodUti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodUti.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.txtCodUti.Location = New System.Drawing.Point(523, 256)
        Me.txtCodUti.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.[Integer]
        Me.txtCodUti.Name = "txtCodUti"
        Me.txtCodUti.Size = New System.Drawing.Size(82, 24)
        Me.txtCodUti.TabIndex = 51
        '
        'tabPretUtilaj
        '
        Me.tabPretUtilaj.Controls.Add(Me.Label59)
        Me.tabPretUtilaj.Controls.Add(Me.Label58)
        Me.tabPretUtilaj.Controls.Add(Me.Label57)
        Me.tabPretUtilaj.Controls.Add(Me.txtRetetaUti1)
        Me.tabPretUtilaj.Controls.Add(Me.lblRetetaUti1)
        Me.tabPretUtilaj.Controls.Add(Me.dtpDataUti1)
        Me.tabPretUtilaj.Controls.Add(Me.Label13)
        Me.tabPretUtilaj.Controls.Add(Me.cboMonedaUti1)
        Me.tabPretUtilaj.Controls.Add(Me.Label14)
        Me.tabPretUtilaj.Controls.Add(Me.Label15)
        Me.tabPretUtilaj.Controls.Add(Me.txtPretUti1)
        Me.tabPretUtilaj.Location = New System.Drawing.Point(4, 25)
        Me.tabPretUtilaj.Name = "tabPretUtilaj"
        Me.tabPretUtilaj.Size = New System.Drawing.Size(615, 389)
        Me.tabPretUtilaj.TabIndex = 3
        Me.tabPretUtilaj.Text = "PretUtilaj"
        Me.tabPretUtilaj.UseVisualStyleBackColor = True
        '
        'Label59
        '
        Me.Label59.Image = CType(resources.GetObject("Label59.Image"), System.Drawing.Image)
        Me.Label59.Location = New System.Drawing.Point(108, 111)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(10, 10)
        Me.Label59.TabIndex = 85
        '
        'Label58
        '
        Me.Label58.Image = CType(resources.GetObject("Label58.Image"), System.Drawing.Image)
        Me.Label58.Location = New System.Drawing.Point(446, 56)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(10, 10)
        Me.Label58.TabIndex = 84
        '
        'Label57
        '
        Me.Label57.Image = CType(resources.GetObject("Label57.Image"), System.Drawing.Image)
        Me.Label57.Location = New System.Drawing.Point(107, 56)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(10, 10)
        Me.Label57.TabIndex = 83
        '
        'txtRetetaUti1
        '
        Me.txtRetetaUti1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRetetaUti1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.txtRetetaUti1.Location = New System.Drawing.Point(240, 129)
        Me.txtRetetaUti1.Name = "txtRetetaUti1"
        Me.txtRetetaUti1.Size = New System.Drawing.Size(146, 24)
        Me.txtRetetaUti1.TabIndex = 14
        Me.txtRetetaUti1.Visible = False
        '
        'lblRetetaUti1
        '
        Me.lblRetetaUti1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRetetaUti1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblRetetaUti1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRetetaUti1.Location = New System.Drawing.Point(240, 110)
        Me.lblRetetaUti1.Name = "lblRetetaUti1"
        Me.lblRetetaUti1.Size = New System.Drawing.Size(146, 20)
        Me.lblRetetaUti1.TabIndex = 15
        Me.lblRetetaUti1.Text = "  Cantitate din reteta"
        Me.lblRetetaUti1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRetetaUti1.Visible = False
        '
        'dtpDataUti1
        '
        Me.dtpDataUti1.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtpDataUti1.CustomFormat = "MM.yyyy"
        Me.dtpDataUti1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.dtpDataUti1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDataUti1.Location = New System.Drawing.Point(74, 130)
        Me.dtpDataUti1.Name = "dtpDataUti1"
        Me.dtpDataUti1.Size = New System.Drawing.Size(160, 24)
        Me.dtpDataUti1.TabIndex = 12
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(74, 110)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(160, 20)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "  Data"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMonedaUti1
        '
        Me.cboMonedaUti1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonedaUti1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.cboMonedaUti1.Items.AddRange(New Object() {"lei", "euro"})
        Me.cboMonedaUti1.Location = New System.Drawing.Point(392, 75)
        Me.cboMonedaUti1.Name = "cboMonedaUti1"
        Me.cboMonedaUti1.Size = New System.Drawing.Size(124, 24)
        Me.cboMonedaUti1.TabIndex = 10
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(392, 55)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(124, 20)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = "  Moneda"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(74, 55)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(312, 20)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "  Pret"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPretUti1
        '
        Me.txtPretUti1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPretUti1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.txtPretUti1.Location = New System.Drawing.Point(74, 74)
        Me.txtPretUti1.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Nr2
        Me.txtPretUti1.Name = "txtPretUti1"
        Me.txtPretUti1.Size = New System.Drawing.Size(312, 24)
        Me.txtPretUti1.TabIndex = 8
        '
        'tabUtOferta
        '
        Me.tabUtOferta.Controls.Add(Me.tbConsumUtOferta)
        Me.tabUtOferta.Controls.Add(Me.Panel3)
        Me.tabUtOferta.Controls.Add(Me.tbUmUtOferta)
        Me.tabUtOferta.Controls.Add(Me.btnFurnUtOferta)
        Me.tabUtOferta.Controls.Add(Me.cbFurnUtOferta)
        Me.tabUtOferta.Controls.Add(Me.Label189)
        Me.tabUtOferta.Controls.Add(Me.cbMonAltePretUtOferta)
        Me.tabUtOferta.Controls.Add(Me.Label160)
        Me.tabUtOferta.Controls.Add(Me.cbMonPretManUtOferta)
        Me.tabUtOferta.Controls.Add(Me.Label169)
        Me.tabUtOferta.Controls.Add(Me.Label172)
        Me.tabUtOferta.Controls.Add(Me.Label173)
        Me.tabUtOferta.Controls.Add(Me.Label174)
        Me.tabUtOferta.Controls.Add(Me.Button1)
        Me.tabUtOferta.Controls.Add(Me.Label182)
        Me.tabUtOferta.Controls.Add(Me.Label183)
        Me.tabUtOferta.Controls.Add(Me.tbTipConsumUtOferta)
        Me.tabUtOferta.Controls.Add(Me.Label184)
        Me.tabUtOferta.Controls.Add(Me.Label185)
        Me.tabUtOferta.Controls.Add(Me.cbTipUtOferta)
        Me.tabUtOferta.Controls.Add(Me.Label186)
        Me.tabUtOferta.Controls.Add(Me.Label187)
        Me.tabUtOferta.Controls.Add(Me.tbDenUtOferta)
        Me.tabUtOferta.Controls.Add(Me.Label188)
        Me.tabUtOferta.Controls.Add(Me.tbAltePretUtOferta)
        Me.tabUtOferta.Controls.Add(Me.tbPretManUtOferta)
        Me.tabUtOferta.Controls.Add(Me.tbCodExUtOferta)
        Me.tabUtOferta.Location = New System.Drawing.Point(4, 25)
        Me.tabUtOferta.Name = "tabUtOferta"
        Me.tabUtOferta.Padding = New System.Windows.Forms.Padding(3)
        Me.tabUtOferta.Size = New System.Drawing.Size(615, 389)
        Me.tabUtOferta.TabIndex = 12
        Me.tabUtOferta.Text = "UtOferta"
        '
        'tbConsumUtOferta
        '
        Me.tbConsumUtOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbConsumUtOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.tbConsumUtOferta.Location = New System.Drawing.Point(414, 131)
        Me.tbConsumUtOferta.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Nr2
        Me.tbConsumUtOferta.Name = "tbConsumUtOferta"
        Me.tbConsumUtOferta.Size = New System.Drawing.Size(120, 24)
        Me.tbConsumUtOferta.TabIndex = 158
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.tbPretUtOferta)
        Me.Panel3.Controls.Add(Me.cbMonedaUtOferta)
        Me.Panel3.Controls.Add(Me.Label177)
        Me.Panel3.Controls.Add(Me.Label176)
        Me.Panel3.Controls.Add(Me.Label181)
        Me.Panel3.Controls.Add(Me.Label180)
        Me.Panel3.Controls.Add(Me.dtpDataUtOferta)
        Me.Panel3.Controls.Add(Me.Label175)
        Me.Panel3.Controls.Add(Me.Label179)
        Me.Panel3.Location = New System.Drawing.Point(13, 168)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(320, 48)
        Me.Panel3.TabIndex = 157
        '
        'tbPretUtOferta
        '
        Me.tbPretUtOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPretUtOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.tbPretUtOferta.Location = New System.Drawing.Point(1, 19)
        Me.tbPretUtOferta.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Nr2
        Me.tbPretUtOferta.Name = "tbPretUtOferta"
        Me.tbPretUtOferta.Size = New System.Drawing.Size(100, 24)
        Me.tbPretUtOferta.TabIndex = 129
        '
        'cbMonedaUtOferta
        '
        Me.cbMonedaUtOferta.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cbMonedaUtOferta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMonedaUtOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.cbMonedaUtOferta.Items.AddRange(New Object() {"lei", "euro"})
        Me.cbMonedaUtOferta.Location = New System.Drawing.Point(107, 20)
        Me.cbMonedaUtOferta.Name = "cbMonedaUtOferta"
        Me.cbMonedaUtOferta.Size = New System.Drawing.Size(103, 24)
        Me.cbMonedaUtOferta.TabIndex = 131
        '
        'Label177
        '
        Me.Label177.Image = CType(resources.GetObject("Label177.Image"), System.Drawing.Image)
        Me.Label177.Location = New System.Drawing.Point(34, 1)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(10, 10)
        Me.Label177.TabIndex = 137
        '
        'Label176
        '
        Me.Label176.Image = CType(resources.GetObject("Label176.Image"), System.Drawing.Image)
        Me.Label176.Location = New System.Drawing.Point(161, 1)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(10, 10)
        Me.Label176.TabIndex = 140
        '
        'Label181
        '
        Me.Label181.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label181.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label181.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label181.Location = New System.Drawing.Point(1, 0)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(100, 20)
        Me.Label181.TabIndex = 130
        Me.Label181.Text = "  Pret"
        Me.Label181.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label180
        '
        Me.Label180.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label180.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label180.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.Location = New System.Drawing.Point(107, 0)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(103, 20)
        Me.Label180.TabIndex = 132
        Me.Label180.Text = "  Moneda"
        Me.Label180.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpDataUtOferta
        '
        Me.dtpDataUtOferta.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtpDataUtOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.dtpDataUtOferta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataUtOferta.Location = New System.Drawing.Point(216, 20)
        Me.dtpDataUtOferta.Name = "dtpDataUtOferta"
        Me.dtpDataUtOferta.Size = New System.Drawing.Size(104, 24)
        Me.dtpDataUtOferta.TabIndex = 133
        '
        'Label175
        '
        Me.Label175.Image = CType(resources.GetObject("Label175.Image"), System.Drawing.Image)
        Me.Label175.Location = New System.Drawing.Point(250, 1)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(10, 10)
        Me.Label175.TabIndex = 141
        '
        'Label179
        '
        Me.Label179.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label179.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label179.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label179.Location = New System.Drawing.Point(216, 0)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(104, 20)
        Me.Label179.TabIndex = 134
        Me.Label179.Text = "  Data"
        Me.Label179.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbUmUtOferta
        '
        Me.tbUmUtOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbUmUtOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.tbUmUtOferta.Location = New System.Drawing.Point(229, 131)
        Me.tbUmUtOferta.Name = "tbUmUtOferta"
        Me.tbUmUtOferta.ReadOnly = True
        Me.tbUmUtOferta.Size = New System.Drawing.Size(58, 24)
        Me.tbUmUtOferta.TabIndex = 156
        Me.tbUmUtOferta.Text = "ora"
        '
        'btnFurnUtOferta
        '
        Me.btnFurnUtOferta.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFurnUtOferta.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.btnFurnUtOferta.Location = New System.Drawing.Point(188, 112)
        Me.btnFurnUtOferta.Name = "btnFurnUtOferta"
        Me.btnFurnUtOferta.Size = New System.Drawing.Size(34, 20)
        Me.btnFurnUtOferta.TabIndex = 154
        Me.btnFurnUtOferta.Text = ". . ."
        Me.btnFurnUtOferta.UseVisualStyleBackColor = False
        '
        'cbFurnUtOferta
        '
        Me.cbFurnUtOferta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFurnUtOferta.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbFurnUtOferta.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFurnUtOferta.Location = New System.Drawing.Point(13, 132)
        Me.cbFurnUtOferta.Name = "cbFurnUtOferta"
        Me.cbFurnUtOferta.Size = New System.Drawing.Size(209, 23)
        Me.cbFurnUtOferta.TabIndex = 152
        '
        'Label189
        '
        Me.Label189.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label189.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label189.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label189.Location = New System.Drawing.Point(13, 112)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(175, 20)
        Me.Label189.TabIndex = 153
        Me.Label189.Text = "Furnizor"
        Me.Label189.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbMonAltePretUtOferta
        '
        Me.cbMonAltePretUtOferta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMonAltePretUtOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.cbMonAltePretUtOferta.Items.AddRange(New Object() {"lei", "euro"})
        Me.cbMonAltePretUtOferta.Location = New System.Drawing.Point(527, 245)
        Me.cbMonAltePretUtOferta.Name = "cbMonAltePretUtOferta"
        Me.cbMonAltePretUtOferta.Size = New System.Drawing.Size(81, 24)
        Me.cbMonAltePretUtOferta.TabIndex = 149
        '
        'Label160
        '
        Me.Label160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label160.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label160.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.Location = New System.Drawing.Point(527, 225)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(81, 20)
        Me.Label160.TabIndex = 150
        Me.Label160.Text = "  Moneda"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbMonPretManUtOferta
        '
        Me.cbMonPretManUtOferta.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cbMonPretManUtOferta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMonPretManUtOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.cbMonPretManUtOferta.Items.AddRange(New Object() {"lei", "euro"})
        Me.cbMonPretManUtOferta.Location = New System.Drawing.Point(229, 245)
        Me.cbMonPretManUtOferta.Name = "cbMonPretManUtOferta"
        Me.cbMonPretManUtOferta.Size = New System.Drawing.Size(104, 24)
        Me.cbMonPretManUtOferta.TabIndex = 146
        '
        'Label169
        '
        Me.Label169.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label169.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label169.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.Location = New System.Drawing.Point(229, 225)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(104, 20)
        Me.Label169.TabIndex = 147
        Me.Label169.Text = "  Moneda"
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label172
        '
        Me.Label172.Image = CType(resources.GetObject("Label172.Image"), System.Drawing.Image)
        Me.Label172.Location = New System.Drawing.Point(383, 114)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(10, 10)
        Me.Label172.TabIndex = 139
        '
        'Label173
        '
        Me.Label173.Image = CType(resources.GetObject("Label173.Image"), System.Drawing.Image)
        Me.Label173.Location = New System.Drawing.Point(260, 114)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(10, 10)
        Me.Label173.TabIndex = 138
        '
        'Label174
        '
        Me.Label174.Image = CType(resources.GetObject("Label174.Image"), System.Drawing.Image)
        Me.Label174.Location = New System.Drawing.Point(78, 12)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(10, 10)
        Me.Label174.TabIndex = 142
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.Button1.Image = My.Resources.Resources.Diverse_Automation
        Me.Button1.Location = New System.Drawing.Point(339, 168)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(50, 43)
        Me.Button1.TabIndex = 128
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label182
        '
        Me.Label182.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label182.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label182.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label182.Location = New System.Drawing.Point(339, 225)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(182, 20)
        Me.Label182.TabIndex = 127
        Me.Label182.Text = "  Alte cheltuieli (pe ora)"
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label183
        '
        Me.Label183.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label183.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label183.Location = New System.Drawing.Point(13, 225)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(209, 20)
        Me.Label183.TabIndex = 126
        Me.Label183.Text = "  Pret manopera (pe ora)"
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbTipConsumUtOferta
        '
        Me.tbTipConsumUtOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTipConsumUtOferta.Enabled = False
        Me.tbTipConsumUtOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.tbTipConsumUtOferta.Location = New System.Drawing.Point(534, 131)
        Me.tbTipConsumUtOferta.Name = "tbTipConsumUtOferta"
        Me.tbTipConsumUtOferta.Size = New System.Drawing.Size(73, 24)
        Me.tbTipConsumUtOferta.TabIndex = 123
        '
        'Label184
        '
        Me.Label184.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label184.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label184.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label184.Location = New System.Drawing.Point(414, 112)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(193, 20)
        Me.Label184.TabIndex = 121
        Me.Label184.Text = "  Consum carburant/energie"
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label185
        '
        Me.Label185.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label185.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label185.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label185.Location = New System.Drawing.Point(395, 168)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(126, 20)
        Me.Label185.TabIndex = 119
        Me.Label185.Text = "  Cod"
        Me.Label185.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTipUtOferta
        '
        Me.cbTipUtOferta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipUtOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.cbTipUtOferta.Items.AddRange(New Object() {"electric", "termic"})
        Me.cbTipUtOferta.Location = New System.Drawing.Point(293, 132)
        Me.cbTipUtOferta.Name = "cbTipUtOferta"
        Me.cbTipUtOferta.Size = New System.Drawing.Size(115, 24)
        Me.cbTipUtOferta.Sorted = True
        Me.cbTipUtOferta.TabIndex = 117
        '
        'Label186
        '
        Me.Label186.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label186.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label186.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label186.Location = New System.Drawing.Point(293, 112)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(115, 20)
        Me.Label186.TabIndex = 118
        Me.Label186.Text = "  Tipul utilajului"
        Me.Label186.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label187
        '
        Me.Label187.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    End Sub
End Class
