<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmProprietatiActivitate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProprietatiActivitate))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tbcModificActivitate = New System.Windows.Forms.TabControl
        Me.tbpInformatiiGeneraleActivitate = New System.Windows.Forms.TabPage
        Me.lblUM = New System.Windows.Forms.Label
        Me.cbUM = New System.Windows.Forms.CheckBox
        Me.txtUM = New System.Windows.Forms.TextBox
        Me.lblCantitate = New System.Windows.Forms.Label
        Me.cbCantitate = New System.Windows.Forms.CheckBox
        Me.txtCantitate = New System.Windows.Forms.TextBox
        Me.cbMunc = New System.Windows.Forms.CheckBox
        Me.cbMan = New System.Windows.Forms.CheckBox
        Me.cbDS = New System.Windows.Forms.CheckBox
        Me.dtpDataSfarsit = New System.Windows.Forms.DateTimePicker
        Me.lblDataSfarsit = New System.Windows.Forms.Label
        Me.lblDurata = New System.Windows.Forms.Label
        Me.btnGetNumarMuncitoriNecesar = New System.Windows.Forms.Button
        Me.cbDurata = New System.Windows.Forms.CheckBox
        Me.btnGetNecesarManopera = New System.Windows.Forms.Button
        Me.lblOreLucru = New System.Windows.Forms.Label
        Me.cbDI = New System.Windows.Forms.CheckBox
        Me.cbProc = New System.Windows.Forms.CheckBox
        Me.txtDurata = New System.Windows.Forms.TextBox
        Me.btnGetDurata = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.dudProcent = New System.Windows.Forms.NumericUpDown
        Me.dtpDataInceput = New System.Windows.Forms.DateTimePicker
        Me.lblDataInceput = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtTotalOreManoperaNecesare = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtNumarMuncitoriNecesar = New System.Windows.Forms.TextBox
        Me.cbDataFixa = New System.Windows.Forms.CheckBox
        Me.cbMilestone = New System.Windows.Forms.CheckBox
        Me.tbpPrecedenta = New System.Windows.Forms.TabPage
        Me.dtgPrecedenta = New GarneTo.Utilitare.DataGridViewExport
        Me.dtcIDPrecedenta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dtcdenumireActivitate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dtctipPrecedenta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dtcIntarziere = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ctmPrecedenta = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ctmAtasezActivitate = New System.Windows.Forms.ToolStripMenuItem
        Me.ctmModificPrecedenta = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ctmStergActivitate = New System.Windows.Forms.ToolStripMenuItem
        Me.tbpResurse = New System.Windows.Forms.TabPage
        Me.saveButton = New System.Windows.Forms.Button
        Me.valTextBox = New System.Windows.Forms.TextBox
        Me.dtgResurse = New GarneTo.Utilitare.DataGridViewExport
        Me.ctmResusa = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdaug = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAtasez = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiSterg = New System.Windows.Forms.ToolStripMenuItem
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bgwSalvare = New System.ComponentModel.BackgroundWorker
        Me.grpDenumireActivitate = New System.Windows.Forms.GroupBox
        Me.txtDenumireActivitate = New System.Windows.Forms.TextBox
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.FontDialog = New System.Windows.Forms.FontDialog
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cbIntotdeaunaDeasupra = New System.Windows.Forms.CheckBox
        Me.btnInainte = New System.Windows.Forms.Button
        Me.btnInapoi = New System.Windows.Forms.Button
        Me.btnSalveaza = New System.Windows.Forms.Button
        Me.btnRenunta = New System.Windows.Forms.Button
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.scSimbolDenumire = New System.Windows.Forms.SplitContainer
        Me.grpSimbolActivitate = New System.Windows.Forms.GroupBox
        Me.txtSimbolActivitate = New System.Windows.Forms.TextBox
        Me.tbcModificActivitate.SuspendLayout()
        Me.tbpInformatiiGeneraleActivitate.SuspendLayout()
        CType(Me.dudProcent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpPrecedenta.SuspendLayout()
        CType(Me.dtgPrecedenta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmPrecedenta.SuspendLayout()
        Me.tbpResurse.SuspendLayout()
        CType(Me.dtgResurse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmResusa.SuspendLayout()
        Me.grpDenumireActivitate.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.scSimbolDenumire.Panel1.SuspendLayout()
        Me.scSimbolDenumire.Panel2.SuspendLayout()
        Me.scSimbolDenumire.SuspendLayout()
        Me.grpSimbolActivitate.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbcModificActivitate
        '
        Me.tbcModificActivitate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbcModificActivitate.Controls.Add(Me.tbpInformatiiGeneraleActivitate)
        Me.tbcModificActivitate.Controls.Add(Me.tbpPrecedenta)
        Me.tbcModificActivitate.Controls.Add(Me.tbpResurse)
        Me.tbcModificActivitate.Location = New System.Drawing.Point(12, 72)
        Me.tbcModificActivitate.Name = "tbcModificActivitate"
        Me.tbcModificActivitate.SelectedIndex = 0
        Me.tbcModificActivitate.Size = New System.Drawing.Size(563, 263)
        Me.tbcModificActivitate.TabIndex = 4
        '
        'tbpInformatiiGeneraleActivitate
        '
        Me.tbpInformatiiGeneraleActivitate.BackColor = System.Drawing.Color.Transparent
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.lblUM)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.cbUM)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.txtUM)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.lblCantitate)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.cbCantitate)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.txtCantitate)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.cbMunc)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.cbMan)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.cbDS)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.dtpDataSfarsit)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.lblDataSfarsit)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.lblDurata)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.btnGetNumarMuncitoriNecesar)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.cbDurata)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.btnGetNecesarManopera)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.lblOreLucru)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.cbDI)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.cbProc)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.txtDurata)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.btnGetDurata)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.Label12)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.Label14)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.dudProcent)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.dtpDataInceput)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.lblDataInceput)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.Label15)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.txtTotalOreManoperaNecesare)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.Label16)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.txtNumarMuncitoriNecesar)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.cbDataFixa)
        Me.tbpInformatiiGeneraleActivitate.Controls.Add(Me.cbMilestone)
        Me.tbpInformatiiGeneraleActivitate.Location = New System.Drawing.Point(4, 22)
        Me.tbpInformatiiGeneraleActivitate.Name = "tbpInformatiiGeneraleActivitate"
        Me.tbpInformatiiGeneraleActivitate.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpInformatiiGeneraleActivitate.Size = New System.Drawing.Size(555, 237)
        Me.tbpInformatiiGeneraleActivitate.TabIndex = 0
        Me.tbpInformatiiGeneraleActivitate.Text = "Calcul Durata"
        Me.tbpInformatiiGeneraleActivitate.UseVisualStyleBackColor = True
        '
        'lblUM
        '
        Me.lblUM.AutoSize = True
        Me.lblUM.Location = New System.Drawing.Point(36, 189)
        Me.lblUM.Name = "lblUM"
        Me.lblUM.Size = New System.Drawing.Size(24, 13)
        Me.lblUM.TabIndex = 115
        Me.lblUM.Text = "UM"
        '
        'cbUM
        '
        Me.cbUM.AutoSize = True
        Me.cbUM.Location = New System.Drawing.Point(15, 189)
        Me.cbUM.Name = "cbUM"
        Me.cbUM.Size = New System.Drawing.Size(15, 14)
        Me.cbUM.TabIndex = 114
        Me.cbUM.UseVisualStyleBackColor = True
        Me.cbUM.Visible = False
        '
        'txtUM
        '
        Me.txtUM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUM.Location = New System.Drawing.Point(100, 186)
        Me.txtUM.Name = "txtUM"
        Me.txtUM.Size = New System.Drawing.Size(84, 20)
        Me.txtUM.TabIndex = 113
        '
        'lblCantitate
        '
        Me.lblCantitate.AutoSize = True
        Me.lblCantitate.Location = New System.Drawing.Point(36, 163)
        Me.lblCantitate.Name = "lblCantitate"
        Me.lblCantitate.Size = New System.Drawing.Size(49, 13)
        Me.lblCantitate.TabIndex = 112
        Me.lblCantitate.Text = "Cantitate"
        '
        'cbCantitate
        '
        Me.cbCantitate.AutoSize = True
        Me.cbCantitate.Location = New System.Drawing.Point(15, 163)
        Me.cbCantitate.Name = "cbCantitate"
        Me.cbCantitate.Size = New System.Drawing.Size(15, 14)
        Me.cbCantitate.TabIndex = 111
        Me.cbCantitate.UseVisualStyleBackColor = True
        Me.cbCantitate.Visible = False
        '
        'txtCantitate
        '
        Me.txtCantitate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantitate.Location = New System.Drawing.Point(100, 160)
        Me.txtCantitate.Name = "txtCantitate"
        Me.txtCantitate.Size = New System.Drawing.Size(84, 20)
        Me.txtCantitate.TabIndex = 110
        '
        'cbMunc
        '
        Me.cbMunc.AutoSize = True
        Me.cbMunc.Location = New System.Drawing.Point(333, 145)
        Me.cbMunc.Name = "cbMunc"
        Me.cbMunc.Size = New System.Drawing.Size(15, 14)
        Me.cbMunc.TabIndex = 109
        Me.cbMunc.UseVisualStyleBackColor = True
        Me.cbMunc.Visible = False
        '
        'cbMan
        '
        Me.cbMan.AutoSize = True
        Me.cbMan.Location = New System.Drawing.Point(333, 67)
        Me.cbMan.Name = "cbMan"
        Me.cbMan.Size = New System.Drawing.Size(15, 14)
        Me.cbMan.TabIndex = 108
        Me.cbMan.UseVisualStyleBackColor = True
        Me.cbMan.Visible = False
        '
        'cbDS
        '
        Me.cbDS.AutoSize = True
        Me.cbDS.Location = New System.Drawing.Point(15, 68)
        Me.cbDS.Name = "cbDS"
        Me.cbDS.Size = New System.Drawing.Size(15, 14)
        Me.cbDS.TabIndex = 107
        Me.cbDS.UseVisualStyleBackColor = True
        Me.cbDS.Visible = False
        '
        'dtpDataSfarsit
        '
        Me.dtpDataSfarsit.CustomFormat = "dd/MM/yyyy"
        Me.dtpDataSfarsit.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDataSfarsit.Location = New System.Drawing.Point(113, 65)
        Me.dtpDataSfarsit.Name = "dtpDataSfarsit"
        Me.dtpDataSfarsit.Size = New System.Drawing.Size(93, 20)
        Me.dtpDataSfarsit.TabIndex = 106
        '
        'lblDataSfarsit
        '
        Me.lblDataSfarsit.AutoSize = True
        Me.lblDataSfarsit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDataSfarsit.Location = New System.Drawing.Point(36, 68)
        Me.lblDataSfarsit.Name = "lblDataSfarsit"
        Me.lblDataSfarsit.Size = New System.Drawing.Size(63, 13)
        Me.lblDataSfarsit.TabIndex = 105
        Me.lblDataSfarsit.Text = "Data sfarsit:"
        '
        'lblDurata
        '
        Me.lblDurata.AutoSize = True
        Me.lblDurata.Location = New System.Drawing.Point(351, 87)
        Me.lblDurata.Name = "lblDurata"
        Me.lblDurata.Size = New System.Drawing.Size(57, 13)
        Me.lblDurata.TabIndex = 104
        Me.lblDurata.Text = "Durata zile"
        '
        'btnGetNumarMuncitoriNecesar
        '
        Me.btnGetNumarMuncitoriNecesar.BackgroundImage = CType(resources.GetObject("btnGetNumarMuncitoriNecesar.BackgroundImage"), System.Drawing.Image)
        Me.btnGetNumarMuncitoriNecesar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnGetNumarMuncitoriNecesar.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetNumarMuncitoriNecesar.Location = New System.Drawing.Point(289, 135)
        Me.btnGetNumarMuncitoriNecesar.Name = "btnGetNumarMuncitoriNecesar"
        Me.btnGetNumarMuncitoriNecesar.Size = New System.Drawing.Size(32, 31)
        Me.btnGetNumarMuncitoriNecesar.TabIndex = 103
        Me.btnGetNumarMuncitoriNecesar.UseVisualStyleBackColor = True
        '
        'cbDurata
        '
        Me.cbDurata.AutoSize = True
        Me.cbDurata.Location = New System.Drawing.Point(333, 106)
        Me.cbDurata.Name = "cbDurata"
        Me.cbDurata.Size = New System.Drawing.Size(15, 14)
        Me.cbDurata.TabIndex = 102
        Me.cbDurata.UseVisualStyleBackColor = True
        Me.cbDurata.Visible = False
        '
        'btnGetNecesarManopera
        '
        Me.btnGetNecesarManopera.BackgroundImage = CType(resources.GetObject("btnGetNecesarManopera.BackgroundImage"), System.Drawing.Image)
        Me.btnGetNecesarManopera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnGetNecesarManopera.Location = New System.Drawing.Point(289, 58)
        Me.btnGetNecesarManopera.Name = "btnGetNecesarManopera"
        Me.btnGetNecesarManopera.Size = New System.Drawing.Size(32, 31)
        Me.btnGetNecesarManopera.TabIndex = 98
        Me.btnGetNecesarManopera.UseVisualStyleBackColor = True
        '
        'lblOreLucru
        '
        Me.lblOreLucru.AutoSize = True
        Me.lblOreLucru.Location = New System.Drawing.Point(351, 131)
        Me.lblOreLucru.Name = "lblOreLucru"
        Me.lblOreLucru.Size = New System.Drawing.Size(0, 13)
        Me.lblOreLucru.TabIndex = 97
        '
        'cbDI
        '
        Me.cbDI.AutoSize = True
        Me.cbDI.Location = New System.Drawing.Point(15, 43)
        Me.cbDI.Name = "cbDI"
        Me.cbDI.Size = New System.Drawing.Size(15, 14)
        Me.cbDI.TabIndex = 92
        Me.cbDI.UseVisualStyleBackColor = True
        Me.cbDI.Visible = False
        '
        'cbProc
        '
        Me.cbProc.AutoSize = True
        Me.cbProc.Location = New System.Drawing.Point(15, 93)
        Me.cbProc.Name = "cbProc"
        Me.cbProc.Size = New System.Drawing.Size(15, 14)
        Me.cbProc.TabIndex = 91
        Me.cbProc.UseVisualStyleBackColor = True
        Me.cbProc.Visible = False
        '
        'txtDurata
        '
        Me.txtDurata.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDurata.Location = New System.Drawing.Point(354, 103)
        Me.txtDurata.Name = "txtDurata"
        Me.txtDurata.Size = New System.Drawing.Size(84, 20)
        Me.txtDurata.TabIndex = 88
        '
        'btnGetDurata
        '
        Me.btnGetDurata.BackgroundImage = CType(resources.GetObject("btnGetDurata.BackgroundImage"), System.Drawing.Image)
        Me.btnGetDurata.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnGetDurata.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetDurata.Location = New System.Drawing.Point(289, 96)
        Me.btnGetDurata.Name = "btnGetDurata"
        Me.btnGetDurata.Size = New System.Drawing.Size(32, 31)
        Me.btnGetDurata.TabIndex = 87
        Me.btnGetDurata.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(36, 93)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 13)
        Me.Label12.TabIndex = 82
        Me.Label12.Text = "Procent realizat:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(203, 93)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(15, 13)
        Me.Label14.TabIndex = 83
        Me.Label14.Text = "%"
        '
        'dudProcent
        '
        Me.dudProcent.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.dudProcent.Location = New System.Drawing.Point(125, 91)
        Me.dudProcent.Name = "dudProcent"
        Me.dudProcent.Size = New System.Drawing.Size(72, 20)
        Me.dudProcent.TabIndex = 84
        Me.dudProcent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtpDataInceput
        '
        Me.dtpDataInceput.CustomFormat = "dd/MM/yyyy"
        Me.dtpDataInceput.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDataInceput.Location = New System.Drawing.Point(113, 39)
        Me.dtpDataInceput.Name = "dtpDataInceput"
        Me.dtpDataInceput.Size = New System.Drawing.Size(93, 20)
        Me.dtpDataInceput.TabIndex = 81
        '
        'lblDataInceput
        '
        Me.lblDataInceput.AutoSize = True
        Me.lblDataInceput.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDataInceput.Location = New System.Drawing.Point(36, 43)
        Me.lblDataInceput.Name = "lblDataInceput"
        Me.lblDataInceput.Size = New System.Drawing.Size(71, 13)
        Me.lblDataInceput.TabIndex = 80
        Me.lblDataInceput.Text = "Data inceput:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(351, 48)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(149, 13)
        Me.Label15.TabIndex = 75
        Me.Label15.Text = "Total ore manopera necesare:"
        '
        'txtTotalOreManoperaNecesare
        '
        Me.txtTotalOreManoperaNecesare.Location = New System.Drawing.Point(354, 64)
        Me.txtTotalOreManoperaNecesare.MaxLength = 6
        Me.txtTotalOreManoperaNecesare.Name = "txtTotalOreManoperaNecesare"
        Me.txtTotalOreManoperaNecesare.Size = New System.Drawing.Size(163, 20)
        Me.txtTotalOreManoperaNecesare.TabIndex = 74
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(351, 126)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(147, 13)
        Me.Label16.TabIndex = 73
        Me.Label16.Text = "Numar de muncitori in echipa:"
        '
        'txtNumarMuncitoriNecesar
        '
        Me.txtNumarMuncitoriNecesar.Location = New System.Drawing.Point(354, 142)
        Me.txtNumarMuncitoriNecesar.MaxLength = 6
        Me.txtNumarMuncitoriNecesar.Name = "txtNumarMuncitoriNecesar"
        Me.txtNumarMuncitoriNecesar.Size = New System.Drawing.Size(45, 20)
        Me.txtNumarMuncitoriNecesar.TabIndex = 72
        '
        'cbDataFixa
        '
        Me.cbDataFixa.AutoSize = True
        Me.cbDataFixa.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDataFixa.Location = New System.Drawing.Point(15, 140)
        Me.cbDataFixa.Name = "cbDataFixa"
        Me.cbDataFixa.Size = New System.Drawing.Size(77, 17)
        Me.cbDataFixa.TabIndex = 17
        Me.cbDataFixa.Text = "Data fixa"
        Me.cbDataFixa.UseVisualStyleBackColor = True
        '
        'cbMilestone
        '
        Me.cbMilestone.AutoSize = True
        Me.cbMilestone.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMilestone.Location = New System.Drawing.Point(15, 117)
        Me.cbMilestone.Name = "cbMilestone"
        Me.cbMilestone.Size = New System.Drawing.Size(209, 17)
        Me.cbMilestone.TabIndex = 16
        Me.cbMilestone.Text = "Marcheaza ca punct intermediar"
        Me.cbMilestone.UseVisualStyleBackColor = True
        '
        'tbpPrecedenta
        '
        Me.tbpPrecedenta.BackColor = System.Drawing.Color.Transparent
        Me.tbpPrecedenta.Controls.Add(Me.dtgPrecedenta)
        Me.tbpPrecedenta.Location = New System.Drawing.Point(4, 22)
        Me.tbpPrecedenta.Name = "tbpPrecedenta"
        Me.tbpPrecedenta.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpPrecedenta.Size = New System.Drawing.Size(555, 237)
        Me.tbpPrecedenta.TabIndex = 1
        Me.tbpPrecedenta.Text = "Precedenta"
        Me.tbpPrecedenta.UseVisualStyleBackColor = True
        '
        'dtgPrecedenta
        '
        Me.dtgPrecedenta.AfiseazaButonExport = True
        Me.dtgPrecedenta.AfiseazaButonExportPermanent = False
        Me.dtgPrecedenta.AllowUserToAddRows = False
        Me.dtgPrecedenta.AllowUserToDeleteRows = False
        Me.dtgPrecedenta.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgPrecedenta.AutoGenerateColumns = False
        Me.dtgPrecedenta.AutoGerenareColoane = False
        Me.dtgPrecedenta.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dtgPrecedenta.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dtgPrecedenta.BackgroundColor = System.Drawing.Color.White
        Me.dtgPrecedenta.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dtgPrecedenta.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgPrecedenta.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dtcIDPrecedenta, Me.dtcdenumireActivitate, Me.dtctipPrecedenta, Me.dtcIntarziere})
        Me.dtgPrecedenta.ContextMenuStrip = Me.ctmPrecedenta
        Me.dtgPrecedenta.Location = New System.Drawing.Point(8, 6)
        Me.dtgPrecedenta.Name = "dtgPrecedenta"
        Me.dtgPrecedenta.PermiteEditareaMultipla = False
        Me.dtgPrecedenta.ReadOnly = True
        Me.dtgPrecedenta.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dtgPrecedenta.Size = New System.Drawing.Size(541, 228)
        Me.dtgPrecedenta.TabIndex = 12
        '
        'dtcIDPrecedenta
        '
        Me.dtcIDPrecedenta.DataPropertyName = "Simbol"
        Me.dtcIDPrecedenta.HeaderText = "ID"
        Me.dtcIDPrecedenta.Name = "dtcIDPrecedenta"
        Me.dtcIDPrecedenta.ReadOnly = True
        '
        'dtcdenumireActivitate
        '
        Me.dtcdenumireActivitate.DataPropertyName = "Denumire"
        Me.dtcdenumireActivitate.HeaderText = "Denumire Activitate"
        Me.dtcdenumireActivitate.Name = "dtcdenumireActivitate"
        Me.dtcdenumireActivitate.ReadOnly = True
        '
        'dtctipPrecedenta
        '
        Me.dtctipPrecedenta.DataPropertyName = "tipPrecedenta"
        Me.dtctipPrecedenta.HeaderText = "Tip Precedenta"
        Me.dtctipPrecedenta.Name = "dtctipPrecedenta"
        Me.dtctipPrecedenta.ReadOnly = True
        Me.dtctipPrecedenta.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'dtcIntarziere
        '
        Me.dtcIntarziere.DataPropertyName = "intarziere"
        Me.dtcIntarziere.HeaderText = "Intarziere"
        Me.dtcIntarziere.Name = "dtcIntarziere"
        Me.dtcIntarziere.ReadOnly = True
        '
        'ctmPrecedenta
        '
        Me.ctmPrecedenta.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ctmAtasezActivitate, Me.ctmModificPrecedenta, Me.ToolStripSeparator5, Me.ctmStergActivitate})
        Me.ctmPrecedenta.Name = "ctmResusa"
        Me.ctmPrecedenta.Size = New System.Drawing.Size(204, 76)
        '
        'ctmAtasezActivitate
        '
        Me.ctmAtasezActivitate.Enabled = False
        Me.ctmAtasezActivitate.Name = "ctmAtasezActivitate"
        Me.ctmAtasezActivitate.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.ctmAtasezActivitate.Size = New System.Drawing.Size(203, 22)
        Me.ctmAtasezActivitate.Text = "Atasez Activitate"
        '
        'ctmModificPrecedenta
        '
        Me.ctmModificPrecedenta.Name = "ctmModificPrecedenta"
        Me.ctmModificPrecedenta.Size = New System.Drawing.Size(203, 22)
        Me.ctmModificPrecedenta.Text = "Modific Precedenta"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(200, 6)
        '
        'ctmStergActivitate
        '
        Me.ctmStergActivitate.Enabled = False
        Me.ctmStergActivitate.Name = "ctmStergActivitate"
        Me.ctmStergActivitate.Size = New System.Drawing.Size(203, 22)
        Me.ctmStergActivitate.Text = "Sterg Activitate"
        '
        'tbpResurse
        '
        Me.tbpResurse.BackColor = System.Drawing.Color.Transparent
        Me.tbpResurse.Controls.Add(Me.saveButton)
        Me.tbpResurse.Controls.Add(Me.valTextBox)
        Me.tbpResurse.Controls.Add(Me.dtgResurse)
        Me.tbpResurse.Location = New System.Drawing.Point(4, 22)
        Me.tbpResurse.Name = "tbpResurse"
        Me.tbpResurse.Padding = New System.Windows.Forms.Padding(5)
        Me.tbpResurse.Size = New System.Drawing.Size(555, 237)
        Me.tbpResurse.TabIndex = 2
        Me.tbpResurse.Text = "Resurse"
        Me.tbpResurse.UseVisualStyleBackColor = True
        '
        'saveButton
        '
        Me.saveButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.saveButton.Enabled = False
        Me.saveButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.saveButton.Location = New System.Drawing.Point(8, 1)
        Me.saveButton.Name = "saveButton"
        Me.saveButton.Size = New System.Drawing.Size(44, 20)
        Me.saveButton.TabIndex = 22
        Me.saveButton.UseVisualStyleBackColor = True
        '
        'valTextBox
        '
        Me.valTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.valTextBox.BackColor = System.Drawing.SystemColors.Control
        Me.valTextBox.Location = New System.Drawing.Point(51, 1)
        Me.valTextBox.Name = "valTextBox"
        Me.valTextBox.ReadOnly = True
        Me.valTextBox.Size = New System.Drawing.Size(496, 20)
        Me.valTextBox.TabIndex = 21
        '
        'dtgResurse
        '
        Me.dtgResurse.AfiseazaButonExport = True
        Me.dtgResurse.AfiseazaButonExportPermanent = False
        Me.dtgResurse.AllowUserToAddRows = False
        Me.dtgResurse.AllowUserToDeleteRows = False
        Me.dtgResurse.AllowUserToResizeRows = False
        Me.dtgResurse.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgResurse.AutoGerenareColoane = True
        Me.dtgResurse.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dtgResurse.BackgroundColor = System.Drawing.Color.White
        Me.dtgResurse.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dtgResurse.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgResurse.ContextMenuStrip = Me.ctmResusa
        Me.dtgResurse.Location = New System.Drawing.Point(9, 19)
        Me.dtgResurse.Name = "dtgResurse"
        Me.dtgResurse.PermiteEditareaMultipla = False
        Me.dtgResurse.ReadOnly = True
        Me.dtgResurse.RowHeadersVisible = False
        Me.dtgResurse.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dtgResurse.Size = New System.Drawing.Size(537, 213)
        Me.dtgResurse.TabIndex = 1
        '
        'ctmResusa
        '
        Me.ctmResusa.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaug, Me.tsmiAtasez, Me.ToolStripSeparator4, Me.tsmiSterg})
        Me.ctmResusa.Name = "ctmResusa"
        Me.ctmResusa.Size = New System.Drawing.Size(228, 76)
        '
        'tsmiAdaug
        '
        Me.tsmiAdaug.Name = "tsmiAdaug"
        Me.tsmiAdaug.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.tsmiAdaug.Size = New System.Drawing.Size(227, 22)
        Me.tsmiAdaug.Text = "Adauga resursa noua"
        Me.tsmiAdaug.Visible = False
        '
        'tsmiAtasez
        '
        Me.tsmiAtasez.Name = "tsmiAtasez"
        Me.tsmiAtasez.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.tsmiAtasez.Size = New System.Drawing.Size(227, 22)
        Me.tsmiAtasez.Text = "Ataseaza resursa"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(224, 6)
        '
        'tsmiSterg
        '
        Me.tsmiSterg.Name = "tsmiSterg"
        Me.tsmiSterg.ShortcutKeyDisplayString = "Del"
        Me.tsmiSterg.Size = New System.Drawing.Size(227, 22)
        Me.tsmiSterg.Text = "Sterg resursa"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Denumire Activitate"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 124
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 125
        '
        'bgwSalvare
        '
        Me.bgwSalvare.WorkerReportsProgress = True
        Me.bgwSalvare.WorkerSupportsCancellation = True
        '
        'grpDenumireActivitate
        '
        Me.grpDenumireActivitate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpDenumireActivitate.Controls.Add(Me.txtDenumireActivitate)
        Me.grpDenumireActivitate.Location = New System.Drawing.Point(3, 3)
        Me.grpDenumireActivitate.Name = "grpDenumireActivitate"
        Me.grpDenumireActivitate.Size = New System.Drawing.Size(424, 48)
        Me.grpDenumireActivitate.TabIndex = 3
        Me.grpDenumireActivitate.TabStop = False
        Me.grpDenumireActivitate.Text = "Denumire activitate"
        '
        'txtDenumireActivitate
        '
        Me.txtDenumireActivitate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDenumireActivitate.BackColor = System.Drawing.SystemColors.Info
        Me.txtDenumireActivitate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDenumireActivitate.Location = New System.Drawing.Point(12, 19)
        Me.txtDenumireActivitate.Name = "txtDenumireActivitate"
        Me.txtDenumireActivitate.Size = New System.Drawing.Size(402, 21)
        Me.txtDenumireActivitate.TabIndex = 0
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Tip Precedenta"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.Width = 125
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Intarziere"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 124
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn5.HeaderText = "Cod"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 89
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Pret"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 89
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn8.HeaderText = "Cantitate"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 89
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn7.HeaderText = "Tip"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 89
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn6.HeaderText = "Denumire"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 89
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.RestoreDirectory = True
        Me.OpenFileDialog.Title = "Alegeti poza"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.cbIntotdeaunaDeasupra)
        Me.Panel1.Controls.Add(Me.btnInainte)
        Me.Panel1.Controls.Add(Me.btnInapoi)
        Me.Panel1.Controls.Add(Me.btnSalveaza)
        Me.Panel1.Controls.Add(Me.btnRenunta)
        Me.Panel1.Location = New System.Drawing.Point(9, 337)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(566, 34)
        Me.Panel1.TabIndex = 5
        '
        'cbIntotdeaunaDeasupra
        '
        Me.cbIntotdeaunaDeasupra.AutoSize = True
        Me.cbIntotdeaunaDeasupra.Checked = True
        Me.cbIntotdeaunaDeasupra.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbIntotdeaunaDeasupra.Location = New System.Drawing.Point(89, 10)
        Me.cbIntotdeaunaDeasupra.Name = "cbIntotdeaunaDeasupra"
        Me.cbIntotdeaunaDeasupra.Size = New System.Drawing.Size(130, 17)
        Me.cbIntotdeaunaDeasupra.TabIndex = 17
        Me.cbIntotdeaunaDeasupra.Text = "Intotdeauna deasupra"
        Me.cbIntotdeaunaDeasupra.UseVisualStyleBackColor = True
        '
        'btnInainte
        '
        Me.btnInainte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInainte.Location = New System.Drawing.Point(47, 6)
        Me.btnInainte.Name = "btnInainte"
        Me.btnInainte.Size = New System.Drawing.Size(36, 23)
        Me.btnInainte.TabIndex = 16
        Me.btnInainte.Text = " >>"
        Me.btnInainte.UseVisualStyleBackColor = True
        '
        'btnInapoi
        '
        Me.btnInapoi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInapoi.Location = New System.Drawing.Point(9, 6)
        Me.btnInapoi.Name = "btnInapoi"
        Me.btnInapoi.Size = New System.Drawing.Size(36, 23)
        Me.btnInapoi.TabIndex = 15
        Me.btnInapoi.Text = "<<"
        Me.btnInapoi.UseVisualStyleBackColor = True
        '
        'btnSalveaza
        '
        Me.btnSalveaza.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalveaza.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSalveaza.Location = New System.Drawing.Point(361, 6)
        Me.btnSalveaza.Name = "btnSalveaza"
        Me.btnSalveaza.Size = New System.Drawing.Size(97, 23)
        Me.btnSalveaza.TabIndex = 13
        Me.btnSalveaza.Text = "OK"
        Me.btnSalveaza.UseVisualStyleBackColor = True
        '
        'btnRenunta
        '
        Me.btnRenunta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRenunta.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnRenunta.Location = New System.Drawing.Point(464, 6)
        Me.btnRenunta.Name = "btnRenunta"
        Me.btnRenunta.Size = New System.Drawing.Size(98, 23)
        Me.btnRenunta.TabIndex = 14
        Me.btnRenunta.Text = "Cancel"
        Me.btnRenunta.UseVisualStyleBackColor = True
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn10.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 89
        '
        'scSimbolDenumire
        '
        Me.scSimbolDenumire.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.scSimbolDenumire.Location = New System.Drawing.Point(9, 12)
        Me.scSimbolDenumire.Name = "scSimbolDenumire"
        '
        'scSimbolDenumire.Panel1
        '
        Me.scSimbolDenumire.Panel1.Controls.Add(Me.grpSimbolActivitate)
        '
        'scSimbolDenumire.Panel2
        '
        Me.scSimbolDenumire.Panel2.Controls.Add(Me.grpDenumireActivitate)
        Me.scSimbolDenumire.Size = New System.Drawing.Size(566, 54)
        Me.scSimbolDenumire.SplitterDistance = 131
        Me.scSimbolDenumire.TabIndex = 6
        '
        'grpSimbolActivitate
        '
        Me.grpSimbolActivitate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpSimbolActivitate.Controls.Add(Me.txtSimbolActivitate)
        Me.grpSimbolActivitate.Location = New System.Drawing.Point(3, 3)
        Me.grpSimbolActivitate.Name = "grpSimbolActivitate"
        Me.grpSimbolActivitate.Size = New System.Drawing.Size(125, 48)
        Me.grpSimbolActivitate.TabIndex = 4
        Me.grpSimbolActivitate.TabStop = False
        Me.grpSimbolActivitate.Text = "Simbol activitate"
        '
        'txtSimbolActivitate
        '
        Me.txtSimbolActivitate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSimbolActivitate.BackColor = System.Drawing.SystemColors.Info
        Me.txtSimbolActivitate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSimbolActivitate.Location = New System.Drawing.Point(12, 19)
        Me.txtSimbolActivitate.Name = "txtSimbolActivitate"
        Me.txtSimbolActivitate.Size = New System.Drawing.Size(103, 21)
        Me.txtSimbolActivitate.TabIndex = 0
        '
        'frmProprietatiActivitate
        '
        Me.AcceptButton = Me.btnSalveaza
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnRenunta
        Me.ClientSize = New System.Drawing.Size(588, 386)
        Me.Controls.Add(Me.scSimbolDenumire)
        Me.Controls.Add(Me.tbcModificActivitate)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmProprietatiActivitate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Proprietati activitate"
        Me.tbcModificActivitate.ResumeLayout(False)
        Me.tbpInformatiiGeneraleActivitate.ResumeLayout(False)
        Me.tbpInformatiiGeneraleActivitate.PerformLayout()
        CType(Me.dudProcent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpPrecedenta.ResumeLayout(False)
        CType(Me.dtgPrecedenta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmPrecedenta.ResumeLayout(False)
        Me.tbpResurse.ResumeLayout(False)
        Me.tbpResurse.PerformLayout()
        CType(Me.dtgResurse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmResusa.ResumeLayout(False)
        Me.grpDenumireActivitate.ResumeLayout(False)
        Me.grpDenumireActivitate.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.scSimbolDenumire.Panel1.ResumeLayout(False)
        Me.scSimbolDenumire.Panel2.ResumeLayout(False)
        Me.scSimbolDenumire.ResumeLayout(False)
        Me.grpSimbolActivitate.ResumeLayout(False)
        Me.grpSimbolActivitate.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents tbcModificActivitate As System.Windows.Forms.TabControl
    Private WithEvents tbpInformatiiGeneraleActivitate As System.Windows.Forms.TabPage
    Private WithEvents lblUM As System.Windows.Forms.Label
    Private WithEvents cbUM As System.Windows.Forms.CheckBox
    Private WithEvents txtUM As System.Windows.Forms.TextBox
    Private WithEvents lblCantitate As System.Windows.Forms.Label
    Private WithEvents cbCantitate As System.Windows.Forms.CheckBox
    Private WithEvents txtCantitate As System.Windows.Forms.TextBox
    Private WithEvents cbMunc As System.Windows.Forms.CheckBox
    Private WithEvents cbMan As System.Windows.Forms.CheckBox
    Private WithEvents cbDS As System.Windows.Forms.CheckBox
    Private WithEvents dtpDataSfarsit As System.Windows.Forms.DateTimePicker
    Private WithEvents lblDataSfarsit As System.Windows.Forms.Label
    Private WithEvents lblDurata As System.Windows.Forms.Label
    Private WithEvents btnGetNumarMuncitoriNecesar As System.Windows.Forms.Button
    Private WithEvents cbDurata As System.Windows.Forms.CheckBox
    Private WithEvents btnGetNecesarManopera As System.Windows.Forms.Button
    Private WithEvents lblOreLucru As System.Windows.Forms.Label
    Private WithEvents cbDI As System.Windows.Forms.CheckBox
    Private WithEvents cbProc As System.Windows.Forms.CheckBox
    Private WithEvents txtDurata As System.Windows.Forms.TextBox
    Private WithEvents btnGetDurata As System.Windows.Forms.Button
    Private WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents Label14 As System.Windows.Forms.Label
    Private WithEvents dudProcent As System.Windows.Forms.NumericUpDown
    Private WithEvents dtpDataInceput As System.Windows.Forms.DateTimePicker
    Private WithEvents lblDataInceput As System.Windows.Forms.Label
    Private WithEvents Label15 As System.Windows.Forms.Label
    Private WithEvents txtTotalOreManoperaNecesare As System.Windows.Forms.TextBox
    Private WithEvents Label16 As System.Windows.Forms.Label
    Private WithEvents txtNumarMuncitoriNecesar As System.Windows.Forms.TextBox
    Private WithEvents cbDataFixa As System.Windows.Forms.CheckBox
    Private WithEvents cbMilestone As System.Windows.Forms.CheckBox
    Private WithEvents tbpPrecedenta As System.Windows.Forms.TabPage
    Private WithEvents dtgPrecedenta As GarneTo.Utilitare.DataGridViewExport
    Private WithEvents ctmPrecedenta As System.Windows.Forms.ContextMenuStrip
    Private WithEvents ctmAtasezActivitate As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ctmModificPrecedenta As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents ctmStergActivitate As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents tbpResurse As System.Windows.Forms.TabPage
    Private WithEvents saveButton As System.Windows.Forms.Button
    Private WithEvents valTextBox As System.Windows.Forms.TextBox
    Private WithEvents dtgResurse As GarneTo.Utilitare.DataGridViewExport
    Private WithEvents ctmResusa As System.Windows.Forms.ContextMenuStrip
    Private WithEvents tsmiAdaug As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents tsmiAtasez As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents tsmiSterg As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents bgwSalvare As System.ComponentModel.BackgroundWorker
    Private WithEvents grpDenumireActivitate As System.Windows.Forms.GroupBox
    Private WithEvents txtDenumireActivitate As System.Windows.Forms.TextBox
    Private WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Private WithEvents FontDialog As System.Windows.Forms.FontDialog
    Private WithEvents Panel1 As System.Windows.Forms.Panel
    Private WithEvents btnInainte As System.Windows.Forms.Button
    Private WithEvents btnInapoi As System.Windows.Forms.Button
    Private WithEvents btnSalveaza As System.Windows.Forms.Button
    Private WithEvents btnRenunta As System.Windows.Forms.Button
    Private WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents scSimbolDenumire As System.Windows.Forms.SplitContainer
    Private WithEvents grpSimbolActivitate As System.Windows.Forms.GroupBox
    Private WithEvents txtSimbolActivitate As System.Windows.Forms.TextBox
    Friend WithEvents dtcIDPrecedenta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtcdenumireActivitate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtctipPrecedenta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtcIntarziere As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents cbIntotdeaunaDeasupra As System.Windows.Forms.CheckBox
End Class
