<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUtilizareResurse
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblSimbol = New System.Windows.Forms.Label()
        Me.lblDenumire = New System.Windows.Forms.Label()
        Me.lblUM = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnInapoi = New System.Windows.Forms.Button()
        Me.btnInainte = New System.Windows.Forms.Button()
        Me.cbIntotdeaunaDeasupra = New System.Windows.Forms.CheckBox()
        Me.cmsUtilizare = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiUtilizare = New System.Windows.Forms.ToolStripMenuItem()
        Me.dgvUtilizare = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgcolCategorie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolPozitie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolSimbol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolDenumire = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolUM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolCantitate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.cmsUtilizare.SuspendLayout()
        CType(Me.dgvUtilizare, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblSimbol
        '
        Me.lblSimbol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSimbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSimbol.Location = New System.Drawing.Point(3, 0)
        Me.lblSimbol.Name = "lblSimbol"
        Me.lblSimbol.Size = New System.Drawing.Size(122, 65)
        Me.lblSimbol.TabIndex = 0
        Me.lblSimbol.Text = "Simbol"
        Me.lblSimbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDenumire
        '
        Me.lblDenumire.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDenumire.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDenumire.Location = New System.Drawing.Point(131, 0)
        Me.lblDenumire.Name = "lblDenumire"
        Me.lblDenumire.Size = New System.Drawing.Size(412, 65)
        Me.lblDenumire.TabIndex = 1
        Me.lblDenumire.Text = "Denumire"
        Me.lblDenumire.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUM
        '
        Me.lblUM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUM.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUM.Location = New System.Drawing.Point(549, 0)
        Me.lblUM.Name = "lblUM"
        Me.lblUM.Size = New System.Drawing.Size(92, 65)
        Me.lblUM.TabIndex = 2
        Me.lblUM.Text = "UM"
        Me.lblUM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(581, 538)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Inchidere"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblSimbol, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDenumire, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblUM, 2, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 12)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(644, 65)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'btnInapoi
        '
        Me.btnInapoi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInapoi.Location = New System.Drawing.Point(478, 538)
        Me.btnInapoi.Name = "btnInapoi"
        Me.btnInapoi.Size = New System.Drawing.Size(25, 23)
        Me.btnInapoi.TabIndex = 6
        Me.btnInapoi.Text = "<"
        Me.btnInapoi.UseVisualStyleBackColor = True
        '
        'btnInainte
        '
        Me.btnInainte.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInainte.Location = New System.Drawing.Point(509, 538)
        Me.btnInainte.Name = "btnInainte"
        Me.btnInainte.Size = New System.Drawing.Size(25, 23)
        Me.btnInainte.TabIndex = 7
        Me.btnInainte.Text = ">"
        Me.btnInainte.UseVisualStyleBackColor = True
        '
        'cbIntotdeaunaDeasupra
        '
        Me.cbIntotdeaunaDeasupra.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbIntotdeaunaDeasupra.AutoSize = True
        Me.cbIntotdeaunaDeasupra.Checked = True
        Me.cbIntotdeaunaDeasupra.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbIntotdeaunaDeasupra.Location = New System.Drawing.Point(13, 543)
        Me.cbIntotdeaunaDeasupra.Name = "cbIntotdeaunaDeasupra"
        Me.cbIntotdeaunaDeasupra.Size = New System.Drawing.Size(130, 17)
        Me.cbIntotdeaunaDeasupra.TabIndex = 8
        Me.cbIntotdeaunaDeasupra.Text = "Intotdeauna deasupra"
        Me.cbIntotdeaunaDeasupra.UseVisualStyleBackColor = True
        '
        'cmsUtilizare
        '
        Me.cmsUtilizare.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiUtilizare})
        Me.cmsUtilizare.Name = "cmsUtilizare"
        Me.cmsUtilizare.Size = New System.Drawing.Size(117, 26)
        '
        'tsmiUtilizare
        '
        Me.tsmiUtilizare.Name = "tsmiUtilizare"
        Me.tsmiUtilizare.Size = New System.Drawing.Size(116, 22)
        Me.tsmiUtilizare.Text = "Utilizare"
        '
        'dgvUtilizare
        '
        Me.dgvUtilizare.AfiseazaButonExport = False
        Me.dgvUtilizare.AfiseazaButonExportPermanent = False
        Me.dgvUtilizare.AllowUserToAddRows = False
        Me.dgvUtilizare.AllowUserToDeleteRows = False
        Me.dgvUtilizare.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvUtilizare.AutoGenerateColumns = False
        Me.dgvUtilizare.AutoGerenareColoane = False
        Me.dgvUtilizare.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvUtilizare.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolCategorie, Me.dgcolPozitie, Me.dgcolSimbol, Me.dgcolDenumire, Me.dgcolUM, Me.dgcolCantitate})
        Me.dgvUtilizare.ContextMenuStrip = Me.cmsUtilizare
        Me.dgvUtilizare.Location = New System.Drawing.Point(12, 83)
        Me.dgvUtilizare.Name = "dgvUtilizare"
        Me.dgvUtilizare.ReadOnly = True
        Me.dgvUtilizare.RowHeadersWidth = 20
        Me.dgvUtilizare.Size = New System.Drawing.Size(644, 449)
        Me.dgvUtilizare.TabIndex = 3
        '
        'dgcolCategorie
        '
        Me.dgcolCategorie.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.dgcolCategorie.DataPropertyName = "Categorie"
        Me.dgcolCategorie.HeaderText = "Categorie"
        Me.dgcolCategorie.Name = "dgcolCategorie"
        Me.dgcolCategorie.ReadOnly = True
        Me.dgcolCategorie.Width = 77
        '
        'dgcolPozitie
        '
        Me.dgcolPozitie.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.dgcolPozitie.DataPropertyName = "Pozitie"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgcolPozitie.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgcolPozitie.HeaderText = "Pozitie"
        Me.dgcolPozitie.Name = "dgcolPozitie"
        Me.dgcolPozitie.ReadOnly = True
        Me.dgcolPozitie.Width = 63
        '
        'dgcolSimbol
        '
        Me.dgcolSimbol.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.dgcolSimbol.DataPropertyName = "Simbol"
        Me.dgcolSimbol.HeaderText = "Simbol"
        Me.dgcolSimbol.Name = "dgcolSimbol"
        Me.dgcolSimbol.ReadOnly = True
        Me.dgcolSimbol.Width = 63
        '
        'dgcolDenumire
        '
        Me.dgcolDenumire.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgcolDenumire.DataPropertyName = "Denumire"
        Me.dgcolDenumire.HeaderText = "Denumire"
        Me.dgcolDenumire.Name = "dgcolDenumire"
        Me.dgcolDenumire.ReadOnly = True
        '
        'dgcolUM
        '
        Me.dgcolUM.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.dgcolUM.DataPropertyName = "UM"
        Me.dgcolUM.HeaderText = "UM"
        Me.dgcolUM.Name = "dgcolUM"
        Me.dgcolUM.ReadOnly = True
        Me.dgcolUM.Width = 49
        '
        'dgcolCantitate
        '
        Me.dgcolCantitate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.dgcolCantitate.DataPropertyName = "Cantitate"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgcolCantitate.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgcolCantitate.HeaderText = "Consum"
        Me.dgcolCantitate.Name = "dgcolCantitate"
        Me.dgcolCantitate.ReadOnly = True
        Me.dgcolCantitate.Width = 70
        '
        'frmUtilizareResurse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(668, 573)
        Me.Controls.Add(Me.cbIntotdeaunaDeasupra)
        Me.Controls.Add(Me.btnInainte)
        Me.Controls.Add(Me.btnInapoi)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.dgvUtilizare)
        Me.Name = "frmUtilizareResurse"
        Me.Text = "Utilizare resurse"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.cmsUtilizare.ResumeLayout(False)
        CType(Me.dgvUtilizare, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSimbol As System.Windows.Forms.Label
    Friend WithEvents lblDenumire As System.Windows.Forms.Label
    Friend WithEvents lblUM As System.Windows.Forms.Label
    Private WithEvents dgvUtilizare As GarneTo.Utilitare.DataGridViewExport
    Private WithEvents btnCancel As System.Windows.Forms.Button
    Private WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents btnInapoi As System.Windows.Forms.Button
    Private WithEvents btnInainte As System.Windows.Forms.Button
    Friend WithEvents cbIntotdeaunaDeasupra As System.Windows.Forms.CheckBox
    Friend WithEvents cmsUtilizare As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiUtilizare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgcolCategorie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolPozitie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolSimbol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolDenumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolUM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolCantitate As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
