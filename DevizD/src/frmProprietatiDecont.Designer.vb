<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProprietatiDecont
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProprietatiDecont))
        Me.txtValoareCarburantIndiceTotalDecontare = New GarneTo.Utilitare.NumericTextBox
        Me.txtValoareCarburantIndiceTotalOfertare = New GarneTo.Utilitare.NumericTextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtValoareEnergieIndiceTotalDecontare = New GarneTo.Utilitare.NumericTextBox
        Me.txtValoareEnergieIndiceTotalOfertare = New GarneTo.Utilitare.NumericTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnIndiceTotalDecontare = New System.Windows.Forms.Button
        Me.btnIndiceTotalOfertare = New System.Windows.Forms.Button
        Me.dtpIndiceTotalOfertare = New System.Windows.Forms.DateTimePicker
        Me.dtpIndiceTotalDecontare = New System.Windows.Forms.DateTimePicker
        Me.lblProcentEnergie = New System.Windows.Forms.Label
        Me.lblProcentTransport = New System.Windows.Forms.Label
        Me.txtProcentEnergie = New GarneTo.Utilitare.NumericTextBox
        Me.txtProcentTransport = New GarneTo.Utilitare.NumericTextBox
        Me.chkProcentTransport = New System.Windows.Forms.CheckBox
        Me.txtValoareIndiceTotalDecontare = New GarneTo.Utilitare.NumericTextBox
        Me.txtValoareIndiceTotalOfertare = New GarneTo.Utilitare.NumericTextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.chkProcentEnergie = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.grbEuro = New System.Windows.Forms.GroupBox
        Me.btnCursDecont = New System.Windows.Forms.Button
        Me.btnCursDeviz = New System.Windows.Forms.Button
        Me.dtpCursDeviz = New System.Windows.Forms.DateTimePicker
        Me.dtpCursDecont = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtCursDecont = New GarneTo.Utilitare.NumericTextBox
        Me.txtCursDeviz = New GarneTo.Utilitare.NumericTextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.dtpDeviz = New System.Windows.Forms.DateTimePicker
        Me.dtpDecont = New System.Windows.Forms.DateTimePicker
        Me.grbPolin = New System.Windows.Forms.GroupBox
        Me.btnPretCombustibilDecont = New System.Windows.Forms.Button
        Me.btnPretCombustibilDeviz = New System.Windows.Forms.Button
        Me.btnPretEnergieDecont = New System.Windows.Forms.Button
        Me.btnPretEnergieDeviz = New System.Windows.Forms.Button
        Me.btnSalariuDecont = New System.Windows.Forms.Button
        Me.btnSalariuDeviz = New System.Windows.Forms.Button
        Me.dtpPretCombustibilDeviz = New System.Windows.Forms.DateTimePicker
        Me.dtpPretCombustibilDecont = New System.Windows.Forms.DateTimePicker
        Me.dtpPretEnergieDeviz = New System.Windows.Forms.DateTimePicker
        Me.dtpPretEnergieDecont = New System.Windows.Forms.DateTimePicker
        Me.dtpSalariuDeviz = New System.Windows.Forms.DateTimePicker
        Me.dtpSalariuDecont = New System.Windows.Forms.DateTimePicker
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtPretCombustibilDecont = New GarneTo.Utilitare.NumericTextBox
        Me.txtSalariuDecont = New GarneTo.Utilitare.NumericTextBox
        Me.txtPretCombustibilDeviz = New GarneTo.Utilitare.NumericTextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtPretEnergieDeviz = New GarneTo.Utilitare.NumericTextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtPretEnergieDecont = New GarneTo.Utilitare.NumericTextBox
        Me.txtSalariuDeviz = New GarneTo.Utilitare.NumericTextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.grbCAEN = New System.Windows.Forms.GroupBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnApply = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblDenumireDeviz = New System.Windows.Forms.Label
        Me.grbEuro.SuspendLayout()
        Me.grbPolin.SuspendLayout()
        Me.grbCAEN.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtValoareCarburantIndiceTotalDecontare
        '
        Me.txtValoareCarburantIndiceTotalDecontare.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValoareCarburantIndiceTotalDecontare.BackColor = System.Drawing.Color.White
        Me.txtValoareCarburantIndiceTotalDecontare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValoareCarburantIndiceTotalDecontare.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValoareCarburantIndiceTotalDecontare.Location = New System.Drawing.Point(496, 61)
        Me.txtValoareCarburantIndiceTotalDecontare.Name = "txtValoareCarburantIndiceTotalDecontare"
        Me.txtValoareCarburantIndiceTotalDecontare.NumberFormat = "#,#0.0000"
        Me.txtValoareCarburantIndiceTotalDecontare.Size = New System.Drawing.Size(126, 21)
        Me.txtValoareCarburantIndiceTotalDecontare.TabIndex = 177
        Me.txtValoareCarburantIndiceTotalDecontare.Text = "1,0000"
        Me.txtValoareCarburantIndiceTotalDecontare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValoareCarburantIndiceTotalDecontare.Valoare = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtValoareCarburantIndiceTotalOfertare
        '
        Me.txtValoareCarburantIndiceTotalOfertare.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValoareCarburantIndiceTotalOfertare.BackColor = System.Drawing.Color.White
        Me.txtValoareCarburantIndiceTotalOfertare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValoareCarburantIndiceTotalOfertare.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValoareCarburantIndiceTotalOfertare.Location = New System.Drawing.Point(360, 61)
        Me.txtValoareCarburantIndiceTotalOfertare.Name = "txtValoareCarburantIndiceTotalOfertare"
        Me.txtValoareCarburantIndiceTotalOfertare.NumberFormat = "#,#0.0000"
        Me.txtValoareCarburantIndiceTotalOfertare.Size = New System.Drawing.Size(128, 21)
        Me.txtValoareCarburantIndiceTotalOfertare.TabIndex = 176
        Me.txtValoareCarburantIndiceTotalOfertare.Text = "1,0000"
        Me.txtValoareCarburantIndiceTotalOfertare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValoareCarburantIndiceTotalOfertare.Valoare = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(338, 21)
        Me.Label3.TabIndex = 175
        Me.Label3.Text = "Indice actuamizare pret carburant"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtValoareEnergieIndiceTotalDecontare
        '
        Me.txtValoareEnergieIndiceTotalDecontare.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValoareEnergieIndiceTotalDecontare.BackColor = System.Drawing.Color.White
        Me.txtValoareEnergieIndiceTotalDecontare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValoareEnergieIndiceTotalDecontare.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValoareEnergieIndiceTotalDecontare.Location = New System.Drawing.Point(496, 82)
        Me.txtValoareEnergieIndiceTotalDecontare.Name = "txtValoareEnergieIndiceTotalDecontare"
        Me.txtValoareEnergieIndiceTotalDecontare.NumberFormat = "#,#0.0000"
        Me.txtValoareEnergieIndiceTotalDecontare.Size = New System.Drawing.Size(126, 21)
        Me.txtValoareEnergieIndiceTotalDecontare.TabIndex = 172
        Me.txtValoareEnergieIndiceTotalDecontare.Text = "1,0000"
        Me.txtValoareEnergieIndiceTotalDecontare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValoareEnergieIndiceTotalDecontare.Valoare = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtValoareEnergieIndiceTotalOfertare
        '
        Me.txtValoareEnergieIndiceTotalOfertare.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValoareEnergieIndiceTotalOfertare.BackColor = System.Drawing.Color.White
        Me.txtValoareEnergieIndiceTotalOfertare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValoareEnergieIndiceTotalOfertare.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValoareEnergieIndiceTotalOfertare.Location = New System.Drawing.Point(360, 82)
        Me.txtValoareEnergieIndiceTotalOfertare.Name = "txtValoareEnergieIndiceTotalOfertare"
        Me.txtValoareEnergieIndiceTotalOfertare.NumberFormat = "#,#0.0000"
        Me.txtValoareEnergieIndiceTotalOfertare.Size = New System.Drawing.Size(128, 21)
        Me.txtValoareEnergieIndiceTotalOfertare.TabIndex = 171
        Me.txtValoareEnergieIndiceTotalOfertare.Text = "1,0000"
        Me.txtValoareEnergieIndiceTotalOfertare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValoareEnergieIndiceTotalOfertare.Valoare = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(338, 21)
        Me.Label1.TabIndex = 170
        Me.Label1.Text = "Indice actualizare pret energie"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnIndiceTotalDecontare
        '
        Me.btnIndiceTotalDecontare.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIndiceTotalDecontare.BackColor = System.Drawing.Color.Silver
        Me.btnIndiceTotalDecontare.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnIndiceTotalDecontare.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnIndiceTotalDecontare.Location = New System.Drawing.Point(592, 19)
        Me.btnIndiceTotalDecontare.Name = "btnIndiceTotalDecontare"
        Me.btnIndiceTotalDecontare.Size = New System.Drawing.Size(32, 21)
        Me.btnIndiceTotalDecontare.TabIndex = 169
        Me.btnIndiceTotalDecontare.Text = ". . ."
        Me.btnIndiceTotalDecontare.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnIndiceTotalDecontare.UseVisualStyleBackColor = False
        '
        'btnIndiceTotalOfertare
        '
        Me.btnIndiceTotalOfertare.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIndiceTotalOfertare.BackColor = System.Drawing.Color.Silver
        Me.btnIndiceTotalOfertare.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnIndiceTotalOfertare.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnIndiceTotalOfertare.Location = New System.Drawing.Point(458, 19)
        Me.btnIndiceTotalOfertare.Name = "btnIndiceTotalOfertare"
        Me.btnIndiceTotalOfertare.Size = New System.Drawing.Size(32, 21)
        Me.btnIndiceTotalOfertare.TabIndex = 168
        Me.btnIndiceTotalOfertare.Text = ". . ."
        Me.btnIndiceTotalOfertare.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnIndiceTotalOfertare.UseVisualStyleBackColor = False
        '
        'dtpIndiceTotalOfertare
        '
        Me.dtpIndiceTotalOfertare.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpIndiceTotalOfertare.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpIndiceTotalOfertare.Location = New System.Drawing.Point(360, 19)
        Me.dtpIndiceTotalOfertare.Name = "dtpIndiceTotalOfertare"
        Me.dtpIndiceTotalOfertare.Size = New System.Drawing.Size(96, 20)
        Me.dtpIndiceTotalOfertare.TabIndex = 162
        '
        'dtpIndiceTotalDecontare
        '
        Me.dtpIndiceTotalDecontare.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpIndiceTotalDecontare.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpIndiceTotalDecontare.Location = New System.Drawing.Point(496, 19)
        Me.dtpIndiceTotalDecontare.Name = "dtpIndiceTotalDecontare"
        Me.dtpIndiceTotalDecontare.Size = New System.Drawing.Size(93, 20)
        Me.dtpIndiceTotalDecontare.TabIndex = 161
        '
        'lblProcentEnergie
        '
        Me.lblProcentEnergie.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblProcentEnergie.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblProcentEnergie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblProcentEnergie.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblProcentEnergie.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcentEnergie.ForeColor = System.Drawing.Color.Black
        Me.lblProcentEnergie.Location = New System.Drawing.Point(591, 135)
        Me.lblProcentEnergie.Name = "lblProcentEnergie"
        Me.lblProcentEnergie.Size = New System.Drawing.Size(32, 21)
        Me.lblProcentEnergie.TabIndex = 158
        Me.lblProcentEnergie.Text = "%"
        Me.lblProcentEnergie.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblProcentTransport
        '
        Me.lblProcentTransport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblProcentTransport.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblProcentTransport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblProcentTransport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblProcentTransport.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcentTransport.ForeColor = System.Drawing.Color.Black
        Me.lblProcentTransport.Location = New System.Drawing.Point(591, 108)
        Me.lblProcentTransport.Name = "lblProcentTransport"
        Me.lblProcentTransport.Size = New System.Drawing.Size(32, 21)
        Me.lblProcentTransport.TabIndex = 157
        Me.lblProcentTransport.Text = "%"
        Me.lblProcentTransport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtProcentEnergie
        '
        Me.txtProcentEnergie.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtProcentEnergie.BackColor = System.Drawing.Color.White
        Me.txtProcentEnergie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProcentEnergie.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProcentEnergie.Location = New System.Drawing.Point(496, 135)
        Me.txtProcentEnergie.Name = "txtProcentEnergie"
        Me.txtProcentEnergie.NumberFormat = "#,#0.0000"
        Me.txtProcentEnergie.Size = New System.Drawing.Size(89, 21)
        Me.txtProcentEnergie.TabIndex = 154
        Me.txtProcentEnergie.Text = "0,0000"
        Me.txtProcentEnergie.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtProcentEnergie.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtProcentTransport
        '
        Me.txtProcentTransport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtProcentTransport.BackColor = System.Drawing.Color.White
        Me.txtProcentTransport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProcentTransport.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProcentTransport.Location = New System.Drawing.Point(496, 108)
        Me.txtProcentTransport.Name = "txtProcentTransport"
        Me.txtProcentTransport.NumberFormat = "#,#0.0000"
        Me.txtProcentTransport.Size = New System.Drawing.Size(89, 21)
        Me.txtProcentTransport.TabIndex = 153
        Me.txtProcentTransport.Text = "0,0000"
        Me.txtProcentTransport.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtProcentTransport.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'chkProcentTransport
        '
        Me.chkProcentTransport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkProcentTransport.AutoSize = True
        Me.chkProcentTransport.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkProcentTransport.Checked = True
        Me.chkProcentTransport.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkProcentTransport.Location = New System.Drawing.Point(139, 112)
        Me.chkProcentTransport.Name = "chkProcentTransport"
        Me.chkProcentTransport.Size = New System.Drawing.Size(349, 17)
        Me.chkProcentTransport.TabIndex = 151
        Me.chkProcentTransport.Text = "Motorina intra in calculul pretului unitar de transport cu o pondere de:"
        Me.chkProcentTransport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtValoareIndiceTotalDecontare
        '
        Me.txtValoareIndiceTotalDecontare.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValoareIndiceTotalDecontare.BackColor = System.Drawing.Color.White
        Me.txtValoareIndiceTotalDecontare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValoareIndiceTotalDecontare.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValoareIndiceTotalDecontare.Location = New System.Drawing.Point(496, 40)
        Me.txtValoareIndiceTotalDecontare.Name = "txtValoareIndiceTotalDecontare"
        Me.txtValoareIndiceTotalDecontare.NumberFormat = "#,#0.0000"
        Me.txtValoareIndiceTotalDecontare.Size = New System.Drawing.Size(126, 21)
        Me.txtValoareIndiceTotalDecontare.TabIndex = 148
        Me.txtValoareIndiceTotalDecontare.Text = "1,0000"
        Me.txtValoareIndiceTotalDecontare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValoareIndiceTotalDecontare.Valoare = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtValoareIndiceTotalOfertare
        '
        Me.txtValoareIndiceTotalOfertare.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValoareIndiceTotalOfertare.BackColor = System.Drawing.Color.White
        Me.txtValoareIndiceTotalOfertare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValoareIndiceTotalOfertare.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValoareIndiceTotalOfertare.Location = New System.Drawing.Point(360, 40)
        Me.txtValoareIndiceTotalOfertare.Name = "txtValoareIndiceTotalOfertare"
        Me.txtValoareIndiceTotalOfertare.NumberFormat = "#,#0.0000"
        Me.txtValoareIndiceTotalOfertare.Size = New System.Drawing.Size(128, 21)
        Me.txtValoareIndiceTotalOfertare.TabIndex = 143
        Me.txtValoareIndiceTotalOfertare.Text = "1,0000"
        Me.txtValoareIndiceTotalOfertare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValoareIndiceTotalOfertare.Valoare = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label25
        '
        Me.Label25.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(11, 40)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(338, 21)
        Me.Label25.TabIndex = 142
        Me.Label25.Text = "Indice total preturi de consum"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(11, 19)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(338, 21)
        Me.Label26.TabIndex = 141
        Me.Label26.Text = "Data indice total preturi de consum"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkProcentEnergie
        '
        Me.chkProcentEnergie.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkProcentEnergie.AutoSize = True
        Me.chkProcentEnergie.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkProcentEnergie.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkProcentEnergie.Checked = True
        Me.chkProcentEnergie.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkProcentEnergie.Location = New System.Drawing.Point(5, 139)
        Me.chkProcentEnergie.Name = "chkProcentEnergie"
        Me.chkProcentEnergie.Size = New System.Drawing.Size(483, 17)
        Me.chkProcentEnergie.TabIndex = 152
        Me.chkProcentEnergie.Text = "Energia electrica intra in calculul pretului unitar pentru utilajele actionate el" & _
            "ectric cu o pondere de:"
        Me.chkProcentEnergie.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkProcentEnergie.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 21)
        Me.Label2.TabIndex = 66
        Me.Label2.Text = "  Devizul"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grbEuro
        '
        Me.grbEuro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbEuro.Controls.Add(Me.btnCursDecont)
        Me.grbEuro.Controls.Add(Me.btnCursDeviz)
        Me.grbEuro.Controls.Add(Me.dtpCursDeviz)
        Me.grbEuro.Controls.Add(Me.dtpCursDecont)
        Me.grbEuro.Controls.Add(Me.Label4)
        Me.grbEuro.Controls.Add(Me.Label7)
        Me.grbEuro.Controls.Add(Me.txtCursDecont)
        Me.grbEuro.Controls.Add(Me.txtCursDeviz)
        Me.grbEuro.Enabled = False
        Me.grbEuro.Location = New System.Drawing.Point(6, 131)
        Me.grbEuro.Name = "grbEuro"
        Me.grbEuro.Size = New System.Drawing.Size(634, 64)
        Me.grbEuro.TabIndex = 70
        Me.grbEuro.TabStop = False
        Me.grbEuro.Text = "Decontare actualizata conform diferentei curs euro"
        '
        'btnCursDecont
        '
        Me.btnCursDecont.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCursDecont.BackColor = System.Drawing.Color.Silver
        Me.btnCursDecont.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCursDecont.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnCursDecont.Location = New System.Drawing.Point(592, 17)
        Me.btnCursDecont.Name = "btnCursDecont"
        Me.btnCursDecont.Size = New System.Drawing.Size(32, 21)
        Me.btnCursDecont.TabIndex = 167
        Me.btnCursDecont.Text = ". . ."
        Me.btnCursDecont.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCursDecont.UseVisualStyleBackColor = False
        '
        'btnCursDeviz
        '
        Me.btnCursDeviz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCursDeviz.BackColor = System.Drawing.Color.Silver
        Me.btnCursDeviz.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCursDeviz.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnCursDeviz.Location = New System.Drawing.Point(458, 17)
        Me.btnCursDeviz.Name = "btnCursDeviz"
        Me.btnCursDeviz.Size = New System.Drawing.Size(32, 21)
        Me.btnCursDeviz.TabIndex = 166
        Me.btnCursDeviz.Text = ". . ."
        Me.btnCursDeviz.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCursDeviz.UseVisualStyleBackColor = False
        '
        'dtpCursDeviz
        '
        Me.dtpCursDeviz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpCursDeviz.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpCursDeviz.Location = New System.Drawing.Point(360, 17)
        Me.dtpCursDeviz.Name = "dtpCursDeviz"
        Me.dtpCursDeviz.Size = New System.Drawing.Size(94, 20)
        Me.dtpCursDeviz.TabIndex = 162
        '
        'dtpCursDecont
        '
        Me.dtpCursDecont.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpCursDecont.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpCursDecont.Location = New System.Drawing.Point(496, 17)
        Me.dtpCursDecont.Name = "dtpCursDecont"
        Me.dtpCursDecont.Size = New System.Drawing.Size(94, 20)
        Me.dtpCursDecont.TabIndex = 161
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(339, 21)
        Me.Label4.TabIndex = 158
        Me.Label4.Text = "Data curs EURO"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(10, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(339, 21)
        Me.Label7.TabIndex = 109
        Me.Label7.Text = "Valoare curs EURO"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCursDecont
        '
        Me.txtCursDecont.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCursDecont.BackColor = System.Drawing.Color.White
        Me.txtCursDecont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCursDecont.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCursDecont.Location = New System.Drawing.Point(496, 38)
        Me.txtCursDecont.Name = "txtCursDecont"
        Me.txtCursDecont.NumberFormat = "#,#0.0000"
        Me.txtCursDecont.Size = New System.Drawing.Size(126, 21)
        Me.txtCursDecont.TabIndex = 102
        Me.txtCursDecont.Text = "1,0000"
        Me.txtCursDecont.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCursDecont.Valoare = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtCursDeviz
        '
        Me.txtCursDeviz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCursDeviz.BackColor = System.Drawing.Color.White
        Me.txtCursDeviz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCursDeviz.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCursDeviz.Location = New System.Drawing.Point(360, 38)
        Me.txtCursDeviz.Name = "txtCursDeviz"
        Me.txtCursDeviz.NumberFormat = "#,#0.0000"
        Me.txtCursDeviz.Size = New System.Drawing.Size(128, 21)
        Me.txtCursDeviz.TabIndex = 105
        Me.txtCursDeviz.Text = "1,0000"
        Me.txtCursDeviz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCursDeviz.Valoare = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(366, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 21)
        Me.Label5.TabIndex = 162
        Me.Label5.Text = "Ofertare"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(502, 84)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 21)
        Me.Label6.TabIndex = 161
        Me.Label6.Text = "Situatie de plata"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtpDeviz
        '
        Me.dtpDeviz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpDeviz.Enabled = False
        Me.dtpDeviz.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDeviz.Location = New System.Drawing.Point(366, 110)
        Me.dtpDeviz.Name = "dtpDeviz"
        Me.dtpDeviz.Size = New System.Drawing.Size(128, 20)
        Me.dtpDeviz.TabIndex = 160
        '
        'dtpDecont
        '
        Me.dtpDecont.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpDecont.Enabled = False
        Me.dtpDecont.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDecont.Location = New System.Drawing.Point(502, 110)
        Me.dtpDecont.Name = "dtpDecont"
        Me.dtpDecont.Size = New System.Drawing.Size(128, 20)
        Me.dtpDecont.TabIndex = 108
        '
        'grbPolin
        '
        Me.grbPolin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbPolin.Controls.Add(Me.btnPretCombustibilDecont)
        Me.grbPolin.Controls.Add(Me.btnPretCombustibilDeviz)
        Me.grbPolin.Controls.Add(Me.btnPretEnergieDecont)
        Me.grbPolin.Controls.Add(Me.btnPretEnergieDeviz)
        Me.grbPolin.Controls.Add(Me.btnSalariuDecont)
        Me.grbPolin.Controls.Add(Me.btnSalariuDeviz)
        Me.grbPolin.Controls.Add(Me.dtpPretCombustibilDeviz)
        Me.grbPolin.Controls.Add(Me.dtpPretCombustibilDecont)
        Me.grbPolin.Controls.Add(Me.dtpPretEnergieDeviz)
        Me.grbPolin.Controls.Add(Me.dtpPretEnergieDecont)
        Me.grbPolin.Controls.Add(Me.dtpSalariuDeviz)
        Me.grbPolin.Controls.Add(Me.dtpSalariuDecont)
        Me.grbPolin.Controls.Add(Me.Label9)
        Me.grbPolin.Controls.Add(Me.txtPretCombustibilDecont)
        Me.grbPolin.Controls.Add(Me.txtSalariuDecont)
        Me.grbPolin.Controls.Add(Me.txtPretCombustibilDeviz)
        Me.grbPolin.Controls.Add(Me.Label14)
        Me.grbPolin.Controls.Add(Me.Label15)
        Me.grbPolin.Controls.Add(Me.txtPretEnergieDeviz)
        Me.grbPolin.Controls.Add(Me.Label12)
        Me.grbPolin.Controls.Add(Me.Label13)
        Me.grbPolin.Controls.Add(Me.txtPretEnergieDecont)
        Me.grbPolin.Controls.Add(Me.txtSalariuDeviz)
        Me.grbPolin.Controls.Add(Me.Label10)
        Me.grbPolin.Enabled = False
        Me.grbPolin.Location = New System.Drawing.Point(6, 199)
        Me.grbPolin.Name = "grbPolin"
        Me.grbPolin.Size = New System.Drawing.Size(634, 157)
        Me.grbPolin.TabIndex = 71
        Me.grbPolin.TabStop = False
        Me.grbPolin.Text = "Decontare actualizata conform formulei polinomiale"
        '
        'btnPretCombustibilDecont
        '
        Me.btnPretCombustibilDecont.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPretCombustibilDecont.BackColor = System.Drawing.Color.Silver
        Me.btnPretCombustibilDecont.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPretCombustibilDecont.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnPretCombustibilDecont.Location = New System.Drawing.Point(592, 110)
        Me.btnPretCombustibilDecont.Name = "btnPretCombustibilDecont"
        Me.btnPretCombustibilDecont.Size = New System.Drawing.Size(32, 21)
        Me.btnPretCombustibilDecont.TabIndex = 173
        Me.btnPretCombustibilDecont.Text = ". . ."
        Me.btnPretCombustibilDecont.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPretCombustibilDecont.UseVisualStyleBackColor = False
        '
        'btnPretCombustibilDeviz
        '
        Me.btnPretCombustibilDeviz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPretCombustibilDeviz.BackColor = System.Drawing.Color.Silver
        Me.btnPretCombustibilDeviz.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPretCombustibilDeviz.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnPretCombustibilDeviz.Location = New System.Drawing.Point(458, 110)
        Me.btnPretCombustibilDeviz.Name = "btnPretCombustibilDeviz"
        Me.btnPretCombustibilDeviz.Size = New System.Drawing.Size(32, 21)
        Me.btnPretCombustibilDeviz.TabIndex = 172
        Me.btnPretCombustibilDeviz.Text = ". . ."
        Me.btnPretCombustibilDeviz.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPretCombustibilDeviz.UseVisualStyleBackColor = False
        '
        'btnPretEnergieDecont
        '
        Me.btnPretEnergieDecont.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPretEnergieDecont.BackColor = System.Drawing.Color.Silver
        Me.btnPretEnergieDecont.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPretEnergieDecont.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnPretEnergieDecont.Location = New System.Drawing.Point(592, 64)
        Me.btnPretEnergieDecont.Name = "btnPretEnergieDecont"
        Me.btnPretEnergieDecont.Size = New System.Drawing.Size(32, 21)
        Me.btnPretEnergieDecont.TabIndex = 171
        Me.btnPretEnergieDecont.Text = ". . ."
        Me.btnPretEnergieDecont.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPretEnergieDecont.UseVisualStyleBackColor = False
        '
        'btnPretEnergieDeviz
        '
        Me.btnPretEnergieDeviz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPretEnergieDeviz.BackColor = System.Drawing.Color.Silver
        Me.btnPretEnergieDeviz.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPretEnergieDeviz.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnPretEnergieDeviz.Location = New System.Drawing.Point(458, 64)
        Me.btnPretEnergieDeviz.Name = "btnPretEnergieDeviz"
        Me.btnPretEnergieDeviz.Size = New System.Drawing.Size(32, 21)
        Me.btnPretEnergieDeviz.TabIndex = 170
        Me.btnPretEnergieDeviz.Text = ". . ."
        Me.btnPretEnergieDeviz.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPretEnergieDeviz.UseVisualStyleBackColor = False
        '
        'btnSalariuDecont
        '
        Me.btnSalariuDecont.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalariuDecont.BackColor = System.Drawing.Color.Silver
        Me.btnSalariuDecont.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSalariuDecont.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnSalariuDecont.Location = New System.Drawing.Point(592, 18)
        Me.btnSalariuDecont.Name = "btnSalariuDecont"
        Me.btnSalariuDecont.Size = New System.Drawing.Size(32, 21)
        Me.btnSalariuDecont.TabIndex = 169
        Me.btnSalariuDecont.Text = ". . ."
        Me.btnSalariuDecont.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSalariuDecont.UseVisualStyleBackColor = False
        '
        'btnSalariuDeviz
        '
        Me.btnSalariuDeviz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalariuDeviz.BackColor = System.Drawing.Color.Silver
        Me.btnSalariuDeviz.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSalariuDeviz.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnSalariuDeviz.Location = New System.Drawing.Point(458, 18)
        Me.btnSalariuDeviz.Name = "btnSalariuDeviz"
        Me.btnSalariuDeviz.Size = New System.Drawing.Size(32, 21)
        Me.btnSalariuDeviz.TabIndex = 168
        Me.btnSalariuDeviz.Text = ". . ."
        Me.btnSalariuDeviz.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSalariuDeviz.UseVisualStyleBackColor = False
        '
        'dtpPretCombustibilDeviz
        '
        Me.dtpPretCombustibilDeviz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpPretCombustibilDeviz.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpPretCombustibilDeviz.Location = New System.Drawing.Point(360, 110)
        Me.dtpPretCombustibilDeviz.Name = "dtpPretCombustibilDeviz"
        Me.dtpPretCombustibilDeviz.Size = New System.Drawing.Size(94, 20)
        Me.dtpPretCombustibilDeviz.TabIndex = 166
        '
        'dtpPretCombustibilDecont
        '
        Me.dtpPretCombustibilDecont.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpPretCombustibilDecont.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpPretCombustibilDecont.Location = New System.Drawing.Point(496, 110)
        Me.dtpPretCombustibilDecont.Name = "dtpPretCombustibilDecont"
        Me.dtpPretCombustibilDecont.Size = New System.Drawing.Size(94, 20)
        Me.dtpPretCombustibilDecont.TabIndex = 165
        '
        'dtpPretEnergieDeviz
        '
        Me.dtpPretEnergieDeviz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpPretEnergieDeviz.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpPretEnergieDeviz.Location = New System.Drawing.Point(360, 64)
        Me.dtpPretEnergieDeviz.Name = "dtpPretEnergieDeviz"
        Me.dtpPretEnergieDeviz.Size = New System.Drawing.Size(94, 20)
        Me.dtpPretEnergieDeviz.TabIndex = 164
        '
        'dtpPretEnergieDecont
        '
        Me.dtpPretEnergieDecont.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpPretEnergieDecont.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpPretEnergieDecont.Location = New System.Drawing.Point(496, 64)
        Me.dtpPretEnergieDecont.Name = "dtpPretEnergieDecont"
        Me.dtpPretEnergieDecont.Size = New System.Drawing.Size(94, 20)
        Me.dtpPretEnergieDecont.TabIndex = 163
        '
        'dtpSalariuDeviz
        '
        Me.dtpSalariuDeviz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpSalariuDeviz.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpSalariuDeviz.Location = New System.Drawing.Point(360, 18)
        Me.dtpSalariuDeviz.Name = "dtpSalariuDeviz"
        Me.dtpSalariuDeviz.Size = New System.Drawing.Size(94, 20)
        Me.dtpSalariuDeviz.TabIndex = 162
        '
        'dtpSalariuDecont
        '
        Me.dtpSalariuDecont.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpSalariuDecont.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpSalariuDecont.Location = New System.Drawing.Point(496, 18)
        Me.dtpSalariuDecont.Name = "dtpSalariuDecont"
        Me.dtpSalariuDecont.Size = New System.Drawing.Size(94, 20)
        Me.dtpSalariuDecont.TabIndex = 161
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(11, 110)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(338, 21)
        Me.Label9.TabIndex = 145
        Me.Label9.Text = "Data"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPretCombustibilDecont
        '
        Me.txtPretCombustibilDecont.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPretCombustibilDecont.BackColor = System.Drawing.Color.White
        Me.txtPretCombustibilDecont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPretCombustibilDecont.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPretCombustibilDecont.Location = New System.Drawing.Point(496, 131)
        Me.txtPretCombustibilDecont.Name = "txtPretCombustibilDecont"
        Me.txtPretCombustibilDecont.NumberFormat = "#,#0.0000"
        Me.txtPretCombustibilDecont.Size = New System.Drawing.Size(126, 21)
        Me.txtPretCombustibilDecont.TabIndex = 125
        Me.txtPretCombustibilDecont.Text = "1,0000"
        Me.txtPretCombustibilDecont.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPretCombustibilDecont.Valoare = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtSalariuDecont
        '
        Me.txtSalariuDecont.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSalariuDecont.BackColor = System.Drawing.Color.White
        Me.txtSalariuDecont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSalariuDecont.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalariuDecont.Location = New System.Drawing.Point(496, 39)
        Me.txtSalariuDecont.Name = "txtSalariuDecont"
        Me.txtSalariuDecont.NumberFormat = "#,#0.0000"
        Me.txtSalariuDecont.Size = New System.Drawing.Size(126, 21)
        Me.txtSalariuDecont.TabIndex = 122
        Me.txtSalariuDecont.Text = "1,0000"
        Me.txtSalariuDecont.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSalariuDecont.Valoare = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtPretCombustibilDeviz
        '
        Me.txtPretCombustibilDeviz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPretCombustibilDeviz.BackColor = System.Drawing.Color.White
        Me.txtPretCombustibilDeviz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPretCombustibilDeviz.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPretCombustibilDeviz.Location = New System.Drawing.Point(360, 131)
        Me.txtPretCombustibilDeviz.Name = "txtPretCombustibilDeviz"
        Me.txtPretCombustibilDeviz.NumberFormat = "#,#0.0000"
        Me.txtPretCombustibilDeviz.Size = New System.Drawing.Size(128, 21)
        Me.txtPretCombustibilDeviz.TabIndex = 120
        Me.txtPretCombustibilDeviz.Text = "1,0000"
        Me.txtPretCombustibilDeviz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPretCombustibilDeviz.Valoare = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(11, 131)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(338, 21)
        Me.Label14.TabIndex = 119
        Me.Label14.Text = "Pret combustibil la data ofertarii"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(11, 18)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(338, 21)
        Me.Label15.TabIndex = 118
        Me.Label15.Text = "Data"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPretEnergieDeviz
        '
        Me.txtPretEnergieDeviz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPretEnergieDeviz.BackColor = System.Drawing.Color.White
        Me.txtPretEnergieDeviz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPretEnergieDeviz.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPretEnergieDeviz.Location = New System.Drawing.Point(360, 85)
        Me.txtPretEnergieDeviz.Name = "txtPretEnergieDeviz"
        Me.txtPretEnergieDeviz.NumberFormat = "#,#0.0000"
        Me.txtPretEnergieDeviz.Size = New System.Drawing.Size(128, 21)
        Me.txtPretEnergieDeviz.TabIndex = 116
        Me.txtPretEnergieDeviz.Text = "1,0000"
        Me.txtPretEnergieDeviz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPretEnergieDeviz.Valoare = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(11, 85)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(338, 21)
        Me.Label12.TabIndex = 115
        Me.Label12.Text = "Pret energie electrica la data ofertarii"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(11, 64)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(338, 21)
        Me.Label13.TabIndex = 114
        Me.Label13.Text = "Data"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPretEnergieDecont
        '
        Me.txtPretEnergieDecont.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPretEnergieDecont.BackColor = System.Drawing.Color.White
        Me.txtPretEnergieDecont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPretEnergieDecont.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPretEnergieDecont.Location = New System.Drawing.Point(496, 85)
        Me.txtPretEnergieDecont.Name = "txtPretEnergieDecont"
        Me.txtPretEnergieDecont.NumberFormat = "#,#0.0000"
        Me.txtPretEnergieDecont.Size = New System.Drawing.Size(126, 21)
        Me.txtPretEnergieDecont.TabIndex = 102
        Me.txtPretEnergieDecont.Text = "1,0000"
        Me.txtPretEnergieDecont.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPretEnergieDecont.Valoare = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtSalariuDeviz
        '
        Me.txtSalariuDeviz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSalariuDeviz.BackColor = System.Drawing.Color.White
        Me.txtSalariuDeviz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSalariuDeviz.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalariuDeviz.Location = New System.Drawing.Point(360, 39)
        Me.txtSalariuDeviz.Name = "txtSalariuDeviz"
        Me.txtSalariuDeviz.NumberFormat = "#,#0.0000"
        Me.txtSalariuDeviz.Size = New System.Drawing.Size(128, 21)
        Me.txtSalariuDeviz.TabIndex = 105
        Me.txtSalariuDeviz.Text = "1,0000"
        Me.txtSalariuDeviz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSalariuDeviz.Valoare = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(11, 39)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(338, 21)
        Me.Label10.TabIndex = 104
        Me.Label10.Text = "Salariu mediu brut la data ofertarii"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(17, 109)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(338, 21)
        Me.Label11.TabIndex = 103
        Me.Label11.Text = "Data"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grbCAEN
        '
        Me.grbCAEN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbCAEN.Controls.Add(Me.txtValoareCarburantIndiceTotalDecontare)
        Me.grbCAEN.Controls.Add(Me.txtValoareCarburantIndiceTotalOfertare)
        Me.grbCAEN.Controls.Add(Me.Label3)
        Me.grbCAEN.Controls.Add(Me.txtValoareEnergieIndiceTotalDecontare)
        Me.grbCAEN.Controls.Add(Me.txtValoareEnergieIndiceTotalOfertare)
        Me.grbCAEN.Controls.Add(Me.Label1)
        Me.grbCAEN.Controls.Add(Me.btnIndiceTotalDecontare)
        Me.grbCAEN.Controls.Add(Me.btnIndiceTotalOfertare)
        Me.grbCAEN.Controls.Add(Me.dtpIndiceTotalOfertare)
        Me.grbCAEN.Controls.Add(Me.dtpIndiceTotalDecontare)
        Me.grbCAEN.Controls.Add(Me.lblProcentEnergie)
        Me.grbCAEN.Controls.Add(Me.lblProcentTransport)
        Me.grbCAEN.Controls.Add(Me.txtProcentEnergie)
        Me.grbCAEN.Controls.Add(Me.txtProcentTransport)
        Me.grbCAEN.Controls.Add(Me.chkProcentTransport)
        Me.grbCAEN.Controls.Add(Me.txtValoareIndiceTotalDecontare)
        Me.grbCAEN.Controls.Add(Me.txtValoareIndiceTotalOfertare)
        Me.grbCAEN.Controls.Add(Me.Label25)
        Me.grbCAEN.Controls.Add(Me.Label26)
        Me.grbCAEN.Controls.Add(Me.chkProcentEnergie)
        Me.grbCAEN.Enabled = False
        Me.grbCAEN.Location = New System.Drawing.Point(6, 362)
        Me.grbCAEN.Name = "grbCAEN"
        Me.grbCAEN.Size = New System.Drawing.Size(634, 164)
        Me.grbCAEN.TabIndex = 114
        Me.grbCAEN.TabStop = False
        Me.grbCAEN.Text = "Decontare actualizata conform indicilor CAEN"
        '
        'Label21
        '
        Me.Label21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Image = CType(resources.GetObject("Label21.Image"), System.Drawing.Image)
        Me.Label21.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label21.Location = New System.Drawing.Point(12, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(625, 44)
        Me.Label21.TabIndex = 56
        Me.Label21.Text = "               Decontare"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(438, 537)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(62, 23)
        Me.btnOK.TabIndex = 165
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(507, 537)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(62, 23)
        Me.btnCancel.TabIndex = 164
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnApply
        '
        Me.btnApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApply.Enabled = False
        Me.btnApply.Location = New System.Drawing.Point(575, 537)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(62, 23)
        Me.btnApply.TabIndex = 163
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'lblDenumireDeviz
        '
        Me.lblDenumireDeviz.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblDenumireDeviz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDenumireDeviz.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDenumireDeviz.Location = New System.Drawing.Point(84, 58)
        Me.lblDenumireDeviz.Name = "lblDenumireDeviz"
        Me.lblDenumireDeviz.Size = New System.Drawing.Size(553, 21)
        Me.lblDenumireDeviz.TabIndex = 166
        Me.lblDenumireDeviz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmProprietatiDecont
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(646, 567)
        Me.Controls.Add(Me.lblDenumireDeviz)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.dtpDeviz)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtpDecont)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.grbEuro)
        Me.Controls.Add(Me.grbPolin)
        Me.Controls.Add(Me.grbCAEN)
        Me.MaximumSize = New System.Drawing.Size(654, 601)
        Me.MinimumSize = New System.Drawing.Size(654, 601)
        Me.Name = "frmProprietatiDecont"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modificare Parametri Actualizare"
        Me.grbEuro.ResumeLayout(False)
        Me.grbEuro.PerformLayout()
        Me.grbPolin.ResumeLayout(False)
        Me.grbPolin.PerformLayout()
        Me.grbCAEN.ResumeLayout(False)
        Me.grbCAEN.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grbEuro As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtpDecont As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtCursDecont As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtCursDeviz As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents grbPolin As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtSalariuDeviz As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtSalariuDecont As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtpDeviz As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents dtpCursDeviz As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpCursDecont As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpSalariuDeviz As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpSalariuDecont As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnCursDecont As System.Windows.Forms.Button
    Friend WithEvents btnCursDeviz As System.Windows.Forms.Button
    Friend WithEvents btnSalariuDecont As System.Windows.Forms.Button
    Friend WithEvents btnSalariuDeviz As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnPretCombustibilDecont As System.Windows.Forms.Button
    Friend WithEvents btnPretCombustibilDeviz As System.Windows.Forms.Button
    Friend WithEvents btnPretEnergieDecont As System.Windows.Forms.Button
    Friend WithEvents btnPretEnergieDeviz As System.Windows.Forms.Button
    Friend WithEvents dtpPretCombustibilDeviz As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpPretCombustibilDecont As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpPretEnergieDeviz As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpPretEnergieDecont As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtPretCombustibilDecont As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtPretCombustibilDeviz As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtPretEnergieDeviz As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtPretEnergieDecont As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents lblDenumireDeviz As System.Windows.Forms.Label
    Friend WithEvents grbCAEN As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnIndiceTotalDecontare As System.Windows.Forms.Button
    Friend WithEvents btnIndiceTotalOfertare As System.Windows.Forms.Button
    Friend WithEvents dtpIndiceTotalOfertare As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpIndiceTotalDecontare As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblProcentEnergie As System.Windows.Forms.Label
    Friend WithEvents lblProcentTransport As System.Windows.Forms.Label
    Friend WithEvents txtProcentEnergie As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtProcentTransport As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents chkProcentTransport As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents chkProcentEnergie As System.Windows.Forms.CheckBox
    Friend WithEvents txtValoareCarburantIndiceTotalDecontare As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtValoareCarburantIndiceTotalOfertare As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtValoareEnergieIndiceTotalDecontare As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtValoareEnergieIndiceTotalOfertare As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtValoareIndiceTotalDecontare As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtValoareIndiceTotalOfertare As GarneTo.Utilitare.NumericTextBox
End Class
