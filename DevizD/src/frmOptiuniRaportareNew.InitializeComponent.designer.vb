Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare

Partial Public Class frmOptiuniRaportareNew
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.dgvPrototip = New GarneTo.Utilitare.DataGridViewExport
        Me.colcodOptiune = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colExtinsRestrans = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDenumire = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCheckBox = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colValoare = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colButon = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.panPreview = New System.Windows.Forms.Panel
        Me.panDetalii = New System.Windows.Forms.Panel
        Me.tabValoriOptiuni = New System.Windows.Forms.TabControl
        Me.pagValoriText = New System.Windows.Forms.TabPage
        Me.txtValoareNumerica = New System.Windows.Forms.TextBox
        Me.btnCloseDetalii = New System.Windows.Forms.Button
        Me.lblTextSiImagine = New System.Windows.Forms.Label
        Me.rtbEditIncheiere = New System.Windows.Forms.RichTextBox
        Me.picImagine = New System.Windows.Forms.PictureBox
        Me.btnDeschideImagine = New System.Windows.Forms.Button
        Me.lblIncheiere = New System.Windows.Forms.Label
        Me.lblValoareNumerica = New System.Windows.Forms.Label
        Me.lblValoareText = New System.Windows.Forms.Label
        Me.rtbTextSiImagine = New System.Windows.Forms.RichTextBox
        Me.txtValoareText = New System.Windows.Forms.TextBox
        Me.pagOptiuniAntet = New System.Windows.Forms.TabPage
        Me.btnCloseOptiuniAntet = New System.Windows.Forms.Button
        Me.lblOptiuniAntet = New System.Windows.Forms.Label
        Me.dgvOptiuniAntet = New GarneTo.Utilitare.DataGridViewExport
        Me.dgcolPozitieElement = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolTipElement = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolDenumireElement = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolVizibil = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DsRapoarte1 = New DevizD.dsOptiuniRaportare
        Me.DsUpdate1 = New DevizD.dsUpdate
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgvPrototip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panDetalii.SuspendLayout()
        Me.tabValoriOptiuni.SuspendLayout()
        Me.pagValoriText.SuspendLayout()
        CType(Me.picImagine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pagOptiuniAntet.SuspendLayout()
        CType(Me.dgvOptiuniAntet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsRapoarte1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsUpdate1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvPrototip)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.panPreview)
        Me.SplitContainer1.Panel2.Controls.Add(Me.panDetalii)
        Me.SplitContainer1.Size = New System.Drawing.Size(1158, 621)
        Me.SplitContainer1.SplitterDistance = 388
        Me.SplitContainer1.TabIndex = 0
        '
        'dgvPrototip
        '
        Me.dgvPrototip.AfiseazaButonExport = False
        Me.dgvPrototip.AfiseazaButonExportPermanent = False
        Me.dgvPrototip.AllowUserToAddRows = False
        Me.dgvPrototip.AllowUserToDeleteRows = False
        Me.dgvPrototip.AllowUserToResizeColumns = False
        Me.dgvPrototip.AllowUserToResizeRows = False
        Me.dgvPrototip.AutoGenerateColumns = False
        Me.dgvPrototip.AutoGerenareColoane = False
        Me.dgvPrototip.BackgroundColor = System.Drawing.Color.White
        Me.dgvPrototip.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvPrototip.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPrototip.ColumnHeadersVisible = False
        Me.dgvPrototip.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colcodOptiune, Me.colExtinsRestrans, Me.colDenumire, Me.colCheckBox, Me.colValoare, Me.colButon})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPrototip.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvPrototip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPrototip.GridColor = System.Drawing.Color.Black
        Me.dgvPrototip.Location = New System.Drawing.Point(0, 0)
        Me.dgvPrototip.MultiSelect = False
        Me.dgvPrototip.Name = "dgvPrototip"
        Me.dgvPrototip.RowHeadersVisible = False
        Me.dgvPrototip.Size = New System.Drawing.Size(388, 621)
        Me.dgvPrototip.TabIndex = 0
        '
        'colcodOptiune
        '
        Me.colcodOptiune.DataPropertyName = "codOptiune"
        Me.colcodOptiune.HeaderText = "codOptiune"
        Me.colcodOptiune.Name = "colcodOptiune"
        Me.colcodOptiune.ReadOnly = True
        Me.colcodOptiune.Visible = False
        '
        'colExtinsRestrans
        '
        Me.colExtinsRestrans.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colExtinsRestrans.DefaultCellStyle = DataGridViewCellStyle2
        Me.colExtinsRestrans.HeaderText = ""
        Me.colExtinsRestrans.MinimumWidth = 30
        Me.colExtinsRestrans.Name = "colExtinsRestrans"
        Me.colExtinsRestrans.ReadOnly = True
        Me.colExtinsRestrans.Width = 30
        '
        'colDenumire
        '
        Me.colDenumire.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colDenumire.DataPropertyName = "Denumire"
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colDenumire.DefaultCellStyle = DataGridViewCellStyle3
        Me.colDenumire.HeaderText = "Denumire"
        Me.colDenumire.MinimumWidth = 200
        Me.colDenumire.Name = "colDenumire"
        Me.colDenumire.ReadOnly = True
        Me.colDenumire.Width = 200
        '
        'colCheckBox
        '
        Me.colCheckBox.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colCheckBox.HeaderText = ""
        Me.colCheckBox.Name = "colCheckBox"
        Me.colCheckBox.ReadOnly = True
        Me.colCheckBox.Width = 5
        '
        'colValoare
        '
        Me.colValoare.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colValoare.HeaderText = ""
        Me.colValoare.MinimumWidth = 35
        Me.colValoare.Name = "colValoare"
        '
        'colButon
        '
        Me.colButon.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colButon.HeaderText = ""
        Me.colButon.MinimumWidth = 25
        Me.colButon.Name = "colButon"
        Me.colButon.Width = 25
        '
        'panPreview
        '
        Me.panPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panPreview.Location = New System.Drawing.Point(0, 0)
        Me.panPreview.Name = "panPreview"
        Me.panPreview.Size = New System.Drawing.Size(766, 311)
        Me.panPreview.TabIndex = 1
        '
        'panDetalii
        '
        Me.panDetalii.Controls.Add(Me.tabValoriOptiuni)
        Me.panDetalii.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panDetalii.Location = New System.Drawing.Point(0, 311)
        Me.panDetalii.Name = "panDetalii"
        Me.panDetalii.Size = New System.Drawing.Size(766, 310)
        Me.panDetalii.TabIndex = 2
        '
        'tabValoriOptiuni
        '
        Me.tabValoriOptiuni.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabValoriOptiuni.Controls.Add(Me.pagValoriText)
        Me.tabValoriOptiuni.Controls.Add(Me.pagOptiuniAntet)
        Me.tabValoriOptiuni.Location = New System.Drawing.Point(1, -22)
        Me.tabValoriOptiuni.Name = "tabValoriOptiuni"
        Me.tabValoriOptiuni.SelectedIndex = 0
        Me.tabValoriOptiuni.Size = New System.Drawing.Size(763, 331)
        Me.tabValoriOptiuni.TabIndex = 11
        '
        'pagValoriText
        '
        Me.pagValoriText.Controls.Add(Me.txtValoareNumerica)
        Me.pagValoriText.Controls.Add(Me.btnCloseDetalii)
        Me.pagValoriText.Controls.Add(Me.lblTextSiImagine)
        Me.pagValoriText.Controls.Add(Me.rtbEditIncheiere)
        Me.pagValoriText.Controls.Add(Me.picImagine)
        Me.pagValoriText.Controls.Add(Me.btnDeschideImagine)
        Me.pagValoriText.Controls.Add(Me.lblIncheiere)
        Me.pagValoriText.Controls.Add(Me.lblValoareNumerica)
        Me.pagValoriText.Controls.Add(Me.lblValoareText)
        Me.pagValoriText.Controls.Add(Me.rtbTextSiImagine)
        Me.pagValoriText.Controls.Add(Me.txtValoareText)
        Me.pagValoriText.Location = New System.Drawing.Point(4, 22)
        Me.pagValoriText.Name = "pagValoriText"
        Me.pagValoriText.Padding = New System.Windows.Forms.Padding(3)
        Me.pagValoriText.Size = New System.Drawing.Size(755, 305)
        Me.pagValoriText.TabIndex = 0
        Me.pagValoriText.Text = "Valori Text"
        Me.pagValoriText.UseVisualStyleBackColor = True
        '
        'txtValoareNumerica
        '
        Me.txtValoareNumerica.Location = New System.Drawing.Point(66, 6)
        Me.txtValoareNumerica.Name = "txtValoareNumerica"
        Me.txtValoareNumerica.Size = New System.Drawing.Size(383, 20)
        Me.txtValoareNumerica.TabIndex = 2
        Me.txtValoareNumerica.Visible = False
        '
        'btnCloseDetalii
        '
        Me.btnCloseDetalii.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCloseDetalii.Location = New System.Drawing.Point(725, 8)
        Me.btnCloseDetalii.Name = "btnCloseDetalii"
        Me.btnCloseDetalii.Size = New System.Drawing.Size(24, 20)
        Me.btnCloseDetalii.TabIndex = 10
        Me.btnCloseDetalii.Text = "X"
        Me.btnCloseDetalii.UseVisualStyleBackColor = True
        '
        'lblTextSiImagine
        '
        Me.lblTextSiImagine.Location = New System.Drawing.Point(7, 6)
        Me.lblTextSiImagine.Name = "lblTextSiImagine"
        Me.lblTextSiImagine.Size = New System.Drawing.Size(60, 35)
        Me.lblTextSiImagine.TabIndex = 9
        Me.lblTextSiImagine.Text = "Text / cale imagine"
        Me.lblTextSiImagine.Visible = False
        '
        'rtbEditIncheiere
        '
        Me.rtbEditIncheiere.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbEditIncheiere.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbEditIncheiere.Location = New System.Drawing.Point(56, 74)
        Me.rtbEditIncheiere.Margin = New System.Windows.Forms.Padding(6)
        Me.rtbEditIncheiere.Name = "rtbEditIncheiere"
        Me.rtbEditIncheiere.Size = New System.Drawing.Size(696, 147)
        Me.rtbEditIncheiere.TabIndex = 0
        Me.rtbEditIncheiere.Text = ""
        Me.rtbEditIncheiere.Visible = False
        '
        'picImagine
        '
        Me.picImagine.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picImagine.Location = New System.Drawing.Point(56, 74)
        Me.picImagine.Name = "picImagine"
        Me.picImagine.Size = New System.Drawing.Size(694, 194)
        Me.picImagine.TabIndex = 7
        Me.picImagine.TabStop = False
        Me.picImagine.Visible = False
        '
        'btnDeschideImagine
        '
        Me.btnDeschideImagine.Location = New System.Drawing.Point(455, 38)
        Me.btnDeschideImagine.Name = "btnDeschideImagine"
        Me.btnDeschideImagine.Size = New System.Drawing.Size(33, 20)
        Me.btnDeschideImagine.TabIndex = 6
        Me.btnDeschideImagine.Text = "..."
        Me.btnDeschideImagine.UseVisualStyleBackColor = True
        Me.btnDeschideImagine.Visible = False
        '
        'lblIncheiere
        '
        Me.lblIncheiere.AutoSize = True
        Me.lblIncheiere.Location = New System.Drawing.Point(9, 77)
        Me.lblIncheiere.Name = "lblIncheiere"
        Me.lblIncheiere.Size = New System.Drawing.Size(34, 13)
        Me.lblIncheiere.TabIndex = 5
        Me.lblIncheiere.Text = "Text: "
        Me.lblIncheiere.Visible = False
        '
        'lblValoareNumerica
        '
        Me.lblValoareNumerica.AutoSize = True
        Me.lblValoareNumerica.Location = New System.Drawing.Point(19, 12)
        Me.lblValoareNumerica.Name = "lblValoareNumerica"
        Me.lblValoareNumerica.Size = New System.Drawing.Size(46, 13)
        Me.lblValoareNumerica.TabIndex = 4
        Me.lblValoareNumerica.Text = "Valoare:"
        Me.lblValoareNumerica.Visible = False
        '
        'lblValoareText
        '
        Me.lblValoareText.AutoSize = True
        Me.lblValoareText.Location = New System.Drawing.Point(19, 45)
        Me.lblValoareText.Name = "lblValoareText"
        Me.lblValoareText.Size = New System.Drawing.Size(34, 13)
        Me.lblValoareText.TabIndex = 3
        Me.lblValoareText.Text = "Text: "
        Me.lblValoareText.Visible = False
        '
        'rtbTextSiImagine
        '
        Me.rtbTextSiImagine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbTextSiImagine.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbTextSiImagine.Location = New System.Drawing.Point(66, 8)
        Me.rtbTextSiImagine.Margin = New System.Windows.Forms.Padding(6)
        Me.rtbTextSiImagine.Name = "rtbTextSiImagine"
        Me.rtbTextSiImagine.Size = New System.Drawing.Size(383, 48)
        Me.rtbTextSiImagine.TabIndex = 8
        Me.rtbTextSiImagine.Text = ""
        Me.rtbTextSiImagine.Visible = False
        '
        'txtValoareText
        '
        Me.txtValoareText.Location = New System.Drawing.Point(66, 38)
        Me.txtValoareText.Name = "txtValoareText"
        Me.txtValoareText.Size = New System.Drawing.Size(383, 20)
        Me.txtValoareText.TabIndex = 1
        Me.txtValoareText.Visible = False
        '
        'pagOptiuniAntet
        '
        Me.pagOptiuniAntet.Controls.Add(Me.btnCloseOptiuniAntet)
        Me.pagOptiuniAntet.Controls.Add(Me.lblOptiuniAntet)
        Me.pagOptiuniAntet.Controls.Add(Me.dgvOptiuniAntet)
        Me.pagOptiuniAntet.Location = New System.Drawing.Point(4, 22)
        Me.pagOptiuniAntet.Name = "pagOptiuniAntet"
        Me.pagOptiuniAntet.Padding = New System.Windows.Forms.Padding(3)
        Me.pagOptiuniAntet.Size = New System.Drawing.Size(755, 305)
        Me.pagOptiuniAntet.TabIndex = 1
        Me.pagOptiuniAntet.Text = "Optiuni Antet"
        Me.pagOptiuniAntet.UseVisualStyleBackColor = True
        '
        'btnCloseOptiuniAntet
        '
        Me.btnCloseOptiuniAntet.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCloseOptiuniAntet.Location = New System.Drawing.Point(725, 6)
        Me.btnCloseOptiuniAntet.Name = "btnCloseOptiuniAntet"
        Me.btnCloseOptiuniAntet.Size = New System.Drawing.Size(24, 20)
        Me.btnCloseOptiuniAntet.TabIndex = 11
        Me.btnCloseOptiuniAntet.Text = "X"
        Me.btnCloseOptiuniAntet.UseVisualStyleBackColor = True
        '
        'lblOptiuniAntet
        '
        Me.lblOptiuniAntet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOptiuniAntet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptiuniAntet.Location = New System.Drawing.Point(6, 6)
        Me.lblOptiuniAntet.Name = "lblOptiuniAntet"
        Me.lblOptiuniAntet.Size = New System.Drawing.Size(503, 20)
        Me.lblOptiuniAntet.TabIndex = 1
        Me.lblOptiuniAntet.Text = "Setati ordinea elementelor din antet, respectiv denumirile si vizibilitatea acesto" & _
            "ra"
        Me.lblOptiuniAntet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvOptiuniAntet
        '
        Me.dgvOptiuniAntet.AfiseazaButonExport = True
        Me.dgvOptiuniAntet.AfiseazaButonExportPermanent = False
        Me.dgvOptiuniAntet.AllowUserToAddRows = False
        Me.dgvOptiuniAntet.AllowUserToDeleteRows = False
        Me.dgvOptiuniAntet.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvOptiuniAntet.AutoGerenareColoane = False
        Me.dgvOptiuniAntet.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOptiuniAntet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolPozitieElement, Me.dgcolTipElement, Me.dgcolDenumireElement, Me.dgcolVizibil})
        Me.dgvOptiuniAntet.Location = New System.Drawing.Point(6, 26)
        Me.dgvOptiuniAntet.Name = "dgvOptiuniAntet"
        Me.dgvOptiuniAntet.Size = New System.Drawing.Size(743, 271)
        Me.dgvOptiuniAntet.TabIndex = 0
        '
        'dgcolPozitieElement
        '
        Me.dgcolPozitieElement.DataPropertyName = "Pozitie"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.dgcolPozitieElement.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgcolPozitieElement.HeaderText = "Pozitie"
        Me.dgcolPozitieElement.Name = "dgcolPozitieElement"
        Me.dgcolPozitieElement.Width = 55
        '
        'dgcolTipElement
        '
        Me.dgcolTipElement.DataPropertyName = "TipElement"
        Me.dgcolTipElement.HeaderText = "Tip element"
        Me.dgcolTipElement.Name = "dgcolTipElement"
        Me.dgcolTipElement.ReadOnly = True
        Me.dgcolTipElement.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolTipElement.Width = 150
        '
        'dgcolDenumireElement
        '
        Me.dgcolDenumireElement.DataPropertyName = "DenumireElement"
        Me.dgcolDenumireElement.HeaderText = "Denumire element in rapoarte"
        Me.dgcolDenumireElement.Name = "dgcolDenumireElement"
        Me.dgcolDenumireElement.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolDenumireElement.Width = 250
        '
        'dgcolVizibil
        '
        Me.dgcolVizibil.DataPropertyName = "Vizibil"
        Me.dgcolVizibil.HeaderText = "Vizibil"
        Me.dgcolVizibil.Name = "dgcolVizibil"
        Me.dgcolVizibil.ReadOnly = True
        Me.dgcolVizibil.Width = 80
        '
        'DsRapoarte1
        '
        Me.DsRapoarte1.DataSetName = "DSRapoarte"
        Me.DsRapoarte1.EnforceConstraints = False
        Me.DsRapoarte1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DsUpdate1
        '
        Me.DsUpdate1.DataSetName = "dsUpdate"
        Me.DsUpdate1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "codOptiune"
        Me.DataGridViewTextBoxColumn1.HeaderText = "codOpt"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Denumire"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn2.HeaderText = "Den"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 30
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Denumire"
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn3.HeaderText = "Valoare"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 200
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn4.HeaderText = ""
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 25
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn5.HeaderText = ""
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 25
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn6.HeaderText = ""
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 25
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'frmOptiuniRaportareNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1158, 621)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmOptiuniRaportareNew"
        Me.Text = "Setari rapoarte"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgvPrototip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panDetalii.ResumeLayout(False)
        Me.tabValoriOptiuni.ResumeLayout(False)
        Me.pagValoriText.ResumeLayout(False)
        Me.pagValoriText.PerformLayout()
        CType(Me.picImagine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pagOptiuniAntet.ResumeLayout(False)
        CType(Me.dgvOptiuniAntet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsRapoarte1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsUpdate1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
