<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigurareBackupAutomat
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
        Me.dgvBaze = New GarneTo.Utilitare.DataGridViewExport
        Me.dgcolDB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolSalvareActiva = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgcolLuni = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgcolMarti = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgcolMiercuri = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgcolJoi = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgcolVineri = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgcolSambata = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgcolDuminica = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnApply = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.pnlOra = New System.Windows.Forms.Panel
        Me.pickOra = New System.Windows.Forms.DateTimePicker
        Me.lblOra = New System.Windows.Forms.Label
        CType(Me.dgvBaze, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnlOra.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvBaze
        '
        Me.dgvBaze.AfiseazaButonExport = False
        Me.dgvBaze.AfiseazaButonExportPermanent = False
        Me.dgvBaze.AllowUserToAddRows = False
        Me.dgvBaze.AllowUserToDeleteRows = False
        Me.dgvBaze.AutoGenerateColumns = False
        Me.dgvBaze.AutoGerenareColoane = False
        Me.dgvBaze.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvBaze.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBaze.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolDB, Me.dgcolSalvareActiva, Me.dgcolLuni, Me.dgcolMarti, Me.dgcolMiercuri, Me.dgcolJoi, Me.dgcolVineri, Me.dgcolSambata, Me.dgcolDuminica})
        Me.dgvBaze.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvBaze.Location = New System.Drawing.Point(0, 31)
        Me.dgvBaze.Name = "dgvBaze"
        Me.dgvBaze.PermiteEditareaMultipla = False
        Me.dgvBaze.Size = New System.Drawing.Size(843, 298)
        Me.dgvBaze.TabIndex = 0
        '
        'dgcolDB
        '
        Me.dgcolDB.DataPropertyName = "Denumire"
        Me.dgcolDB.HeaderText = "Baza de date"
        Me.dgcolDB.Name = "dgcolDB"
        Me.dgcolDB.ReadOnly = True
        Me.dgcolDB.Width = 200
        '
        'dgcolSalvareActiva
        '
        Me.dgcolSalvareActiva.DataPropertyName = "Activ"
        Me.dgcolSalvareActiva.FalseValue = "0"
        Me.dgcolSalvareActiva.HeaderText = "Salvare Activa"
        Me.dgcolSalvareActiva.Name = "dgcolSalvareActiva"
        Me.dgcolSalvareActiva.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolSalvareActiva.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dgcolSalvareActiva.TrueValue = "1"
        Me.dgcolSalvareActiva.Width = 70
        '
        'dgcolLuni
        '
        Me.dgcolLuni.DataPropertyName = "Luni"
        Me.dgcolLuni.FalseValue = "0"
        Me.dgcolLuni.HeaderText = "Luni"
        Me.dgcolLuni.Name = "dgcolLuni"
        Me.dgcolLuni.TrueValue = "1"
        Me.dgcolLuni.Width = 70
        '
        'dgcolMarti
        '
        Me.dgcolMarti.DataPropertyName = "Marti"
        Me.dgcolMarti.FalseValue = "0"
        Me.dgcolMarti.HeaderText = "Marti"
        Me.dgcolMarti.Name = "dgcolMarti"
        Me.dgcolMarti.TrueValue = "1"
        Me.dgcolMarti.Width = 70
        '
        'dgcolMiercuri
        '
        Me.dgcolMiercuri.DataPropertyName = "Miercuri"
        Me.dgcolMiercuri.FalseValue = "0"
        Me.dgcolMiercuri.HeaderText = "Miercuri"
        Me.dgcolMiercuri.Name = "dgcolMiercuri"
        Me.dgcolMiercuri.TrueValue = "1"
        Me.dgcolMiercuri.Width = 70
        '
        'dgcolJoi
        '
        Me.dgcolJoi.DataPropertyName = "Joi"
        Me.dgcolJoi.FalseValue = "0"
        Me.dgcolJoi.HeaderText = "Joi"
        Me.dgcolJoi.Name = "dgcolJoi"
        Me.dgcolJoi.TrueValue = "1"
        Me.dgcolJoi.Width = 70
        '
        'dgcolVineri
        '
        Me.dgcolVineri.DataPropertyName = "Vineri"
        Me.dgcolVineri.FalseValue = "0"
        Me.dgcolVineri.HeaderText = "Vineri"
        Me.dgcolVineri.Name = "dgcolVineri"
        Me.dgcolVineri.TrueValue = "1"
        Me.dgcolVineri.Width = 70
        '
        'dgcolSambata
        '
        Me.dgcolSambata.DataPropertyName = "Sambata"
        Me.dgcolSambata.FalseValue = "0"
        Me.dgcolSambata.HeaderText = "Sambata"
        Me.dgcolSambata.Name = "dgcolSambata"
        Me.dgcolSambata.TrueValue = "1"
        Me.dgcolSambata.Width = 70
        '
        'dgcolDuminica
        '
        Me.dgcolDuminica.DataPropertyName = "Duminica"
        Me.dgcolDuminica.FalseValue = "0"
        Me.dgcolDuminica.HeaderText = "Duminica"
        Me.dgcolDuminica.Name = "dgcolDuminica"
        Me.dgcolDuminica.TrueValue = "1"
        Me.dgcolDuminica.Width = 70
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Denumire"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Baza de date"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 200
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnApply)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnOk)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 329)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(843, 46)
        Me.Panel1.TabIndex = 2
        '
        'btnApply
        '
        Me.btnApply.Location = New System.Drawing.Point(723, 11)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnApply.TabIndex = 0
        Me.btnApply.Text = "&Apply"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(642, 11)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(561, 11)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "&Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'pnlOra
        '
        Me.pnlOra.Controls.Add(Me.pickOra)
        Me.pnlOra.Controls.Add(Me.lblOra)
        Me.pnlOra.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlOra.Location = New System.Drawing.Point(0, 0)
        Me.pnlOra.Name = "pnlOra"
        Me.pnlOra.Size = New System.Drawing.Size(843, 31)
        Me.pnlOra.TabIndex = 3
        '
        'pickOra
        '
        Me.pickOra.CustomFormat = "HH:mm"
        Me.pickOra.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.pickOra.Location = New System.Drawing.Point(178, 5)
        Me.pickOra.Name = "pickOra"
        Me.pickOra.ShowUpDown = True
        Me.pickOra.Size = New System.Drawing.Size(200, 20)
        Me.pickOra.TabIndex = 1
        '
        'lblOra
        '
        Me.lblOra.AutoSize = True
        Me.lblOra.Location = New System.Drawing.Point(12, 9)
        Me.lblOra.Name = "lblOra"
        Me.lblOra.Size = New System.Drawing.Size(159, 13)
        Me.lblOra.TabIndex = 0
        Me.lblOra.Text = "Ora Cand se va efectua backup"
        '
        'frmConfigurareBackupAutomat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(843, 375)
        Me.ControlBox = False
        Me.Controls.Add(Me.dgvBaze)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlOra)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfigurareBackupAutomat"
        Me.ShowIcon = False
        Me.Text = "Configurare salvare automata"
        CType(Me.dgvBaze, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.pnlOra.ResumeLayout(False)
        Me.pnlOra.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvBaze As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents dgcolDB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolSalvareActiva As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgcolLuni As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgcolMarti As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgcolMiercuri As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgcolJoi As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgcolVineri As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgcolSambata As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgcolDuminica As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents pnlOra As System.Windows.Forms.Panel
    Friend WithEvents pickOra As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblOra As System.Windows.Forms.Label
End Class
