<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPictures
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPictures))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AdaugareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StergereToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pboxImagine = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dgvImagini = New GarneTo.Utilitare.DataGridViewExport()
        Me.colCodImagine = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDenumire = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDescriere = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnStergere = New System.Windows.Forms.Button()
        Me.btnModificare = New System.Windows.Forms.Button()
        Me.btnAddPicture = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.ckbSubContractant = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.pboxImagine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.dgvImagini, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdaugareToolStripMenuItem, Me.EditareToolStripMenuItem, Me.StergereToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(133, 70)
        '
        'AdaugareToolStripMenuItem
        '
        Me.AdaugareToolStripMenuItem.Name = "AdaugareToolStripMenuItem"
        Me.AdaugareToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.AdaugareToolStripMenuItem.Text = "Adaugare"
        '
        'EditareToolStripMenuItem
        '
        Me.EditareToolStripMenuItem.Name = "EditareToolStripMenuItem"
        Me.EditareToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.EditareToolStripMenuItem.Text = "Editare"
        '
        'StergereToolStripMenuItem
        '
        Me.StergereToolStripMenuItem.Name = "StergereToolStripMenuItem"
        Me.StergereToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.StergereToolStripMenuItem.Text = "Stergere"
        '
        'pboxImagine
        '
        Me.pboxImagine.BackColor = System.Drawing.Color.Silver
        Me.pboxImagine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pboxImagine.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pboxImagine.Location = New System.Drawing.Point(0, 0)
        Me.pboxImagine.Name = "pboxImagine"
        Me.pboxImagine.Size = New System.Drawing.Size(293, 310)
        Me.pboxImagine.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pboxImagine.TabIndex = 142
        Me.pboxImagine.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.dgvImagini)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(265, 310)
        Me.Panel1.TabIndex = 143
        '
        'dgvImagini
        '
        Me.dgvImagini.AllowUserToAddRows = False
        Me.dgvImagini.AllowUserToDeleteRows = False
        Me.dgvImagini.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvImagini.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvImagini.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCodImagine, Me.colDenumire, Me.colDescriere, Me.colCale})
        Me.dgvImagini.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvImagini.Location = New System.Drawing.Point(0, 0)
        Me.dgvImagini.Name = "dgvImagini"
        Me.dgvImagini.RowHeadersWidth = 25
        Me.dgvImagini.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvImagini.Size = New System.Drawing.Size(265, 273)
        Me.dgvImagini.TabIndex = 2
        '
        'colCodImagine
        '
        Me.colCodImagine.HeaderText = "codImagine"
        Me.colCodImagine.Name = "colCodImagine"
        Me.colCodImagine.Visible = False
        '
        'colDenumire
        '
        Me.colDenumire.HeaderText = "Denumire"
        Me.colDenumire.Name = "colDenumire"
        Me.colDenumire.Width = 200
        '
        'colDescriere
        '
        Me.colDescriere.HeaderText = "Descriere"
        Me.colDescriere.Name = "colDescriere"
        Me.colDescriere.Width = 250
        '
        'colCale
        '
        Me.colCale.HeaderText = "Cale"
        Me.colCale.Name = "colCale"
        Me.colCale.Width = 250
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnStergere)
        Me.Panel3.Controls.Add(Me.btnModificare)
        Me.Panel3.Controls.Add(Me.btnAddPicture)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 272)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(265, 38)
        Me.Panel3.TabIndex = 1
        '
        'btnStergere
        '
        Me.btnStergere.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnStergere.Location = New System.Drawing.Point(183, 7)
        Me.btnStergere.Name = "btnStergere"
        Me.btnStergere.Size = New System.Drawing.Size(75, 23)
        Me.btnStergere.TabIndex = 2
        Me.btnStergere.Text = "Stergere"
        Me.btnStergere.UseVisualStyleBackColor = True
        '
        'btnModificare
        '
        Me.btnModificare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnModificare.Location = New System.Drawing.Point(95, 7)
        Me.btnModificare.Name = "btnModificare"
        Me.btnModificare.Size = New System.Drawing.Size(75, 23)
        Me.btnModificare.TabIndex = 1
        Me.btnModificare.Text = "Modificare"
        Me.btnModificare.UseVisualStyleBackColor = True
        '
        'btnAddPicture
        '
        Me.btnAddPicture.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAddPicture.Location = New System.Drawing.Point(7, 7)
        Me.btnAddPicture.Name = "btnAddPicture"
        Me.btnAddPicture.Size = New System.Drawing.Size(75, 23)
        Me.btnAddPicture.TabIndex = 0
        Me.btnAddPicture.Text = "Adugare"
        Me.btnAddPicture.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pboxImagine)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(275, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(293, 310)
        Me.Panel2.TabIndex = 144
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.Controls.Add(Me.Panel2)
        Me.Panel4.Controls.Add(Me.Splitter1)
        Me.Panel4.Controls.Add(Me.Panel1)
        Me.Panel4.Location = New System.Drawing.Point(12, 101)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(568, 310)
        Me.Panel4.TabIndex = 146
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(265, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(10, 310)
        Me.Splitter1.TabIndex = 0
        Me.Splitter1.TabStop = False
        '
        'ckbSubContractant
        '
        Me.ckbSubContractant.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ckbSubContractant.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ckbSubContractant.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ckbSubContractant.Location = New System.Drawing.Point(12, 9)
        Me.ckbSubContractant.Name = "ckbSubContractant"
        Me.ckbSubContractant.Size = New System.Drawing.Size(568, 80)
        Me.ckbSubContractant.TabIndex = 147
        Me.ckbSubContractant.Text = resources.GetString("ckbSubContractant.Text")
        Me.ckbSubContractant.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmPictures
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 423)
        Me.Controls.Add(Me.ckbSubContractant)
        Me.Controls.Add(Me.Panel4)
        Me.MinimumSize = New System.Drawing.Size(600, 450)
        Me.Name = "frmPictures"
        Me.Text = "Fisiere Externe"
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.pboxImagine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgvImagini, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pboxImagine As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents ckbSubContractant As System.Windows.Forms.Label
    Friend WithEvents btnAddPicture As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AdaugareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StergereToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnStergere As System.Windows.Forms.Button
    Friend WithEvents btnModificare As System.Windows.Forms.Button
    Friend WithEvents EditareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgvImagini As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents colCodImagine As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDenumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDescriere As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCale As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
