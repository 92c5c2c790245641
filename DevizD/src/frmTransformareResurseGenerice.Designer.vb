<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTransformareResurseGenerice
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.cbArticole = New System.Windows.Forms.CheckBox()
        Me.cbMateriale = New System.Windows.Forms.CheckBox()
        Me.cbManopera = New System.Windows.Forms.CheckBox()
        Me.cbUtilaje = New System.Windows.Forms.CheckBox()
        Me.cbTransporturi = New System.Windows.Forms.CheckBox()
        Me.pnlFiltruMateriale = New System.Windows.Forms.Panel()
        Me.nudMaximMateriale = New System.Windows.Forms.NumericUpDown()
        Me.lblSiMateriale = New System.Windows.Forms.Label()
        Me.nudMinimMateriale = New System.Windows.Forms.NumericUpDown()
        Me.lblIntreMateriale = New System.Windows.Forms.Label()
        Me.lblNumarCaractereMateriale = New System.Windows.Forms.Label()
        Me.pnlFiltruManopera = New System.Windows.Forms.Panel()
        Me.nudMaximManopera = New System.Windows.Forms.NumericUpDown()
        Me.lblSiManopera = New System.Windows.Forms.Label()
        Me.nudMinimManopera = New System.Windows.Forms.NumericUpDown()
        Me.lblIntreManopera = New System.Windows.Forms.Label()
        Me.lblNumarCaractereManopera = New System.Windows.Forms.Label()
        Me.pnlFiltruUtilaje = New System.Windows.Forms.Panel()
        Me.nudMaximUtilaje = New System.Windows.Forms.NumericUpDown()
        Me.lblSiUtilaje = New System.Windows.Forms.Label()
        Me.nudMinimUtilaje = New System.Windows.Forms.NumericUpDown()
        Me.lblIntreUtilaje = New System.Windows.Forms.Label()
        Me.lblNumarCaractereUtilaje = New System.Windows.Forms.Label()
        Me.pnlDefaultMateriale = New System.Windows.Forms.Panel()
        Me.cmbCAENMateriale = New System.Windows.Forms.ComboBox()
        Me.cmbGrupaMateriale = New System.Windows.Forms.ComboBox()
        Me.txtGreutateMateriale = New System.Windows.Forms.TextBox()
        Me.lblCAENMateriale = New System.Windows.Forms.Label()
        Me.lblGrupaMateriale = New System.Windows.Forms.Label()
        Me.lblGreutateMateriale = New System.Windows.Forms.Label()
        Me.pnlDefaultManopera = New System.Windows.Forms.Panel()
        Me.txtUMManopera = New System.Windows.Forms.TextBox()
        Me.lblUMManopera = New System.Windows.Forms.Label()
        Me.pnlDefaultUtilaje = New System.Windows.Forms.Panel()
        Me.cmbTipUtilaje = New System.Windows.Forms.ComboBox()
        Me.txtUMUtilaje = New System.Windows.Forms.TextBox()
        Me.lblTipUtilaje = New System.Windows.Forms.Label()
        Me.lblUMUtilaje = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.lblTipResursa = New System.Windows.Forms.Label()
        Me.lblFiltrareCaractere = New System.Windows.Forms.Label()
        Me.lblValoriImplicite = New System.Windows.Forms.Label()
        Me.lblAnunt = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.pnlFiltruMateriale.SuspendLayout()
        CType(Me.nudMaximMateriale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMinimMateriale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFiltruManopera.SuspendLayout()
        CType(Me.nudMaximManopera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMinimManopera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFiltruUtilaje.SuspendLayout()
        CType(Me.nudMaximUtilaje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMinimUtilaje, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDefaultMateriale.SuspendLayout()
        Me.pnlDefaultManopera.SuspendLayout()
        Me.pnlDefaultUtilaje.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 190.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.cbArticole, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cbMateriale, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cbManopera, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cbUtilaje, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.cbTransporturi, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.pnlFiltruMateriale, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.pnlFiltruManopera, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.pnlFiltruUtilaje, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.pnlDefaultMateriale, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.pnlDefaultManopera, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.pnlDefaultUtilaje, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTipResursa, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblFiltrareCaractere, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblValoriImplicite, 2, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 58)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(638, 302)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'cbArticole
        '
        Me.cbArticole.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cbArticole.AutoSize = True
        Me.cbArticole.Enabled = False
        Me.cbArticole.Location = New System.Drawing.Point(3, 16)
        Me.cbArticole.Name = "cbArticole"
        Me.cbArticole.Size = New System.Drawing.Size(61, 17)
        Me.cbArticole.TabIndex = 0
        Me.cbArticole.Text = "Articole"
        Me.cbArticole.UseVisualStyleBackColor = True
        '
        'cbMateriale
        '
        Me.cbMateriale.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cbMateriale.AutoSize = True
        Me.cbMateriale.Checked = True
        Me.cbMateriale.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMateriale.Location = New System.Drawing.Point(3, 68)
        Me.cbMateriale.Name = "cbMateriale"
        Me.cbMateriale.Size = New System.Drawing.Size(69, 17)
        Me.cbMateriale.TabIndex = 1
        Me.cbMateriale.Text = "Materiale"
        Me.cbMateriale.UseVisualStyleBackColor = True
        '
        'cbManopera
        '
        Me.cbManopera.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cbManopera.AutoSize = True
        Me.cbManopera.Checked = True
        Me.cbManopera.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbManopera.Location = New System.Drawing.Point(3, 149)
        Me.cbManopera.Name = "cbManopera"
        Me.cbManopera.Size = New System.Drawing.Size(74, 17)
        Me.cbManopera.TabIndex = 2
        Me.cbManopera.Text = "Manopera"
        Me.cbManopera.UseVisualStyleBackColor = True
        '
        'cbUtilaje
        '
        Me.cbUtilaje.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cbUtilaje.AutoSize = True
        Me.cbUtilaje.Checked = True
        Me.cbUtilaje.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbUtilaje.Location = New System.Drawing.Point(3, 230)
        Me.cbUtilaje.Name = "cbUtilaje"
        Me.cbUtilaje.Size = New System.Drawing.Size(55, 17)
        Me.cbUtilaje.TabIndex = 3
        Me.cbUtilaje.Text = "Utilaje"
        Me.cbUtilaje.UseVisualStyleBackColor = True
        '
        'cbTransporturi
        '
        Me.cbTransporturi.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cbTransporturi.AutoSize = True
        Me.cbTransporturi.Enabled = False
        Me.cbTransporturi.Location = New System.Drawing.Point(3, 282)
        Me.cbTransporturi.Name = "cbTransporturi"
        Me.cbTransporturi.Size = New System.Drawing.Size(82, 17)
        Me.cbTransporturi.TabIndex = 4
        Me.cbTransporturi.Text = "Transporturi"
        Me.cbTransporturi.UseVisualStyleBackColor = True
        '
        'pnlFiltruMateriale
        '
        Me.pnlFiltruMateriale.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlFiltruMateriale.Controls.Add(Me.nudMaximMateriale)
        Me.pnlFiltruMateriale.Controls.Add(Me.lblSiMateriale)
        Me.pnlFiltruMateriale.Controls.Add(Me.nudMinimMateriale)
        Me.pnlFiltruMateriale.Controls.Add(Me.lblIntreMateriale)
        Me.pnlFiltruMateriale.Controls.Add(Me.lblNumarCaractereMateriale)
        Me.pnlFiltruMateriale.Location = New System.Drawing.Point(93, 39)
        Me.pnlFiltruMateriale.Name = "pnlFiltruMateriale"
        Me.pnlFiltruMateriale.Size = New System.Drawing.Size(184, 75)
        Me.pnlFiltruMateriale.TabIndex = 5
        '
        'nudMaximMateriale
        '
        Me.nudMaximMateriale.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudMaximMateriale.Location = New System.Drawing.Point(122, 35)
        Me.nudMaximMateriale.Name = "nudMaximMateriale"
        Me.nudMaximMateriale.Size = New System.Drawing.Size(55, 20)
        Me.nudMaximMateriale.TabIndex = 9
        Me.nudMaximMateriale.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'lblSiMateriale
        '
        Me.lblSiMateriale.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSiMateriale.AutoSize = True
        Me.lblSiMateriale.Location = New System.Drawing.Point(102, 37)
        Me.lblSiMateriale.Name = "lblSiMateriale"
        Me.lblSiMateriale.Size = New System.Drawing.Size(14, 13)
        Me.lblSiMateriale.TabIndex = 8
        Me.lblSiMateriale.Text = "si"
        '
        'nudMinimMateriale
        '
        Me.nudMinimMateriale.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudMinimMateriale.Location = New System.Drawing.Point(41, 35)
        Me.nudMinimMateriale.Name = "nudMinimMateriale"
        Me.nudMinimMateriale.Size = New System.Drawing.Size(55, 20)
        Me.nudMinimMateriale.TabIndex = 7
        Me.nudMinimMateriale.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'lblIntreMateriale
        '
        Me.lblIntreMateriale.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblIntreMateriale.AutoSize = True
        Me.lblIntreMateriale.Location = New System.Drawing.Point(7, 37)
        Me.lblIntreMateriale.Name = "lblIntreMateriale"
        Me.lblIntreMateriale.Size = New System.Drawing.Size(28, 13)
        Me.lblIntreMateriale.TabIndex = 6
        Me.lblIntreMateriale.Text = "Intre"
        '
        'lblNumarCaractereMateriale
        '
        Me.lblNumarCaractereMateriale.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblNumarCaractereMateriale.AutoSize = True
        Me.lblNumarCaractereMateriale.Location = New System.Drawing.Point(8, 19)
        Me.lblNumarCaractereMateriale.Name = "lblNumarCaractereMateriale"
        Me.lblNumarCaractereMateriale.Size = New System.Drawing.Size(89, 13)
        Me.lblNumarCaractereMateriale.TabIndex = 5
        Me.lblNumarCaractereMateriale.Text = "Numar caractere:"
        '
        'pnlFiltruManopera
        '
        Me.pnlFiltruManopera.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlFiltruManopera.Controls.Add(Me.nudMaximManopera)
        Me.pnlFiltruManopera.Controls.Add(Me.lblSiManopera)
        Me.pnlFiltruManopera.Controls.Add(Me.nudMinimManopera)
        Me.pnlFiltruManopera.Controls.Add(Me.lblIntreManopera)
        Me.pnlFiltruManopera.Controls.Add(Me.lblNumarCaractereManopera)
        Me.pnlFiltruManopera.Location = New System.Drawing.Point(93, 120)
        Me.pnlFiltruManopera.Name = "pnlFiltruManopera"
        Me.pnlFiltruManopera.Size = New System.Drawing.Size(184, 75)
        Me.pnlFiltruManopera.TabIndex = 6
        '
        'nudMaximManopera
        '
        Me.nudMaximManopera.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudMaximManopera.Location = New System.Drawing.Point(122, 35)
        Me.nudMaximManopera.Name = "nudMaximManopera"
        Me.nudMaximManopera.Size = New System.Drawing.Size(55, 20)
        Me.nudMaximManopera.TabIndex = 9
        Me.nudMaximManopera.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lblSiManopera
        '
        Me.lblSiManopera.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSiManopera.AutoSize = True
        Me.lblSiManopera.Location = New System.Drawing.Point(102, 37)
        Me.lblSiManopera.Name = "lblSiManopera"
        Me.lblSiManopera.Size = New System.Drawing.Size(14, 13)
        Me.lblSiManopera.TabIndex = 8
        Me.lblSiManopera.Text = "si"
        '
        'nudMinimManopera
        '
        Me.nudMinimManopera.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudMinimManopera.Location = New System.Drawing.Point(41, 35)
        Me.nudMinimManopera.Name = "nudMinimManopera"
        Me.nudMinimManopera.Size = New System.Drawing.Size(55, 20)
        Me.nudMinimManopera.TabIndex = 7
        Me.nudMinimManopera.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lblIntreManopera
        '
        Me.lblIntreManopera.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblIntreManopera.AutoSize = True
        Me.lblIntreManopera.Location = New System.Drawing.Point(7, 37)
        Me.lblIntreManopera.Name = "lblIntreManopera"
        Me.lblIntreManopera.Size = New System.Drawing.Size(28, 13)
        Me.lblIntreManopera.TabIndex = 6
        Me.lblIntreManopera.Text = "Intre"
        '
        'lblNumarCaractereManopera
        '
        Me.lblNumarCaractereManopera.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblNumarCaractereManopera.AutoSize = True
        Me.lblNumarCaractereManopera.Location = New System.Drawing.Point(8, 19)
        Me.lblNumarCaractereManopera.Name = "lblNumarCaractereManopera"
        Me.lblNumarCaractereManopera.Size = New System.Drawing.Size(89, 13)
        Me.lblNumarCaractereManopera.TabIndex = 5
        Me.lblNumarCaractereManopera.Text = "Numar caractere:"
        '
        'pnlFiltruUtilaje
        '
        Me.pnlFiltruUtilaje.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlFiltruUtilaje.Controls.Add(Me.nudMaximUtilaje)
        Me.pnlFiltruUtilaje.Controls.Add(Me.lblSiUtilaje)
        Me.pnlFiltruUtilaje.Controls.Add(Me.nudMinimUtilaje)
        Me.pnlFiltruUtilaje.Controls.Add(Me.lblIntreUtilaje)
        Me.pnlFiltruUtilaje.Controls.Add(Me.lblNumarCaractereUtilaje)
        Me.pnlFiltruUtilaje.Location = New System.Drawing.Point(93, 201)
        Me.pnlFiltruUtilaje.Name = "pnlFiltruUtilaje"
        Me.pnlFiltruUtilaje.Size = New System.Drawing.Size(184, 75)
        Me.pnlFiltruUtilaje.TabIndex = 7
        '
        'nudMaximUtilaje
        '
        Me.nudMaximUtilaje.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudMaximUtilaje.Location = New System.Drawing.Point(122, 35)
        Me.nudMaximUtilaje.Name = "nudMaximUtilaje"
        Me.nudMaximUtilaje.Size = New System.Drawing.Size(55, 20)
        Me.nudMaximUtilaje.TabIndex = 9
        Me.nudMaximUtilaje.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'lblSiUtilaje
        '
        Me.lblSiUtilaje.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSiUtilaje.AutoSize = True
        Me.lblSiUtilaje.Location = New System.Drawing.Point(102, 37)
        Me.lblSiUtilaje.Name = "lblSiUtilaje"
        Me.lblSiUtilaje.Size = New System.Drawing.Size(14, 13)
        Me.lblSiUtilaje.TabIndex = 8
        Me.lblSiUtilaje.Text = "si"
        '
        'nudMinimUtilaje
        '
        Me.nudMinimUtilaje.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudMinimUtilaje.Location = New System.Drawing.Point(42, 35)
        Me.nudMinimUtilaje.Name = "nudMinimUtilaje"
        Me.nudMinimUtilaje.Size = New System.Drawing.Size(55, 20)
        Me.nudMinimUtilaje.TabIndex = 7
        Me.nudMinimUtilaje.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'lblIntreUtilaje
        '
        Me.lblIntreUtilaje.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblIntreUtilaje.AutoSize = True
        Me.lblIntreUtilaje.Location = New System.Drawing.Point(8, 37)
        Me.lblIntreUtilaje.Name = "lblIntreUtilaje"
        Me.lblIntreUtilaje.Size = New System.Drawing.Size(28, 13)
        Me.lblIntreUtilaje.TabIndex = 6
        Me.lblIntreUtilaje.Text = "Intre"
        '
        'lblNumarCaractereUtilaje
        '
        Me.lblNumarCaractereUtilaje.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblNumarCaractereUtilaje.AutoSize = True
        Me.lblNumarCaractereUtilaje.Location = New System.Drawing.Point(8, 19)
        Me.lblNumarCaractereUtilaje.Name = "lblNumarCaractereUtilaje"
        Me.lblNumarCaractereUtilaje.Size = New System.Drawing.Size(89, 13)
        Me.lblNumarCaractereUtilaje.TabIndex = 5
        Me.lblNumarCaractereUtilaje.Text = "Numar caractere:"
        '
        'pnlDefaultMateriale
        '
        Me.pnlDefaultMateriale.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDefaultMateriale.Controls.Add(Me.cmbCAENMateriale)
        Me.pnlDefaultMateriale.Controls.Add(Me.cmbGrupaMateriale)
        Me.pnlDefaultMateriale.Controls.Add(Me.txtGreutateMateriale)
        Me.pnlDefaultMateriale.Controls.Add(Me.lblCAENMateriale)
        Me.pnlDefaultMateriale.Controls.Add(Me.lblGrupaMateriale)
        Me.pnlDefaultMateriale.Controls.Add(Me.lblGreutateMateriale)
        Me.pnlDefaultMateriale.Location = New System.Drawing.Point(283, 39)
        Me.pnlDefaultMateriale.Name = "pnlDefaultMateriale"
        Me.pnlDefaultMateriale.Size = New System.Drawing.Size(352, 75)
        Me.pnlDefaultMateriale.TabIndex = 8
        '
        'cmbCAENMateriale
        '
        Me.cmbCAENMateriale.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCAENMateriale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCAENMateriale.FormattingEnabled = True
        Me.cmbCAENMateriale.Location = New System.Drawing.Point(90, 53)
        Me.cmbCAENMateriale.Name = "cmbCAENMateriale"
        Me.cmbCAENMateriale.Size = New System.Drawing.Size(237, 21)
        Me.cmbCAENMateriale.TabIndex = 12
        '
        'cmbGrupaMateriale
        '
        Me.cmbGrupaMateriale.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbGrupaMateriale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGrupaMateriale.FormattingEnabled = True
        Me.cmbGrupaMateriale.Location = New System.Drawing.Point(90, 26)
        Me.cmbGrupaMateriale.Name = "cmbGrupaMateriale"
        Me.cmbGrupaMateriale.Size = New System.Drawing.Size(237, 21)
        Me.cmbGrupaMateriale.TabIndex = 11
        '
        'txtGreutateMateriale
        '
        Me.txtGreutateMateriale.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGreutateMateriale.Location = New System.Drawing.Point(90, 0)
        Me.txtGreutateMateriale.Name = "txtGreutateMateriale"
        Me.txtGreutateMateriale.Size = New System.Drawing.Size(196, 20)
        Me.txtGreutateMateriale.TabIndex = 10
        Me.txtGreutateMateriale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCAENMateriale
        '
        Me.lblCAENMateriale.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblCAENMateriale.AutoSize = True
        Me.lblCAENMateriale.Location = New System.Drawing.Point(3, 56)
        Me.lblCAENMateriale.Name = "lblCAENMateriale"
        Me.lblCAENMateriale.Size = New System.Drawing.Size(36, 13)
        Me.lblCAENMateriale.TabIndex = 2
        Me.lblCAENMateriale.Text = "CAEN"
        '
        'lblGrupaMateriale
        '
        Me.lblGrupaMateriale.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblGrupaMateriale.AutoSize = True
        Me.lblGrupaMateriale.Location = New System.Drawing.Point(3, 29)
        Me.lblGrupaMateriale.Name = "lblGrupaMateriale"
        Me.lblGrupaMateriale.Size = New System.Drawing.Size(81, 13)
        Me.lblGrupaMateriale.TabIndex = 1
        Me.lblGrupaMateriale.Text = "Grupa materiale"
        '
        'lblGreutateMateriale
        '
        Me.lblGreutateMateriale.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblGreutateMateriale.AutoSize = True
        Me.lblGreutateMateriale.Location = New System.Drawing.Point(3, 3)
        Me.lblGreutateMateriale.Name = "lblGreutateMateriale"
        Me.lblGreutateMateriale.Size = New System.Drawing.Size(48, 13)
        Me.lblGreutateMateriale.TabIndex = 0
        Me.lblGreutateMateriale.Text = "Greutate"
        '
        'pnlDefaultManopera
        '
        Me.pnlDefaultManopera.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDefaultManopera.Controls.Add(Me.txtUMManopera)
        Me.pnlDefaultManopera.Controls.Add(Me.lblUMManopera)
        Me.pnlDefaultManopera.Location = New System.Drawing.Point(283, 120)
        Me.pnlDefaultManopera.Name = "pnlDefaultManopera"
        Me.pnlDefaultManopera.Size = New System.Drawing.Size(352, 75)
        Me.pnlDefaultManopera.TabIndex = 9
        '
        'txtUMManopera
        '
        Me.txtUMManopera.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUMManopera.Location = New System.Drawing.Point(90, 26)
        Me.txtUMManopera.Name = "txtUMManopera"
        Me.txtUMManopera.ReadOnly = True
        Me.txtUMManopera.Size = New System.Drawing.Size(196, 20)
        Me.txtUMManopera.TabIndex = 12
        Me.txtUMManopera.Text = "ora"
        '
        'lblUMManopera
        '
        Me.lblUMManopera.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUMManopera.AutoSize = True
        Me.lblUMManopera.Location = New System.Drawing.Point(3, 29)
        Me.lblUMManopera.Name = "lblUMManopera"
        Me.lblUMManopera.Size = New System.Drawing.Size(24, 13)
        Me.lblUMManopera.TabIndex = 11
        Me.lblUMManopera.Text = "UM"
        '
        'pnlDefaultUtilaje
        '
        Me.pnlDefaultUtilaje.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDefaultUtilaje.Controls.Add(Me.cmbTipUtilaje)
        Me.pnlDefaultUtilaje.Controls.Add(Me.txtUMUtilaje)
        Me.pnlDefaultUtilaje.Controls.Add(Me.lblTipUtilaje)
        Me.pnlDefaultUtilaje.Controls.Add(Me.lblUMUtilaje)
        Me.pnlDefaultUtilaje.Location = New System.Drawing.Point(283, 201)
        Me.pnlDefaultUtilaje.Name = "pnlDefaultUtilaje"
        Me.pnlDefaultUtilaje.Size = New System.Drawing.Size(352, 75)
        Me.pnlDefaultUtilaje.TabIndex = 10
        '
        'cmbTipUtilaje
        '
        Me.cmbTipUtilaje.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbTipUtilaje.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipUtilaje.FormattingEnabled = True
        Me.cmbTipUtilaje.Items.AddRange(New Object() {"electric", "termic"})
        Me.cmbTipUtilaje.Location = New System.Drawing.Point(90, 40)
        Me.cmbTipUtilaje.Name = "cmbTipUtilaje"
        Me.cmbTipUtilaje.Size = New System.Drawing.Size(237, 21)
        Me.cmbTipUtilaje.TabIndex = 15
        '
        'txtUMUtilaje
        '
        Me.txtUMUtilaje.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUMUtilaje.Location = New System.Drawing.Point(90, 14)
        Me.txtUMUtilaje.Name = "txtUMUtilaje"
        Me.txtUMUtilaje.ReadOnly = True
        Me.txtUMUtilaje.Size = New System.Drawing.Size(196, 20)
        Me.txtUMUtilaje.TabIndex = 14
        Me.txtUMUtilaje.Text = "ora"
        '
        'lblTipUtilaje
        '
        Me.lblTipUtilaje.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTipUtilaje.AutoSize = True
        Me.lblTipUtilaje.Location = New System.Drawing.Point(5, 43)
        Me.lblTipUtilaje.Name = "lblTipUtilaje"
        Me.lblTipUtilaje.Size = New System.Drawing.Size(22, 13)
        Me.lblTipUtilaje.TabIndex = 13
        Me.lblTipUtilaje.Text = "Tip"
        '
        'lblUMUtilaje
        '
        Me.lblUMUtilaje.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUMUtilaje.AutoSize = True
        Me.lblUMUtilaje.Location = New System.Drawing.Point(3, 17)
        Me.lblUMUtilaje.Name = "lblUMUtilaje"
        Me.lblUMUtilaje.Size = New System.Drawing.Size(24, 13)
        Me.lblUMUtilaje.TabIndex = 12
        Me.lblUMUtilaje.Text = "UM"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(494, 370)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(575, 370)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'lblTipResursa
        '
        Me.lblTipResursa.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblTipResursa.AutoSize = True
        Me.lblTipResursa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTipResursa.Location = New System.Drawing.Point(8, 0)
        Me.lblTipResursa.Name = "lblTipResursa"
        Me.lblTipResursa.Size = New System.Drawing.Size(74, 13)
        Me.lblTipResursa.TabIndex = 11
        Me.lblTipResursa.Text = "Tip resursa:"
        '
        'lblFiltrareCaractere
        '
        Me.lblFiltrareCaractere.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblFiltrareCaractere.AutoSize = True
        Me.lblFiltrareCaractere.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblFiltrareCaractere.Location = New System.Drawing.Point(96, 0)
        Me.lblFiltrareCaractere.Name = "lblFiltrareCaractere"
        Me.lblFiltrareCaractere.Size = New System.Drawing.Size(178, 13)
        Me.lblFiltrareCaractere.TabIndex = 12
        Me.lblFiltrareCaractere.Text = "Filtrare dupa numar caractere:"
        '
        'lblValoriImplicite
        '
        Me.lblValoriImplicite.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblValoriImplicite.AutoSize = True
        Me.lblValoriImplicite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblValoriImplicite.Location = New System.Drawing.Point(412, 0)
        Me.lblValoriImplicite.Name = "lblValoriImplicite"
        Me.lblValoriImplicite.Size = New System.Drawing.Size(93, 13)
        Me.lblValoriImplicite.TabIndex = 13
        Me.lblValoriImplicite.Text = "Valori implicite:"
        '
        'lblAnunt
        '
        Me.lblAnunt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAnunt.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAnunt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblAnunt.Location = New System.Drawing.Point(0, 0)
        Me.lblAnunt.Name = "lblAnunt"
        Me.lblAnunt.Size = New System.Drawing.Size(662, 46)
        Me.lblAnunt.TabIndex = 3
        Me.lblAnunt.Text = "Se vor transforma doar acele article generice care au completate informatiile: Sim" & _
            "bol, Denumire si UM"
        Me.lblAnunt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmTransformareResurseGenerice
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(662, 405)
        Me.Controls.Add(Me.lblAnunt)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "frmTransformareResurseGenerice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transformare resurse generice"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.pnlFiltruMateriale.ResumeLayout(False)
        Me.pnlFiltruMateriale.PerformLayout()
        CType(Me.nudMaximMateriale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMinimMateriale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFiltruManopera.ResumeLayout(False)
        Me.pnlFiltruManopera.PerformLayout()
        CType(Me.nudMaximManopera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMinimManopera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFiltruUtilaje.ResumeLayout(False)
        Me.pnlFiltruUtilaje.PerformLayout()
        CType(Me.nudMaximUtilaje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMinimUtilaje, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDefaultMateriale.ResumeLayout(False)
        Me.pnlDefaultMateriale.PerformLayout()
        Me.pnlDefaultManopera.ResumeLayout(False)
        Me.pnlDefaultManopera.PerformLayout()
        Me.pnlDefaultUtilaje.ResumeLayout(False)
        Me.pnlDefaultUtilaje.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents btnOK As System.Windows.Forms.Button
    Private WithEvents btnCancel As System.Windows.Forms.Button
    Private WithEvents cbArticole As System.Windows.Forms.CheckBox
    Private WithEvents cbMateriale As System.Windows.Forms.CheckBox
    Private WithEvents cbManopera As System.Windows.Forms.CheckBox
    Private WithEvents cbUtilaje As System.Windows.Forms.CheckBox
    Private WithEvents cbTransporturi As System.Windows.Forms.CheckBox
    Private WithEvents pnlFiltruMateriale As System.Windows.Forms.Panel
    Private WithEvents pnlFiltruManopera As System.Windows.Forms.Panel
    Private WithEvents pnlFiltruUtilaje As System.Windows.Forms.Panel
    Private WithEvents pnlDefaultMateriale As System.Windows.Forms.Panel
    Private WithEvents pnlDefaultManopera As System.Windows.Forms.Panel
    Private WithEvents pnlDefaultUtilaje As System.Windows.Forms.Panel
    Private WithEvents nudMaximMateriale As System.Windows.Forms.NumericUpDown
    Private WithEvents lblSiMateriale As System.Windows.Forms.Label
    Private WithEvents nudMinimMateriale As System.Windows.Forms.NumericUpDown
    Private WithEvents lblIntreMateriale As System.Windows.Forms.Label
    Private WithEvents lblNumarCaractereMateriale As System.Windows.Forms.Label
    Private WithEvents nudMaximManopera As System.Windows.Forms.NumericUpDown
    Private WithEvents lblSiManopera As System.Windows.Forms.Label
    Private WithEvents nudMinimManopera As System.Windows.Forms.NumericUpDown
    Private WithEvents lblIntreManopera As System.Windows.Forms.Label
    Private WithEvents lblNumarCaractereManopera As System.Windows.Forms.Label
    Private WithEvents nudMaximUtilaje As System.Windows.Forms.NumericUpDown
    Private WithEvents lblSiUtilaje As System.Windows.Forms.Label
    Private WithEvents nudMinimUtilaje As System.Windows.Forms.NumericUpDown
    Private WithEvents lblIntreUtilaje As System.Windows.Forms.Label
    Private WithEvents lblNumarCaractereUtilaje As System.Windows.Forms.Label
    Private WithEvents cmbCAENMateriale As System.Windows.Forms.ComboBox
    Private WithEvents cmbGrupaMateriale As System.Windows.Forms.ComboBox
    Private WithEvents txtGreutateMateriale As System.Windows.Forms.TextBox
    Private WithEvents lblCAENMateriale As System.Windows.Forms.Label
    Private WithEvents lblGrupaMateriale As System.Windows.Forms.Label
    Private WithEvents lblGreutateMateriale As System.Windows.Forms.Label
    Private WithEvents txtUMManopera As System.Windows.Forms.TextBox
    Private WithEvents lblUMManopera As System.Windows.Forms.Label
    Private WithEvents cmbTipUtilaje As System.Windows.Forms.ComboBox
    Private WithEvents txtUMUtilaje As System.Windows.Forms.TextBox
    Private WithEvents lblTipUtilaje As System.Windows.Forms.Label
    Private WithEvents lblUMUtilaje As System.Windows.Forms.Label
    Private WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents lblTipResursa As System.Windows.Forms.Label
    Private WithEvents lblFiltrareCaractere As System.Windows.Forms.Label
    Private WithEvents lblValoriImplicite As System.Windows.Forms.Label
    Friend WithEvents lblAnunt As System.Windows.Forms.Label
End Class
