<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResursaBeneficiar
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmResursaBeneficiar))
        Me.lblInformatiiFisier = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnApply = New System.Windows.Forms.Button
        Me.dgvArticole = New GarneTo.Utilitare.DataGridViewExport
        Me.dgvtbc_AutoNr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_codDeviz = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_codGrupResursa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_codResursa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_PozitieDeviz = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_PozitieArticol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_PozitieInInvestitie = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Simbol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Denumire = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_UM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Pret = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Moneda = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_CantitateInArticol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_CantitateArticol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_CantitateTotal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_PretTotal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_CantitateBeneficiar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_TotalBeneficiar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_PretBeneficiar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dvwMaterialBeneficiar = New System.Data.DataView
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CompletToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProcentualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DelocToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiDistribuireCantBenefPartial = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.trvDevize = New GarneTo.DataSourceComponents.Investitii_DataSourceTreeview
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtCantitateTotal = New GarneTo.Utilitare.NumericTextBox
        Me.txtValoareTotal = New GarneTo.Utilitare.NumericTextBox
        Me.txtValoareMaterialBeneficiar = New GarneTo.Utilitare.NumericTextBox
        Me.txtCantitateMaterialBeneficiar = New GarneTo.Utilitare.NumericTextBox
        Me.cmsColoaneUtilizare = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiColoaneUtilizare_Pozitie = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiColoaneUtilizare_Simbol = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiColoaneUtilizare_Denumire = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiColoaneUtilizare_UM = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiColoaneUtilizare_Consum = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiColoaneUtilizare_CantiateArticol = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiColoaneUtilizare_TotalResursa = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiColoaneUtilizare_SalvareSetari = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.dgvArticole, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvwMaterialBeneficiar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.cmsColoaneUtilizare.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblInformatiiFisier
        '
        Me.lblInformatiiFisier.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInformatiiFisier.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInformatiiFisier.Location = New System.Drawing.Point(12, 9)
        Me.lblInformatiiFisier.Name = "lblInformatiiFisier"
        Me.lblInformatiiFisier.Size = New System.Drawing.Size(1096, 46)
        Me.lblInformatiiFisier.TabIndex = 49
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(910, 478)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(62, 23)
        Me.btnOK.TabIndex = 52
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(978, 478)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(62, 23)
        Me.btnCancel.TabIndex = 51
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnApply
        '
        Me.btnApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApply.Enabled = False
        Me.btnApply.Location = New System.Drawing.Point(1046, 478)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(62, 23)
        Me.btnApply.TabIndex = 50
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'dgvArticole
        '
        Me.dgvArticole.AllowUserToAddRows = False
        Me.dgvArticole.AllowUserToDeleteRows = False
        Me.dgvArticole.AutoGenerateColumns = False
        Me.dgvArticole.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvArticole.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvArticole.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvArticole.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvArticole.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvtbc_AutoNr, Me.dgvtbc_codDeviz, Me.dgvtbc_codGrupResursa, Me.dgvtbc_codResursa, Me.dgvtbc_PozitieDeviz, Me.dgvtbc_PozitieArticol, Me.dgvtbc_PozitieInInvestitie, Me.dgvtbc_Simbol, Me.dgvtbc_Denumire, Me.dgvtbc_UM, Me.dgvtbc_Pret, Me.dgvtbc_Moneda, Me.dgvtbc_CantitateInArticol, Me.dgvtbc_CantitateArticol, Me.dgvtbc_CantitateTotal, Me.dgvtbc_PretTotal, Me.dgvtbc_CantitateBeneficiar, Me.dgvtbc_TotalBeneficiar, Me.dgvtbc_PretBeneficiar})
        Me.dgvArticole.DataSource = Me.dvwMaterialBeneficiar
        Me.dgvArticole.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvArticole.Location = New System.Drawing.Point(189, 0)
        Me.dgvArticole.Name = "dgvArticole"
        Me.dgvArticole.Size = New System.Drawing.Size(907, 383)
        Me.dgvArticole.TabIndex = 53
        '
        'dgvtbc_AutoNr
        '
        Me.dgvtbc_AutoNr.DataPropertyName = "AutoNr"
        Me.dgvtbc_AutoNr.HeaderText = "Auto Nr"
        Me.dgvtbc_AutoNr.Name = "dgvtbc_AutoNr"
        Me.dgvtbc_AutoNr.ReadOnly = True
        Me.dgvtbc_AutoNr.Visible = False
        Me.dgvtbc_AutoNr.Width = 30
        '
        'dgvtbc_codDeviz
        '
        Me.dgvtbc_codDeviz.DataPropertyName = "codDeviz"
        Me.dgvtbc_codDeviz.HeaderText = "cod Deviz"
        Me.dgvtbc_codDeviz.Name = "dgvtbc_codDeviz"
        Me.dgvtbc_codDeviz.ReadOnly = True
        Me.dgvtbc_codDeviz.Visible = False
        Me.dgvtbc_codDeviz.Width = 45
        '
        'dgvtbc_codGrupResursa
        '
        Me.dgvtbc_codGrupResursa.DataPropertyName = "codGrupResursa"
        Me.dgvtbc_codGrupResursa.HeaderText = "cod Grup Resursa"
        Me.dgvtbc_codGrupResursa.Name = "dgvtbc_codGrupResursa"
        Me.dgvtbc_codGrupResursa.ReadOnly = True
        Me.dgvtbc_codGrupResursa.Visible = False
        Me.dgvtbc_codGrupResursa.Width = 45
        '
        'dgvtbc_codResursa
        '
        Me.dgvtbc_codResursa.DataPropertyName = "codResursa"
        Me.dgvtbc_codResursa.HeaderText = "codResursa"
        Me.dgvtbc_codResursa.Name = "dgvtbc_codResursa"
        Me.dgvtbc_codResursa.ReadOnly = True
        Me.dgvtbc_codResursa.Visible = False
        Me.dgvtbc_codResursa.Width = 45
        '
        'dgvtbc_PozitieDeviz
        '
        Me.dgvtbc_PozitieDeviz.DataPropertyName = "PozitieDeviz"
        Me.dgvtbc_PozitieDeviz.HeaderText = "Pozitie Deviz"
        Me.dgvtbc_PozitieDeviz.Name = "dgvtbc_PozitieDeviz"
        Me.dgvtbc_PozitieDeviz.ReadOnly = True
        Me.dgvtbc_PozitieDeviz.Visible = False
        '
        'dgvtbc_PozitieArticol
        '
        Me.dgvtbc_PozitieArticol.DataPropertyName = "PozitieArticol"
        Me.dgvtbc_PozitieArticol.HeaderText = "Pozitie in Deviz"
        Me.dgvtbc_PozitieArticol.Name = "dgvtbc_PozitieArticol"
        Me.dgvtbc_PozitieArticol.ReadOnly = True
        Me.dgvtbc_PozitieArticol.Visible = False
        '
        'dgvtbc_PozitieInInvestitie
        '
        Me.dgvtbc_PozitieInInvestitie.DataPropertyName = "PozitieInInvestitie"
        Me.dgvtbc_PozitieInInvestitie.HeaderText = "Pozitie"
        Me.dgvtbc_PozitieInInvestitie.Name = "dgvtbc_PozitieInInvestitie"
        '
        'dgvtbc_Simbol
        '
        Me.dgvtbc_Simbol.DataPropertyName = "Simbol"
        Me.dgvtbc_Simbol.HeaderText = "Simbol"
        Me.dgvtbc_Simbol.Name = "dgvtbc_Simbol"
        Me.dgvtbc_Simbol.ReadOnly = True
        '
        'dgvtbc_Denumire
        '
        Me.dgvtbc_Denumire.DataPropertyName = "Denumire"
        Me.dgvtbc_Denumire.HeaderText = "Denumire"
        Me.dgvtbc_Denumire.Name = "dgvtbc_Denumire"
        Me.dgvtbc_Denumire.ReadOnly = True
        Me.dgvtbc_Denumire.Width = 350
        '
        'dgvtbc_UM
        '
        Me.dgvtbc_UM.DataPropertyName = "UM"
        Me.dgvtbc_UM.HeaderText = "UM"
        Me.dgvtbc_UM.Name = "dgvtbc_UM"
        Me.dgvtbc_UM.ReadOnly = True
        Me.dgvtbc_UM.Width = 50
        '
        'dgvtbc_Pret
        '
        Me.dgvtbc_Pret.DataPropertyName = "Pret"
        Me.dgvtbc_Pret.HeaderText = "PU"
        Me.dgvtbc_Pret.Name = "dgvtbc_Pret"
        Me.dgvtbc_Pret.ReadOnly = True
        Me.dgvtbc_Pret.Width = 75
        '
        'dgvtbc_Moneda
        '
        Me.dgvtbc_Moneda.DataPropertyName = "Moneda"
        Me.dgvtbc_Moneda.HeaderText = "Mon"
        Me.dgvtbc_Moneda.Name = "dgvtbc_Moneda"
        Me.dgvtbc_Moneda.ReadOnly = True
        Me.dgvtbc_Moneda.Width = 50
        '
        'dgvtbc_CantitateInArticol
        '
        Me.dgvtbc_CantitateInArticol.DataPropertyName = "CantitateInArticol"
        Me.dgvtbc_CantitateInArticol.HeaderText = "Consum"
        Me.dgvtbc_CantitateInArticol.Name = "dgvtbc_CantitateInArticol"
        Me.dgvtbc_CantitateInArticol.ReadOnly = True
        Me.dgvtbc_CantitateInArticol.Width = 75
        '
        'dgvtbc_CantitateArticol
        '
        Me.dgvtbc_CantitateArticol.DataPropertyName = "CantitateArticol"
        Me.dgvtbc_CantitateArticol.HeaderText = "Cantitate Articol"
        Me.dgvtbc_CantitateArticol.Name = "dgvtbc_CantitateArticol"
        Me.dgvtbc_CantitateArticol.ReadOnly = True
        Me.dgvtbc_CantitateArticol.Width = 75
        '
        'dgvtbc_CantitateTotal
        '
        Me.dgvtbc_CantitateTotal.DataPropertyName = "CantitateTotal"
        Me.dgvtbc_CantitateTotal.HeaderText = "Total resursa"
        Me.dgvtbc_CantitateTotal.Name = "dgvtbc_CantitateTotal"
        Me.dgvtbc_CantitateTotal.ReadOnly = True
        Me.dgvtbc_CantitateTotal.Width = 75
        '
        'dgvtbc_PretTotal
        '
        Me.dgvtbc_PretTotal.DataPropertyName = "PretTotal"
        Me.dgvtbc_PretTotal.HeaderText = "Total"
        Me.dgvtbc_PretTotal.Name = "dgvtbc_PretTotal"
        Me.dgvtbc_PretTotal.ReadOnly = True
        Me.dgvtbc_PretTotal.Width = 75
        '
        'dgvtbc_CantitateBeneficiar
        '
        Me.dgvtbc_CantitateBeneficiar.DataPropertyName = "CantitateBeneficiar"
        Me.dgvtbc_CantitateBeneficiar.HeaderText = "Reteta Benef"
        Me.dgvtbc_CantitateBeneficiar.Name = "dgvtbc_CantitateBeneficiar"
        Me.dgvtbc_CantitateBeneficiar.Width = 75
        '
        'dgvtbc_TotalBeneficiar
        '
        Me.dgvtbc_TotalBeneficiar.DataPropertyName = "CantitateTotalBeneficiar"
        Me.dgvtbc_TotalBeneficiar.HeaderText = "Total Benef"
        Me.dgvtbc_TotalBeneficiar.Name = "dgvtbc_TotalBeneficiar"
        Me.dgvtbc_TotalBeneficiar.ReadOnly = True
        Me.dgvtbc_TotalBeneficiar.Width = 75
        '
        'dgvtbc_PretBeneficiar
        '
        Me.dgvtbc_PretBeneficiar.DataPropertyName = "PretBeneficiar"
        Me.dgvtbc_PretBeneficiar.HeaderText = "Pret Beneficiar"
        Me.dgvtbc_PretBeneficiar.Name = "dgvtbc_PretBeneficiar"
        Me.dgvtbc_PretBeneficiar.ReadOnly = True
        Me.dgvtbc_PretBeneficiar.Width = 75
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CompletToolStripMenuItem, Me.ProcentualToolStripMenuItem, Me.DelocToolStripMenuItem, Me.ToolStripMenuItem1, Me.tsmiDistribuireCantBenefPartial})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(132, 98)
        '
        'CompletToolStripMenuItem
        '
        Me.CompletToolStripMenuItem.Name = "CompletToolStripMenuItem"
        Me.CompletToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.CompletToolStripMenuItem.Text = "Complet"
        '
        'ProcentualToolStripMenuItem
        '
        Me.ProcentualToolStripMenuItem.Name = "ProcentualToolStripMenuItem"
        Me.ProcentualToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.ProcentualToolStripMenuItem.Text = "Procentual"
        '
        'DelocToolStripMenuItem
        '
        Me.DelocToolStripMenuItem.Name = "DelocToolStripMenuItem"
        Me.DelocToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.DelocToolStripMenuItem.Text = "Deloc"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(128, 6)
        '
        'tsmiDistribuireCantBenefPartial
        '
        Me.tsmiDistribuireCantBenefPartial.Name = "tsmiDistribuireCantBenefPartial"
        Me.tsmiDistribuireCantBenefPartial.Size = New System.Drawing.Size(131, 22)
        Me.tsmiDistribuireCantBenefPartial.Text = "Partial"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.dgvArticole)
        Me.Panel1.Controls.Add(Me.Splitter1)
        Me.Panel1.Controls.Add(Me.trvDevize)
        Me.Panel1.Location = New System.Drawing.Point(12, 63)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1096, 383)
        Me.Panel1.TabIndex = 58
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(184, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(5, 383)
        Me.Splitter1.TabIndex = 55
        Me.Splitter1.TabStop = False
        '
        'trvDevize
        '
        Me.trvDevize.AfiseazaPozitieConcatenat = False
        Me.trvDevize.AfiseazaSimbol = False
        Me.trvDevize.AfiseazaWBS = False
        Me.trvDevize.AutoCheckFii = False
        Me.trvDevize.BackColor = System.Drawing.SystemColors.Control
        Me.trvDevize.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.trvDevize.codParinteTop = CType(0, Long)
        Me.trvDevize.Dock = System.Windows.Forms.DockStyle.Left
        Me.trvDevize.ImageIndex = 0
        Me.trvDevize.Indent = 20
        Me.trvDevize.ItemHeight = 25
        Me.trvDevize.Location = New System.Drawing.Point(0, 0)
        Me.trvDevize.Name = "trvDevize"
        Me.trvDevize.OrdonareNoduriInParinte = Nothing
        Me.trvDevize.PierdeSelectiaLaClick = False
        Me.trvDevize.SelectedDataSourceNode = Nothing
        Me.trvDevize.SelectedImageIndex = 0
        Me.trvDevize.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvDevize.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvDevize.SelectedNodeKeepsNodeIcon = False
        Me.trvDevize.SelectNodeAfterEdit = True
        Me.trvDevize.SelectNodeOnMouseDown = False
        Me.trvDevize.Size = New System.Drawing.Size(184, 383)
        Me.trvDevize.Sorted = True
        Me.trvDevize.TabIndex = 54
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(699, 456)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 59
        Me.Label1.Text = "Cantitate ofertata"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(867, 456)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(175, 13)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = "din care aprovizionata de beneficiar"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCantitateTotal
        '
        Me.txtCantitateTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCantitateTotal.Location = New System.Drawing.Point(787, 452)
        Me.txtCantitateTotal.Name = "txtCantitateTotal"
        Me.txtCantitateTotal.NumberFormat = "#,#0.00"
        Me.txtCantitateTotal.ReadOnly = True
        Me.txtCantitateTotal.Size = New System.Drawing.Size(67, 20)
        Me.txtCantitateTotal.TabIndex = 57
        Me.txtCantitateTotal.Text = "0,00"
        Me.txtCantitateTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCantitateTotal.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtValoareTotal
        '
        Me.txtValoareTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValoareTotal.Location = New System.Drawing.Point(822, 477)
        Me.txtValoareTotal.Name = "txtValoareTotal"
        Me.txtValoareTotal.NumberFormat = "#,#0.00"
        Me.txtValoareTotal.Size = New System.Drawing.Size(67, 20)
        Me.txtValoareTotal.TabIndex = 56
        Me.txtValoareTotal.Text = "0,00"
        Me.txtValoareTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValoareTotal.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtValoareTotal.Visible = False
        '
        'txtValoareMaterialBeneficiar
        '
        Me.txtValoareMaterialBeneficiar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValoareMaterialBeneficiar.Location = New System.Drawing.Point(749, 477)
        Me.txtValoareMaterialBeneficiar.Name = "txtValoareMaterialBeneficiar"
        Me.txtValoareMaterialBeneficiar.NumberFormat = "#,#0.00"
        Me.txtValoareMaterialBeneficiar.Size = New System.Drawing.Size(67, 20)
        Me.txtValoareMaterialBeneficiar.TabIndex = 55
        Me.txtValoareMaterialBeneficiar.Text = "0,00"
        Me.txtValoareMaterialBeneficiar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValoareMaterialBeneficiar.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtValoareMaterialBeneficiar.Visible = False
        '
        'txtCantitateMaterialBeneficiar
        '
        Me.txtCantitateMaterialBeneficiar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCantitateMaterialBeneficiar.Location = New System.Drawing.Point(1041, 452)
        Me.txtCantitateMaterialBeneficiar.Name = "txtCantitateMaterialBeneficiar"
        Me.txtCantitateMaterialBeneficiar.NumberFormat = "#,#0.00"
        Me.txtCantitateMaterialBeneficiar.Size = New System.Drawing.Size(67, 20)
        Me.txtCantitateMaterialBeneficiar.TabIndex = 54
        Me.txtCantitateMaterialBeneficiar.Text = "0,00"
        Me.txtCantitateMaterialBeneficiar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCantitateMaterialBeneficiar.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cmsColoaneUtilizare
        '
        Me.cmsColoaneUtilizare.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiColoaneUtilizare_Pozitie, Me.tsmiColoaneUtilizare_Simbol, Me.tsmiColoaneUtilizare_Denumire, Me.tsmiColoaneUtilizare_UM, Me.tsmiColoaneUtilizare_Consum, Me.tsmiColoaneUtilizare_CantiateArticol, Me.tsmiColoaneUtilizare_TotalResursa, Me.ToolStripSeparator1, Me.tsmiColoaneUtilizare_SalvareSetari})
        Me.cmsColoaneUtilizare.Name = "cmsColoaneUtilizare"
        Me.cmsColoaneUtilizare.Size = New System.Drawing.Size(155, 186)
        '
        'tsmiColoaneUtilizare_Pozitie
        '
        Me.tsmiColoaneUtilizare_Pozitie.Checked = True
        Me.tsmiColoaneUtilizare_Pozitie.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiColoaneUtilizare_Pozitie.Name = "tsmiColoaneUtilizare_Pozitie"
        Me.tsmiColoaneUtilizare_Pozitie.Size = New System.Drawing.Size(154, 22)
        Me.tsmiColoaneUtilizare_Pozitie.Text = "Pozitie"
        '
        'tsmiColoaneUtilizare_Simbol
        '
        Me.tsmiColoaneUtilizare_Simbol.Checked = True
        Me.tsmiColoaneUtilizare_Simbol.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiColoaneUtilizare_Simbol.Name = "tsmiColoaneUtilizare_Simbol"
        Me.tsmiColoaneUtilizare_Simbol.Size = New System.Drawing.Size(154, 22)
        Me.tsmiColoaneUtilizare_Simbol.Text = "Simbol"
        '
        'tsmiColoaneUtilizare_Denumire
        '
        Me.tsmiColoaneUtilizare_Denumire.Checked = True
        Me.tsmiColoaneUtilizare_Denumire.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiColoaneUtilizare_Denumire.Name = "tsmiColoaneUtilizare_Denumire"
        Me.tsmiColoaneUtilizare_Denumire.Size = New System.Drawing.Size(154, 22)
        Me.tsmiColoaneUtilizare_Denumire.Text = "Denumire"
        '
        'tsmiColoaneUtilizare_UM
        '
        Me.tsmiColoaneUtilizare_UM.Checked = True
        Me.tsmiColoaneUtilizare_UM.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiColoaneUtilizare_UM.Name = "tsmiColoaneUtilizare_UM"
        Me.tsmiColoaneUtilizare_UM.Size = New System.Drawing.Size(154, 22)
        Me.tsmiColoaneUtilizare_UM.Text = "UM"
        '
        'tsmiColoaneUtilizare_Consum
        '
        Me.tsmiColoaneUtilizare_Consum.Checked = True
        Me.tsmiColoaneUtilizare_Consum.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiColoaneUtilizare_Consum.Name = "tsmiColoaneUtilizare_Consum"
        Me.tsmiColoaneUtilizare_Consum.Size = New System.Drawing.Size(154, 22)
        Me.tsmiColoaneUtilizare_Consum.Text = "Consum"
        '
        'tsmiColoaneUtilizare_CantiateArticol
        '
        Me.tsmiColoaneUtilizare_CantiateArticol.Checked = True
        Me.tsmiColoaneUtilizare_CantiateArticol.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiColoaneUtilizare_CantiateArticol.Name = "tsmiColoaneUtilizare_CantiateArticol"
        Me.tsmiColoaneUtilizare_CantiateArticol.Size = New System.Drawing.Size(154, 22)
        Me.tsmiColoaneUtilizare_CantiateArticol.Text = "Cantiate articol"
        '
        'tsmiColoaneUtilizare_TotalResursa
        '
        Me.tsmiColoaneUtilizare_TotalResursa.Checked = True
        Me.tsmiColoaneUtilizare_TotalResursa.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiColoaneUtilizare_TotalResursa.Name = "tsmiColoaneUtilizare_TotalResursa"
        Me.tsmiColoaneUtilizare_TotalResursa.Size = New System.Drawing.Size(154, 22)
        Me.tsmiColoaneUtilizare_TotalResursa.Text = "Total resursa"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(151, 6)
        '
        'tsmiColoaneUtilizare_SalvareSetari
        '
        Me.tsmiColoaneUtilizare_SalvareSetari.Name = "tsmiColoaneUtilizare_SalvareSetari"
        Me.tsmiColoaneUtilizare_SalvareSetari.Size = New System.Drawing.Size(154, 22)
        Me.tsmiColoaneUtilizare_SalvareSetari.Text = "Salvare setari"
        '
        'frmResursaBeneficiar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1120, 509)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtCantitateTotal)
        Me.Controls.Add(Me.txtValoareTotal)
        Me.Controls.Add(Me.txtValoareMaterialBeneficiar)
        Me.Controls.Add(Me.txtCantitateMaterialBeneficiar)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.lblInformatiiFisier)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmResursaBeneficiar"
        Me.Text = "Material Beneficiar"
        CType(Me.dgvArticole, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvwMaterialBeneficiar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.cmsColoaneUtilizare.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblInformatiiFisier As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents dgvArticole As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txtCantitateMaterialBeneficiar As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtValoareMaterialBeneficiar As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtValoareTotal As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtCantitateTotal As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents dvwMaterialBeneficiar As System.Data.DataView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents trvDevize As GarneTo.DataSourceComponents.Investitii_DataSourceTreeview
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CompletToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProcentualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DelocToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiDistribuireCantBenefPartial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsColoaneUtilizare As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiColoaneUtilizare_Pozitie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiColoaneUtilizare_Simbol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiColoaneUtilizare_Denumire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiColoaneUtilizare_UM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiColoaneUtilizare_Consum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiColoaneUtilizare_CantiateArticol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiColoaneUtilizare_TotalResursa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiColoaneUtilizare_SalvareSetari As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents dgvtbc_AutoNr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_codDeviz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_codGrupResursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_codResursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_PozitieDeviz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_PozitieArticol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_PozitieInInvestitie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Simbol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Denumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_UM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Pret As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Moneda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_CantitateInArticol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_CantitateArticol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_CantitateTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_PretTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_CantitateBeneficiar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_TotalBeneficiar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_PretBeneficiar As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
