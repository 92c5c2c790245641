<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWebBrowser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWebBrowser))
        Me.webGhid = New System.Windows.Forms.WebBrowser
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbtnBack = New System.Windows.Forms.ToolStripButton
        Me.tsbtnNext = New System.Windows.Forms.ToolStripButton
        Me.tsbtnHome = New System.Windows.Forms.ToolStripButton
        Me.tsbtnRefresh = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'webGhid
        '
        Me.webGhid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webGhid.Location = New System.Drawing.Point(0, 38)
        Me.webGhid.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webGhid.Name = "webGhid"
        Me.webGhid.Size = New System.Drawing.Size(592, 435)
        Me.webGhid.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnBack, Me.tsbtnNext, Me.tsbtnHome, Me.tsbtnRefresh})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(592, 38)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbtnBack
        '
        Me.tsbtnBack.Image = My.Resources.Resources.Vizualizare_Pagina_Anterioara
        Me.tsbtnBack.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnBack.Name = "tsbtnBack"
        Me.tsbtnBack.Size = New System.Drawing.Size(36, 35)
        Me.tsbtnBack.Text = "Back"
        Me.tsbtnBack.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnNext
        '
        Me.tsbtnNext.Image = My.Resources.Resources.Vizualizare_Pagina_Urmatoare
        Me.tsbtnNext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnNext.Name = "tsbtnNext"
        Me.tsbtnNext.Size = New System.Drawing.Size(35, 35)
        Me.tsbtnNext.Text = "Next"
        Me.tsbtnNext.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnHome
        '
        Me.tsbtnHome.Image = CType(resources.GetObject("tsbtnHome.Image"), System.Drawing.Image)
        Me.tsbtnHome.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnHome.Name = "tsbtnHome"
        Me.tsbtnHome.Size = New System.Drawing.Size(44, 35)
        Me.tsbtnHome.Text = "Home"
        Me.tsbtnHome.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnRefresh
        '
        Me.tsbtnRefresh.Image = My.Resources.Resources.Vizualizare_Refresh
        Me.tsbtnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnRefresh.Name = "tsbtnRefresh"
        Me.tsbtnRefresh.Size = New System.Drawing.Size(50, 35)
        Me.tsbtnRefresh.Text = "Refresh"
        Me.tsbtnRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'frmWebBrowser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 473)
        Me.Controls.Add(Me.webGhid)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frmWebBrowser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ghid de utilizare"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents webGhid As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbtnBack As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnNext As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnHome As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnRefresh As System.Windows.Forms.ToolStripButton
End Class
