Partial Class frmCalculSporuri
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ckbCalculeazaSporUtilaj = New System.Windows.Forms.CheckBox()
        Me.ckbCalculeazaSporManopera = New System.Windows.Forms.CheckBox()
        Me.ckbCalculeazaSporMaterial = New System.Windows.Forms.CheckBox()
        Me.lblPreturiInitiale = New System.Windows.Forms.Label()
        Me.CalculeazaPreturiPeTipDinPretArticol = New System.Windows.Forms.Button()
        Me.ckbCalculeazaSporTransport = New System.Windows.Forms.CheckBox()
        Me.lblValoareCheltuieliDirecte = New System.Windows.Forms.Label()
        Me.lblValoareMateriale = New System.Windows.Forms.Label()
        Me.lblValoareManopera = New System.Windows.Forms.Label()
        Me.lblValoareUtilaje = New System.Windows.Forms.Label()
        Me.lblValoareTransport = New System.Windows.Forms.Label()
        Me.lblSporuri = New System.Windows.Forms.Label()
        Me.lblPreturiFinale = New System.Windows.Forms.Label()
        Me.panButoane = New System.Windows.Forms.Panel()
        Me.ckbPretInitial_dif_PretFinal = New System.Windows.Forms.CheckBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.errValori = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.bgwCalcul = New System.ComponentModel.BackgroundWorker()
        Me.panVal = New System.Windows.Forms.Panel()
        Me.pnlTotal = New System.Windows.Forms.Panel()
        Me.txtValSporitaCheltuieliDirecte = New GarneTo.Utilitare.NumericTextBox()
        Me.lblIndexareCantitateArticole = New System.Windows.Forms.Label()
        Me.lblGreutateMateriale = New System.Windows.Forms.Label()
        Me.txtValIniCheltuieliDirecte = New GarneTo.Utilitare.NumericTextBox()
        Me.txtValIniOre = New GarneTo.Utilitare.NumericTextBox()
        Me.txtIndexareCantArticole = New GarneTo.Utilitare.NumericTextBox()
        Me.txtValIniGreutate = New GarneTo.Utilitare.NumericTextBox()
        Me.txtValSporitaGreutate = New GarneTo.Utilitare.NumericTextBox()
        Me.lblOreManopera = New System.Windows.Forms.Label()
        Me.txtValSporitaOre = New GarneTo.Utilitare.NumericTextBox()
        Me.pnlTransportDetaliat = New System.Windows.Forms.Panel()
        Me.lblValoareTransport_TRA = New System.Windows.Forms.Label()
        Me.lblValoareTransport_Santier = New System.Windows.Forms.Label()
        Me.txtValSporitaDirTransport_TRA = New GarneTo.Utilitare.NumericTextBox()
        Me.ckbCalculeazaSporTransport_Santier = New System.Windows.Forms.CheckBox()
        Me.txtValIniDirTransport_TRA = New GarneTo.Utilitare.NumericTextBox()
        Me.txtSporTransport_Santier = New GarneTo.Utilitare.NumericTextBox()
        Me.txtSporTransport_TRA = New GarneTo.Utilitare.NumericTextBox()
        Me.txtValIniDirTransport_Santier = New GarneTo.Utilitare.NumericTextBox()
        Me.ckbCalculeazaSporTransport_TRA = New System.Windows.Forms.CheckBox()
        Me.txtValSporitaDirTransport_Santier = New GarneTo.Utilitare.NumericTextBox()
        Me.txtValSporitaDirTransport_Fraht = New GarneTo.Utilitare.NumericTextBox()
        Me.lblValoareTransport_Fraht = New System.Windows.Forms.Label()
        Me.txtValIniDirTransport_Fraht = New GarneTo.Utilitare.NumericTextBox()
        Me.ckbCalculeazaSporTransport_Fraht = New System.Windows.Forms.CheckBox()
        Me.txtSporTransport_Fraht = New GarneTo.Utilitare.NumericTextBox()
        Me.pnlPreturiResurse = New System.Windows.Forms.Panel()
        Me.chkTransportDetaliat = New System.Windows.Forms.CheckBox()
        Me.txtValSporitaDirUtilaj = New GarneTo.Utilitare.NumericTextBox()
        Me.txtValSporitaDirManopera = New GarneTo.Utilitare.NumericTextBox()
        Me.txtValSporitaDirMaterial = New GarneTo.Utilitare.NumericTextBox()
        Me.txtValSporitaDirTransport = New GarneTo.Utilitare.NumericTextBox()
        Me.txtValIniDirMaterial = New GarneTo.Utilitare.NumericTextBox()
        Me.txtValIniDirTransport = New GarneTo.Utilitare.NumericTextBox()
        Me.txtSporManopera = New GarneTo.Utilitare.NumericTextBox()
        Me.txtValIniDirManopera = New GarneTo.Utilitare.NumericTextBox()
        Me.txtSporUtilaj = New GarneTo.Utilitare.NumericTextBox()
        Me.txtValIniDirUtilaj = New GarneTo.Utilitare.NumericTextBox()
        Me.txtSporMaterial = New GarneTo.Utilitare.NumericTextBox()
        Me.btnCalculeazaSporuriDinPret = New System.Windows.Forms.Button()
        Me.txtSporTransport = New GarneTo.Utilitare.NumericTextBox()
        Me.btnCalculeazaPreturiDinSpor = New System.Windows.Forms.Button()
        Me.pnlBife = New System.Windows.Forms.Panel()
        Me.chkIncludeTVA = New System.Windows.Forms.CheckBox()
        Me.chkSporestePretTotalCuRecapitulatie = New System.Windows.Forms.CheckBox()
        Me.chkSporesteValoareInclusivResursaDinLista = New System.Windows.Forms.CheckBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.bnlPUPT = New System.Windows.Forms.Panel()
        Me.rbtSporestePretUnitar = New System.Windows.Forms.RadioButton()
        Me.rbtSporestePretTotal = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.panButoane.SuspendLayout()
        CType(Me.errValori, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panVal.SuspendLayout()
        Me.pnlTotal.SuspendLayout()
        Me.pnlTransportDetaliat.SuspendLayout()
        Me.pnlPreturiResurse.SuspendLayout()
        Me.pnlBife.SuspendLayout()
        Me.bnlPUPT.SuspendLayout()
        Me.SuspendLayout()
        '
        'ckbCalculeazaSporUtilaj
        '
        Me.ckbCalculeazaSporUtilaj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ckbCalculeazaSporUtilaj.AutoSize = True
        Me.ckbCalculeazaSporUtilaj.Location = New System.Drawing.Point(475, 84)
        Me.ckbCalculeazaSporUtilaj.Name = "ckbCalculeazaSporUtilaj"
        Me.ckbCalculeazaSporUtilaj.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ckbCalculeazaSporUtilaj.Size = New System.Drawing.Size(15, 14)
        Me.ckbCalculeazaSporUtilaj.TabIndex = 27
        Me.ckbCalculeazaSporUtilaj.UseVisualStyleBackColor = True
        '
        'ckbCalculeazaSporManopera
        '
        Me.ckbCalculeazaSporManopera.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ckbCalculeazaSporManopera.AutoSize = True
        Me.ckbCalculeazaSporManopera.Location = New System.Drawing.Point(475, 59)
        Me.ckbCalculeazaSporManopera.Name = "ckbCalculeazaSporManopera"
        Me.ckbCalculeazaSporManopera.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ckbCalculeazaSporManopera.Size = New System.Drawing.Size(15, 14)
        Me.ckbCalculeazaSporManopera.TabIndex = 26
        Me.ckbCalculeazaSporManopera.UseVisualStyleBackColor = True
        '
        'ckbCalculeazaSporMaterial
        '
        Me.ckbCalculeazaSporMaterial.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ckbCalculeazaSporMaterial.AutoSize = True
        Me.ckbCalculeazaSporMaterial.Location = New System.Drawing.Point(475, 34)
        Me.ckbCalculeazaSporMaterial.Name = "ckbCalculeazaSporMaterial"
        Me.ckbCalculeazaSporMaterial.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ckbCalculeazaSporMaterial.Size = New System.Drawing.Size(15, 14)
        Me.ckbCalculeazaSporMaterial.TabIndex = 25
        Me.ckbCalculeazaSporMaterial.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckbCalculeazaSporMaterial.UseVisualStyleBackColor = True
        '
        'lblPreturiInitiale
        '
        Me.lblPreturiInitiale.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPreturiInitiale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPreturiInitiale.Location = New System.Drawing.Point(130, 4)
        Me.lblPreturiInitiale.Name = "lblPreturiInitiale"
        Me.lblPreturiInitiale.Size = New System.Drawing.Size(120, 20)
        Me.lblPreturiInitiale.TabIndex = 4
        Me.lblPreturiInitiale.Text = "Preturi initiale"
        Me.lblPreturiInitiale.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CalculeazaPreturiPeTipDinPretArticol
        '
        Me.CalculeazaPreturiPeTipDinPretArticol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CalculeazaPreturiPeTipDinPretArticol.Image = Global.DevizD.My.Resources.Resources.aaaaaa___up_Blue
        Me.CalculeazaPreturiPeTipDinPretArticol.Location = New System.Drawing.Point(380, 2)
        Me.CalculeazaPreturiPeTipDinPretArticol.Name = "CalculeazaPreturiPeTipDinPretArticol"
        Me.CalculeazaPreturiPeTipDinPretArticol.Size = New System.Drawing.Size(24, 23)
        Me.CalculeazaPreturiPeTipDinPretArticol.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.CalculeazaPreturiPeTipDinPretArticol, "Calculeaza preturi pe tip de resursa si sporuri" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pornind de la pret articol " & _
        "sporit si pret articol initial")
        Me.CalculeazaPreturiPeTipDinPretArticol.UseVisualStyleBackColor = True
        '
        'ckbCalculeazaSporTransport
        '
        Me.ckbCalculeazaSporTransport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ckbCalculeazaSporTransport.AutoSize = True
        Me.ckbCalculeazaSporTransport.Location = New System.Drawing.Point(475, 109)
        Me.ckbCalculeazaSporTransport.Name = "ckbCalculeazaSporTransport"
        Me.ckbCalculeazaSporTransport.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ckbCalculeazaSporTransport.Size = New System.Drawing.Size(15, 14)
        Me.ckbCalculeazaSporTransport.TabIndex = 32
        Me.ckbCalculeazaSporTransport.UseVisualStyleBackColor = True
        '
        'lblValoareCheltuieliDirecte
        '
        Me.lblValoareCheltuieliDirecte.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblValoareCheltuieliDirecte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblValoareCheltuieliDirecte.Location = New System.Drawing.Point(26, 3)
        Me.lblValoareCheltuieliDirecte.Name = "lblValoareCheltuieliDirecte"
        Me.lblValoareCheltuieliDirecte.Size = New System.Drawing.Size(100, 20)
        Me.lblValoareCheltuieliDirecte.TabIndex = 5
        Me.lblValoareCheltuieliDirecte.Text = "Pret articol"
        Me.lblValoareCheltuieliDirecte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValoareMateriale
        '
        Me.lblValoareMateriale.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblValoareMateriale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblValoareMateriale.Location = New System.Drawing.Point(26, 31)
        Me.lblValoareMateriale.Name = "lblValoareMateriale"
        Me.lblValoareMateriale.Size = New System.Drawing.Size(100, 20)
        Me.lblValoareMateriale.TabIndex = 6
        Me.lblValoareMateriale.Text = "Pret material"
        Me.lblValoareMateriale.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValoareManopera
        '
        Me.lblValoareManopera.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblValoareManopera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblValoareManopera.Location = New System.Drawing.Point(26, 56)
        Me.lblValoareManopera.Name = "lblValoareManopera"
        Me.lblValoareManopera.Size = New System.Drawing.Size(100, 20)
        Me.lblValoareManopera.TabIndex = 7
        Me.lblValoareManopera.Text = "Pret manopera"
        Me.lblValoareManopera.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValoareUtilaje
        '
        Me.lblValoareUtilaje.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblValoareUtilaje.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblValoareUtilaje.Location = New System.Drawing.Point(26, 81)
        Me.lblValoareUtilaje.Name = "lblValoareUtilaje"
        Me.lblValoareUtilaje.Size = New System.Drawing.Size(100, 20)
        Me.lblValoareUtilaje.TabIndex = 8
        Me.lblValoareUtilaje.Text = "Pret utilaj"
        Me.lblValoareUtilaje.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValoareTransport
        '
        Me.lblValoareTransport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblValoareTransport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblValoareTransport.Location = New System.Drawing.Point(26, 106)
        Me.lblValoareTransport.Name = "lblValoareTransport"
        Me.lblValoareTransport.Size = New System.Drawing.Size(100, 20)
        Me.lblValoareTransport.TabIndex = 9
        Me.lblValoareTransport.Text = "Pret transport"
        Me.lblValoareTransport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSporuri
        '
        Me.lblSporuri.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSporuri.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSporuri.Location = New System.Drawing.Point(380, 4)
        Me.lblSporuri.Name = "lblSporuri"
        Me.lblSporuri.Size = New System.Drawing.Size(87, 20)
        Me.lblSporuri.TabIndex = 28
        Me.lblSporuri.Text = "Sporuri:"
        Me.lblSporuri.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPreturiFinale
        '
        Me.lblPreturiFinale.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPreturiFinale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPreturiFinale.Location = New System.Drawing.Point(256, 4)
        Me.lblPreturiFinale.Name = "lblPreturiFinale"
        Me.lblPreturiFinale.Size = New System.Drawing.Size(95, 20)
        Me.lblPreturiFinale.TabIndex = 25
        Me.lblPreturiFinale.Text = "Preturi finale"
        Me.lblPreturiFinale.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panButoane
        '
        Me.panButoane.Controls.Add(Me.ckbPretInitial_dif_PretFinal)
        Me.panButoane.Controls.Add(Me.btnCancel)
        Me.panButoane.Controls.Add(Me.btnOK)
        Me.panButoane.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panButoane.Location = New System.Drawing.Point(0, 324)
        Me.panButoane.Name = "panButoane"
        Me.panButoane.Size = New System.Drawing.Size(608, 40)
        Me.panButoane.TabIndex = 2
        '
        'ckbPretInitial_dif_PretFinal
        '
        Me.ckbPretInitial_dif_PretFinal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ckbPretInitial_dif_PretFinal.AutoSize = True
        Me.ckbPretInitial_dif_PretFinal.Checked = True
        Me.ckbPretInitial_dif_PretFinal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbPretInitial_dif_PretFinal.Location = New System.Drawing.Point(43, 14)
        Me.ckbPretInitial_dif_PretFinal.Name = "ckbPretInitial_dif_PretFinal"
        Me.ckbPretInitial_dif_PretFinal.Size = New System.Drawing.Size(257, 17)
        Me.ckbPretInitial_dif_PretFinal.TabIndex = 2
        Me.ckbPretInitial_dif_PretFinal.Text = "Calculeaza spor doar daca pret initial <> pret final"
        Me.ckbPretInitial_dif_PretFinal.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(521, 10)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(440, 10)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'errValori
        '
        Me.errValori.ContainerControl = Me
        '
        'bgwCalcul
        '
        '
        'panVal
        '
        Me.panVal.Controls.Add(Me.pnlTotal)
        Me.panVal.Controls.Add(Me.pnlTransportDetaliat)
        Me.panVal.Controls.Add(Me.pnlPreturiResurse)
        Me.panVal.Controls.Add(Me.pnlBife)
        Me.panVal.Location = New System.Drawing.Point(10, 43)
        Me.panVal.Name = "panVal"
        Me.panVal.Size = New System.Drawing.Size(580, 281)
        Me.panVal.TabIndex = 4
        '
        'pnlTotal
        '
        Me.pnlTotal.Controls.Add(Me.lblValoareCheltuieliDirecte)
        Me.pnlTotal.Controls.Add(Me.txtValSporitaCheltuieliDirecte)
        Me.pnlTotal.Controls.Add(Me.lblIndexareCantitateArticole)
        Me.pnlTotal.Controls.Add(Me.lblGreutateMateriale)
        Me.pnlTotal.Controls.Add(Me.txtValIniCheltuieliDirecte)
        Me.pnlTotal.Controls.Add(Me.txtValIniOre)
        Me.pnlTotal.Controls.Add(Me.txtIndexareCantArticole)
        Me.pnlTotal.Controls.Add(Me.txtValIniGreutate)
        Me.pnlTotal.Controls.Add(Me.CalculeazaPreturiPeTipDinPretArticol)
        Me.pnlTotal.Controls.Add(Me.txtValSporitaGreutate)
        Me.pnlTotal.Controls.Add(Me.lblOreManopera)
        Me.pnlTotal.Controls.Add(Me.txtValSporitaOre)
        Me.pnlTotal.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTotal.Location = New System.Drawing.Point(83, 205)
        Me.pnlTotal.Name = "pnlTotal"
        Me.pnlTotal.Size = New System.Drawing.Size(497, 76)
        Me.pnlTotal.TabIndex = 10
        '
        'txtValSporitaCheltuieliDirecte
        '
        Me.txtValSporitaCheltuieliDirecte.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValSporitaCheltuieliDirecte.BackColor = System.Drawing.SystemColors.Window
        Me.txtValSporitaCheltuieliDirecte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValSporitaCheltuieliDirecte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtValSporitaCheltuieliDirecte.Location = New System.Drawing.Point(256, 3)
        Me.txtValSporitaCheltuieliDirecte.Name = "txtValSporitaCheltuieliDirecte"
        Me.txtValSporitaCheltuieliDirecte.NumberFormat = "#,#0.00"
        Me.txtValSporitaCheltuieliDirecte.Size = New System.Drawing.Size(120, 20)
        Me.txtValSporitaCheltuieliDirecte.TabIndex = 20
        Me.txtValSporitaCheltuieliDirecte.Text = "0,00"
        Me.txtValSporitaCheltuieliDirecte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValSporitaCheltuieliDirecte.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblIndexareCantitateArticole
        '
        Me.lblIndexareCantitateArticole.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblIndexareCantitateArticole.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIndexareCantitateArticole.Location = New System.Drawing.Point(382, 28)
        Me.lblIndexareCantitateArticole.Name = "lblIndexareCantitateArticole"
        Me.lblIndexareCantitateArticole.Size = New System.Drawing.Size(108, 20)
        Me.lblIndexareCantitateArticole.TabIndex = 6
        Me.lblIndexareCantitateArticole.Text = "Procent Indexare"
        Me.lblIndexareCantitateArticole.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblIndexareCantitateArticole.Visible = False
        '
        'lblGreutateMateriale
        '
        Me.lblGreutateMateriale.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGreutateMateriale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGreutateMateriale.Location = New System.Drawing.Point(26, 28)
        Me.lblGreutateMateriale.Name = "lblGreutateMateriale"
        Me.lblGreutateMateriale.Size = New System.Drawing.Size(100, 20)
        Me.lblGreutateMateriale.TabIndex = 36
        Me.lblGreutateMateriale.Text = "Greutate materiale"
        Me.lblGreutateMateriale.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValIniCheltuieliDirecte
        '
        Me.txtValIniCheltuieliDirecte.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValIniCheltuieliDirecte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValIniCheltuieliDirecte.Location = New System.Drawing.Point(130, 3)
        Me.txtValIniCheltuieliDirecte.Name = "txtValIniCheltuieliDirecte"
        Me.txtValIniCheltuieliDirecte.NumberFormat = "#,#0.00"
        Me.txtValIniCheltuieliDirecte.ReadOnly = True
        Me.txtValIniCheltuieliDirecte.Size = New System.Drawing.Size(120, 20)
        Me.txtValIniCheltuieliDirecte.TabIndex = 12
        Me.txtValIniCheltuieliDirecte.Text = "0,00"
        Me.txtValIniCheltuieliDirecte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValIniCheltuieliDirecte.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtValIniOre
        '
        Me.txtValIniOre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValIniOre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValIniOre.Location = New System.Drawing.Point(130, 53)
        Me.txtValIniOre.Name = "txtValIniOre"
        Me.txtValIniOre.NumberFormat = "#,#0.00"
        Me.txtValIniOre.ReadOnly = True
        Me.txtValIniOre.Size = New System.Drawing.Size(120, 20)
        Me.txtValIniOre.TabIndex = 39
        Me.txtValIniOre.Text = "0,00"
        Me.txtValIniOre.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValIniOre.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtIndexareCantArticole
        '
        Me.txtIndexareCantArticole.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIndexareCantArticole.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtIndexareCantArticole.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIndexareCantArticole.Location = New System.Drawing.Point(382, 53)
        Me.txtIndexareCantArticole.Name = "txtIndexareCantArticole"
        Me.txtIndexareCantArticole.NumberFormat = "#,#0.00"
        Me.txtIndexareCantArticole.Size = New System.Drawing.Size(87, 20)
        Me.txtIndexareCantArticole.TabIndex = 31
        Me.txtIndexareCantArticole.Text = "0,00"
        Me.txtIndexareCantArticole.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtIndexareCantArticole.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIndexareCantArticole.Visible = False
        '
        'txtValIniGreutate
        '
        Me.txtValIniGreutate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValIniGreutate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValIniGreutate.Location = New System.Drawing.Point(130, 28)
        Me.txtValIniGreutate.Name = "txtValIniGreutate"
        Me.txtValIniGreutate.NumberFormat = "#,#0.00"
        Me.txtValIniGreutate.ReadOnly = True
        Me.txtValIniGreutate.Size = New System.Drawing.Size(120, 20)
        Me.txtValIniGreutate.TabIndex = 38
        Me.txtValIniGreutate.Text = "0,00"
        Me.txtValIniGreutate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValIniGreutate.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtValSporitaGreutate
        '
        Me.txtValSporitaGreutate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValSporitaGreutate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValSporitaGreutate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtValSporitaGreutate.Location = New System.Drawing.Point(256, 28)
        Me.txtValSporitaGreutate.Name = "txtValSporitaGreutate"
        Me.txtValSporitaGreutate.NumberFormat = "#,#0.00"
        Me.txtValSporitaGreutate.ReadOnly = True
        Me.txtValSporitaGreutate.Size = New System.Drawing.Size(120, 20)
        Me.txtValSporitaGreutate.TabIndex = 40
        Me.txtValSporitaGreutate.Text = "0,00"
        Me.txtValSporitaGreutate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValSporitaGreutate.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblOreManopera
        '
        Me.lblOreManopera.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOreManopera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOreManopera.Location = New System.Drawing.Point(26, 53)
        Me.lblOreManopera.Name = "lblOreManopera"
        Me.lblOreManopera.Size = New System.Drawing.Size(100, 20)
        Me.lblOreManopera.TabIndex = 37
        Me.lblOreManopera.Text = "Ore manopera"
        Me.lblOreManopera.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValSporitaOre
        '
        Me.txtValSporitaOre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValSporitaOre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValSporitaOre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtValSporitaOre.Location = New System.Drawing.Point(256, 53)
        Me.txtValSporitaOre.Name = "txtValSporitaOre"
        Me.txtValSporitaOre.NumberFormat = "#,#0.00"
        Me.txtValSporitaOre.ReadOnly = True
        Me.txtValSporitaOre.Size = New System.Drawing.Size(120, 20)
        Me.txtValSporitaOre.TabIndex = 41
        Me.txtValSporitaOre.Text = "0,00"
        Me.txtValSporitaOre.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValSporitaOre.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'pnlTransportDetaliat
        '
        Me.pnlTransportDetaliat.Controls.Add(Me.lblValoareTransport_TRA)
        Me.pnlTransportDetaliat.Controls.Add(Me.lblValoareTransport_Santier)
        Me.pnlTransportDetaliat.Controls.Add(Me.txtValSporitaDirTransport_TRA)
        Me.pnlTransportDetaliat.Controls.Add(Me.ckbCalculeazaSporTransport_Santier)
        Me.pnlTransportDetaliat.Controls.Add(Me.txtValIniDirTransport_TRA)
        Me.pnlTransportDetaliat.Controls.Add(Me.txtSporTransport_Santier)
        Me.pnlTransportDetaliat.Controls.Add(Me.txtSporTransport_TRA)
        Me.pnlTransportDetaliat.Controls.Add(Me.txtValIniDirTransport_Santier)
        Me.pnlTransportDetaliat.Controls.Add(Me.ckbCalculeazaSporTransport_TRA)
        Me.pnlTransportDetaliat.Controls.Add(Me.txtValSporitaDirTransport_Santier)
        Me.pnlTransportDetaliat.Controls.Add(Me.txtValSporitaDirTransport_Fraht)
        Me.pnlTransportDetaliat.Controls.Add(Me.lblValoareTransport_Fraht)
        Me.pnlTransportDetaliat.Controls.Add(Me.txtValIniDirTransport_Fraht)
        Me.pnlTransportDetaliat.Controls.Add(Me.ckbCalculeazaSporTransport_Fraht)
        Me.pnlTransportDetaliat.Controls.Add(Me.txtSporTransport_Fraht)
        Me.pnlTransportDetaliat.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTransportDetaliat.Location = New System.Drawing.Point(83, 129)
        Me.pnlTransportDetaliat.Name = "pnlTransportDetaliat"
        Me.pnlTransportDetaliat.Size = New System.Drawing.Size(497, 76)
        Me.pnlTransportDetaliat.TabIndex = 10
        '
        'lblValoareTransport_TRA
        '
        Me.lblValoareTransport_TRA.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblValoareTransport_TRA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblValoareTransport_TRA.Location = New System.Drawing.Point(67, 3)
        Me.lblValoareTransport_TRA.Name = "lblValoareTransport_TRA"
        Me.lblValoareTransport_TRA.Size = New System.Drawing.Size(59, 20)
        Me.lblValoareTransport_TRA.TabIndex = 48
        Me.lblValoareTransport_TRA.Text = "TRA"
        Me.lblValoareTransport_TRA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValoareTransport_Santier
        '
        Me.lblValoareTransport_Santier.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblValoareTransport_Santier.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblValoareTransport_Santier.Location = New System.Drawing.Point(67, 53)
        Me.lblValoareTransport_Santier.Name = "lblValoareTransport_Santier"
        Me.lblValoareTransport_Santier.Size = New System.Drawing.Size(59, 20)
        Me.lblValoareTransport_Santier.TabIndex = 43
        Me.lblValoareTransport_Santier.Text = "Santier"
        Me.lblValoareTransport_Santier.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValSporitaDirTransport_TRA
        '
        Me.txtValSporitaDirTransport_TRA.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValSporitaDirTransport_TRA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValSporitaDirTransport_TRA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtValSporitaDirTransport_TRA.Location = New System.Drawing.Point(256, 3)
        Me.txtValSporitaDirTransport_TRA.Name = "txtValSporitaDirTransport_TRA"
        Me.txtValSporitaDirTransport_TRA.NumberFormat = "#,#0.00"
        Me.txtValSporitaDirTransport_TRA.Size = New System.Drawing.Size(120, 20)
        Me.txtValSporitaDirTransport_TRA.TabIndex = 45
        Me.txtValSporitaDirTransport_TRA.Text = "0,00"
        Me.txtValSporitaDirTransport_TRA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValSporitaDirTransport_TRA.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'ckbCalculeazaSporTransport_Santier
        '
        Me.ckbCalculeazaSporTransport_Santier.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ckbCalculeazaSporTransport_Santier.AutoSize = True
        Me.ckbCalculeazaSporTransport_Santier.Location = New System.Drawing.Point(475, 56)
        Me.ckbCalculeazaSporTransport_Santier.Name = "ckbCalculeazaSporTransport_Santier"
        Me.ckbCalculeazaSporTransport_Santier.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ckbCalculeazaSporTransport_Santier.Size = New System.Drawing.Size(15, 14)
        Me.ckbCalculeazaSporTransport_Santier.TabIndex = 57
        Me.ckbCalculeazaSporTransport_Santier.UseVisualStyleBackColor = True
        '
        'txtValIniDirTransport_TRA
        '
        Me.txtValIniDirTransport_TRA.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValIniDirTransport_TRA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValIniDirTransport_TRA.Location = New System.Drawing.Point(130, 3)
        Me.txtValIniDirTransport_TRA.Name = "txtValIniDirTransport_TRA"
        Me.txtValIniDirTransport_TRA.NumberFormat = "#,#0.00"
        Me.txtValIniDirTransport_TRA.ReadOnly = True
        Me.txtValIniDirTransport_TRA.Size = New System.Drawing.Size(120, 20)
        Me.txtValIniDirTransport_TRA.TabIndex = 44
        Me.txtValIniDirTransport_TRA.Text = "0,00"
        Me.txtValIniDirTransport_TRA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValIniDirTransport_TRA.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtSporTransport_Santier
        '
        Me.txtSporTransport_Santier.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSporTransport_Santier.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSporTransport_Santier.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSporTransport_Santier.Location = New System.Drawing.Point(380, 53)
        Me.txtSporTransport_Santier.Name = "txtSporTransport_Santier"
        Me.txtSporTransport_Santier.NumberFormat = "#,#0.00"
        Me.txtSporTransport_Santier.Size = New System.Drawing.Size(87, 20)
        Me.txtSporTransport_Santier.TabIndex = 56
        Me.txtSporTransport_Santier.Text = "0,00"
        Me.txtSporTransport_Santier.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSporTransport_Santier.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtSporTransport_TRA
        '
        Me.txtSporTransport_TRA.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSporTransport_TRA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSporTransport_TRA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSporTransport_TRA.Location = New System.Drawing.Point(380, 3)
        Me.txtSporTransport_TRA.Name = "txtSporTransport_TRA"
        Me.txtSporTransport_TRA.NumberFormat = "#,#0.00"
        Me.txtSporTransport_TRA.Size = New System.Drawing.Size(87, 20)
        Me.txtSporTransport_TRA.TabIndex = 46
        Me.txtSporTransport_TRA.Text = "0,00"
        Me.txtSporTransport_TRA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSporTransport_TRA.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtValIniDirTransport_Santier
        '
        Me.txtValIniDirTransport_Santier.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValIniDirTransport_Santier.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValIniDirTransport_Santier.Location = New System.Drawing.Point(130, 53)
        Me.txtValIniDirTransport_Santier.Name = "txtValIniDirTransport_Santier"
        Me.txtValIniDirTransport_Santier.NumberFormat = "#,#0.00"
        Me.txtValIniDirTransport_Santier.ReadOnly = True
        Me.txtValIniDirTransport_Santier.Size = New System.Drawing.Size(120, 20)
        Me.txtValIniDirTransport_Santier.TabIndex = 54
        Me.txtValIniDirTransport_Santier.Text = "0,00"
        Me.txtValIniDirTransport_Santier.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValIniDirTransport_Santier.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'ckbCalculeazaSporTransport_TRA
        '
        Me.ckbCalculeazaSporTransport_TRA.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ckbCalculeazaSporTransport_TRA.AutoSize = True
        Me.ckbCalculeazaSporTransport_TRA.Location = New System.Drawing.Point(475, 6)
        Me.ckbCalculeazaSporTransport_TRA.Name = "ckbCalculeazaSporTransport_TRA"
        Me.ckbCalculeazaSporTransport_TRA.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ckbCalculeazaSporTransport_TRA.Size = New System.Drawing.Size(15, 14)
        Me.ckbCalculeazaSporTransport_TRA.TabIndex = 47
        Me.ckbCalculeazaSporTransport_TRA.UseVisualStyleBackColor = True
        '
        'txtValSporitaDirTransport_Santier
        '
        Me.txtValSporitaDirTransport_Santier.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValSporitaDirTransport_Santier.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValSporitaDirTransport_Santier.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtValSporitaDirTransport_Santier.Location = New System.Drawing.Point(256, 53)
        Me.txtValSporitaDirTransport_Santier.Name = "txtValSporitaDirTransport_Santier"
        Me.txtValSporitaDirTransport_Santier.NumberFormat = "#,#0.00"
        Me.txtValSporitaDirTransport_Santier.Size = New System.Drawing.Size(120, 20)
        Me.txtValSporitaDirTransport_Santier.TabIndex = 55
        Me.txtValSporitaDirTransport_Santier.Text = "0,00"
        Me.txtValSporitaDirTransport_Santier.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValSporitaDirTransport_Santier.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtValSporitaDirTransport_Fraht
        '
        Me.txtValSporitaDirTransport_Fraht.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValSporitaDirTransport_Fraht.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValSporitaDirTransport_Fraht.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtValSporitaDirTransport_Fraht.Location = New System.Drawing.Point(256, 28)
        Me.txtValSporitaDirTransport_Fraht.Name = "txtValSporitaDirTransport_Fraht"
        Me.txtValSporitaDirTransport_Fraht.NumberFormat = "#,#0.00"
        Me.txtValSporitaDirTransport_Fraht.Size = New System.Drawing.Size(120, 20)
        Me.txtValSporitaDirTransport_Fraht.TabIndex = 50
        Me.txtValSporitaDirTransport_Fraht.Text = "0,00"
        Me.txtValSporitaDirTransport_Fraht.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValSporitaDirTransport_Fraht.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblValoareTransport_Fraht
        '
        Me.lblValoareTransport_Fraht.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblValoareTransport_Fraht.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblValoareTransport_Fraht.Location = New System.Drawing.Point(67, 28)
        Me.lblValoareTransport_Fraht.Name = "lblValoareTransport_Fraht"
        Me.lblValoareTransport_Fraht.Size = New System.Drawing.Size(59, 20)
        Me.lblValoareTransport_Fraht.TabIndex = 53
        Me.lblValoareTransport_Fraht.Text = "Fraht"
        Me.lblValoareTransport_Fraht.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValIniDirTransport_Fraht
        '
        Me.txtValIniDirTransport_Fraht.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValIniDirTransport_Fraht.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValIniDirTransport_Fraht.Location = New System.Drawing.Point(130, 28)
        Me.txtValIniDirTransport_Fraht.Name = "txtValIniDirTransport_Fraht"
        Me.txtValIniDirTransport_Fraht.NumberFormat = "#,#0.00"
        Me.txtValIniDirTransport_Fraht.ReadOnly = True
        Me.txtValIniDirTransport_Fraht.Size = New System.Drawing.Size(120, 20)
        Me.txtValIniDirTransport_Fraht.TabIndex = 49
        Me.txtValIniDirTransport_Fraht.Text = "0,00"
        Me.txtValIniDirTransport_Fraht.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValIniDirTransport_Fraht.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'ckbCalculeazaSporTransport_Fraht
        '
        Me.ckbCalculeazaSporTransport_Fraht.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ckbCalculeazaSporTransport_Fraht.AutoSize = True
        Me.ckbCalculeazaSporTransport_Fraht.Location = New System.Drawing.Point(475, 31)
        Me.ckbCalculeazaSporTransport_Fraht.Name = "ckbCalculeazaSporTransport_Fraht"
        Me.ckbCalculeazaSporTransport_Fraht.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ckbCalculeazaSporTransport_Fraht.Size = New System.Drawing.Size(15, 14)
        Me.ckbCalculeazaSporTransport_Fraht.TabIndex = 52
        Me.ckbCalculeazaSporTransport_Fraht.UseVisualStyleBackColor = True
        '
        'txtSporTransport_Fraht
        '
        Me.txtSporTransport_Fraht.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSporTransport_Fraht.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSporTransport_Fraht.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSporTransport_Fraht.Location = New System.Drawing.Point(380, 28)
        Me.txtSporTransport_Fraht.Name = "txtSporTransport_Fraht"
        Me.txtSporTransport_Fraht.NumberFormat = "#,#0.00"
        Me.txtSporTransport_Fraht.Size = New System.Drawing.Size(87, 20)
        Me.txtSporTransport_Fraht.TabIndex = 51
        Me.txtSporTransport_Fraht.Text = "0,00"
        Me.txtSporTransport_Fraht.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSporTransport_Fraht.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'pnlPreturiResurse
        '
        Me.pnlPreturiResurse.Controls.Add(Me.chkTransportDetaliat)
        Me.pnlPreturiResurse.Controls.Add(Me.lblValoareMateriale)
        Me.pnlPreturiResurse.Controls.Add(Me.lblValoareManopera)
        Me.pnlPreturiResurse.Controls.Add(Me.txtValSporitaDirUtilaj)
        Me.pnlPreturiResurse.Controls.Add(Me.txtValSporitaDirManopera)
        Me.pnlPreturiResurse.Controls.Add(Me.lblValoareUtilaje)
        Me.pnlPreturiResurse.Controls.Add(Me.txtValSporitaDirMaterial)
        Me.pnlPreturiResurse.Controls.Add(Me.lblValoareTransport)
        Me.pnlPreturiResurse.Controls.Add(Me.txtValSporitaDirTransport)
        Me.pnlPreturiResurse.Controls.Add(Me.txtValIniDirMaterial)
        Me.pnlPreturiResurse.Controls.Add(Me.txtValIniDirTransport)
        Me.pnlPreturiResurse.Controls.Add(Me.txtSporManopera)
        Me.pnlPreturiResurse.Controls.Add(Me.txtValIniDirManopera)
        Me.pnlPreturiResurse.Controls.Add(Me.txtSporUtilaj)
        Me.pnlPreturiResurse.Controls.Add(Me.txtValIniDirUtilaj)
        Me.pnlPreturiResurse.Controls.Add(Me.lblPreturiInitiale)
        Me.pnlPreturiResurse.Controls.Add(Me.txtSporMaterial)
        Me.pnlPreturiResurse.Controls.Add(Me.lblPreturiFinale)
        Me.pnlPreturiResurse.Controls.Add(Me.btnCalculeazaSporuriDinPret)
        Me.pnlPreturiResurse.Controls.Add(Me.lblSporuri)
        Me.pnlPreturiResurse.Controls.Add(Me.ckbCalculeazaSporMaterial)
        Me.pnlPreturiResurse.Controls.Add(Me.txtSporTransport)
        Me.pnlPreturiResurse.Controls.Add(Me.ckbCalculeazaSporManopera)
        Me.pnlPreturiResurse.Controls.Add(Me.btnCalculeazaPreturiDinSpor)
        Me.pnlPreturiResurse.Controls.Add(Me.ckbCalculeazaSporUtilaj)
        Me.pnlPreturiResurse.Controls.Add(Me.ckbCalculeazaSporTransport)
        Me.pnlPreturiResurse.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPreturiResurse.Location = New System.Drawing.Point(83, 0)
        Me.pnlPreturiResurse.Name = "pnlPreturiResurse"
        Me.pnlPreturiResurse.Size = New System.Drawing.Size(497, 129)
        Me.pnlPreturiResurse.TabIndex = 9
        '
        'chkTransportDetaliat
        '
        Me.chkTransportDetaliat.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkTransportDetaliat.AutoSize = True
        Me.chkTransportDetaliat.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkTransportDetaliat.Checked = True
        Me.chkTransportDetaliat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTransportDetaliat.Location = New System.Drawing.Point(8, 108)
        Me.chkTransportDetaliat.Name = "chkTransportDetaliat"
        Me.chkTransportDetaliat.Size = New System.Drawing.Size(15, 14)
        Me.chkTransportDetaliat.TabIndex = 43
        Me.chkTransportDetaliat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkTransportDetaliat.UseVisualStyleBackColor = True
        '
        'txtValSporitaDirUtilaj
        '
        Me.txtValSporitaDirUtilaj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValSporitaDirUtilaj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValSporitaDirUtilaj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtValSporitaDirUtilaj.Location = New System.Drawing.Point(256, 81)
        Me.txtValSporitaDirUtilaj.Name = "txtValSporitaDirUtilaj"
        Me.txtValSporitaDirUtilaj.NumberFormat = "#,#0.00"
        Me.txtValSporitaDirUtilaj.Size = New System.Drawing.Size(120, 20)
        Me.txtValSporitaDirUtilaj.TabIndex = 23
        Me.txtValSporitaDirUtilaj.Text = "0,00"
        Me.txtValSporitaDirUtilaj.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValSporitaDirUtilaj.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtValSporitaDirManopera
        '
        Me.txtValSporitaDirManopera.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValSporitaDirManopera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValSporitaDirManopera.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtValSporitaDirManopera.Location = New System.Drawing.Point(256, 56)
        Me.txtValSporitaDirManopera.Name = "txtValSporitaDirManopera"
        Me.txtValSporitaDirManopera.NumberFormat = "#,#0.00"
        Me.txtValSporitaDirManopera.Size = New System.Drawing.Size(120, 20)
        Me.txtValSporitaDirManopera.TabIndex = 22
        Me.txtValSporitaDirManopera.Text = "0,00"
        Me.txtValSporitaDirManopera.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValSporitaDirManopera.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtValSporitaDirMaterial
        '
        Me.txtValSporitaDirMaterial.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValSporitaDirMaterial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValSporitaDirMaterial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtValSporitaDirMaterial.Location = New System.Drawing.Point(256, 31)
        Me.txtValSporitaDirMaterial.Name = "txtValSporitaDirMaterial"
        Me.txtValSporitaDirMaterial.NumberFormat = "#,#0.00"
        Me.txtValSporitaDirMaterial.Size = New System.Drawing.Size(120, 20)
        Me.txtValSporitaDirMaterial.TabIndex = 21
        Me.txtValSporitaDirMaterial.Text = "0,00"
        Me.txtValSporitaDirMaterial.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValSporitaDirMaterial.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtValSporitaDirTransport
        '
        Me.txtValSporitaDirTransport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValSporitaDirTransport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValSporitaDirTransport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtValSporitaDirTransport.Location = New System.Drawing.Point(256, 106)
        Me.txtValSporitaDirTransport.Name = "txtValSporitaDirTransport"
        Me.txtValSporitaDirTransport.NumberFormat = "#,#0.00"
        Me.txtValSporitaDirTransport.Size = New System.Drawing.Size(120, 20)
        Me.txtValSporitaDirTransport.TabIndex = 24
        Me.txtValSporitaDirTransport.Text = "0,00"
        Me.txtValSporitaDirTransport.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValSporitaDirTransport.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtValIniDirMaterial
        '
        Me.txtValIniDirMaterial.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValIniDirMaterial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValIniDirMaterial.Location = New System.Drawing.Point(130, 31)
        Me.txtValIniDirMaterial.Name = "txtValIniDirMaterial"
        Me.txtValIniDirMaterial.NumberFormat = "#,#0.00"
        Me.txtValIniDirMaterial.ReadOnly = True
        Me.txtValIniDirMaterial.Size = New System.Drawing.Size(120, 20)
        Me.txtValIniDirMaterial.TabIndex = 13
        Me.txtValIniDirMaterial.Text = "0,00"
        Me.txtValIniDirMaterial.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValIniDirMaterial.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtValIniDirTransport
        '
        Me.txtValIniDirTransport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValIniDirTransport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValIniDirTransport.Location = New System.Drawing.Point(130, 106)
        Me.txtValIniDirTransport.Name = "txtValIniDirTransport"
        Me.txtValIniDirTransport.NumberFormat = "#,#0.00"
        Me.txtValIniDirTransport.ReadOnly = True
        Me.txtValIniDirTransport.Size = New System.Drawing.Size(120, 20)
        Me.txtValIniDirTransport.TabIndex = 16
        Me.txtValIniDirTransport.Text = "0,00"
        Me.txtValIniDirTransport.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValIniDirTransport.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtSporManopera
        '
        Me.txtSporManopera.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSporManopera.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSporManopera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSporManopera.Location = New System.Drawing.Point(380, 56)
        Me.txtSporManopera.Name = "txtSporManopera"
        Me.txtSporManopera.NumberFormat = "#,#0.00"
        Me.txtSporManopera.Size = New System.Drawing.Size(87, 20)
        Me.txtSporManopera.TabIndex = 18
        Me.txtSporManopera.Text = "0,00"
        Me.txtSporManopera.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSporManopera.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtValIniDirManopera
        '
        Me.txtValIniDirManopera.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValIniDirManopera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValIniDirManopera.Location = New System.Drawing.Point(130, 56)
        Me.txtValIniDirManopera.Name = "txtValIniDirManopera"
        Me.txtValIniDirManopera.NumberFormat = "#,#0.00"
        Me.txtValIniDirManopera.ReadOnly = True
        Me.txtValIniDirManopera.Size = New System.Drawing.Size(120, 20)
        Me.txtValIniDirManopera.TabIndex = 14
        Me.txtValIniDirManopera.Text = "0,00"
        Me.txtValIniDirManopera.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValIniDirManopera.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtSporUtilaj
        '
        Me.txtSporUtilaj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSporUtilaj.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSporUtilaj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSporUtilaj.Location = New System.Drawing.Point(380, 81)
        Me.txtSporUtilaj.Name = "txtSporUtilaj"
        Me.txtSporUtilaj.NumberFormat = "#,#0.00"
        Me.txtSporUtilaj.Size = New System.Drawing.Size(87, 20)
        Me.txtSporUtilaj.TabIndex = 19
        Me.txtSporUtilaj.Text = "0,00"
        Me.txtSporUtilaj.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSporUtilaj.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtValIniDirUtilaj
        '
        Me.txtValIniDirUtilaj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValIniDirUtilaj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValIniDirUtilaj.Location = New System.Drawing.Point(130, 81)
        Me.txtValIniDirUtilaj.Name = "txtValIniDirUtilaj"
        Me.txtValIniDirUtilaj.NumberFormat = "#,#0.00"
        Me.txtValIniDirUtilaj.ReadOnly = True
        Me.txtValIniDirUtilaj.Size = New System.Drawing.Size(120, 20)
        Me.txtValIniDirUtilaj.TabIndex = 15
        Me.txtValIniDirUtilaj.Text = "0,00"
        Me.txtValIniDirUtilaj.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValIniDirUtilaj.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtSporMaterial
        '
        Me.txtSporMaterial.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSporMaterial.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSporMaterial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSporMaterial.Location = New System.Drawing.Point(380, 31)
        Me.txtSporMaterial.Name = "txtSporMaterial"
        Me.txtSporMaterial.NumberFormat = "#,#0.00"
        Me.txtSporMaterial.Size = New System.Drawing.Size(87, 20)
        Me.txtSporMaterial.TabIndex = 17
        Me.txtSporMaterial.Text = "0,00"
        Me.txtSporMaterial.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSporMaterial.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'btnCalculeazaSporuriDinPret
        '
        Me.btnCalculeazaSporuriDinPret.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculeazaSporuriDinPret.Image = Global.DevizD.My.Resources.Resources.aaaaaa___next_blue
        Me.btnCalculeazaSporuriDinPret.Location = New System.Drawing.Point(352, 3)
        Me.btnCalculeazaSporuriDinPret.Name = "btnCalculeazaSporuriDinPret"
        Me.btnCalculeazaSporuriDinPret.Size = New System.Drawing.Size(24, 23)
        Me.btnCalculeazaSporuriDinPret.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.btnCalculeazaSporuriDinPret, "Calculeaza sporuri si pret articol sporit pornind de la " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pret pe tip de resurs" & _
        "a sporit si pret pe tip de resursa initial")
        Me.btnCalculeazaSporuriDinPret.UseVisualStyleBackColor = True
        '
        'txtSporTransport
        '
        Me.txtSporTransport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSporTransport.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSporTransport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSporTransport.Location = New System.Drawing.Point(380, 106)
        Me.txtSporTransport.Name = "txtSporTransport"
        Me.txtSporTransport.NumberFormat = "#,#0.00"
        Me.txtSporTransport.Size = New System.Drawing.Size(87, 20)
        Me.txtSporTransport.TabIndex = 31
        Me.txtSporTransport.Text = "0,00"
        Me.txtSporTransport.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSporTransport.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'btnCalculeazaPreturiDinSpor
        '
        Me.btnCalculeazaPreturiDinSpor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculeazaPreturiDinSpor.Image = Global.DevizD.My.Resources.Resources.aaaaaa___back_blue
        Me.btnCalculeazaPreturiDinSpor.Location = New System.Drawing.Point(470, 3)
        Me.btnCalculeazaPreturiDinSpor.Name = "btnCalculeazaPreturiDinSpor"
        Me.btnCalculeazaPreturiDinSpor.Size = New System.Drawing.Size(24, 23)
        Me.btnCalculeazaPreturiDinSpor.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.btnCalculeazaPreturiDinSpor, "Calculeaza preturi pe tip de resursa sporite si pret articol sporit " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pornind de la pret pe " & _
        "tip de resursa initial si sporuri")
        Me.btnCalculeazaPreturiDinSpor.UseVisualStyleBackColor = True
        '
        'pnlBife
        '
        Me.pnlBife.Controls.Add(Me.chkIncludeTVA)
        Me.pnlBife.Controls.Add(Me.chkSporestePretTotalCuRecapitulatie)
        Me.pnlBife.Controls.Add(Me.chkSporesteValoareInclusivResursaDinLista)
        Me.pnlBife.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlBife.Location = New System.Drawing.Point(0, 0)
        Me.pnlBife.Name = "pnlBife"
        Me.pnlBife.Size = New System.Drawing.Size(83, 281)
        Me.pnlBife.TabIndex = 11
        '
        'chkIncludeTVA
        '
        Me.chkIncludeTVA.AutoSize = True
        Me.chkIncludeTVA.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkIncludeTVA.Location = New System.Drawing.Point(18, 144)
        Me.chkIncludeTVA.Name = "chkIncludeTVA"
        Me.chkIncludeTVA.Size = New System.Drawing.Size(46, 44)
        Me.chkIncludeTVA.TabIndex = 9
        Me.chkIncludeTVA.Text = "Include" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TVA"
        Me.chkIncludeTVA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkIncludeTVA.UseVisualStyleBackColor = True
        '
        'chkSporestePretTotalCuRecapitulatie
        '
        Me.chkSporestePretTotalCuRecapitulatie.AutoSize = True
        Me.chkSporestePretTotalCuRecapitulatie.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkSporestePretTotalCuRecapitulatie.Location = New System.Drawing.Point(7, 72)
        Me.chkSporestePretTotalCuRecapitulatie.Name = "chkSporestePretTotalCuRecapitulatie"
        Me.chkSporestePretTotalCuRecapitulatie.Size = New System.Drawing.Size(68, 57)
        Me.chkSporestePretTotalCuRecapitulatie.TabIndex = 2
        Me.chkSporestePretTotalCuRecapitulatie.Text = "Include" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "spor deviz" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "recapitulatie"
        Me.chkSporestePretTotalCuRecapitulatie.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkSporestePretTotalCuRecapitulatie.UseVisualStyleBackColor = True
        '
        'chkSporesteValoareInclusivResursaDinLista
        '
        Me.chkSporesteValoareInclusivResursaDinLista.AutoSize = True
        Me.chkSporesteValoareInclusivResursaDinLista.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkSporesteValoareInclusivResursaDinLista.Checked = True
        Me.chkSporesteValoareInclusivResursaDinLista.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSporesteValoareInclusivResursaDinLista.Location = New System.Drawing.Point(12, 7)
        Me.chkSporesteValoareInclusivResursaDinLista.Name = "chkSporesteValoareInclusivResursaDinLista"
        Me.chkSporesteValoareInclusivResursaDinLista.Size = New System.Drawing.Size(58, 57)
        Me.chkSporesteValoareInclusivResursaDinLista.TabIndex = 42
        Me.chkSporesteValoareInclusivResursaDinLista.Text = "Include" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "resursa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "exp" & _
        "licitata"
        Me.chkSporesteValoareInclusivResursaDinLista.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkSporesteValoareInclusivResursaDinLista.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'bnlPUPT
        '
        Me.bnlPUPT.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.bnlPUPT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.bnlPUPT.Controls.Add(Me.rbtSporestePretUnitar)
        Me.bnlPUPT.Controls.Add(Me.rbtSporestePretTotal)
        Me.bnlPUPT.Enabled = False
        Me.bnlPUPT.Location = New System.Drawing.Point(182, 9)
        Me.bnlPUPT.Name = "bnlPUPT"
        Me.bnlPUPT.Size = New System.Drawing.Size(245, 26)
        Me.bnlPUPT.TabIndex = 7
        '
        'rbtSporestePretUnitar
        '
        Me.rbtSporestePretUnitar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtSporestePretUnitar.AutoSize = True
        Me.rbtSporestePretUnitar.Location = New System.Drawing.Point(134, 4)
        Me.rbtSporestePretUnitar.Name = "rbtSporestePretUnitar"
        Me.rbtSporestePretUnitar.Size = New System.Drawing.Size(104, 17)
        Me.rbtSporestePretUnitar.TabIndex = 1
        Me.rbtSporestePretUnitar.Text = "Pret unitar articol"
        Me.rbtSporestePretUnitar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbtSporestePretUnitar.UseVisualStyleBackColor = True
        '
        'rbtSporestePretTotal
        '
        Me.rbtSporestePretTotal.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtSporestePretTotal.AutoSize = True
        Me.rbtSporestePretTotal.Checked = True
        Me.rbtSporestePretTotal.Location = New System.Drawing.Point(5, 4)
        Me.rbtSporestePretTotal.Name = "rbtSporestePretTotal"
        Me.rbtSporestePretTotal.Size = New System.Drawing.Size(124, 17)
        Me.rbtSporestePretTotal.TabIndex = 0
        Me.rbtSporestePretTotal.TabStop = True
        Me.rbtSporestePretTotal.Text = "Valoare totala articol "
        Me.rbtSporestePretTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbtSporestePretTotal.UseVisualStyleBackColor = True
        '
        'frmCalculSporuri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(608, 364)
        Me.Controls.Add(Me.panButoane)
        Me.Controls.Add(Me.bnlPUPT)
        Me.Controls.Add(Me.panVal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCalculSporuri"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calcul sporuri"
        Me.panButoane.ResumeLayout(False)
        Me.panButoane.PerformLayout()
        CType(Me.errValori, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panVal.ResumeLayout(False)
        Me.pnlTotal.ResumeLayout(False)
        Me.pnlTotal.PerformLayout()
        Me.pnlTransportDetaliat.ResumeLayout(False)
        Me.pnlTransportDetaliat.PerformLayout()
        Me.pnlPreturiResurse.ResumeLayout(False)
        Me.pnlPreturiResurse.PerformLayout()
        Me.pnlBife.ResumeLayout(False)
        Me.pnlBife.PerformLayout()
        Me.bnlPUPT.ResumeLayout(False)
        Me.bnlPUPT.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
