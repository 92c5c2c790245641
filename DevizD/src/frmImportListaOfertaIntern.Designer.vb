<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportListaOfertaIntern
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportListaOfertaIntern))
        Me.BaraStatus = New System.Windows.Forms.StatusStrip
        Me.tssBaraProgres = New System.Windows.Forms.ToolStripProgressBar
        Me.tssProcent = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssRaportareProgres = New System.Windows.Forms.ToolStripStatusLabel
        Me.containerbla = New System.Windows.Forms.SplitContainer
        Me.dgvExcel = New GarneTo.Utilitare.DataGridViewExport
        Me.cmsMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EchivalareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AdaugareCaMaterialNouToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AnuleazaEchivalareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsb1 = New System.Windows.Forms.ToolStrip
        Me.tsbLblExcel = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbCancel = New System.Windows.Forms.ToolStripButton
        Me.tsbOk = New System.Windows.Forms.ToolStripButton
        Me.dgvListaBaza = New GarneTo.Utilitare.DataGridViewExport
        Me.tsb2 = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.separatorul = New System.Windows.Forms.ToolStripSeparator
        Me.tsbBaraProgresIncarcaResurse = New System.Windows.Forms.ToolStripProgressBar
        Me.bgw = New System.ComponentModel.BackgroundWorker
        Me.BaraStatus.SuspendLayout()
        Me.containerbla.Panel1.SuspendLayout()
        Me.containerbla.Panel2.SuspendLayout()
        Me.containerbla.SuspendLayout()
        CType(Me.dgvExcel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsMenu.SuspendLayout()
        Me.tsb1.SuspendLayout()
        CType(Me.dgvListaBaza, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsb2.SuspendLayout()
        Me.SuspendLayout()
        '
        'BaraStatus
        '
        Me.BaraStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssBaraProgres, Me.tssProcent, Me.tssRaportareProgres})
        Me.BaraStatus.Location = New System.Drawing.Point(0, 481)
        Me.BaraStatus.Name = "BaraStatus"
        Me.BaraStatus.Size = New System.Drawing.Size(643, 22)
        Me.BaraStatus.TabIndex = 0
        Me.BaraStatus.Text = "Statut fereastra"
        '
        'tssBaraProgres
        '
        Me.tssBaraProgres.Name = "tssBaraProgres"
        Me.tssBaraProgres.Size = New System.Drawing.Size(300, 16)
        Me.tssBaraProgres.Step = 1
        Me.tssBaraProgres.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.tssBaraProgres.Visible = False
        '
        'tssProcent
        '
        Me.tssProcent.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tssProcent.ForeColor = System.Drawing.Color.RoyalBlue
        Me.tssProcent.Name = "tssProcent"
        Me.tssProcent.Size = New System.Drawing.Size(0, 17)
        '
        'tssRaportareProgres
        '
        Me.tssRaportareProgres.Name = "tssRaportareProgres"
        Me.tssRaportareProgres.Size = New System.Drawing.Size(0, 17)
        '
        'containerbla
        '
        Me.containerbla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.containerbla.Location = New System.Drawing.Point(0, 0)
        Me.containerbla.Name = "containerbla"
        '
        'containerbla.Panel1
        '
        Me.containerbla.Panel1.Controls.Add(Me.dgvExcel)
        Me.containerbla.Panel1.Controls.Add(Me.tsb1)
        '
        'containerbla.Panel2
        '
        Me.containerbla.Panel2.Controls.Add(Me.dgvListaBaza)
        Me.containerbla.Panel2.Controls.Add(Me.tsb2)
        Me.containerbla.Size = New System.Drawing.Size(643, 481)
        Me.containerbla.SplitterDistance = 331
        Me.containerbla.TabIndex = 1
        '
        'dgvExcel
        '
        Me.dgvExcel.AllowUserToAddRows = False
        Me.dgvExcel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvExcel.ContextMenuStrip = Me.cmsMenu
        Me.dgvExcel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvExcel.Location = New System.Drawing.Point(0, 25)
        Me.dgvExcel.Name = "dgvExcel"
        Me.dgvExcel.ShowCellErrors = False
        Me.dgvExcel.ShowRowErrors = False
        Me.dgvExcel.Size = New System.Drawing.Size(331, 456)
        Me.dgvExcel.TabIndex = 1
        '
        'cmsMenu
        '
        Me.cmsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EchivalareToolStripMenuItem, Me.AdaugareCaMaterialNouToolStripMenuItem, Me.AnuleazaEchivalareToolStripMenuItem})
        Me.cmsMenu.Name = "cmsMenu"
        Me.cmsMenu.Size = New System.Drawing.Size(213, 70)
        '
        'EchivalareToolStripMenuItem
        '
        Me.EchivalareToolStripMenuItem.Name = "EchivalareToolStripMenuItem"
        Me.EchivalareToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.EchivalareToolStripMenuItem.Text = "Echivalare"
        '
        'AdaugareCaMaterialNouToolStripMenuItem
        '
        Me.AdaugareCaMaterialNouToolStripMenuItem.Name = "AdaugareCaMaterialNouToolStripMenuItem"
        Me.AdaugareCaMaterialNouToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.AdaugareCaMaterialNouToolStripMenuItem.Text = "Adaugare ca Material Nou"
        '
        'AnuleazaEchivalareToolStripMenuItem
        '
        Me.AnuleazaEchivalareToolStripMenuItem.Name = "AnuleazaEchivalareToolStripMenuItem"
        Me.AnuleazaEchivalareToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.AnuleazaEchivalareToolStripMenuItem.Text = "Anuleaza echivalare"
        '
        'tsb1
        '
        Me.tsb1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsb1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbLblExcel, Me.ToolStripSeparator1, Me.tsbCancel, Me.tsbOk})
        Me.tsb1.Location = New System.Drawing.Point(0, 0)
        Me.tsb1.Name = "tsb1"
        Me.tsb1.Size = New System.Drawing.Size(331, 25)
        Me.tsb1.TabIndex = 0
        Me.tsb1.Text = "ToolStrip1"
        '
        'tsbLblExcel
        '
        Me.tsbLblExcel.Name = "tsbLblExcel"
        Me.tsbLblExcel.Size = New System.Drawing.Size(103, 22)
        Me.tsbLblExcel.Text = "Lista Resurse Excel"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbCancel
        '
        Me.tsbCancel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbCancel.Image = CType(resources.GetObject("tsbCancel.Image"), System.Drawing.Image)
        Me.tsbCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCancel.Margin = New System.Windows.Forms.Padding(1)
        Me.tsbCancel.Name = "tsbCancel"
        Me.tsbCancel.Size = New System.Drawing.Size(47, 23)
        Me.tsbCancel.Text = "&Cancel"
        '
        'tsbOk
        '
        Me.tsbOk.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbOk.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbOk.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tsbOk.Image = CType(resources.GetObject("tsbOk.Image"), System.Drawing.Image)
        Me.tsbOk.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbOk.Margin = New System.Windows.Forms.Padding(1)
        Me.tsbOk.Name = "tsbOk"
        Me.tsbOk.Size = New System.Drawing.Size(27, 23)
        Me.tsbOk.Text = "&Ok"
        '
        'dgvListaBaza
        '
        Me.dgvListaBaza.AllowUserToAddRows = False
        Me.dgvListaBaza.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvListaBaza.ContextMenuStrip = Me.cmsMenu
        Me.dgvListaBaza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvListaBaza.Location = New System.Drawing.Point(0, 25)
        Me.dgvListaBaza.Name = "dgvListaBaza"
        Me.dgvListaBaza.ReadOnly = True
        Me.dgvListaBaza.RowTemplate.ReadOnly = True
        Me.dgvListaBaza.ShowCellErrors = False
        Me.dgvListaBaza.ShowRowErrors = False
        Me.dgvListaBaza.Size = New System.Drawing.Size(308, 456)
        Me.dgvListaBaza.TabIndex = 1
        '
        'tsb2
        '
        Me.tsb2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsb2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.separatorul, Me.tsbBaraProgresIncarcaResurse})
        Me.tsb2.Location = New System.Drawing.Point(0, 0)
        Me.tsb2.Name = "tsb2"
        Me.tsb2.Size = New System.Drawing.Size(308, 25)
        Me.tsb2.TabIndex = 0
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(98, 22)
        Me.ToolStripLabel1.Text = "Lista resurse Baza"
        '
        'separatorul
        '
        Me.separatorul.Name = "separatorul"
        Me.separatorul.Size = New System.Drawing.Size(6, 25)
        Me.separatorul.Visible = False
        '
        'tsbBaraProgresIncarcaResurse
        '
        Me.tsbBaraProgresIncarcaResurse.Name = "tsbBaraProgresIncarcaResurse"
        Me.tsbBaraProgresIncarcaResurse.Size = New System.Drawing.Size(100, 22)
        Me.tsbBaraProgresIncarcaResurse.Step = 1
        Me.tsbBaraProgresIncarcaResurse.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.tsbBaraProgresIncarcaResurse.Visible = False
        '
        'bgw
        '
        Me.bgw.WorkerReportsProgress = True
        Me.bgw.WorkerSupportsCancellation = True
        '
        'frmImportListaOfertaIntern
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(643, 503)
        Me.Controls.Add(Me.containerbla)
        Me.Controls.Add(Me.BaraStatus)
        Me.Name = "frmImportListaOfertaIntern"
        Me.Text = "Import si verificare resurse"
        Me.BaraStatus.ResumeLayout(False)
        Me.BaraStatus.PerformLayout()
        Me.containerbla.Panel1.ResumeLayout(False)
        Me.containerbla.Panel1.PerformLayout()
        Me.containerbla.Panel2.ResumeLayout(False)
        Me.containerbla.Panel2.PerformLayout()
        Me.containerbla.ResumeLayout(False)
        CType(Me.dgvExcel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsMenu.ResumeLayout(False)
        Me.tsb1.ResumeLayout(False)
        Me.tsb1.PerformLayout()
        CType(Me.dgvListaBaza, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsb2.ResumeLayout(False)
        Me.tsb2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BaraStatus As System.Windows.Forms.StatusStrip
    Friend WithEvents tssBaraProgres As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents tssProcent As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssRaportareProgres As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents containerbla As System.Windows.Forms.SplitContainer
    Friend WithEvents tsb1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbLblExcel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsb2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents separatorul As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbBaraProgresIncarcaResurse As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents dgvExcel As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents dgvListaBaza As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents bgw As System.ComponentModel.BackgroundWorker
    Friend WithEvents cmsMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EchivalareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdaugareCaMaterialNouToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbOk As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AnuleazaEchivalareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
