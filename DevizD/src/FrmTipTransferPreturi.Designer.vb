<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTipTransferPreturi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTipTransferPreturi))
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnAvansatPrMultiplu = New System.Windows.Forms.Button
        Me.rbtPretulAleator = New System.Windows.Forms.RadioButton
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
        Me.trvInvestitii = New GarneTo.DataSourceComponents.Investitii_DataSourceTreeview
        Me.cmsActiune = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAddBPNou = New System.Windows.Forms.ToolStripMenuItem
        Me.lblSelectInvBp = New System.Windows.Forms.Label
        Me.tpPreturiDuplicate = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnRevenirePrMultiplu = New System.Windows.Forms.Button
        Me.rbtIntreabaPret = New System.Windows.Forms.RadioButton
        Me.rbtPretActualSetat = New System.Windows.Forms.RadioButton
        Me.rbtPretulActual = New System.Windows.Forms.RadioButton
        Me.rbtPretMaxim = New System.Windows.Forms.RadioButton
        Me.lblAvansat = New System.Windows.Forms.Label
        Me.lblTitlu = New System.Windows.Forms.Label
        Me.bgwTransfer = New System.ComponentModel.BackgroundWorker
        Me.tpCriteriuIdentificare = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnRevenireIdentificare = New System.Windows.Forms.Button
        Me.rbIdentificareSimbDenUM = New System.Windows.Forms.RadioButton
        Me.rbIdentificareSimbol = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnAvansatIdentificare = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        CType(Me.errprv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcTransferPreturi.SuspendLayout()
        Me.tpEfectuareTransfer.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsListaPreturi1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpSelectareDevize.SuspendLayout()
        Me.cmsActiune.SuspendLayout()
        Me.tpPreturiDuplicate.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.tpCriteriuIdentificare.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Enabled = False
        Me.btnOK.Location = New System.Drawing.Point(386, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "Realizeaza"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(463, 6)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(62, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Anuleaza"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnAvansatPrMultiplu)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Controls.Add(Me.rbtPretulAleator)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 384)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(532, 34)
        Me.Panel1.TabIndex = 6
        '
        'btnAvansatPrMultiplu
        '
        Me.btnAvansatPrMultiplu.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAvansatPrMultiplu.Location = New System.Drawing.Point(14, 6)
        Me.btnAvansatPrMultiplu.Name = "btnAvansatPrMultiplu"
        Me.btnAvansatPrMultiplu.Size = New System.Drawing.Size(75, 23)
        Me.btnAvansatPrMultiplu.TabIndex = 6
        Me.btnAvansatPrMultiplu.Text = "Avansat"
        Me.btnAvansatPrMultiplu.UseVisualStyleBackColor = True
        '
        'rbtPretulAleator
        '
        Me.rbtPretulAleator.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtPretulAleator.AutoSize = True
        Me.rbtPretulAleator.Location = New System.Drawing.Point(160, 9)
        Me.rbtPretulAleator.Name = "rbtPretulAleator"
        Me.rbtPretulAleator.Size = New System.Drawing.Size(109, 17)
        Me.rbtPretulAleator.TabIndex = 5
        Me.rbtPretulAleator.Text = "Pretul ales aleator"
        Me.rbtPretulAleator.UseVisualStyleBackColor = True
        Me.rbtPretulAleator.Visible = False
        '
        'errprv
        '
        Me.errprv.ContainerControl = Me
        '
        'tcTransferPreturi
        '
        Me.tcTransferPreturi.Controls.Add(Me.tpEfectuareTransfer)
        Me.tcTransferPreturi.Controls.Add(Me.tpSelectareDevize)
        Me.tcTransferPreturi.Controls.Add(Me.tpPreturiDuplicate)
        Me.tcTransferPreturi.Controls.Add(Me.tpCriteriuIdentificare)
        Me.tcTransferPreturi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.errprv.SetIconAlignment(Me.tcTransferPreturi, System.Windows.Forms.ErrorIconAlignment.TopLeft)
        Me.tcTransferPreturi.Location = New System.Drawing.Point(0, 21)
        Me.tcTransferPreturi.Name = "tcTransferPreturi"
        Me.tcTransferPreturi.RightToLeftLayout = True
        Me.tcTransferPreturi.SelectedIndex = 0
        Me.tcTransferPreturi.Size = New System.Drawing.Size(532, 363)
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
        Me.tpEfectuareTransfer.Size = New System.Drawing.Size(524, 337)
        Me.tpEfectuareTransfer.TabIndex = 7
        Me.tpEfectuareTransfer.Text = "Transfer"
        Me.tpEfectuareTransfer.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7})
        Me.DataGridView1.DataMember = "PropagarePretResursa"
        Me.DataGridView1.DataSource = Me.DsListaPreturi1
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 59)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(518, 242)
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
        Me.lblTransfer.Size = New System.Drawing.Size(518, 56)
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
        Me.MultiProgressBar1.Size = New System.Drawing.Size(518, 33)
        Me.MultiProgressBar1.TabIndex = 27
        '
        'tpSelectareDevize
        '
        Me.tpSelectareDevize.BackColor = System.Drawing.Color.Turquoise
        Me.tpSelectareDevize.Controls.Add(Me.trvInvestitii)
        Me.tpSelectareDevize.Controls.Add(Me.lblSelectInvBp)
        Me.tpSelectareDevize.Location = New System.Drawing.Point(4, 22)
        Me.tpSelectareDevize.Name = "tpSelectareDevize"
        Me.tpSelectareDevize.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSelectareDevize.Size = New System.Drawing.Size(524, 337)
        Me.tpSelectareDevize.TabIndex = 2
        Me.tpSelectareDevize.Text = "sel Dev"
        Me.tpSelectareDevize.UseVisualStyleBackColor = True
        '
        'trvInvestitii
        '
        Me.trvInvestitii.AfiseazaPozitieConcatenat = False
        Me.trvInvestitii.AfiseazaSimbol = False
        Me.trvInvestitii.AfiseazaWBS = False
        Me.trvInvestitii.AutoCheckFii = True
        Me.trvInvestitii.BackColor = System.Drawing.SystemColors.Control
        Me.trvInvestitii.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.trvInvestitii.CheckBoxes = True
        Me.trvInvestitii.codParinteTop = CType(0, Long)
        Me.trvInvestitii.ContextMenuStrip = Me.cmsActiune
        Me.trvInvestitii.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvInvestitii.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.trvInvestitii.ImageIndex = 0
        Me.trvInvestitii.Indent = 20
        Me.trvInvestitii.ItemHeight = 25
        Me.trvInvestitii.Location = New System.Drawing.Point(3, 59)
        Me.trvInvestitii.Name = "trvInvestitii"
        Me.trvInvestitii.OrdonareNoduriInParinte = Nothing
        Me.trvInvestitii.PierdeSelectiaLaClick = False
        Me.trvInvestitii.SelectedDataSourceNode = Nothing
        Me.trvInvestitii.SelectedImageIndex = 0
        Me.trvInvestitii.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvInvestitii.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvInvestitii.SelectedNodeKeepsNodeIcon = False
        Me.trvInvestitii.SelectNodeAfterEdit = True
        Me.trvInvestitii.SelectNodeOnMouseDown = False
        Me.trvInvestitii.Size = New System.Drawing.Size(518, 275)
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
        'lblSelectInvBp
        '
        Me.lblSelectInvBp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSelectInvBp.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSelectInvBp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblSelectInvBp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectInvBp.Location = New System.Drawing.Point(3, 3)
        Me.lblSelectInvBp.Name = "lblSelectInvBp"
        Me.lblSelectInvBp.Size = New System.Drawing.Size(518, 56)
        Me.lblSelectInvBp.TabIndex = 26
        Me.lblSelectInvBp.Text = "Selectati devizele pe care doriti sa le sincronizati"
        Me.lblSelectInvBp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpPreturiDuplicate
        '
        Me.tpPreturiDuplicate.BackColor = System.Drawing.Color.Turquoise
        Me.tpPreturiDuplicate.Controls.Add(Me.Panel3)
        Me.tpPreturiDuplicate.Controls.Add(Me.lblAvansat)
        Me.tpPreturiDuplicate.Location = New System.Drawing.Point(4, 22)
        Me.tpPreturiDuplicate.Name = "tpPreturiDuplicate"
        Me.tpPreturiDuplicate.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPreturiDuplicate.Size = New System.Drawing.Size(524, 337)
        Me.tpPreturiDuplicate.TabIndex = 4
        Me.tpPreturiDuplicate.Text = "Pr Dupl"
        Me.tpPreturiDuplicate.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btnAvansatIdentificare)
        Me.Panel3.Controls.Add(Me.btnRevenirePrMultiplu)
        Me.Panel3.Controls.Add(Me.rbtIntreabaPret)
        Me.Panel3.Controls.Add(Me.rbtPretActualSetat)
        Me.Panel3.Controls.Add(Me.rbtPretulActual)
        Me.Panel3.Controls.Add(Me.rbtPretMaxim)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 59)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(518, 275)
        Me.Panel3.TabIndex = 27
        '
        'btnRevenirePrMultiplu
        '
        Me.btnRevenirePrMultiplu.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRevenirePrMultiplu.Location = New System.Drawing.Point(418, 236)
        Me.btnRevenirePrMultiplu.Name = "btnRevenirePrMultiplu"
        Me.btnRevenirePrMultiplu.Size = New System.Drawing.Size(75, 23)
        Me.btnRevenirePrMultiplu.TabIndex = 7
        Me.btnRevenirePrMultiplu.Text = "Revenire"
        Me.btnRevenirePrMultiplu.UseVisualStyleBackColor = True
        '
        'rbtIntreabaPret
        '
        Me.rbtIntreabaPret.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtIntreabaPret.AutoSize = True
        Me.rbtIntreabaPret.Location = New System.Drawing.Point(112, 199)
        Me.rbtIntreabaPret.Name = "rbtIntreabaPret"
        Me.rbtIntreabaPret.Size = New System.Drawing.Size(240, 17)
        Me.rbtIntreabaPret.TabIndex = 6
        Me.rbtIntreabaPret.Text = "Doresc sa fiu consultat la fiecare pret duplicat"
        Me.rbtIntreabaPret.UseVisualStyleBackColor = True
        '
        'rbtPretActualSetat
        '
        Me.rbtPretActualSetat.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtPretActualSetat.AutoSize = True
        Me.rbtPretActualSetat.Checked = True
        Me.rbtPretActualSetat.Location = New System.Drawing.Point(112, 16)
        Me.rbtPretActualSetat.Name = "rbtPretActualSetat"
        Me.rbtPretActualSetat.Size = New System.Drawing.Size(286, 17)
        Me.rbtPretActualSetat.TabIndex = 2
        Me.rbtPretActualSetat.TabStop = True
        Me.rbtPretActualSetat.Text = "Pretul cel mai recent setat (data setarii cea mai recenta)"
        Me.rbtPretActualSetat.UseVisualStyleBackColor = True
        '
        'rbtPretulActual
        '
        Me.rbtPretulActual.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtPretulActual.AutoSize = True
        Me.rbtPretulActual.Location = New System.Drawing.Point(112, 77)
        Me.rbtPretulActual.Name = "rbtPretulActual"
        Me.rbtPretulActual.Size = New System.Drawing.Size(265, 17)
        Me.rbtPretulActual.TabIndex = 3
        Me.rbtPretulActual.Text = "Pretul cel mai actual (data pretului cea mai actuala)"
        Me.rbtPretulActual.UseVisualStyleBackColor = True
        '
        'rbtPretMaxim
        '
        Me.rbtPretMaxim.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtPretMaxim.AutoSize = True
        Me.rbtPretMaxim.Location = New System.Drawing.Point(112, 138)
        Me.rbtPretMaxim.Name = "rbtPretMaxim"
        Me.rbtPretMaxim.Size = New System.Drawing.Size(213, 17)
        Me.rbtPretMaxim.TabIndex = 4
        Me.rbtPretMaxim.Text = "Pretul maxim (cel mai mare dintre preturi)"
        Me.rbtPretMaxim.UseVisualStyleBackColor = True
        '
        'lblAvansat
        '
        Me.lblAvansat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAvansat.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAvansat.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblAvansat.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvansat.Location = New System.Drawing.Point(3, 3)
        Me.lblAvansat.Name = "lblAvansat"
        Me.lblAvansat.Size = New System.Drawing.Size(518, 56)
        Me.lblAvansat.TabIndex = 26
        Me.lblAvansat.Text = "Selectati modalitatea de alegere a preturilor multiple (daca este cazul)"
        Me.lblAvansat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTitlu
        '
        Me.lblTitlu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitlu.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblTitlu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitlu.Location = New System.Drawing.Point(0, 0)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(532, 21)
        Me.lblTitlu.TabIndex = 24
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bgwTransfer
        '
        Me.bgwTransfer.WorkerSupportsCancellation = True
        '
        'tpCriteriuIdentificare
        '
        Me.tpCriteriuIdentificare.BackColor = System.Drawing.Color.Turquoise
        Me.tpCriteriuIdentificare.Controls.Add(Me.Panel2)
        Me.tpCriteriuIdentificare.Controls.Add(Me.Label1)
        Me.tpCriteriuIdentificare.Location = New System.Drawing.Point(4, 22)
        Me.tpCriteriuIdentificare.Name = "tpCriteriuIdentificare"
        Me.tpCriteriuIdentificare.Size = New System.Drawing.Size(524, 337)
        Me.tpCriteriuIdentificare.TabIndex = 8
        Me.tpCriteriuIdentificare.Text = "CriteriuIdentificare"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnRevenireIdentificare)
        Me.Panel2.Controls.Add(Me.rbIdentificareSimbDenUM)
        Me.Panel2.Controls.Add(Me.rbIdentificareSimbol)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 56)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(524, 281)
        Me.Panel2.TabIndex = 29
        '
        'btnRevenireIdentificare
        '
        Me.btnRevenireIdentificare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRevenireIdentificare.Location = New System.Drawing.Point(424, 242)
        Me.btnRevenireIdentificare.Name = "btnRevenireIdentificare"
        Me.btnRevenireIdentificare.Size = New System.Drawing.Size(75, 23)
        Me.btnRevenireIdentificare.TabIndex = 7
        Me.btnRevenireIdentificare.Text = "Revenire"
        Me.btnRevenireIdentificare.UseVisualStyleBackColor = True
        '
        'rbIdentificareSimbDenUM
        '
        Me.rbIdentificareSimbDenUM.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbIdentificareSimbDenUM.AutoSize = True
        Me.rbIdentificareSimbDenUM.Checked = True
        Me.rbIdentificareSimbDenUM.Location = New System.Drawing.Point(112, 65)
        Me.rbIdentificareSimbDenUM.Name = "rbIdentificareSimbDenUM"
        Me.rbIdentificareSimbDenUM.Size = New System.Drawing.Size(130, 17)
        Me.rbIdentificareSimbDenUM.TabIndex = 2
        Me.rbIdentificareSimbDenUM.TabStop = True
        Me.rbIdentificareSimbDenUM.Text = "Simbol, Denumire, UM"
        Me.rbIdentificareSimbDenUM.UseVisualStyleBackColor = True
        '
        'rbIdentificareSimbol
        '
        Me.rbIdentificareSimbol.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbIdentificareSimbol.AutoSize = True
        Me.rbIdentificareSimbol.Location = New System.Drawing.Point(112, 126)
        Me.rbIdentificareSimbol.Name = "rbIdentificareSimbol"
        Me.rbIdentificareSimbol.Size = New System.Drawing.Size(56, 17)
        Me.rbIdentificareSimbol.TabIndex = 3
        Me.rbIdentificareSimbol.Text = "Simbol"
        Me.rbIdentificareSimbol.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(524, 56)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Selectati modalitatea de identificare a resurselor"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAvansatIdentificare
        '
        Me.btnAvansatIdentificare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAvansatIdentificare.Location = New System.Drawing.Point(6, 236)
        Me.btnAvansatIdentificare.Name = "btnAvansatIdentificare"
        Me.btnAvansatIdentificare.Size = New System.Drawing.Size(75, 23)
        Me.btnAvansatIdentificare.TabIndex = 8
        Me.btnAvansatIdentificare.Text = "Avansat >>"
        Me.btnAvansatIdentificare.UseVisualStyleBackColor = True
        '
        'frmTipTransferPreturi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ClientSize = New System.Drawing.Size(532, 418)
        Me.Controls.Add(Me.tcTransferPreturi)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblTitlu)
        Me.Name = "frmTipTransferPreturi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmTipTransferPreturi"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.errprv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcTransferPreturi.ResumeLayout(False)
        Me.tpEfectuareTransfer.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsListaPreturi1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpSelectareDevize.ResumeLayout(False)
        Me.cmsActiune.ResumeLayout(False)
        Me.tpPreturiDuplicate.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.tpCriteriuIdentificare.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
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
    Friend WithEvents lblSelectInvBp As System.Windows.Forms.Label
    Friend WithEvents tpPreturiDuplicate As System.Windows.Forms.TabPage
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents rbtIntreabaPret As System.Windows.Forms.RadioButton
    Friend WithEvents rbtPretActualSetat As System.Windows.Forms.RadioButton
    Friend WithEvents rbtPretulActual As System.Windows.Forms.RadioButton
    Friend WithEvents rbtPretulAleator As System.Windows.Forms.RadioButton
    Friend WithEvents rbtPretMaxim As System.Windows.Forms.RadioButton
    Friend WithEvents lblAvansat As System.Windows.Forms.Label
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
    Friend WithEvents btnAvansatPrMultiplu As System.Windows.Forms.Button
    Friend WithEvents btnRevenirePrMultiplu As System.Windows.Forms.Button
    Friend WithEvents cmsActiune As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAddBPNou As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tpCriteriuIdentificare As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnRevenireIdentificare As System.Windows.Forms.Button
    Friend WithEvents rbIdentificareSimbDenUM As System.Windows.Forms.RadioButton
    Friend WithEvents rbIdentificareSimbol As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAvansatIdentificare As System.Windows.Forms.Button
End Class
