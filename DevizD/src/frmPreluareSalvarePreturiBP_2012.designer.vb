<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreluareSalvarePreturiBP_2012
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPreluareSalvarePreturiBP_2012))
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.errprv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tcTransferPreturi = New System.Windows.Forms.TabControl()
        Me.tpEfectuareTransfer = New System.Windows.Forms.TabPage()
        Me.DataGridView1 = New GarneTo.Utilitare.DataGridViewExport()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DsListaPreturi1 = New GarneTo.Utilitare.dsListaPreturi()
        Me.lblTransfer = New System.Windows.Forms.Label()
        Me.MultiProgressBar1 = New GarneTo.DataSourceComponents.MultiProgressBar()
        Me.tpSelectareDevize = New System.Windows.Forms.TabPage()
        Me.grbCriteriuPretDuplicat = New System.Windows.Forms.GroupBox()
        Me.rbtPretMinim = New System.Windows.Forms.RadioButton()
        Me.rbtPretActualSetat = New System.Windows.Forms.RadioButton()
        Me.rbtPretMaxim = New System.Windows.Forms.RadioButton()
        Me.rbtPretulActual = New System.Windows.Forms.RadioButton()
        Me.rbtIntreabaPret = New System.Windows.Forms.RadioButton()
        Me.grbCriteriuIdentificare = New System.Windows.Forms.GroupBox()
        Me.rbtIdentificareSimbUM = New System.Windows.Forms.RadioButton()
        Me.rbIdentificareSimbDenUM = New System.Windows.Forms.RadioButton()
        Me.rbIdentificareSimbol = New System.Windows.Forms.RadioButton()
        Me.grbSelectatiBP = New System.Windows.Forms.GroupBox()
        Me.trvInvestitii = New GarneTo.DataSourceComponents.Investitii_DataSourceTreeview()
        Me.cmsActiune = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAddBPNou = New System.Windows.Forms.ToolStripMenuItem()
        Me.grbCeSalvam_UndePreluam = New System.Windows.Forms.GroupBox()
        Me.rbtResurseleSelectate = New System.Windows.Forms.RadioButton()
        Me.rbtToateResursele = New System.Windows.Forms.RadioButton()
        Me.lblTitlu = New System.Windows.Forms.Label()
        Me.bgwTransfer = New System.ComponentModel.BackgroundWorker()
        Me.Panel1.SuspendLayout()
        CType(Me.errprv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcTransferPreturi.SuspendLayout()
        Me.tpEfectuareTransfer.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsListaPreturi1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpSelectareDevize.SuspendLayout()
        Me.grbCriteriuPretDuplicat.SuspendLayout()
        Me.grbCriteriuIdentificare.SuspendLayout()
        Me.grbSelectatiBP.SuspendLayout()
        Me.cmsActiune.SuspendLayout()
        Me.grbCeSalvam_UndePreluam.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Enabled = False
        Me.btnOK.Location = New System.Drawing.Point(590, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "Realizeaza"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(667, 6)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(62, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Anuleaza"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 384)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(736, 34)
        Me.Panel1.TabIndex = 6
        '
        'errprv
        '
        Me.errprv.ContainerControl = Me
        '
        'tcTransferPreturi
        '
        Me.tcTransferPreturi.Controls.Add(Me.tpEfectuareTransfer)
        Me.tcTransferPreturi.Controls.Add(Me.tpSelectareDevize)
        Me.tcTransferPreturi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.errprv.SetIconAlignment(Me.tcTransferPreturi, System.Windows.Forms.ErrorIconAlignment.TopLeft)
        Me.tcTransferPreturi.Location = New System.Drawing.Point(0, 21)
        Me.tcTransferPreturi.Name = "tcTransferPreturi"
        Me.tcTransferPreturi.RightToLeftLayout = True
        Me.tcTransferPreturi.SelectedIndex = 0
        Me.tcTransferPreturi.Size = New System.Drawing.Size(736, 363)
        Me.tcTransferPreturi.TabIndex = 0
        '
        'tpEfectuareTransfer
        '
        Me.tpEfectuareTransfer.BackColor = System.Drawing.Color.Violet
        Me.tpEfectuareTransfer.Controls.Add(Me.DataGridView1)
        Me.tpEfectuareTransfer.Controls.Add(Me.lblTransfer)
        Me.tpEfectuareTransfer.Controls.Add(Me.MultiProgressBar1)
        Me.tpEfectuareTransfer.Location = New System.Drawing.Point(4, 22)
        Me.tpEfectuareTransfer.Name = "tpEfectuareTransfer"
        Me.tpEfectuareTransfer.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEfectuareTransfer.Size = New System.Drawing.Size(728, 337)
        Me.tpEfectuareTransfer.TabIndex = 7
        Me.tpEfectuareTransfer.Text = "Transfer"
        Me.tpEfectuareTransfer.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AfiseazaButonExport = True
        Me.DataGridView1.AfiseazaButonExportPermanent = False
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.AutoGerenareColoane = False
        Me.DataGridView1.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7})
        Me.DataGridView1.DataMember = "PropagarePretResursa"
        Me.DataGridView1.DataSource = Me.DsListaPreturi1
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 59)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.PermiteEditareaMultipla = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(722, 242)
        Me.DataGridView1.TabIndex = 28
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "codDeviz"
        Me.DataGridViewTextBoxColumn1.HeaderText = "codDeviz"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Tip"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Tip"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Simbol"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Simbol"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Denumire"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Denumire"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "UM"
        Me.DataGridViewTextBoxColumn4.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 40
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Pret"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Pret"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Moneda"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Moneda"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 50
        '
        'DsListaPreturi1
        '
        Me.DsListaPreturi1.DataSetName = "dsListaPreturi"
        Me.DsListaPreturi1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblTransfer
        '
        Me.lblTransfer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTransfer.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTransfer.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblTransfer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransfer.Location = New System.Drawing.Point(3, 3)
        Me.lblTransfer.Name = "lblTransfer"
        Me.lblTransfer.Size = New System.Drawing.Size(722, 56)
        Me.lblTransfer.TabIndex = 26
        Me.lblTransfer.Text = "       Transfer in curs..."
        Me.lblTransfer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MultiProgressBar1
        '
        Me.MultiProgressBar1.dataSource = Nothing
        Me.MultiProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MultiProgressBar1.Location = New System.Drawing.Point(3, 301)
        Me.MultiProgressBar1.Name = "MultiProgressBar1"
        Me.MultiProgressBar1.Size = New System.Drawing.Size(722, 33)
        Me.MultiProgressBar1.TabIndex = 27
        '
        'tpSelectareDevize
        '
        Me.tpSelectareDevize.BackColor = System.Drawing.Color.Turquoise
        Me.tpSelectareDevize.Controls.Add(Me.grbCriteriuPretDuplicat)
        Me.tpSelectareDevize.Controls.Add(Me.grbCriteriuIdentificare)
        Me.tpSelectareDevize.Controls.Add(Me.grbSelectatiBP)
        Me.tpSelectareDevize.Controls.Add(Me.grbCeSalvam_UndePreluam)
        Me.tpSelectareDevize.Location = New System.Drawing.Point(4, 22)
        Me.tpSelectareDevize.Name = "tpSelectareDevize"
        Me.tpSelectareDevize.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSelectareDevize.Size = New System.Drawing.Size(728, 337)
        Me.tpSelectareDevize.TabIndex = 2
        Me.tpSelectareDevize.Text = "sel Dev"
        Me.tpSelectareDevize.UseVisualStyleBackColor = True
        '
        'grbCriteriuPretDuplicat
        '
        Me.grbCriteriuPretDuplicat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbCriteriuPretDuplicat.Controls.Add(Me.rbtPretMinim)
        Me.grbCriteriuPretDuplicat.Controls.Add(Me.rbtPretActualSetat)
        Me.grbCriteriuPretDuplicat.Controls.Add(Me.rbtPretMaxim)
        Me.grbCriteriuPretDuplicat.Controls.Add(Me.rbtPretulActual)
        Me.grbCriteriuPretDuplicat.Controls.Add(Me.rbtIntreabaPret)
        Me.grbCriteriuPretDuplicat.Location = New System.Drawing.Point(549, 6)
        Me.grbCriteriuPretDuplicat.Name = "grbCriteriuPretDuplicat"
        Me.grbCriteriuPretDuplicat.Size = New System.Drawing.Size(169, 325)
        Me.grbCriteriuPretDuplicat.TabIndex = 30
        Me.grbCriteriuPretDuplicat.TabStop = False
        Me.grbCriteriuPretDuplicat.Text = "Pentru preturi duplicate - Ce pret alegem?"
        '
        'rbtPretMinim
        '
        Me.rbtPretMinim.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtPretMinim.Location = New System.Drawing.Point(4, 172)
        Me.rbtPretMinim.Name = "rbtPretMinim"
        Me.rbtPretMinim.Size = New System.Drawing.Size(163, 34)
        Me.rbtPretMinim.TabIndex = 7
        Me.rbtPretMinim.Text = "Pretul minim (cel mai mic dintre preturi)"
        Me.rbtPretMinim.UseVisualStyleBackColor = True
        '
        'rbtPretActualSetat
        '
        Me.rbtPretActualSetat.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtPretActualSetat.Location = New System.Drawing.Point(4, 43)
        Me.rbtPretActualSetat.Name = "rbtPretActualSetat"
        Me.rbtPretActualSetat.Size = New System.Drawing.Size(163, 51)
        Me.rbtPretActualSetat.TabIndex = 2
        Me.rbtPretActualSetat.Text = "Pretul cel mai recent setat (data setarii cea mai recenta)"
        Me.rbtPretActualSetat.UseVisualStyleBackColor = True
        '
        'rbtPretMaxim
        '
        Me.rbtPretMaxim.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtPretMaxim.Location = New System.Drawing.Point(4, 132)
        Me.rbtPretMaxim.Name = "rbtPretMaxim"
        Me.rbtPretMaxim.Size = New System.Drawing.Size(163, 34)
        Me.rbtPretMaxim.TabIndex = 4
        Me.rbtPretMaxim.Text = "Pretul maxim (cel mai mare dintre preturi)"
        Me.rbtPretMaxim.UseVisualStyleBackColor = True
        '
        'rbtPretulActual
        '
        Me.rbtPretulActual.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtPretulActual.Location = New System.Drawing.Point(4, 90)
        Me.rbtPretulActual.Name = "rbtPretulActual"
        Me.rbtPretulActual.Size = New System.Drawing.Size(163, 36)
        Me.rbtPretulActual.TabIndex = 3
        Me.rbtPretulActual.Text = "Pretul cel mai actual (data pretului cea mai actuala)"
        Me.rbtPretulActual.UseVisualStyleBackColor = True
        '
        'rbtIntreabaPret
        '
        Me.rbtIntreabaPret.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtIntreabaPret.Location = New System.Drawing.Point(4, 212)
        Me.rbtIntreabaPret.Name = "rbtIntreabaPret"
        Me.rbtIntreabaPret.Size = New System.Drawing.Size(163, 39)
        Me.rbtIntreabaPret.TabIndex = 6
        Me.rbtIntreabaPret.Text = "Doresc sa fiu consultat la fiecare pret duplicat"
        Me.rbtIntreabaPret.UseVisualStyleBackColor = True
        '
        'grbCriteriuIdentificare
        '
        Me.grbCriteriuIdentificare.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbCriteriuIdentificare.Controls.Add(Me.rbtIdentificareSimbUM)
        Me.grbCriteriuIdentificare.Controls.Add(Me.rbIdentificareSimbDenUM)
        Me.grbCriteriuIdentificare.Controls.Add(Me.rbIdentificareSimbol)
        Me.grbCriteriuIdentificare.Location = New System.Drawing.Point(237, 6)
        Me.grbCriteriuIdentificare.Name = "grbCriteriuIdentificare"
        Me.grbCriteriuIdentificare.Size = New System.Drawing.Size(151, 325)
        Me.grbCriteriuIdentificare.TabIndex = 29
        Me.grbCriteriuIdentificare.TabStop = False
        Me.grbCriteriuIdentificare.Text = "Criteriu identificare resurse"
        '
        'rbtIdentificareSimbUM
        '
        Me.rbtIdentificareSimbUM.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtIdentificareSimbUM.AutoSize = True
        Me.rbtIdentificareSimbUM.Location = New System.Drawing.Point(11, 100)
        Me.rbtIdentificareSimbUM.Name = "rbtIdentificareSimbUM"
        Me.rbtIdentificareSimbUM.Size = New System.Drawing.Size(79, 17)
        Me.rbtIdentificareSimbUM.TabIndex = 4
        Me.rbtIdentificareSimbUM.Text = "Simbol, UM"
        Me.rbtIdentificareSimbUM.UseVisualStyleBackColor = True
        '
        'rbIdentificareSimbDenUM
        '
        Me.rbIdentificareSimbDenUM.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbIdentificareSimbDenUM.Checked = True
        Me.rbIdentificareSimbDenUM.Location = New System.Drawing.Point(11, 49)
        Me.rbIdentificareSimbDenUM.Name = "rbIdentificareSimbDenUM"
        Me.rbIdentificareSimbDenUM.Size = New System.Drawing.Size(130, 39)
        Me.rbIdentificareSimbDenUM.TabIndex = 2
        Me.rbIdentificareSimbDenUM.TabStop = True
        Me.rbIdentificareSimbDenUM.Text = "Simbol, Denumire, UM (Recomandat)"
        Me.rbIdentificareSimbDenUM.UseVisualStyleBackColor = True
        '
        'rbIdentificareSimbol
        '
        Me.rbIdentificareSimbol.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbIdentificareSimbol.AutoSize = True
        Me.rbIdentificareSimbol.Location = New System.Drawing.Point(11, 141)
        Me.rbIdentificareSimbol.Name = "rbIdentificareSimbol"
        Me.rbIdentificareSimbol.Size = New System.Drawing.Size(56, 17)
        Me.rbIdentificareSimbol.TabIndex = 3
        Me.rbIdentificareSimbol.Text = "Simbol"
        Me.rbIdentificareSimbol.UseVisualStyleBackColor = True
        '
        'grbSelectatiBP
        '
        Me.grbSelectatiBP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbSelectatiBP.Controls.Add(Me.trvInvestitii)
        Me.grbSelectatiBP.Location = New System.Drawing.Point(6, 6)
        Me.grbSelectatiBP.Name = "grbSelectatiBP"
        Me.grbSelectatiBP.Size = New System.Drawing.Size(226, 325)
        Me.grbSelectatiBP.TabIndex = 27
        Me.grbSelectatiBP.TabStop = False
        Me.grbSelectatiBP.Text = "Selectati BP/Investitia"
        '
        'trvInvestitii
        '
        Me.trvInvestitii.AfiseazaPozitieConcatenat = False
        Me.trvInvestitii.AfiseazaPozitieInParinte = False
        Me.trvInvestitii.AfiseazaSimbol = False
        Me.trvInvestitii.AfiseazaWBS = False
        Me.trvInvestitii.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trvInvestitii.AutoCheckFii = True
        Me.trvInvestitii.BackColor = System.Drawing.SystemColors.Control
        Me.trvInvestitii.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.trvInvestitii.CheckBoxes = True
        Me.trvInvestitii.codParinteTop = CType(0, Long)
        Me.trvInvestitii.ContextMenuStrip = Me.cmsActiune
        Me.trvInvestitii.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.trvInvestitii.ImageIndex = 0
        Me.trvInvestitii.IncarcareTreeComplet = True
        Me.trvInvestitii.Indent = 20
        Me.trvInvestitii.ItemHeight = 25
        Me.trvInvestitii.Location = New System.Drawing.Point(7, 34)
        Me.trvInvestitii.Name = "trvInvestitii"
        Me.trvInvestitii.NiveluriAscunse = ""
        Me.trvInvestitii.OrdonareNoduriInParinte = Nothing
        Me.trvInvestitii.PierdeSelectiaLaClick = False
        Me.trvInvestitii.SelectedDataSourceNode = Nothing
        Me.trvInvestitii.SelectedImageIndex = 0
        Me.trvInvestitii.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvInvestitii.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvInvestitii.SelectedNodeKeepsNodeIcon = False
        Me.trvInvestitii.SelectNodeAfterEdit = True
        Me.trvInvestitii.SelectNodeOnMouseDown = False
        Me.trvInvestitii.Size = New System.Drawing.Size(211, 285)
        Me.trvInvestitii.TabIndex = 6
        '
        'cmsActiune
        '
        Me.cmsActiune.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAddBPNou})
        Me.cmsActiune.Name = "cmsActiune"
        Me.cmsActiune.Size = New System.Drawing.Size(223, 26)
        '
        'tsmiAddBPNou
        '
        Me.tsmiAddBPNou.Name = "tsmiAddBPNou"
        Me.tsmiAddBPNou.Size = New System.Drawing.Size(222, 22)
        Me.tsmiAddBPNou.Text = "Adaugare baza de pret noua"
        '
        'grbCeSalvam_UndePreluam
        '
        Me.grbCeSalvam_UndePreluam.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbCeSalvam_UndePreluam.Controls.Add(Me.rbtResurseleSelectate)
        Me.grbCeSalvam_UndePreluam.Controls.Add(Me.rbtToateResursele)
        Me.grbCeSalvam_UndePreluam.Location = New System.Drawing.Point(393, 6)
        Me.grbCeSalvam_UndePreluam.Name = "grbCeSalvam_UndePreluam"
        Me.grbCeSalvam_UndePreluam.Size = New System.Drawing.Size(151, 325)
        Me.grbCeSalvam_UndePreluam.TabIndex = 28
        Me.grbCeSalvam_UndePreluam.TabStop = False
        Me.grbCeSalvam_UndePreluam.Text = "CeSalvam? UndePreluam?"
        '
        'rbtResurseleSelectate
        '
        Me.rbtResurseleSelectate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtResurseleSelectate.AutoSize = True
        Me.rbtResurseleSelectate.Location = New System.Drawing.Point(16, 100)
        Me.rbtResurseleSelectate.Name = "rbtResurseleSelectate"
        Me.rbtResurseleSelectate.Size = New System.Drawing.Size(63, 17)
        Me.rbtResurseleSelectate.TabIndex = 6
        Me.rbtResurseleSelectate.Text = "Selectie"
        Me.rbtResurseleSelectate.UseVisualStyleBackColor = True
        '
        'rbtToateResursele
        '
        Me.rbtToateResursele.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtToateResursele.AutoSize = True
        Me.rbtToateResursele.Checked = True
        Me.rbtToateResursele.Location = New System.Drawing.Point(16, 60)
        Me.rbtToateResursele.Name = "rbtToateResursele"
        Me.rbtToateResursele.Size = New System.Drawing.Size(98, 17)
        Me.rbtToateResursele.TabIndex = 5
        Me.rbtToateResursele.TabStop = True
        Me.rbtToateResursele.Text = "Toate resursele"
        Me.rbtToateResursele.UseVisualStyleBackColor = True
        '
        'lblTitlu
        '
        Me.lblTitlu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitlu.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblTitlu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitlu.Location = New System.Drawing.Point(0, 0)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(736, 21)
        Me.lblTitlu.TabIndex = 24
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bgwTransfer
        '
        Me.bgwTransfer.WorkerSupportsCancellation = True
        '
        'frmPreluareSalvarePreturiBP_2012
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ClientSize = New System.Drawing.Size(736, 418)
        Me.Controls.Add(Me.tcTransferPreturi)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblTitlu)
        Me.Name = "frmPreluareSalvarePreturiBP_2012"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmTipTransferPreturi"
        Me.Panel1.ResumeLayout(False)
        CType(Me.errprv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcTransferPreturi.ResumeLayout(False)
        Me.tpEfectuareTransfer.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsListaPreturi1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpSelectareDevize.ResumeLayout(False)
        Me.grbCriteriuPretDuplicat.ResumeLayout(False)
        Me.grbCriteriuIdentificare.ResumeLayout(False)
        Me.grbCriteriuIdentificare.PerformLayout()
        Me.grbSelectatiBP.ResumeLayout(False)
        Me.cmsActiune.ResumeLayout(False)
        Me.grbCeSalvam_UndePreluam.ResumeLayout(False)
        Me.grbCeSalvam_UndePreluam.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents errprv As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
    Friend WithEvents bgwTransfer As System.ComponentModel.BackgroundWorker
    Friend WithEvents tcTransferPreturi As System.Windows.Forms.TabControl
    Friend WithEvents tpSelectareDevize As System.Windows.Forms.TabPage
    Friend WithEvents trvInvestitii As GarneTo.DataSourceComponents.Investitii_DataSourceTreeview
    Friend WithEvents rbtIntreabaPret As System.Windows.Forms.RadioButton
    Friend WithEvents rbtPretActualSetat As System.Windows.Forms.RadioButton
    Friend WithEvents rbtPretulActual As System.Windows.Forms.RadioButton
    Friend WithEvents rbtPretMaxim As System.Windows.Forms.RadioButton
    Friend WithEvents tpEfectuareTransfer As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView1 As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents lblTransfer As System.Windows.Forms.Label
    Friend WithEvents MultiProgressBar1 As GarneTo.DataSourceComponents.MultiProgressBar
    Friend WithEvents CodDevizDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SimbolDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DenumireDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UMDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PretDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MonedaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DsListaPreturi1 As GarneTo.Utilitare.dsListaPreturi
    Friend WithEvents cmsActiune As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAddBPNou As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rbIdentificareSimbDenUM As System.Windows.Forms.RadioButton
    Friend WithEvents rbIdentificareSimbol As System.Windows.Forms.RadioButton
    Friend WithEvents grbSelectatiBP As System.Windows.Forms.GroupBox
    Friend WithEvents grbCriteriuIdentificare As System.Windows.Forms.GroupBox
    Friend WithEvents grbCeSalvam_UndePreluam As System.Windows.Forms.GroupBox
    Friend WithEvents rbtIdentificareSimbUM As System.Windows.Forms.RadioButton
    Friend WithEvents grbCriteriuPretDuplicat As System.Windows.Forms.GroupBox
    Friend WithEvents rbtResurseleSelectate As System.Windows.Forms.RadioButton
    Friend WithEvents rbtToateResursele As System.Windows.Forms.RadioButton
    Friend WithEvents rbtPretMinim As System.Windows.Forms.RadioButton
End Class
