<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditUtilajOferta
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditUtilajOferta))
        Me.tbConsumUtOferta = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.tbPretUtOferta = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca
        Me.cbMonedaUtOferta = New System.Windows.Forms.ComboBox
        Me.Label177 = New System.Windows.Forms.Label
        Me.Label176 = New System.Windows.Forms.Label
        Me.Label181 = New System.Windows.Forms.Label
        Me.Label180 = New System.Windows.Forms.Label
        Me.dtpDataUtOferta = New System.Windows.Forms.DateTimePicker
        Me.Label175 = New System.Windows.Forms.Label
        Me.Label179 = New System.Windows.Forms.Label
        Me.tbUmUtOferta = New System.Windows.Forms.TextBox
        Me.btnFurnUtOferta = New System.Windows.Forms.Button
        Me.cbFurnUtOferta = New System.Windows.Forms.ComboBox
        Me.Label189 = New System.Windows.Forms.Label
        Me.cbMonAltePretUtOferta = New System.Windows.Forms.ComboBox
        Me.Label160 = New System.Windows.Forms.Label
        Me.cbMonPretManUtOferta = New System.Windows.Forms.ComboBox
        Me.Label169 = New System.Windows.Forms.Label
        Me.Label172 = New System.Windows.Forms.Label
        Me.Label173 = New System.Windows.Forms.Label
        Me.Label174 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label182 = New System.Windows.Forms.Label
        Me.Label183 = New System.Windows.Forms.Label
        Me.tbTipConsumUtOferta = New System.Windows.Forms.TextBox
        Me.Label184 = New System.Windows.Forms.Label
        Me.Label185 = New System.Windows.Forms.Label
        Me.cbTipUtOferta = New System.Windows.Forms.ComboBox
        Me.Label186 = New System.Windows.Forms.Label
        Me.Label187 = New System.Windows.Forms.Label
        Me.tbDenUtOferta = New System.Windows.Forms.TextBox
        Me.Label188 = New System.Windows.Forms.Label
        Me.tbAltePretUtOferta = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca
        Me.tbPretManUtOferta = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca
        Me.tbCodExUtOferta = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOKFinish = New System.Windows.Forms.Button
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.dtpDataMaxUtOferta = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblDataMax = New System.Windows.Forms.Label
        Me.Panel3.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbConsumUtOferta
        '
        Me.tbConsumUtOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbConsumUtOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.tbConsumUtOferta.Location = New System.Drawing.Point(415, 130)
        Me.tbConsumUtOferta.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.NumericNeg
        Me.tbConsumUtOferta.Name = "tbConsumUtOferta"
        Me.tbConsumUtOferta.Size = New System.Drawing.Size(120, 24)
        Me.tbConsumUtOferta.TabIndex = 185
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.dtpDataMaxUtOferta)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.lblDataMax)
        Me.Panel3.Controls.Add(Me.tbPretUtOferta)
        Me.Panel3.Controls.Add(Me.cbMonedaUtOferta)
        Me.Panel3.Controls.Add(Me.Label177)
        Me.Panel3.Controls.Add(Me.Label176)
        Me.Panel3.Controls.Add(Me.Label181)
        Me.Panel3.Controls.Add(Me.Label180)
        Me.Panel3.Controls.Add(Me.dtpDataUtOferta)
        Me.Panel3.Controls.Add(Me.Label175)
        Me.Panel3.Controls.Add(Me.Label179)
        Me.Panel3.Location = New System.Drawing.Point(14, 167)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(432, 48)
        Me.Panel3.TabIndex = 184
        '
        'tbPretUtOferta
        '
        Me.tbPretUtOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPretUtOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.tbPretUtOferta.Location = New System.Drawing.Point(1, 19)
        Me.tbPretUtOferta.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.NumericNeg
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
        Me.tbUmUtOferta.Location = New System.Drawing.Point(230, 130)
        Me.tbUmUtOferta.Name = "tbUmUtOferta"
        Me.tbUmUtOferta.ReadOnly = True
        Me.tbUmUtOferta.Size = New System.Drawing.Size(58, 24)
        Me.tbUmUtOferta.TabIndex = 183
        Me.tbUmUtOferta.Text = "ora"
        '
        'btnFurnUtOferta
        '
        Me.btnFurnUtOferta.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFurnUtOferta.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.btnFurnUtOferta.Location = New System.Drawing.Point(189, 111)
        Me.btnFurnUtOferta.Name = "btnFurnUtOferta"
        Me.btnFurnUtOferta.Size = New System.Drawing.Size(34, 20)
        Me.btnFurnUtOferta.TabIndex = 182
        Me.btnFurnUtOferta.Text = ". . ."
        Me.btnFurnUtOferta.UseVisualStyleBackColor = False
        '
        'cbFurnUtOferta
        '
        Me.cbFurnUtOferta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFurnUtOferta.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbFurnUtOferta.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFurnUtOferta.Location = New System.Drawing.Point(14, 131)
        Me.cbFurnUtOferta.Name = "cbFurnUtOferta"
        Me.cbFurnUtOferta.Size = New System.Drawing.Size(209, 23)
        Me.cbFurnUtOferta.TabIndex = 180
        '
        'Label189
        '
        Me.Label189.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label189.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label189.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label189.Location = New System.Drawing.Point(14, 111)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(175, 20)
        Me.Label189.TabIndex = 181
        Me.Label189.Text = "Furnizor"
        Me.Label189.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbMonAltePretUtOferta
        '
        Me.cbMonAltePretUtOferta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMonAltePretUtOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.cbMonAltePretUtOferta.Items.AddRange(New Object() {"lei", "euro"})
        Me.cbMonAltePretUtOferta.Location = New System.Drawing.Point(528, 244)
        Me.cbMonAltePretUtOferta.Name = "cbMonAltePretUtOferta"
        Me.cbMonAltePretUtOferta.Size = New System.Drawing.Size(81, 24)
        Me.cbMonAltePretUtOferta.TabIndex = 178
        '
        'Label160
        '
        Me.Label160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label160.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label160.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.Location = New System.Drawing.Point(528, 224)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(81, 20)
        Me.Label160.TabIndex = 179
        Me.Label160.Text = "  Moneda"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbMonPretManUtOferta
        '
        Me.cbMonPretManUtOferta.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cbMonPretManUtOferta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMonPretManUtOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.cbMonPretManUtOferta.Items.AddRange(New Object() {"lei", "euro"})
        Me.cbMonPretManUtOferta.Location = New System.Drawing.Point(230, 244)
        Me.cbMonPretManUtOferta.Name = "cbMonPretManUtOferta"
        Me.cbMonPretManUtOferta.Size = New System.Drawing.Size(104, 24)
        Me.cbMonPretManUtOferta.TabIndex = 176
        '
        'Label169
        '
        Me.Label169.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label169.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label169.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.Location = New System.Drawing.Point(230, 224)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(104, 20)
        Me.Label169.TabIndex = 177
        Me.Label169.Text = "  Moneda"
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label172
        '
        Me.Label172.Image = CType(resources.GetObject("Label172.Image"), System.Drawing.Image)
        Me.Label172.Location = New System.Drawing.Point(384, 113)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(10, 10)
        Me.Label172.TabIndex = 174
        '
        'Label173
        '
        Me.Label173.Image = CType(resources.GetObject("Label173.Image"), System.Drawing.Image)
        Me.Label173.Location = New System.Drawing.Point(261, 113)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(10, 10)
        Me.Label173.TabIndex = 173
        '
        'Label174
        '
        Me.Label174.Image = CType(resources.GetObject("Label174.Image"), System.Drawing.Image)
        Me.Label174.Location = New System.Drawing.Point(79, 11)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(10, 10)
        Me.Label174.TabIndex = 175
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.Button1.Image = My.Resources.Resources.Diverse_Automation
        Me.Button1.Location = New System.Drawing.Point(450, 169)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(50, 43)
        Me.Button1.TabIndex = 172
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label182
        '
        Me.Label182.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label182.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label182.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label182.Location = New System.Drawing.Point(340, 224)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(182, 20)
        Me.Label182.TabIndex = 171
        Me.Label182.Text = "  Alte cheltuieli (pe ora)"
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label183
        '
        Me.Label183.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label183.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label183.Location = New System.Drawing.Point(14, 224)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(209, 20)
        Me.Label183.TabIndex = 170
        Me.Label183.Text = "  Pret manopera (pe ora)"
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbTipConsumUtOferta
        '
        Me.tbTipConsumUtOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTipConsumUtOferta.Enabled = False
        Me.tbTipConsumUtOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.tbTipConsumUtOferta.Location = New System.Drawing.Point(535, 130)
        Me.tbTipConsumUtOferta.Name = "tbTipConsumUtOferta"
        Me.tbTipConsumUtOferta.Size = New System.Drawing.Size(73, 24)
        Me.tbTipConsumUtOferta.TabIndex = 167
        '
        'Label184
        '
        Me.Label184.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label184.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label184.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label184.Location = New System.Drawing.Point(415, 111)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(193, 20)
        Me.Label184.TabIndex = 166
        Me.Label184.Text = "  Consum carburant/energie"
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label185
        '
        Me.Label185.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label185.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label185.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label185.Location = New System.Drawing.Point(506, 169)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(103, 20)
        Me.Label185.TabIndex = 164
        Me.Label185.Text = "  Cod"
        Me.Label185.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTipUtOferta
        '
        Me.cbTipUtOferta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipUtOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.cbTipUtOferta.Items.AddRange(New Object() {"electric", "termic"})
        Me.cbTipUtOferta.Location = New System.Drawing.Point(294, 131)
        Me.cbTipUtOferta.Name = "cbTipUtOferta"
        Me.cbTipUtOferta.Size = New System.Drawing.Size(115, 24)
        Me.cbTipUtOferta.Sorted = True
        Me.cbTipUtOferta.TabIndex = 162
        '
        'Label186
        '
        Me.Label186.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label186.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label186.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label186.Location = New System.Drawing.Point(294, 111)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(115, 20)
        Me.Label186.TabIndex = 163
        Me.Label186.Text = "  Tipul utilajului"
        Me.Label186.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label187
        '
        Me.Label187.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label187.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label187.Location = New System.Drawing.Point(230, 111)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(58, 20)
        Me.Label187.TabIndex = 161
        Me.Label187.Text = "  UM"
        Me.Label187.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbDenUtOferta
        '
        Me.tbDenUtOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDenUtOferta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDenUtOferta.Location = New System.Drawing.Point(12, 28)
        Me.tbDenUtOferta.Multiline = True
        Me.tbDenUtOferta.Name = "tbDenUtOferta"
        Me.tbDenUtOferta.Size = New System.Drawing.Size(596, 71)
        Me.tbDenUtOferta.TabIndex = 160
        '
        'Label188
        '
        Me.Label188.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label188.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label188.Location = New System.Drawing.Point(12, 9)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(596, 20)
        Me.Label188.TabIndex = 159
        Me.Label188.Text = "  Denumire"
        Me.Label188.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbAltePretUtOferta
        '
        Me.tbAltePretUtOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAltePretUtOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.tbAltePretUtOferta.Location = New System.Drawing.Point(340, 243)
        Me.tbAltePretUtOferta.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.NumericNeg
        Me.tbAltePretUtOferta.Name = "tbAltePretUtOferta"
        Me.tbAltePretUtOferta.Size = New System.Drawing.Size(182, 24)
        Me.tbAltePretUtOferta.TabIndex = 169
        '
        'tbPretManUtOferta
        '
        Me.tbPretManUtOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPretManUtOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.tbPretManUtOferta.Location = New System.Drawing.Point(14, 243)
        Me.tbPretManUtOferta.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.NumericNeg
        Me.tbPretManUtOferta.Name = "tbPretManUtOferta"
        Me.tbPretManUtOferta.Size = New System.Drawing.Size(209, 24)
        Me.tbPretManUtOferta.TabIndex = 168
        '
        'tbCodExUtOferta
        '
        Me.tbCodExUtOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCodExUtOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.tbCodExUtOferta.Location = New System.Drawing.Point(506, 188)
        Me.tbCodExUtOferta.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.CodEx
        Me.tbCodExUtOferta.Name = "tbCodExUtOferta"
        Me.tbCodExUtOferta.Size = New System.Drawing.Size(103, 24)
        Me.tbCodExUtOferta.TabIndex = 165
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(553, 283)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(58, 24)
        Me.btnCancel.TabIndex = 187
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel"
        '
        'btnOKFinish
        '
        Me.btnOKFinish.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOKFinish.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOKFinish.Location = New System.Drawing.Point(482, 283)
        Me.btnOKFinish.Name = "btnOKFinish"
        Me.btnOKFinish.Size = New System.Drawing.Size(65, 24)
        Me.btnOKFinish.TabIndex = 186
        Me.btnOKFinish.TabStop = False
        Me.btnOKFinish.Text = "OK"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'dtpDataMaxUtOferta
        '
        Me.dtpDataMaxUtOferta.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtpDataMaxUtOferta.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.dtpDataMaxUtOferta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataMaxUtOferta.Location = New System.Drawing.Point(326, 21)
        Me.dtpDataMaxUtOferta.Name = "dtpDataMaxUtOferta"
        Me.dtpDataMaxUtOferta.Size = New System.Drawing.Size(104, 24)
        Me.dtpDataMaxUtOferta.TabIndex = 142
        '
        'Label1
        '
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.Location = New System.Drawing.Point(407, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(10, 10)
        Me.Label1.TabIndex = 144
        '
        'lblDataMax
        '
        Me.lblDataMax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDataMax.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblDataMax.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataMax.Location = New System.Drawing.Point(326, 1)
        Me.lblDataMax.Name = "lblDataMax"
        Me.lblDataMax.Size = New System.Drawing.Size(104, 20)
        Me.lblDataMax.TabIndex = 143
        Me.lblDataMax.Text = "  Data expirare"
        Me.lblDataMax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmEditUtilajOferta
        '
        Me.AcceptButton = Me.btnOKFinish
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(623, 319)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOKFinish)
        Me.Controls.Add(Me.tbConsumUtOferta)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.tbUmUtOferta)
        Me.Controls.Add(Me.btnFurnUtOferta)
        Me.Controls.Add(Me.cbFurnUtOferta)
        Me.Controls.Add(Me.Label189)
        Me.Controls.Add(Me.cbMonAltePretUtOferta)
        Me.Controls.Add(Me.Label160)
        Me.Controls.Add(Me.cbMonPretManUtOferta)
        Me.Controls.Add(Me.Label169)
        Me.Controls.Add(Me.Label172)
        Me.Controls.Add(Me.Label173)
        Me.Controls.Add(Me.Label174)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label182)
        Me.Controls.Add(Me.Label183)
        Me.Controls.Add(Me.tbTipConsumUtOferta)
        Me.Controls.Add(Me.Label184)
        Me.Controls.Add(Me.Label185)
        Me.Controls.Add(Me.cbTipUtOferta)
        Me.Controls.Add(Me.Label186)
        Me.Controls.Add(Me.Label187)
        Me.Controls.Add(Me.tbDenUtOferta)
        Me.Controls.Add(Me.Label188)
        Me.Controls.Add(Me.tbAltePretUtOferta)
        Me.Controls.Add(Me.tbPretManUtOferta)
        Me.Controls.Add(Me.tbCodExUtOferta)
        Me.Name = "frmEditUtilajOferta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Editare utilaj oferta"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbConsumUtOferta As GarneTo.Utilitare.TextBoxMasca.TextBoxMasca
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents tbPretUtOferta As GarneTo.Utilitare.TextBoxMasca.TextBoxMasca
    Friend WithEvents cbMonedaUtOferta As System.Windows.Forms.ComboBox
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents dtpDataUtOferta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents Label179 As System.Windows.Forms.Label
    Friend WithEvents tbUmUtOferta As System.Windows.Forms.TextBox
    Friend WithEvents btnFurnUtOferta As System.Windows.Forms.Button
    Friend WithEvents cbFurnUtOferta As System.Windows.Forms.ComboBox
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents cbMonAltePretUtOferta As System.Windows.Forms.ComboBox
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents cbMonPretManUtOferta As System.Windows.Forms.ComboBox
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents tbTipConsumUtOferta As System.Windows.Forms.TextBox
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents cbTipUtOferta As System.Windows.Forms.ComboBox
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents tbDenUtOferta As System.Windows.Forms.TextBox
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents tbAltePretUtOferta As GarneTo.Utilitare.TextBoxMasca.TextBoxMasca
    Friend WithEvents tbPretManUtOferta As GarneTo.Utilitare.TextBoxMasca.TextBoxMasca
    Friend WithEvents tbCodExUtOferta As GarneTo.Utilitare.TextBoxMasca.TextBoxMasca
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOKFinish As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents dtpDataMaxUtOferta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblDataMax As System.Windows.Forms.Label
End Class
