<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTransportGrupeMateriale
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.dgvTransport = New GarneTo.Utilitare.DataGridViewExport
        Me.dgcol_CreareTRA = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgcol_CreareFraht = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgcol_DenumireTransport = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcol_DenumireGrupaMateriale = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcol_GreutateTotala = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcol_Distanta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcol_Tarif = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcol_UM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcol_Total = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcol_Simbol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcol_DenumireTransportCreat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmsTransport = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiCreazaArticole = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCreazaFraht = New System.Windows.Forms.ToolStripMenuItem
        Me.AnuleazaSelectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDistanta = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiTarif = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiTransport = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.cmsCapTabel = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pnlTipGenerareTransport = New System.Windows.Forms.Panel
        Me.lblAvertisment = New System.Windows.Forms.Label
        Me.rbtGenerareTransportInDevizeNoiInvestitie = New System.Windows.Forms.RadioButton
        Me.rbtGenerareTransportInDevizeNoiObiect = New System.Windows.Forms.RadioButton
        Me.rbtGenerareTransportInDevize = New System.Windows.Forms.RadioButton
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.bgwSalvare = New System.ComponentModel.BackgroundWorker
        Me.Label1 = New System.Windows.Forms.Label
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar
        CType(Me.dgvTransport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsTransport.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlTipGenerareTransport.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvTransport
        '
        Me.dgvTransport.AllowUserToAddRows = False
        Me.dgvTransport.AllowUserToDeleteRows = False
        Me.dgvTransport.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTransport.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcol_CreareTRA, Me.dgcol_CreareFraht, Me.dgcol_DenumireTransport, Me.dgcol_DenumireGrupaMateriale, Me.dgcol_GreutateTotala, Me.dgcol_Distanta, Me.dgcol_Tarif, Me.dgcol_UM, Me.dgcol_Total, Me.dgcol_Simbol, Me.dgcol_DenumireTransportCreat})
        Me.dgvTransport.ContextMenuStrip = Me.cmsTransport
        Me.dgvTransport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvTransport.Location = New System.Drawing.Point(0, 39)
        Me.dgvTransport.Name = "dgvTransport"
        Me.dgvTransport.Size = New System.Drawing.Size(1015, 259)
        Me.dgvTransport.TabIndex = 0
        '
        'dgcol_CreareTRA
        '
        Me.dgcol_CreareTRA.DataPropertyName = "CreareTRA"
        Me.dgcol_CreareTRA.HeaderText = "TRA"
        Me.dgcol_CreareTRA.Name = "dgcol_CreareTRA"
        Me.dgcol_CreareTRA.ReadOnly = True
        Me.dgcol_CreareTRA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dgcol_CreareTRA.Width = 50
        '
        'dgcol_CreareFraht
        '
        Me.dgcol_CreareFraht.DataPropertyName = "CreareFraht"
        Me.dgcol_CreareFraht.HeaderText = "Fraht"
        Me.dgcol_CreareFraht.Name = "dgcol_CreareFraht"
        Me.dgcol_CreareFraht.ReadOnly = True
        Me.dgcol_CreareFraht.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dgcol_CreareFraht.Width = 50
        '
        'dgcol_DenumireTransport
        '
        Me.dgcol_DenumireTransport.DataPropertyName = "DenumireTransport"
        Me.dgcol_DenumireTransport.HeaderText = "Mijloc de transport"
        Me.dgcol_DenumireTransport.Name = "dgcol_DenumireTransport"
        Me.dgcol_DenumireTransport.ReadOnly = True
        Me.dgcol_DenumireTransport.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcol_DenumireTransport.Width = 150
        '
        'dgcol_DenumireGrupaMateriale
        '
        Me.dgcol_DenumireGrupaMateriale.DataPropertyName = "DenumireGrupaMateriale"
        Me.dgcol_DenumireGrupaMateriale.HeaderText = "Categora de materiale"
        Me.dgcol_DenumireGrupaMateriale.Name = "dgcol_DenumireGrupaMateriale"
        Me.dgcol_DenumireGrupaMateriale.ReadOnly = True
        Me.dgcol_DenumireGrupaMateriale.Width = 200
        '
        'dgcol_GreutateTotala
        '
        Me.dgcol_GreutateTotala.DataPropertyName = "GreutateTotala"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgcol_GreutateTotala.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgcol_GreutateTotala.HeaderText = "Greutate (tone)"
        Me.dgcol_GreutateTotala.Name = "dgcol_GreutateTotala"
        Me.dgcol_GreutateTotala.ReadOnly = True
        '
        'dgcol_Distanta
        '
        Me.dgcol_Distanta.DataPropertyName = "Distanta"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgcol_Distanta.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgcol_Distanta.HeaderText = "Distanta (km)"
        Me.dgcol_Distanta.Name = "dgcol_Distanta"
        Me.dgcol_Distanta.Width = 75
        '
        'dgcol_Tarif
        '
        Me.dgcol_Tarif.DataPropertyName = "Tarif"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgcol_Tarif.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgcol_Tarif.HeaderText = "Tarif"
        Me.dgcol_Tarif.Name = "dgcol_Tarif"
        Me.dgcol_Tarif.Width = 75
        '
        'dgcol_UM
        '
        Me.dgcol_UM.DataPropertyName = "UM"
        Me.dgcol_UM.HeaderText = "UM"
        Me.dgcol_UM.Name = "dgcol_UM"
        Me.dgcol_UM.ReadOnly = True
        '
        'dgcol_Total
        '
        Me.dgcol_Total.DataPropertyName = "Total"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgcol_Total.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgcol_Total.HeaderText = "Valoare"
        Me.dgcol_Total.Name = "dgcol_Total"
        Me.dgcol_Total.ReadOnly = True
        '
        'dgcol_Simbol
        '
        Me.dgcol_Simbol.DataPropertyName = "Simbol"
        Me.dgcol_Simbol.HeaderText = "Simbolul"
        Me.dgcol_Simbol.Name = "dgcol_Simbol"
        '
        'dgcol_DenumireTransportCreat
        '
        Me.dgcol_DenumireTransportCreat.DataPropertyName = "DenumireTransportCreat"
        Me.dgcol_DenumireTransportCreat.HeaderText = "Denumirea"
        Me.dgcol_DenumireTransportCreat.Name = "dgcol_DenumireTransportCreat"
        Me.dgcol_DenumireTransportCreat.Width = 300
        '
        'cmsTransport
        '
        Me.cmsTransport.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCreazaArticole, Me.tsmiCreazaFraht, Me.AnuleazaSelectToolStripMenuItem, Me.tsmiDistanta, Me.tsmiTarif, Me.tsmiTransport, Me.ToolStripMenuItem1})
        Me.cmsTransport.Name = "cmsTransport"
        Me.cmsTransport.Size = New System.Drawing.Size(295, 158)
        '
        'tsmiCreazaArticole
        '
        Me.tsmiCreazaArticole.Name = "tsmiCreazaArticole"
        Me.tsmiCreazaArticole.Size = New System.Drawing.Size(294, 22)
        Me.tsmiCreazaArticole.Text = "Bifeaza TRA"
        '
        'tsmiCreazaFraht
        '
        Me.tsmiCreazaFraht.Name = "tsmiCreazaFraht"
        Me.tsmiCreazaFraht.Size = New System.Drawing.Size(294, 22)
        Me.tsmiCreazaFraht.Text = "Bifeaza fraht"
        '
        'AnuleazaSelectToolStripMenuItem
        '
        Me.AnuleazaSelectToolStripMenuItem.Name = "AnuleazaSelectToolStripMenuItem"
        Me.AnuleazaSelectToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.AnuleazaSelectToolStripMenuItem.Text = "Debifare"
        '
        'tsmiDistanta
        '
        Me.tsmiDistanta.Name = "tsmiDistanta"
        Me.tsmiDistanta.Size = New System.Drawing.Size(294, 22)
        Me.tsmiDistanta.Text = "Distanta ..."
        '
        'tsmiTarif
        '
        Me.tsmiTarif.Name = "tsmiTarif"
        Me.tsmiTarif.Size = New System.Drawing.Size(294, 22)
        Me.tsmiTarif.Text = "Tarif ..."
        '
        'tsmiTransport
        '
        Me.tsmiTransport.Name = "tsmiTransport"
        Me.tsmiTransport.Size = New System.Drawing.Size(294, 22)
        Me.tsmiTransport.Text = "Genereaza simbol si denumire TRA"
        Me.tsmiTransport.Visible = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(294, 22)
        Me.ToolStripMenuItem1.Text = "Setare automata denumire transport creat"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(897, 373)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(62, 23)
        Me.btnOK.TabIndex = 60
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(965, 373)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(62, 23)
        Me.btnCancel.TabIndex = 59
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'cmsCapTabel
        '
        Me.cmsCapTabel.Name = "cmsCapTabel"
        Me.cmsCapTabel.Size = New System.Drawing.Size(61, 4)
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.dgvTransport)
        Me.Panel1.Controls.Add(Me.ProgressBar2)
        Me.Panel1.Controls.Add(Me.pnlTipGenerareTransport)
        Me.Panel1.Controls.Add(Me.ProgressBar1)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1015, 344)
        Me.Panel1.TabIndex = 62
        '
        'pnlTipGenerareTransport
        '
        Me.pnlTipGenerareTransport.Controls.Add(Me.lblAvertisment)
        Me.pnlTipGenerareTransport.Controls.Add(Me.rbtGenerareTransportInDevizeNoiInvestitie)
        Me.pnlTipGenerareTransport.Controls.Add(Me.rbtGenerareTransportInDevizeNoiObiect)
        Me.pnlTipGenerareTransport.Controls.Add(Me.rbtGenerareTransportInDevize)
        Me.pnlTipGenerareTransport.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTipGenerareTransport.Location = New System.Drawing.Point(0, 0)
        Me.pnlTipGenerareTransport.Name = "pnlTipGenerareTransport"
        Me.pnlTipGenerareTransport.Size = New System.Drawing.Size(1015, 39)
        Me.pnlTipGenerareTransport.TabIndex = 2
        Me.pnlTipGenerareTransport.Visible = False
        '
        'lblAvertisment
        '
        Me.lblAvertisment.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblAvertisment.AutoSize = True
        Me.lblAvertisment.Location = New System.Drawing.Point(479, 23)
        Me.lblAvertisment.Name = "lblAvertisment"
        Me.lblAvertisment.Size = New System.Drawing.Size(409, 13)
        Me.lblAvertisment.TabIndex = 0
        Me.lblAvertisment.Text = "*) Pentru regenerarea articolelor TRA devizele create anterior vor trebui sterse m" & _
            "anual"
        Me.lblAvertisment.Visible = False
        '
        'rbtGenerareTransportInDevizeNoiInvestitie
        '
        Me.rbtGenerareTransportInDevizeNoiInvestitie.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.rbtGenerareTransportInDevizeNoiInvestitie.AutoSize = True
        Me.rbtGenerareTransportInDevizeNoiInvestitie.Location = New System.Drawing.Point(615, 4)
        Me.rbtGenerareTransportInDevizeNoiInvestitie.Name = "rbtGenerareTransportInDevizeNoiInvestitie"
        Me.rbtGenerareTransportInDevizeNoiInvestitie.Size = New System.Drawing.Size(333, 17)
        Me.rbtGenerareTransportInDevizeNoiInvestitie.TabIndex = 2
        Me.rbtGenerareTransportInDevizeNoiInvestitie.Text = "Genereaza articole TRA in deviz nou pe in obiect nou in investitie"
        Me.rbtGenerareTransportInDevizeNoiInvestitie.UseVisualStyleBackColor = True
        '
        'rbtGenerareTransportInDevizeNoiObiect
        '
        Me.rbtGenerareTransportInDevizeNoiObiect.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.rbtGenerareTransportInDevizeNoiObiect.AutoSize = True
        Me.rbtGenerareTransportInDevizeNoiObiect.Location = New System.Drawing.Point(316, 4)
        Me.rbtGenerareTransportInDevizeNoiObiect.Name = "rbtGenerareTransportInDevizeNoiObiect"
        Me.rbtGenerareTransportInDevizeNoiObiect.Size = New System.Drawing.Size(283, 17)
        Me.rbtGenerareTransportInDevizeNoiObiect.TabIndex = 1
        Me.rbtGenerareTransportInDevizeNoiObiect.Text = "Genereaza articole TRA in devize noi pe fiecare obiect"
        Me.rbtGenerareTransportInDevizeNoiObiect.UseVisualStyleBackColor = True
        '
        'rbtGenerareTransportInDevize
        '
        Me.rbtGenerareTransportInDevize.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.rbtGenerareTransportInDevize.AutoSize = True
        Me.rbtGenerareTransportInDevize.Checked = True
        Me.rbtGenerareTransportInDevize.Location = New System.Drawing.Point(67, 4)
        Me.rbtGenerareTransportInDevize.Name = "rbtGenerareTransportInDevize"
        Me.rbtGenerareTransportInDevize.Size = New System.Drawing.Size(229, 17)
        Me.rbtGenerareTransportInDevize.TabIndex = 0
        Me.rbtGenerareTransportInDevize.TabStop = True
        Me.rbtGenerareTransportInDevize.Text = "Generare articole TRA in devizele existente"
        Me.rbtGenerareTransportInDevize.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 321)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(1015, 23)
        Me.ProgressBar1.TabIndex = 1
        Me.ProgressBar1.Visible = False
        '
        'bgwSalvare
        '
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(607, 378)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 13)
        Me.Label1.TabIndex = 64
        Me.Label1.Text = "Total"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "DenumireTransport"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Denumire Transport"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.Width = 150
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "DenumireGrupaMateriale"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Denumire Grupa Materiale"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "GreutateTotala"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn3.HeaderText = "Greutate"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Distanta"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn4.HeaderText = "Distanta"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 75
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Tarif"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn5.HeaderText = "Tarif"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 75
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Total"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "DenumireTransportCreat"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn7.HeaderText = "Denumire Transport Creat"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 300
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Simbol"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Simbolul"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "DenumireTransportCreat"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Denumirea"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 300
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Location = New System.Drawing.Point(654, 374)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(168, 20)
        Me.TextBox1.TabIndex = 63
        Me.TextBox1.Text = "0"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.AutoSize = True
        Me.Button1.Location = New System.Drawing.Point(828, 373)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(23, 23)
        Me.Button1.TabIndex = 65
        Me.Button1.Text = "+"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar2.Location = New System.Drawing.Point(0, 298)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(1015, 23)
        Me.ProgressBar2.TabIndex = 3
        Me.ProgressBar2.Visible = False
        '
        'frmTransportGrupeMateriale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1039, 408)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Name = "frmTransportGrupeMateriale"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Generatorul articolelor de transport"
        CType(Me.dgvTransport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsTransport.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnlTipGenerareTransport.ResumeLayout(False)
        Me.pnlTipGenerareTransport.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents dgvTransport As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents cmsTransport As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsCapTabel As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tsmiCreazaArticole As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCreazaFraht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDistanta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiTarif As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnuleazaSelectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents bgwSalvare As System.ComponentModel.BackgroundWorker
    Friend WithEvents dgcol_CreareTRA As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgcol_CreareFraht As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgcol_DenumireTransport As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcol_DenumireGrupaMateriale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcol_GreutateTotala As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcol_Distanta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcol_Tarif As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcol_UM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcol_Total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcol_Simbol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcol_DenumireTransportCreat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents pnlTipGenerareTransport As System.Windows.Forms.Panel
    Friend WithEvents rbtGenerareTransportInDevizeNoiInvestitie As System.Windows.Forms.RadioButton
    Friend WithEvents rbtGenerareTransportInDevizeNoiObiect As System.Windows.Forms.RadioButton
    Friend WithEvents rbtGenerareTransportInDevize As System.Windows.Forms.RadioButton
    Friend WithEvents lblAvertisment As System.Windows.Forms.Label
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
End Class
