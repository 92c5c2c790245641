Partial Public Class frmFormatareCheckBox
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFormatareCheckBox))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label36 = New System.Windows.Forms.Label
        Me.tabRegister = New System.Windows.Forms.TabControl
        Me.pagCalculatoare = New System.Windows.Forms.TabPage
        Me.lblTitluPagCalculatoare = New System.Windows.Forms.Label
        Me.grbCalculatoare = New System.Windows.Forms.GroupBox
        Me.lblCalculator5 = New System.Windows.Forms.Label
        Me.lblCalculator4 = New System.Windows.Forms.Label
        Me.lblCalculator3 = New System.Windows.Forms.Label
        Me.lblCalculator2 = New System.Windows.Forms.Label
        Me.lblCalculator1 = New System.Windows.Forms.Label
        Me.btnRenuntCalculator5 = New System.Windows.Forms.Button
        Me.txtAliasCalculator5 = New System.Windows.Forms.TextBox
        Me.btnRenuntCalculator4 = New System.Windows.Forms.Button
        Me.txtAliasCalculator4 = New System.Windows.Forms.TextBox
        Me.btnRenuntCalculator3 = New System.Windows.Forms.Button
        Me.txtAliasCalculator3 = New System.Windows.Forms.TextBox
        Me.btnRenuntCalculator2 = New System.Windows.Forms.Button
        Me.txtAliasCalculator2 = New System.Windows.Forms.TextBox
        Me.btnRenuntCalculator1 = New System.Windows.Forms.Button
        Me.txtAliasCalculator1 = New System.Windows.Forms.TextBox
        Me.pagExpirareLicenta = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.pagLicentaPeServer = New System.Windows.Forms.TabPage
        Me.lblLicentaServer = New System.Windows.Forms.Label
        Me.dgvLicentaNET50 = New System.Windows.Forms.DataGridView
        Me.colConectat_HASP_NET50 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colNrCrt_HASP_NET50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNumeLicenta_HASP_NET50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTipLicenta_HASP_NET50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDataModul1_HASP_NET50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDataModul2_HASP_NET50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDataModul3_HASP_NET50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDataModul4_HASP_NET50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDataModul5_HASP_NET50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDataModul6_HASP_NET50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDataModul7_HASP_NET50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDataModul8_HASP_NET50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDataModul9_HASP_NET50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDataModul10_HASP_NET50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colIDcalcConectat_HASP_NET50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNumeCalcConectat_HASP_NET50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDataOraLogin_HASP_NET50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pagInitiala = New System.Windows.Forms.TabPage
        Me.lblActivareSucces = New System.Windows.Forms.Label
        Me.dgvLicente = New System.Windows.Forms.DataGridView
        Me.lblMesajInformativ = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.pagActivareDezactivareTelOnline = New System.Windows.Forms.TabPage
        Me.rbtOffNet = New System.Windows.Forms.RadioButton
        Me.rbtOnNet = New System.Windows.Forms.RadioButton
        Me.rbtTel = New System.Windows.Forms.RadioButton
        Me.lblActivareDezactivare = New System.Windows.Forms.Label
        Me.lblCortina = New System.Windows.Forms.Label
        Me.tabTelOnline = New System.Windows.Forms.TabControl
        Me.pagTel = New System.Windows.Forms.TabPage
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtCheieLocala = New System.Windows.Forms.TextBox
        Me.txtCheieActivare = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.pagOnline = New System.Windows.Forms.TabPage
        Me.WebActivareOnline = New System.Windows.Forms.WebBrowser
        Me.btnCreareCont = New System.Windows.Forms.Button
        Me.lblCreareCont = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.btnSendEmail = New System.Windows.Forms.Button
        Me.pagOffline = New System.Windows.Forms.TabPage
        Me.btnIncarcaFisierCheieActivare = New System.Windows.Forms.Button
        Me.btnGenerareFisierCheieLocala = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtFisierCheieLocala = New System.Windows.Forms.TextBox
        Me.txtFisierCheieActivare = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtFirma = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblVersiuneBanner = New System.Windows.Forms.Label
        Me.picSigla = New System.Windows.Forms.PictureBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblReleased = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Label6 = New System.Windows.Forms.Label
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.timAsteptRaspunsOperator = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.imgISCM = New System.Windows.Forms.ImageList(Me.components)
        Me.DsLicentaServer1 = New GarneTo.FormatareControale.dsLicentaServer
        Me.fbdCheieLocala = New System.Windows.Forms.FolderBrowserDialog
        Me.ofdFisierCheieActivare = New System.Windows.Forms.OpenFileDialog
        Me.Panel1.SuspendLayout()
        Me.tabRegister.SuspendLayout()
        Me.pagCalculatoare.SuspendLayout()
        Me.grbCalculatoare.SuspendLayout()
        Me.pagExpirareLicenta.SuspendLayout()
        Me.pagLicentaPeServer.SuspendLayout()
        CType(Me.dgvLicentaNET50, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pagInitiala.SuspendLayout()
        CType(Me.dgvLicente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pagActivareDezactivareTelOnline.SuspendLayout()
        Me.tabTelOnline.SuspendLayout()
        Me.pagTel.SuspendLayout()
        Me.pagOnline.SuspendLayout()
        Me.pagOffline.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.picSigla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsLicentaServer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.tabRegister)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 139)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(845, 475)
        Me.Panel1.TabIndex = 2
        '
        'Label36
        '
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label36.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label36.Location = New System.Drawing.Point(0, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(845, 1)
        Me.Label36.TabIndex = 8
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tabRegister
        '
        Me.tabRegister.Controls.Add(Me.pagCalculatoare)
        Me.tabRegister.Controls.Add(Me.pagExpirareLicenta)
        Me.tabRegister.Controls.Add(Me.pagLicentaPeServer)
        Me.tabRegister.Controls.Add(Me.pagInitiala)
        Me.tabRegister.Controls.Add(Me.pagActivareDezactivareTelOnline)
        Me.tabRegister.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabRegister.Location = New System.Drawing.Point(0, 0)
        Me.tabRegister.Name = "tabRegister"
        Me.tabRegister.SelectedIndex = 0
        Me.tabRegister.Size = New System.Drawing.Size(845, 475)
        Me.tabRegister.TabIndex = 6
        '
        'pagCalculatoare
        '
        Me.pagCalculatoare.BackColor = System.Drawing.Color.Silver
        Me.pagCalculatoare.Controls.Add(Me.lblTitluPagCalculatoare)
        Me.pagCalculatoare.Controls.Add(Me.grbCalculatoare)
        Me.pagCalculatoare.Location = New System.Drawing.Point(4, 22)
        Me.pagCalculatoare.Name = "pagCalculatoare"
        Me.pagCalculatoare.Size = New System.Drawing.Size(837, 449)
        Me.pagCalculatoare.TabIndex = 7
        Me.pagCalculatoare.Text = "Calculatoare"
        Me.pagCalculatoare.UseVisualStyleBackColor = True
        '
        'lblTitluPagCalculatoare
        '
        Me.lblTitluPagCalculatoare.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitluPagCalculatoare.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblTitluPagCalculatoare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTitluPagCalculatoare.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ErrorProvider1.SetIconAlignment(Me.lblTitluPagCalculatoare, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.lblTitluPagCalculatoare.Image = CType(resources.GetObject("lblTitluPagCalculatoare.Image"), System.Drawing.Image)
        Me.lblTitluPagCalculatoare.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitluPagCalculatoare.Location = New System.Drawing.Point(8, 13)
        Me.lblTitluPagCalculatoare.Name = "lblTitluPagCalculatoare"
        Me.lblTitluPagCalculatoare.Size = New System.Drawing.Size(816, 46)
        Me.lblTitluPagCalculatoare.TabIndex = 72
        Me.lblTitluPagCalculatoare.Text = "Lista utilizatorilor inregistrati pe cheie"
        Me.lblTitluPagCalculatoare.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitluPagCalculatoare.Visible = False
        '
        'grbCalculatoare
        '
        Me.grbCalculatoare.Controls.Add(Me.lblCalculator5)
        Me.grbCalculatoare.Controls.Add(Me.lblCalculator4)
        Me.grbCalculatoare.Controls.Add(Me.lblCalculator3)
        Me.grbCalculatoare.Controls.Add(Me.lblCalculator2)
        Me.grbCalculatoare.Controls.Add(Me.lblCalculator1)
        Me.grbCalculatoare.Controls.Add(Me.btnRenuntCalculator5)
        Me.grbCalculatoare.Controls.Add(Me.txtAliasCalculator5)
        Me.grbCalculatoare.Controls.Add(Me.btnRenuntCalculator4)
        Me.grbCalculatoare.Controls.Add(Me.txtAliasCalculator4)
        Me.grbCalculatoare.Controls.Add(Me.btnRenuntCalculator3)
        Me.grbCalculatoare.Controls.Add(Me.txtAliasCalculator3)
        Me.grbCalculatoare.Controls.Add(Me.btnRenuntCalculator2)
        Me.grbCalculatoare.Controls.Add(Me.txtAliasCalculator2)
        Me.grbCalculatoare.Controls.Add(Me.btnRenuntCalculator1)
        Me.grbCalculatoare.Controls.Add(Me.txtAliasCalculator1)
        Me.grbCalculatoare.Location = New System.Drawing.Point(8, 62)
        Me.grbCalculatoare.Name = "grbCalculatoare"
        Me.grbCalculatoare.Size = New System.Drawing.Size(816, 307)
        Me.grbCalculatoare.TabIndex = 73
        Me.grbCalculatoare.TabStop = False
        '
        'lblCalculator5
        '
        Me.lblCalculator5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalculator5.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalculator5.Location = New System.Drawing.Point(139, 234)
        Me.lblCalculator5.Name = "lblCalculator5"
        Me.lblCalculator5.Size = New System.Drawing.Size(100, 23)
        Me.lblCalculator5.TabIndex = 14
        Me.lblCalculator5.Text = "Calculator 5"
        Me.lblCalculator5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalculator4
        '
        Me.lblCalculator4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalculator4.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalculator4.Location = New System.Drawing.Point(139, 193)
        Me.lblCalculator4.Name = "lblCalculator4"
        Me.lblCalculator4.Size = New System.Drawing.Size(100, 23)
        Me.lblCalculator4.TabIndex = 13
        Me.lblCalculator4.Text = "Calculator 4"
        Me.lblCalculator4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalculator3
        '
        Me.lblCalculator3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalculator3.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalculator3.Location = New System.Drawing.Point(139, 152)
        Me.lblCalculator3.Name = "lblCalculator3"
        Me.lblCalculator3.Size = New System.Drawing.Size(100, 23)
        Me.lblCalculator3.TabIndex = 12
        Me.lblCalculator3.Text = "Calculator 3"
        Me.lblCalculator3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalculator2
        '
        Me.lblCalculator2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalculator2.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalculator2.Location = New System.Drawing.Point(139, 113)
        Me.lblCalculator2.Name = "lblCalculator2"
        Me.lblCalculator2.Size = New System.Drawing.Size(100, 23)
        Me.lblCalculator2.TabIndex = 11
        Me.lblCalculator2.Text = "Calculator 2"
        Me.lblCalculator2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalculator1
        '
        Me.lblCalculator1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalculator1.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalculator1.Location = New System.Drawing.Point(139, 72)
        Me.lblCalculator1.Name = "lblCalculator1"
        Me.lblCalculator1.Size = New System.Drawing.Size(100, 23)
        Me.lblCalculator1.TabIndex = 10
        Me.lblCalculator1.Text = "Calculator 1"
        Me.lblCalculator1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRenuntCalculator5
        '
        Me.btnRenuntCalculator5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRenuntCalculator5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRenuntCalculator5.Location = New System.Drawing.Point(589, 234)
        Me.btnRenuntCalculator5.Name = "btnRenuntCalculator5"
        Me.btnRenuntCalculator5.Size = New System.Drawing.Size(79, 23)
        Me.btnRenuntCalculator5.TabIndex = 9
        Me.btnRenuntCalculator5.Text = "Renunt"
        Me.btnRenuntCalculator5.UseVisualStyleBackColor = True
        '
        'txtAliasCalculator5
        '
        Me.txtAliasCalculator5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAliasCalculator5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAliasCalculator5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAliasCalculator5.Location = New System.Drawing.Point(239, 234)
        Me.txtAliasCalculator5.Name = "txtAliasCalculator5"
        Me.txtAliasCalculator5.ReadOnly = True
        Me.txtAliasCalculator5.Size = New System.Drawing.Size(334, 23)
        Me.txtAliasCalculator5.TabIndex = 8
        Me.txtAliasCalculator5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnRenuntCalculator4
        '
        Me.btnRenuntCalculator4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRenuntCalculator4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRenuntCalculator4.Location = New System.Drawing.Point(589, 193)
        Me.btnRenuntCalculator4.Name = "btnRenuntCalculator4"
        Me.btnRenuntCalculator4.Size = New System.Drawing.Size(79, 23)
        Me.btnRenuntCalculator4.TabIndex = 7
        Me.btnRenuntCalculator4.Text = "Renunt"
        Me.btnRenuntCalculator4.UseVisualStyleBackColor = True
        '
        'txtAliasCalculator4
        '
        Me.txtAliasCalculator4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAliasCalculator4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAliasCalculator4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAliasCalculator4.Location = New System.Drawing.Point(239, 193)
        Me.txtAliasCalculator4.Name = "txtAliasCalculator4"
        Me.txtAliasCalculator4.ReadOnly = True
        Me.txtAliasCalculator4.Size = New System.Drawing.Size(334, 23)
        Me.txtAliasCalculator4.TabIndex = 6
        Me.txtAliasCalculator4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnRenuntCalculator3
        '
        Me.btnRenuntCalculator3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRenuntCalculator3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRenuntCalculator3.Location = New System.Drawing.Point(589, 152)
        Me.btnRenuntCalculator3.Name = "btnRenuntCalculator3"
        Me.btnRenuntCalculator3.Size = New System.Drawing.Size(79, 23)
        Me.btnRenuntCalculator3.TabIndex = 5
        Me.btnRenuntCalculator3.Text = "Renunt"
        Me.btnRenuntCalculator3.UseVisualStyleBackColor = True
        '
        'txtAliasCalculator3
        '
        Me.txtAliasCalculator3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAliasCalculator3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAliasCalculator3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAliasCalculator3.Location = New System.Drawing.Point(239, 152)
        Me.txtAliasCalculator3.Name = "txtAliasCalculator3"
        Me.txtAliasCalculator3.ReadOnly = True
        Me.txtAliasCalculator3.Size = New System.Drawing.Size(334, 23)
        Me.txtAliasCalculator3.TabIndex = 4
        Me.txtAliasCalculator3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnRenuntCalculator2
        '
        Me.btnRenuntCalculator2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRenuntCalculator2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRenuntCalculator2.Location = New System.Drawing.Point(589, 113)
        Me.btnRenuntCalculator2.Name = "btnRenuntCalculator2"
        Me.btnRenuntCalculator2.Size = New System.Drawing.Size(79, 23)
        Me.btnRenuntCalculator2.TabIndex = 3
        Me.btnRenuntCalculator2.Text = "Renunt"
        Me.btnRenuntCalculator2.UseVisualStyleBackColor = True
        '
        'txtAliasCalculator2
        '
        Me.txtAliasCalculator2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAliasCalculator2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAliasCalculator2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAliasCalculator2.Location = New System.Drawing.Point(239, 113)
        Me.txtAliasCalculator2.Name = "txtAliasCalculator2"
        Me.txtAliasCalculator2.ReadOnly = True
        Me.txtAliasCalculator2.Size = New System.Drawing.Size(334, 23)
        Me.txtAliasCalculator2.TabIndex = 2
        Me.txtAliasCalculator2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnRenuntCalculator1
        '
        Me.btnRenuntCalculator1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRenuntCalculator1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRenuntCalculator1.Location = New System.Drawing.Point(589, 72)
        Me.btnRenuntCalculator1.Name = "btnRenuntCalculator1"
        Me.btnRenuntCalculator1.Size = New System.Drawing.Size(79, 23)
        Me.btnRenuntCalculator1.TabIndex = 1
        Me.btnRenuntCalculator1.Text = "Renunt"
        Me.btnRenuntCalculator1.UseVisualStyleBackColor = True
        '
        'txtAliasCalculator1
        '
        Me.txtAliasCalculator1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAliasCalculator1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAliasCalculator1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAliasCalculator1.Location = New System.Drawing.Point(239, 72)
        Me.txtAliasCalculator1.Name = "txtAliasCalculator1"
        Me.txtAliasCalculator1.ReadOnly = True
        Me.txtAliasCalculator1.Size = New System.Drawing.Size(334, 23)
        Me.txtAliasCalculator1.TabIndex = 0
        Me.txtAliasCalculator1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pagExpirareLicenta
        '
        Me.pagExpirareLicenta.BackColor = System.Drawing.Color.Silver
        Me.pagExpirareLicenta.Controls.Add(Me.Label1)
        Me.pagExpirareLicenta.Location = New System.Drawing.Point(4, 22)
        Me.pagExpirareLicenta.Name = "pagExpirareLicenta"
        Me.pagExpirareLicenta.Size = New System.Drawing.Size(837, 449)
        Me.pagExpirareLicenta.TabIndex = 8
        Me.pagExpirareLicenta.Text = "ExpirareLicenta"
        Me.pagExpirareLicenta.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ErrorProvider1.SetIconAlignment(Me.Label1, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.Location = New System.Drawing.Point(8, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(821, 64)
        Me.Label1.TabIndex = 72
        Me.Label1.Text = "      Licenta USB a expirat ! Apasati Next pentru a face o noua activare prin telef" & _
            "on."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pagLicentaPeServer
        '
        Me.pagLicentaPeServer.Controls.Add(Me.lblLicentaServer)
        Me.pagLicentaPeServer.Controls.Add(Me.dgvLicentaNET50)
        Me.pagLicentaPeServer.Location = New System.Drawing.Point(4, 22)
        Me.pagLicentaPeServer.Name = "pagLicentaPeServer"
        Me.pagLicentaPeServer.Size = New System.Drawing.Size(837, 449)
        Me.pagLicentaPeServer.TabIndex = 9
        Me.pagLicentaPeServer.Text = "Licenta pe Server"
        Me.pagLicentaPeServer.UseVisualStyleBackColor = True
        '
        'lblLicentaServer
        '
        Me.lblLicentaServer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLicentaServer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLicentaServer.Location = New System.Drawing.Point(8, 8)
        Me.lblLicentaServer.Name = "lblLicentaServer"
        Me.lblLicentaServer.Size = New System.Drawing.Size(821, 23)
        Me.lblLicentaServer.TabIndex = 1
        Me.lblLicentaServer.Text = "Label10"
        Me.lblLicentaServer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvLicentaNET50
        '
        Me.dgvLicentaNET50.AllowUserToAddRows = False
        Me.dgvLicentaNET50.AllowUserToDeleteRows = False
        Me.dgvLicentaNET50.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvLicentaNET50.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvLicentaNET50.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colConectat_HASP_NET50, Me.colNrCrt_HASP_NET50, Me.colNumeLicenta_HASP_NET50, Me.colTipLicenta_HASP_NET50, Me.colDataModul1_HASP_NET50, Me.colDataModul2_HASP_NET50, Me.colDataModul3_HASP_NET50, Me.colDataModul4_HASP_NET50, Me.colDataModul5_HASP_NET50, Me.colDataModul6_HASP_NET50, Me.colDataModul7_HASP_NET50, Me.colDataModul8_HASP_NET50, Me.colDataModul9_HASP_NET50, Me.colDataModul10_HASP_NET50, Me.colIDcalcConectat_HASP_NET50, Me.colNumeCalcConectat_HASP_NET50, Me.colDataOraLogin_HASP_NET50})
        Me.dgvLicentaNET50.Location = New System.Drawing.Point(8, 31)
        Me.dgvLicentaNET50.Name = "dgvLicentaNET50"
        Me.dgvLicentaNET50.RowHeadersVisible = False
        Me.dgvLicentaNET50.Size = New System.Drawing.Size(821, 410)
        Me.dgvLicentaNET50.TabIndex = 0
        '
        'colConectat_HASP_NET50
        '
        Me.colConectat_HASP_NET50.DataPropertyName = "Conectat"
        Me.colConectat_HASP_NET50.HeaderText = "Conectat"
        Me.colConectat_HASP_NET50.Name = "colConectat_HASP_NET50"
        Me.colConectat_HASP_NET50.ReadOnly = True
        Me.colConectat_HASP_NET50.Width = 56
        '
        'colNrCrt_HASP_NET50
        '
        Me.colNrCrt_HASP_NET50.DataPropertyName = "NrCrt"
        Me.colNrCrt_HASP_NET50.HeaderText = "NrCrt"
        Me.colNrCrt_HASP_NET50.Name = "colNrCrt_HASP_NET50"
        Me.colNrCrt_HASP_NET50.ReadOnly = True
        Me.colNrCrt_HASP_NET50.Width = 36
        '
        'colNumeLicenta_HASP_NET50
        '
        Me.colNumeLicenta_HASP_NET50.DataPropertyName = "NumeLicenta"
        Me.colNumeLicenta_HASP_NET50.HeaderText = "Programul"
        Me.colNumeLicenta_HASP_NET50.Name = "colNumeLicenta_HASP_NET50"
        Me.colNumeLicenta_HASP_NET50.ReadOnly = True
        Me.colNumeLicenta_HASP_NET50.Width = 75
        '
        'colTipLicenta_HASP_NET50
        '
        Me.colTipLicenta_HASP_NET50.DataPropertyName = "TipAcces"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.colTipLicenta_HASP_NET50.DefaultCellStyle = DataGridViewCellStyle1
        Me.colTipLicenta_HASP_NET50.HeaderText = "Tip"
        Me.colTipLicenta_HASP_NET50.Name = "colTipLicenta_HASP_NET50"
        Me.colTipLicenta_HASP_NET50.ReadOnly = True
        Me.colTipLicenta_HASP_NET50.Width = 60
        '
        'colDataModul1_HASP_NET50
        '
        Me.colDataModul1_HASP_NET50.DataPropertyName = "DataModul1"
        Me.colDataModul1_HASP_NET50.HeaderText = "Antemasuratoare"
        Me.colDataModul1_HASP_NET50.Name = "colDataModul1_HASP_NET50"
        Me.colDataModul1_HASP_NET50.ReadOnly = True
        '
        'colDataModul2_HASP_NET50
        '
        Me.colDataModul2_HASP_NET50.DataPropertyName = "DataModul2"
        Me.colDataModul2_HASP_NET50.HeaderText = "Ofertare"
        Me.colDataModul2_HASP_NET50.Name = "colDataModul2_HASP_NET50"
        Me.colDataModul2_HASP_NET50.ReadOnly = True
        Me.colDataModul2_HASP_NET50.Width = 70
        '
        'colDataModul3_HASP_NET50
        '
        Me.colDataModul3_HASP_NET50.DataPropertyName = "DataModul3"
        Me.colDataModul3_HASP_NET50.HeaderText = "Decontare"
        Me.colDataModul3_HASP_NET50.Name = "colDataModul3_HASP_NET50"
        Me.colDataModul3_HASP_NET50.ReadOnly = True
        Me.colDataModul3_HASP_NET50.Width = 75
        '
        'colDataModul4_HASP_NET50
        '
        Me.colDataModul4_HASP_NET50.DataPropertyName = "DataModul4"
        Me.colDataModul4_HASP_NET50.HeaderText = "DevizGeneral"
        Me.colDataModul4_HASP_NET50.Name = "colDataModul4_HASP_NET50"
        Me.colDataModul4_HASP_NET50.ReadOnly = True
        Me.colDataModul4_HASP_NET50.Width = 80
        '
        'colDataModul5_HASP_NET50
        '
        Me.colDataModul5_HASP_NET50.DataPropertyName = "DataModul5"
        Me.colDataModul5_HASP_NET50.HeaderText = "ProjectManager"
        Me.colDataModul5_HASP_NET50.Name = "colDataModul5_HASP_NET50"
        Me.colDataModul5_HASP_NET50.ReadOnly = True
        Me.colDataModul5_HASP_NET50.Width = 90
        '
        'colDataModul6_HASP_NET50
        '
        Me.colDataModul6_HASP_NET50.DataPropertyName = "DataModul6"
        Me.colDataModul6_HASP_NET50.HeaderText = "Comparativ"
        Me.colDataModul6_HASP_NET50.Name = "colDataModul6_HASP_NET50"
        Me.colDataModul6_HASP_NET50.ReadOnly = True
        Me.colDataModul6_HASP_NET50.Width = 75
        '
        'colDataModul7_HASP_NET50
        '
        Me.colDataModul7_HASP_NET50.DataPropertyName = "DataModul7"
        Me.colDataModul7_HASP_NET50.HeaderText = "DataModul7"
        Me.colDataModul7_HASP_NET50.Name = "colDataModul7_HASP_NET50"
        Me.colDataModul7_HASP_NET50.ReadOnly = True
        Me.colDataModul7_HASP_NET50.Visible = False
        '
        'colDataModul8_HASP_NET50
        '
        Me.colDataModul8_HASP_NET50.DataPropertyName = "DataModul8"
        Me.colDataModul8_HASP_NET50.HeaderText = "DataModul8"
        Me.colDataModul8_HASP_NET50.Name = "colDataModul8_HASP_NET50"
        Me.colDataModul8_HASP_NET50.ReadOnly = True
        Me.colDataModul8_HASP_NET50.Visible = False
        '
        'colDataModul9_HASP_NET50
        '
        Me.colDataModul9_HASP_NET50.DataPropertyName = "DataModul9"
        Me.colDataModul9_HASP_NET50.HeaderText = "DataModul9"
        Me.colDataModul9_HASP_NET50.Name = "colDataModul9_HASP_NET50"
        Me.colDataModul9_HASP_NET50.ReadOnly = True
        Me.colDataModul9_HASP_NET50.Visible = False
        '
        'colDataModul10_HASP_NET50
        '
        Me.colDataModul10_HASP_NET50.DataPropertyName = "DataModul10"
        Me.colDataModul10_HASP_NET50.HeaderText = "DataModul10"
        Me.colDataModul10_HASP_NET50.Name = "colDataModul10_HASP_NET50"
        Me.colDataModul10_HASP_NET50.ReadOnly = True
        Me.colDataModul10_HASP_NET50.Visible = False
        '
        'colIDcalcConectat_HASP_NET50
        '
        Me.colIDcalcConectat_HASP_NET50.DataPropertyName = "IDcalculatorConectat"
        Me.colIDcalcConectat_HASP_NET50.HeaderText = "ID Calculator Conectat"
        Me.colIDcalcConectat_HASP_NET50.Name = "colIDcalcConectat_HASP_NET50"
        Me.colIDcalcConectat_HASP_NET50.ReadOnly = True
        Me.colIDcalcConectat_HASP_NET50.Visible = False
        '
        'colNumeCalcConectat_HASP_NET50
        '
        Me.colNumeCalcConectat_HASP_NET50.DataPropertyName = "NumeCalculatorConectat"
        Me.colNumeCalcConectat_HASP_NET50.HeaderText = "Calculator/UserName"
        Me.colNumeCalcConectat_HASP_NET50.Name = "colNumeCalcConectat_HASP_NET50"
        Me.colNumeCalcConectat_HASP_NET50.ReadOnly = True
        Me.colNumeCalcConectat_HASP_NET50.Width = 105
        '
        'colDataOraLogin_HASP_NET50
        '
        Me.colDataOraLogin_HASP_NET50.DataPropertyName = "DataOraLogin"
        Me.colDataOraLogin_HASP_NET50.HeaderText = "Data/ora Login"
        Me.colDataOraLogin_HASP_NET50.Name = "colDataOraLogin_HASP_NET50"
        Me.colDataOraLogin_HASP_NET50.ReadOnly = True
        '
        'pagInitiala
        '
        Me.pagInitiala.BackColor = System.Drawing.Color.Silver
        Me.pagInitiala.Controls.Add(Me.lblActivareSucces)
        Me.pagInitiala.Controls.Add(Me.dgvLicente)
        Me.pagInitiala.Controls.Add(Me.lblMesajInformativ)
        Me.pagInitiala.Controls.Add(Me.Label19)
        Me.pagInitiala.Location = New System.Drawing.Point(4, 22)
        Me.pagInitiala.Name = "pagInitiala"
        Me.pagInitiala.Padding = New System.Windows.Forms.Padding(3)
        Me.pagInitiala.Size = New System.Drawing.Size(837, 449)
        Me.pagInitiala.TabIndex = 5
        Me.pagInitiala.Text = "Initiala"
        Me.pagInitiala.UseVisualStyleBackColor = True
        '
        'lblActivareSucces
        '
        Me.lblActivareSucces.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblActivareSucces.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblActivareSucces.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblActivareSucces.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ErrorProvider1.SetIconAlignment(Me.lblActivareSucces, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.lblActivareSucces.Image = CType(resources.GetObject("lblActivareSucces.Image"), System.Drawing.Image)
        Me.lblActivareSucces.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblActivareSucces.Location = New System.Drawing.Point(8, 6)
        Me.lblActivareSucces.Name = "lblActivareSucces"
        Me.lblActivareSucces.Size = New System.Drawing.Size(821, 46)
        Me.lblActivareSucces.TabIndex = 71
        Me.lblActivareSucces.Text = "Multumim ca ati activat programele InterSOFT"
        Me.lblActivareSucces.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblActivareSucces.Visible = False
        '
        'dgvLicente
        '
        Me.dgvLicente.AllowUserToAddRows = False
        Me.dgvLicente.AllowUserToDeleteRows = False
        Me.dgvLicente.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvLicente.BackgroundColor = System.Drawing.Color.Silver
        Me.dgvLicente.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 9.75!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvLicente.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvLicente.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvLicente.GridColor = System.Drawing.Color.Black
        Me.dgvLicente.Location = New System.Drawing.Point(11, 6)
        Me.dgvLicente.Name = "dgvLicente"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvLicente.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvLicente.RowHeadersVisible = False
        Me.dgvLicente.Size = New System.Drawing.Size(818, 265)
        Me.dgvLicente.TabIndex = 70
        '
        'lblMesajInformativ
        '
        Me.lblMesajInformativ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMesajInformativ.BackColor = System.Drawing.Color.Silver
        Me.lblMesajInformativ.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMesajInformativ.ForeColor = System.Drawing.Color.Blue
        Me.lblMesajInformativ.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMesajInformativ.Location = New System.Drawing.Point(193, 276)
        Me.lblMesajInformativ.Name = "lblMesajInformativ"
        Me.lblMesajInformativ.Size = New System.Drawing.Size(636, 39)
        Me.lblMesajInformativ.TabIndex = 61
        Me.lblMesajInformativ.Text = "Limitari versiune GRATUITA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Informatii cheie USB"
        Me.lblMesajInformativ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.BackColor = System.Drawing.Color.Silver
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label19.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label19.Location = New System.Drawing.Point(3, 323)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(830, 120)
        Me.Label19.TabIndex = 62
        Me.Label19.Text = resources.GetString("Label19.Text")
        '
        'pagActivareDezactivareTelOnline
        '
        Me.pagActivareDezactivareTelOnline.BackColor = System.Drawing.Color.Silver
        Me.pagActivareDezactivareTelOnline.Controls.Add(Me.rbtOffNet)
        Me.pagActivareDezactivareTelOnline.Controls.Add(Me.rbtOnNet)
        Me.pagActivareDezactivareTelOnline.Controls.Add(Me.rbtTel)
        Me.pagActivareDezactivareTelOnline.Controls.Add(Me.lblActivareDezactivare)
        Me.pagActivareDezactivareTelOnline.Controls.Add(Me.lblCortina)
        Me.pagActivareDezactivareTelOnline.Controls.Add(Me.tabTelOnline)
        Me.pagActivareDezactivareTelOnline.Location = New System.Drawing.Point(4, 22)
        Me.pagActivareDezactivareTelOnline.Name = "pagActivareDezactivareTelOnline"
        Me.pagActivareDezactivareTelOnline.Padding = New System.Windows.Forms.Padding(3)
        Me.pagActivareDezactivareTelOnline.Size = New System.Drawing.Size(837, 449)
        Me.pagActivareDezactivareTelOnline.TabIndex = 0
        Me.pagActivareDezactivareTelOnline.Text = "ActivareDezactivareTelOnline"
        Me.pagActivareDezactivareTelOnline.UseVisualStyleBackColor = True
        '
        'rbtOffNet
        '
        Me.rbtOffNet.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtOffNet.Checked = True
        Me.rbtOffNet.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtOffNet.ForeColor = System.Drawing.Color.Navy
        Me.rbtOffNet.Location = New System.Drawing.Point(14, 130)
        Me.rbtOffNet.Name = "rbtOffNet"
        Me.rbtOffNet.Size = New System.Drawing.Size(556, 22)
        Me.rbtOffNet.TabIndex = 70
        Me.rbtOffNet.TabStop = True
        Me.rbtOffNet.Text = "Calculatorul este  conectat la internet, activez off-line"
        Me.rbtOffNet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtOffNet.UseVisualStyleBackColor = True
        '
        'rbtOnNet
        '
        Me.rbtOnNet.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtOnNet.Checked = True
        Me.rbtOnNet.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtOnNet.ForeColor = System.Drawing.Color.Navy
        Me.rbtOnNet.Location = New System.Drawing.Point(107, 144)
        Me.rbtOnNet.Name = "rbtOnNet"
        Me.rbtOnNet.Size = New System.Drawing.Size(556, 22)
        Me.rbtOnNet.TabIndex = 3
        Me.rbtOnNet.TabStop = True
        Me.rbtOnNet.Text = "Calculatorul este  conectat la internet, activez on-line"
        Me.rbtOnNet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtOnNet.UseVisualStyleBackColor = True
        '
        'rbtTel
        '
        Me.rbtTel.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtTel.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtTel.ForeColor = System.Drawing.Color.Navy
        Me.rbtTel.Location = New System.Drawing.Point(94, 116)
        Me.rbtTel.Name = "rbtTel"
        Me.rbtTel.Size = New System.Drawing.Size(569, 22)
        Me.rbtTel.TabIndex = 2
        Me.rbtTel.Text = "Calculatorul nu este conectat la internet, activez prin telefon"
        Me.rbtTel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtTel.UseVisualStyleBackColor = True
        '
        'lblActivareDezactivare
        '
        Me.lblActivareDezactivare.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblActivareDezactivare.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblActivareDezactivare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblActivareDezactivare.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblActivareDezactivare.Image = CType(resources.GetObject("lblActivareDezactivare.Image"), System.Drawing.Image)
        Me.lblActivareDezactivare.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblActivareDezactivare.Location = New System.Drawing.Point(8, 6)
        Me.lblActivareDezactivare.Name = "lblActivareDezactivare"
        Me.lblActivareDezactivare.Size = New System.Drawing.Size(821, 91)
        Me.lblActivareDezactivare.TabIndex = 57
        Me.lblActivareDezactivare.Text = "         - Pentru a putea lucra cu aplicatiile din pachetul GarneTo Deviz Profesiona" & _
            "l  acestea trebuiesc activate. Activarea poate fi facuta prin telefon sau on-lin" & _
            "e prin internet.   "
        Me.lblActivareDezactivare.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCortina
        '
        Me.lblCortina.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCortina.Location = New System.Drawing.Point(8, 169)
        Me.lblCortina.Name = "lblCortina"
        Me.lblCortina.Size = New System.Drawing.Size(815, 5)
        Me.lblCortina.TabIndex = 69
        '
        'tabTelOnline
        '
        Me.tabTelOnline.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabTelOnline.Controls.Add(Me.pagTel)
        Me.tabTelOnline.Controls.Add(Me.pagOnline)
        Me.tabTelOnline.Controls.Add(Me.pagOffline)
        Me.tabTelOnline.Location = New System.Drawing.Point(8, 172)
        Me.tabTelOnline.Name = "tabTelOnline"
        Me.tabTelOnline.SelectedIndex = 0
        Me.tabTelOnline.Size = New System.Drawing.Size(821, 271)
        Me.tabTelOnline.TabIndex = 68
        '
        'pagTel
        '
        Me.pagTel.BackColor = System.Drawing.Color.Silver
        Me.pagTel.Controls.Add(Me.Label4)
        Me.pagTel.Controls.Add(Me.txtCheieLocala)
        Me.pagTel.Controls.Add(Me.txtCheieActivare)
        Me.pagTel.Controls.Add(Me.Label5)
        Me.pagTel.Location = New System.Drawing.Point(4, 22)
        Me.pagTel.Name = "pagTel"
        Me.pagTel.Padding = New System.Windows.Forms.Padding(3)
        Me.pagTel.Size = New System.Drawing.Size(813, 245)
        Me.pagTel.TabIndex = 0
        Me.pagTel.Text = "Tel"
        Me.pagTel.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(55, 85)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(151, 29)
        Me.Label4.TabIndex = 60
        Me.Label4.Text = "Cheie locala :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCheieLocala
        '
        Me.txtCheieLocala.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCheieLocala.BackColor = System.Drawing.Color.White
        Me.txtCheieLocala.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCheieLocala.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheieLocala.ForeColor = System.Drawing.Color.Blue
        Me.txtCheieLocala.Location = New System.Drawing.Point(207, 83)
        Me.txtCheieLocala.Name = "txtCheieLocala"
        Me.txtCheieLocala.ReadOnly = True
        Me.txtCheieLocala.Size = New System.Drawing.Size(529, 26)
        Me.txtCheieLocala.TabIndex = 59
        Me.txtCheieLocala.TabStop = False
        Me.txtCheieLocala.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCheieActivare
        '
        Me.txtCheieActivare.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCheieActivare.BackColor = System.Drawing.Color.White
        Me.txtCheieActivare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCheieActivare.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheieActivare.ForeColor = System.Drawing.Color.Red
        Me.txtCheieActivare.Location = New System.Drawing.Point(207, 125)
        Me.txtCheieActivare.MaxLength = 100
        Me.txtCheieActivare.Name = "txtCheieActivare"
        Me.txtCheieActivare.Size = New System.Drawing.Size(529, 26)
        Me.txtCheieActivare.TabIndex = 58
        Me.txtCheieActivare.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(58, 127)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(148, 29)
        Me.Label5.TabIndex = 61
        Me.Label5.Text = "Cheie activare :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pagOnline
        '
        Me.pagOnline.BackColor = System.Drawing.Color.Silver
        Me.pagOnline.Controls.Add(Me.WebActivareOnline)
        Me.pagOnline.Controls.Add(Me.btnCreareCont)
        Me.pagOnline.Controls.Add(Me.lblCreareCont)
        Me.pagOnline.Controls.Add(Me.Label33)
        Me.pagOnline.Controls.Add(Me.btnSendEmail)
        Me.pagOnline.Location = New System.Drawing.Point(4, 22)
        Me.pagOnline.Name = "pagOnline"
        Me.pagOnline.Padding = New System.Windows.Forms.Padding(3)
        Me.pagOnline.Size = New System.Drawing.Size(813, 245)
        Me.pagOnline.TabIndex = 1
        Me.pagOnline.Text = "Online"
        Me.pagOnline.UseVisualStyleBackColor = True
        '
        'WebActivareOnline
        '
        Me.WebActivareOnline.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebActivareOnline.Location = New System.Drawing.Point(50, 6)
        Me.WebActivareOnline.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebActivareOnline.Name = "WebActivareOnline"
        Me.WebActivareOnline.ScrollBarsEnabled = False
        Me.WebActivareOnline.Size = New System.Drawing.Size(683, 178)
        Me.WebActivareOnline.TabIndex = 70
        '
        'btnCreareCont
        '
        Me.btnCreareCont.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCreareCont.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreareCont.Location = New System.Drawing.Point(523, 188)
        Me.btnCreareCont.Name = "btnCreareCont"
        Me.btnCreareCont.Size = New System.Drawing.Size(156, 26)
        Me.btnCreareCont.TabIndex = 69
        Me.btnCreareCont.Text = "Creare cont acces"
        Me.btnCreareCont.UseVisualStyleBackColor = True
        '
        'lblCreareCont
        '
        Me.lblCreareCont.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCreareCont.BackColor = System.Drawing.Color.Transparent
        Me.lblCreareCont.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCreareCont.Location = New System.Drawing.Point(29, 192)
        Me.lblCreareCont.Name = "lblCreareCont"
        Me.lblCreareCont.Size = New System.Drawing.Size(491, 20)
        Me.lblCreareCont.TabIndex = 68
        Me.lblCreareCont.Text = "Nu sunt inscris, doresc sa ma inscriu acum "
        Me.lblCreareCont.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label33
        '
        Me.Label33.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label33.Location = New System.Drawing.Point(47, 220)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(473, 20)
        Me.Label33.TabIndex = 67
        Me.Label33.Text = "Daca ati uitat Parola apasati butonul de alaturi"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnSendEmail
        '
        Me.btnSendEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSendEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSendEmail.Location = New System.Drawing.Point(523, 216)
        Me.btnSendEmail.Name = "btnSendEmail"
        Me.btnSendEmail.Size = New System.Drawing.Size(156, 26)
        Me.btnSendEmail.TabIndex = 64
        Me.btnSendEmail.Text = "Am uitat Parola"
        Me.btnSendEmail.UseVisualStyleBackColor = True
        '
        'pagOffline
        '
        Me.pagOffline.Controls.Add(Me.btnIncarcaFisierCheieActivare)
        Me.pagOffline.Controls.Add(Me.btnGenerareFisierCheieLocala)
        Me.pagOffline.Controls.Add(Me.Label10)
        Me.pagOffline.Controls.Add(Me.txtFisierCheieLocala)
        Me.pagOffline.Controls.Add(Me.txtFisierCheieActivare)
        Me.pagOffline.Controls.Add(Me.Label11)
        Me.pagOffline.Location = New System.Drawing.Point(4, 22)
        Me.pagOffline.Name = "pagOffline"
        Me.pagOffline.Size = New System.Drawing.Size(813, 245)
        Me.pagOffline.TabIndex = 2
        Me.pagOffline.Text = "Offline"
        Me.pagOffline.UseVisualStyleBackColor = True
        '
        'btnIncarcaFisierCheieActivare
        '
        Me.btnIncarcaFisierCheieActivare.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIncarcaFisierCheieActivare.Location = New System.Drawing.Point(713, 142)
        Me.btnIncarcaFisierCheieActivare.Name = "btnIncarcaFisierCheieActivare"
        Me.btnIncarcaFisierCheieActivare.Size = New System.Drawing.Size(75, 23)
        Me.btnIncarcaFisierCheieActivare.TabIndex = 67
        Me.btnIncarcaFisierCheieActivare.Text = "Incarca"
        Me.btnIncarcaFisierCheieActivare.UseVisualStyleBackColor = True
        '
        'btnGenerareFisierCheieLocala
        '
        Me.btnGenerareFisierCheieLocala.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGenerareFisierCheieLocala.Location = New System.Drawing.Point(713, 100)
        Me.btnGenerareFisierCheieLocala.Name = "btnGenerareFisierCheieLocala"
        Me.btnGenerareFisierCheieLocala.Size = New System.Drawing.Size(75, 23)
        Me.btnGenerareFisierCheieLocala.TabIndex = 66
        Me.btnGenerareFisierCheieLocala.Text = "Generare"
        Me.btnGenerareFisierCheieLocala.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(24, 102)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(174, 29)
        Me.Label10.TabIndex = 64
        Me.Label10.Text = "Fisier cheie locala :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFisierCheieLocala
        '
        Me.txtFisierCheieLocala.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFisierCheieLocala.BackColor = System.Drawing.Color.White
        Me.txtFisierCheieLocala.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFisierCheieLocala.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFisierCheieLocala.ForeColor = System.Drawing.Color.Blue
        Me.txtFisierCheieLocala.Location = New System.Drawing.Point(199, 100)
        Me.txtFisierCheieLocala.Name = "txtFisierCheieLocala"
        Me.txtFisierCheieLocala.ReadOnly = True
        Me.txtFisierCheieLocala.Size = New System.Drawing.Size(499, 22)
        Me.txtFisierCheieLocala.TabIndex = 63
        Me.txtFisierCheieLocala.TabStop = False
        Me.txtFisierCheieLocala.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFisierCheieActivare
        '
        Me.txtFisierCheieActivare.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFisierCheieActivare.BackColor = System.Drawing.Color.White
        Me.txtFisierCheieActivare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFisierCheieActivare.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFisierCheieActivare.ForeColor = System.Drawing.Color.Red
        Me.txtFisierCheieActivare.Location = New System.Drawing.Point(199, 142)
        Me.txtFisierCheieActivare.MaxLength = 100
        Me.txtFisierCheieActivare.Name = "txtFisierCheieActivare"
        Me.txtFisierCheieActivare.ReadOnly = True
        Me.txtFisierCheieActivare.Size = New System.Drawing.Size(499, 22)
        Me.txtFisierCheieActivare.TabIndex = 62
        Me.txtFisierCheieActivare.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.Location = New System.Drawing.Point(10, 144)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(188, 29)
        Me.Label11.TabIndex = 65
        Me.Label11.Text = "Fisier cheie activare :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFirma
        '
        Me.txtFirma.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtFirma.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFirma.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtFirma.Location = New System.Drawing.Point(473, 11)
        Me.txtFirma.Name = "txtFirma"
        Me.txtFirma.Size = New System.Drawing.Size(0, 23)
        Me.txtFirma.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblVersiuneBanner)
        Me.Panel2.Controls.Add(Me.picSigla)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(845, 139)
        Me.Panel2.TabIndex = 3
        '
        'lblVersiuneBanner
        '
        Me.lblVersiuneBanner.BackColor = System.Drawing.Color.White
        Me.lblVersiuneBanner.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersiuneBanner.ForeColor = System.Drawing.Color.Blue
        Me.lblVersiuneBanner.Location = New System.Drawing.Point(535, 108)
        Me.lblVersiuneBanner.Name = "lblVersiuneBanner"
        Me.lblVersiuneBanner.Size = New System.Drawing.Size(210, 21)
        Me.lblVersiuneBanner.TabIndex = 1
        Me.lblVersiuneBanner.Text = "Versiunea"
        '
        'picSigla
        '
        Me.picSigla.BackColor = System.Drawing.SystemColors.Control
        Me.picSigla.BackgroundImage = My.Resources.Resources.General_banner_activare1
        Me.picSigla.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picSigla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picSigla.Location = New System.Drawing.Point(0, 0)
        Me.picSigla.Name = "picSigla"
        Me.picSigla.Size = New System.Drawing.Size(845, 139)
        Me.picSigla.TabIndex = 0
        Me.picSigla.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txtFirma)
        Me.Panel3.Controls.Add(Me.lblReleased)
        Me.Panel3.Controls.Add(Me.btnCancel)
        Me.Panel3.Controls.Add(Me.btnBack)
        Me.Panel3.Controls.Add(Me.btnNext)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 614)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(845, 43)
        Me.Panel3.TabIndex = 4
        '
        'lblReleased
        '
        Me.lblReleased.BackColor = System.Drawing.Color.Silver
        Me.lblReleased.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReleased.ForeColor = System.Drawing.Color.Gray
        Me.lblReleased.Location = New System.Drawing.Point(10, 15)
        Me.lblReleased.Name = "lblReleased"
        Me.lblReleased.Size = New System.Drawing.Size(241, 19)
        Me.lblReleased.TabIndex = 68
        Me.lblReleased.Text = "077600001"
        Me.lblReleased.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(759, 10)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 24)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnBack.Location = New System.Drawing.Point(580, 10)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(75, 24)
        Me.btnBack.TabIndex = 1
        Me.btnBack.TabStop = False
        Me.btnBack.Text = "< Back"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnNext.Location = New System.Drawing.Point(661, 10)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(92, 24)
        Me.btnNext.TabIndex = 13
        Me.btnNext.Text = "Next >"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.Silver
        Me.TabPage5.Controls.Add(Me.Label6)
        Me.TabPage5.Controls.Add(Me.RadioButton3)
        Me.TabPage5.Controls.Add(Me.RadioButton4)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(624, 172)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "TabPage1"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(18, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(587, 30)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "         Pentru a putea lucra cu aplicatia WinDoc Deviz aceasta trebuie inregistra" & _
            "ta." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "         Inregistrarea poate fi facuta prin telefon sa" & _
            "u on-line prin internet. "
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RadioButton3.Location = New System.Drawing.Point(142, 119)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(397, 18)
        Me.RadioButton3.TabIndex = 3
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Inregistrez on-line ( calculatorul este  conectat la internet )"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RadioButton4.Location = New System.Drawing.Point(142, 95)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(170, 18)
        Me.RadioButton4.TabIndex = 2
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "Inregistrez prin telefon"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.Silver
        Me.TabPage6.Controls.Add(Me.Label7)
        Me.TabPage6.Controls.Add(Me.Label8)
        Me.TabPage6.Controls.Add(Me.Label9)
        Me.TabPage6.Controls.Add(Me.TextBox3)
        Me.TabPage6.Controls.Add(Me.TextBox4)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(624, 172)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "TabPage2"
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(92, 114)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(143, 20)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "cheie furnizor"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(92, 87)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(143, 20)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "cheie locala"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(29, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(587, 50)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "         Pentru a inregistra aplicatia prin telefon comunicati operatorilor " & _
            "GarneTo cheia locala inscrisa in caseta de mai jos la telefonul: 0200 00.00.00 "
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.Location = New System.Drawing.Point(241, 113)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(225, 20)
        Me.TextBox3.TabIndex = 3
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.Location = New System.Drawing.Point(241, 87)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(225, 20)
        Me.TextBox4.TabIndex = 2
        '
        'TabPage7
        '
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(624, 172)
        Me.TabPage7.TabIndex = 2
        Me.TabPage7.Text = "TabPage3"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(624, 172)
        Me.TabPage8.TabIndex = 3
        Me.TabPage8.Text = "TabPage4"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label21.Location = New System.Drawing.Point(18, 33)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(587, 30)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "Diverse instructiuni"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label22.Location = New System.Drawing.Point(18, 33)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(587, 30)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "Diverse instructiuni"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'timAsteptRaspunsOperator
        '
        Me.timAsteptRaspunsOperator.Interval = 60000
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'imgISCM
        '
        Me.imgISCM.ImageStream = CType(resources.GetObject("imgISCM.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgISCM.TransparentColor = System.Drawing.Color.Transparent
        Me.imgISCM.Images.SetKeyName(0, "vazut.bmp")
        Me.imgISCM.Images.SetKeyName(1, "wdd.ico")
        Me.imgISCM.Images.SetKeyName(2, "CE_FULL.ico")
        Me.imgISCM.Images.SetKeyName(3, "iconita.ico")
        Me.imgISCM.Images.SetKeyName(4, "AM.png")
        Me.imgISCM.Images.SetKeyName(5, "vazut.bmp")
        Me.imgISCM.Images.SetKeyName(6, "vazut.bmp")
        Me.imgISCM.Images.SetKeyName(7, "AM.ico")
        Me.imgISCM.Images.SetKeyName(8, "AM.ico")
        Me.imgISCM.Images.SetKeyName(9, "AM.ico")
        Me.imgISCM.Images.SetKeyName(10, "AM.ico")
        Me.imgISCM.Images.SetKeyName(11, "IcoAM.ico")
        Me.imgISCM.Images.SetKeyName(12, "IcoEst.ico")
        Me.imgISCM.Images.SetKeyName(13, "IcoCn.ico")
        Me.imgISCM.Images.SetKeyName(14, "IcoDG.ico")
        Me.imgISCM.Images.SetKeyName(15, "Grafic.png")
        Me.imgISCM.Images.SetKeyName(16, "Comparativ.gif")
        Me.imgISCM.Images.SetKeyName(17, "ReINI.png")
        '
        'DsLicentaServer1
        '
        Me.DsLicentaServer1.DataSetName = "dsLicentaServer"
        Me.DsLicentaServer1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ofdFisierCheieActivare
        '
        Me.ofdFisierCheieActivare.FileName = "OpenFileDialog1"
        '
        'frmFormatareCheckBox
        '
        Me.AcceptButton = Me.btnNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(845, 657)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFormatareCheckBox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inregistrarea programelor InterSOFT"
        Me.Panel1.ResumeLayout(False)
        Me.tabRegister.ResumeLayout(False)
        Me.pagCalculatoare.ResumeLayout(False)
        Me.grbCalculatoare.ResumeLayout(False)
        Me.grbCalculatoare.PerformLayout()
        Me.pagExpirareLicenta.ResumeLayout(False)
        Me.pagLicentaPeServer.ResumeLayout(False)
        CType(Me.dgvLicentaNET50, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pagInitiala.ResumeLayout(False)
        CType(Me.dgvLicente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pagActivareDezactivareTelOnline.ResumeLayout(False)
        Me.tabTelOnline.ResumeLayout(False)
        Me.pagTel.ResumeLayout(False)
        Me.pagTel.PerformLayout()
        Me.pagOnline.ResumeLayout(False)
        Me.pagOffline.ResumeLayout(False)
        Me.pagOffline.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.picSigla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsLicentaServer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


#End Region

End Class
