<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdminConturi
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
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Utilizatori")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdminConturi))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.tvUseri = New System.Windows.Forms.TreeView
        Me.cmsUseri = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdaugare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiModificare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiStergere = New System.Windows.Forms.ToolStripMenuItem
        Me.IlTree = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.dgvProprietati = New GarneTo.Utilitare.DataGridViewExport
        Me.panRadioButoane = New System.Windows.Forms.Panel
        Me.rbRestrictii = New System.Windows.Forms.RadioButton
        Me.rbDrepturi = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnEditUt = New System.Windows.Forms.Button
        Me.btnModifica = New System.Windows.Forms.Button
        Me.btnSterge = New System.Windows.Forms.Button
        Me.btnNou = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.cmsUseri.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvProprietati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panRadioButoane.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Location = New System.Drawing.Point(12, 12)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.tvUseri)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.panRadioButoane)
        Me.SplitContainer1.Size = New System.Drawing.Size(613, 359)
        Me.SplitContainer1.SplitterDistance = 179
        Me.SplitContainer1.TabIndex = 0
        '
        'tvUseri
        '
        Me.tvUseri.ContextMenuStrip = Me.cmsUseri
        Me.tvUseri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvUseri.HideSelection = False
        Me.tvUseri.ImageIndex = 0
        Me.tvUseri.ImageList = Me.IlTree
        Me.tvUseri.Location = New System.Drawing.Point(0, 0)
        Me.tvUseri.Name = "tvUseri"
        TreeNode2.Name = "Node0"
        TreeNode2.Text = "Utilizatori"
        Me.tvUseri.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode2})
        Me.tvUseri.SelectedImageIndex = 0
        Me.tvUseri.Size = New System.Drawing.Size(175, 355)
        Me.tvUseri.TabIndex = 0
        '
        'cmsUseri
        '
        Me.cmsUseri.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugare, Me.tsmiModificare, Me.tsmiStergere})
        Me.cmsUseri.Name = "cmsUseri"
        Me.cmsUseri.Size = New System.Drawing.Size(132, 70)
        '
        'tsmiAdaugare
        '
        Me.tsmiAdaugare.Name = "tsmiAdaugare"
        Me.tsmiAdaugare.Size = New System.Drawing.Size(131, 22)
        Me.tsmiAdaugare.Text = "Adaugare"
        '
        'tsmiModificare
        '
        Me.tsmiModificare.Name = "tsmiModificare"
        Me.tsmiModificare.Size = New System.Drawing.Size(131, 22)
        Me.tsmiModificare.Text = "Modificare"
        '
        'tsmiStergere
        '
        Me.tsmiStergere.Name = "tsmiStergere"
        Me.tsmiStergere.Size = New System.Drawing.Size(131, 22)
        Me.tsmiStergere.Text = "Stergere"
        '
        'IlTree
        '
        Me.IlTree.ImageStream = CType(resources.GetObject("IlTree.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IlTree.TransparentColor = System.Drawing.Color.Transparent
        Me.IlTree.Images.SetKeyName(0, "admin.png")
        Me.IlTree.Images.SetKeyName(1, "user.png")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dgvProprietati)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 26)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(426, 329)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'dgvProprietati
        '
        Me.dgvProprietati.AfiseazaButonExport = False
        Me.dgvProprietati.AfiseazaButonExportPermanent = False
        Me.dgvProprietati.AllowUserToAddRows = False
        Me.dgvProprietati.AllowUserToDeleteRows = False
        Me.dgvProprietati.AllowUserToResizeRows = False
        Me.dgvProprietati.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvProprietati.AutoGerenareColoane = True
        Me.dgvProprietati.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvProprietati.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvProprietati.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvProprietati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvProprietati.Location = New System.Drawing.Point(6, 19)
        Me.dgvProprietati.Name = "dgvProprietati"
        Me.dgvProprietati.PermiteEditareaMultipla = False
        Me.dgvProprietati.ReadOnly = True
        Me.dgvProprietati.Size = New System.Drawing.Size(414, 304)
        Me.dgvProprietati.TabIndex = 0
        '
        'panRadioButoane
        '
        Me.panRadioButoane.Controls.Add(Me.rbRestrictii)
        Me.panRadioButoane.Controls.Add(Me.rbDrepturi)
        Me.panRadioButoane.Dock = System.Windows.Forms.DockStyle.Top
        Me.panRadioButoane.Location = New System.Drawing.Point(0, 0)
        Me.panRadioButoane.Name = "panRadioButoane"
        Me.panRadioButoane.Size = New System.Drawing.Size(426, 26)
        Me.panRadioButoane.TabIndex = 1
        '
        'rbRestrictii
        '
        Me.rbRestrictii.AutoSize = True
        Me.rbRestrictii.Checked = True
        Me.rbRestrictii.Location = New System.Drawing.Point(97, 4)
        Me.rbRestrictii.Name = "rbRestrictii"
        Me.rbRestrictii.Size = New System.Drawing.Size(65, 17)
        Me.rbRestrictii.TabIndex = 1
        Me.rbRestrictii.TabStop = True
        Me.rbRestrictii.Text = "Restrictii"
        Me.rbRestrictii.UseVisualStyleBackColor = True
        '
        'rbDrepturi
        '
        Me.rbDrepturi.AutoSize = True
        Me.rbDrepturi.Location = New System.Drawing.Point(4, 4)
        Me.rbDrepturi.Name = "rbDrepturi"
        Me.rbDrepturi.Size = New System.Drawing.Size(62, 17)
        Me.rbDrepturi.TabIndex = 0
        Me.rbDrepturi.Text = "Drepturi"
        Me.rbDrepturi.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.btnEditUt)
        Me.Panel1.Controls.Add(Me.btnModifica)
        Me.Panel1.Controls.Add(Me.btnSterge)
        Me.Panel1.Controls.Add(Me.btnNou)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Location = New System.Drawing.Point(0, 379)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(634, 35)
        Me.Panel1.TabIndex = 1
        '
        'btnEditUt
        '
        Me.btnEditUt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEditUt.Location = New System.Drawing.Point(253, 6)
        Me.btnEditUt.Name = "btnEditUt"
        Me.btnEditUt.Size = New System.Drawing.Size(107, 23)
        Me.btnEditUt.TabIndex = 5
        Me.btnEditUt.Text = "Editare drepturi"
        Me.btnEditUt.UseVisualStyleBackColor = True
        '
        'btnModifica
        '
        Me.btnModifica.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnModifica.Location = New System.Drawing.Point(91, 6)
        Me.btnModifica.Name = "btnModifica"
        Me.btnModifica.Size = New System.Drawing.Size(75, 23)
        Me.btnModifica.TabIndex = 4
        Me.btnModifica.Text = "Modifica"
        Me.btnModifica.UseVisualStyleBackColor = True
        '
        'btnSterge
        '
        Me.btnSterge.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSterge.Location = New System.Drawing.Point(172, 6)
        Me.btnSterge.Name = "btnSterge"
        Me.btnSterge.Size = New System.Drawing.Size(75, 23)
        Me.btnSterge.TabIndex = 3
        Me.btnSterge.Text = "Sterge cont"
        Me.btnSterge.UseVisualStyleBackColor = True
        '
        'btnNou
        '
        Me.btnNou.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNou.Location = New System.Drawing.Point(10, 6)
        Me.btnNou.Name = "btnNou"
        Me.btnNou.Size = New System.Drawing.Size(75, 23)
        Me.btnNou.TabIndex = 2
        Me.btnNou.Text = "Adauga"
        Me.btnNou.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(469, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        Me.btnOK.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(550, 6)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Inchidere"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(5, 374)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(623, 2)
        Me.Label1.TabIndex = 2
        '
        'frmAdminConturi
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(634, 415)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmAdminConturi"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Administrare conturi"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.cmsUseri.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgvProprietati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panRadioButoane.ResumeLayout(False)
        Me.panRadioButoane.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnNou As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSterge As System.Windows.Forms.Button
    Friend WithEvents tvUseri As System.Windows.Forms.TreeView
    Friend WithEvents dgvProprietati As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents btnModifica As System.Windows.Forms.Button
    Friend WithEvents IlTree As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnEditUt As System.Windows.Forms.Button
    Friend WithEvents cmsUseri As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAdaugare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiModificare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiStergere As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents panRadioButoane As System.Windows.Forms.Panel
    Friend WithEvents rbRestrictii As System.Windows.Forms.RadioButton
    Friend WithEvents rbDrepturi As System.Windows.Forms.RadioButton
End Class
