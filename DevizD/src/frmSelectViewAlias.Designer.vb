<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectViewAlias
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.dgvAlias = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgcolAlias = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmsAlias = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AdaugaAliasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModificareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StergereToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.chkAlwaysOnTop = New System.Windows.Forms.CheckBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnAnterior = New System.Windows.Forms.Button()
        Me.lblNumarLinii = New System.Windows.Forms.Label()
        Me.lblNrLiniiAfisate = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblDenumireOriginala = New System.Windows.Forms.Label()
        Me.lblDenumireCurenta = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgvAlias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsAlias.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblDenumireCurenta)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblDenumireOriginala)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvAlias)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkAlwaysOnTop)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnCancel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnOk)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnNext)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnAnterior)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblNumarLinii)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblNrLiniiAfisate)
        Me.SplitContainer1.Size = New System.Drawing.Size(757, 453)
        Me.SplitContainer1.SplitterDistance = 418
        Me.SplitContainer1.TabIndex = 1
        '
        'dgvAlias
        '
        Me.dgvAlias.AllowUserToAddRows = False
        Me.dgvAlias.AllowUserToDeleteRows = False
        Me.dgvAlias.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvAlias.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.dgvAlias.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAlias.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolAlias})
        Me.dgvAlias.ContextMenuStrip = Me.cmsAlias
        Me.dgvAlias.Location = New System.Drawing.Point(0, 52)
        Me.dgvAlias.Name = "dgvAlias"
        Me.dgvAlias.ReadOnly = True
        Me.dgvAlias.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAlias.Size = New System.Drawing.Size(757, 367)
        Me.dgvAlias.StandardTab = True
        Me.dgvAlias.TabIndex = 0
        '
        'dgcolAlias
        '
        Me.dgcolAlias.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgcolAlias.DataPropertyName = "Alias"
        Me.dgcolAlias.HeaderText = "Alias"
        Me.dgcolAlias.Name = "dgcolAlias"
        Me.dgcolAlias.ReadOnly = True
        '
        'cmsAlias
        '
        Me.cmsAlias.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdaugaAliasToolStripMenuItem, Me.ModificareToolStripMenuItem, Me.StergereToolStripMenuItem})
        Me.cmsAlias.Name = "cmsAlias"
        Me.cmsAlias.Size = New System.Drawing.Size(151, 70)
        '
        'AdaugaAliasToolStripMenuItem
        '
        Me.AdaugaAliasToolStripMenuItem.Name = "AdaugaAliasToolStripMenuItem"
        Me.AdaugaAliasToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.AdaugaAliasToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.AdaugaAliasToolStripMenuItem.Text = "Adauga"
        '
        'ModificareToolStripMenuItem
        '
        Me.ModificareToolStripMenuItem.Name = "ModificareToolStripMenuItem"
        Me.ModificareToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.ModificareToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.ModificareToolStripMenuItem.Text = "Modificare"
        '
        'StergereToolStripMenuItem
        '
        Me.StergereToolStripMenuItem.Name = "StergereToolStripMenuItem"
        Me.StergereToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.StergereToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.StergereToolStripMenuItem.Text = "Stergere"
        '
        'chkAlwaysOnTop
        '
        Me.chkAlwaysOnTop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkAlwaysOnTop.AutoSize = True
        Me.chkAlwaysOnTop.Location = New System.Drawing.Point(220, 7)
        Me.chkAlwaysOnTop.Name = "chkAlwaysOnTop"
        Me.chkAlwaysOnTop.Size = New System.Drawing.Size(92, 17)
        Me.chkAlwaysOnTop.TabIndex = 4
        Me.chkAlwaysOnTop.Text = "Always on top"
        Me.chkAlwaysOnTop.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(673, 1)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(592, 1)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "&Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNext.Location = New System.Drawing.Point(49, 3)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(31, 23)
        Me.btnNext.TabIndex = 2
        Me.btnNext.Text = ">"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnAnterior
        '
        Me.btnAnterior.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAnterior.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAnterior.Location = New System.Drawing.Point(12, 3)
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.Size = New System.Drawing.Size(31, 23)
        Me.btnAnterior.TabIndex = 2
        Me.btnAnterior.Text = "<"
        Me.btnAnterior.UseVisualStyleBackColor = True
        '
        'lblNumarLinii
        '
        Me.lblNumarLinii.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNumarLinii.AutoSize = True
        Me.lblNumarLinii.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumarLinii.Location = New System.Drawing.Point(184, 8)
        Me.lblNumarLinii.Name = "lblNumarLinii"
        Me.lblNumarLinii.Size = New System.Drawing.Size(14, 13)
        Me.lblNumarLinii.TabIndex = 1
        Me.lblNumarLinii.Text = "0"
        '
        'lblNrLiniiAfisate
        '
        Me.lblNrLiniiAfisate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNrLiniiAfisate.AutoSize = True
        Me.lblNrLiniiAfisate.Location = New System.Drawing.Point(90, 8)
        Me.lblNrLiniiAfisate.Name = "lblNrLiniiAfisate"
        Me.lblNrLiniiAfisate.Size = New System.Drawing.Size(100, 13)
        Me.lblNrLiniiAfisate.TabIndex = 0
        Me.lblNrLiniiAfisate.Text = "Numar Linii Afisate: "
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Alias"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Alias"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 250
        '
        'lblDenumireOriginala
        '
        Me.lblDenumireOriginala.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDenumireOriginala.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDenumireOriginala.Location = New System.Drawing.Point(109, 6)
        Me.lblDenumireOriginala.Name = "lblDenumireOriginala"
        Me.lblDenumireOriginala.Size = New System.Drawing.Size(645, 20)
        Me.lblDenumireOriginala.TabIndex = 1
        Me.lblDenumireOriginala.Text = "Label1"
        Me.lblDenumireOriginala.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDenumireCurenta
        '
        Me.lblDenumireCurenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDenumireCurenta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDenumireCurenta.Location = New System.Drawing.Point(109, 29)
        Me.lblDenumireCurenta.Name = "lblDenumireCurenta"
        Me.lblDenumireCurenta.Size = New System.Drawing.Size(645, 20)
        Me.lblDenumireCurenta.TabIndex = 2
        Me.lblDenumireCurenta.Text = "Label1"
        Me.lblDenumireCurenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(8, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Denumire originala:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 20)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Denumire curenta:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmSelectViewAlias
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(757, 453)
        Me.Controls.Add(Me.SplitContainer1)
        Me.KeyPreview = True
        Me.Name = "frmSelectViewAlias"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selectare Alias"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgvAlias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsAlias.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lblNumarLinii As System.Windows.Forms.Label
    Friend WithEvents lblNrLiniiAfisate As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnAnterior As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents chkAlwaysOnTop As System.Windows.Forms.CheckBox
    Friend WithEvents dgvAlias As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents cmsAlias As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AdaugaAliasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StergereToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolAlias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ModificareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblDenumireOriginala As System.Windows.Forms.Label
    Friend WithEvents lblDenumireCurenta As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
