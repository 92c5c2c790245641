<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WizAdaugModifPartener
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WizAdaugModifPartener))
        Me.lblTitlu = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tbcInfoParteneri = New System.Windows.Forms.TabControl
        Me.tpgDetalii = New System.Windows.Forms.TabPage
        Me.grpDetalii = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblMail = New System.Windows.Forms.Label
        Me.lblFax = New System.Windows.Forms.Label
        Me.lblCodP = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.lblDen = New System.Windows.Forms.Label
        Me.lblCal = New System.Windows.Forms.Label
        Me.lblLoc = New System.Windows.Forms.Label
        Me.lblAdr = New System.Windows.Forms.Label
        Me.lblTel = New System.Windows.Forms.Label
        Me.lblMob = New System.Windows.Forms.Label
        Me.lblCod = New System.Windows.Forms.Label
        Me.lblReg = New System.Windows.Forms.Label
        Me.lblCon = New System.Windows.Forms.Label
        Me.lblBan = New System.Windows.Forms.Label
        Me.lblPer = New System.Windows.Forms.Label
        Me.lblCNP = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.tpgID = New System.Windows.Forms.TabPage
        Me.grpID = New System.Windows.Forms.GroupBox
        Me.clbCalitate = New System.Windows.Forms.CheckedListBox
        Me.txtRegC = New System.Windows.Forms.TextBox
        Me.txtCodF = New System.Windows.Forms.TextBox
        Me.txtDenPart = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblID = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.tpgAdresa = New System.Windows.Forms.TabPage
        Me.grpAdresa = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rtbAdresa = New System.Windows.Forms.RichTextBox
        Me.txtCodP = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtLocal = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblAdresa = New System.Windows.Forms.Label
        Me.tpgContact = New System.Windows.Forms.TabPage
        Me.grpContact = New System.Windows.Forms.GroupBox
        Me.txtMail = New System.Windows.Forms.TextBox
        Me.txtCNP = New System.Windows.Forms.TextBox
        Me.txtContact = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtMobil = New System.Windows.Forms.TextBox
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.txtTel = New System.Windows.Forms.TextBox
        Me.lblContact = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.tpgBanca = New System.Windows.Forms.TabPage
        Me.grpBanca = New System.Windows.Forms.GroupBox
        Me.txtCont = New System.Windows.Forms.TextBox
        Me.txtBanca = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblBanca = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcInfoParteneri.SuspendLayout()
        Me.tpgDetalii.SuspendLayout()
        Me.grpDetalii.SuspendLayout()
        Me.tpgID.SuspendLayout()
        Me.grpID.SuspendLayout()
        Me.tpgAdresa.SuspendLayout()
        Me.grpAdresa.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tpgContact.SuspendLayout()
        Me.grpContact.SuspendLayout()
        Me.tpgBanca.SuspendLayout()
        Me.grpBanca.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitlu
        '
        Me.lblTitlu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTitlu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitlu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitlu.Location = New System.Drawing.Point(0, 0)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(631, 48)
        Me.lblTitlu.TabIndex = 0
        Me.lblTitlu.Text = "           Sumar"
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(553, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(473, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.TabStop = False
        Me.btnOK.Text = "OK"
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNext.Location = New System.Drawing.Point(377, 3)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 1
        Me.btnNext.TabStop = False
        Me.btnNext.Text = " Next >"
        '
        'btnBack
        '
        Me.btnBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBack.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBack.Location = New System.Drawing.Point(297, 3)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(75, 23)
        Me.btnBack.TabIndex = 0
        Me.btnBack.TabStop = False
        Me.btnBack.Text = "< Back"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'tbcInfoParteneri
        '
        Me.tbcInfoParteneri.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tbcInfoParteneri.Controls.Add(Me.tpgDetalii)
        Me.tbcInfoParteneri.Controls.Add(Me.tpgID)
        Me.tbcInfoParteneri.Controls.Add(Me.tpgAdresa)
        Me.tbcInfoParteneri.Controls.Add(Me.tpgContact)
        Me.tbcInfoParteneri.Controls.Add(Me.tpgBanca)
        Me.tbcInfoParteneri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcInfoParteneri.Location = New System.Drawing.Point(0, 48)
        Me.tbcInfoParteneri.Name = "tbcInfoParteneri"
        Me.tbcInfoParteneri.SelectedIndex = 0
        Me.tbcInfoParteneri.Size = New System.Drawing.Size(631, 663)
        Me.tbcInfoParteneri.TabIndex = 5
        '
        'tpgDetalii
        '
        Me.tpgDetalii.BackColor = System.Drawing.Color.SkyBlue
        Me.tpgDetalii.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpgDetalii.Controls.Add(Me.grpDetalii)
        Me.tpgDetalii.Location = New System.Drawing.Point(4, 28)
        Me.tpgDetalii.Name = "tpgDetalii"
        Me.tpgDetalii.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgDetalii.Size = New System.Drawing.Size(623, 631)
        Me.tpgDetalii.TabIndex = 0
        Me.tpgDetalii.Text = "Detalii"
        '
        'grpDetalii
        '
        Me.grpDetalii.Controls.Add(Me.Label12)
        Me.grpDetalii.Controls.Add(Me.lblMail)
        Me.grpDetalii.Controls.Add(Me.lblFax)
        Me.grpDetalii.Controls.Add(Me.lblCodP)
        Me.grpDetalii.Controls.Add(Me.Label30)
        Me.grpDetalii.Controls.Add(Me.Label29)
        Me.grpDetalii.Controls.Add(Me.Label28)
        Me.grpDetalii.Controls.Add(Me.lblDen)
        Me.grpDetalii.Controls.Add(Me.lblCal)
        Me.grpDetalii.Controls.Add(Me.lblLoc)
        Me.grpDetalii.Controls.Add(Me.lblAdr)
        Me.grpDetalii.Controls.Add(Me.lblTel)
        Me.grpDetalii.Controls.Add(Me.lblMob)
        Me.grpDetalii.Controls.Add(Me.lblCod)
        Me.grpDetalii.Controls.Add(Me.lblReg)
        Me.grpDetalii.Controls.Add(Me.lblBan)
        Me.grpDetalii.Controls.Add(Me.lblPer)
        Me.grpDetalii.Controls.Add(Me.lblCNP)
        Me.grpDetalii.Controls.Add(Me.Label1)
        Me.grpDetalii.Controls.Add(Me.Label11)
        Me.grpDetalii.Controls.Add(Me.Label18)
        Me.grpDetalii.Controls.Add(Me.Label19)
        Me.grpDetalii.Controls.Add(Me.Label20)
        Me.grpDetalii.Controls.Add(Me.Label21)
        Me.grpDetalii.Controls.Add(Me.Label22)
        Me.grpDetalii.Controls.Add(Me.Label23)
        Me.grpDetalii.Controls.Add(Me.Label24)
        Me.grpDetalii.Controls.Add(Me.Label25)
        Me.grpDetalii.Controls.Add(Me.Label26)
        Me.grpDetalii.Controls.Add(Me.Label27)
        Me.grpDetalii.Controls.Add(Me.lblCon)
        Me.grpDetalii.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpDetalii.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDetalii.Location = New System.Drawing.Point(3, 3)
        Me.grpDetalii.Name = "grpDetalii"
        Me.grpDetalii.Size = New System.Drawing.Size(615, 623)
        Me.grpDetalii.TabIndex = 5
        Me.grpDetalii.TabStop = False
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label12.Location = New System.Drawing.Point(16, 12)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(552, 48)
        Me.Label12.TabIndex = 45
        Me.Label12.Text = "          Informatii generale despre partener. Pentru modificarea sau adaugarea " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "          detaliilor despre" & _
            " partener apasati butonul Next"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMail
        '
        Me.lblMail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMail.Location = New System.Drawing.Point(176, 307)
        Me.lblMail.Name = "lblMail"
        Me.lblMail.Size = New System.Drawing.Size(392, 20)
        Me.lblMail.TabIndex = 44
        Me.lblMail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFax
        '
        Me.lblFax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFax.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFax.Location = New System.Drawing.Point(176, 241)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(392, 20)
        Me.lblFax.TabIndex = 43
        Me.lblFax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodP
        '
        Me.lblCodP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCodP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCodP.Location = New System.Drawing.Point(176, 197)
        Me.lblCodP.Name = "lblCodP"
        Me.lblCodP.Size = New System.Drawing.Size(392, 20)
        Me.lblCodP.TabIndex = 42
        Me.lblCodP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Location = New System.Drawing.Point(16, 307)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(160, 20)
        Me.Label30.TabIndex = 41
        Me.Label30.Text = "  E-mail"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Location = New System.Drawing.Point(16, 241)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(160, 20)
        Me.Label29.TabIndex = 40
        Me.Label29.Text = "  Fax"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Location = New System.Drawing.Point(16, 197)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(160, 20)
        Me.Label28.TabIndex = 39
        Me.Label28.Text = "  Cod Postal"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDen
        '
        Me.lblDen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDen.Location = New System.Drawing.Point(176, 65)
        Me.lblDen.Name = "lblDen"
        Me.lblDen.Size = New System.Drawing.Size(392, 20)
        Me.lblDen.TabIndex = 26
        Me.lblDen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCal
        '
        Me.lblCal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCal.Location = New System.Drawing.Point(176, 87)
        Me.lblCal.Name = "lblCal"
        Me.lblCal.Size = New System.Drawing.Size(392, 20)
        Me.lblCal.TabIndex = 27
        Me.lblCal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLoc
        '
        Me.lblLoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLoc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblLoc.Location = New System.Drawing.Point(176, 153)
        Me.lblLoc.Name = "lblLoc"
        Me.lblLoc.Size = New System.Drawing.Size(392, 20)
        Me.lblLoc.TabIndex = 28
        Me.lblLoc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAdr
        '
        Me.lblAdr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAdr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAdr.Location = New System.Drawing.Point(176, 175)
        Me.lblAdr.Name = "lblAdr"
        Me.lblAdr.Size = New System.Drawing.Size(392, 20)
        Me.lblAdr.TabIndex = 29
        Me.lblAdr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTel
        '
        Me.lblTel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTel.Location = New System.Drawing.Point(176, 219)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(392, 20)
        Me.lblTel.TabIndex = 30
        Me.lblTel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMob
        '
        Me.lblMob.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMob.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMob.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMob.Location = New System.Drawing.Point(176, 263)
        Me.lblMob.Name = "lblMob"
        Me.lblMob.Size = New System.Drawing.Size(392, 20)
        Me.lblMob.TabIndex = 31
        Me.lblMob.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCod
        '
        Me.lblCod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCod.Location = New System.Drawing.Point(176, 109)
        Me.lblCod.Name = "lblCod"
        Me.lblCod.Size = New System.Drawing.Size(392, 20)
        Me.lblCod.TabIndex = 32
        Me.lblCod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReg
        '
        Me.lblReg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblReg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblReg.Location = New System.Drawing.Point(176, 131)
        Me.lblReg.Name = "lblReg"
        Me.lblReg.Size = New System.Drawing.Size(392, 20)
        Me.lblReg.TabIndex = 33
        Me.lblReg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCon
        '
        Me.lblCon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCon.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCon.Location = New System.Drawing.Point(176, 373)
        Me.lblCon.Name = "lblCon"
        Me.lblCon.Size = New System.Drawing.Size(392, 20)
        Me.lblCon.TabIndex = 34
        Me.lblCon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBan
        '
        Me.lblBan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBan.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblBan.Location = New System.Drawing.Point(176, 351)
        Me.lblBan.Name = "lblBan"
        Me.lblBan.Size = New System.Drawing.Size(392, 20)
        Me.lblBan.TabIndex = 35
        Me.lblBan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPer
        '
        Me.lblPer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPer.Location = New System.Drawing.Point(176, 285)
        Me.lblPer.Name = "lblPer"
        Me.lblPer.Size = New System.Drawing.Size(392, 20)
        Me.lblPer.TabIndex = 36
        Me.lblPer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCNP
        '
        Me.lblCNP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCNP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCNP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCNP.Location = New System.Drawing.Point(176, 329)
        Me.lblCNP.Name = "lblCNP"
        Me.lblCNP.Size = New System.Drawing.Size(392, 20)
        Me.lblCNP.TabIndex = 37
        Me.lblCNP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(16, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(160, 20)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "  Nume Partener"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(16, 285)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(160, 20)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "  Persoana contact"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Location = New System.Drawing.Point(16, 87)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(160, 20)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "  Calitate"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Location = New System.Drawing.Point(16, 153)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(160, 20)
        Me.Label19.TabIndex = 16
        Me.Label19.Text = "  Localitate"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(16, 175)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(160, 20)
        Me.Label20.TabIndex = 17
        Me.Label20.Text = "  Adresa"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Location = New System.Drawing.Point(16, 219)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(160, 20)
        Me.Label21.TabIndex = 18
        Me.Label21.Text = "  Telefon"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Location = New System.Drawing.Point(16, 263)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(160, 20)
        Me.Label22.TabIndex = 19
        Me.Label22.Text = "  Mobil"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Location = New System.Drawing.Point(16, 109)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(160, 20)
        Me.Label23.TabIndex = 20
        Me.Label23.Text = "  Cod Fiscal"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(16, 131)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(160, 20)
        Me.Label24.TabIndex = 21
        Me.Label24.Text = "  Registru Comercial "
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Location = New System.Drawing.Point(16, 373)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(160, 20)
        Me.Label25.TabIndex = 22
        Me.Label25.Text = "  Cont"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Location = New System.Drawing.Point(16, 351)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(160, 20)
        Me.Label26.TabIndex = 23
        Me.Label26.Text = "  Banca"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Location = New System.Drawing.Point(16, 329)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(160, 20)
        Me.Label27.TabIndex = 25
        Me.Label27.Text = "  CNP Contact"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpgID
        '
        Me.tpgID.BackColor = System.Drawing.Color.SkyBlue
        Me.tpgID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpgID.Controls.Add(Me.grpID)
        Me.tpgID.Location = New System.Drawing.Point(4, 28)
        Me.tpgID.Name = "tpgID"
        Me.tpgID.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgID.Size = New System.Drawing.Size(623, 631)
        Me.tpgID.TabIndex = 4
        Me.tpgID.Text = "ID"
        '
        'grpID
        '
        Me.grpID.Controls.Add(Me.clbCalitate)
        Me.grpID.Controls.Add(Me.txtRegC)
        Me.grpID.Controls.Add(Me.txtCodF)
        Me.grpID.Controls.Add(Me.txtDenPart)
        Me.grpID.Controls.Add(Me.Label5)
        Me.grpID.Controls.Add(Me.lblID)
        Me.grpID.Controls.Add(Me.Label31)
        Me.grpID.Controls.Add(Me.Label32)
        Me.grpID.Controls.Add(Me.Label33)
        Me.grpID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpID.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpID.Location = New System.Drawing.Point(3, 3)
        Me.grpID.Name = "grpID"
        Me.grpID.Size = New System.Drawing.Size(615, 623)
        Me.grpID.TabIndex = 1
        Me.grpID.TabStop = False
        '
        'clbCalitate
        '
        Me.clbCalitate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.clbCalitate.CheckOnClick = True
        Me.clbCalitate.Items.AddRange(New Object() {"Furnizor", "Beneficiar", "Executant", "Proiectant", "Asociat", "Subcontractant"})
        Me.clbCalitate.Location = New System.Drawing.Point(16, 232)
        Me.clbCalitate.Name = "clbCalitate"
        Me.clbCalitate.Size = New System.Drawing.Size(120, 92)
        Me.clbCalitate.TabIndex = 1
        '
        'txtRegC
        '
        Me.txtRegC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRegC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegC.Location = New System.Drawing.Point(176, 304)
        Me.txtRegC.Name = "txtRegC"
        Me.txtRegC.Size = New System.Drawing.Size(400, 20)
        Me.txtRegC.TabIndex = 3
        '
        'txtCodF
        '
        Me.txtCodF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodF.Location = New System.Drawing.Point(176, 232)
        Me.txtCodF.Name = "txtCodF"
        Me.txtCodF.Size = New System.Drawing.Size(400, 20)
        Me.txtCodF.TabIndex = 2
        '
        'txtDenPart
        '
        Me.txtDenPart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDenPart.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDenPart.Location = New System.Drawing.Point(16, 128)
        Me.txtDenPart.Name = "txtDenPart"
        Me.txtDenPart.Size = New System.Drawing.Size(552, 20)
        Me.txtDenPart.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Image = CType(resources.GetObject("Label5.Image"), System.Drawing.Image)
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Location = New System.Drawing.Point(176, 285)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(320, 20)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "  Nr. de inmatriculate in Registrul Comertului :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblID
        '
        Me.lblID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblID.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblID.Location = New System.Drawing.Point(8, 16)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(568, 56)
        Me.lblID.TabIndex = 0
        Me.lblID.Text = "Denumirea partenerului si calitatea acestuia sunt " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "informatii necesare pentru identificarea sa."
        Me.lblID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(16, 213)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(120, 20)
        Me.Label31.TabIndex = 4
        Me.Label31.Text = "  Calitate"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Image = CType(resources.GetObject("Label32.Image"), System.Drawing.Image)
        Me.Label32.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label32.Location = New System.Drawing.Point(176, 213)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(184, 20)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "  Cod Fiscal"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(16, 109)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(208, 20)
        Me.Label33.TabIndex = 1
        Me.Label33.Text = "  Nume"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpgAdresa
        '
        Me.tpgAdresa.BackColor = System.Drawing.Color.SkyBlue
        Me.tpgAdresa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpgAdresa.Controls.Add(Me.grpAdresa)
        Me.tpgAdresa.Location = New System.Drawing.Point(4, 28)
        Me.tpgAdresa.Name = "tpgAdresa"
        Me.tpgAdresa.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgAdresa.Size = New System.Drawing.Size(623, 631)
        Me.tpgAdresa.TabIndex = 3
        Me.tpgAdresa.Text = "Adresa"
        '
        'grpAdresa
        '
        Me.grpAdresa.Controls.Add(Me.Panel1)
        Me.grpAdresa.Controls.Add(Me.txtCodP)
        Me.grpAdresa.Controls.Add(Me.Label10)
        Me.grpAdresa.Controls.Add(Me.txtLocal)
        Me.grpAdresa.Controls.Add(Me.Label9)
        Me.grpAdresa.Controls.Add(Me.Label8)
        Me.grpAdresa.Controls.Add(Me.lblAdresa)
        Me.grpAdresa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpAdresa.Location = New System.Drawing.Point(3, 3)
        Me.grpAdresa.Name = "grpAdresa"
        Me.grpAdresa.Size = New System.Drawing.Size(615, 623)
        Me.grpAdresa.TabIndex = 1
        Me.grpAdresa.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.rtbAdresa)
        Me.Panel1.Location = New System.Drawing.Point(8, 192)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(568, 72)
        Me.Panel1.TabIndex = 7
        '
        'rtbAdresa
        '
        Me.rtbAdresa.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbAdresa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbAdresa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbAdresa.Location = New System.Drawing.Point(0, 0)
        Me.rtbAdresa.Name = "rtbAdresa"
        Me.rtbAdresa.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.rtbAdresa.Size = New System.Drawing.Size(566, 70)
        Me.rtbAdresa.TabIndex = 1
        Me.rtbAdresa.Text = ""
        '
        'txtCodP
        '
        Me.txtCodP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodP.Location = New System.Drawing.Point(8, 304)
        Me.txtCodP.Name = "txtCodP"
        Me.txtCodP.Size = New System.Drawing.Size(568, 20)
        Me.txtCodP.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Image = CType(resources.GetObject("Label10.Image"), System.Drawing.Image)
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label10.Location = New System.Drawing.Point(8, 285)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(200, 20)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "  Cod Postal"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLocal
        '
        Me.txtLocal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLocal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLocal.Location = New System.Drawing.Point(8, 112)
        Me.txtLocal.Name = "txtLocal"
        Me.txtLocal.Size = New System.Drawing.Size(568, 20)
        Me.txtLocal.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Image = CType(resources.GetObject("Label9.Image"), System.Drawing.Image)
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.Location = New System.Drawing.Point(8, 173)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(200, 20)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "  Adresa"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Image = CType(resources.GetObject("Label8.Image"), System.Drawing.Image)
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Location = New System.Drawing.Point(8, 93)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(200, 20)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "  Localitate"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAdresa
        '
        Me.lblAdresa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAdresa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdresa.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAdresa.Location = New System.Drawing.Point(8, 16)
        Me.lblAdresa.Name = "lblAdresa"
        Me.lblAdresa.Size = New System.Drawing.Size(568, 56)
        Me.lblAdresa.TabIndex = 0
        Me.lblAdresa.Text = "Detaliile despre partener sunt optionale. Neintroducerea acestora nu influenteaza" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "functionarea pr" & _
            "ogramului."
        Me.lblAdresa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpgContact
        '
        Me.tpgContact.BackColor = System.Drawing.Color.SkyBlue
        Me.tpgContact.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpgContact.Controls.Add(Me.grpContact)
        Me.tpgContact.Location = New System.Drawing.Point(4, 28)
        Me.tpgContact.Name = "tpgContact"
        Me.tpgContact.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgContact.Size = New System.Drawing.Size(623, 631)
        Me.tpgContact.TabIndex = 2
        Me.tpgContact.Text = "Contact"
        '
        'grpContact
        '
        Me.grpContact.Controls.Add(Me.txtMail)
        Me.grpContact.Controls.Add(Me.txtCNP)
        Me.grpContact.Controls.Add(Me.txtContact)
        Me.grpContact.Controls.Add(Me.Label15)
        Me.grpContact.Controls.Add(Me.txtMobil)
        Me.grpContact.Controls.Add(Me.txtFax)
        Me.grpContact.Controls.Add(Me.txtTel)
        Me.grpContact.Controls.Add(Me.lblContact)
        Me.grpContact.Controls.Add(Me.Label3)
        Me.grpContact.Controls.Add(Me.Label4)
        Me.grpContact.Controls.Add(Me.Label6)
        Me.grpContact.Controls.Add(Me.Label34)
        Me.grpContact.Controls.Add(Me.Label35)
        Me.grpContact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpContact.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.grpContact.Location = New System.Drawing.Point(3, 3)
        Me.grpContact.Name = "grpContact"
        Me.grpContact.Size = New System.Drawing.Size(615, 623)
        Me.grpContact.TabIndex = 1
        Me.grpContact.TabStop = False
        '
        'txtMail
        '
        Me.txtMail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMail.Location = New System.Drawing.Point(304, 304)
        Me.txtMail.Name = "txtMail"
        Me.txtMail.Size = New System.Drawing.Size(272, 20)
        Me.txtMail.TabIndex = 5
        '
        'txtCNP
        '
        Me.txtCNP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCNP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNP.Location = New System.Drawing.Point(304, 208)
        Me.txtCNP.Name = "txtCNP"
        Me.txtCNP.Size = New System.Drawing.Size(272, 20)
        Me.txtCNP.TabIndex = 4
        '
        'txtContact
        '
        Me.txtContact.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtContact.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContact.Location = New System.Drawing.Point(304, 112)
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(272, 20)
        Me.txtContact.TabIndex = 3
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Image = CType(resources.GetObject("Label15.Image"), System.Drawing.Image)
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label15.Location = New System.Drawing.Point(304, 93)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(152, 20)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "  Persoana contact"
        '
        'txtMobil
        '
        Me.txtMobil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMobil.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobil.Location = New System.Drawing.Point(16, 304)
        Me.txtMobil.Name = "txtMobil"
        Me.txtMobil.Size = New System.Drawing.Size(272, 20)
        Me.txtMobil.TabIndex = 2
        '
        'txtFax
        '
        Me.txtFax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFax.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Location = New System.Drawing.Point(16, 208)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(272, 20)
        Me.txtFax.TabIndex = 1
        '
        'txtTel
        '
        Me.txtTel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel.Location = New System.Drawing.Point(16, 112)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(272, 20)
        Me.txtTel.TabIndex = 0
        '
        'lblContact
        '
        Me.lblContact.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblContact.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContact.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblContact.Location = New System.Drawing.Point(8, 16)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(568, 56)
        Me.lblContact.TabIndex = 0
        Me.lblContact.Text = "Detaliile despre partener sunt optionale. Neintroducerea acestora nu influenteaza" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "functionarea pr" & _
            "ogramului."
        Me.lblContact.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Location = New System.Drawing.Point(16, 189)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "  Fax"
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Location = New System.Drawing.Point(16, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 20)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "  Telefon"
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Image = CType(resources.GetObject("Label6.Image"), System.Drawing.Image)
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Location = New System.Drawing.Point(304, 189)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(152, 20)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "  CNP persoana"
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Image = CType(resources.GetObject("Label34.Image"), System.Drawing.Image)
        Me.Label34.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label34.Location = New System.Drawing.Point(304, 285)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(152, 20)
        Me.Label34.TabIndex = 9
        Me.Label34.Text = "  E-mail"
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label35.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Image = CType(resources.GetObject("Label35.Image"), System.Drawing.Image)
        Me.Label35.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label35.Location = New System.Drawing.Point(16, 285)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(152, 20)
        Me.Label35.TabIndex = 3
        Me.Label35.Text = "  Mobil"
        '
        'tpgBanca
        '
        Me.tpgBanca.BackColor = System.Drawing.Color.SkyBlue
        Me.tpgBanca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpgBanca.Controls.Add(Me.grpBanca)
        Me.tpgBanca.Location = New System.Drawing.Point(4, 28)
        Me.tpgBanca.Name = "tpgBanca"
        Me.tpgBanca.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgBanca.Size = New System.Drawing.Size(623, 631)
        Me.tpgBanca.TabIndex = 1
        Me.tpgBanca.Text = "Banca"
        '
        'grpBanca
        '
        Me.grpBanca.Controls.Add(Me.txtCont)
        Me.grpBanca.Controls.Add(Me.txtBanca)
        Me.grpBanca.Controls.Add(Me.Label7)
        Me.grpBanca.Controls.Add(Me.Label2)
        Me.grpBanca.Controls.Add(Me.lblBanca)
        Me.grpBanca.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBanca.Location = New System.Drawing.Point(3, 3)
        Me.grpBanca.Name = "grpBanca"
        Me.grpBanca.Size = New System.Drawing.Size(615, 623)
        Me.grpBanca.TabIndex = 1
        Me.grpBanca.TabStop = False
        '
        'txtCont
        '
        Me.txtCont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCont.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCont.Location = New System.Drawing.Point(8, 272)
        Me.txtCont.Name = "txtCont"
        Me.txtCont.Size = New System.Drawing.Size(568, 20)
        Me.txtCont.TabIndex = 1
        '
        'txtBanca
        '
        Me.txtBanca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBanca.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanca.Location = New System.Drawing.Point(8, 160)
        Me.txtBanca.Name = "txtBanca"
        Me.txtBanca.Size = New System.Drawing.Size(568, 20)
        Me.txtBanca.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Location = New System.Drawing.Point(8, 253)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(176, 20)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "  Cont"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Location = New System.Drawing.Point(8, 141)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(176, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "  Banca"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBanca
        '
        Me.lblBanca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBanca.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBanca.Location = New System.Drawing.Point(8, 16)
        Me.lblBanca.Name = "lblBanca"
        Me.lblBanca.Size = New System.Drawing.Size(568, 56)
        Me.lblBanca.TabIndex = 0
        Me.lblBanca.Text = "Detaliile despre partener sunt optionale. Neintroducerea acestora nu influenteaza" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "functionarea pr" & _
            "ogramului."
        Me.lblBanca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnOK)
        Me.Panel2.Controls.Add(Me.btnNext)
        Me.Panel2.Controls.Add(Me.btnBack)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 711)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(631, 33)
        Me.Panel2.TabIndex = 6
        '
        'WizAdaugModifPartener
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.SkyBlue
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(631, 744)
        Me.Controls.Add(Me.tbcInfoParteneri)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblTitlu)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WizAdaugModifPartener"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Adaugare partener"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbcInfoParteneri.ResumeLayout(False)
        Me.tpgDetalii.ResumeLayout(False)
        Me.grpDetalii.ResumeLayout(False)
        Me.tpgID.ResumeLayout(False)
        Me.grpID.ResumeLayout(False)
        Me.grpID.PerformLayout()
        Me.tpgAdresa.ResumeLayout(False)
        Me.grpAdresa.ResumeLayout(False)
        Me.grpAdresa.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.tpgContact.ResumeLayout(False)
        Me.grpContact.ResumeLayout(False)
        Me.grpContact.PerformLayout()
        Me.tpgBanca.ResumeLayout(False)
        Me.grpBanca.ResumeLayout(False)
        Me.grpBanca.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents tbcInfoParteneri As System.Windows.Forms.TabControl
    Friend WithEvents tpgDetalii As System.Windows.Forms.TabPage
    Friend WithEvents tpgBanca As System.Windows.Forms.TabPage
    Friend WithEvents grpDetalii As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblMail As System.Windows.Forms.Label
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents lblCodP As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lblDen As System.Windows.Forms.Label
    Friend WithEvents lblCal As System.Windows.Forms.Label
    Friend WithEvents lblLoc As System.Windows.Forms.Label
    Friend WithEvents lblAdr As System.Windows.Forms.Label
    Friend WithEvents lblTel As System.Windows.Forms.Label
    Friend WithEvents lblMob As System.Windows.Forms.Label
    Friend WithEvents lblCod As System.Windows.Forms.Label
    Friend WithEvents lblReg As System.Windows.Forms.Label
    Friend WithEvents lblCon As System.Windows.Forms.Label
    Friend WithEvents lblBan As System.Windows.Forms.Label
    Friend WithEvents lblPer As System.Windows.Forms.Label
    Friend WithEvents lblCNP As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents tpgID As System.Windows.Forms.TabPage
    Friend WithEvents grpID As System.Windows.Forms.GroupBox
    Friend WithEvents clbCalitate As System.Windows.Forms.CheckedListBox
    Friend WithEvents txtRegC As System.Windows.Forms.TextBox
    Friend WithEvents txtCodF As System.Windows.Forms.TextBox
    Friend WithEvents txtDenPart As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents tpgAdresa As System.Windows.Forms.TabPage
    Friend WithEvents grpAdresa As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rtbAdresa As System.Windows.Forms.RichTextBox
    Friend WithEvents txtCodP As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtLocal As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblAdresa As System.Windows.Forms.Label
    Friend WithEvents tpgContact As System.Windows.Forms.TabPage
    Friend WithEvents grpContact As System.Windows.Forms.GroupBox
    Friend WithEvents txtMail As System.Windows.Forms.TextBox
    Friend WithEvents txtCNP As System.Windows.Forms.TextBox
    Friend WithEvents txtContact As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtMobil As System.Windows.Forms.TextBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents grpBanca As System.Windows.Forms.GroupBox
    Friend WithEvents txtCont As System.Windows.Forms.TextBox
    Friend WithEvents txtBanca As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblBanca As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
