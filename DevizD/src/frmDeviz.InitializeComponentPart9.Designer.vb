Partial Class frmDeviz
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDeviz))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvAdaugareExpert.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAdaugareExpert.ColumnHeadersVisible = False
        Me.dgvAdaugareExpert.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dg_RezultatAdaugare_ColumnSimbol, Me.dg_RezultatAdaugare_ColumnDenumire, Me.dg_RezultatAdaugare_ColumnUM})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAdaugareExpert.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvAdaugareExpert.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvAdaugareExpert.Location = New System.Drawing.Point(0, 30)
        Me.dgvAdaugareExpert.Name = "dgvAdaugareExpert"
        Me.dgvAdaugareExpert.PermiteEditareaMultipla = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAdaugareExpert.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvAdaugareExpert.RowHeadersVisible = False
        Me.dgvAdaugareExpert.RowHeadersWidth = 31
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAdaugareExpert.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvAdaugareExpert.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAdaugareExpert.RowTemplate.Height = 24
        Me.dgvAdaugareExpert.Size = New System.Drawing.Size(42, 12)
        Me.dgvAdaugareExpert.TabIndex = 100
        Me.dgvAdaugareExpert.Tag = "Denumire"
        '
        'dg_RezultatAdaugare_ColumnSimbol
        '
        Me.dg_RezultatAdaugare_ColumnSimbol.DataPropertyName = "Simbol"
        Me.dg_RezultatAdaugare_ColumnSimbol.HeaderText = "Simbol"
        Me.dg_RezultatAdaugare_ColumnSimbol.Name = "dg_RezultatAdaugare_ColumnSimbol"
        Me.dg_RezultatAdaugare_ColumnSimbol.ReadOnly = True
        Me.dg_RezultatAdaugare_ColumnSimbol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dg_RezultatAdaugare_ColumnSimbol.Width = 5
        '
        'dg_RezultatAdaugare_ColumnDenumire
        '
        Me.dg_RezultatAdaugare_ColumnDenumire.DataPropertyName = "Denumire"
        Me.dg_RezultatAdaugare_ColumnDenumire.HeaderText = "Denumire"
        Me.dg_RezultatAdaugare_ColumnDenumire.Name = "dg_RezultatAdaugare_ColumnDenumire"
        Me.dg_RezultatAdaugare_ColumnDenumire.ReadOnly = True
        Me.dg_RezultatAdaugare_ColumnDenumire.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dg_RezultatAdaugare_ColumnDenumire.Width = 5
        '
        'dg_RezultatAdaugare_ColumnUM
        '
        Me.dg_RezultatAdaugare_ColumnUM.DataPropertyName = "Um"
        Me.dg_RezultatAdaugare_ColumnUM.HeaderText = "UM"
        Me.dg_RezultatAdaugare_ColumnUM.Name = "dg_RezultatAdaugare_ColumnUM"
        Me.dg_RezultatAdaugare_ColumnUM.ReadOnly = True
        Me.dg_RezultatAdaugare_ColumnUM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dg_RezultatAdaugare_ColumnUM.Width = 5
        '
        'cmbFiltruAdaugareExpert
        '
        Me.cmbFiltruAdaugareExpert.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmbFiltruAdaugareExpert.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFiltruAdaugareExpert.FormattingEnabled = True
        Me.cmbFiltruAdaugareExpert.Location = New System.Drawing.Point(0, 9)
        Me.cmbFiltruAdaugareExpert.Name = "cmbFiltruAdaugareExpert"
        Me.cmbFiltruAdaugareExpert.Size = New System.Drawing.Size(42, 21)
        Me.cmbFiltruAdaugareExpert.TabIndex = 103
        Me.cmbFiltruAdaugareExpert.Visible = False
        '
        'lblAntetAdaugareExpert
        '
        Me.lblAntetAdaugareExpert.AutoSize = True
        Me.lblAntetAdaugareExpert.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAntetAdaugareExpert.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblAntetAdaugareExpert.Location = New System.Drawing.Point(0, 0)
        Me.lblAntetAdaugareExpert.Name = "lblAntetAdaugareExpert"
        Me.lblAntetAdaugareExpert.Size = New System.Drawing.Size(25, 9)
        Me.lblAntetAdaugareExpert.TabIndex = 102
        Me.lblAntetAdaugareExpert.Text = "xxxxx"
        '
        'DataGridView1
        '
        Me.DataGridView1.AfiseazaButonExport = True
        Me.DataGridView1.AfiseazaButonExportPermanent = False
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoGerenareColoane = False
        Me.DataGridView1.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgColStatistici_Proprietate, Me.dgColStatistici_Valoare})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Left
        Me.DataGridView1.Location = New System.Drawing.Point(0, 63)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.PermiteEditareaMultipla = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(250, 483)
        Me.DataGridView1.TabIndex = 102
        Me.DataGridView1.Visible = False
        '
        'dgColStatistici_Proprietate
        '
        Me.dgColStatistici_Proprietate.HeaderText = "proprietate"
        Me.dgColStatistici_Proprietate.Name = "dgColStatistici_Proprietate"
        Me.dgColStatistici_Proprietate.ReadOnly = True
        '
        'dgColStatistici_Valoare
        '
        Me.dgColStatistici_Valoare.HeaderText = "Valoare"
        Me.dgColStatistici_Valoare.Name = "dgColStatistici_Valoare"
        Me.dgColStatistici_Valoare.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Simbol"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Simbol"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Width = 150
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Denumire"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Denumire"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Width = 168
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Um"
        Me.DataGridViewTextBoxColumn15.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn15.Width = 5
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Denumire"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Denumire"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Width = 5
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Um"
        Me.DataGridViewTextBoxColumn17.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Width = 5
        '
        'frmDeviz
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(1795, 546)
        Me.Controls.Add(Me.panelDreapta)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.pnlAdaugareExpert)
        Me.Controls.Add(Me.tsDeviz)
        Me.Controls.Add(Me.mnuDeviz)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.mnuDeviz
        Me.Name = "frmDeviz"
        Me.Text = "0"
        Me.mnuDeviz.ResumeLayout(False)
        Me.mnuDeviz.PerformLayout()
        Me.cmsOptiuniPaste.ResumeLayout(False)
        Me.cmsCalculSporuri.ResumeLayout(False)
        Me.cmsOptiuniCalculare.ResumeLayout(False)
        Me.cmsRapoarteAM.ResumeLayout(False)
        Me.cmsRapoarteDeviz.ResumeLayout(False)
        Me.cmsColoaneCorpDeviz.ResumeLayout(False)
        Me.cmsAfiseazaDetaliiArticolContainer.ResumeLayout(False)
        Me.cmsAfiseazaPozitiiContainer.ResumeLayout(False)
        Me.cmsGrosimeLiniiContainer.ResumeLayout(False)
        Me.cmsPuncteContainer.ResumeLayout(False)
        Me.cmsGreutateContainer.ResumeLayout(False)
        Me.cmsCantitateContainer.ResumeLayout(False)
        Me.cmsSporConsumContainer.ResumeLayout(False)
        Me.cmsPretUnitarFaraSporDetaliatContainer.ResumeLayout(False)
        Me.cmsIndexContainer.ResumeLayout(False)
        Me.cmsPretUnitarCuSporDetaliatContainer.ResumeLayout(False)
        Me.cmsPretTotalContainer.ResumeLayout(False)
        Me.cmsTotaluri.ResumeLayout(False)
        Me.cmsTotaluriAfiseazaLinii.ResumeLayout(False)
        Me.cmsTotaluriAfiseazaColoane.ResumeLayout(False)
        Me.cmsDeviz.ResumeLayout(False)
        Me.cmsDeviz.PerformLayout()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panDecontActualizarePretFerm.ResumeLayout(False)
        Me.panDecontActualizarePretFerm.PerformLayout()
        CType(Me.dvwCorpDeviz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvwRecap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panRecap.ResumeLayout(False)
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewExempluRecapitulatie1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsRecap.ResumeLayout(False)
        Me.panelDreapta.ResumeLayout(False)
        CType(Me.dgvCorpDeviz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panTotaluri.ResumeLayout(False)
        CType(Me.dgvTotaluri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDecontareActualizari.ResumeLayout(False)
        Me.pnlDecontareActualizari.PerformLayout()
        Me.panDecontActualizareEuro.ResumeLayout(False)
        Me.panDecontActualizareEuro.PerformLayout()
        Me.panDecontActualizazrePolinomial.ResumeLayout(False)
        Me.panDecontActualizazrePolinomial.PerformLayout()
        Me.panDecontActualizareCAEN.ResumeLayout(False)
        Me.panDecontActualizareCAEN.PerformLayout()
        Me.cmsDecont.ResumeLayout(False)
        Me.tsDeviz.ResumeLayout(False)
        Me.tsDeviz.PerformLayout()
        CType(Me.dvwTotaluri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAdaugareExpert.ResumeLayout(False)
        Me.pnlAdaugareExpert.PerformLayout()
        CType(Me.dgvAdaugareExpert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
