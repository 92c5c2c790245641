<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreareLoginSQL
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
        Me.cmsUseriSQL = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AdaugareUtilizatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditareParolaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StergereUtilizatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataView1 = New System.Data.DataView()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.dgvcolTipParola = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvcolNume = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvUseriSQL = New GarneTo.Utilitare.DataGridViewExport()
        Me.cmsUseriSQL.SuspendLayout()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvUseriSQL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmsUseriSQL
        '
        Me.cmsUseriSQL.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdaugareUtilizatorToolStripMenuItem, Me.EditareParolaToolStripMenuItem, Me.StergereUtilizatorToolStripMenuItem})
        Me.cmsUseriSQL.Name = "cmsUseriSQL"
        Me.cmsUseriSQL.Size = New System.Drawing.Size(175, 70)
        '
        'AdaugareUtilizatorToolStripMenuItem
        '
        Me.AdaugareUtilizatorToolStripMenuItem.Name = "AdaugareUtilizatorToolStripMenuItem"
        Me.AdaugareUtilizatorToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.AdaugareUtilizatorToolStripMenuItem.Text = "Adaugare utilizator"
        '
        'EditareParolaToolStripMenuItem
        '
        Me.EditareParolaToolStripMenuItem.Name = "EditareParolaToolStripMenuItem"
        Me.EditareParolaToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.EditareParolaToolStripMenuItem.Text = "Editare parola"
        '
        'StergereUtilizatorToolStripMenuItem
        '
        Me.StergereUtilizatorToolStripMenuItem.Name = "StergereUtilizatorToolStripMenuItem"
        Me.StergereUtilizatorToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.StergereUtilizatorToolStripMenuItem.Text = "Stergere utilizator"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(353, 428)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(72, 23)
        Me.btnCancel.TabIndex = 162
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(273, 428)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(72, 23)
        Me.btnOK.TabIndex = 163
        Me.btnOK.TabStop = False
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PictureBox1.Image = My.Resources.Resources.Diverse_sqlServer_2005
        Me.PictureBox1.Location = New System.Drawing.Point(15, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(410, 70)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 160
        Me.PictureBox1.TabStop = False
        '
        'dgvcolTipParola
        '
        Me.dgvcolTipParola.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgvcolTipParola.DataPropertyName = "TipParola"
        Me.dgvcolTipParola.HeaderText = "Parola"
        Me.dgvcolTipParola.Name = "dgvcolTipParola"
        Me.dgvcolTipParola.ReadOnly = True
        '
        'dgvcolNume
        '
        Me.dgvcolNume.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgvcolNume.DataPropertyName = "NumeUtilizator"
        Me.dgvcolNume.HeaderText = "Nume"
        Me.dgvcolNume.Name = "dgvcolNume"
        Me.dgvcolNume.ReadOnly = True
        '
        'dgvUseriSQL
        '
        Me.dgvUseriSQL.AfiseazaButonExport = False
        Me.dgvUseriSQL.AfiseazaButonExportPermanent = False
        Me.dgvUseriSQL.AllowUserToAddRows = False
        Me.dgvUseriSQL.AllowUserToDeleteRows = False
        Me.dgvUseriSQL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvUseriSQL.AutoGenerateColumns = False
        Me.dgvUseriSQL.AutoGerenareColoane = False
        Me.dgvUseriSQL.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvUseriSQL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvUseriSQL.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvcolNume, Me.dgvcolTipParola})
        Me.dgvUseriSQL.ContextMenuStrip = Me.cmsUseriSQL
        Me.dgvUseriSQL.Location = New System.Drawing.Point(15, 88)
        Me.dgvUseriSQL.Name = "dgvUseriSQL"
        Me.dgvUseriSQL.PermiteEditareaMultipla = False
        Me.dgvUseriSQL.ReadOnly = True
        Me.dgvUseriSQL.Size = New System.Drawing.Size(410, 334)
        Me.dgvUseriSQL.TabIndex = 161
        '
        'frmCreareLoginSQL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(441, 463)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.dgvUseriSQL)
        Me.Controls.Add(Me.PictureBox1)
        Me.MinimumSize = New System.Drawing.Size(457, 501)
        Me.Name = "frmCreareLoginSQL"
        Me.Text = "Creare utilizator SQL"
        Me.cmsUseriSQL.ResumeLayout(False)
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvUseriSQL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cmsUseriSQL As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AdaugareUtilizatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditareParolaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StergereUtilizatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataView1 As System.Data.DataView
    Friend WithEvents dgvcolTipParola As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvcolNume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvUseriSQL As GarneTo.Utilitare.DataGridViewExport
End Class
