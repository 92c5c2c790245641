<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDetaliiPreturi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDetaliiPreturi))
        Me.dtpDataPret = New System.Windows.Forms.DateTimePicker
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblPTSupRef = New System.Windows.Forms.Label
        Me.lblPTSupDep = New System.Windows.Forms.Label
        Me.lblPTSupOfe = New System.Windows.Forms.Label
        Me.lblPTSupTot = New System.Windows.Forms.Label
        Me.lblPTInfRef = New System.Windows.Forms.Label
        Me.lblPTInfTot = New System.Windows.Forms.Label
        Me.lblPTInfDep = New System.Windows.Forms.Label
        Me.lblPTInfOfe = New System.Windows.Forms.Label
        Me.lblPUSupTot = New System.Windows.Forms.Label
        Me.lblPUSupOfe = New System.Windows.Forms.Label
        Me.lblPUSupRef = New System.Windows.Forms.Label
        Me.lblPUSupDep = New System.Windows.Forms.Label
        Me.lblPUInfRef = New System.Windows.Forms.Label
        Me.lblPUInfTot = New System.Windows.Forms.Label
        Me.lblPUInfDep = New System.Windows.Forms.Label
        Me.lblPUInfOfe = New System.Windows.Forms.Label
        Me.lblDupaRef = New System.Windows.Forms.Label
        Me.lblDupaDep = New System.Windows.Forms.Label
        Me.lblDupaOfe = New System.Windows.Forms.Label
        Me.lblDupaTot = New System.Windows.Forms.Label
        Me.lblAnteriorTot = New System.Windows.Forms.Label
        Me.lblAnteriorRef = New System.Windows.Forms.Label
        Me.lblAnteriorDep = New System.Windows.Forms.Label
        Me.lblAnteriorOfe = New System.Windows.Forms.Label
        Me.lblNealoc = New System.Windows.Forms.Label
        Me.lblTotalRef = New System.Windows.Forms.Label
        Me.lblTotalDep = New System.Windows.Forms.Label
        Me.lblTotalOfe = New System.Windows.Forms.Label
        Me.lblTotalTot = New System.Windows.Forms.Label
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtMediePretTotal = New System.Windows.Forms.TextBox
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel
        Me.txtMediePretUnitar = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.btnClose = New System.Windows.Forms.Button
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rbtTransport = New System.Windows.Forms.RadioButton
        Me.rbtUtilaj = New System.Windows.Forms.RadioButton
        Me.rbtManopera = New System.Windows.Forms.RadioButton
        Me.rbtMaterial = New System.Windows.Forms.RadioButton
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtpDataPret
        '
        Me.dtpDataPret.CustomFormat = "dd.MM.yyyy"
        Me.dtpDataPret.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpDataPret.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDataPret.Location = New System.Drawing.Point(3, 21)
        Me.dtpDataPret.Name = "dtpDataPret"
        Me.dtpDataPret.Size = New System.Drawing.Size(111, 20)
        Me.dtpDataPret.TabIndex = 4
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.TableLayoutPanel1.ColumnCount = 9
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 105.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 8, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label14, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPTSupRef, 8, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPTSupDep, 8, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPTSupOfe, 8, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPTSupTot, 8, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPTInfRef, 7, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPTInfTot, 7, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPTInfDep, 7, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPTInfOfe, 7, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPUSupTot, 6, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPUSupOfe, 6, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPUSupRef, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPUSupDep, 6, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPUInfRef, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPUInfTot, 5, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPUInfDep, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPUInfOfe, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDupaRef, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDupaDep, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDupaOfe, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDupaTot, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblAnteriorTot, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblAnteriorRef, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblAnteriorDep, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblAnteriorOfe, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblNealoc, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTotalRef, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTotalDep, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTotalOfe, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTotalTot, 1, 4)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 58)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(670, 134)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(189, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Nealocat"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(270, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "<"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(333, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = ">"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(396, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "<"
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(459, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = ">"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(522, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "<"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(608, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(13, 13)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = ">"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label11.Location = New System.Drawing.Point(6, 29)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 23)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Pret Referinta"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label12.Location = New System.Drawing.Point(6, 55)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 23)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Pret Depozit"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label13.Location = New System.Drawing.Point(6, 81)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 23)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "Pret Oferte"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label14.Location = New System.Drawing.Point(6, 107)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(31, 24)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "Total"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(135, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 13)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "Total"
        '
        'lblPTSupRef
        '
        Me.lblPTSupRef.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPTSupRef.AutoSize = True
        Me.lblPTSupRef.Location = New System.Drawing.Point(651, 34)
        Me.lblPTSupRef.Name = "lblPTSupRef"
        Me.lblPTSupRef.Size = New System.Drawing.Size(13, 13)
        Me.lblPTSupRef.TabIndex = 18
        Me.lblPTSupRef.Text = "0"
        '
        'lblPTSupDep
        '
        Me.lblPTSupDep.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPTSupDep.AutoSize = True
        Me.lblPTSupDep.Location = New System.Drawing.Point(651, 60)
        Me.lblPTSupDep.Name = "lblPTSupDep"
        Me.lblPTSupDep.Size = New System.Drawing.Size(13, 13)
        Me.lblPTSupDep.TabIndex = 19
        Me.lblPTSupDep.Text = "0"
        '
        'lblPTSupOfe
        '
        Me.lblPTSupOfe.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPTSupOfe.AutoSize = True
        Me.lblPTSupOfe.Location = New System.Drawing.Point(651, 86)
        Me.lblPTSupOfe.Name = "lblPTSupOfe"
        Me.lblPTSupOfe.Size = New System.Drawing.Size(13, 13)
        Me.lblPTSupOfe.TabIndex = 20
        Me.lblPTSupOfe.Text = "0"
        '
        'lblPTSupTot
        '
        Me.lblPTSupTot.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPTSupTot.AutoSize = True
        Me.lblPTSupTot.Location = New System.Drawing.Point(651, 112)
        Me.lblPTSupTot.Name = "lblPTSupTot"
        Me.lblPTSupTot.Size = New System.Drawing.Size(13, 13)
        Me.lblPTSupTot.TabIndex = 37
        Me.lblPTSupTot.Text = "0"
        '
        'lblPTInfRef
        '
        Me.lblPTInfRef.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPTInfRef.AutoSize = True
        Me.lblPTInfRef.Location = New System.Drawing.Point(543, 34)
        Me.lblPTInfRef.Name = "lblPTInfRef"
        Me.lblPTInfRef.Size = New System.Drawing.Size(13, 13)
        Me.lblPTInfRef.TabIndex = 22
        Me.lblPTInfRef.Text = "0"
        '
        'lblPTInfTot
        '
        Me.lblPTInfTot.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPTInfTot.AutoSize = True
        Me.lblPTInfTot.Location = New System.Drawing.Point(543, 112)
        Me.lblPTInfTot.Name = "lblPTInfTot"
        Me.lblPTInfTot.Size = New System.Drawing.Size(13, 13)
        Me.lblPTInfTot.TabIndex = 34
        Me.lblPTInfTot.Text = "0"
        '
        'lblPTInfDep
        '
        Me.lblPTInfDep.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPTInfDep.AutoSize = True
        Me.lblPTInfDep.Location = New System.Drawing.Point(543, 60)
        Me.lblPTInfDep.Name = "lblPTInfDep"
        Me.lblPTInfDep.Size = New System.Drawing.Size(13, 13)
        Me.lblPTInfDep.TabIndex = 35
        Me.lblPTInfDep.Text = "0"
        '
        'lblPTInfOfe
        '
        Me.lblPTInfOfe.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPTInfOfe.AutoSize = True
        Me.lblPTInfOfe.Location = New System.Drawing.Point(543, 86)
        Me.lblPTInfOfe.Name = "lblPTInfOfe"
        Me.lblPTInfOfe.Size = New System.Drawing.Size(13, 13)
        Me.lblPTInfOfe.TabIndex = 21
        Me.lblPTInfOfe.Text = "0"
        '
        'lblPUSupTot
        '
        Me.lblPUSupTot.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPUSupTot.AutoSize = True
        Me.lblPUSupTot.Location = New System.Drawing.Point(480, 112)
        Me.lblPUSupTot.Name = "lblPUSupTot"
        Me.lblPUSupTot.Size = New System.Drawing.Size(13, 13)
        Me.lblPUSupTot.TabIndex = 36
        Me.lblPUSupTot.Text = "0"
        '
        'lblPUSupOfe
        '
        Me.lblPUSupOfe.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPUSupOfe.AutoSize = True
        Me.lblPUSupOfe.Location = New System.Drawing.Point(480, 86)
        Me.lblPUSupOfe.Name = "lblPUSupOfe"
        Me.lblPUSupOfe.Size = New System.Drawing.Size(13, 13)
        Me.lblPUSupOfe.TabIndex = 38
        Me.lblPUSupOfe.Text = "0"
        '
        'lblPUSupRef
        '
        Me.lblPUSupRef.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPUSupRef.AutoSize = True
        Me.lblPUSupRef.Location = New System.Drawing.Point(480, 34)
        Me.lblPUSupRef.Name = "lblPUSupRef"
        Me.lblPUSupRef.Size = New System.Drawing.Size(13, 13)
        Me.lblPUSupRef.TabIndex = 30
        Me.lblPUSupRef.Text = "0"
        '
        'lblPUSupDep
        '
        Me.lblPUSupDep.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPUSupDep.AutoSize = True
        Me.lblPUSupDep.Location = New System.Drawing.Point(480, 60)
        Me.lblPUSupDep.Name = "lblPUSupDep"
        Me.lblPUSupDep.Size = New System.Drawing.Size(13, 13)
        Me.lblPUSupDep.TabIndex = 31
        Me.lblPUSupDep.Text = "0"
        '
        'lblPUInfRef
        '
        Me.lblPUInfRef.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPUInfRef.AutoSize = True
        Me.lblPUInfRef.Location = New System.Drawing.Point(417, 34)
        Me.lblPUInfRef.Name = "lblPUInfRef"
        Me.lblPUInfRef.Size = New System.Drawing.Size(13, 13)
        Me.lblPUInfRef.TabIndex = 32
        Me.lblPUInfRef.Text = "0"
        '
        'lblPUInfTot
        '
        Me.lblPUInfTot.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPUInfTot.AutoSize = True
        Me.lblPUInfTot.Location = New System.Drawing.Point(417, 112)
        Me.lblPUInfTot.Name = "lblPUInfTot"
        Me.lblPUInfTot.Size = New System.Drawing.Size(13, 13)
        Me.lblPUInfTot.TabIndex = 33
        Me.lblPUInfTot.Text = "0"
        '
        'lblPUInfDep
        '
        Me.lblPUInfDep.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPUInfDep.AutoSize = True
        Me.lblPUInfDep.Location = New System.Drawing.Point(417, 60)
        Me.lblPUInfDep.Name = "lblPUInfDep"
        Me.lblPUInfDep.Size = New System.Drawing.Size(13, 13)
        Me.lblPUInfDep.TabIndex = 26
        Me.lblPUInfDep.Text = "0"
        '
        'lblPUInfOfe
        '
        Me.lblPUInfOfe.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPUInfOfe.AutoSize = True
        Me.lblPUInfOfe.Location = New System.Drawing.Point(417, 86)
        Me.lblPUInfOfe.Name = "lblPUInfOfe"
        Me.lblPUInfOfe.Size = New System.Drawing.Size(13, 13)
        Me.lblPUInfOfe.TabIndex = 27
        Me.lblPUInfOfe.Text = "0"
        '
        'lblDupaRef
        '
        Me.lblDupaRef.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblDupaRef.AutoSize = True
        Me.lblDupaRef.Location = New System.Drawing.Point(354, 34)
        Me.lblDupaRef.Name = "lblDupaRef"
        Me.lblDupaRef.Size = New System.Drawing.Size(13, 13)
        Me.lblDupaRef.TabIndex = 28
        Me.lblDupaRef.Text = "0"
        '
        'lblDupaDep
        '
        Me.lblDupaDep.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblDupaDep.AutoSize = True
        Me.lblDupaDep.Location = New System.Drawing.Point(354, 60)
        Me.lblDupaDep.Name = "lblDupaDep"
        Me.lblDupaDep.Size = New System.Drawing.Size(13, 13)
        Me.lblDupaDep.TabIndex = 29
        Me.lblDupaDep.Text = "0"
        '
        'lblDupaOfe
        '
        Me.lblDupaOfe.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblDupaOfe.AutoSize = True
        Me.lblDupaOfe.Location = New System.Drawing.Point(354, 86)
        Me.lblDupaOfe.Name = "lblDupaOfe"
        Me.lblDupaOfe.Size = New System.Drawing.Size(13, 13)
        Me.lblDupaOfe.TabIndex = 23
        Me.lblDupaOfe.Text = "0"
        '
        'lblDupaTot
        '
        Me.lblDupaTot.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblDupaTot.AutoSize = True
        Me.lblDupaTot.Location = New System.Drawing.Point(354, 112)
        Me.lblDupaTot.Name = "lblDupaTot"
        Me.lblDupaTot.Size = New System.Drawing.Size(13, 13)
        Me.lblDupaTot.TabIndex = 25
        Me.lblDupaTot.Text = "0"
        '
        'lblAnteriorTot
        '
        Me.lblAnteriorTot.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblAnteriorTot.AutoSize = True
        Me.lblAnteriorTot.Location = New System.Drawing.Point(291, 112)
        Me.lblAnteriorTot.Name = "lblAnteriorTot"
        Me.lblAnteriorTot.Size = New System.Drawing.Size(13, 13)
        Me.lblAnteriorTot.TabIndex = 24
        Me.lblAnteriorTot.Text = "0"
        '
        'lblAnteriorRef
        '
        Me.lblAnteriorRef.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblAnteriorRef.AutoSize = True
        Me.lblAnteriorRef.Location = New System.Drawing.Point(291, 34)
        Me.lblAnteriorRef.Name = "lblAnteriorRef"
        Me.lblAnteriorRef.Size = New System.Drawing.Size(13, 13)
        Me.lblAnteriorRef.TabIndex = 39
        Me.lblAnteriorRef.Text = "0"
        '
        'lblAnteriorDep
        '
        Me.lblAnteriorDep.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblAnteriorDep.AutoSize = True
        Me.lblAnteriorDep.Location = New System.Drawing.Point(291, 60)
        Me.lblAnteriorDep.Name = "lblAnteriorDep"
        Me.lblAnteriorDep.Size = New System.Drawing.Size(13, 13)
        Me.lblAnteriorDep.TabIndex = 40
        Me.lblAnteriorDep.Text = "0"
        '
        'lblAnteriorOfe
        '
        Me.lblAnteriorOfe.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblAnteriorOfe.AutoSize = True
        Me.lblAnteriorOfe.Location = New System.Drawing.Point(291, 86)
        Me.lblAnteriorOfe.Name = "lblAnteriorOfe"
        Me.lblAnteriorOfe.Size = New System.Drawing.Size(13, 13)
        Me.lblAnteriorOfe.TabIndex = 41
        Me.lblAnteriorOfe.Text = "0"
        '
        'lblNealoc
        '
        Me.lblNealoc.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblNealoc.AutoSize = True
        Me.lblNealoc.Location = New System.Drawing.Point(228, 112)
        Me.lblNealoc.Name = "lblNealoc"
        Me.lblNealoc.Size = New System.Drawing.Size(13, 13)
        Me.lblNealoc.TabIndex = 45
        Me.lblNealoc.Text = "0"
        '
        'lblTotalRef
        '
        Me.lblTotalRef.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTotalRef.AutoSize = True
        Me.lblTotalRef.Location = New System.Drawing.Point(165, 34)
        Me.lblTotalRef.Name = "lblTotalRef"
        Me.lblTotalRef.Size = New System.Drawing.Size(13, 13)
        Me.lblTotalRef.TabIndex = 46
        Me.lblTotalRef.Text = "0"
        '
        'lblTotalDep
        '
        Me.lblTotalDep.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTotalDep.AutoSize = True
        Me.lblTotalDep.Location = New System.Drawing.Point(165, 60)
        Me.lblTotalDep.Name = "lblTotalDep"
        Me.lblTotalDep.Size = New System.Drawing.Size(13, 13)
        Me.lblTotalDep.TabIndex = 47
        Me.lblTotalDep.Text = "0"
        '
        'lblTotalOfe
        '
        Me.lblTotalOfe.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTotalOfe.AutoSize = True
        Me.lblTotalOfe.Location = New System.Drawing.Point(165, 86)
        Me.lblTotalOfe.Name = "lblTotalOfe"
        Me.lblTotalOfe.Size = New System.Drawing.Size(13, 13)
        Me.lblTotalOfe.TabIndex = 48
        Me.lblTotalOfe.Text = "0"
        '
        'lblTotalTot
        '
        Me.lblTotalTot.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTotalTot.AutoSize = True
        Me.lblTotalTot.Location = New System.Drawing.Point(165, 112)
        Me.lblTotalTot.Name = "lblTotalTot"
        Me.lblTotalTot.Size = New System.Drawing.Size(13, 13)
        Me.lblTotalTot.TabIndex = 49
        Me.lblTotalTot.Text = "0"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.TableLayoutPanel2.ColumnCount = 6
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 51.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 56.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 58.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 266.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.TableLayoutPanel3.ColumnCount = 6
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 51.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 56.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 58.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 266.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(6, 6)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 5
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(1, 14)
        Me.TableLayoutPanel3.TabIndex = 8
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.TableLayoutPanel4.ColumnCount = 4
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 123.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 123.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 165.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel8, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel5, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel7, 2, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(670, 49)
        Me.TableLayoutPanel4.TabIndex = 9
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 1
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.txtMediePretTotal, 0, 1)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(505, 6)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 2
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.1844!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 85.81561!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(159, 141)
        Me.TableLayoutPanel8.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(53, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Pret Total"
        '
        'txtMediePretTotal
        '
        Me.txtMediePretTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMediePretTotal.Location = New System.Drawing.Point(3, 22)
        Me.txtMediePretTotal.Name = "txtMediePretTotal"
        Me.txtMediePretTotal.Size = New System.Drawing.Size(153, 20)
        Me.txtMediePretTotal.TabIndex = 9
        Me.txtMediePretTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.dtpDataPret, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(253, 6)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.76596!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 87.23404!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(117, 141)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Data Comparatie"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 1
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.txtMediePretUnitar, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(379, 6)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 2
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.1844!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 85.81561!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(117, 141)
        Me.TableLayoutPanel7.TabIndex = 1
        '
        'txtMediePretUnitar
        '
        Me.txtMediePretUnitar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMediePretUnitar.Location = New System.Drawing.Point(3, 22)
        Me.txtMediePretUnitar.Name = "txtMediePretUnitar"
        Me.txtMediePretUnitar.Size = New System.Drawing.Size(111, 20)
        Me.txtMediePretUnitar.TabIndex = 10
        Me.txtMediePretUnitar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(30, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Pret Unitar"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DateTimePicker1.CustomFormat = "dd.MM.yyyy"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(57, 40)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(86, 20)
        Me.DateTimePicker1.TabIndex = 4
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose.Location = New System.Drawing.Point(613, 214)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 11
        Me.btnClose.Text = "Inchidere"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.rbtTransport)
        Me.Panel1.Controls.Add(Me.rbtUtilaj)
        Me.Panel1.Controls.Add(Me.rbtManopera)
        Me.Panel1.Controls.Add(Me.rbtMaterial)
        Me.Panel1.Location = New System.Drawing.Point(12, 210)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(354, 27)
        Me.Panel1.TabIndex = 3
        '
        'rbtTransport
        '
        Me.rbtTransport.AutoSize = True
        Me.rbtTransport.Location = New System.Drawing.Point(267, 5)
        Me.rbtTransport.Name = "rbtTransport"
        Me.rbtTransport.Size = New System.Drawing.Size(70, 17)
        Me.rbtTransport.TabIndex = 3
        Me.rbtTransport.TabStop = True
        Me.rbtTransport.Text = "Transport"
        Me.rbtTransport.UseVisualStyleBackColor = True
        '
        'rbtUtilaj
        '
        Me.rbtUtilaj.AutoSize = True
        Me.rbtUtilaj.Location = New System.Drawing.Point(195, 5)
        Me.rbtUtilaj.Name = "rbtUtilaj"
        Me.rbtUtilaj.Size = New System.Drawing.Size(48, 17)
        Me.rbtUtilaj.TabIndex = 2
        Me.rbtUtilaj.TabStop = True
        Me.rbtUtilaj.Text = "Utilaj"
        Me.rbtUtilaj.UseVisualStyleBackColor = True
        '
        'rbtManopera
        '
        Me.rbtManopera.AutoSize = True
        Me.rbtManopera.Location = New System.Drawing.Point(98, 5)
        Me.rbtManopera.Name = "rbtManopera"
        Me.rbtManopera.Size = New System.Drawing.Size(73, 17)
        Me.rbtManopera.TabIndex = 1
        Me.rbtManopera.TabStop = True
        Me.rbtManopera.Text = "Manpoera"
        Me.rbtManopera.UseVisualStyleBackColor = True
        '
        'rbtMaterial
        '
        Me.rbtMaterial.AutoSize = True
        Me.rbtMaterial.Location = New System.Drawing.Point(12, 5)
        Me.rbtMaterial.Name = "rbtMaterial"
        Me.rbtMaterial.Size = New System.Drawing.Size(62, 17)
        Me.rbtMaterial.TabIndex = 0
        Me.rbtMaterial.TabStop = True
        Me.rbtMaterial.Text = "Material"
        Me.rbtMaterial.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 1
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel4, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel1, 0, 1)
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(12, 8)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 2
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 28.64583!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 71.35416!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(676, 195)
        Me.TableLayoutPanel9.TabIndex = 12
        '
        'frmDetaliiPreturi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(700, 244)
        Me.Controls.Add(Me.TableLayoutPanel9)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDetaliiPreturi"
        Me.Text = "Statistici Preturi"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dtpDataPret As System.Windows.Forms.DateTimePicker
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtMediePretTotal As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblAnteriorTot As System.Windows.Forms.Label
    Friend WithEvents lblPTSupRef As System.Windows.Forms.Label
    Friend WithEvents lblPTSupDep As System.Windows.Forms.Label
    Friend WithEvents lblPTSupOfe As System.Windows.Forms.Label
    Friend WithEvents lblPTSupTot As System.Windows.Forms.Label
    Friend WithEvents lblPTInfRef As System.Windows.Forms.Label
    Friend WithEvents lblPTInfTot As System.Windows.Forms.Label
    Friend WithEvents lblPTInfDep As System.Windows.Forms.Label
    Friend WithEvents lblPTInfOfe As System.Windows.Forms.Label
    Friend WithEvents lblPUSupTot As System.Windows.Forms.Label
    Friend WithEvents lblPUSupOfe As System.Windows.Forms.Label
    Friend WithEvents lblPUSupRef As System.Windows.Forms.Label
    Friend WithEvents lblPUSupDep As System.Windows.Forms.Label
    Friend WithEvents lblPUInfRef As System.Windows.Forms.Label
    Friend WithEvents lblPUInfTot As System.Windows.Forms.Label
    Friend WithEvents lblPUInfDep As System.Windows.Forms.Label
    Friend WithEvents lblPUInfOfe As System.Windows.Forms.Label
    Friend WithEvents lblDupaRef As System.Windows.Forms.Label
    Friend WithEvents lblDupaDep As System.Windows.Forms.Label
    Friend WithEvents lblDupaOfe As System.Windows.Forms.Label
    Friend WithEvents lblDupaTot As System.Windows.Forms.Label
    Friend WithEvents lblAnteriorRef As System.Windows.Forms.Label
    Friend WithEvents lblAnteriorDep As System.Windows.Forms.Label
    Friend WithEvents lblAnteriorOfe As System.Windows.Forms.Label
    Friend WithEvents lblNealoc As System.Windows.Forms.Label
    Friend WithEvents lblTotalRef As System.Windows.Forms.Label
    Friend WithEvents lblTotalDep As System.Windows.Forms.Label
    Friend WithEvents lblTotalOfe As System.Windows.Forms.Label
    Friend WithEvents lblTotalTot As System.Windows.Forms.Label
    Friend WithEvents txtMediePretUnitar As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rbtTransport As System.Windows.Forms.RadioButton
    Friend WithEvents rbtUtilaj As System.Windows.Forms.RadioButton
    Friend WithEvents rbtManopera As System.Windows.Forms.RadioButton
    Friend WithEvents rbtMaterial As System.Windows.Forms.RadioButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
End Class
