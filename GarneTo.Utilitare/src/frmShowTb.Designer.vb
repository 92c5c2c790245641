<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShowTb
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
        Me.dgvTabel = New GarneTo.Utilitare.DataGridViewExport
        Me.DataView1 = New System.Data.DataView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.dgvColoane = New GarneTo.Utilitare.DataGridViewExport
        Me.Button1 = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtFiltru = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.cmbDataTables = New System.Windows.Forms.ComboBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.dgcAfisat = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcDenumire = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgvTabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.dgvColoane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvTabel
        '
        Me.dgvTabel.AutoGenerateColumns = False
        Me.dgvTabel.DataSource = Me.DataView1
        Me.dgvTabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvTabel.Location = New System.Drawing.Point(0, 0)
        Me.dgvTabel.Name = "dgvTabel"
        Me.dgvTabel.Size = New System.Drawing.Size(772, 507)
        Me.dgvTabel.TabIndex = 0
        Me.dgvTabel.Tag = "11111111111"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.SplitContainer1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 80)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(959, 507)
        Me.Panel1.TabIndex = 1
        '
        'dgvColoane
        '
        Me.dgvColoane.AllowUserToAddRows = False
        Me.dgvColoane.AllowUserToDeleteRows = False
        Me.dgvColoane.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvColoane.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcAfisat, Me.dgcDenumire})
        Me.dgvColoane.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvColoane.Location = New System.Drawing.Point(0, 67)
        Me.dgvColoane.Name = "dgvColoane"
        Me.dgvColoane.ReadOnly = True
        Me.dgvColoane.Size = New System.Drawing.Size(183, 440)
        Me.dgvColoane.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(8, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Afiseaza"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtFiltru)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.cmbDataTables)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(959, 80)
        Me.Panel2.TabIndex = 4
        '
        'txtFiltru
        '
        Me.txtFiltru.Location = New System.Drawing.Point(96, 48)
        Me.txtFiltru.Name = "txtFiltru"
        Me.txtFiltru.Size = New System.Drawing.Size(416, 20)
        Me.txtFiltru.TabIndex = 6
        Me.txtFiltru.Text = "txtFiltru"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(8, 48)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Filtreaza"
        '
        'cmbDataTables
        '
        Me.cmbDataTables.Location = New System.Drawing.Point(96, 8)
        Me.cmbDataTables.Name = "cmbDataTables"
        Me.cmbDataTables.Size = New System.Drawing.Size(416, 21)
        Me.cmbDataTables.Sorted = True
        Me.cmbDataTables.TabIndex = 4
        Me.cmbDataTables.Text = "ComboBox1"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvColoane)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgvTabel)
        Me.SplitContainer1.Size = New System.Drawing.Size(959, 507)
        Me.SplitContainer1.SplitterDistance = 183
        Me.SplitContainer1.TabIndex = 7
        '
        'dgcAfisat
        '
        Me.dgcAfisat.HeaderText = "Afis"
        Me.dgcAfisat.Name = "dgcAfisat"
        Me.dgcAfisat.ReadOnly = True
        Me.dgcAfisat.Width = 30
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(3, 6)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "GetColoane"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(84, 6)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "SetVizibil"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Button6)
        Me.Panel3.Controls.Add(Me.Button5)
        Me.Panel3.Controls.Add(Me.Button3)
        Me.Panel3.Controls.Add(Me.Button4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(183, 67)
        Me.Panel3.TabIndex = 1
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(3, 38)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 2
        Me.Button5.Text = "Ckeck all"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(84, 38)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 23)
        Me.Button6.TabIndex = 3
        Me.Button6.Text = "Uncheck all"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.HeaderText = "Denumire"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'dgcDenumire
        '
        Me.dgcDenumire.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgcDenumire.HeaderText = "Denumire"
        Me.dgcDenumire.Name = "dgcDenumire"
        Me.dgcDenumire.ReadOnly = True
        '
        'frmShowTb
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(959, 587)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "frmShowTb"
        Me.Text = "afisare_corp_deviz"
        CType(Me.dgvTabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgvColoane, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvTabel As DataGridViewExport
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmbDataTables As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents DataView1 As System.Data.DataView
    Friend WithEvents txtFiltru As System.Windows.Forms.TextBox
    Friend WithEvents dgvColoane As DataGridViewExport
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents dgcAfisat As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgcDenumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
