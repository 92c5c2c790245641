<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLista_ConfigurareSeturiColoane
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
        Me.dgvSeturiColoaneStandard = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgc_Standard_Denumire = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnAdauga = New System.Windows.Forms.Button()
        Me.btnElimina = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnMutaJos = New System.Windows.Forms.Button()
        Me.btnMutaSus = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbSeturiColoaneStandard = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnSalvare = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnStergereSet = New System.Windows.Forms.Button()
        Me.btnSetNou = New System.Windows.Forms.Button()
        Me.btnRedenumireSet = New System.Windows.Forms.Button()
        Me.cmbSeturiColoaneUtilizator = New Garneto.CommonControlsSharp.ComboBoxMostenit()
        Me.dgvSeturiColoaneUtilizator = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgc_Utilizator_Denumire = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc_Utilizator_Pozitie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.dvwSeturiColoaneStandard = New System.Data.DataView()
        Me.dvwSeturiColoaneUtilizator = New System.Data.DataView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.XxxxxxxxxxxxxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnCancel = New System.Windows.Forms.Button()
        CType(Me.dgvSeturiColoaneStandard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dgvSeturiColoaneUtilizator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvwSeturiColoaneStandard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvwSeturiColoaneUtilizator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvSeturiColoaneStandard
        '
        Me.dgvSeturiColoaneStandard.AllowUserToAddRows = False
        Me.dgvSeturiColoaneStandard.AllowUserToDeleteRows = False
        Me.dgvSeturiColoaneStandard.AllowUserToResizeColumns = False
        Me.dgvSeturiColoaneStandard.AllowUserToResizeRows = False
        Me.dgvSeturiColoaneStandard.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvSeturiColoaneStandard.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSeturiColoaneStandard.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgc_Standard_Denumire})
        Me.dgvSeturiColoaneStandard.Location = New System.Drawing.Point(6, 52)
        Me.dgvSeturiColoaneStandard.Name = "dgvSeturiColoaneStandard"
        Me.dgvSeturiColoaneStandard.ReadOnly = True
        Me.dgvSeturiColoaneStandard.RowHeadersVisible = False
        Me.dgvSeturiColoaneStandard.Size = New System.Drawing.Size(330, 311)
        Me.dgvSeturiColoaneStandard.TabIndex = 0
        '
        'dgc_Standard_Denumire
        '
        Me.dgc_Standard_Denumire.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgc_Standard_Denumire.DataPropertyName = "Text"
        Me.dgc_Standard_Denumire.HeaderText = "Denumire"
        Me.dgc_Standard_Denumire.Name = "dgc_Standard_Denumire"
        Me.dgc_Standard_Denumire.ReadOnly = True
        Me.dgc_Standard_Denumire.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btnAdauga
        '
        Me.btnAdauga.AutoSize = True
        Me.btnAdauga.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnAdauga.Location = New System.Drawing.Point(7, 10)
        Me.btnAdauga.Name = "btnAdauga"
        Me.btnAdauga.Size = New System.Drawing.Size(54, 36)
        Me.btnAdauga.TabIndex = 2
        Me.btnAdauga.Text = "Adauga" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "> > >"
        Me.btnAdauga.UseVisualStyleBackColor = True
        '
        'btnElimina
        '
        Me.btnElimina.AutoSize = True
        Me.btnElimina.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnElimina.Location = New System.Drawing.Point(9, 54)
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.Size = New System.Drawing.Size(50, 36)
        Me.btnElimina.TabIndex = 3
        Me.btnElimina.Text = "Elimina" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "< < <"
        Me.btnElimina.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Panel1.Controls.Add(Me.btnElimina)
        Me.Panel1.Controls.Add(Me.btnAdauga)
        Me.Panel1.Enabled = False
        Me.Panel1.Location = New System.Drawing.Point(360, 172)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(69, 100)
        Me.Panel1.TabIndex = 4
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(742, 427)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Panel2.Controls.Add(Me.btnMutaJos)
        Me.Panel2.Controls.Add(Me.btnMutaSus)
        Me.Panel2.Enabled = False
        Me.Panel2.Location = New System.Drawing.Point(340, 170)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(35, 56)
        Me.Panel2.TabIndex = 7
        '
        'btnMutaJos
        '
        Me.btnMutaJos.AutoSize = True
        Me.btnMutaJos.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnMutaJos.Location = New System.Drawing.Point(3, 29)
        Me.btnMutaJos.Name = "btnMutaJos"
        Me.btnMutaJos.Size = New System.Drawing.Size(29, 23)
        Me.btnMutaJos.TabIndex = 3
        Me.btnMutaJos.Text = "▼"
        Me.btnMutaJos.UseVisualStyleBackColor = True
        '
        'btnMutaSus
        '
        Me.btnMutaSus.AutoSize = True
        Me.btnMutaSus.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnMutaSus.Location = New System.Drawing.Point(3, 4)
        Me.btnMutaSus.Name = "btnMutaSus"
        Me.btnMutaSus.Size = New System.Drawing.Size(29, 23)
        Me.btnMutaSus.TabIndex = 2
        Me.btnMutaSus.Text = "▲"
        Me.btnMutaSus.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.dgvSeturiColoaneStandard)
        Me.GroupBox1.Controls.Add(Me.cmbSeturiColoaneStandard)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(342, 398)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Coloane posibile"
        '
        'cmbSeturiColoaneStandard
        '
        Me.cmbSeturiColoaneStandard.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeturiColoaneStandard.FormattingEnabled = True
        Me.cmbSeturiColoaneStandard.Location = New System.Drawing.Point(6, 22)
        Me.cmbSeturiColoaneStandard.Name = "cmbSeturiColoaneStandard"
        Me.cmbSeturiColoaneStandard.Size = New System.Drawing.Size(330, 21)
        Me.cmbSeturiColoaneStandard.TabIndex = 10
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.btnSalvare)
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.Controls.Add(Me.cmbSeturiColoaneUtilizator)
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Controls.Add(Me.dgvSeturiColoaneUtilizator)
        Me.GroupBox2.Location = New System.Drawing.Point(435, 23)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(381, 398)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Seturi existente"
        '
        'btnSalvare
        '
        Me.btnSalvare.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalvare.AutoSize = True
        Me.btnSalvare.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnSalvare.Enabled = False
        Me.btnSalvare.Image = My.Resources.Resources.General_Salvare
        Me.btnSalvare.Location = New System.Drawing.Point(340, 22)
        Me.btnSalvare.Name = "btnSalvare"
        Me.btnSalvare.Size = New System.Drawing.Size(38, 38)
        Me.btnSalvare.TabIndex = 11
        Me.btnSalvare.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel3.AutoSize = True
        Me.Panel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel3.Controls.Add(Me.btnStergereSet)
        Me.Panel3.Controls.Add(Me.btnSetNou)
        Me.Panel3.Controls.Add(Me.btnRedenumireSet)
        Me.Panel3.Location = New System.Drawing.Point(52, 367)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(239, 27)
        Me.Panel3.TabIndex = 10
        '
        'btnStergereSet
        '
        Me.btnStergereSet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStergereSet.AutoSize = True
        Me.btnStergereSet.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnStergereSet.Location = New System.Drawing.Point(163, 2)
        Me.btnStergereSet.Name = "btnStergereSet"
        Me.btnStergereSet.Size = New System.Drawing.Size(74, 23)
        Me.btnStergereSet.TabIndex = 8
        Me.btnStergereSet.Text = "Stergere set"
        Me.btnStergereSet.UseVisualStyleBackColor = True
        '
        'btnSetNou
        '
        Me.btnSetNou.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSetNou.AutoSize = True
        Me.btnSetNou.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnSetNou.Location = New System.Drawing.Point(5, 2)
        Me.btnSetNou.Name = "btnSetNou"
        Me.btnSetNou.Size = New System.Drawing.Size(54, 23)
        Me.btnSetNou.TabIndex = 6
        Me.btnSetNou.Text = "Set nou"
        Me.btnSetNou.UseVisualStyleBackColor = True
        '
        'btnRedenumireSet
        '
        Me.btnRedenumireSet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRedenumireSet.AutoSize = True
        Me.btnRedenumireSet.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnRedenumireSet.Location = New System.Drawing.Point(65, 2)
        Me.btnRedenumireSet.Name = "btnRedenumireSet"
        Me.btnRedenumireSet.Size = New System.Drawing.Size(91, 23)
        Me.btnRedenumireSet.TabIndex = 7
        Me.btnRedenumireSet.Text = "Redenumire set"
        Me.btnRedenumireSet.UseVisualStyleBackColor = True
        '
        'cmbSeturiColoaneUtilizator
        '
        Me.cmbSeturiColoaneUtilizator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeturiColoaneUtilizator.FormattingEnabled = True
        Me.cmbSeturiColoaneUtilizator.Location = New System.Drawing.Point(6, 22)
        Me.cmbSeturiColoaneUtilizator.Name = "cmbSeturiColoaneUtilizator"
        Me.cmbSeturiColoaneUtilizator.Size = New System.Drawing.Size(330, 21)
        Me.cmbSeturiColoaneUtilizator.TabIndex = 9
        '
        'dgvSeturiColoaneUtilizator
        '
        Me.dgvSeturiColoaneUtilizator.AllowUserToAddRows = False
        Me.dgvSeturiColoaneUtilizator.AllowUserToDeleteRows = False
        Me.dgvSeturiColoaneUtilizator.AllowUserToResizeColumns = False
        Me.dgvSeturiColoaneUtilizator.AllowUserToResizeRows = False
        Me.dgvSeturiColoaneUtilizator.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvSeturiColoaneUtilizator.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSeturiColoaneUtilizator.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgc_Utilizator_Denumire, Me.dgc_Utilizator_Pozitie})
        Me.dgvSeturiColoaneUtilizator.Location = New System.Drawing.Point(6, 52)
        Me.dgvSeturiColoaneUtilizator.Name = "dgvSeturiColoaneUtilizator"
        Me.dgvSeturiColoaneUtilizator.ReadOnly = True
        Me.dgvSeturiColoaneUtilizator.RowHeadersVisible = False
        Me.dgvSeturiColoaneUtilizator.Size = New System.Drawing.Size(331, 311)
        Me.dgvSeturiColoaneUtilizator.TabIndex = 0
        '
        'dgc_Utilizator_Denumire
        '
        Me.dgc_Utilizator_Denumire.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgc_Utilizator_Denumire.DataPropertyName = "Text"
        Me.dgc_Utilizator_Denumire.HeaderText = "Denumire"
        Me.dgc_Utilizator_Denumire.Name = "dgc_Utilizator_Denumire"
        Me.dgc_Utilizator_Denumire.ReadOnly = True
        Me.dgc_Utilizator_Denumire.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgc_Utilizator_Pozitie
        '
        Me.dgc_Utilizator_Pozitie.DataPropertyName = "PozitieConfigurareUtilizator"
        Me.dgc_Utilizator_Pozitie.HeaderText = "Pozitie"
        Me.dgc_Utilizator_Pozitie.Name = "dgc_Utilizator_Pozitie"
        Me.dgc_Utilizator_Pozitie.ReadOnly = True
        Me.dgc_Utilizator_Pozitie.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.XxxxxxxxxxxxxToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(241, 26)
        '
        'XxxxxxxxxxxxxToolStripMenuItem
        '
        Me.XxxxxxxxxxxxxToolStripMenuItem.Name = "XxxxxxxxxxxxxToolStripMenuItem"
        Me.XxxxxxxxxxxxxToolStripMenuItem.ShortcutKeys = CType((((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
        Me.XxxxxxxxxxxxxToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.XxxxxxxxxxxxxToolStripMenuItem.Text = "xxxxxxxxxxxxx"
        Me.XxxxxxxxxxxxxToolStripMenuItem.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(661, 427)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmConfigurareSeturiColoane
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(829, 462)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Panel1)
        Me.MaximumSize = New System.Drawing.Size(845, 5000)
        Me.MinimumSize = New System.Drawing.Size(845, 500)
        Me.Name = "frmConfigurareSeturiColoane"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seturi de coloane"
        CType(Me.dgvSeturiColoaneStandard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.dgvSeturiColoaneUtilizator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvwSeturiColoaneStandard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvwSeturiColoaneUtilizator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvSeturiColoaneStandard As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents btnAdauga As System.Windows.Forms.Button
    Friend WithEvents btnElimina As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnMutaJos As System.Windows.Forms.Button
    Friend WithEvents btnMutaSus As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents dgvSeturiColoaneUtilizator As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnRedenumireSet As System.Windows.Forms.Button
    Friend WithEvents btnSetNou As System.Windows.Forms.Button
    Friend WithEvents btnStergereSet As System.Windows.Forms.Button
    Friend WithEvents cmbSeturiColoaneUtilizator As Garneto.CommonControlsSharp.ComboBoxMostenit
    Friend WithEvents cmbSeturiColoaneStandard As System.Windows.Forms.ComboBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents dvwSeturiColoaneStandard As System.Data.DataView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents dvwSeturiColoaneUtilizator As System.Data.DataView
    Friend WithEvents btnSalvare As System.Windows.Forms.Button
    Friend WithEvents dgc_Standard_Denumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_Utilizator_Denumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_Utilizator_Pozitie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents XxxxxxxxxxxxxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
