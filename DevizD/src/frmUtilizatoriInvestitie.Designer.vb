<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUtilizatoriInvestitie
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUtilizatoriInvestitie))
        Me.lblAutor = New System.Windows.Forms.Label()
        Me.cmbAutor = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblAdaugati = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbAdaugare = New System.Windows.Forms.ToolStripButton()
        Me.tsbEliminare = New System.Windows.Forms.ToolStripButton()
        Me.lblNeadaugati = New System.Windows.Forms.Label()
        Me.dgvNeadaugati = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgcolImagineNeadaugati = New System.Windows.Forms.DataGridViewImageColumn()
        Me.dgcolNumeNeadaugati = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvAdaugati = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgcolImagineAdaugati = New System.Windows.Forms.DataGridViewImageColumn()
        Me.dgcolNumeAdaugati = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.panAutor = New System.Windows.Forms.Panel()
        Me.lblDenumireInvestitie = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnUtilizatori = New System.Windows.Forms.Button()
        Me.lblDoarInCitire = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.dgvNeadaugati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvAdaugati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panAutor.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblAutor
        '
        Me.lblAutor.AutoSize = True
        Me.lblAutor.Location = New System.Drawing.Point(3, 8)
        Me.lblAutor.Name = "lblAutor"
        Me.lblAutor.Size = New System.Drawing.Size(32, 13)
        Me.lblAutor.TabIndex = 0
        Me.lblAutor.Text = "Autor"
        '
        'cmbAutor
        '
        Me.cmbAutor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAutor.FormattingEnabled = True
        Me.cmbAutor.Location = New System.Drawing.Point(41, 5)
        Me.cmbAutor.Name = "cmbAutor"
        Me.cmbAutor.Size = New System.Drawing.Size(178, 21)
        Me.cmbAutor.TabIndex = 1
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblAdaugati, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.ToolStrip1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblNeadaugati, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.dgvNeadaugati, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.dgvAdaugati, 0, 4)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 85)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.85424!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 49.14576!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(431, 357)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'lblAdaugati
        '
        Me.lblAdaugati.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAdaugati.AutoSize = True
        Me.lblAdaugati.Location = New System.Drawing.Point(3, 196)
        Me.lblAdaugati.Name = "lblAdaugati"
        Me.lblAdaugati.Size = New System.Drawing.Size(49, 13)
        Me.lblAdaugati.TabIndex = 6
        Me.lblAdaugati.Text = "Adaugati"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAdaugare, Me.tsbEliminare})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 168)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(431, 25)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbAdaugare
        '
        Me.tsbAdaugare.BackgroundImage = My.Resources.Resources.Editare_Move_DOWN
        Me.tsbAdaugare.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tsbAdaugare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAdaugare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAdaugare.Name = "tsbAdaugare"
        Me.tsbAdaugare.Size = New System.Drawing.Size(23, 22)
        Me.tsbAdaugare.Text = "Adaugare"
        '
        'tsbEliminare
        '
        Me.tsbEliminare.BackgroundImage = My.Resources.Resources.Editare_Move_UP
        Me.tsbEliminare.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tsbEliminare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbEliminare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEliminare.Name = "tsbEliminare"
        Me.tsbEliminare.Size = New System.Drawing.Size(23, 22)
        Me.tsbEliminare.Text = "Eliminare"
        '
        'lblNeadaugati
        '
        Me.lblNeadaugati.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblNeadaugati.AutoSize = True
        Me.lblNeadaugati.Location = New System.Drawing.Point(3, 3)
        Me.lblNeadaugati.Name = "lblNeadaugati"
        Me.lblNeadaugati.Size = New System.Drawing.Size(62, 13)
        Me.lblNeadaugati.TabIndex = 5
        Me.lblNeadaugati.Text = "Neadaugati"
        '
        'dgvNeadaugati
        '
        Me.dgvNeadaugati.AfiseazaButonExport = False
        Me.dgvNeadaugati.AfiseazaButonExportPermanent = False
        Me.dgvNeadaugati.AllowUserToAddRows = False
        Me.dgvNeadaugati.AllowUserToDeleteRows = False
        Me.dgvNeadaugati.AllowUserToResizeRows = False
        Me.dgvNeadaugati.AutoGenerateColumns = False
        Me.dgvNeadaugati.AutoGerenareColoane = False
        Me.dgvNeadaugati.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvNeadaugati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvNeadaugati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolImagineNeadaugati, Me.dgcolNumeNeadaugati})
        Me.dgvNeadaugati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvNeadaugati.GridColor = System.Drawing.SystemColors.Window
        Me.dgvNeadaugati.Location = New System.Drawing.Point(3, 23)
        Me.dgvNeadaugati.Name = "dgvNeadaugati"
        Me.dgvNeadaugati.PermiteEditareaMultipla = False
        Me.dgvNeadaugati.ReadOnly = True
        Me.dgvNeadaugati.RowHeadersVisible = False
        Me.dgvNeadaugati.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvNeadaugati.Size = New System.Drawing.Size(425, 142)
        Me.dgvNeadaugati.TabIndex = 7
        '
        'dgcolImagineNeadaugati
        '
        Me.dgcolImagineNeadaugati.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.dgcolImagineNeadaugati.DataPropertyName = "Imagine"
        Me.dgcolImagineNeadaugati.HeaderText = ""
        Me.dgcolImagineNeadaugati.Name = "dgcolImagineNeadaugati"
        Me.dgcolImagineNeadaugati.ReadOnly = True
        Me.dgcolImagineNeadaugati.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcolImagineNeadaugati.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dgcolImagineNeadaugati.Width = 19
        '
        'dgcolNumeNeadaugati
        '
        Me.dgcolNumeNeadaugati.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgcolNumeNeadaugati.DataPropertyName = "Nume"
        Me.dgcolNumeNeadaugati.HeaderText = "Nume"
        Me.dgcolNumeNeadaugati.Name = "dgcolNumeNeadaugati"
        Me.dgcolNumeNeadaugati.ReadOnly = True
        '
        'dgvAdaugati
        '
        Me.dgvAdaugati.AfiseazaButonExport = False
        Me.dgvAdaugati.AfiseazaButonExportPermanent = False
        Me.dgvAdaugati.AllowUserToAddRows = False
        Me.dgvAdaugati.AllowUserToDeleteRows = False
        Me.dgvAdaugati.AllowUserToResizeRows = False
        Me.dgvAdaugati.AutoGenerateColumns = False
        Me.dgvAdaugati.AutoGerenareColoane = False
        Me.dgvAdaugati.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvAdaugati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAdaugati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolImagineAdaugati, Me.dgcolNumeAdaugati})
        Me.dgvAdaugati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvAdaugati.GridColor = System.Drawing.SystemColors.Window
        Me.dgvAdaugati.Location = New System.Drawing.Point(3, 216)
        Me.dgvAdaugati.Name = "dgvAdaugati"
        Me.dgvAdaugati.PermiteEditareaMultipla = False
        Me.dgvAdaugati.ReadOnly = True
        Me.dgvAdaugati.RowHeadersVisible = False
        Me.dgvAdaugati.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAdaugati.Size = New System.Drawing.Size(425, 138)
        Me.dgvAdaugati.TabIndex = 8
        '
        'dgcolImagineAdaugati
        '
        Me.dgcolImagineAdaugati.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.dgcolImagineAdaugati.DataPropertyName = "Imagine"
        Me.dgcolImagineAdaugati.HeaderText = ""
        Me.dgcolImagineAdaugati.Name = "dgcolImagineAdaugati"
        Me.dgcolImagineAdaugati.ReadOnly = True
        Me.dgcolImagineAdaugati.Width = 5
        '
        'dgcolNumeAdaugati
        '
        Me.dgcolNumeAdaugati.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgcolNumeAdaugati.DataPropertyName = "Nume"
        Me.dgcolNumeAdaugati.HeaderText = "Nume"
        Me.dgcolNumeAdaugati.Name = "dgcolNumeAdaugati"
        Me.dgcolNumeAdaugati.ReadOnly = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(272, 452)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(368, 452)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'panAutor
        '
        Me.panAutor.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.panAutor.Controls.Add(Me.lblAutor)
        Me.panAutor.Controls.Add(Me.cmbAutor)
        Me.panAutor.Location = New System.Drawing.Point(108, 47)
        Me.panAutor.Name = "panAutor"
        Me.panAutor.Size = New System.Drawing.Size(230, 32)
        Me.panAutor.TabIndex = 7
        '
        'lblDenumireInvestitie
        '
        Me.lblDenumireInvestitie.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDenumireInvestitie.Location = New System.Drawing.Point(12, 10)
        Me.lblDenumireInvestitie.Name = "lblDenumireInvestitie"
        Me.lblDenumireInvestitie.Size = New System.Drawing.Size(431, 34)
        Me.lblDenumireInvestitie.TabIndex = 8
        Me.lblDenumireInvestitie.Text = "Denumire investitie"
        Me.lblDenumireInvestitie.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Diverse_User.jpg")
        Me.ImageList1.Images.SetKeyName(1, "Diverse_Group.jpg")
        '
        'btnUtilizatori
        '
        Me.btnUtilizatori.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnUtilizatori.Location = New System.Drawing.Point(12, 452)
        Me.btnUtilizatori.Name = "btnUtilizatori"
        Me.btnUtilizatori.Size = New System.Drawing.Size(75, 23)
        Me.btnUtilizatori.TabIndex = 9
        Me.btnUtilizatori.Text = "Utilizatori"
        Me.btnUtilizatori.UseVisualStyleBackColor = True
        '
        'lblDoarInCitire
        '
        Me.lblDoarInCitire.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDoarInCitire.AutoSize = True
        Me.lblDoarInCitire.ForeColor = System.Drawing.Color.Red
        Me.lblDoarInCitire.Location = New System.Drawing.Point(200, 457)
        Me.lblDoarInCitire.Name = "lblDoarInCitire"
        Me.lblDoarInCitire.Size = New System.Drawing.Size(66, 13)
        Me.lblDoarInCitire.TabIndex = 10
        Me.lblDoarInCitire.Text = "Doar in citire"
        '
        'frmUtilizatoriInvestitie
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(455, 487)
        Me.Controls.Add(Me.lblDoarInCitire)
        Me.Controls.Add(Me.btnUtilizatori)
        Me.Controls.Add(Me.lblDenumireInvestitie)
        Me.Controls.Add(Me.panAutor)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "frmUtilizatoriInvestitie"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Utilizatori investitie"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.dgvNeadaugati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvAdaugati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panAutor.ResumeLayout(False)
        Me.panAutor.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblAutor As System.Windows.Forms.Label
    Friend WithEvents cmbAutor As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents panAutor As System.Windows.Forms.Panel
    Friend WithEvents lblAdaugati As System.Windows.Forms.Label
    Friend WithEvents lblNeadaugati As System.Windows.Forms.Label
    Friend WithEvents tsbAdaugare As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbEliminare As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblDenumireInvestitie As System.Windows.Forms.Label
    Friend WithEvents dgvNeadaugati As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents dgvAdaugati As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents dgcolImagineNeadaugati As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents dgcolNumeNeadaugati As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolImagineAdaugati As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents dgcolNumeAdaugati As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnUtilizatori As System.Windows.Forms.Button
    Friend WithEvents lblDoarInCitire As System.Windows.Forms.Label
End Class
