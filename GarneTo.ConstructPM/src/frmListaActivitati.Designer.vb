<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListaActivitati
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
        Me.components = New System.ComponentModel.Container
        Me.DataGridView1 = New GarneTo.Utilitare.DataGridViewExport
        Me.dtcSimbol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dtcDenumire = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dtcDataI = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ctmAdaug = New System.Windows.Forms.ToolStripMenuItem
        Me.ctmSterg = New System.Windows.Forms.ToolStripMenuItem
        Me.ctmAtasez = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.ctmProprietati = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnAdauga = New System.Windows.Forms.ToolStripButton
        Me.btnSterge = New System.Windows.Forms.ToolStripButton
        Me.btnProprietati = New System.Windows.Forms.ToolStripButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnAtasez = New System.Windows.Forms.Button
        Me.btnInchide = New System.Windows.Forms.Button
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dtcSimbol, Me.dtcDenumire, Me.dtcDataI})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView1.GridColor = System.Drawing.SystemColors.AppWorkspace
        Me.DataGridView1.Location = New System.Drawing.Point(10, 33)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(619, 374)
        Me.DataGridView1.TabIndex = 0
        '
        'dtcSimbol
        '
        Me.dtcSimbol.FillWeight = 33.08787!
        Me.dtcSimbol.HeaderText = "Simbol"
        Me.dtcSimbol.Name = "dtcSimbol"
        Me.dtcSimbol.ReadOnly = True
        '
        'dtcDenumire
        '
        Me.dtcDenumire.FillWeight = 175.5416!
        Me.dtcDenumire.HeaderText = "Denumire activitate"
        Me.dtcDenumire.Name = "dtcDenumire"
        Me.dtcDenumire.ReadOnly = True
        '
        'dtcDataI
        '
        Me.dtcDataI.FillWeight = 91.37056!
        Me.dtcDataI.HeaderText = "Data inceput"
        Me.dtcDataI.Name = "dtcDataI"
        Me.dtcDataI.ReadOnly = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ctmAdaug, Me.ctmSterg, Me.ctmAtasez, Me.ToolStripMenuItem1, Me.ctmProprietati})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(165, 98)
        '
        'ctmAdaug
        '
        Me.ctmAdaug.Image = My.Resources.Resources.Add
        Me.ctmAdaug.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ctmAdaug.Name = "ctmAdaug"
        Me.ctmAdaug.Size = New System.Drawing.Size(164, 22)
        Me.ctmAdaug.Text = "Adaug activitate"
        Me.ctmAdaug.Visible = False
        '
        'ctmSterg
        '
        Me.ctmSterg.Image = My.Resources.Resources.Delete
        Me.ctmSterg.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ctmSterg.Name = "ctmSterg"
        Me.ctmSterg.Size = New System.Drawing.Size(164, 22)
        Me.ctmSterg.Text = "Sterg activitate"
        Me.ctmSterg.Visible = False
        '
        'ctmAtasez
        '
        Me.ctmAtasez.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ctmAtasez.Name = "ctmAtasez"
        Me.ctmAtasez.Size = New System.Drawing.Size(164, 22)
        Me.ctmAtasez.Text = "Atasez"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(161, 6)
        '
        'ctmProprietati
        '
        Me.ctmProprietati.Image = My.Resources.Resources.Properties
        Me.ctmProprietati.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ctmProprietati.Name = "ctmProprietati"
        Me.ctmProprietati.Size = New System.Drawing.Size(164, 22)
        Me.ctmProprietati.Text = "Proprietati"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAdauga, Me.btnSterge, Me.btnProprietati})
        Me.ToolStrip1.Location = New System.Drawing.Point(10, 5)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(619, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnAdauga
        '
        Me.btnAdauga.Image = My.Resources.Resources.Add
        Me.btnAdauga.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.btnAdauga.Name = "btnAdauga"
        Me.btnAdauga.Size = New System.Drawing.Size(58, 22)
        Me.btnAdauga.Text = "Adaug"
        Me.btnAdauga.Visible = False
        '
        'btnSterge
        '
        Me.btnSterge.Image = My.Resources.Resources.Delete
        Me.btnSterge.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSterge.Name = "btnSterge"
        Me.btnSterge.Size = New System.Drawing.Size(53, 22)
        Me.btnSterge.Text = "Sterg"
        Me.btnSterge.Visible = False
        '
        'btnProprietati
        '
        Me.btnProprietati.Image = My.Resources.Resources.Properties
        Me.btnProprietati.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnProprietati.Name = "btnProprietati"
        Me.btnProprietati.Size = New System.Drawing.Size(77, 22)
        Me.btnProprietati.Text = "Proprietati"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(7, 415)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(622, 2)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Label1"
        '
        'btnAtasez
        '
        Me.btnAtasez.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAtasez.Location = New System.Drawing.Point(7, 423)
        Me.btnAtasez.Name = "btnAtasez"
        Me.btnAtasez.Size = New System.Drawing.Size(75, 23)
        Me.btnAtasez.TabIndex = 4
        Me.btnAtasez.Text = "Atasez"
        Me.btnAtasez.UseVisualStyleBackColor = True
        '
        'btnInchide
        '
        Me.btnInchide.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInchide.Location = New System.Drawing.Point(554, 423)
        Me.btnInchide.Name = "btnInchide"
        Me.btnInchide.Size = New System.Drawing.Size(75, 23)
        Me.btnInchide.TabIndex = 5
        Me.btnInchide.Text = "Inchide"
        Me.btnInchide.UseVisualStyleBackColor = True
        '
        'frmListaActivitati
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(639, 452)
        Me.Controls.Add(Me.btnInchide)
        Me.Controls.Add(Me.btnAtasez)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.DataGridView1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmListaActivitati"
        Me.Padding = New System.Windows.Forms.Padding(10, 5, 10, 10)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Lista activitati"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnAdauga As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSterge As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnProprietati As System.Windows.Forms.ToolStripButton
    Friend WithEvents ctmAdaug As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctmSterg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctmAtasez As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ctmProprietati As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAtasez As System.Windows.Forms.Button
    Friend WithEvents btnInchide As System.Windows.Forms.Button
    Friend WithEvents dtcSimbol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtcDenumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtcDataI As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
