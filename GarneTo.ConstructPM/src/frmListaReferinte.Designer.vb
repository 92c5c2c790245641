<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListaReferinte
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
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.dgvReferinte = New GarneTo.Utilitare.DataGridViewExport()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnSelecteaza = New System.Windows.Forms.ToolStripButton()
        Me.btnSterge = New System.Windows.Forms.ToolStripButton()
        Me.dtcDenumire = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtcData = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtcSelectata = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        CType(Me.dgvReferinte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.dgvReferinte)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(354, 364)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(354, 389)
        Me.ToolStripContainer1.TabIndex = 0
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ToolStrip1)
        Me.ToolStripContainer1.TopToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'dgvReferinte
        '
        Me.dgvReferinte.AllowUserToAddRows = False
        Me.dgvReferinte.AllowUserToDeleteRows = False
        Me.dgvReferinte.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvReferinte.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dtcDenumire, Me.dtcData, Me.dtcSelectata})
        Me.dgvReferinte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvReferinte.Location = New System.Drawing.Point(0, 0)
        Me.dgvReferinte.Name = "dgvReferinte"
        Me.dgvReferinte.Size = New System.Drawing.Size(354, 364)
        Me.dgvReferinte.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSelecteaza, Me.btnSterge})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(150, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'btnSelecteaza
        '
        Me.btnSelecteaza.Image = My.Resources.Resources.Checkbox
        Me.btnSelecteaza.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSelecteaza.Name = "btnSelecteaza"
        Me.btnSelecteaza.Size = New System.Drawing.Size(79, 22)
        Me.btnSelecteaza.Text = "Selecteaza"
        '
        'btnSterge
        '
        Me.btnSterge.Image = My.Resources.Resources.emblem_unreadable
        Me.btnSterge.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSterge.Name = "btnSterge"
        Me.btnSterge.Size = New System.Drawing.Size(59, 22)
        Me.btnSterge.Text = "Sterge"
        '
        'dtcDenumire
        '
        Me.dtcDenumire.HeaderText = "Denumire"
        Me.dtcDenumire.Name = "dtcDenumire"
        Me.dtcDenumire.Width = 150
        '
        'dtcData
        '
        Me.dtcData.HeaderText = "Data, ora"
        Me.dtcData.Name = "dtcData"
        Me.dtcData.ReadOnly = True
        '
        'dtcSelectata
        '
        Me.dtcSelectata.HeaderText = "Selectata"
        Me.dtcSelectata.Name = "dtcSelectata"
        Me.dtcSelectata.ReadOnly = True
        Me.dtcSelectata.Width = 50
        '
        'frmListaReferinte
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(354, 389)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmListaReferinte"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Lista puncte de referinta"
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        CType(Me.dgvReferinte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnSelecteaza As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSterge As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgvReferinte As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents dtcDenumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtcData As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtcSelectata As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
