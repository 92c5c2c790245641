<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIstoricEditariDevize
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIstoricEditariDevize))
        Dim dgcol_Denumire_DefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgcol_Cantitate_DefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgcol_Materiale_DefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgcol_Manopera_DefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgcol_Utilaj_DefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgcol_Transport_DefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.trvSalvari = New GarneTo.DataSourceComponents.dataSourceTreeView()
        Me.DataGridView1 = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgcol_Poz_SF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcol_Simbol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcol_Denumire = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcol_UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcol_Cantitate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcol_Materiale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcol_Manopera = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcol_Utilaj = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcol_Transport = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TimerStart = New System.Windows.Forms.Timer(Me.components)
        Me.cmsSetare = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RevenireLaAceastaSalvareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiStergereAceastaSalvare = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsSetare.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.trvSalvari)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.DataGridView1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1046, 511)
        Me.SplitContainer1.SplitterDistance = 203
        Me.SplitContainer1.TabIndex = 0
        '
        'trvSalvari
        '
        Me.trvSalvari.AfiseazaPozitieConcatenat = False
        Me.trvSalvari.AfiseazaSimbol = False
        Me.trvSalvari.AfiseazaWBS = False
        Me.trvSalvari.AutoCheckFii = False
        Me.trvSalvari.codParinteTop = CType(0, Long)
        Me.trvSalvari.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvSalvari.IncarcareTreeComplet = True
        Me.trvSalvari.Location = New System.Drawing.Point(0, 0)
        Me.trvSalvari.Name = "trvSalvari"
        Me.trvSalvari.NiveluriAscunse = ""
        Me.trvSalvari.OrdonareNoduriInParinte = Nothing
        Me.trvSalvari.PierdeSelectiaLaClick = False
        Me.trvSalvari.SelectedDataSourceNode = Nothing
        Me.trvSalvari.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvSalvari.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvSalvari.SelectedNodeKeepsNodeIcon = False
        Me.trvSalvari.SelectNodeAfterEdit = True
        Me.trvSalvari.SelectNodeOnMouseDown = True
        Me.trvSalvari.Size = New System.Drawing.Size(203, 511)
        Me.trvSalvari.TabIndex = 0
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcol_Poz_SF, Me.dgcol_Simbol, Me.dgcol_Denumire, Me.dgcol_UM, Me.dgcol_Cantitate, Me.dgcol_Materiale, Me.dgcol_Manopera, Me.dgcol_Utilaj, Me.dgcol_Transport})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(839, 511)
        Me.DataGridView1.TabIndex = 0
        '
        'dgcol_Poz_SF
        '
        Me.dgcol_Poz_SF.DataPropertyName = "Poz_SF"
        Me.dgcol_Poz_SF.HeaderText = "Pozitie"
        Me.dgcol_Poz_SF.Name = "dgcol_Poz_SF"
        Me.dgcol_Poz_SF.ReadOnly = True
        Me.dgcol_Poz_SF.Width = 50
        '
        'dgcol_Simbol
        '
        Me.dgcol_Simbol.DataPropertyName = "Simbol"
        Me.dgcol_Simbol.HeaderText = "Simbol"
        Me.dgcol_Simbol.Name = "dgcol_Simbol"
        Me.dgcol_Simbol.ReadOnly = True
        Me.dgcol_Simbol.Width = 75
        '
        'dgcol_Denumire
        '
        Me.dgcol_Denumire.DataPropertyName = "Denumire"
        dgcol_Denumire_DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcol_Denumire.DefaultCellStyle = dgcol_Denumire_DefaultCellStyle
        Me.dgcol_Denumire.HeaderText = "Denumire"
        Me.dgcol_Denumire.Name = "dgcol_Denumire"
        Me.dgcol_Denumire.ReadOnly = True
        Me.dgcol_Denumire.Width = 300
        '
        'dgcol_UM
        '
        Me.dgcol_UM.DataPropertyName = "UM"
        Me.dgcol_UM.HeaderText = "UM"
        Me.dgcol_UM.Name = "dgcol_UM"
        Me.dgcol_UM.ReadOnly = True
        Me.dgcol_UM.Width = 50
        '
        'dgcol_Cantitate
        '
        Me.dgcol_Cantitate.DataPropertyName = "Cantitate"
        dgcol_Cantitate_DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgcol_Cantitate.DefaultCellStyle = dgcol_Cantitate_DefaultCellStyle
        Me.dgcol_Cantitate.HeaderText = "Cantitate"
        Me.dgcol_Cantitate.Name = "dgcol_Cantitate"
        Me.dgcol_Cantitate.ReadOnly = True
        '
        'dgcol_Materiale
        '
        Me.dgcol_Materiale.DataPropertyName = "Materiale"
        dgcol_Materiale_DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgcol_Materiale.DefaultCellStyle = dgcol_Materiale_DefaultCellStyle
        Me.dgcol_Materiale.HeaderText = "Materiale"
        Me.dgcol_Materiale.Name = "dgcol_Materiale"
        Me.dgcol_Materiale.ReadOnly = True
        '
        'dgcol_Manopera
        '
        Me.dgcol_Manopera.DataPropertyName = "Manopera"
        dgcol_Manopera_DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgcol_Manopera.DefaultCellStyle = dgcol_Manopera_DefaultCellStyle
        Me.dgcol_Manopera.HeaderText = "Manopera"
        Me.dgcol_Manopera.Name = "dgcol_Manopera"
        Me.dgcol_Manopera.ReadOnly = True
        '
        'dgcol_Utilaj
        '
        Me.dgcol_Utilaj.DataPropertyName = "Utilaj"
        dgcol_Utilaj_DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgcol_Utilaj.DefaultCellStyle = dgcol_Utilaj_DefaultCellStyle
        Me.dgcol_Utilaj.HeaderText = "Utilaj"
        Me.dgcol_Utilaj.Name = "dgcol_Utilaj"
        Me.dgcol_Utilaj.ReadOnly = True
        '
        'dgcol_Transport
        '
        Me.dgcol_Transport.DataPropertyName = "Transport"
        dgcol_Transport_DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgcol_Transport.DefaultCellStyle = dgcol_Transport_DefaultCellStyle
        Me.dgcol_Transport.HeaderText = "Transport"
        Me.dgcol_Transport.Name = "dgcol_Transport"
        Me.dgcol_Transport.ReadOnly = True
        '
        'TimerStart
        '
        Me.TimerStart.Interval = 20
        '
        'cmsSetare
        '
        Me.cmsSetare.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RevenireLaAceastaSalvareToolStripMenuItem, Me.tsmiStergereAceastaSalvare})
        Me.cmsSetare.Name = "cmsSetare"
        Me.cmsSetare.Size = New System.Drawing.Size(213, 70)
        '
        'RevenireLaAceastaSalvareToolStripMenuItem
        '
        Me.RevenireLaAceastaSalvareToolStripMenuItem.Name = "RevenireLaAceastaSalvareToolStripMenuItem"
        Me.RevenireLaAceastaSalvareToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.RevenireLaAceastaSalvareToolStripMenuItem.Text = "Revenire la aceasta salvare"
        '
        'tsmiStergereAceastaSalvare
        '
        Me.tsmiStergereAceastaSalvare.Name = "tsmiStergereAceastaSalvare"
        Me.tsmiStergereAceastaSalvare.Size = New System.Drawing.Size(212, 22)
        Me.tsmiStergereAceastaSalvare.Text = "Stergere aceasta salvare"
        '
        'frmIstoricEditariDevize
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1046, 511)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmIstoricEditariDevize"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Istoric Editari Devize"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsSetare.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridView1 As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents TimerStart As System.Windows.Forms.Timer
    Friend WithEvents cmsSetare As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RevenireLaAceastaSalvareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents trvSalvari As GarneTo.DataSourceComponents.dataSourceTreeView
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcol_Poz_SF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcol_Simbol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcol_Denumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcol_UM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcol_Cantitate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcol_Materiale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcol_Manopera As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcol_Utilaj As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcol_Transport As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tsmiStergereAceastaSalvare As System.Windows.Forms.ToolStripMenuItem
End Class
