Partial Class frmDeviz
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(156, 99)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(282, 20)
        Me.Label9.TabIndex = 170
        Me.Label9.Text = "Actualizez preturile de decontare ale resurselor"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label9.Visible = False
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(420, 75)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(20, 20)
        Me.Label10.TabIndex = 166
        Me.Label10.Text = "%"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(344, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 20)
        Me.Label11.TabIndex = 162
        Me.Label11.Text = "Total"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtActualizarePretFermDiferentaMaterial
        '
        Me.txtActualizarePretFermDiferentaMaterial.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizarePretFermDiferentaMaterial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizarePretFermDiferentaMaterial.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizarePretFermDiferentaMaterial.ForeColor = System.Drawing.Color.Black
        Me.txtActualizarePretFermDiferentaMaterial.Location = New System.Drawing.Point(12, 75)
        Me.txtActualizarePretFermDiferentaMaterial.Name = "txtActualizarePretFermDiferentaMaterial"
        Me.txtActualizarePretFermDiferentaMaterial.NumberFormat = ""
        Me.txtActualizarePretFermDiferentaMaterial.ReadOnly = True
        Me.txtActualizarePretFermDiferentaMaterial.Size = New System.Drawing.Size(64, 20)
        Me.txtActualizarePretFermDiferentaMaterial.TabIndex = 161
        Me.txtActualizarePretFermDiferentaMaterial.Text = "0"
        Me.txtActualizarePretFermDiferentaMaterial.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizarePretFermDiferentaMaterial.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtActualizarePretFermDiferentaTotal
        '
        Me.txtActualizarePretFermDiferentaTotal.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizarePretFermDiferentaTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizarePretFermDiferentaTotal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizarePretFermDiferentaTotal.ForeColor = System.Drawing.Color.Black
        Me.txtActualizarePretFermDiferentaTotal.Location = New System.Drawing.Point(344, 75)
        Me.txtActualizarePretFermDiferentaTotal.Name = "txtActualizarePretFermDiferentaTotal"
        Me.txtActualizarePretFermDiferentaTotal.NumberFormat = ""
        Me.txtActualizarePretFermDiferentaTotal.ReadOnly = True
        Me.txtActualizarePretFermDiferentaTotal.Size = New System.Drawing.Size(76, 20)
        Me.txtActualizarePretFermDiferentaTotal.TabIndex = 163
        Me.txtActualizarePretFermDiferentaTotal.Text = "0"
        Me.txtActualizarePretFermDiferentaTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizarePretFermDiferentaTotal.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(178, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 20)
        Me.Label12.TabIndex = 168
        Me.Label12.Text = "Utilaje"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtActualizarePretFermDiferentaTransport
        '
        Me.txtActualizarePretFermDiferentaTransport.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizarePretFermDiferentaTransport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizarePretFermDiferentaTransport.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizarePretFermDiferentaTransport.ForeColor = System.Drawing.Color.Black
        Me.txtActualizarePretFermDiferentaTransport.Location = New System.Drawing.Point(261, 75)
        Me.txtActualizarePretFermDiferentaTransport.Name = "txtActualizarePretFermDiferentaTransport"
        Me.txtActualizarePretFermDiferentaTransport.NumberFormat = ""
        Me.txtActualizarePretFermDiferentaTransport.ReadOnly = True
        Me.txtActualizarePretFermDiferentaTransport.Size = New System.Drawing.Size(63, 20)
        Me.txtActualizarePretFermDiferentaTransport.TabIndex = 165
        Me.txtActualizarePretFermDiferentaTransport.Text = "0"
        Me.txtActualizarePretFermDiferentaTransport.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizarePretFermDiferentaTransport.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(12, 18)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(83, 20)
        Me.Label13.TabIndex = 160
        Me.Label13.Text = "Materiale"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtActualizarePretFermDiferentaUtilaj
        '
        Me.txtActualizarePretFermDiferentaUtilaj.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizarePretFermDiferentaUtilaj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizarePretFermDiferentaUtilaj.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizarePretFermDiferentaUtilaj.ForeColor = System.Drawing.Color.Black
        Me.txtActualizarePretFermDiferentaUtilaj.Location = New System.Drawing.Point(178, 75)
        Me.txtActualizarePretFermDiferentaUtilaj.Name = "txtActualizarePretFermDiferentaUtilaj"
        Me.txtActualizarePretFermDiferentaUtilaj.NumberFormat = ""
        Me.txtActualizarePretFermDiferentaUtilaj.ReadOnly = True
        Me.txtActualizarePretFermDiferentaUtilaj.Size = New System.Drawing.Size(63, 20)
        Me.txtActualizarePretFermDiferentaUtilaj.TabIndex = 169
        Me.txtActualizarePretFermDiferentaUtilaj.Text = "0"
        Me.txtActualizarePretFermDiferentaUtilaj.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizarePretFermDiferentaUtilaj.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 50
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.InitialDelay = 50
        Me.ToolTip1.ReshowDelay = 10
        '
        'TimerEditorDeviz
        '
        Me.TimerEditorDeviz.Interval = 20
        '
        'TimerSaveAutomat
        '
        Me.TimerSaveAutomat.Interval = 20
        '
        'TimerEditorDecont
        '
        Me.TimerEditorDecont.Interval = 20
        '
        'panRecap
        '
        Me.panRecap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panRecap.Controls.Add(Me.NumericUpDown1)
        Me.panRecap.Controls.Add(Me.DataGridViewExempluRecapitulatie1)
        Me.panRecap.Controls.Add(Me.btnRecapitulatiiEdit)
        Me.panRecap.Controls.Add(Me.cmbRecap)
        Me.panRecap.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panRecap.Location = New System.Drawing.Point(0, 170)
        Me.panRecap.MinimumSize = New System.Drawing.Size(0, 100)
        Me.panRecap.Name = "panRecap"
        Me.panRecap.Size = New System.Drawing.Size(1545, 104)
        Me.panRecap.TabIndex = 48
        Me.panRecap.Visible = False
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.NumericUpDown1.Location = New System.Drawing.Point(3, 41)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(18, 20)
        Me.NumericUpDown1.TabIndex = 33
        '
        'DataGridViewExempluRecapitulatie1
        '
        Me.DataGridViewExempluRecapitulatie1.AfiseazaButonExport = True
        Me.DataGridViewExempluRecapitulatie1.AfiseazaButonExportPermanent = False
        Me.DataGridViewExempluRecapitulatie1.AllowUserToAddRows = False
        Me.DataGridViewExempluRecapitulatie1.AllowUserToDeleteRows = False
        Me.DataGridViewExempluRecapitulatie1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                                                              Or System.Windows.Forms.AnchorStyles.Left) _
                                                              Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewExempluRecapitulatie1.AutoGenerateColumns = False
        Me.DataGridViewExempluRecapitulatie1.AutoGerenareColoane = False
        Me.DataGridViewExempluRecapitulatie1.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.DataGridViewExempluRecapitulatie1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewExempluRecapitulatie1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewExempluRecapitulatie1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewExempluRecapitulatie1.ContextMenuStrip = Me.cmsRecap
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewExempluRecapitulatie1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewExempluRecapitulatie1.FormatProcente = "#,#0.00"
        Me.DataGridViewExempluRecapitulatie1.FormatValori = "#,#0.00"
        Me.DataGridViewExempluRecapitulatie1.Location = New System.Drawing.Point(27, 5)
        Me.DataGridViewExempluRecapitulatie1.Name = "DataGridViewExempluRecapitulatie1"
        Me.DataGridViewExempluRecapitulatie1.PermiteEditareaMultipla = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewExempluRecapitulatie1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewExempluRecapitulatie1.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewExempluRecapitulatie1.Size = New System.Drawing.Size(1503, 94)
        Me.DataGridViewExempluRecapitulatie1.TabIndex = 32
        '
        'cmsRecap
        '
        Me.cmsRecap.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSelecteazaRecap, Me.tsmiSalveazaRecapitulatieCa})
        Me.cmsRecap.Name = "cmsRecap"
        Me.cmsRecap.Size = New System.Drawing.Size(219, 48)
        '
        'tsmiSelecteazaRecap
        '
        Me.tsmiSelecteazaRecap.Name = "tsmiSelecteazaRecap"
        Me.tsmiSelecteazaRecap.Size = New System.Drawing.Size(218, 22)
        Me.tsmiSelecteazaRecap.Text = "Selecteaza alta recapitulatie"
        '
        'tsmiSalveazaRecapitulatieCa
        '
        Me.tsmiSalveazaRecapitulatieCa.Name = "tsmiSalveazaRecapitulatieCa"
        Me.tsmiSalveazaRecapitulatieCa.Size = New System.Drawing.Size(218, 22)
        Me.tsmiSalveazaRecapitulatieCa.Text = "Salveaza recapitulatie ca"
        '
        'btnRecapitulatiiEdit
        '
        Me.btnRecapitulatiiEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRecapitulatiiEdit.BackColor = System.Drawing.Color.Silver
        Me.btnRecapitulatiiEdit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRecapitulatiiEdit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnRecapitulatiiEdit.Location = New System.Drawing.Point(1385, 18)
        Me.btnRecapitulatiiEdit.Name = "btnRecapitulatiiEdit"
        Me.btnRecapitulatiiEdit.Size = New System.Drawing.Size(34, 23)
        Me.btnRecapitulatiiEdit.TabIndex = 31
        Me.btnRecapitulatiiEdit.Text = ". . ."
        Me.btnRecapitulatiiEdit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnRecapitulatiiEdit.UseVisualStyleBackColor = False
        '
        'cmbRecap
        '
        Me.cmbRecap.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbRecap.BackColor = System.Drawing.Color.Gainsboro
        Me.cmbRecap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRecap.ForeColor = System.Drawing.Color.Black
        Me.cmbRecap.Location = New System.Drawing.Point(80, 18)
        Me.cmbRecap.Name = "cmbRecap"
        Me.cmbRecap.Size = New System.Drawing.Size(1299, 21)
        Me.cmbRecap.TabIndex = 11
        '
        'panelDreapta
        '
        Me.panelDreapta.Controls.Add(Me.dgvCorpDeviz)
        Me.panelDreapta.Controls.Add(Me.splitterRecap)
        Me.panelDreapta.Controls.Add(Me.panRecap)
        Me.panelDreapta.Controls.Add(Me.splitterTotaluri)
        Me.panelDreapta.Controls.Add(Me.panTotaluri)
        Me.panelDreapta.Controls.Add(Me.splitterActualizare)
        Me.panelDreapta.Controls.Add(Me.pnlDecontareActualizari)
        Me.panelDreapta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelDreapta.Location = New System.Drawing.Point(250, 63)
        Me.panelDreapta.Name = "panelDreapta"
        Me.panelDreapta.Size = New System.Drawing.Size(1545, 483)
        Me.panelDreapta.TabIndex = 99
        '
        'dgvCorpDeviz
        '
        Me.dgvCorpDeviz.AfiseazaButonExport = True
        Me.dgvCorpDeviz.AfiseazaButonExportPermanent = False
        Me.dgvCorpDeviz.AllowUserToAddRows = False
        Me.dgvCorpDeviz.AllowUserToDeleteRows = False
        Me.dgvCorpDeviz.AutoGenerateColumns = False
        Me.dgvCorpDeviz.AutoGerenareColoane = False
        Me.dgvCorpDeviz.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvCorpDeviz.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.dgvCorpDeviz.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvCorpDeviz.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCorpDeviz.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvCorpDeviz.ColumnHeadersHeight = 50
        Me.dgvCorpDeviz.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvCD_col_AutoNr, _
                                                                                          Me.dgvCD_col_poz_0, _
                                                                                          Me.dgvCD_col_LinieSelectata, _
                                                                                          Me.dgvCD_col_XPNDB, _
                                                                                          Me.dgvCD_col_Expandat, _
                                                                                          Me.dgvCD_col_Pozitie, _
                                                                                          Me.dgvCD_col_PozitieRaport, _
                                                                                          Me.dgvCD_col_PastreazaPozitie, _
                                                                                          Me.dgvCD_col_Simbol, _
                                                                                          Me.dgvCD_col_Denumire, _
                                                                                          Me.dgvCD_col_DenumireAlternativa, _
                                                                                          Me.dgvCD_col_UM, _
                                                                                          Me.dgvCD_col_AfisDictionar, _
                                                                                          Me.dgvCD_col_GreutateFaraSpor, _
                                                                                          Me.dgvCD_col_OreManopera, _
                                                                                          Me.dgvCD_col_ConsumNivel1, _
                                                                                          Me.dgvCD_col_ConsumNivel2, _
                                                                                          Me.dgvCD_col_ConsumNivel3, _
                                                                                          Me.dgvCD_col_OfeDB, _
                                                                                          Me.dgvCD_col_OfertatFaraSpor, _
                                                                                          Me.dgvCD_col_Ofertat, _
                                                                                          Me.dgvCD_col_RtAntDB, _
                                                                                          Me.dgvCD_col_RenuntatAnteriorFaraSpor, _
                                                                                          Me.dgvCD_col_RenuntatAnterior, _
                                                                                          Me.dgvCD_col_RtDB, _
                                                                                          Me.dgvCD_col_RenuntatFaraSpor, _
                                                                                          Me.dgvCD_col_Renuntat, _
                                                                                          Me.dgvCD_col_RzAntDB, _
                                                                                          Me.dgvCD_col_RealizatAnteriorFaraSpor, _
                                                                                          Me.dgvCD_col_RealizatAnterior, _
                                                                                          Me.dgvCD_col_RzDB, _
                                                                                          Me.dgvCD_col_RealizatFaraSpor, _
                                                                                          Me.dgvCD_col_Realizat, _
                                                                                          Me.dgvCD_col_RestDB, _
                                                                                          Me.dgvCD_col_RestFaraSpor, _
                                                                                          Me.dgvCD_col_Rest, _
                                                                                          Me.dgvCD_col_cntDB, _
                                                                                          Me.dgvCD_col_CantitateFaraSpor, _
                                                                                          Me.dgvCD_col_AdDB, _
                                                                                          Me.dgvCD_col_AdaugatFaraSpor, _
                                                                                          Me.dgvCD_col_SporDB1, _
                                                                                          Me.dgvCD_col_SporDB2, _
                                                                                          Me.dgvCD_col_SporDB3, _
                                                                                          Me.dgvCD_col_SporDB4, _
                                                                                          Me.dgvCD_col_Cantitate, _
                                                                                          Me.dgvCD_col_Adaugat, _
                                                                                          Me.dgvCD_col_Greutate, _
                                                                                          Me.dgvCD_col_Pret, _
                                                                                          Me.dgvCD_col_MonedaUnitar, _
                                                                                          Me.dgvCD_col_Pret1, _
                                                                                          Me.dgvCD_col_Moneda1FaraIndex, _
                                                                                          Me.dgvCD_col_IndexDB1, _
                                                                                          Me.dgvCD_col_IndexDB2, _
                                                                                          Me.dgvCD_col_IndexDB3, _
                                                                                          Me.dgvCD_col_IndexDB4, _
                                                                                          Me.dgvCD_col_IndexDB7, _
                                                                                          Me.dgvCD_col_Pret1Indexat, _
                                                                                          Me.dgvCD_col_Moneda1CuIndex, _
                                                                                          Me.dgvCD_col_Pret2, _
                                                                                          Me.dgvCD_col_Moneda2FaraIndex, _
                                                                                          Me.dgvCD_col_Pret2Indexat, _
                                                                                          Me.dgvCD_col_Moneda2CuIndex, _
                                                                                          Me.dgvCD_col_Pret3, _
                                                                                          Me.dgvCD_col_Moneda3FaraIndex, _
                                                                                          Me.dgvCD_col_Pret3Indexat, _
                                                                                          Me.dgvCD_col_Moneda3CuIndex, _
                                                                                          Me.dgvCD_col_Pret4, _
                                                                                          Me.dgvCD_col_Moneda4FaraIndex, _
                                                                                          Me.dgvCD_col_Pret4Indexat, _
                                                                                          Me.dgvCD_col_Moneda4CuIndex, _
                                                                                          Me.dgvCD_col_Pret5, _
                                                                                          Me.dgvCD_col_Moneda5FaraIndex, _
                                                                                          Me.dgvCD_col_Pret5Indexat, _
                                                                                          Me.dgvCD_col_Moneda5CuIndex, _
                                                                                          Me.dgvCD_col_Pret6, _
                                                                                          Me.dgvCD_col_Moneda6FaraIndex, _
                                                                                          Me.dgvCD_col_Pret6Indexat, _
                                                                                          Me.dgvCD_col_Moneda6CuIndex, _
                                                                                          Me.dgvCD_col_PretUnitarTransportSantierGrupResursa, _
                                                                                          Me.dgvCD_col_Pret7, _
                                                                                          Me.dgvCD_col_Moneda7FaraIndex, _
                                                                                          Me.dgvCD_col_Pret7Indexat, _
                                                                                          Me.dgvCD_col_Moneda7CuIndex, _
                                                                                          Me.dgvCD_col_PretUnitarIndexat, _
                                                                                          Me.dgvCD_col_MonedaUnitarIndexat, _
                                                                                          Me.dgvCD_col_PretTotal, _
                                                                                          Me.dgvCD_col_PretTotal1, _
                                                                                          Me.dgvCD_col_PretTotal2, _
                                                                                          Me.dgvCD_col_PretTotal3, _
                                                                                          Me.dgvCD_col_PretTotal4, _
                                                                                          Me.dgvCD_col_PretTotal5, _
                                                                                          Me.dgvCD_col_PretTotal6, _
                                                                                          Me.dgvCD_col_PretTotal7, _
                                                                                          Me.dgvCD_col_NumarPuncte, _
                                                                                          Me.dgvCD_col_TotalNumarPuncte, _
                                                                                          Me.dgvCD_col_ValoarePunct, _
                                                                                          Me.dgvCD_col_TotalValoarePuncte, _
                                                                                          Me.dgvCD_col_MonedaTotal, _
                                                                                          Me.dgvCD_col_Pondere, _
                                                                                          Me.dgvCD_col_NotaSubsol, _
                                                                                          Me.dgvCD_col_ObservatiiInterne, _
                                                                                          Me.dgvCD_col_AfisNoteSubsol, _
                                                                                          Me.dgvCD_col_Explicitat})
        Me.dgvCorpDeviz.ContextMenuStrip = Me.cmsDeviz
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCorpDeviz.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvCorpDeviz.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCorpDeviz.GridColor = System.Drawing.Color.Gray
        Me.dgvCorpDeviz.Location = New System.Drawing.Point(0, 0)
        Me.dgvCorpDeviz.Name = "dgvCorpDeviz"
        Me.dgvCorpDeviz.PermiteEditareaMultipla = False
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCorpDeviz.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvCorpDeviz.RowTemplate.Height = 30
        Me.dgvCorpDeviz.Size = New System.Drawing.Size(1545, 163)
        Me.dgvCorpDeviz.TabIndex = 31
        '
        'dgvCD_col_AutoNr
        '
        Me.dgvCD_col_AutoNr.DataPropertyName = "AutoNr"
        Me.dgvCD_col_AutoNr.Frozen = True
        Me.dgvCD_col_AutoNr.HeaderText = "AutoNr"
        Me.dgvCD_col_AutoNr.Name = "dgvCD_col_AutoNr"
        Me.dgvCD_col_AutoNr.ReadOnly = True
        Me.dgvCD_col_AutoNr.ToolTipText = "AutoNr"
        Me.dgvCD_col_AutoNr.Visible = False
        '
        'dgvCD_col_poz_0
        '
        Me.dgvCD_col_poz_0.DataPropertyName = "Poz_0"
        Me.dgvCD_col_poz_0.Frozen = True
        Me.dgvCD_col_poz_0.HeaderText = "poz_0"
        Me.dgvCD_col_poz_0.Name = "dgvCD_col_poz_0"
        Me.dgvCD_col_poz_0.ReadOnly = True
        Me.dgvCD_col_poz_0.Visible = False
        '
        'dgvCD_col_LinieSelectata
        '
        Me.dgvCD_col_LinieSelectata.DataPropertyName = "LinieSelectata"
        Me.dgvCD_col_LinieSelectata.Frozen = True
        Me.dgvCD_col_LinieSelectata.HeaderText = "Sel"
        Me.dgvCD_col_LinieSelectata.Name = "dgvCD_col_LinieSelectata"
        Me.dgvCD_col_LinieSelectata.ReadOnly = True
        Me.dgvCD_col_LinieSelectata.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCD_col_LinieSelectata.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dgvCD_col_LinieSelectata.ToolTipText = "Sel"
        Me.dgvCD_col_LinieSelectata.Visible = False
        Me.dgvCD_col_LinieSelectata.Width = 30
        '
        'dgvCD_col_XPNDB
        '
        Me.dgvCD_col_XPNDB.DataPropertyName = "XPNDB"
        Me.dgvCD_col_XPNDB.Frozen = True
        Me.dgvCD_col_XPNDB.HeaderText = ""
        Me.dgvCD_col_XPNDB.Name = "dgvCD_col_XPNDB"
        Me.dgvCD_col_XPNDB.ReadOnly = True
        Me.dgvCD_col_XPNDB.Width = 18
        '
        'dgvCD_col_Expandat
        '
        Me.dgvCD_col_Expandat.DataPropertyName = "Expandat"
        Me.dgvCD_col_Expandat.Frozen = True
        Me.dgvCD_col_Expandat.HeaderText = "Exp and at"
        Me.dgvCD_col_Expandat.Name = "dgvCD_col_Expandat"
        Me.dgvCD_col_Expandat.ReadOnly = True
        Me.dgvCD_col_Expandat.ToolTipText = "Expandat"
        Me.dgvCD_col_Expandat.Visible = False
        Me.dgvCD_col_Expandat.Width = 30
        '
        'dgvCD_col_Pozitie
        '
        Me.dgvCD_col_Pozitie.DataPropertyName = "Poz_SF"
        Me.dgvCD_col_Pozitie.Frozen = True
        Me.dgvCD_col_Pozitie.HeaderText = "Pozitie"
        Me.dgvCD_col_Pozitie.Name = "dgvCD_col_Pozitie"
        Me.dgvCD_col_Pozitie.ReadOnly = True
        Me.dgvCD_col_Pozitie.ToolTipText = "Pozitie"
        Me.dgvCD_col_Pozitie.Visible = False
        Me.dgvCD_col_Pozitie.Width = 50
        '
        'dgvCD_col_PozitieRaport
        '
        Me.dgvCD_col_PozitieRaport.DataPropertyName = "Pozitie"
        Me.dgvCD_col_PozitieRaport.Frozen = True
        Me.dgvCD_col_PozitieRaport.HeaderText = "Pozitie Raport"
        Me.dgvCD_col_PozitieRaport.Name = "dgvCD_col_PozitieRaport"
        Me.dgvCD_col_PozitieRaport.ReadOnly = True
        Me.dgvCD_col_PozitieRaport.ToolTipText = "Pozitie Raport"
        Me.dgvCD_col_PozitieRaport.Visible = False
        Me.dgvCD_col_PozitieRaport.Width = 50
        '
        'dgvCD_col_PastreazaPozitie
        '
        Me.dgvCD_col_PastreazaPozitie.DataPropertyName = "PastreazaPozitia"
        Me.dgvCD_col_PastreazaPozitie.HeaderText = "Pe aceeasi pozitie"
        Me.dgvCD_col_PastreazaPozitie.Name = "dgvCD_col_PastreazaPozitie"
        Me.dgvCD_col_PastreazaPozitie.ReadOnly = True
        Me.dgvCD_col_PastreazaPozitie.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCD_col_PastreazaPozitie.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dgvCD_col_PastreazaPozitie.ToolTipText = "Pe aceeasi pozitie"
        Me.dgvCD_col_PastreazaPozitie.Visible = False
        Me.dgvCD_col_PastreazaPozitie.Width = 50
        '
        'dgvCD_col_Simbol
        '
        Me.dgvCD_col_Simbol.DataPropertyName = "Simbol"
        Me.dgvCD_col_Simbol.HeaderText = "Simbol"
        Me.dgvCD_col_Simbol.Name = "dgvCD_col_Simbol"
        Me.dgvCD_col_Simbol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Simbol.ToolTipText = "Simbol"
        Me.dgvCD_col_Simbol.Visible = False
        Me.dgvCD_col_Simbol.Width = 60
        '
        'dgvCD_col_Denumire
        '
        Me.dgvCD_col_Denumire.DataPropertyName = "Denumire"
        Me.dgvCD_col_Denumire.HeaderText = "Denumire"
        Me.dgvCD_col_Denumire.Name = "dgvCD_col_Denumire"
        Me.dgvCD_col_Denumire.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Denumire.ToolTipText = "Denumire"
        Me.dgvCD_col_Denumire.Visible = False
        Me.dgvCD_col_Denumire.Width = 250
        '
        'dgvCD_col_DenumireAlternativa
        '
        Me.dgvCD_col_DenumireAlternativa.DataPropertyName = "DenumireAlternativa"
        Me.dgvCD_col_DenumireAlternativa.HeaderText = "Denumire"
        Me.dgvCD_col_DenumireAlternativa.Name = "dgvCD_col_DenumireAlternativa"
        Me.dgvCD_col_DenumireAlternativa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_DenumireAlternativa.ToolTipText = "Denumire"
        Me.dgvCD_col_DenumireAlternativa.Visible = False
        Me.dgvCD_col_DenumireAlternativa.Width = 250
        '
        'dgvCD_col_UM
        '
        Me.dgvCD_col_UM.DataPropertyName = "UM"
        Me.dgvCD_col_UM.HeaderText = "UM"
        Me.dgvCD_col_UM.Name = "dgvCD_col_UM"
        Me.dgvCD_col_UM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_UM.ToolTipText = "UM"
        Me.dgvCD_col_UM.Visible = False
        Me.dgvCD_col_UM.Width = 50
        '
        'dgvCD_col_AfisDictionar
        '
        Me.dgvCD_col_AfisDictionar.HeaderText = ""
        Me.dgvCD_col_AfisDictionar.Name = "dgvCD_col_AfisDictionar"
        Me.dgvCD_col_AfisDictionar.Text = "..."
        Me.dgvCD_col_AfisDictionar.Visible = False
        Me.dgvCD_col_AfisDictionar.Width = 20
        '
        'dgvCD_col_GreutateFaraSpor
        '
        Me.dgvCD_col_GreutateFaraSpor.DataPropertyName = "Greutate"
        Me.dgvCD_col_GreutateFaraSpor.HeaderText = "Greutate Unitar"
        Me.dgvCD_col_GreutateFaraSpor.Name = "dgvCD_col_GreutateFaraSpor"
        Me.dgvCD_col_GreutateFaraSpor.ReadOnly = True
        Me.dgvCD_col_GreutateFaraSpor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_GreutateFaraSpor.ToolTipText = "Greutate Unitar"
        Me.dgvCD_col_GreutateFaraSpor.Visible = False
        Me.dgvCD_col_GreutateFaraSpor.Width = 75
        '
        'dgvCD_col_OreManopera
        '
        Me.dgvCD_col_OreManopera.DataPropertyName = "OreManopera"
        Me.dgvCD_col_OreManopera.HeaderText = "Ore Manopera"
        Me.dgvCD_col_OreManopera.Name = "dgvCD_col_OreManopera"
        Me.dgvCD_col_OreManopera.ReadOnly = True
        Me.dgvCD_col_OreManopera.Visible = False
        '
        'dgvCD_col_ConsumNivel1
        '
        Me.dgvCD_col_ConsumNivel1.DataPropertyName = "ConsumNivel1"
        Me.dgvCD_col_ConsumNivel1.HeaderText = "Consum Nivel 1"
        Me.dgvCD_col_ConsumNivel1.Name = "dgvCD_col_ConsumNivel1"
        Me.dgvCD_col_ConsumNivel1.ReadOnly = True
        Me.dgvCD_col_ConsumNivel1.ToolTipText = "Consum Nivel 1"
        Me.dgvCD_col_ConsumNivel1.Visible = False
        Me.dgvCD_col_ConsumNivel1.Width = 75
        '
        'dgvCD_col_ConsumNivel2
        '
        Me.dgvCD_col_ConsumNivel2.DataPropertyName = "ConsumNivel2"
        Me.dgvCD_col_ConsumNivel2.HeaderText = "Consum Nivel 2"
        Me.dgvCD_col_ConsumNivel2.Name = "dgvCD_col_ConsumNivel2"
        Me.dgvCD_col_ConsumNivel2.ReadOnly = True
        Me.dgvCD_col_ConsumNivel2.ToolTipText = "Consum Nivel 2"
        Me.dgvCD_col_ConsumNivel2.Visible = False
        Me.dgvCD_col_ConsumNivel2.Width = 75
        '
        'dgvCD_col_ConsumNivel3
        '
        Me.dgvCD_col_ConsumNivel3.DataPropertyName = "ConsumNivel3"
        Me.dgvCD_col_ConsumNivel3.HeaderText = "Consum Nivel 3"
        Me.dgvCD_col_ConsumNivel3.Name = "dgvCD_col_ConsumNivel3"
        Me.dgvCD_col_ConsumNivel3.ReadOnly = True
        Me.dgvCD_col_ConsumNivel3.ToolTipText = "Consum Nivel 3"
        Me.dgvCD_col_ConsumNivel3.Visible = False
        Me.dgvCD_col_ConsumNivel3.Width = 75
        '
        'dgvCD_col_OfeDB
        '
        Me.dgvCD_col_OfeDB.DataPropertyName = "OfeDB"
        Me.dgvCD_col_OfeDB.HeaderText = "Ofertat Unitar"
        Me.dgvCD_col_OfeDB.Name = "dgvCD_col_OfeDB"
        Me.dgvCD_col_OfeDB.ReadOnly = True
        Me.dgvCD_col_OfeDB.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_OfeDB.ToolTipText = "Ofertat Unitar"
        Me.dgvCD_col_OfeDB.Visible = False
        Me.dgvCD_col_OfeDB.Width = 75
        '
        'dgvCD_col_OfertatFaraSpor
        '
        Me.dgvCD_col_OfertatFaraSpor.DataPropertyName = "OfertatFaraSpor"
        Me.dgvCD_col_OfertatFaraSpor.HeaderText = "Ofertat (fara spor)"
        Me.dgvCD_col_OfertatFaraSpor.Name = "dgvCD_col_OfertatFaraSpor"
        Me.dgvCD_col_OfertatFaraSpor.ReadOnly = True
        Me.dgvCD_col_OfertatFaraSpor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_OfertatFaraSpor.ToolTipText = "Ofertat (fara spor)"
        Me.dgvCD_col_OfertatFaraSpor.Visible = False
        Me.dgvCD_col_OfertatFaraSpor.Width = 75
        '
        'dgvCD_col_Ofertat
        '
        Me.dgvCD_col_Ofertat.DataPropertyName = "TotalOfertat"
        Me.dgvCD_col_Ofertat.HeaderText = "Ofertat Resursa"
        Me.dgvCD_col_Ofertat.Name = "dgvCD_col_Ofertat"
        Me.dgvCD_col_Ofertat.ReadOnly = True
        Me.dgvCD_col_Ofertat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Ofertat.ToolTipText = "Ofertat Resursa"
        Me.dgvCD_col_Ofertat.Visible = False
        Me.dgvCD_col_Ofertat.Width = 75
        '
        'dgvCD_col_RtAntDB
        '
        Me.dgvCD_col_RtAntDB.DataPropertyName = "RtAntDB"
        Me.dgvCD_col_RtAntDB.HeaderText = "Renuntat Anterior Unitar"
        Me.dgvCD_col_RtAntDB.Name = "dgvCD_col_RtAntDB"
        Me.dgvCD_col_RtAntDB.ReadOnly = True
        Me.dgvCD_col_RtAntDB.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_RtAntDB.ToolTipText = "Renuntat Anterior Unitar"
        Me.dgvCD_col_RtAntDB.Visible = False
        Me.dgvCD_col_RtAntDB.Width = 75
        '
        'dgvCD_col_RenuntatAnteriorFaraSpor
        '
        Me.dgvCD_col_RenuntatAnteriorFaraSpor.DataPropertyName = "RenuntatAnteriorFaraSpor"
        Me.dgvCD_col_RenuntatAnteriorFaraSpor.HeaderText = "Renuntat Anterior (fara spor)"
        Me.dgvCD_col_RenuntatAnteriorFaraSpor.Name = "dgvCD_col_RenuntatAnteriorFaraSpor"
        Me.dgvCD_col_RenuntatAnteriorFaraSpor.ReadOnly = True
        Me.dgvCD_col_RenuntatAnteriorFaraSpor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_RenuntatAnteriorFaraSpor.ToolTipText = "Renuntat Anterior (fara spor)"
        Me.dgvCD_col_RenuntatAnteriorFaraSpor.Visible = False
        Me.dgvCD_col_RenuntatAnteriorFaraSpor.Width = 75
        '
        'dgvCD_col_RenuntatAnterior
        '
        Me.dgvCD_col_RenuntatAnterior.DataPropertyName = "RenuntatAnterior"
        Me.dgvCD_col_RenuntatAnterior.HeaderText = "Renuntat Anterior Resursa"
        Me.dgvCD_col_RenuntatAnterior.Name = "dgvCD_col_RenuntatAnterior"
        Me.dgvCD_col_RenuntatAnterior.ReadOnly = True
        Me.dgvCD_col_RenuntatAnterior.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_RenuntatAnterior.ToolTipText = "Renuntat Anterior Resursa"
        Me.dgvCD_col_RenuntatAnterior.Visible = False
        Me.dgvCD_col_RenuntatAnterior.Width = 75
        '
        'dgvCD_col_RtDB
        '
        Me.dgvCD_col_RtDB.DataPropertyName = "RtDB"
        Me.dgvCD_col_RtDB.HeaderText = "Renuntat Unitar"
        Me.dgvCD_col_RtDB.Name = "dgvCD_col_RtDB"
        Me.dgvCD_col_RtDB.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_RtDB.ToolTipText = "Renuntat Unitar"
        Me.dgvCD_col_RtDB.Visible = False
        Me.dgvCD_col_RtDB.Width = 75
        '
        'dgvCD_col_RenuntatFaraSpor
        '
        Me.dgvCD_col_RenuntatFaraSpor.DataPropertyName = "RenuntatFaraSpor"
        Me.dgvCD_col_RenuntatFaraSpor.HeaderText = "Renuntat (fara spor)"
        Me.dgvCD_col_RenuntatFaraSpor.Name = "dgvCD_col_RenuntatFaraSpor"
        Me.dgvCD_col_RenuntatFaraSpor.ReadOnly = True
        Me.dgvCD_col_RenuntatFaraSpor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_RenuntatFaraSpor.ToolTipText = "Renuntat (fara spor)"
        Me.dgvCD_col_RenuntatFaraSpor.Visible = False
        Me.dgvCD_col_RenuntatFaraSpor.Width = 75
        '
        'dgvCD_col_Renuntat
        '
        Me.dgvCD_col_Renuntat.DataPropertyName = "Renuntat"
        Me.dgvCD_col_Renuntat.HeaderText = "Renuntat Resursa"
        Me.dgvCD_col_Renuntat.Name = "dgvCD_col_Renuntat"
        Me.dgvCD_col_Renuntat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Renuntat.ToolTipText = "Renuntat Resursa"
        Me.dgvCD_col_Renuntat.Visible = False
        Me.dgvCD_col_Renuntat.Width = 75
        '
        'dgvCD_col_RzAntDB
        '
        Me.dgvCD_col_RzAntDB.DataPropertyName = "RzAntDB"
        Me.dgvCD_col_RzAntDB.HeaderText = "Realizat Anterior Unitar"
        Me.dgvCD_col_RzAntDB.Name = "dgvCD_col_RzAntDB"
        Me.dgvCD_col_RzAntDB.ReadOnly = True
        Me.dgvCD_col_RzAntDB.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_RzAntDB.ToolTipText = "Realizat Anterior Unitar"
        Me.dgvCD_col_RzAntDB.Visible = False
        Me.dgvCD_col_RzAntDB.Width = 75
        '
        'dgvCD_col_RealizatAnteriorFaraSpor
        '
        Me.dgvCD_col_RealizatAnteriorFaraSpor.DataPropertyName = "RealizatAnteriorFaraSpor"
        Me.dgvCD_col_RealizatAnteriorFaraSpor.HeaderText = "Realizat Anterior (fara spor)"
        Me.dgvCD_col_RealizatAnteriorFaraSpor.Name = "dgvCD_col_RealizatAnteriorFaraSpor"
        Me.dgvCD_col_RealizatAnteriorFaraSpor.ReadOnly = True
        Me.dgvCD_col_RealizatAnteriorFaraSpor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_RealizatAnteriorFaraSpor.ToolTipText = "Realizat Anterior (fara spor)"
        Me.dgvCD_col_RealizatAnteriorFaraSpor.Visible = False
        Me.dgvCD_col_RealizatAnteriorFaraSpor.Width = 75
        '
        'dgvCD_col_RealizatAnterior
        '
        Me.dgvCD_col_RealizatAnterior.DataPropertyName = "RealizatAnterior"
        Me.dgvCD_col_RealizatAnterior.HeaderText = "Realizat Anterior Resursa"
        Me.dgvCD_col_RealizatAnterior.Name = "dgvCD_col_RealizatAnterior"
        Me.dgvCD_col_RealizatAnterior.ReadOnly = True
        Me.dgvCD_col_RealizatAnterior.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_RealizatAnterior.ToolTipText = "Realizat Anterior Resursa"
        Me.dgvCD_col_RealizatAnterior.Visible = False
        Me.dgvCD_col_RealizatAnterior.Width = 75
        '
        'dgvCD_col_RzDB
        '
        Me.dgvCD_col_RzDB.DataPropertyName = "RzDB"
        Me.dgvCD_col_RzDB.HeaderText = "Realizat Unitar"
        Me.dgvCD_col_RzDB.Name = "dgvCD_col_RzDB"
        Me.dgvCD_col_RzDB.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_RzDB.ToolTipText = "Realizat Unitar"
        Me.dgvCD_col_RzDB.Visible = False
        Me.dgvCD_col_RzDB.Width = 75
        '
        'dgvCD_col_RealizatFaraSpor
        '
        Me.dgvCD_col_RealizatFaraSpor.DataPropertyName = "RealizatFaraSpor"
        Me.dgvCD_col_RealizatFaraSpor.HeaderText = "Realizat (fara spor)"
        Me.dgvCD_col_RealizatFaraSpor.Name = "dgvCD_col_RealizatFaraSpor"
        Me.dgvCD_col_RealizatFaraSpor.ReadOnly = True
        Me.dgvCD_col_RealizatFaraSpor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_RealizatFaraSpor.ToolTipText = "Realizat (fara spor)"
        Me.dgvCD_col_RealizatFaraSpor.Visible = False
        Me.dgvCD_col_RealizatFaraSpor.Width = 75
        '
        'dgvCD_col_Realizat
        '
        Me.dgvCD_col_Realizat.DataPropertyName = "Realizat"
        Me.dgvCD_col_Realizat.HeaderText = "Realizat Resursa"
        Me.dgvCD_col_Realizat.Name = "dgvCD_col_Realizat"
        Me.dgvCD_col_Realizat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Realizat.ToolTipText = "Realizat Resursa"
        Me.dgvCD_col_Realizat.Visible = False
        Me.dgvCD_col_Realizat.Width = 75
        '
        'dgvCD_col_RestDB
        '
        Me.dgvCD_col_RestDB.DataPropertyName = "RestDB"
        Me.dgvCD_col_RestDB.HeaderText = "Rest Unitar"
        Me.dgvCD_col_RestDB.Name = "dgvCD_col_RestDB"
        Me.dgvCD_col_RestDB.ReadOnly = True
        Me.dgvCD_col_RestDB.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_RestDB.ToolTipText = "Rest Unitar"
        Me.dgvCD_col_RestDB.Visible = False
        Me.dgvCD_col_RestDB.Width = 75
        '
        'dgvCD_col_RestFaraSpor
        '
        Me.dgvCD_col_RestFaraSpor.DataPropertyName = "RestFaraSpor"
        Me.dgvCD_col_RestFaraSpor.HeaderText = "Rest (fara spor)"
        Me.dgvCD_col_RestFaraSpor.Name = "dgvCD_col_RestFaraSpor"
        Me.dgvCD_col_RestFaraSpor.ReadOnly = True
        Me.dgvCD_col_RestFaraSpor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_RestFaraSpor.ToolTipText = "Rest (fara spor)"
        Me.dgvCD_col_RestFaraSpor.Visible = False
        Me.dgvCD_col_RestFaraSpor.Width = 75
        '
        'dgvCD_col_Rest
        '
        Me.dgvCD_col_Rest.DataPropertyName = "Rest"
        Me.dgvCD_col_Rest.HeaderText = "Rest Resursa"
        Me.dgvCD_col_Rest.Name = "dgvCD_col_Rest"
        Me.dgvCD_col_Rest.ReadOnly = True
        Me.dgvCD_col_Rest.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Rest.ToolTipText = "Rest Resursa"
        Me.dgvCD_col_Rest.Visible = False
        Me.dgvCD_col_Rest.Width = 75
        '
        'dgvCD_col_cntDB
        '
        Me.dgvCD_col_cntDB.DataPropertyName = "cntDB"
        Me.dgvCD_col_cntDB.HeaderText = "Cantitate Unitar"
        Me.dgvCD_col_cntDB.Name = "dgvCD_col_cntDB"
        Me.dgvCD_col_cntDB.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_cntDB.ToolTipText = "Cantitate Unitar"
        Me.dgvCD_col_cntDB.Visible = False
        Me.dgvCD_col_cntDB.Width = 75
        '
        'dgvCD_col_CantitateFaraSpor
        '
        Me.dgvCD_col_CantitateFaraSpor.DataPropertyName = "CantitateFaraSpor"
        Me.dgvCD_col_CantitateFaraSpor.HeaderText = "Cantitate (fara spor)"
        Me.dgvCD_col_CantitateFaraSpor.Name = "dgvCD_col_CantitateFaraSpor"
        Me.dgvCD_col_CantitateFaraSpor.ReadOnly = True
        Me.dgvCD_col_CantitateFaraSpor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_CantitateFaraSpor.ToolTipText = "Cantitate (fara spor)"
        Me.dgvCD_col_CantitateFaraSpor.Visible = False
        Me.dgvCD_col_CantitateFaraSpor.Width = 75
        '
        'dgvCD_col_AdDB
        '
        Me.dgvCD_col_AdDB.DataPropertyName = "AdDB"
        Me.dgvCD_col_AdDB.HeaderText = "Suplimentat Unitar"
        Me.dgvCD_col_AdDB.Name = "dgvCD_col_AdDB"
        Me.dgvCD_col_AdDB.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_AdDB.ToolTipText = "Suplimentat Unitar"
        Me.dgvCD_col_AdDB.Visible = False
        Me.dgvCD_col_AdDB.Width = 75
        '
        'dgvCD_col_AdaugatFaraSpor
        '
        Me.dgvCD_col_AdaugatFaraSpor.DataPropertyName = "AdaugatFaraSpor"
        Me.dgvCD_col_AdaugatFaraSpor.HeaderText = "Suplimentat (fara spor)"
        Me.dgvCD_col_AdaugatFaraSpor.Name = "dgvCD_col_AdaugatFaraSpor"
        Me.dgvCD_col_AdaugatFaraSpor.ReadOnly = True
        Me.dgvCD_col_AdaugatFaraSpor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_AdaugatFaraSpor.ToolTipText = "Suplimentat (fara spor)"
        Me.dgvCD_col_AdaugatFaraSpor.Visible = False
        Me.dgvCD_col_AdaugatFaraSpor.Width = 75
        '
        'dgvCD_col_SporDB1
        '
        Me.dgvCD_col_SporDB1.DataPropertyName = "SporDB1"
        Me.dgvCD_col_SporDB1.HeaderText = "Spor Material"
        Me.dgvCD_col_SporDB1.Name = "dgvCD_col_SporDB1"
        Me.dgvCD_col_SporDB1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_SporDB1.ToolTipText = "Spor Material"
        Me.dgvCD_col_SporDB1.Visible = False
        Me.dgvCD_col_SporDB1.Width = 75
        '
        'dgvCD_col_SporDB2
        '
        Me.dgvCD_col_SporDB2.DataPropertyName = "SporDB2"
        Me.dgvCD_col_SporDB2.HeaderText = "Spor Manopera"
        Me.dgvCD_col_SporDB2.Name = "dgvCD_col_SporDB2"
        Me.dgvCD_col_SporDB2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_SporDB2.ToolTipText = "Spor Manopera"
        Me.dgvCD_col_SporDB2.Visible = False
        Me.dgvCD_col_SporDB2.Width = 75
        '
        'dgvCD_col_SporDB3
        '
        Me.dgvCD_col_SporDB3.DataPropertyName = "SporDB3"
        Me.dgvCD_col_SporDB3.HeaderText = "Spor Utilaj"
        Me.dgvCD_col_SporDB3.Name = "dgvCD_col_SporDB3"
        Me.dgvCD_col_SporDB3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_SporDB3.ToolTipText = "Spor Utilaj"
        Me.dgvCD_col_SporDB3.Visible = False
        Me.dgvCD_col_SporDB3.Width = 75
        '
        'dgvCD_col_SporDB4
        '
        Me.dgvCD_col_SporDB4.DataPropertyName = "SporDB4"
        Me.dgvCD_col_SporDB4.HeaderText = "Spor Transport"
        Me.dgvCD_col_SporDB4.Name = "dgvCD_col_SporDB4"
        Me.dgvCD_col_SporDB4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_SporDB4.ToolTipText = "Spor Transport"
        Me.dgvCD_col_SporDB4.Visible = False
        Me.dgvCD_col_SporDB4.Width = 75
        '
        'dgvCD_col_Cantitate
        '
        Me.dgvCD_col_Cantitate.DataPropertyName = "CantitateCuSpor"
        Me.dgvCD_col_Cantitate.HeaderText = "Cantitate Resursa"
        Me.dgvCD_col_Cantitate.Name = "dgvCD_col_Cantitate"
        Me.dgvCD_col_Cantitate.ReadOnly = True
        Me.dgvCD_col_Cantitate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Cantitate.ToolTipText = "Cantitate Resursa"
        Me.dgvCD_col_Cantitate.Visible = False
        Me.dgvCD_col_Cantitate.Width = 75
        '
        'dgvCD_col_Adaugat
        '
        Me.dgvCD_col_Adaugat.DataPropertyName = "Adaugat"
        Me.dgvCD_col_Adaugat.HeaderText = "Suplimentat Resursa"
        Me.dgvCD_col_Adaugat.Name = "dgvCD_col_Adaugat"
        Me.dgvCD_col_Adaugat.ReadOnly = True
        Me.dgvCD_col_Adaugat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Adaugat.ToolTipText = "Suplimentat Resursa"
        Me.dgvCD_col_Adaugat.Visible = False
        '
        'dgvCD_col_Greutate
        '
        Me.dgvCD_col_Greutate.DataPropertyName = "TotalGreutateMateriale"
        Me.dgvCD_col_Greutate.HeaderText = "Greutate Resursa"
        Me.dgvCD_col_Greutate.Name = "dgvCD_col_Greutate"
        Me.dgvCD_col_Greutate.ReadOnly = True
        Me.dgvCD_col_Greutate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Greutate.ToolTipText = "Greutate Resursa"
        Me.dgvCD_col_Greutate.Visible = False
        '
        'dgvCD_col_Pret
        '
        Me.dgvCD_col_Pret.DataPropertyName = "Pret"
        Me.dgvCD_col_Pret.HeaderText = "Pret"
        Me.dgvCD_col_Pret.Name = "dgvCD_col_Pret"
        Me.dgvCD_col_Pret.ReadOnly = True
        Me.dgvCD_col_Pret.Visible = False
        '
        'dgvCD_col_MonedaUnitar
        '
        Me.dgvCD_col_MonedaUnitar.DataPropertyName = "Moneda"
        Me.dgvCD_col_MonedaUnitar.HeaderText = ""
        Me.dgvCD_col_MonedaUnitar.Name = "dgvCD_col_MonedaUnitar"
        Me.dgvCD_col_MonedaUnitar.ReadOnly = True
        Me.dgvCD_col_MonedaUnitar.ToolTipText = "Moneda"
        Me.dgvCD_col_MonedaUnitar.Visible = False
        Me.dgvCD_col_MonedaUnitar.Width = 40
        '
        'dgvCD_col_Pret1
        '
        Me.dgvCD_col_Pret1.DataPropertyName = "Pret1"
        Me.dgvCD_col_Pret1.HeaderText = "Pret Material (neindexat)"
        Me.dgvCD_col_Pret1.Name = "dgvCD_col_Pret1"
        Me.dgvCD_col_Pret1.ReadOnly = True
        Me.dgvCD_col_Pret1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Pret1.ToolTipText = "Pret Material (neindexat)"
        Me.dgvCD_col_Pret1.Visible = False
        Me.dgvCD_col_Pret1.Width = 75
        '
        'dgvCD_col_Moneda1FaraIndex
        '
        Me.dgvCD_col_Moneda1FaraIndex.DataPropertyName = "Moneda1"
        Me.dgvCD_col_Moneda1FaraIndex.HeaderText = ""
        Me.dgvCD_col_Moneda1FaraIndex.Name = "dgvCD_col_Moneda1FaraIndex"
        Me.dgvCD_col_Moneda1FaraIndex.ReadOnly = True
        Me.dgvCD_col_Moneda1FaraIndex.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Moneda1FaraIndex.ToolTipText = "Moneda Pret Material Fara Spor"
        Me.dgvCD_col_Moneda1FaraIndex.Visible = False
        Me.dgvCD_col_Moneda1FaraIndex.Width = 40
        '
        'dgvCD_col_IndexDB1
        '
        Me.dgvCD_col_IndexDB1.DataPropertyName = "IdxDB1"
        Me.dgvCD_col_IndexDB1.HeaderText = "Index Material"
        Me.dgvCD_col_IndexDB1.Name = "dgvCD_col_IndexDB1"
        Me.dgvCD_col_IndexDB1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_IndexDB1.ToolTipText = "Index Material"
        Me.dgvCD_col_IndexDB1.Visible = False
        Me.dgvCD_col_IndexDB1.Width = 75
        '
        'dgvCD_col_IndexDB2
        '
        Me.dgvCD_col_IndexDB2.DataPropertyName = "IdxDB2"
        Me.dgvCD_col_IndexDB2.HeaderText = "Index Manopera"
        Me.dgvCD_col_IndexDB2.Name = "dgvCD_col_IndexDB2"
        Me.dgvCD_col_IndexDB2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_IndexDB2.ToolTipText = "Index Manopera"
        Me.dgvCD_col_IndexDB2.Visible = False
        Me.dgvCD_col_IndexDB2.Width = 75
        '
        'dgvCD_col_IndexDB3
        '
        Me.dgvCD_col_IndexDB3.DataPropertyName = "IdxDB3"
        Me.dgvCD_col_IndexDB3.HeaderText = "Index Utilaj"
        Me.dgvCD_col_IndexDB3.Name = "dgvCD_col_IndexDB3"
        Me.dgvCD_col_IndexDB3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_IndexDB3.ToolTipText = "Index Utilaj"
        Me.dgvCD_col_IndexDB3.Visible = False
        Me.dgvCD_col_IndexDB3.Width = 75
        '
        'dgvCD_col_IndexDB4
        '
        Me.dgvCD_col_IndexDB4.DataPropertyName = "IdxDB4"
        Me.dgvCD_col_IndexDB4.HeaderText = "Index Transport"
        Me.dgvCD_col_IndexDB4.Name = "dgvCD_col_IndexDB4"
        Me.dgvCD_col_IndexDB4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_IndexDB4.ToolTipText = "Index Transport"
        Me.dgvCD_col_IndexDB4.Visible = False
        Me.dgvCD_col_IndexDB4.Width = 75
        '
        'dgvCD_col_IndexDB7
        '
        Me.dgvCD_col_IndexDB7.DataPropertyName = "IdxDB7"
        Me.dgvCD_col_IndexDB7.HeaderText = "Index Santier"
        Me.dgvCD_col_IndexDB7.Name = "dgvCD_col_IndexDB7"
        Me.dgvCD_col_IndexDB7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_IndexDB7.ToolTipText = "Index Santier"
        Me.dgvCD_col_IndexDB7.Visible = False
        Me.dgvCD_col_IndexDB7.Width = 75
        '
        'dgvCD_col_Pret1Indexat
        '
        Me.dgvCD_col_Pret1Indexat.DataPropertyName = "Pret1Indexat"
        Me.dgvCD_col_Pret1Indexat.HeaderText = "Pret Material"
        Me.dgvCD_col_Pret1Indexat.Name = "dgvCD_col_Pret1Indexat"
        Me.dgvCD_col_Pret1Indexat.ReadOnly = True
        Me.dgvCD_col_Pret1Indexat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Pret1Indexat.ToolTipText = "Pret Material"
        Me.dgvCD_col_Pret1Indexat.Visible = False
    End Sub

End Class
