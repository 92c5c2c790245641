<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreluareSalvarePreturiBP_PA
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
        Dim dataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.errprv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tcTransferPreturi = New System.Windows.Forms.TabControl
        Me.tpEfectuareTransfer = New System.Windows.Forms.TabPage
        Me.DataGridView1 = New GarneTo.Utilitare.DataGridViewExport
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DsListaPreturi1 = New GarneTo.Utilitare.dsListaPreturi
        Me.lblTransfer = New System.Windows.Forms.Label
        Me.MultiProgressBar1 = New GarneTo.DataSourceComponents.MultiProgressBar
        Me.tpSelectareDevize = New System.Windows.Forms.TabPage
        Me.grbCriteriuPretDuplicat = New System.Windows.Forms.GroupBox
        Me.rbtPretMinim = New System.Windows.Forms.RadioButton
        Me.rbtPretActualSetat = New System.Windows.Forms.RadioButton
        Me.rbtPretMaxim = New System.Windows.Forms.RadioButton
        Me.rbtPretulActual = New System.Windows.Forms.RadioButton
        Me.grbCriteriuIdentificare = New System.Windows.Forms.GroupBox
        Me.rbtIdentificareSimbUM = New System.Windows.Forms.RadioButton
        Me.rbIdentificareSimbDenUM = New System.Windows.Forms.RadioButton
        Me.rbIdentificareSimbol = New System.Windows.Forms.RadioButton
        Me.grbConditiiSalvare = New System.Windows.Forms.GroupBox
        Me.grbConditiePretFix = New System.Windows.Forms.GroupBox
        Me.grbConditieConsultare = New System.Windows.Forms.GroupBox
        Me.ckbConditie_DiferentaMoneda = New System.Windows.Forms.CheckBox
        Me.ckbConditie_DiferentaPretMaiMare = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.grbConditieTipPret = New System.Windows.Forms.GroupBox
        Me.ckbConditie_PretDC = New System.Windows.Forms.CheckBox
        Me.ckbConditie_PretImport = New System.Windows.Forms.CheckBox
        Me.ckbConditie_PretOferta = New System.Windows.Forms.CheckBox
        Me.ckbConditie_PretBP = New System.Windows.Forms.CheckBox
        Me.ckbConditie_PretulMeu = New System.Windows.Forms.CheckBox
        Me.ckbConditie_PretRef = New System.Windows.Forms.CheckBox
        Me.grbConditieDataSetare = New System.Windows.Forms.GroupBox
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.rbtConditieOriceData = New System.Windows.Forms.RadioButton
        Me.rbtConditieDataMaiMare = New System.Windows.Forms.RadioButton
        Me.grbCeSalvam_UndePreluam = New System.Windows.Forms.GroupBox
        Me.rbtResurseleSelectate = New System.Windows.Forms.RadioButton
        Me.rbtToateResursele = New System.Windows.Forms.RadioButton
        Me.tpConsultareDevizier = New System.Windows.Forms.TabPage
        Me.dgwConsultare = New GarneTo.Utilitare.DataGridViewExport
        Me.dgcSimbol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcDenumire = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcUM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcPretSursa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcMonedaSursa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcDataPretSursa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcSuprascriePretDestinatie = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgcPretDestinatie = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcMonedaDestinatie = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcDataPretDestinatie = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmsConsultare = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BifareSuprascriereToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DebifareSuprascriereToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.lblConsultare = New System.Windows.Forms.Label
        Me.lblTitlu = New System.Windows.Forms.Label
        Me.bgwTransfer = New System.ComponentModel.BackgroundWorker
        Me.ckbConditie_PretFix = New System.Windows.Forms.CheckBox
        Me.Panel1.SuspendLayout()
        CType(Me.errprv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcTransferPreturi.SuspendLayout()
        Me.tpEfectuareTransfer.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsListaPreturi1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpSelectareDevize.SuspendLayout()
        Me.grbCriteriuPretDuplicat.SuspendLayout()
        Me.grbCriteriuIdentificare.SuspendLayout()
        Me.grbConditiiSalvare.SuspendLayout()
        Me.grbConditiePretFix.SuspendLayout()
        Me.grbConditieConsultare.SuspendLayout()
        Me.grbConditieTipPret.SuspendLayout()
        Me.grbConditieDataSetare.SuspendLayout()
        Me.grbCeSalvam_UndePreluam.SuspendLayout()
        Me.tpConsultareDevizier.SuspendLayout()
        CType(Me.dgwConsultare, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsConsultare.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Enabled = False
        Me.btnOK.Location = New System.Drawing.Point(666, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "Realizeaza"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(743, 6)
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
        Me.Panel1.Location = New System.Drawing.Point(0, 434)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(812, 34)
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
        Me.tcTransferPreturi.Controls.Add(Me.tpConsultareDevizier)
        Me.tcTransferPreturi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.errprv.SetIconAlignment(Me.tcTransferPreturi, System.Windows.Forms.ErrorIconAlignment.TopLeft)
        Me.tcTransferPreturi.Location = New System.Drawing.Point(0, 21)
        Me.tcTransferPreturi.Name = "tcTransferPreturi"
        Me.tcTransferPreturi.RightToLeftLayout = True
        Me.tcTransferPreturi.SelectedIndex = 0
        Me.tcTransferPreturi.Size = New System.Drawing.Size(812, 413)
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
        Me.tpEfectuareTransfer.Size = New System.Drawing.Size(804, 387)
        Me.tpEfectuareTransfer.TabIndex = 7
        Me.tpEfectuareTransfer.Text = "Transfer"
        Me.tpEfectuareTransfer.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AfiseazaButonExport = False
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
        Me.DataGridView1.Size = New System.Drawing.Size(798, 292)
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
        Me.lblTransfer.Size = New System.Drawing.Size(798, 56)
        Me.lblTransfer.TabIndex = 26
        Me.lblTransfer.Text = "       Transfer in curs..."
        Me.lblTransfer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MultiProgressBar1
        '
        Me.MultiProgressBar1.dataSource = Nothing
        Me.MultiProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MultiProgressBar1.Location = New System.Drawing.Point(3, 351)
        Me.MultiProgressBar1.Name = "MultiProgressBar1"
        Me.MultiProgressBar1.Size = New System.Drawing.Size(798, 33)
        Me.MultiProgressBar1.TabIndex = 27
        '
        'tpSelectareDevize
        '
        Me.tpSelectareDevize.BackColor = System.Drawing.Color.Turquoise
        Me.tpSelectareDevize.Controls.Add(Me.grbCriteriuPretDuplicat)
        Me.tpSelectareDevize.Controls.Add(Me.grbCriteriuIdentificare)
        Me.tpSelectareDevize.Controls.Add(Me.grbConditiiSalvare)
        Me.tpSelectareDevize.Controls.Add(Me.grbCeSalvam_UndePreluam)
        Me.tpSelectareDevize.Location = New System.Drawing.Point(4, 22)
        Me.tpSelectareDevize.Name = "tpSelectareDevize"
        Me.tpSelectareDevize.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSelectareDevize.Size = New System.Drawing.Size(804, 387)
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
        Me.grbCriteriuPretDuplicat.Location = New System.Drawing.Point(625, 6)
        Me.grbCriteriuPretDuplicat.Name = "grbCriteriuPretDuplicat"
        Me.grbCriteriuPretDuplicat.Size = New System.Drawing.Size(176, 375)
        Me.grbCriteriuPretDuplicat.TabIndex = 30
        Me.grbCriteriuPretDuplicat.TabStop = False
        Me.grbCriteriuPretDuplicat.Text = "Pentru preturi duplicate - Ce pret alegem?"
        '
        'rbtPretMinim
        '
        Me.rbtPretMinim.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtPretMinim.Location = New System.Drawing.Point(8, 197)
        Me.rbtPretMinim.Name = "rbtPretMinim"
        Me.rbtPretMinim.Size = New System.Drawing.Size(163, 34)
        Me.rbtPretMinim.TabIndex = 7
        Me.rbtPretMinim.Text = "Pretul minim (cel mai mic dintre preturi)"
        Me.rbtPretMinim.UseVisualStyleBackColor = True
        '
        'rbtPretActualSetat
        '
        Me.rbtPretActualSetat.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtPretActualSetat.Checked = True
        Me.rbtPretActualSetat.Location = New System.Drawing.Point(8, 68)
        Me.rbtPretActualSetat.Name = "rbtPretActualSetat"
        Me.rbtPretActualSetat.Size = New System.Drawing.Size(163, 51)
        Me.rbtPretActualSetat.TabIndex = 2
        Me.rbtPretActualSetat.TabStop = True
        Me.rbtPretActualSetat.Text = "Pretul cel mai recent setat (data setarii cea mai recenta)"
        Me.rbtPretActualSetat.UseVisualStyleBackColor = True
        '
        'rbtPretMaxim
        '
        Me.rbtPretMaxim.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtPretMaxim.Location = New System.Drawing.Point(8, 157)
        Me.rbtPretMaxim.Name = "rbtPretMaxim"
        Me.rbtPretMaxim.Size = New System.Drawing.Size(163, 34)
        Me.rbtPretMaxim.TabIndex = 4
        Me.rbtPretMaxim.Text = "Pretul maxim (cel mai mare dintre preturi)"
        Me.rbtPretMaxim.UseVisualStyleBackColor = True
        '
        'rbtPretulActual
        '
        Me.rbtPretulActual.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtPretulActual.Location = New System.Drawing.Point(8, 115)
        Me.rbtPretulActual.Name = "rbtPretulActual"
        Me.rbtPretulActual.Size = New System.Drawing.Size(163, 36)
        Me.rbtPretulActual.TabIndex = 3
        Me.rbtPretulActual.Text = "Pretul cel mai actual (data pretului cea mai actuala)"
        Me.rbtPretulActual.UseVisualStyleBackColor = True
        '
        'grbCriteriuIdentificare
        '
        Me.grbCriteriuIdentificare.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grbCriteriuIdentificare.Controls.Add(Me.rbtIdentificareSimbUM)
        Me.grbCriteriuIdentificare.Controls.Add(Me.rbIdentificareSimbDenUM)
        Me.grbCriteriuIdentificare.Controls.Add(Me.rbIdentificareSimbol)
        Me.grbCriteriuIdentificare.Location = New System.Drawing.Point(6, 6)
        Me.grbCriteriuIdentificare.Name = "grbCriteriuIdentificare"
        Me.grbCriteriuIdentificare.Size = New System.Drawing.Size(151, 375)
        Me.grbCriteriuIdentificare.TabIndex = 29
        Me.grbCriteriuIdentificare.TabStop = False
        Me.grbCriteriuIdentificare.Text = "Criteriu identificare resurse"
        '
        'rbtIdentificareSimbUM
        '
        Me.rbtIdentificareSimbUM.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtIdentificareSimbUM.AutoSize = True
        Me.rbtIdentificareSimbUM.Location = New System.Drawing.Point(11, 125)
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
        Me.rbIdentificareSimbDenUM.Location = New System.Drawing.Point(11, 74)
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
        Me.rbIdentificareSimbol.Location = New System.Drawing.Point(11, 166)
        Me.rbIdentificareSimbol.Name = "rbIdentificareSimbol"
        Me.rbIdentificareSimbol.Size = New System.Drawing.Size(56, 17)
        Me.rbIdentificareSimbol.TabIndex = 3
        Me.rbIdentificareSimbol.Text = "Simbol"
        Me.rbIdentificareSimbol.UseVisualStyleBackColor = True
        '
        'grbConditiiSalvare
        '
        Me.grbConditiiSalvare.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbConditiiSalvare.Controls.Add(Me.grbConditiePretFix)
        Me.grbConditiiSalvare.Controls.Add(Me.grbConditieConsultare)
        Me.grbConditiiSalvare.Controls.Add(Me.grbConditieTipPret)
        Me.grbConditiiSalvare.Controls.Add(Me.grbConditieDataSetare)
        Me.grbConditiiSalvare.Location = New System.Drawing.Point(314, 6)
        Me.grbConditiiSalvare.Name = "grbConditiiSalvare"
        Me.grbConditiiSalvare.Size = New System.Drawing.Size(309, 375)
        Me.grbConditiiSalvare.TabIndex = 27
        Me.grbConditiiSalvare.TabStop = False
        Me.grbConditiiSalvare.Text = "Ce conditii sa indeplineasca preturile ?"
        '
        'grbConditiePretFix
        '
        Me.grbConditiePretFix.Controls.Add(Me.ckbConditie_PretFix)
        Me.grbConditiePretFix.Location = New System.Drawing.Point(15, 318)
        Me.grbConditiePretFix.Name = "grbConditiePretFix"
        Me.grbConditiePretFix.Size = New System.Drawing.Size(277, 45)
        Me.grbConditiePretFix.TabIndex = 3
        Me.grbConditiePretFix.TabStop = False
        Me.grbConditiePretFix.Text = "Preturile Actuale Fixe"
        '
        'grbConditieConsultare
        '
        Me.grbConditieConsultare.Controls.Add(Me.ckbConditie_DiferentaMoneda)
        Me.grbConditieConsultare.Controls.Add(Me.ckbConditie_DiferentaPretMaiMare)
        Me.grbConditieConsultare.Controls.Add(Me.Label1)
        Me.grbConditieConsultare.Controls.Add(Me.TextBox1)
        Me.grbConditieConsultare.Location = New System.Drawing.Point(15, 211)
        Me.grbConditieConsultare.Name = "grbConditieConsultare"
        Me.grbConditieConsultare.Size = New System.Drawing.Size(277, 101)
        Me.grbConditieConsultare.TabIndex = 2
        Me.grbConditieConsultare.TabStop = False
        Me.grbConditieConsultare.Text = "Vreau sa fiu consultat"
        '
        'ckbConditie_DiferentaMoneda
        '
        Me.ckbConditie_DiferentaMoneda.Location = New System.Drawing.Point(15, 60)
        Me.ckbConditie_DiferentaMoneda.Name = "ckbConditie_DiferentaMoneda"
        Me.ckbConditie_DiferentaMoneda.Size = New System.Drawing.Size(242, 35)
        Me.ckbConditie_DiferentaMoneda.TabIndex = 6
        Me.ckbConditie_DiferentaMoneda.Text = "Daca moneda pretului sursa este <Lei> si moneda pretului destinatie este <Euro>"
        Me.ckbConditie_DiferentaMoneda.UseVisualStyleBackColor = True
        '
        'ckbConditie_DiferentaPretMaiMare
        '
        Me.ckbConditie_DiferentaPretMaiMare.Location = New System.Drawing.Point(15, 19)
        Me.ckbConditie_DiferentaPretMaiMare.Name = "ckbConditie_DiferentaPretMaiMare"
        Me.ckbConditie_DiferentaPretMaiMare.Size = New System.Drawing.Size(200, 35)
        Me.ckbConditie_DiferentaPretMaiMare.TabIndex = 5
        Me.ckbConditie_DiferentaPretMaiMare.Text = "Daca diferenta de pret intre pretul sursa si cel destinatie e mai mare de"
        Me.ckbConditie_DiferentaPretMaiMare.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(242, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "%"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(216, 28)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(26, 20)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.Text = "20"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'grbConditieTipPret
        '
        Me.grbConditieTipPret.Controls.Add(Me.ckbConditie_PretDC)
        Me.grbConditieTipPret.Controls.Add(Me.ckbConditie_PretImport)
        Me.grbConditieTipPret.Controls.Add(Me.ckbConditie_PretOferta)
        Me.grbConditieTipPret.Controls.Add(Me.ckbConditie_PretBP)
        Me.grbConditieTipPret.Controls.Add(Me.ckbConditie_PretulMeu)
        Me.grbConditieTipPret.Controls.Add(Me.ckbConditie_PretRef)
        Me.grbConditieTipPret.Location = New System.Drawing.Point(15, 100)
        Me.grbConditieTipPret.Name = "grbConditieTipPret"
        Me.grbConditieTipPret.Size = New System.Drawing.Size(277, 105)
        Me.grbConditieTipPret.TabIndex = 1
        Me.grbConditieTipPret.TabStop = False
        Me.grbConditieTipPret.Text = "Preturi din categoriile"
        '
        'ckbConditie_PretDC
        '
        Me.ckbConditie_PretDC.AutoSize = True
        Me.ckbConditie_PretDC.Location = New System.Drawing.Point(152, 73)
        Me.ckbConditie_PretDC.Name = "ckbConditie_PretDC"
        Me.ckbConditie_PretDC.Size = New System.Drawing.Size(119, 17)
        Me.ckbConditie_PretDC.TabIndex = 5
        Me.ckbConditie_PretDC.Text = "Pret Data Construct"
        Me.ckbConditie_PretDC.UseVisualStyleBackColor = True
        '
        'ckbConditie_PretImport
        '
        Me.ckbConditie_PretImport.AutoSize = True
        Me.ckbConditie_PretImport.Location = New System.Drawing.Point(152, 50)
        Me.ckbConditie_PretImport.Name = "ckbConditie_PretImport"
        Me.ckbConditie_PretImport.Size = New System.Drawing.Size(77, 17)
        Me.ckbConditie_PretImport.TabIndex = 4
        Me.ckbConditie_PretImport.Text = "Pret Import"
        Me.ckbConditie_PretImport.UseVisualStyleBackColor = True
        '
        'ckbConditie_PretOferta
        '
        Me.ckbConditie_PretOferta.AutoSize = True
        Me.ckbConditie_PretOferta.Checked = True
        Me.ckbConditie_PretOferta.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbConditie_PretOferta.Location = New System.Drawing.Point(152, 27)
        Me.ckbConditie_PretOferta.Name = "ckbConditie_PretOferta"
        Me.ckbConditie_PretOferta.Size = New System.Drawing.Size(77, 17)
        Me.ckbConditie_PretOferta.TabIndex = 3
        Me.ckbConditie_PretOferta.Text = "Pret Oferta"
        Me.ckbConditie_PretOferta.UseVisualStyleBackColor = True
        '
        'ckbConditie_PretBP
        '
        Me.ckbConditie_PretBP.AutoSize = True
        Me.ckbConditie_PretBP.Location = New System.Drawing.Point(15, 73)
        Me.ckbConditie_PretBP.Name = "ckbConditie_PretBP"
        Me.ckbConditie_PretBP.Size = New System.Drawing.Size(132, 17)
        Me.ckbConditie_PretBP.TabIndex = 2
        Me.ckbConditie_PretBP.Text = "Pret BazaPret Investitii"
        Me.ckbConditie_PretBP.UseVisualStyleBackColor = True
        '
        'ckbConditie_PretulMeu
        '
        Me.ckbConditie_PretulMeu.AutoSize = True
        Me.ckbConditie_PretulMeu.Checked = True
        Me.ckbConditie_PretulMeu.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbConditie_PretulMeu.Location = New System.Drawing.Point(15, 50)
        Me.ckbConditie_PretulMeu.Name = "ckbConditie_PretulMeu"
        Me.ckbConditie_PretulMeu.Size = New System.Drawing.Size(77, 17)
        Me.ckbConditie_PretulMeu.TabIndex = 1
        Me.ckbConditie_PretulMeu.Text = "Pretul Meu"
        Me.ckbConditie_PretulMeu.UseVisualStyleBackColor = True
        '
        'ckbConditie_PretRef
        '
        Me.ckbConditie_PretRef.AutoSize = True
        Me.ckbConditie_PretRef.Location = New System.Drawing.Point(15, 27)
        Me.ckbConditie_PretRef.Name = "ckbConditie_PretRef"
        Me.ckbConditie_PretRef.Size = New System.Drawing.Size(101, 17)
        Me.ckbConditie_PretRef.TabIndex = 0
        Me.ckbConditie_PretRef.Text = "Pret de referinta"
        Me.ckbConditie_PretRef.UseVisualStyleBackColor = True
        '
        'grbConditieDataSetare
        '
        Me.grbConditieDataSetare.Controls.Add(Me.DateTimePicker1)
        Me.grbConditieDataSetare.Controls.Add(Me.rbtConditieOriceData)
        Me.grbConditieDataSetare.Controls.Add(Me.rbtConditieDataMaiMare)
        Me.grbConditieDataSetare.Location = New System.Drawing.Point(15, 20)
        Me.grbConditieDataSetare.Name = "grbConditieDataSetare"
        Me.grbConditieDataSetare.Size = New System.Drawing.Size(277, 74)
        Me.grbConditieDataSetare.TabIndex = 0
        Me.grbConditieDataSetare.TabStop = False
        Me.grbConditieDataSetare.Text = "Criteriu Data setare"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(112, 22)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(93, 20)
        Me.DateTimePicker1.TabIndex = 2
        '
        'rbtConditieOriceData
        '
        Me.rbtConditieOriceData.AutoSize = True
        Me.rbtConditieOriceData.Checked = True
        Me.rbtConditieOriceData.Location = New System.Drawing.Point(15, 45)
        Me.rbtConditieOriceData.Name = "rbtConditieOriceData"
        Me.rbtConditieOriceData.Size = New System.Drawing.Size(74, 17)
        Me.rbtConditieOriceData.TabIndex = 1
        Me.rbtConditieOriceData.TabStop = True
        Me.rbtConditieOriceData.Text = "Orice data"
        Me.rbtConditieOriceData.UseVisualStyleBackColor = True
        '
        'rbtConditieDataMaiMare
        '
        Me.rbtConditieDataMaiMare.AutoSize = True
        Me.rbtConditieDataMaiMare.Location = New System.Drawing.Point(15, 23)
        Me.rbtConditieDataMaiMare.Name = "rbtConditieDataMaiMare"
        Me.rbtConditieDataMaiMare.Size = New System.Drawing.Size(89, 17)
        Me.rbtConditieDataMaiMare.TabIndex = 0
        Me.rbtConditieDataMaiMare.TabStop = True
        Me.rbtConditieDataMaiMare.Text = "Data setare >"
        Me.rbtConditieDataMaiMare.UseVisualStyleBackColor = True
        '
        'grbCeSalvam_UndePreluam
        '
        Me.grbCeSalvam_UndePreluam.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grbCeSalvam_UndePreluam.Controls.Add(Me.rbtResurseleSelectate)
        Me.grbCeSalvam_UndePreluam.Controls.Add(Me.rbtToateResursele)
        Me.grbCeSalvam_UndePreluam.Location = New System.Drawing.Point(160, 6)
        Me.grbCeSalvam_UndePreluam.Name = "grbCeSalvam_UndePreluam"
        Me.grbCeSalvam_UndePreluam.Size = New System.Drawing.Size(151, 375)
        Me.grbCeSalvam_UndePreluam.TabIndex = 28
        Me.grbCeSalvam_UndePreluam.TabStop = False
        Me.grbCeSalvam_UndePreluam.Text = "CeSalvam? UndePreluam?"
        '
        'rbtResurseleSelectate
        '
        Me.rbtResurseleSelectate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtResurseleSelectate.AutoSize = True
        Me.rbtResurseleSelectate.Location = New System.Drawing.Point(16, 125)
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
        Me.rbtToateResursele.Location = New System.Drawing.Point(16, 85)
        Me.rbtToateResursele.Name = "rbtToateResursele"
        Me.rbtToateResursele.Size = New System.Drawing.Size(98, 17)
        Me.rbtToateResursele.TabIndex = 5
        Me.rbtToateResursele.TabStop = True
        Me.rbtToateResursele.Text = "Toate resursele"
        Me.rbtToateResursele.UseVisualStyleBackColor = True
        '
        'tpConsultareDevizier
        '
        Me.tpConsultareDevizier.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tpConsultareDevizier.Controls.Add(Me.dgwConsultare)
        Me.tpConsultareDevizier.Controls.Add(Me.lblConsultare)
        Me.tpConsultareDevizier.Location = New System.Drawing.Point(4, 22)
        Me.tpConsultareDevizier.Name = "tpConsultareDevizier"
        Me.tpConsultareDevizier.Size = New System.Drawing.Size(804, 387)
        Me.tpConsultareDevizier.TabIndex = 8
        Me.tpConsultareDevizier.Text = "Consultare devizier"
        Me.tpConsultareDevizier.UseVisualStyleBackColor = True
        '
        'dgwConsultare
        '
        Me.dgwConsultare.AfiseazaButonExport = False
        Me.dgwConsultare.AfiseazaButonExportPermanent = False
        Me.dgwConsultare.AllowUserToAddRows = False
        Me.dgwConsultare.AllowUserToDeleteRows = False
        Me.dgwConsultare.AutoGenerateColumns = False
        Me.dgwConsultare.AutoGerenareColoane = False
        Me.dgwConsultare.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgwConsultare.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgwConsultare.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcSimbol, Me.dgcDenumire, Me.dgcUM, Me.dgcPretSursa, Me.dgcMonedaSursa, Me.dgcDataPretSursa, Me.dgcSuprascriePretDestinatie, Me.dgcPretDestinatie, Me.dgcMonedaDestinatie, Me.dgcDataPretDestinatie})
        Me.dgwConsultare.ContextMenuStrip = Me.cmsConsultare
        Me.dgwConsultare.DataMember = "ConsultarePretSursaPretDestinatie"
        Me.dgwConsultare.DataSource = Me.DsListaPreturi1
        Me.dgwConsultare.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgwConsultare.Location = New System.Drawing.Point(0, 56)
        Me.dgwConsultare.Name = "dgwConsultare"
        Me.dgwConsultare.PermiteEditareaMultipla = False
        Me.dgwConsultare.ReadOnly = True
        Me.dgwConsultare.Size = New System.Drawing.Size(804, 331)
        Me.dgwConsultare.TabIndex = 31
        '
        'dgcSimbol
        '
        Me.dgcSimbol.DataPropertyName = "Simbol"
        Me.dgcSimbol.HeaderText = "Simbol"
        Me.dgcSimbol.Name = "dgcSimbol"
        Me.dgcSimbol.ReadOnly = True
        Me.dgcSimbol.Width = 75
        '
        'dgcDenumire
        '
        Me.dgcDenumire.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgcDenumire.DataPropertyName = "Denumire"
        Me.dgcDenumire.HeaderText = "Denumire"
        Me.dgcDenumire.Name = "dgcDenumire"
        Me.dgcDenumire.ReadOnly = True
        '
        'dgcUM
        '
        Me.dgcUM.DataPropertyName = "UM"
        Me.dgcUM.HeaderText = "UM"
        Me.dgcUM.Name = "dgcUM"
        Me.dgcUM.ReadOnly = True
        Me.dgcUM.Width = 50
        '
        'dgcPretSursa
        '
        Me.dgcPretSursa.DataPropertyName = "PretSursa"
        dataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        dataGridViewCellStyle17.Format = "#,##0.00"
        Me.dgcPretSursa.DefaultCellStyle = dataGridViewCellStyle17
        Me.dgcPretSursa.HeaderText = "Pret Sursa"
        Me.dgcPretSursa.Name = "dgcPretSursa"
        Me.dgcPretSursa.ReadOnly = True
        Me.dgcPretSursa.Width = 75
        '
        'dgcMonedaSursa
        '
        Me.dgcMonedaSursa.DataPropertyName = "MonedaSursa"
        dataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgcMonedaSursa.DefaultCellStyle = dataGridViewCellStyle18
        Me.dgcMonedaSursa.HeaderText = "Moneda Sursa"
        Me.dgcMonedaSursa.Name = "dgcMonedaSursa"
        Me.dgcMonedaSursa.ReadOnly = True
        Me.dgcMonedaSursa.Width = 50
        '
        'dgcDataPretSursa
        '
        Me.dgcDataPretSursa.DataPropertyName = "DataPretSursa"
        dataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgcDataPretSursa.DefaultCellStyle = dataGridViewCellStyle22
        Me.dgcDataPretSursa.HeaderText = "Data Pret Sursa"
        Me.dgcDataPretSursa.Name = "dgcDataPretSursa"
        Me.dgcDataPretSursa.ReadOnly = True
        Me.dgcDataPretSursa.Width = 65
        '
        'dgcSuprascriePretDestinatie
        '
        Me.dgcSuprascriePretDestinatie.DataPropertyName = "Suprascrie Pret Destinatie"
        Me.dgcSuprascriePretDestinatie.HeaderText = "Suprascrie Pret Destinatie"
        Me.dgcSuprascriePretDestinatie.IndeterminateValue = "False"
        Me.dgcSuprascriePretDestinatie.Name = "dgcSuprascriePretDestinatie"
        Me.dgcSuprascriePretDestinatie.ReadOnly = True
        Me.dgcSuprascriePretDestinatie.Width = 80
        '
        'dgcPretDestinatie
        '
        Me.dgcPretDestinatie.DataPropertyName = "PretDestinatie"
        dataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        dataGridViewCellStyle23.Format = "#,##0.00"
        Me.dgcPretDestinatie.DefaultCellStyle = dataGridViewCellStyle23
        Me.dgcPretDestinatie.HeaderText = "Pret Destinatie"
        Me.dgcPretDestinatie.Name = "dgcPretDestinatie"
        Me.dgcPretDestinatie.ReadOnly = True
        Me.dgcPretDestinatie.Width = 75
        '
        'dgcMonedaDestinatie
        '
        Me.dgcMonedaDestinatie.DataPropertyName = "MonedaDestinatie"
        dataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgcMonedaDestinatie.DefaultCellStyle = dataGridViewCellStyle24
        Me.dgcMonedaDestinatie.HeaderText = "Moneda Destinatie"
        Me.dgcMonedaDestinatie.Name = "dgcMonedaDestinatie"
        Me.dgcMonedaDestinatie.ReadOnly = True
        Me.dgcMonedaDestinatie.Width = 50
        '
        'dgcDataPretDestinatie
        '
        Me.dgcDataPretDestinatie.DataPropertyName = "DataPretDestinatie"
        dataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgcDataPretDestinatie.DefaultCellStyle = dataGridViewCellStyle25
        Me.dgcDataPretDestinatie.HeaderText = "Data Pret Destinatie"
        Me.dgcDataPretDestinatie.Name = "dgcDataPretDestinatie"
        Me.dgcDataPretDestinatie.ReadOnly = True
        Me.dgcDataPretDestinatie.Width = 65
        '
        'cmsConsultare
        '
        Me.cmsConsultare.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BifareSuprascriereToolStripMenuItem, Me.DebifareSuprascriereToolStripMenuItem})
        Me.cmsConsultare.Name = "cmsConsultare"
        Me.cmsConsultare.Size = New System.Drawing.Size(185, 48)
        '
        'BifareSuprascriereToolStripMenuItem
        '
        Me.BifareSuprascriereToolStripMenuItem.Name = "BifareSuprascriereToolStripMenuItem"
        Me.BifareSuprascriereToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.BifareSuprascriereToolStripMenuItem.Text = "Bifare suprascriere"
        '
        'DebifareSuprascriereToolStripMenuItem
        '
        Me.DebifareSuprascriereToolStripMenuItem.Name = "DebifareSuprascriereToolStripMenuItem"
        Me.DebifareSuprascriereToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.DebifareSuprascriereToolStripMenuItem.Text = "Debifare suprascriere"
        '
        'lblConsultare
        '
        Me.lblConsultare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblConsultare.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblConsultare.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblConsultare.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConsultare.Location = New System.Drawing.Point(0, 0)
        Me.lblConsultare.Name = "lblConsultare"
        Me.lblConsultare.Size = New System.Drawing.Size(804, 56)
        Me.lblConsultare.TabIndex = 29
        Me.lblConsultare.Text = "       Afisare preturi pentru consultare..."
        Me.lblConsultare.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTitlu
        '
        Me.lblTitlu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitlu.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblTitlu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitlu.Location = New System.Drawing.Point(0, 0)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(812, 21)
        Me.lblTitlu.TabIndex = 24
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bgwTransfer
        '
        Me.bgwTransfer.WorkerSupportsCancellation = True
        '
        'ckbConditie_PretFix
        '
        Me.ckbConditie_PretFix.AutoSize = True
        Me.ckbConditie_PretFix.Checked = True
        Me.ckbConditie_PretFix.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbConditie_PretFix.Location = New System.Drawing.Point(15, 19)
        Me.ckbConditie_PretFix.Name = "ckbConditie_PretFix"
        Me.ckbConditie_PretFix.Size = New System.Drawing.Size(124, 17)
        Me.ckbConditie_PretFix.TabIndex = 1
        Me.ckbConditie_PretFix.Text = "Sa nu fie suprascrise"
        Me.ckbConditie_PretFix.UseVisualStyleBackColor = True
        '
        'frmPreluareSalvarePreturiBP_PA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ClientSize = New System.Drawing.Size(812, 468)
        Me.Controls.Add(Me.tcTransferPreturi)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblTitlu)
        Me.Name = "frmPreluareSalvarePreturiBP_PA"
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
        Me.grbConditiiSalvare.ResumeLayout(False)
        Me.grbConditiePretFix.ResumeLayout(False)
        Me.grbConditiePretFix.PerformLayout()
        Me.grbConditieConsultare.ResumeLayout(False)
        Me.grbConditieConsultare.PerformLayout()
        Me.grbConditieTipPret.ResumeLayout(False)
        Me.grbConditieTipPret.PerformLayout()
        Me.grbConditieDataSetare.ResumeLayout(False)
        Me.grbConditieDataSetare.PerformLayout()
        Me.grbCeSalvam_UndePreluam.ResumeLayout(False)
        Me.grbCeSalvam_UndePreluam.PerformLayout()
        Me.tpConsultareDevizier.ResumeLayout(False)
        CType(Me.dgwConsultare, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsConsultare.ResumeLayout(False)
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
    Friend WithEvents rbIdentificareSimbDenUM As System.Windows.Forms.RadioButton
    Friend WithEvents rbIdentificareSimbol As System.Windows.Forms.RadioButton
    Friend WithEvents grbCriteriuIdentificare As System.Windows.Forms.GroupBox
    Friend WithEvents grbCeSalvam_UndePreluam As System.Windows.Forms.GroupBox
    Friend WithEvents rbtIdentificareSimbUM As System.Windows.Forms.RadioButton
    Friend WithEvents grbCriteriuPretDuplicat As System.Windows.Forms.GroupBox
    Friend WithEvents rbtResurseleSelectate As System.Windows.Forms.RadioButton
    Friend WithEvents rbtToateResursele As System.Windows.Forms.RadioButton
    Friend WithEvents rbtPretMinim As System.Windows.Forms.RadioButton
    Friend WithEvents grbConditiiSalvare As System.Windows.Forms.GroupBox
    Friend WithEvents grbConditieDataSetare As System.Windows.Forms.GroupBox
    Friend WithEvents grbConditieTipPret As System.Windows.Forms.GroupBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents rbtConditieOriceData As System.Windows.Forms.RadioButton
    Friend WithEvents rbtConditieDataMaiMare As System.Windows.Forms.RadioButton
    Friend WithEvents ckbConditie_PretBP As System.Windows.Forms.CheckBox
    Friend WithEvents ckbConditie_PretulMeu As System.Windows.Forms.CheckBox
    Friend WithEvents ckbConditie_PretRef As System.Windows.Forms.CheckBox
    Friend WithEvents ckbConditie_PretImport As System.Windows.Forms.CheckBox
    Friend WithEvents ckbConditie_PretOferta As System.Windows.Forms.CheckBox
    Friend WithEvents grbConditieConsultare As System.Windows.Forms.GroupBox
    Friend WithEvents ckbConditie_PretDC As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ckbConditie_DiferentaMoneda As System.Windows.Forms.CheckBox
    Friend WithEvents ckbConditie_DiferentaPretMaiMare As System.Windows.Forms.CheckBox
    Friend WithEvents grbConditiePretFix As System.Windows.Forms.GroupBox
    Friend WithEvents tpConsultareDevizier As System.Windows.Forms.TabPage
    Friend WithEvents dgwConsultare As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents lblConsultare As System.Windows.Forms.Label
    Friend WithEvents dgcSimbol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcDenumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcUM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcPretSursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcMonedaSursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcDataPretSursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcSuprascriePretDestinatie As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgcPretDestinatie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcMonedaDestinatie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcDataPretDestinatie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmsConsultare As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BifareSuprascriereToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DebifareSuprascriereToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ckbConditie_PretFix As System.Windows.Forms.CheckBox
End Class
