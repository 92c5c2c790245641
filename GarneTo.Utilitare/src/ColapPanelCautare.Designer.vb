<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ColapPanelCautare
    Inherits GarneTo.Utilitare.ColapPanel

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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.cmbDenumire = New System.Windows.Forms.ComboBox()
        Me.cmbConditii = New System.Windows.Forms.ComboBox()
        Me.dgvRezultate = New DataGridViewExport()
        Me.cmsCautare = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MergiLaRezultatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheiDeCautareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmbTabela = New System.Windows.Forms.ComboBox()
        Me.lblCaut = New System.Windows.Forms.Label()
        Me.lblCare = New System.Windows.Forms.Label()
        Me.btnCauta = New System.Windows.Forms.Button()
        CType(Me.dgvRezultate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsCautare.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbDenumire
        '
        Me.cmbDenumire.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbDenumire.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbDenumire.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbDenumire.Location = New System.Drawing.Point(403, 29)
        Me.cmbDenumire.Name = "cmbDenumire"
        Me.cmbDenumire.Size = New System.Drawing.Size(296, 21)
        Me.cmbDenumire.TabIndex = 3
        '
        'cmbConditii
        '
        Me.cmbConditii.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbConditii.FormattingEnabled = True
        Me.cmbConditii.Items.AddRange(New Object() {"incep cu ...", "contin ...", "incep cu ... si contin ...", "se termina cu ...", "exact"})
        Me.cmbConditii.Location = New System.Drawing.Point(238, 29)
        Me.cmbConditii.Name = "cmbConditii"
        Me.cmbConditii.Size = New System.Drawing.Size(159, 21)
        Me.cmbConditii.TabIndex = 4
        '
        'dgvRezultate
        '
        Me.dgvRezultate.AllowUserToAddRows = False
        Me.dgvRezultate.AllowUserToDeleteRows = False
        Me.dgvRezultate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRezultate.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvRezultate.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRezultate.ContextMenuStrip = Me.cmsCautare
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRezultate.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvRezultate.Location = New System.Drawing.Point(7, 55)
        Me.dgvRezultate.MultiSelect = False
        Me.dgvRezultate.Name = "dgvRezultate"
        Me.dgvRezultate.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRezultate.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvRezultate.Size = New System.Drawing.Size(750, 142)
        Me.dgvRezultate.TabIndex = 5
        '
        'cmsCautare
        '
        Me.cmsCautare.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MergiLaRezultatToolStripMenuItem, Me.CheiDeCautareToolStripMenuItem})
        Me.cmsCautare.Name = "cmsCautare"
        Me.cmsCautare.Size = New System.Drawing.Size(152, 48)
        '
        'MergiLaRezultatToolStripMenuItem
        '
        Me.MergiLaRezultatToolStripMenuItem.Name = "MergiLaRezultatToolStripMenuItem"
        Me.MergiLaRezultatToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.MergiLaRezultatToolStripMenuItem.Text = "Mergi la rezultat"
        '
        'CheiDeCautareToolStripMenuItem
        '
        Me.CheiDeCautareToolStripMenuItem.Name = "CheiDeCautareToolStripMenuItem"
        Me.CheiDeCautareToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.CheiDeCautareToolStripMenuItem.Text = "Chei de cautare"
        '
        'cmbTabela
        '
        Me.cmbTabela.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTabela.FormattingEnabled = True
        Me.cmbTabela.Location = New System.Drawing.Point(39, 29)
        Me.cmbTabela.Name = "cmbTabela"
        Me.cmbTabela.Size = New System.Drawing.Size(159, 21)
        Me.cmbTabela.TabIndex = 6
        '
        'lblCaut
        '
        Me.lblCaut.AutoSize = True
        Me.lblCaut.Location = New System.Drawing.Point(4, 32)
        Me.lblCaut.Name = "lblCaut"
        Me.lblCaut.Size = New System.Drawing.Size(29, 13)
        Me.lblCaut.TabIndex = 8
        Me.lblCaut.Text = "Caut"
        '
        'lblCare
        '
        Me.lblCare.AutoSize = True
        Me.lblCare.Location = New System.Drawing.Point(204, 32)
        Me.lblCare.Name = "lblCare"
        Me.lblCare.Size = New System.Drawing.Size(28, 13)
        Me.lblCare.TabIndex = 9
        Me.lblCare.Text = "care"
        '
        'btnCauta
        '
        Me.btnCauta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCauta.Location = New System.Drawing.Point(705, 27)
        Me.btnCauta.Name = "btnCauta"
        Me.btnCauta.Size = New System.Drawing.Size(52, 24)
        Me.btnCauta.TabIndex = 10
        Me.btnCauta.Text = "Cautare"
        Me.btnCauta.UseVisualStyleBackColor = True
        '
        'ColapPanelCautare
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.btnCauta)
        Me.Controls.Add(Me.lblCare)
        Me.Controls.Add(Me.lblCaut)
        Me.Controls.Add(Me.dgvRezultate)
        Me.Controls.Add(Me.cmbTabela)
        Me.Controls.Add(Me.cmbDenumire)
        Me.Controls.Add(Me.cmbConditii)
        Me.HeightWhenOpen = 200
        Me.Name = "ColapPanelCautare"
        Me.Size = New System.Drawing.Size(761, 200)
        Me.Controls.SetChildIndex(Me.cmbConditii, 0)
        Me.Controls.SetChildIndex(Me.cmbDenumire, 0)
        Me.Controls.SetChildIndex(Me.cmbTabela, 0)
        Me.Controls.SetChildIndex(Me.dgvRezultate, 0)
        Me.Controls.SetChildIndex(Me.lblCaut, 0)
        Me.Controls.SetChildIndex(Me.lblCare, 0)
        Me.Controls.SetChildIndex(Me.btnCauta, 0)
        CType(Me.dgvRezultate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsCautare.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbDenumire As System.Windows.Forms.ComboBox
    Friend WithEvents cmbConditii As System.Windows.Forms.ComboBox
    Public WithEvents dgvRezultate As DataGridViewExport
    Friend WithEvents cmbTabela As System.Windows.Forms.ComboBox
    Friend WithEvents cmsCautare As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MergiLaRezultatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblCaut As System.Windows.Forms.Label
    Friend WithEvents lblCare As System.Windows.Forms.Label
    Friend WithEvents CheiDeCautareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnCauta As System.Windows.Forms.Button

End Class
