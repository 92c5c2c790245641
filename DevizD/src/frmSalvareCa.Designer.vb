<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSalvareCa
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
        Me.dgvColectii = New System.Windows.Forms.DataGridView()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.pnlDateCopie = New System.Windows.Forms.Panel()
        Me.txtDenumire = New System.Windows.Forms.TextBox()
        Me.lblDenumire = New System.Windows.Forms.Label()
        Me.txtSimbol = New System.Windows.Forms.TextBox()
        Me.lblSimbol = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolCodStructura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolDenumire = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblColectieDestinatie = New System.Windows.Forms.Label()
        CType(Me.dgvColectii, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.pnlDateCopie.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvColectii
        '
        Me.dgvColectii.AllowUserToAddRows = False
        Me.dgvColectii.AllowUserToDeleteRows = False
        Me.dgvColectii.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvColectii.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvColectii.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolCodStructura, Me.dgcolDenumire})
        Me.dgvColectii.Location = New System.Drawing.Point(0, 20)
        Me.dgvColectii.MultiSelect = False
        Me.dgvColectii.Name = "dgvColectii"
        Me.dgvColectii.ReadOnly = True
        Me.dgvColectii.Size = New System.Drawing.Size(358, 168)
        Me.dgvColectii.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(12, 12)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblColectieDestinatie)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvColectii)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlDateCopie)
        Me.SplitContainer1.Size = New System.Drawing.Size(721, 191)
        Me.SplitContainer1.SplitterDistance = 358
        Me.SplitContainer1.TabIndex = 1
        '
        'pnlDateCopie
        '
        Me.pnlDateCopie.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDateCopie.Controls.Add(Me.txtDenumire)
        Me.pnlDateCopie.Controls.Add(Me.lblDenumire)
        Me.pnlDateCopie.Controls.Add(Me.txtSimbol)
        Me.pnlDateCopie.Controls.Add(Me.lblSimbol)
        Me.pnlDateCopie.Location = New System.Drawing.Point(3, 58)
        Me.pnlDateCopie.Name = "pnlDateCopie"
        Me.pnlDateCopie.Size = New System.Drawing.Size(353, 81)
        Me.pnlDateCopie.TabIndex = 0
        '
        'txtDenumire
        '
        Me.txtDenumire.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDenumire.Location = New System.Drawing.Point(3, 55)
        Me.txtDenumire.Name = "txtDenumire"
        Me.txtDenumire.Size = New System.Drawing.Size(347, 20)
        Me.txtDenumire.TabIndex = 3
        '
        'lblDenumire
        '
        Me.lblDenumire.AutoSize = True
        Me.lblDenumire.Location = New System.Drawing.Point(3, 39)
        Me.lblDenumire.Name = "lblDenumire"
        Me.lblDenumire.Size = New System.Drawing.Size(55, 13)
        Me.lblDenumire.TabIndex = 2
        Me.lblDenumire.Text = "Denumire:"
        '
        'txtSimbol
        '
        Me.txtSimbol.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSimbol.Location = New System.Drawing.Point(3, 16)
        Me.txtSimbol.Name = "txtSimbol"
        Me.txtSimbol.Size = New System.Drawing.Size(347, 20)
        Me.txtSimbol.TabIndex = 1
        '
        'lblSimbol
        '
        Me.lblSimbol.AutoSize = True
        Me.lblSimbol.Location = New System.Drawing.Point(3, 0)
        Me.lblSimbol.Name = "lblSimbol"
        Me.lblSimbol.Size = New System.Drawing.Size(41, 13)
        Me.lblSimbol.TabIndex = 0
        Me.lblSimbol.Text = "Simbol:"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(568, 209)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(658, 209)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "codStructura"
        Me.DataGridViewTextBoxColumn1.HeaderText = "codStructura"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Denumire"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Denumire"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'dgcolCodStructura
        '
        Me.dgcolCodStructura.DataPropertyName = "codStructura"
        Me.dgcolCodStructura.HeaderText = "codStructura"
        Me.dgcolCodStructura.Name = "dgcolCodStructura"
        Me.dgcolCodStructura.ReadOnly = True
        Me.dgcolCodStructura.Visible = False
        '
        'dgcolDenumire
        '
        Me.dgcolDenumire.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgcolDenumire.DataPropertyName = "Denumire"
        Me.dgcolDenumire.HeaderText = "Denumire"
        Me.dgcolDenumire.Name = "dgcolDenumire"
        Me.dgcolDenumire.ReadOnly = True
        '
        'lblColectieDestinatie
        '
        Me.lblColectieDestinatie.AutoSize = True
        Me.lblColectieDestinatie.Location = New System.Drawing.Point(4, 4)
        Me.lblColectieDestinatie.Name = "lblColectieDestinatie"
        Me.lblColectieDestinatie.Size = New System.Drawing.Size(96, 13)
        Me.lblColectieDestinatie.TabIndex = 1
        Me.lblColectieDestinatie.Text = "Colectie destinatie:"
        '
        'frmSalvareCa
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(745, 244)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmSalvareCa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Salvare ca..."
        CType(Me.dgvColectii, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.pnlDateCopie.ResumeLayout(False)
        Me.pnlDateCopie.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvColectii As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents pnlDateCopie As System.Windows.Forms.Panel
    Friend WithEvents txtDenumire As System.Windows.Forms.TextBox
    Friend WithEvents lblDenumire As System.Windows.Forms.Label
    Friend WithEvents txtSimbol As System.Windows.Forms.TextBox
    Friend WithEvents lblSimbol As System.Windows.Forms.Label
    Friend WithEvents dgcolCodStructura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolDenumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblColectieDestinatie As System.Windows.Forms.Label

End Class
