<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCautare 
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
        Dim dataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.lblFind = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbCriteriu = New System.Windows.Forms.ComboBox
        Me.cbFiltru = New System.Windows.Forms.ComboBox
        Me.cbPartener = New System.Windows.Forms.ComboBox
        Me.btnCauta = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.dgvRezultate = New GarneTo.Utilitare.DataGridViewExport
        Me.cmsTermeni = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiFiltru = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiFiltruIncepeCuValoare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiFiltruContineValoare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiFiltruIncepeCuSiContineValoare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiLblFiltruIncepe = New GarneTo.Utilitare.LabelTextBox
        Me.tsmiLblFiltruContine = New GarneTo.Utilitare.LabelTextBox
        Me.tsmiLblFiltruIncepeContine = New GarneTo.Utilitare.LabelTextBox
        Me.tsmiEliminareFiltruColoana = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiEliminareFiltru = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiSelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsCapTabel = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnAdauga = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.dgvRezultate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsTermeni.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.FlowLayoutPanel1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1096, 58)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblFind)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel1.Controls.Add(Me.cbCriteriu)
        Me.FlowLayoutPanel1.Controls.Add(Me.cbFiltru)
        Me.FlowLayoutPanel1.Controls.Add(Me.cbPartener)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnCauta)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(6, 17)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(1084, 27)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'lblFind
        '
        Me.lblFind.AutoSize = True
        Me.lblFind.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFind.Location = New System.Drawing.Point(3, 0)
        Me.lblFind.Name = "lblFind"
        Me.lblFind.Size = New System.Drawing.Size(44, 13)
        Me.lblFind.TabIndex = 0
        Me.lblFind.Text = "Label1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(53, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = " care"
        '
        'cbCriteriu
        '
        Me.cbCriteriu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCriteriu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbCriteriu.FormattingEnabled = True
        Me.cbCriteriu.Items.AddRange(New Object() {"Incep cu ...", "Contin ...", "Incep cu ... si contin ....", "Exact ..."})
        Me.cbCriteriu.Location = New System.Drawing.Point(94, 3)
        Me.cbCriteriu.Name = "cbCriteriu"
        Me.cbCriteriu.Size = New System.Drawing.Size(121, 21)
        Me.cbCriteriu.TabIndex = 1
        '
        'cbFiltru
        '
        Me.cbFiltru.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbFiltru.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbFiltru.FormattingEnabled = True
        Me.cbFiltru.Location = New System.Drawing.Point(221, 3)
        Me.cbFiltru.Name = "cbFiltru"
        Me.cbFiltru.Size = New System.Drawing.Size(240, 21)
        Me.cbFiltru.TabIndex = 2
        '
        'cbPartener
        '
        Me.cbPartener.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbPartener.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbPartener.FormattingEnabled = True
        Me.cbPartener.Location = New System.Drawing.Point(467, 3)
        Me.cbPartener.Name = "cbPartener"
        Me.cbPartener.Size = New System.Drawing.Size(232, 21)
        Me.cbPartener.TabIndex = 4
        Me.cbPartener.Visible = False
        '
        'btnCauta
        '
        Me.btnCauta.Location = New System.Drawing.Point(705, 3)
        Me.btnCauta.Name = "btnCauta"
        Me.btnCauta.Size = New System.Drawing.Size(44, 21)
        Me.btnCauta.TabIndex = 5
        Me.btnCauta.Text = "Cauta"
        Me.btnCauta.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(12, 406)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(1096, 2)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Label2"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(954, 413)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(1035, 413)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'dgvRezultate
        '
        Me.dgvRezultate.AfiseazaButonExport = True
        Me.dgvRezultate.AfiseazaButonExportPermanent = False
        Me.dgvRezultate.AllowUserToAddRows = False
        Me.dgvRezultate.AllowUserToDeleteRows = False
        Me.dgvRezultate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvRezultate.AutoGerenareColoane = True
        Me.dgvRezultate.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        dataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle4.BackColor = System.Drawing.Color.Silver
        dataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Silver
        dataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.ControlText
        dataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRezultate.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle4
        Me.dgvRezultate.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRezultate.ContextMenuStrip = Me.cmsTermeni
        dataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        dataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        dataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.RoyalBlue
        dataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        dataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRezultate.DefaultCellStyle = dataGridViewCellStyle5
        Me.dgvRezultate.Location = New System.Drawing.Point(12, 76)
        Me.dgvRezultate.Name = "dgvRezultate"
        Me.dgvRezultate.ReadOnly = True
        dataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle6.BackColor = System.Drawing.Color.Silver
        dataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.RoyalBlue
        dataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.White
        dataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRezultate.RowHeadersDefaultCellStyle = dataGridViewCellStyle6
        Me.dgvRezultate.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRezultate.Size = New System.Drawing.Size(1090, 318)
        Me.dgvRezultate.TabIndex = 5
        '
        'cmsTermeni
        '
        Me.cmsTermeni.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFiltru, Me.tsmiEliminareFiltruColoana, Me.tsmiEliminareFiltru, Me.ToolStripMenuItem1, Me.tsmiSelectAll})
        Me.cmsTermeni.Name = "cmsTermeni"
        Me.cmsTermeni.Size = New System.Drawing.Size(223, 98)
        '
        'tsmiFiltru
        '
        Me.tsmiFiltru.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFiltruIncepeCuValoare, Me.tsmiFiltruContineValoare, Me.tsmiFiltruIncepeCuSiContineValoare, Me.tsmiLblFiltruIncepe, Me.tsmiLblFiltruContine, Me.tsmiLblFiltruIncepeContine})
        Me.tsmiFiltru.Name = "tsmiFiltru"
        Me.tsmiFiltru.Size = New System.Drawing.Size(222, 22)
        Me.tsmiFiltru.Text = "Filtru"
        '
        'tsmiFiltruIncepeCuValoare
        '
        Me.tsmiFiltruIncepeCuValoare.Name = "tsmiFiltruIncepeCuValoare"
        Me.tsmiFiltruIncepeCuValoare.Size = New System.Drawing.Size(338, 22)
        Me.tsmiFiltruIncepeCuValoare.Text = "Incepe cu ... Valoare"
        Me.tsmiFiltruIncepeCuValoare.Visible = False
        '
        'tsmiFiltruContineValoare
        '
        Me.tsmiFiltruContineValoare.Name = "tsmiFiltruContineValoare"
        Me.tsmiFiltruContineValoare.Size = New System.Drawing.Size(338, 22)
        Me.tsmiFiltruContineValoare.Text = "Contine ... Valoare"
        Me.tsmiFiltruContineValoare.Visible = False
        '
        'tsmiFiltruIncepeCuSiContineValoare
        '
        Me.tsmiFiltruIncepeCuSiContineValoare.Name = "tsmiFiltruIncepeCuSiContineValoare"
        Me.tsmiFiltruIncepeCuSiContineValoare.Size = New System.Drawing.Size(338, 22)
        Me.tsmiFiltruIncepeCuSiContineValoare.Text = "Incepe cu ... si contine ... Valoare"
        Me.tsmiFiltruIncepeCuSiContineValoare.Visible = False
        '
        'tsmiLblFiltruIncepe
        '
        Me.tsmiLblFiltruIncepe.BackColor = System.Drawing.Color.Transparent
        Me.tsmiLblFiltruIncepe.Name = "tsmiLblFiltruIncepe"
        Me.tsmiLblFiltruIncepe.Size = New System.Drawing.Size(278, 26)
        Me.tsmiLblFiltruIncepe.TextLabelPanou = ""
        Me.tsmiLblFiltruIncepe.TextPanou = ""
        '
        'tsmiLblFiltruContine
        '
        Me.tsmiLblFiltruContine.BackColor = System.Drawing.Color.Transparent
        Me.tsmiLblFiltruContine.Name = "tsmiLblFiltruContine"
        Me.tsmiLblFiltruContine.Size = New System.Drawing.Size(225, 26)
        Me.tsmiLblFiltruContine.TextLabelPanou = ""
        Me.tsmiLblFiltruContine.TextPanou = ""
        '
        'tsmiLblFiltruIncepeContine
        '
        Me.tsmiLblFiltruIncepeContine.BackColor = System.Drawing.Color.Transparent
        Me.tsmiLblFiltruIncepeContine.Name = "tsmiLblFiltruIncepeContine"
        Me.tsmiLblFiltruIncepeContine.Size = New System.Drawing.Size(225, 26)
        Me.tsmiLblFiltruIncepeContine.Text = "LabelTextBox1"
        Me.tsmiLblFiltruIncepeContine.TextLabelPanou = ""
        Me.tsmiLblFiltruIncepeContine.TextPanou = ""
        '
        'tsmiEliminareFiltruColoana
        '
        Me.tsmiEliminareFiltruColoana.Name = "tsmiEliminareFiltruColoana"
        Me.tsmiEliminareFiltruColoana.Size = New System.Drawing.Size(222, 22)
        Me.tsmiEliminareFiltruColoana.Text = "Eliminare filtru coloana"
        '
        'tsmiEliminareFiltru
        '
        Me.tsmiEliminareFiltru.Name = "tsmiEliminareFiltru"
        Me.tsmiEliminareFiltru.Size = New System.Drawing.Size(222, 22)
        Me.tsmiEliminareFiltru.Text = "Eliminare filtru"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(219, 6)
        '
        'tsmiSelectAll
        '
        Me.tsmiSelectAll.Name = "tsmiSelectAll"
        Me.tsmiSelectAll.Size = New System.Drawing.Size(222, 22)
        Me.tsmiSelectAll.Text = "Selectare / Deselectare toate"
        '
        'cmsCapTabel
        '
        Me.cmsCapTabel.Name = "cmsCapTabel"
        Me.cmsCapTabel.Size = New System.Drawing.Size(61, 4)
        '
        'btnAdauga
        '
        Me.btnAdauga.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdauga.Enabled = False
        Me.btnAdauga.Location = New System.Drawing.Point(848, 413)
        Me.btnAdauga.Name = "btnAdauga"
        Me.btnAdauga.Size = New System.Drawing.Size(75, 23)
        Me.btnAdauga.TabIndex = 6
        Me.btnAdauga.Text = "Adauga"
        Me.btnAdauga.UseVisualStyleBackColor = True
        Me.btnAdauga.Visible = False
        '
        'frmCautare
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1120, 448)
        Me.Controls.Add(Me.btnAdauga)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.dgvRezultate)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(473, 482)
        Me.Name = "frmCautare"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cautare"
        Me.GroupBox1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        CType(Me.dgvRezultate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsTermeni.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblFind As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents cbCriteriu As System.Windows.Forms.ComboBox
    Friend WithEvents cbFiltru As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgvRezultate As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents cmsTermeni As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiFiltru As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEliminareFiltruColoana As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEliminareFiltru As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsCapTabel As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiFiltruIncepeCuValoare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFiltruContineValoare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFiltruIncepeCuSiContineValoare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLblFiltruIncepe As GarneTo.Utilitare.LabelTextBox
    Friend WithEvents tsmiLblFiltruContine As GarneTo.Utilitare.LabelTextBox
    Friend WithEvents tsmiLblFiltruIncepeContine As GarneTo.Utilitare.LabelTextBox
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cbPartener As System.Windows.Forms.ComboBox
    Friend WithEvents btnCauta As System.Windows.Forms.Button
    Friend WithEvents btnAdauga As System.Windows.Forms.Button
End Class
