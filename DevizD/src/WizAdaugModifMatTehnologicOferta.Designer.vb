<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WizAdaugModifMatTehnologicOferta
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WizAdaugModifMatTehnologicOferta))
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.cmnConexiuneMatOfe = New System.Windows.Forms.ContextMenu
        Me.optAddMoNou = New System.Windows.Forms.MenuItem
        Me.optAddMoEx = New System.Windows.Forms.MenuItem
        Me.optDelConexiune = New System.Windows.Forms.MenuItem
        Me.cmnStergere = New System.Windows.Forms.ContextMenu
        Me.optStergere = New System.Windows.Forms.MenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.dvwConMatOfe = New System.Data.DataView
        Me.dvwUM = New System.Data.DataView
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmsCAEN = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiCod = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCuvCheie = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDenumire = New System.Windows.Forms.ToolStripMenuItem
        Me.ckbSugereazaCAEN = New System.Windows.Forms.CheckBox
        Me.btnCoduri = New System.Windows.Forms.Button
        Me.btnUMnoua = New System.Windows.Forms.Button
        Me.lblUMMatTeh = New System.Windows.Forms.Label
        Me.lblDenMatTeh = New System.Windows.Forms.Label
        Me.lblGreutate = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPretRef = New System.Windows.Forms.TextBox
        Me.txtGreutate = New System.Windows.Forms.TextBox
        Me.cboUMMatTeh = New System.Windows.Forms.ComboBox
        Me.txtDenMatTeh = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cboMoneda = New System.Windows.Forms.ComboBox
        Me.cboCAEN = New System.Windows.Forms.ComboBox
        Me.lblClasificare = New System.Windows.Forms.Label
        Me.txtCod = New System.Windows.Forms.TextBox
        Me.cboCPSA = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboLista = New System.Windows.Forms.ComboBox
        Me.panMatNou = New System.Windows.Forms.Panel
        Me.lblLista = New System.Windows.Forms.Label
        Me.txtCantitatea = New System.Windows.Forms.TextBox
        Me.lblCantitatea = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.ckbAtasareOferta = New System.Windows.Forms.CheckBox
        Me.chkAdaugIn = New System.Windows.Forms.CheckBox
        Me.btnAdauga = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnPrev = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.SplitButton1 = New GarneTo.CommonControls.SplitButton
        Me.txtFraht = New System.Windows.Forms.TextBox
        Me.lblFraht = New System.Windows.Forms.Label
        Me.cboMonedaFraht = New System.Windows.Forms.ComboBox
        Me.lblMonedaFraht = New System.Windows.Forms.Label
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvwConMatOfe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvwUM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsCAEN.SuspendLayout()
        Me.panMatNou.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(459, 265)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 26)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(539, 265)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 26)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        '
        'cmnConexiuneMatOfe
        '
        Me.cmnConexiuneMatOfe.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.optAddMoNou, Me.optAddMoEx, Me.optDelConexiune})
        '
        'optAddMoNou
        '
        Me.optAddMoNou.Index = 0
        Me.optAddMoNou.Text = "Adaugare oferta noua"
        '
        'optAddMoEx
        '
        Me.optAddMoEx.Index = 1
        Me.optAddMoEx.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.optAddMoEx.Text = "Adaugare oferta existenta"
        '
        'optDelConexiune
        '
        Me.optDelConexiune.Index = 2
        Me.optDelConexiune.Text = "Stergere oferta"
        '
        'cmnStergere
        '
        Me.cmnStergere.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.optStergere})
        '
        'optStergere
        '
        Me.optStergere.Index = 0
        Me.optStergere.Text = "Stergere"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.DataMember = ""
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
        'ckbSugereazaCAEN
        '
        Me.ckbSugereazaCAEN.Appearance = System.Windows.Forms.Appearance.Button
        Me.ckbSugereazaCAEN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbSugereazaCAEN.Image = Global.DevizD.My.Resources.Resources.Diverse_Comment
        Me.ckbSugereazaCAEN.Location = New System.Drawing.Point(311, 118)
        Me.ckbSugereazaCAEN.Name = "ckbSugereazaCAEN"
        Me.ckbSugereazaCAEN.Size = New System.Drawing.Size(30, 28)
        Me.ckbSugereazaCAEN.TabIndex = 79
        Me.ckbSugereazaCAEN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.ckbSugereazaCAEN, "Sugestie")
        Me.ckbSugereazaCAEN.UseVisualStyleBackColor = False
        '
        'btnCoduri
        '
        Me.btnCoduri.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCoduri.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.btnCoduri.Image = Global.DevizD.My.Resources.Resources.Diverse_Automation
        Me.btnCoduri.Location = New System.Drawing.Point(208, 71)
        Me.btnCoduri.Name = "btnCoduri"
        Me.btnCoduri.Size = New System.Drawing.Size(50, 43)
        Me.btnCoduri.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.btnCoduri, "Generare cod")
        Me.btnCoduri.UseVisualStyleBackColor = False
        '
        'btnUMnoua
        '
        Me.btnUMnoua.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnUMnoua.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.btnUMnoua.Location = New System.Drawing.Point(51, 71)
        Me.btnUMnoua.Name = "btnUMnoua"
        Me.btnUMnoua.Size = New System.Drawing.Size(34, 20)
        Me.btnUMnoua.TabIndex = 14
        Me.btnUMnoua.Text = ". . ."
        Me.btnUMnoua.UseVisualStyleBackColor = False
        '
        'lblUMMatTeh
        '
        Me.lblUMMatTeh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUMMatTeh.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUMMatTeh.Location = New System.Drawing.Point(8, 71)
        Me.lblUMMatTeh.Name = "lblUMMatTeh"
        Me.lblUMMatTeh.Size = New System.Drawing.Size(44, 20)
        Me.lblUMMatTeh.TabIndex = 10
        Me.lblUMMatTeh.Text = "  UM*"
        Me.lblUMMatTeh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDenMatTeh
        '
        Me.lblDenMatTeh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDenMatTeh.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDenMatTeh.Location = New System.Drawing.Point(8, 20)
        Me.lblDenMatTeh.Name = "lblDenMatTeh"
        Me.lblDenMatTeh.Size = New System.Drawing.Size(593, 20)
        Me.lblDenMatTeh.TabIndex = 6
        Me.lblDenMatTeh.Text = "  Denumire*"
        Me.lblDenMatTeh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGreutate
        '
        Me.lblGreutate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGreutate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGreutate.Location = New System.Drawing.Point(91, 71)
        Me.lblGreutate.Name = "lblGreutate"
        Me.lblGreutate.Size = New System.Drawing.Size(113, 20)
        Me.lblGreutate.TabIndex = 8
        Me.lblGreutate.Text = "  Greutate (Kg/UM)*"
        Me.lblGreutate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(371, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 20)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "  Pret de referinta*"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPretRef
        '
        Me.txtPretRef.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPretRef.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPretRef.Location = New System.Drawing.Point(371, 90)
        Me.txtPretRef.Name = "txtPretRef"
        Me.txtPretRef.Size = New System.Drawing.Size(114, 24)
        Me.txtPretRef.TabIndex = 2
        Me.txtPretRef.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGreutate
        '
        Me.txtGreutate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGreutate.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGreutate.Location = New System.Drawing.Point(91, 90)
        Me.txtGreutate.Name = "txtGreutate"
        Me.txtGreutate.Size = New System.Drawing.Size(113, 24)
        Me.txtGreutate.TabIndex = 4
        Me.txtGreutate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboUMMatTeh
        '
        Me.cboUMMatTeh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUMMatTeh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboUMMatTeh.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUMMatTeh.Location = New System.Drawing.Point(8, 91)
        Me.cboUMMatTeh.Name = "cboUMMatTeh"
        Me.cboUMMatTeh.Size = New System.Drawing.Size(77, 23)
        Me.cboUMMatTeh.TabIndex = 1
        '
        'txtDenMatTeh
        '
        Me.txtDenMatTeh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDenMatTeh.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDenMatTeh.Location = New System.Drawing.Point(8, 39)
        Me.txtDenMatTeh.Name = "txtDenMatTeh"
        Me.txtDenMatTeh.Size = New System.Drawing.Size(593, 22)
        Me.txtDenMatTeh.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(494, 71)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 20)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "  Moneda*"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMoneda
        '
        Me.cboMoneda.DisplayMember = "lei"
        Me.cboMoneda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMoneda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboMoneda.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMoneda.Items.AddRange(New Object() {"lei", "euro"})
        Me.cboMoneda.Location = New System.Drawing.Point(494, 91)
        Me.cboMoneda.Name = "cboMoneda"
        Me.cboMoneda.Size = New System.Drawing.Size(105, 23)
        Me.cboMoneda.TabIndex = 3
        Me.cboMoneda.Tag = "0"
        Me.cboMoneda.ValueMember = "lei"
        '
        'cboCAEN
        '
        Me.cboCAEN.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboCAEN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCAEN.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCAEN.Location = New System.Drawing.Point(8, 145)
        Me.cboCAEN.Name = "cboCAEN"
        Me.cboCAEN.Size = New System.Drawing.Size(333, 23)
        Me.cboCAEN.TabIndex = 5
        '
        'lblClasificare
        '
        Me.lblClasificare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClasificare.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClasificare.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblClasificare.Location = New System.Drawing.Point(8, 125)
        Me.lblClasificare.Name = "lblClasificare"
        Me.lblClasificare.Size = New System.Drawing.Size(275, 20)
        Me.lblClasificare.TabIndex = 28
        Me.lblClasificare.Text = "  CAEN*"
        Me.lblClasificare.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCod
        '
        Me.txtCod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCod.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCod.Location = New System.Drawing.Point(264, 90)
        Me.txtCod.Name = "txtCod"
        Me.txtCod.Size = New System.Drawing.Size(101, 24)
        Me.txtCod.TabIndex = 7
        Me.txtCod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboCPSA
        '
        Me.cboCPSA.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboCPSA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCPSA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboCPSA.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCPSA.Location = New System.Drawing.Point(8, 199)
        Me.cboCPSA.Name = "cboCPSA"
        Me.cboCPSA.Size = New System.Drawing.Size(333, 23)
        Me.cboCPSA.TabIndex = 6
        Me.cboCPSA.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Silver
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Location = New System.Drawing.Point(8, 180)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(333, 20)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "  CPSA*"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Visible = False
        '
        'cboLista
        '
        Me.cboLista.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLista.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboLista.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLista.Location = New System.Drawing.Point(8, 200)
        Me.cboLista.Name = "cboLista"
        Me.cboLista.Size = New System.Drawing.Size(333, 23)
        Me.cboLista.TabIndex = 8
        '
        'panMatNou
        '
        Me.panMatNou.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panMatNou.Controls.Add(Me.cboMonedaFraht)
        Me.panMatNou.Controls.Add(Me.lblMonedaFraht)
        Me.panMatNou.Controls.Add(Me.txtFraht)
        Me.panMatNou.Controls.Add(Me.lblFraht)
        Me.panMatNou.Controls.Add(Me.SplitButton1)
        Me.panMatNou.Controls.Add(Me.ckbSugereazaCAEN)
        Me.panMatNou.Controls.Add(Me.cboLista)
        Me.panMatNou.Controls.Add(Me.lblLista)
        Me.panMatNou.Controls.Add(Me.btnCoduri)
        Me.panMatNou.Controls.Add(Me.Label2)
        Me.panMatNou.Controls.Add(Me.cboCPSA)
        Me.panMatNou.Controls.Add(Me.txtCantitatea)
        Me.panMatNou.Controls.Add(Me.lblCantitatea)
        Me.panMatNou.Controls.Add(Me.txtCod)
        Me.panMatNou.Controls.Add(Me.lblClasificare)
        Me.panMatNou.Controls.Add(Me.cboCAEN)
        Me.panMatNou.Controls.Add(Me.Label23)
        Me.panMatNou.Controls.Add(Me.cboMoneda)
        Me.panMatNou.Controls.Add(Me.Label6)
        Me.panMatNou.Controls.Add(Me.txtDenMatTeh)
        Me.panMatNou.Controls.Add(Me.cboUMMatTeh)
        Me.panMatNou.Controls.Add(Me.txtGreutate)
        Me.panMatNou.Controls.Add(Me.txtPretRef)
        Me.panMatNou.Controls.Add(Me.Label1)
        Me.panMatNou.Controls.Add(Me.ckbAtasareOferta)
        Me.panMatNou.Controls.Add(Me.lblGreutate)
        Me.panMatNou.Controls.Add(Me.lblDenMatTeh)
        Me.panMatNou.Controls.Add(Me.lblUMMatTeh)
        Me.panMatNou.Controls.Add(Me.btnUMnoua)
        Me.panMatNou.Controls.Add(Me.chkAdaugIn)
        Me.panMatNou.Location = New System.Drawing.Point(6, 7)
        Me.panMatNou.Name = "panMatNou"
        Me.panMatNou.Size = New System.Drawing.Size(609, 244)
        Me.panMatNou.TabIndex = 18
        '
        'lblLista
        '
        Me.lblLista.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLista.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLista.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblLista.Location = New System.Drawing.Point(8, 180)
        Me.lblLista.Name = "lblLista"
        Me.lblLista.Size = New System.Drawing.Size(333, 20)
        Me.lblLista.TabIndex = 34
        Me.lblLista.Text = "  Include material in lista anexa"
        Me.lblLista.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCantitatea
        '
        Me.txtCantitatea.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCantitatea.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantitatea.Location = New System.Drawing.Point(494, 210)
        Me.txtCantitatea.Name = "txtCantitatea"
        Me.txtCantitatea.Size = New System.Drawing.Size(106, 24)
        Me.txtCantitatea.TabIndex = 13
        Me.txtCantitatea.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCantitatea.Visible = False
        '
        'lblCantitatea
        '
        Me.lblCantitatea.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCantitatea.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCantitatea.Location = New System.Drawing.Point(494, 190)
        Me.lblCantitatea.Name = "lblCantitatea"
        Me.lblCantitatea.Size = New System.Drawing.Size(106, 20)
        Me.lblCantitatea.TabIndex = 31
        Me.lblCantitatea.Text = "Cantitatea"
        Me.lblCantitatea.Visible = False
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label23.Location = New System.Drawing.Point(264, 71)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(101, 20)
        Me.Label23.TabIndex = 25
        Me.Label23.Text = "  Cod"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ckbAtasareOferta
        '
        Me.ckbAtasareOferta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbAtasareOferta.Location = New System.Drawing.Point(348, 166)
        Me.ckbAtasareOferta.Name = "ckbAtasareOferta"
        Me.ckbAtasareOferta.Size = New System.Drawing.Size(184, 24)
        Me.ckbAtasareOferta.TabIndex = 11
        Me.ckbAtasareOferta.Text = "Atasare oferta de material"
        Me.ckbAtasareOferta.Visible = False
        '
        'chkAdaugIn
        '
        Me.chkAdaugIn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkAdaugIn.Location = New System.Drawing.Point(348, 191)
        Me.chkAdaugIn.Name = "chkAdaugIn"
        Me.chkAdaugIn.Size = New System.Drawing.Size(128, 24)
        Me.chkAdaugIn.TabIndex = 12
        Me.chkAdaugIn.Text = "Adaugare in ..."
        Me.chkAdaugIn.Visible = False
        '
        'btnAdauga
        '
        Me.btnAdauga.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdauga.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAdauga.Location = New System.Drawing.Point(360, 265)
        Me.btnAdauga.Name = "btnAdauga"
        Me.btnAdauga.Size = New System.Drawing.Size(93, 26)
        Me.btnAdauga.TabIndex = 19
        Me.btnAdauga.Text = "Adauga"
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(12, 258)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(603, 2)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Label3"
        '
        'btnPrev
        '
        Me.btnPrev.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrev.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPrev.Location = New System.Drawing.Point(-1, 265)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(36, 26)
        Me.btnPrev.TabIndex = 21
        Me.btnPrev.Text = "<"
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNext.Location = New System.Drawing.Point(41, 265)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(36, 26)
        Me.btnNext.TabIndex = 22
        Me.btnNext.Text = ">"
        '
        'SplitButton1
        '
        Me.SplitButton1.ClickedImage = "Clicked"
        Me.SplitButton1.ContextMenuStrip = Me.cmsCAEN
        Me.SplitButton1.DisabledImage = "Disabled"
        Me.SplitButton1.FocusedImage = "Focused"
        Me.SplitButton1.HoverImage = "Hover"
        Me.SplitButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SplitButton1.ImageKey = "Normal"
        Me.SplitButton1.Location = New System.Drawing.Point(283, 118)
        Me.SplitButton1.Name = "SplitButton1"
        Me.SplitButton1.NormalImage = "Normal"
        Me.SplitButton1.Size = New System.Drawing.Size(30, 28)
        Me.SplitButton1.TabIndex = 80
        Me.SplitButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SplitButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.SplitButton1, "Sortare")
        Me.SplitButton1.UseVisualStyleBackColor = False
        '
        'txtFraht
        '
        Me.txtFraht.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFraht.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFraht.Location = New System.Drawing.Point(371, 141)
        Me.txtFraht.Name = "txtFraht"
        Me.txtFraht.Size = New System.Drawing.Size(114, 24)
        Me.txtFraht.TabIndex = 81
        Me.txtFraht.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblFraht
        '
        Me.lblFraht.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFraht.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFraht.Location = New System.Drawing.Point(371, 122)
        Me.lblFraht.Name = "lblFraht"
        Me.lblFraht.Size = New System.Drawing.Size(114, 20)
        Me.lblFraht.TabIndex = 82
        Me.lblFraht.Text = "  Fraht*"
        Me.lblFraht.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMonedaFraht
        '
        Me.cboMonedaFraht.DisplayMember = "lei"
        Me.cboMonedaFraht.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonedaFraht.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboMonedaFraht.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMonedaFraht.Items.AddRange(New Object() {"lei", "euro"})
        Me.cboMonedaFraht.Location = New System.Drawing.Point(493, 142)
        Me.cboMonedaFraht.Name = "cboMonedaFraht"
        Me.cboMonedaFraht.Size = New System.Drawing.Size(105, 23)
        Me.cboMonedaFraht.TabIndex = 83
        Me.cboMonedaFraht.Tag = "0"
        Me.cboMonedaFraht.ValueMember = "lei"
        '
        'lblMonedaFraht
        '
        Me.lblMonedaFraht.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMonedaFraht.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblMonedaFraht.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonedaFraht.Location = New System.Drawing.Point(493, 122)
        Me.lblMonedaFraht.Name = "lblMonedaFraht"
        Me.lblMonedaFraht.Size = New System.Drawing.Size(105, 20)
        Me.lblMonedaFraht.TabIndex = 84
        Me.lblMonedaFraht.Text = "  Moneda fraht*"
        Me.lblMonedaFraht.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WizAdaugModifMatTehnologicOferta
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.SkyBlue
        Me.ClientSize = New System.Drawing.Size(622, 303)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnPrev)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnAdauga)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.panMatNou)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WizAdaugModifMatTehnologicOferta"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Adaugare material"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvwConMatOfe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvwUM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsCAEN.ResumeLayout(False)
        Me.panMatNou.ResumeLayout(False)
        Me.panMatNou.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents cmnStergere As System.Windows.Forms.ContextMenu
    Friend WithEvents optStergere As System.Windows.Forms.MenuItem
    Friend WithEvents dvwConMatOfe As System.Data.DataView
    Friend WithEvents dvwUM As System.Data.DataView
    Friend WithEvents cmnConexiuneMatOfe As System.Windows.Forms.ContextMenu
    Friend WithEvents optDelConexiune As System.Windows.Forms.MenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents optAddMoNou As System.Windows.Forms.MenuItem
    Friend WithEvents optAddMoEx As System.Windows.Forms.MenuItem
    Friend WithEvents panMatNou As System.Windows.Forms.Panel
    Friend WithEvents btnCoduri As System.Windows.Forms.Button
    Friend WithEvents cboLista As System.Windows.Forms.ComboBox
    Friend WithEvents lblLista As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboCPSA As System.Windows.Forms.ComboBox
    Friend WithEvents txtCod As System.Windows.Forms.TextBox
    Friend WithEvents lblClasificare As System.Windows.Forms.Label
    Friend WithEvents cboCAEN As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cboMoneda As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtDenMatTeh As System.Windows.Forms.TextBox
    Friend WithEvents cboUMMatTeh As System.Windows.Forms.ComboBox
    Friend WithEvents txtGreutate As System.Windows.Forms.TextBox
    Friend WithEvents txtPretRef As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblGreutate As System.Windows.Forms.Label
    Friend WithEvents lblDenMatTeh As System.Windows.Forms.Label
    Friend WithEvents lblUMMatTeh As System.Windows.Forms.Label
    Friend WithEvents btnUMnoua As System.Windows.Forms.Button
    Friend WithEvents btnAdauga As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCantitatea As System.Windows.Forms.TextBox
    Friend WithEvents lblCantitatea As System.Windows.Forms.Label
    Friend WithEvents ckbAtasareOferta As System.Windows.Forms.CheckBox
    Friend WithEvents chkAdaugIn As System.Windows.Forms.CheckBox
    Private WithEvents cmsCAEN As System.Windows.Forms.ContextMenuStrip
    Private WithEvents tsmiCod As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents tsmiCuvCheie As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents tsmiDenumire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitButton1 As GarneTo.CommonControls.SplitButton
    Friend WithEvents ckbSugereazaCAEN As System.Windows.Forms.CheckBox
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents txtFraht As System.Windows.Forms.TextBox
    Friend WithEvents lblFraht As System.Windows.Forms.Label
    Friend WithEvents cboMonedaFraht As System.Windows.Forms.ComboBox
    Friend WithEvents lblMonedaFraht As System.Windows.Forms.Label
End Class
