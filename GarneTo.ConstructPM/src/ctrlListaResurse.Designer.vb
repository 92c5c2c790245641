<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrlListaResurse
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim dataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ctmModUM = New System.Windows.Forms.ToolStripMenuItem
        Me.ctmSep = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ComasareResurseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ctmAdaug = New System.Windows.Forms.ToolStripMenuItem
        Me.ctmProprietati = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.ctmSterg = New System.Windows.Forms.ToolStripMenuItem
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbInreg = New System.Windows.Forms.ComboBox
        Me.btnLast = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnPrevious = New System.Windows.Forms.Button
        Me.btnFirst = New System.Windows.Forms.Button
        Me.lblInfo = New System.Windows.Forms.Label
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.dtgListaResurse = New GarneTo.ConstructPM.MyDataGridView
        Me.dtcCod = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dtcDenumire = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dtcTip = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.dtcPret = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dtcUM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dtcTip1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.idResursa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgListaResurse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ctmModUM, Me.ctmSep, Me.ToolStripMenuItem2, Me.ComasareResurseToolStripMenuItem, Me.ToolStripSeparator1, Me.ctmAdaug, Me.ctmProprietati, Me.ToolStripMenuItem1, Me.ctmSterg})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(250, 154)
        '
        'ctmModUM
        '
        Me.ctmModUM.Name = "ctmModUM"
        Me.ctmModUM.Size = New System.Drawing.Size(249, 22)
        Me.ctmModUM.Text = "Modifica UM"
        Me.ctmModUM.Visible = False
        '
        'ctmSep
        '
        Me.ctmSep.Name = "ctmSep"
        Me.ctmSep.Size = New System.Drawing.Size(246, 6)
        Me.ctmSep.Visible = False
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(249, 22)
        Me.ToolStripMenuItem2.Text = "Comasarea intr-o resursa noua "
        '
        'ComasareResurseToolStripMenuItem
        '
        Me.ComasareResurseToolStripMenuItem.Name = "ComasareResurseToolStripMenuItem"
        Me.ComasareResurseToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.ComasareResurseToolStripMenuItem.Text = "Comasarea resurselor in categorie"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(246, 6)
        '
        'ctmAdaug
        '
        Me.ctmAdaug.Image = My.Resources.Resources.battery
        Me.ctmAdaug.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ctmAdaug.Name = "ctmAdaug"
        Me.ctmAdaug.Size = New System.Drawing.Size(249, 22)
        Me.ctmAdaug.Text = "Adaug resursa"
        '
        'ctmProprietati
        '
        Me.ctmProprietati.Image = My.Resources.Resources.accessories_text_editor
        Me.ctmProprietati.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ctmProprietati.Name = "ctmProprietati"
        Me.ctmProprietati.Size = New System.Drawing.Size(249, 22)
        Me.ctmProprietati.Text = "Modific resursa"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(246, 6)
        '
        'ctmSterg
        '
        Me.ctmSterg.Image = My.Resources.Resources.image_missing
        Me.ctmSterg.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ctmSterg.Name = "ctmSterg"
        Me.ctmSterg.Size = New System.Drawing.Size(249, 22)
        Me.ctmSterg.Text = "Sterg resursa"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(669, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(235, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Setati numarul de inregistrari pe pagina:"
        '
        'cbInreg
        '
        Me.cbInreg.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbInreg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbInreg.FormattingEnabled = True
        Me.cbInreg.Items.AddRange(New Object() {"25", "50", "75", "100"})
        Me.cbInreg.Location = New System.Drawing.Point(910, 3)
        Me.cbInreg.Name = "cbInreg"
        Me.cbInreg.Size = New System.Drawing.Size(65, 21)
        Me.cbInreg.TabIndex = 2
        '
        'btnLast
        '
        Me.btnLast.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLast.Location = New System.Drawing.Point(132, 3)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(37, 23)
        Me.btnLast.TabIndex = 18
        Me.btnLast.Text = ">|"
        Me.btnLast.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Location = New System.Drawing.Point(89, 3)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(37, 23)
        Me.btnNext.TabIndex = 17
        Me.btnNext.Text = ">>"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnPrevious
        '
        Me.btnPrevious.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrevious.Location = New System.Drawing.Point(46, 3)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(37, 23)
        Me.btnPrevious.TabIndex = 16
        Me.btnPrevious.Text = "<<"
        Me.btnPrevious.UseVisualStyleBackColor = True
        '
        'btnFirst
        '
        Me.btnFirst.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFirst.Location = New System.Drawing.Point(3, 3)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(37, 23)
        Me.btnFirst.TabIndex = 15
        Me.btnFirst.Text = "|<"
        Me.btnFirst.UseVisualStyleBackColor = True
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(175, 8)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(44, 13)
        Me.lblInfo.TabIndex = 19
        Me.lblInfo.Text = "Label2"
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.BackgroundImage = My.Resources.Resources.view_refresh
        Me.btnRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefresh.Location = New System.Drawing.Point(981, 0)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(25, 25)
        Me.btnRefresh.TabIndex = 20
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'dtgListaResurse
        '
        Me.dtgListaResurse.AllowUserToAddRows = False
        Me.dtgListaResurse.AllowUserToResizeRows = False
        Me.dtgListaResurse.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgListaResurse.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dtgListaResurse.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtgListaResurse.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dtgListaResurse.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Sunken
        dataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle1.BackColor = System.Drawing.Color.DarkGray
        dataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgListaResurse.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle1
        Me.dtgListaResurse.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgListaResurse.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dtcCod, Me.dtcDenumire, Me.dtcTip, Me.dtcPret, Me.dtcUM, Me.dtcTip1, Me.idResursa})
        Me.dtgListaResurse.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgListaResurse.DefaultCellStyle = DataGridViewCellStyle2
        Me.dtgListaResurse.EnableHeadersVisualStyles = False
        Me.dtgListaResurse.Location = New System.Drawing.Point(3, 28)
        Me.dtgListaResurse.Name = "dtgListaResurse"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgListaResurse.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Silver
        Me.dtgListaResurse.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dtgListaResurse.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtgListaResurse.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Silver
        Me.dtgListaResurse.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dtgListaResurse.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dtgListaResurse.Size = New System.Drawing.Size(1025, 710)
        Me.dtgListaResurse.TabIndex = 0
        '
        'dtcCod
        '
        Me.dtcCod.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtcCod.DefaultCellStyle = DataGridViewCellStyle5
        Me.dtcCod.FillWeight = 126.9035!
        Me.dtcCod.Frozen = True
        Me.dtcCod.HeaderText = "Cod"
        Me.dtcCod.MaxInputLength = 70
        Me.dtcCod.MinimumWidth = 30
        Me.dtcCod.Name = "dtcCod"
        Me.dtcCod.Width = 150
        '
        'dtcDenumire
        '
        Me.dtcDenumire.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtcDenumire.DefaultCellStyle = DataGridViewCellStyle6
        Me.dtcDenumire.FillWeight = 93.27408!
        Me.dtcDenumire.Frozen = True
        Me.dtcDenumire.HeaderText = "Denumire"
        Me.dtcDenumire.Name = "dtcDenumire"
        Me.dtcDenumire.Width = 420
        '
        'dtcTip
        '
        Me.dtcTip.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtcTip.DefaultCellStyle = DataGridViewCellStyle7
        Me.dtcTip.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.dtcTip.FillWeight = 93.27408!
        Me.dtcTip.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.dtcTip.Frozen = True
        Me.dtcTip.HeaderText = "Tip"
        Me.dtcTip.Name = "dtcTip"
        Me.dtcTip.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtcTip.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dtcTip.Width = 120
        '
        'dtcPret
        '
        Me.dtcPret.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.NullValue = Nothing
        Me.dtcPret.DefaultCellStyle = DataGridViewCellStyle8
        Me.dtcPret.FillWeight = 93.27408!
        Me.dtcPret.Frozen = True
        Me.dtcPret.HeaderText = "Pret"
        Me.dtcPret.Name = "dtcPret"
        Me.dtcPret.Width = 110
        '
        'dtcUM
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtcUM.DefaultCellStyle = DataGridViewCellStyle9
        Me.dtcUM.FillWeight = 93.27408!
        Me.dtcUM.HeaderText = "UM"
        Me.dtcUM.Name = "dtcUM"
        Me.dtcUM.ReadOnly = True
        '
        'dtcTip1
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtcTip1.DefaultCellStyle = DataGridViewCellStyle10
        Me.dtcTip1.HeaderText = "Tip"
        Me.dtcTip1.Name = "dtcTip1"
        Me.dtcTip1.ReadOnly = True
        Me.dtcTip1.Visible = False
        '
        'idResursa
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.DarkGray
        Me.idResursa.DefaultCellStyle = DataGridViewCellStyle11
        Me.idResursa.HeaderText = "idResursa"
        Me.idResursa.Name = "idResursa"
        Me.idResursa.ReadOnly = True
        Me.idResursa.Visible = False
        '
        'ctrlListaResurse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.btnLast)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnFirst)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.cbInreg)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtgListaResurse)
        Me.Name = "ctrlListaResurse"
        Me.Size = New System.Drawing.Size(1031, 741)
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgListaResurse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dtgListaResurse As MyDataGridView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ctmAdaug As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctmSterg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ctmProprietati As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComasareResurseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ctmModUM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctmSep As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbInreg As System.Windows.Forms.ComboBox
    Private WithEvents btnLast As System.Windows.Forms.Button
    Private WithEvents btnNext As System.Windows.Forms.Button
    Private WithEvents btnPrevious As System.Windows.Forms.Button
    Private WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents dtcCod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtcDenumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtcTip As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents dtcPret As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtcUM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtcTip1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idResursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnRefresh As System.Windows.Forms.Button

End Class
