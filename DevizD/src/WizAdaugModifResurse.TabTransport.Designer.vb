Partial Class WizAdaugModifResurse
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WizAdaugModifResurse))
        Label187.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label187.Location = New System.Drawing.Point(229, 112)
        Label187.Name = "Label187"
        Label187.Size = New System.Drawing.Size(58, 20)
        Label187.TabIndex = 115
        Label187.Text = "  UM"
        Label187.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        tbDenUtOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        tbDenUtOferta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tbDenUtOferta.Location = New System.Drawing.Point(11, 29)
        tbDenUtOferta.Multiline = True
        tbDenUtOferta.Name = "tbDenUtOferta"
        tbDenUtOferta.Size = New System.Drawing.Size(584, 71)
        tbDenUtOferta.TabIndex = 114
        Label188.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label188.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label188.Location = New System.Drawing.Point(11, 10)
        Label188.Name = "Label188"
        Label188.Size = New System.Drawing.Size(584, 20)
        Label188.TabIndex = 113
        Label188.Text = "  Denumire"
        Label188.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        tbAltePretUtOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        tbAltePretUtOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        tbAltePretUtOferta.Location = New System.Drawing.Point(339, 244)
        tbAltePretUtOferta.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Numeric
        tbAltePretUtOferta.Name = "tbAltePretUtOferta"
        tbAltePretUtOferta.Size = New System.Drawing.Size(182, 24)
        tbAltePretUtOferta.TabIndex = 125
        tbPretManUtOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        tbPretManUtOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        tbPretManUtOferta.Location = New System.Drawing.Point(13, 244)
        tbPretManUtOferta.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Numeric
        tbPretManUtOferta.Name = "tbPretManUtOferta"
        tbPretManUtOferta.Size = New System.Drawing.Size(209, 24)
        tbPretManUtOferta.TabIndex = 124
        tbCodExUtOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        tbCodExUtOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        tbCodExUtOferta.Location = New System.Drawing.Point(395, 187)
        tbCodExUtOferta.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Alphanumeric
        tbCodExUtOferta.Name = "tbCodExUtOferta"
        tbCodExUtOferta.Size = New System.Drawing.Size(126, 24)
        tbCodExUtOferta.TabIndex = 120
        tabTransport.Controls.Add(txtRetetaTra)
        tabTransport.Controls.Add(lblRetetaTra)
        tabTransport.Controls.Add(TextBox3)
        tabTransport.Controls.Add(txtConsumTr)
        tabTransport.Controls.Add(Label150)
        tabTransport.Controls.Add(Label115)
        tabTransport.Controls.Add(Label116)
        tabTransport.Controls.Add(cboCategTra)
        tabTransport.Controls.Add(Label109)
        tabTransport.Controls.Add(cboMonedaTraCostDiv)
        tabTransport.Controls.Add(Label110)
        tabTransport.Controls.Add(Label111)
        tabTransport.Controls.Add(cboMonedaTrCostMan)
        tabTransport.Controls.Add(Label112)
        tabTransport.Controls.Add(Label113)
        tabTransport.Controls.Add(Label114)
        tabTransport.Controls.Add(Label60)
        tabTransport.Controls.Add(Label104)
        tabTransport.Controls.Add(Label105)
        tabTransport.Controls.Add(dtpDataTransport)
        tabTransport.Controls.Add(Label106)
        tabTransport.Controls.Add(cmbMonedaTransport)
        tabTransport.Controls.Add(Label107)
        tabTransport.Controls.Add(Label108)
        tabTransport.Controls.Add(btnCoduriTransp)
        tabTransport.Controls.Add(Label35)
        tabTransport.Controls.Add(cmbUMTransport)
        tabTransport.Controls.Add(UM)
        tabTransport.Controls.Add(Label1)
        tabTransport.Controls.Add(txtDenumireTransport)
        tabTransport.Controls.Add(txtTrAlteCheltPeOra)
        tabTransport.Controls.Add(txtPretTrManPeOra)
        tabTransport.Controls.Add(txtPretTransport)
        tabTransport.Controls.Add(txtCodTransport)
        tabTransport.Location = New System.Drawing.Point(4, 25)
        tabTransport.Name = "tabTransport"
        tabTransport.Size = New System.Drawing.Size(615, 389)
        tabTransport.TabIndex = 8
        tabTransport.Text = "Transport"
        tabTransport.UseVisualStyleBackColor = True
        txtRetetaTra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        txtRetetaTra.Font = New System.Drawing.Font("Arial", 10.5!)
        txtRetetaTra.Location = New System.Drawing.Point(226, 303)
        txtRetetaTra.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Numeric
        txtRetetaTra.Name = "txtRetetaTra"
        txtRetetaTra.Size = New System.Drawing.Size(125, 24)
        txtRetetaTra.TabIndex = 148
        txtRetetaTra.Visible = False
        lblRetetaTra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lblRetetaTra.FlatStyle = System.Windows.Forms.FlatStyle.System
        lblRetetaTra.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblRetetaTra.Location = New System.Drawing.Point(226, 284)
        lblRetetaTra.Name = "lblRetetaTra"
        lblRetetaTra.Size = New System.Drawing.Size(125, 20)
        lblRetetaTra.TabIndex = 149
        lblRetetaTra.Text = "  Cantitate reteta"
        lblRetetaTra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        lblRetetaTra.Visible = False
        TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TextBox3.Enabled = False
        TextBox3.Font = New System.Drawing.Font("Arial", 10.5!)
        TextBox3.Location = New System.Drawing.Point(153, 303)
        TextBox3.Name = "TextBox3"
        TextBox3.Size = New System.Drawing.Size(67, 24)
        TextBox3.TabIndex = 147
        TextBox3.Text = "litri/ora"
        txtConsumTr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        txtConsumTr.Font = New System.Drawing.Font("Arial", 10.5!)
        txtConsumTr.Location = New System.Drawing.Point(12, 303)
        txtConsumTr.Name = "txtConsumTr"
        txtConsumTr.Size = New System.Drawing.Size(141, 24)
        txtConsumTr.TabIndex = 146
        Label150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label150.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label150.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label150.Location = New System.Drawing.Point(12, 284)
        Label150.Name = "Label150"
        Label150.Size = New System.Drawing.Size(208, 20)
        Label150.TabIndex = 145
        Label150.Text = "  Consum carburant/energie"
        Label150.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label115.Image = CType(resources.GetObject("Label115.Image"), System.Drawing.Image)
        Label115.Location = New System.Drawing.Point(78, 117)
        Label115.Name = "Label115"
        Label115.Size = New System.Drawing.Size(10, 10)
        Label115.TabIndex = 125
        Label116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label116.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label116.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label116.Location = New System.Drawing.Point(11, 116)
        Label116.Name = "Label116"
        Label116.Size = New System.Drawing.Size(596, 20)
        Label116.TabIndex = 124
        Label116.Text = "  Categoria"
        Label116.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        cboCategTra.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboCategTra.FlatStyle = System.Windows.Forms.FlatStyle.System
        cboCategTra.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboCategTra.Location = New System.Drawing.Point(11, 135)
        cboCategTra.Name = "cboCategTra"
        cboCategTra.Size = New System.Drawing.Size(596, 23)
        cboCategTra.TabIndex = 123
        Label109.Image = CType(resources.GetObject("Label109.Image"), System.Drawing.Image)
        Label109.Location = New System.Drawing.Point(580, 228)
        Label109.Name = "Label109"
        Label109.Size = New System.Drawing.Size(10, 10)
        Label109.TabIndex = 122
        cboMonedaTraCostDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboMonedaTraCostDiv.Font = New System.Drawing.Font("Arial", 10.5!)
        cboMonedaTraCostDiv.Items.AddRange(New Object() {"lei", "euro"})
        cboMonedaTraCostDiv.Location = New System.Drawing.Point(526, 247)
        cboMonedaTraCostDiv.Name = "cboMonedaTraCostDiv"
        cboMonedaTraCostDiv.Size = New System.Drawing.Size(81, 24)
        cboMonedaTraCostDiv.TabIndex = 120
        Label110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label110.FlatStyle = System.Windows.Forms.FlatStyle.System
        Label110.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label110.Location = New System.Drawing.Point(526, 227)
        Label110.Name = "Label110"
        Label110.Size = New System.Drawing.Size(81, 20)
        Label110.TabIndex = 121
        Label110.Text = "  Moneda"
        Label110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label111.Image = CType(resources.GetObject("Label111.Image"), System.Drawing.Image)
        Label111.Location = New System.Drawing.Point(282, 228)
        Label111.Name = "Label111"
        Label111.Size = New System.Drawing.Size(10, 10)
        Label111.TabIndex = 119
        cboMonedaTrCostMan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboMonedaTrCostMan.Font = New System.Drawing.Font("Arial", 10.5!)
        cboMonedaTrCostMan.Items.AddRange(New Object() {"lei", "euro"})
        cboMonedaTrCostMan.Location = New System.Drawing.Point(228, 247)
        cboMonedaTrCostMan.Name = "cboMonedaTrCostMan"
        cboMonedaTrCostMan.Size = New System.Drawing.Size(104, 24)
        cboMonedaTrCostMan.TabIndex = 117
        Label112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label112.FlatStyle = System.Windows.Forms.FlatStyle.System
        Label112.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label112.Location = New System.Drawing.Point(228, 227)
        Label112.Name = "Label112"
        Label112.Size = New System.Drawing.Size(104, 20)
        Label112.TabIndex = 118
        Label112.Text = "  Moneda"
        Label112.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label113.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label113.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label113.Location = New System.Drawing.Point(338, 227)
        Label113.Name = "Label113"
        Label113.Size = New System.Drawing.Size(182, 20)
        Label113.TabIndex = 116
        Label113.Text = "  Alte cheltuieli (pe ora)"
        Label113.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label114.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label114.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label114.Location = New System.Drawing.Point(12, 227)
        Label114.Name = "Label114"
        Label114.Size = New System.Drawing.Size(209, 20)
        Label114.TabIndex = 115
        Label114.Text = "  Pret manopera (pe ora)"
        Label114.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label60.Image = CType(resources.GetObject("Label60.Image"), System.Drawing.Image)
        Label60.Location = New System.Drawing.Point(285, 173)
        Label60.Name = "Label60"
        Label60.Size = New System.Drawing.Size(10, 10)
        Label60.TabIndex = 94
        Label104.Image = CType(resources.GetObject("Label104.Image"), System.Drawing.Image)
        Label104.Location = New System.Drawing.Point(178, 173)
        Label104.Name = "Label104"
        Label104.Size = New System.Drawing.Size(10, 10)
        Label104.TabIndex = 93
        Label105.Image = CType(resources.GetObject("Label105.Image"), System.Drawing.Image)
        Label105.Location = New System.Drawing.Point(47, 172)
        Label105.Name = "Label105"
        Label105.Size = New System.Drawing.Size(10, 10)
        Label105.TabIndex = 92
        dtpDataTransport.Font = New System.Drawing.Font("Arial", 10.5!)
        dtpDataTransport.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        dtpDataTransport.Location = New System.Drawing.Point(220, 190)
        dtpDataTransport.Name = "dtpDataTransport"
        dtpDataTransport.Size = New System.Drawing.Size(137, 24)
        dtpDataTransport.TabIndex = 91
        Label106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label106.Location = New System.Drawing.Point(221, 172)
        Label106.Name = "Label106"
        Label106.Size = New System.Drawing.Size(135, 18)
        Label106.TabIndex = 90
        Label106.Text = " Data pret"
        cmbMonedaTransport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbMonedaTransport.Font = New System.Drawing.Font("Arial", 10.5!)
        cmbMonedaTransport.FormattingEnabled = True
        cmbMonedaTransport.Items.AddRange(New Object() {"lei", "euro"})
        cmbMonedaTransport.Location = New System.Drawing.Point(122, 191)
        cmbMonedaTransport.Name = "cmbMonedaTransport"
        cmbMonedaTransport.Size = New System.Drawing.Size(95, 24)
        cmbMonedaTransport.TabIndex = 89
        Label107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label107.Location = New System.Drawing.Point(122, 171)
        Label107.Name = "Label107"
        Label107.Size = New System.Drawing.Size(93, 20)
        Label107.TabIndex = 88
        Label107.Text = " Moneda"
        Label108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label108.Location = New System.Drawing.Point(12, 171)
        Label108.Name = "Label108"
        Label108.Size = New System.Drawing.Size(104, 20)
        Label108.TabIndex = 86
        Label108.Text = " Pret"
        btnCoduriTransp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        btnCoduriTransp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        btnCoduriTransp.Image = Global.DevizD.My.Resources.Resources.Diverse_Automation
        btnCoduriTransp.Location = New System.Drawing.Point(462, 172)
        btnCoduriTransp.Name = "btnCoduriTransp"
        btnCoduriTransp.Size = New System.Drawing.Size(50, 43)
        btnCoduriTransp.TabIndex = 81
        btnCoduriTransp.UseVisualStyleBackColor = False
        Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label35.Location = New System.Drawing.Point(518, 172)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(90, 20)
        Label35.TabIndex = 5
        Label35.Text = "Cod"
        cmbUMTransport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbUMTransport.Font = New System.Drawing.Font("Arial", 10.5!)
        cmbUMTransport.FormattingEnabled = True
        cmbUMTransport.Location = New System.Drawing.Point(363, 191)
        cmbUMTransport.Name = "cmbUMTransport"
        cmbUMTransport.Size = New System.Drawing.Size(95, 24)
        cmbUMTransport.TabIndex = 3
        UM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        UM.Location = New System.Drawing.Point(363, 171)
        UM.Name = "UM"
        UM.Size = New System.Drawing.Size(93, 20)
        UM.TabIndex = 2
        UM.Text = "UM"
        Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label1.Location = New System.Drawing.Point(12, 16)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(581, 20)
        Label1.TabIndex = 1
        Label1.Text = "Denumire"
        txtDenumireTransport.Location = New System.Drawing.Point(11, 35)
        txtDenumireTransport.Multiline = True
        txtDenumireTransport.Name = "txtDenumireTransport"
        txtDenumireTransport.Size = New System.Drawing.Size(583, 69)
        txtDenumireTransport.TabIndex = 0
        txtTrAlteCheltPeOra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        txtTrAlteCheltPeOra.Font = New System.Drawing.Font("Arial", 10.5!)
        txtTrAlteCheltPeOra.Location = New System.Drawing.Point(338, 246)
        txtTrAlteCheltPeOra.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Text
        txtTrAlteCheltPeOra.Name = "txtTrAlteCheltPeOra"
        txtTrAlteCheltPeOra.Size = New System.Drawing.Size(182, 24)
        txtTrAlteCheltPeOra.TabIndex = 114
        txtPretTrManPeOra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        txtPretTrManPeOra.Font = New System.Drawing.Font("Arial", 10.5!)
        txtPretTrManPeOra.Location = New System.Drawing.Point(12, 246)
        txtPretTrManPeOra.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Numeric
        txtPretTrManPeOra.Name = "txtPretTrManPeOra"
        txtPretTrManPeOra.Size = New System.Drawing.Size(209, 24)
        txtPretTrManPeOra.TabIndex = 113
        txtPretTransport.Font = New System.Drawing.Font("Arial", 10.5!)
        txtPretTransport.Location = New System.Drawing.Point(11, 191)
        txtPretTransport.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Numeric
        txtPretTransport.Name = "txtPretTransport"
        txtPretTransport.Size = New System.Drawing.Size(105, 24)
        txtPretTransport.TabIndex = 87
        txtPretTransport.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtCodTransport.Font = New System.Drawing.Font("Arial", 10.5!)
        txtCodTransport.Location = New System.Drawing.Point(517, 191)
        txtCodTransport.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Text
        txtCodTransport.Name = "txtCodTransport"
        txtCodTransport.Size = New System.Drawing.Size(92, 24)
        txtCodTransport.TabIndex = 4
        tabPretTransport.Controls.Add(Label75)
        tabPretTransport.Controls.Add(Label74)
        tabPretTransport.Controls.Add(Label73)
        tabPretTransport.Controls.Add(dtpDataTransport1)
        tabPretTransport.Controls.Add(Label37)
        tabPretTransport.Controls.Add(cmbMonedaTransport1)
        tabPretTransport.Controls.Add(Moneda)
        tabPretTransport.Controls.Add(Label36)
        tabPretTransport.Controls.Add(txtPretTransport1)
        tabPretTransport.Location = New System.Drawing.Point(4, 25)
        tabPretTransport.Name = "tabPretTransport"
        tabPretTransport.Size = New System.Drawing.Size(615, 389)
        tabPretTransport.TabIndex = 9
        tabPretTransport.Text = "PretTransport"
        tabPretTransport.UseVisualStyleBackColor = True
        Label75.Image = CType(resources.GetObject("Label75.Image"), System.Drawing.Image)
        Label75.Location = New System.Drawing.Point(197, 112)
        Label75.Name = "Label75"
        Label75.Size = New System.Drawing.Size(10, 10)
        Label75.TabIndex = 85
        Label74.Image = CType(resources.GetObject("Label74.Image"), System.Drawing.Image)
        Label74.Location = New System.Drawing.Point(395, 52)
        Label74.Name = "Label74"
        Label74.Size = New System.Drawing.Size(10, 10)
        Label74.TabIndex = 84
        Label73.Image = CType(resources.GetObject("Label73.Image"), System.Drawing.Image)
        Label73.Location = New System.Drawing.Point(168, 51)
        Label73.Name = "Label73"
        Label73.Size = New System.Drawing.Size(10, 10)
        Label73.TabIndex = 83
        dtpDataTransport1.Font = New System.Drawing.Font("Arial", 10.5!)
        dtpDataTransport1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        dtpDataTransport1.Location = New System.Drawing.Point(132, 129)
        dtpDataTransport1.Name = "dtpDataTransport1"
        dtpDataTransport1.Size = New System.Drawing.Size(202, 24)
        dtpDataTransport1.TabIndex = 7
        Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label37.Location = New System.Drawing.Point(133, 111)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(200, 18)
        Label37.TabIndex = 6
        Label37.Text = " Data pret"
        cmbMonedaTransport1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbMonedaTransport1.Font = New System.Drawing.Font("Arial", 10.5!)
        cmbMonedaTransport1.FormattingEnabled = True
        cmbMonedaTransport1.Items.AddRange(New Object() {"lei", "euro"})
        cmbMonedaTransport1.Location = New System.Drawing.Point(339, 70)
        cmbMonedaTransport1.Name = "cmbMonedaTransport1"
        cmbMonedaTransport1.Size = New System.Drawing.Size(95, 24)
        cmbMonedaTransport1.TabIndex = 5
        Moneda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Moneda.Location = New System.Drawing.Point(339, 50)
        Moneda.Name = "Moneda"
        Moneda.Size = New System.Drawing.Size(93, 20)
        Moneda.TabIndex = 4
        Moneda.Text = " Moneda"
        Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label36.Location = New System.Drawing.Point(133, 50)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(200, 20)
        Label36.TabIndex = 0
        Label36.Text = " Pret"
        txtPretTransport1.Font = New System.Drawing.Font("Arial", 10.5!)
        txtPretTransport1.Location = New System.Drawing.Point(132, 70)
        txtPretTransport1.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Numeric
        txtPretTransport1.Name = "txtPretTransport1"
        txtPretTransport1.Size = New System.Drawing.Size(201, 24)
        txtPretTransport1.TabIndex = 1
        txtPretTransport1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        tabMijlocTransport.Controls.Add(TextBox1)
        tabMijlocTransport.Controls.Add(Label149)
        tabMijlocTransport.Controls.Add(Label125)
        tabMijlocTransport.Controls.Add(cboAlteCheltMonedaMijTran)
        tabMijlocTransport.Controls.Add(Label126)
        tabMijlocTransport.Controls.Add(Label127)
        tabMijlocTransport.Controls.Add(cboPretManMonedaMijTran)
        tabMijlocTransport.Controls.Add(Label128)
        tabMijlocTransport.Controls.Add(Label129)
        tabMijlocTransport.Controls.Add(Label130)
        tabMijlocTransport.Controls.Add(Label123)
        tabMijlocTransport.Controls.Add(Label124)
        tabMijlocTransport.Controls.Add(cboCategMijTra)
        tabMijlocTransport.Controls.Add(Label117)
        tabMijlocTransport.Controls.Add(Label118)
        tabMijlocTransport.Controls.Add(Label119)
        tabMijlocTransport.Controls.Add(dtpDataMijlTran)
        tabMijlocTransport.Controls.Add(Label120)
        tabMijlocTransport.Controls.Add(cboMonedaMijlTran)
        tabMijlocTransport.Controls.Add(Label121)
        tabMijlocTransport.Controls.Add(Label122)
        tabMijlocTransport.Controls.Add(Label69)
        tabMijlocTransport.Controls.Add(Label68)
        tabMijlocTransport.Controls.Add(Label67)
        tabMijlocTransport.Controls.Add(Label66)
        tabMijlocTransport.Controls.Add(Label31)
        tabMijlocTransport.Controls.Add(txtDenMijlTran)
        tabMijlocTransport.Controls.Add(Label30)
        tabMijlocTransport.Controls.Add(txtVitMedMijlTran)
        tabMijlocTransport.Controls.Add(txtCapacitate)
        tabMijlocTransport.Controls.Add(Label29)
        tabMijlocTransport.Controls.Add(cboProprietateMijlTran)
        tabMijlocTransport.Controls.Add(Label28)
        tabMijlocTransport.Controls.Add(Label4)
        tabMijlocTransport.Controls.Add(cboTipMijlTran)
        tabMijlocTransport.Controls.Add(txtConsumMijTr)
        tabMijlocTransport.Controls.Add(txtAlteCheltMijTran)
        tabMijlocTransport.Controls.Add(txtPretManMijTran)
        tabMijlocTransport.Controls.Add(txtPretMijlTran)
        tabMijlocTransport.Location = New System.Drawing.Point(4, 25)
        tabMijlocTransport.Name = "tabMijlocTransport"
        tabMijlocTransport.Size = New System.Drawing.Size(615, 389)
        tabMijlocTransport.TabIndex = 6
        tabMijlocTransport.Text = "Fraht"
        TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TextBox1.Enabled = False
        TextBox1.Font = New System.Drawing.Font("Arial", 10.5!)
        TextBox1.Location = New System.Drawing.Point(541, 253)
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New System.Drawing.Size(67, 24)
        TextBox1.TabIndex = 144
        TextBox1.Text = "litri/ora"
        Label149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label149.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label149.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label149.Location = New System.Drawing.Point(400, 234)
        Label149.Name = "Label149"
        Label149.Size = New System.Drawing.Size(208, 20)
        Label149.TabIndex = 142
        Label149.Text = "  Consum carburant/energie"
        Label149.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label125.Image = CType(resources.GetObject("Label125.Image"), System.Drawing.Image)
        Label125.Location = New System.Drawing.Point(576, 292)
        Label125.Name = "Label125"
        Label125.Size = New System.Drawing.Size(10, 10)
        Label125.TabIndex = 138
        cboAlteCheltMonedaMijTran.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboAlteCheltMonedaMijTran.Font = New System.Drawing.Font("Arial", 10.5!)
        cboAlteCheltMonedaMijTran.Items.AddRange(New Object() {"lei", "euro"})
        cboAlteCheltMonedaMijTran.Location = New System.Drawing.Point(522, 311)
        cboAlteCheltMonedaMijTran.Name = "cboAlteCheltMonedaMijTran"
        cboAlteCheltMonedaMijTran.Size = New System.Drawing.Size(86, 24)
        cboAlteCheltMonedaMijTran.TabIndex = 136
        Label126.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label126.FlatStyle = System.Windows.Forms.FlatStyle.System
        Label126.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label126.Location = New System.Drawing.Point(522, 291)
        Label126.Name = "Label126"
        Label126.Size = New System.Drawing.Size(86, 20)
        Label126.TabIndex = 137
        Label126.Text = "  Moneda"
        Label126.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label127.Image = CType(resources.GetObject("Label127.Image"), System.Drawing.Image)
        Label127.Location = New System.Drawing.Point(278, 292)
        Label127.Name = "Label127"
        Label127.Size = New System.Drawing.Size(10, 10)
        Label127.TabIndex = 135
        cboPretManMonedaMijTran.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboPretManMonedaMijTran.Font = New System.Drawing.Font("Arial", 10.5!)
        cboPretManMonedaMijTran.Items.AddRange(New Object() {"lei", "euro"})
        cboPretManMonedaMijTran.Location = New System.Drawing.Point(224, 311)
        cboPretManMonedaMijTran.Name = "cboPretManMonedaMijTran"
        cboPretManMonedaMijTran.Size = New System.Drawing.Size(104, 24)
        cboPretManMonedaMijTran.TabIndex = 133
        Label128.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label128.FlatStyle = System.Windows.Forms.FlatStyle.System
        Label128.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label128.Location = New System.Drawing.Point(224, 291)
        Label128.Name = "Label128"
        Label128.Size = New System.Drawing.Size(104, 20)
        Label128.TabIndex = 134
        Label128.Text = "  Moneda"
        Label128.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label129.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label129.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label129.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label129.Location = New System.Drawing.Point(334, 291)
        Label129.Name = "Label129"
        Label129.Size = New System.Drawing.Size(182, 20)
        Label129.TabIndex = 132
        Label129.Text = "  Alte cheltuieli (pe ora)"
        Label129.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label130.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label130.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label130.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label130.Location = New System.Drawing.Point(8, 291)
        Label130.Name = "Label130"
        Label130.Size = New System.Drawing.Size(209, 20)
        Label130.TabIndex = 131
        Label130.Text = "  Pret manopera (pe ora)"
        Label130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label123.Image = CType(resources.GetObject("Label123.Image"), System.Drawing.Image)
        Label123.Location = New System.Drawing.Point(75, 122)
        Label123.Name = "Label123"
        Label123.Size = New System.Drawing.Size(14, 10)
        Label123.TabIndex = 128
        Label124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label124.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label124.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label124.Location = New System.Drawing.Point(8, 121)
        Label124.Name = "Label124"
        Label124.Size = New System.Drawing.Size(600, 20)
        Label124.TabIndex = 127
        Label124.Text = "  Categoria"
        Label124.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        cboCategMijTra.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboCategMijTra.FlatStyle = System.Windows.Forms.FlatStyle.System
        cboCategMijTra.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboCategMijTra.Location = New System.Drawing.Point(8, 140)
        cboCategMijTra.Name = "cboCategMijTra"
        cboCategMijTra.Size = New System.Drawing.Size(600, 23)
        cboCategMijTra.TabIndex = 126
        Label117.Image = CType(resources.GetObject("Label117.Image"), System.Drawing.Image)
        Label117.Location = New System.Drawing.Point(261, 235)
        Label117.Name = "Label117"
        Label117.Size = New System.Drawing.Size(10, 10)
        Label117.TabIndex = 95
        Label118.Image = CType(resources.GetObject("Label118.Image"), System.Drawing.Image)
        Label118.Location = New System.Drawing.Point(188, 236)
        Label118.Name = "Label118"
        Label118.Size = New System.Drawing.Size(10, 10)
        Label118.TabIndex = 94
        Label119.Image = CType(resources.GetObject("Label119.Image"), System.Drawing.Image)
        Label119.Location = New System.Drawing.Point(41, 235)
        Label119.Name = "Label119"
        Label119.Size = New System.Drawing.Size(10, 10)
        Label119.TabIndex = 93
        dtpDataMijlTran.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        dtpDataMijlTran.Font = New System.Drawing.Font("Arial", 10.5!)
        dtpDataMijlTran.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        dtpDataMijlTran.Location = New System.Drawing.Point(229, 254)
        dtpDataMijlTran.Name = "dtpDataMijlTran"
        dtpDataMijlTran.Size = New System.Drawing.Size(165, 24)
        dtpDataMijlTran.TabIndex = 91
        Label120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label120.FlatStyle = System.Windows.Forms.FlatStyle.System
        Label120.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label120.Location = New System.Drawing.Point(229, 234)
        Label120.Name = "Label120"
        Label120.Size = New System.Drawing.Size(165, 20)
        Label120.TabIndex = 92
        Label120.Text = "  Data"
        Label120.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        cboMonedaMijlTran.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboMonedaMijlTran.Font = New System.Drawing.Font("Arial", 10.5!)
        cboMonedaMijlTran.Items.AddRange(New Object() {"lei", "euro"})
        cboMonedaMijlTran.Location = New System.Drawing.Point(135, 254)
        cboMonedaMijlTran.Name = "cboMonedaMijlTran"
        cboMonedaMijlTran.Size = New System.Drawing.Size(88, 24)
        cboMonedaMijlTran.TabIndex = 89
        Label121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label121.FlatStyle = System.Windows.Forms.FlatStyle.System
        Label121.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label121.Location = New System.Drawing.Point(135, 234)
        Label121.Name = "Label121"
        Label121.Size = New System.Drawing.Size(88, 20)
        Label121.TabIndex = 90
        Label121.Text = "  Moneda"
        Label121.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label122.FlatStyle = System.Windows.Forms.FlatStyle.System
        Label122.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label122.Location = New System.Drawing.Point(8, 234)
        Label122.Name = "Label122"
        Label122.Size = New System.Drawing.Size(121, 20)
        Label122.TabIndex = 88
        Label122.Text = "  Pret"
        Label122.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label69.Image = CType(resources.GetObject("Label69.Image"), System.Drawing.Image)
        Label69.Location = New System.Drawing.Point(446, 178)
        Label69.Name = "Label69"
        Label69.Size = New System.Drawing.Size(10, 10)
        Label69.TabIndex = 86
        Label68.Image = CType(resources.GetObject("Label68.Image"), System.Drawing.Image)
        Label68.Location = New System.Drawing.Point(252, 177)
        Label68.Name = "Label68"
        Label68.Size = New System.Drawing.Size(10, 10)
        Label68.TabIndex = 85
        Label67.Image = CType(resources.GetObject("Label67.Image"), System.Drawing.Image)
        Label67.Location = New System.Drawing.Point(103, 178)
        Label67.Name = "Label67"
        Label67.Size = New System.Drawing.Size(10, 10)
        Label67.TabIndex = 84
        Label66.Image = CType(resources.GetObject("Label66.Image"), System.Drawing.Image)
        Label66.Location = New System.Drawing.Point(75, 20)
        Label66.Name = "Label66"
        Label66.Size = New System.Drawing.Size(10, 10)
        Label66.TabIndex = 83
        Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label31.Location = New System.Drawing.Point(8, 18)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(587, 20)
        Label31.TabIndex = 32
        Label31.Text = "  Denumire"
        Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtDenMijlTran.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        txtDenMijlTran.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDenMijlTran.Location = New System.Drawing.Point(8, 37)
        txtDenMijlTran.Multiline = True
        txtDenMijlTran.Name = "txtDenMijlTran"
        txtDenMijlTran.Size = New System.Drawing.Size(587, 71)
        txtDenMijlTran.TabIndex = 31
        Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label30.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label30.Location = New System.Drawing.Point(135, 176)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(136, 20)
        Label30.TabIndex = 30
        Label30.Text = "  Viteza medie km/h"
        Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtVitMedMijlTran.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        txtVitMedMijlTran.Font = New System.Drawing.Font("Arial", 10.5!)
        txtVitMedMijlTran.Location = New System.Drawing.Point(135, 195)
        txtVitMedMijlTran.Name = "txtVitMedMijlTran"
        txtVitMedMijlTran.Size = New System.Drawing.Size(136, 24)
        txtVitMedMijlTran.TabIndex = 29
        txtCapacitate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        txtCapacitate.Font = New System.Drawing.Font("Arial", 10.5!)
        txtCapacitate.Location = New System.Drawing.Point(8, 195)
        txtCapacitate.Name = "txtCapacitate"
        txtCapacitate.Size = New System.Drawing.Size(121, 24)
        txtCapacitate.TabIndex = 28
        Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label29.Location = New System.Drawing.Point(8, 176)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(121, 20)
        Label29.TabIndex = 27
        Label29.Text = "  Capacitate (to.)"
        Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        cboProprietateMijlTran.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboProprietateMijlTran.Font = New System.Drawing.Font("Arial", 10.5!)
        cboProprietateMijlTran.Items.AddRange(New Object() {"personala", "inchiriata"})
        cboProprietateMijlTran.Location = New System.Drawing.Point(466, 196)
        cboProprietateMijlTran.Name = "cboProprietateMijlTran"
        cboProprietateMijlTran.Size = New System.Drawing.Size(142, 24)
        cboProprietateMijlTran.TabIndex = 25
        Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label28.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label28.Location = New System.Drawing.Point(466, 176)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(142, 20)
        Label28.TabIndex = 26
        Label28.Text = "  Proprietate"
        Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label4.Location = New System.Drawing.Point(277, 176)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(183, 20)
        Label4.TabIndex = 24
        Label4.Text = "  Tipul mijlocului de transport"
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        cboTipMijlTran.FlatStyle = System.Windows.Forms.FlatStyle.System
        cboTipMijlTran.Font = New System.Drawing.Font("Arial", 10.5!)
        cboTipMijlTran.Location = New System.Drawing.Point(277, 195)
        cboTipMijlTran.Name = "cboTipMijlTran"
        cboTipMijlTran.Size = New System.Drawing.Size(183, 24)
        cboTipMijlTran.TabIndex = 23
        txtConsumMijTr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        txtConsumMijTr.Font = New System.Drawing.Font("Arial", 10.5!)
        txtConsumMijTr.Location = New System.Drawing.Point(400, 253)
        txtConsumMijTr.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Text
        txtConsumMijTr.Name = "txtConsumMijTr"
        txtConsumMijTr.Size = New System.Drawing.Size(141, 24)
        txtConsumMijTr.TabIndex = 143
        txtAlteCheltMijTran.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        txtAlteCheltMijTran.Font = New System.Drawing.Font("Arial", 10.5!)
        txtAlteCheltMijTran.Location = New System.Drawing.Point(334, 310)
        txtAlteCheltMijTran.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Text
        txtAlteCheltMijTran.Name = "txtAlteCheltMijTran"
        txtAlteCheltMijTran.Size = New System.Drawing.Size(182, 24)
        txtAlteCheltMijTran.TabIndex = 130
        txtPretManMijTran.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        txtPretManMijTran.Font = New System.Drawing.Font("Arial", 10.5!)
    End Sub

End Class
