Partial Class WizAdaugModifResurse
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WizAdaugModifResurse))
        '
        'txtPretEchip1
        '
        Me.txtPretEchip1.Size = New System.Drawing.Size(184, 24)
        Me.txtPretEchip1.TabIndex = 14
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
        'ComboBox3
        '
        Me.ComboBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.Items.AddRange(New Object() {"electric", "termic"})
        Me.ComboBox3.Location = New System.Drawing.Point(21, 130)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(240, 22)
        Me.ComboBox3.Sorted = True
        Me.ComboBox3.TabIndex = 31
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label22.Location = New System.Drawing.Point(21, 111)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(240, 20)
        Me.Label22.TabIndex = 32
        Me.Label22.Text = "  Furnizor"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(363, 130)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(106, 20)
        Me.DateTimePicker2.TabIndex = 18
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(363, 111)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(106, 20)
        Me.Label23.TabIndex = 19
        Me.Label23.Text = "  Data"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox4
        '
        Me.ComboBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox4.Items.AddRange(New Object() {"lei", "euro"})
        Me.ComboBox4.Location = New System.Drawing.Point(363, 49)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(106, 22)
        Me.ComboBox4.TabIndex = 16
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(363, 30)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(106, 20)
        Me.Label24.TabIndex = 17
        Me.Label24.Text = "  Moneda"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox5.Location = New System.Drawing.Point(21, 49)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(240, 20)
        Me.TextBox5.TabIndex = 14
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(21, 30)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(206, 20)
        Me.Label25.TabIndex = 15
        Me.Label25.Text = "  Pret"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Silver
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(269, 130)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(35, 20)
        Me.Button2.TabIndex = 33
        Me.Button2.UseVisualStyleBackColor = False
        '
        'pnlResursa
        '
        Me.pnlResursa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlResursa.Controls.Add(Me.Label27)
        Me.pnlResursa.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlResursa.Location = New System.Drawing.Point(0, 25)
        Me.pnlResursa.Name = "pnlResursa"
        Me.pnlResursa.Size = New System.Drawing.Size(623, 0)
        Me.pnlResursa.TabIndex = 19
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Image = CType(resources.GetObject("Label27.Image"), System.Drawing.Image)
        Me.Label27.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label27.Location = New System.Drawing.Point(0, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(621, 0)
        Me.Label27.TabIndex = 7
        Me.Label27.Text = resources.GetString("Label27.Text")
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnAdauga)
        Me.Panel1.Controls.Add(Me.btnFwd)
        Me.Panel1.Controls.Add(Me.btnPrev)
        Me.Panel1.Controls.Add(Me.chkAdaugInReteta)
        Me.Panel1.Controls.Add(Me.btnNext)
        Me.Panel1.Controls.Add(Me.btnBack)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnOKFinish)
        Me.Panel1.Controls.Add(Me.chkAfisare)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 443)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(623, 48)
        Me.Panel1.TabIndex = 20
        '
        'btnAdauga
        '
        Me.btnAdauga.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdauga.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAdauga.Location = New System.Drawing.Point(408, 16)
        Me.btnAdauga.Name = "btnAdauga"
        Me.btnAdauga.Size = New System.Drawing.Size(66, 24)
        Me.btnAdauga.TabIndex = 14
        Me.btnAdauga.Text = "Adauga"
        Me.btnAdauga.Visible = False
        '
        'btnFwd
        '
        Me.btnFwd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnFwd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFwd.Location = New System.Drawing.Point(40, 19)
        Me.btnFwd.Name = "btnFwd"
        Me.btnFwd.Size = New System.Drawing.Size(27, 24)
        Me.btnFwd.TabIndex = 12
        Me.btnFwd.TabStop = False
        Me.btnFwd.Text = ">"
        Me.btnFwd.Visible = False
        '
        'btnPrev
        '
        Me.btnPrev.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPrev.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPrev.Location = New System.Drawing.Point(7, 19)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(27, 24)
        Me.btnPrev.TabIndex = 11
        Me.btnPrev.TabStop = False
        Me.btnPrev.Text = "<"
        Me.btnPrev.Visible = False
        '
        'pnlTop
        '
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(623, 25)
        Me.pnlTop.TabIndex = 21
        '
        'WizAdaugModifResurse
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(623, 491)
        Me.Controls.Add(Me.tabResurse)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlResursa)
        Me.Controls.Add(Me.pnlTop)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WizAdaugModifResurse"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Editare resurse"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabResurse.ResumeLayout(False)
        Me.tabMaterial.ResumeLayout(False)
        Me.tabMaterial.PerformLayout()
        Me.cmsCAEN.ResumeLayout(False)
        Me.cmsVedereCAEN.ResumeLayout(False)
        Me.tabMatOferta.ResumeLayout(False)
        Me.tabMatOferta.PerformLayout()
        Me.tabManopera.ResumeLayout(False)
        Me.tabManopera.PerformLayout()
        Me.cmsCOR.ResumeLayout(False)
        Me.tabPretManopera.ResumeLayout(False)
        Me.tabPretManopera.PerformLayout()
        Me.tabUtilaj.ResumeLayout(False)
        Me.tabUtilaj.PerformLayout()
        Me.tabPretUtilaj.ResumeLayout(False)
        Me.tabPretUtilaj.PerformLayout()
        Me.tabUtOferta.ResumeLayout(False)
        Me.tabUtOferta.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.tabTransport.ResumeLayout(False)
        Me.tabTransport.PerformLayout()
        Me.tabPretTransport.ResumeLayout(False)
        Me.tabPretTransport.PerformLayout()
        Me.tabMijlocTransport.ResumeLayout(False)
        Me.tabMijlocTransport.PerformLayout()
        Me.tabPretMijlocTransport.ResumeLayout(False)
        Me.tabPretMijlocTransport.PerformLayout()
        Me.tabEchipament.ResumeLayout(False)
        Me.tabEchipament.PerformLayout()
        Me.tabPretEchipament.ResumeLayout(False)
        Me.tabPretEchipament.PerformLayout()
        Me.cmsFisaTehnica.ResumeLayout(False)
        Me.pnlResursa.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
