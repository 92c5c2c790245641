<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmValoriParametriiNorma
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.cmsGrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdaugaSetDeValori = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRedenumesteSet = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiStergeSetDeValori = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnAccepta = New System.Windows.Forms.Button()
        Me.btnAnuleaza = New System.Windows.Forms.Button()
        Me.lbltitlu = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnAdaugare = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCalc = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.flpPCalc = New System.Windows.Forms.FlowLayoutPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.flpPInit = New System.Windows.Forms.FlowLayoutPanel()
        Me.tbDenUnit = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnAddSet = New System.Windows.Forms.Button()
        Me.ColapPanel1 = New GarneTo.PMClase.ColapPanel()
        Me.dgvParametrii = New GarneTo.Utilitare.DataGridViewExport()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tbFormula = New System.Windows.Forms.TextBox()
        Me.dgvParam = New GarneTo.Utilitare.DataGridViewExport()
        Me.cmsAntet = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiDenumire = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSimbol = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiUM = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiFormula = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsGrid.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ColapPanel1.SuspendLayout()
        CType(Me.dgvParametrii, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.dgvParam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsAntet.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmsGrid
        '
        Me.cmsGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugaSetDeValori, Me.tsmiRedenumesteSet, Me.tsmiStergeSetDeValori})
        Me.cmsGrid.Name = "ContextMenuStrip1"
        Me.cmsGrid.Size = New System.Drawing.Size(214, 70)
        '
        'tsmiAdaugaSetDeValori
        '
        Me.tsmiAdaugaSetDeValori.Name = "tsmiAdaugaSetDeValori"
        Me.tsmiAdaugaSetDeValori.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.tsmiAdaugaSetDeValori.Size = New System.Drawing.Size(213, 22)
        Me.tsmiAdaugaSetDeValori.Text = "Adauga set de valori"
        '
        'tsmiRedenumesteSet
        '
        Me.tsmiRedenumesteSet.Name = "tsmiRedenumesteSet"
        Me.tsmiRedenumesteSet.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.tsmiRedenumesteSet.Size = New System.Drawing.Size(213, 22)
        Me.tsmiRedenumesteSet.Text = "Redenumire unitate"
        '
        'tsmiStergeSetDeValori
        '
        Me.tsmiStergeSetDeValori.Name = "tsmiStergeSetDeValori"
        Me.tsmiStergeSetDeValori.ShortcutKeys = CType(((((System.Windows.Forms.Keys.RButton Or System.Windows.Forms.Keys.MButton) _
            Or System.Windows.Forms.Keys.Back) _
            Or System.Windows.Forms.Keys.Space) _
            Or System.Windows.Forms.Keys.Shift), System.Windows.Forms.Keys)
        Me.tsmiStergeSetDeValori.Size = New System.Drawing.Size(213, 22)
        Me.tsmiStergeSetDeValori.Text = "Stergere unitate"
        '
        'btnAccepta
        '
        Me.btnAccepta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAccepta.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAccepta.Location = New System.Drawing.Point(3, 11)
        Me.btnAccepta.Name = "btnAccepta"
        Me.btnAccepta.Size = New System.Drawing.Size(75, 24)
        Me.btnAccepta.TabIndex = 2
        Me.btnAccepta.Text = "Accepta"
        Me.btnAccepta.UseVisualStyleBackColor = True
        Me.btnAccepta.Visible = False
        '
        'btnAnuleaza
        '
        Me.btnAnuleaza.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAnuleaza.Location = New System.Drawing.Point(84, 12)
        Me.btnAnuleaza.Name = "btnAnuleaza"
        Me.btnAnuleaza.Size = New System.Drawing.Size(75, 23)
        Me.btnAnuleaza.TabIndex = 3
        Me.btnAnuleaza.Text = "Anuleaza"
        Me.btnAnuleaza.UseVisualStyleBackColor = True
        Me.btnAnuleaza.Visible = False
        '
        'lbltitlu
        '
        Me.lbltitlu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbltitlu.Location = New System.Drawing.Point(0, 0)
        Me.lbltitlu.Name = "lbltitlu"
        Me.lbltitlu.Size = New System.Drawing.Size(967, 10)
        Me.lbltitlu.TabIndex = 4
        Me.lbltitlu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbltitlu.Visible = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(966, 2)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Label1"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(882, 11)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnAdaugare
        '
        Me.btnAdaugare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdaugare.Location = New System.Drawing.Point(801, 11)
        Me.btnAdaugare.Name = "btnAdaugare"
        Me.btnAdaugare.Size = New System.Drawing.Size(75, 23)
        Me.btnAdaugare.TabIndex = 6
        Me.btnAdaugare.Text = "Adaugare"
        Me.btnAdaugare.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(800, 11)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCalc
        '
        Me.btnCalc.Image = My.Resources.Resources.Vizualizare_Refresh
        Me.btnCalc.Location = New System.Drawing.Point(12, 5)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(32, 30)
        Me.btnCalc.TabIndex = 13
        Me.btnCalc.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.flpPCalc)
        Me.GroupBox2.Location = New System.Drawing.Point(809, 126)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(176, 75)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Parametrii calculati"
        Me.GroupBox2.Visible = False
        '
        'flpPCalc
        '
        Me.flpPCalc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.flpPCalc.AutoScroll = True
        Me.flpPCalc.Location = New System.Drawing.Point(6, 19)
        Me.flpPCalc.Name = "flpPCalc"
        Me.flpPCalc.Size = New System.Drawing.Size(164, 47)
        Me.flpPCalc.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.flpPInit)
        Me.GroupBox1.Location = New System.Drawing.Point(809, 44)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(174, 76)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Parametrii initiali"
        Me.GroupBox1.Visible = False
        '
        'flpPInit
        '
        Me.flpPInit.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.flpPInit.AutoScroll = True
        Me.flpPInit.Location = New System.Drawing.Point(6, 19)
        Me.flpPInit.Name = "flpPInit"
        Me.flpPInit.Size = New System.Drawing.Size(162, 50)
        Me.flpPInit.TabIndex = 0
        '
        'tbDenUnit
        '
        Me.tbDenUnit.BackColor = System.Drawing.Color.White
        Me.tbDenUnit.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDenUnit.Location = New System.Drawing.Point(811, 7)
        Me.tbDenUnit.Name = "tbDenUnit"
        Me.tbDenUnit.Size = New System.Drawing.Size(39, 20)
        Me.tbDenUnit.TabIndex = 10
        Me.tbDenUnit.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(806, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(140, 14)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Denumirea unitatii:"
        Me.Label2.Visible = False
        '
        'btnAddSet
        '
        Me.btnAddSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddSet.Location = New System.Drawing.Point(856, 5)
        Me.btnAddSet.Name = "btnAddSet"
        Me.btnAddSet.Size = New System.Drawing.Size(66, 23)
        Me.btnAddSet.TabIndex = 0
        Me.btnAddSet.Text = ">>>"
        Me.btnAddSet.UseVisualStyleBackColor = True
        Me.btnAddSet.Visible = False
        '
        'ColapPanel1
        '
        Me.ColapPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ColapPanel1.Collapsed = False
        Me.ColapPanel1.Controls.Add(Me.dgvParametrii)
        Me.ColapPanel1.HeightWhenOpen = 250
        Me.ColapPanel1.Location = New System.Drawing.Point(809, 207)
        Me.ColapPanel1.Name = "ColapPanel1"
        Me.ColapPanel1.ShowTitle = True
        Me.ColapPanel1.Size = New System.Drawing.Size(174, 135)
        Me.ColapPanel1.TabIndex = 14
        Me.ColapPanel1.Title = "Detalii unitati"
        Me.ColapPanel1.Visible = False
        '
        'dgvParametrii
        '
        Me.dgvParametrii.AllowUserToAddRows = False
        Me.dgvParametrii.AllowUserToDeleteRows = False
        Me.dgvParametrii.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvParametrii.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvParametrii.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvParametrii.ContextMenuStrip = Me.cmsGrid
        Me.dgvParametrii.Location = New System.Drawing.Point(3, 28)
        Me.dgvParametrii.MultiSelect = False
        Me.dgvParametrii.Name = "dgvParametrii"
        Me.dgvParametrii.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvParametrii.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvParametrii.Size = New System.Drawing.Size(164, 100)
        Me.dgvParametrii.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.tbFormula)
        Me.Panel1.Controls.Add(Me.btnAnuleaza)
        Me.Panel1.Controls.Add(Me.btnAccepta)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Controls.Add(Me.btnAdaugare)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 469)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(967, 41)
        Me.Panel1.TabIndex = 15
        '
        'tbFormula
        '
        Me.tbFormula.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbFormula.BackColor = System.Drawing.SystemColors.Info
        Me.tbFormula.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFormula.Location = New System.Drawing.Point(209, 11)
        Me.tbFormula.Name = "tbFormula"
        Me.tbFormula.Size = New System.Drawing.Size(91, 21)
        Me.tbFormula.TabIndex = 9
        Me.tbFormula.Visible = False
        '
        'dgvParam
        '
        Me.dgvParam.AllowUserToAddRows = False
        Me.dgvParam.AllowUserToDeleteRows = False
        Me.dgvParam.AllowUserToResizeRows = False
        Me.dgvParam.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvParam.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvParam.Location = New System.Drawing.Point(12, 41)
        Me.dgvParam.Name = "dgvParam"
        Me.dgvParam.Size = New System.Drawing.Size(943, 422)
        Me.dgvParam.TabIndex = 16
        '
        'cmsAntet
        '
        Me.cmsAntet.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiDenumire, Me.tsmiSimbol, Me.tsmiUM, Me.tsmiFormula})
        Me.cmsAntet.Name = "cmsAntet"
        Me.cmsAntet.Size = New System.Drawing.Size(127, 92)
        '
        'tsmiDenumire
        '
        Me.tsmiDenumire.Checked = True
        Me.tsmiDenumire.CheckOnClick = True
        Me.tsmiDenumire.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiDenumire.Name = "tsmiDenumire"
        Me.tsmiDenumire.Size = New System.Drawing.Size(126, 22)
        Me.tsmiDenumire.Text = "Denumire"
        '
        'tsmiSimbol
        '
        Me.tsmiSimbol.Checked = True
        Me.tsmiSimbol.CheckOnClick = True
        Me.tsmiSimbol.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiSimbol.Name = "tsmiSimbol"
        Me.tsmiSimbol.Size = New System.Drawing.Size(126, 22)
        Me.tsmiSimbol.Text = "Simbol"
        '
        'tsmiUM
        '
        Me.tsmiUM.Checked = True
        Me.tsmiUM.CheckOnClick = True
        Me.tsmiUM.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiUM.Name = "tsmiUM"
        Me.tsmiUM.Size = New System.Drawing.Size(126, 22)
        Me.tsmiUM.Text = "UM"
        '
        'tsmiFormula
        '
        Me.tsmiFormula.Checked = True
        Me.tsmiFormula.CheckOnClick = True
        Me.tsmiFormula.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiFormula.Name = "tsmiFormula"
        Me.tsmiFormula.Size = New System.Drawing.Size(126, 22)
        Me.tsmiFormula.Text = "Formula"
        '
        'frmValoriParametriiNorma
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(967, 510)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dgvParam)
        Me.Controls.Add(Me.ColapPanel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnCalc)
        Me.Controls.Add(Me.btnAddSet)
        Me.Controls.Add(Me.lbltitlu)
        Me.Controls.Add(Me.tbDenUnit)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmValoriParametriiNorma"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Parametrii Norma Compusa"
        Me.cmsGrid.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ColapPanel1.ResumeLayout(False)
        CType(Me.dgvParametrii, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgvParam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsAntet.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvParametrii As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents btnAccepta As System.Windows.Forms.Button
    Friend WithEvents btnAnuleaza As System.Windows.Forms.Button
    Friend WithEvents cmsGrid As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAdaugaSetDeValori As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRedenumesteSet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiStergeSetDeValori As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbltitlu As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnAdaugare As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents flpPCalc As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents flpPInit As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents tbDenUnit As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ColapPanel1 As GarneTo.PMClase.ColapPanel
    Friend WithEvents btnAddSet As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dgvParam As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents tbFormula As System.Windows.Forms.TextBox
    Friend WithEvents cmsAntet As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiDenumire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSimbol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiUM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFormula As System.Windows.Forms.ToolStripMenuItem
End Class
