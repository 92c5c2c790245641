<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListaResurse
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.DataGridView1 = New GarneTo.Utilitare.DataGridViewExport
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ctmAdaug = New System.Windows.Forms.ToolStripMenuItem
        Me.ctmSterg = New System.Windows.Forms.ToolStripMenuItem
        Me.ctmAtasez = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.ctmProprietati = New System.Windows.Forms.ToolStripMenuItem
        Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.TopToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.ContentPanel = New System.Windows.Forms.ToolStripContentPanel
        Me.tlsOperatii = New System.Windows.Forms.ToolStrip
        Me.btnAdauga = New System.Windows.Forms.ToolStripButton
        Me.btnSterge = New System.Windows.Forms.ToolStripButton
        Me.btnProprietati = New System.Windows.Forms.ToolStripButton
        Me.cmbTipRes = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.tlsCauta = New System.Windows.Forms.ToolStrip
        Me.txtCauta = New System.Windows.Forms.ToolStripTextBox
        Me.btnCautaDen = New System.Windows.Forms.ToolStripButton
        Me.btnCautaCod = New System.Windows.Forms.ToolStripButton
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.btnAtasez = New System.Windows.Forms.Button
        Me.btnReset = New System.Windows.Forms.Button
        Me.btnInchide = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbOpen = New System.Windows.Forms.CheckBox
        Me.dtcCod = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dtcDenumire = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dtcTip = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dtcPret = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dtcUM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cantitate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.idResursa = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.tlsOperatii.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.tlsCauta.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dtcCod, Me.dtcDenumire, Me.dtcTip, Me.dtcPret, Me.dtcUM, Me.Cantitate, Me.idResursa})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(791, 442)
        Me.DataGridView1.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ctmAdaug, Me.ctmSterg, Me.ctmAtasez, Me.ToolStripMenuItem1, Me.ctmProprietati})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(156, 98)
        '
        'ctmAdaug
        '
        Me.ctmAdaug.Image = My.Resources.Resources.Add
        Me.ctmAdaug.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ctmAdaug.Name = "ctmAdaug"
        Me.ctmAdaug.Size = New System.Drawing.Size(155, 22)
        Me.ctmAdaug.Text = "Adaug resursa"
        '
        'ctmSterg
        '
        Me.ctmSterg.Image = My.Resources.Resources.emblem_unreadable
        Me.ctmSterg.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ctmSterg.Name = "ctmSterg"
        Me.ctmSterg.Size = New System.Drawing.Size(155, 22)
        Me.ctmSterg.Text = "Sterg resursa"
        '
        'ctmAtasez
        '
        Me.ctmAtasez.Image = My.Resources.Resources.Attachment
        Me.ctmAtasez.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ctmAtasez.Name = "ctmAtasez"
        Me.ctmAtasez.Size = New System.Drawing.Size(155, 22)
        Me.ctmAtasez.Text = "Atasez"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(152, 6)
        '
        'ctmProprietati
        '
        Me.ctmProprietati.Image = My.Resources.Resources.Properties
        Me.ctmProprietati.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ctmProprietati.Name = "ctmProprietati"
        Me.ctmProprietati.Size = New System.Drawing.Size(155, 22)
        Me.ctmProprietati.Text = "Proprietati"
        '
        'BottomToolStripPanel
        '
        Me.BottomToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.BottomToolStripPanel.Name = "BottomToolStripPanel"
        Me.BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.BottomToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'TopToolStripPanel
        '
        Me.TopToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopToolStripPanel.Name = "TopToolStripPanel"
        Me.TopToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.TopToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.TopToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'RightToolStripPanel
        '
        Me.RightToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.RightToolStripPanel.Name = "RightToolStripPanel"
        Me.RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.RightToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'LeftToolStripPanel
        '
        Me.LeftToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.LeftToolStripPanel.Name = "LeftToolStripPanel"
        Me.LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.LeftToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'ContentPanel
        '
        Me.ContentPanel.Size = New System.Drawing.Size(529, 516)
        '
        'tlsOperatii
        '
        Me.tlsOperatii.CanOverflow = False
        Me.tlsOperatii.Dock = System.Windows.Forms.DockStyle.None
        Me.tlsOperatii.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAdauga, Me.btnSterge, Me.btnProprietati, Me.cmbTipRes})
        Me.tlsOperatii.Location = New System.Drawing.Point(3, 25)
        Me.tlsOperatii.Name = "tlsOperatii"
        Me.tlsOperatii.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tlsOperatii.Size = New System.Drawing.Size(352, 25)
        Me.tlsOperatii.TabIndex = 2
        Me.tlsOperatii.Text = "ToolStrip1"
        '
        'btnAdauga
        '
        Me.btnAdauga.Image = My.Resources.Resources.Add
        Me.btnAdauga.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.btnAdauga.Name = "btnAdauga"
        Me.btnAdauga.Size = New System.Drawing.Size(58, 22)
        Me.btnAdauga.Text = "Adaug"
        '
        'btnSterge
        '
        Me.btnSterge.Image = My.Resources.Resources.emblem_unreadable
        Me.btnSterge.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSterge.Name = "btnSterge"
        Me.btnSterge.Size = New System.Drawing.Size(53, 22)
        Me.btnSterge.Text = "Sterg"
        '
        'btnProprietati
        '
        Me.btnProprietati.Image = My.Resources.Resources.Properties
        Me.btnProprietati.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnProprietati.Name = "btnProprietati"
        Me.btnProprietati.Size = New System.Drawing.Size(77, 22)
        Me.btnProprietati.Text = "Proprietati"
        '
        'cmbTipRes
        '
        Me.cmbTipRes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipRes.Items.AddRange(New Object() {"toate", "material", "manopera", "utilaj", "transport", "echipamente"})
        Me.cmbTipRes.Margin = New System.Windows.Forms.Padding(0, 1, 0, 2)
        Me.cmbTipRes.Name = "cmbTipRes"
        Me.cmbTipRes.Size = New System.Drawing.Size(121, 22)
        '
        'ToolStripContainer1
        '
        Me.ToolStripContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.DataGridView1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(791, 442)
        Me.ToolStripContainer1.Location = New System.Drawing.Point(10, 8)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(791, 492)
        Me.ToolStripContainer1.TabIndex = 3
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.tlsCauta)
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.tlsOperatii)
        Me.ToolStripContainer1.TopToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'tlsCauta
        '
        Me.tlsCauta.Dock = System.Windows.Forms.DockStyle.None
        Me.tlsCauta.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.txtCauta, Me.btnCautaDen, Me.btnCautaCod})
        Me.tlsCauta.Location = New System.Drawing.Point(3, 0)
        Me.tlsCauta.Name = "tlsCauta"
        Me.tlsCauta.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tlsCauta.Size = New System.Drawing.Size(393, 25)
        Me.tlsCauta.TabIndex = 3
        '
        'txtCauta
        '
        Me.txtCauta.Name = "txtCauta"
        Me.txtCauta.Size = New System.Drawing.Size(200, 25)
        '
        'btnCautaDen
        '
        Me.btnCautaDen.Image = My.Resources.Resources.Find
        Me.btnCautaDen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCautaDen.Name = "btnCautaDen"
        Me.btnCautaDen.Size = New System.Drawing.Size(103, 22)
        Me.btnCautaDen.Text = "Cauta denumire"
        '
        'btnCautaCod
        '
        Me.btnCautaCod.Image = My.Resources.Resources.Find
        Me.btnCautaCod.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCautaCod.Name = "btnCautaCod"
        Me.btnCautaCod.Size = New System.Drawing.Size(76, 22)
        Me.btnCautaCod.Text = "Cauta cod"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'btnAtasez
        '
        Me.btnAtasez.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAtasez.Location = New System.Drawing.Point(645, 510)
        Me.btnAtasez.Name = "btnAtasez"
        Me.btnAtasez.Size = New System.Drawing.Size(75, 23)
        Me.btnAtasez.TabIndex = 4
        Me.btnAtasez.Text = "Atasez"
        Me.btnAtasez.UseVisualStyleBackColor = True
        '
        'btnReset
        '
        Me.btnReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReset.Location = New System.Drawing.Point(726, 510)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(75, 23)
        Me.btnReset.TabIndex = 5
        Me.btnReset.Text = "Reset"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'btnInchide
        '
        Me.btnInchide.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInchide.Location = New System.Drawing.Point(564, 510)
        Me.btnInchide.Name = "btnInchide"
        Me.btnInchide.Size = New System.Drawing.Size(75, 23)
        Me.btnInchide.TabIndex = 6
        Me.btnInchide.Text = "Inchide"
        Me.btnInchide.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(7, 505)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(794, 2)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Label1"
        '
        'cbOpen
        '
        Me.cbOpen.AutoSize = True
        Me.cbOpen.Location = New System.Drawing.Point(10, 514)
        Me.cbOpen.Name = "cbOpen"
        Me.cbOpen.Size = New System.Drawing.Size(104, 17)
        Me.cbOpen.TabIndex = 8
        Me.cbOpen.Text = "Atasare repetata"
        Me.cbOpen.UseVisualStyleBackColor = True
        '
        'dtcCod
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtcCod.DefaultCellStyle = DataGridViewCellStyle1
        Me.dtcCod.FillWeight = 71.26904!
        Me.dtcCod.HeaderText = "Cod"
        Me.dtcCod.Name = "dtcCod"
        Me.dtcCod.ReadOnly = True
        '
        'dtcDenumire
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtcDenumire.DefaultCellStyle = DataGridViewCellStyle2
        Me.dtcDenumire.FillWeight = 200.0!
        Me.dtcDenumire.HeaderText = "Denumire resursa"
        Me.dtcDenumire.Name = "dtcDenumire"
        Me.dtcDenumire.ReadOnly = True
        '
        'dtcTip
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtcTip.DefaultCellStyle = DataGridViewCellStyle3
        Me.dtcTip.FillWeight = 71.26904!
        Me.dtcTip.HeaderText = "Tip resursa"
        Me.dtcTip.Name = "dtcTip"
        Me.dtcTip.ReadOnly = True
        '
        'dtcPret
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtcPret.DefaultCellStyle = DataGridViewCellStyle4
        Me.dtcPret.FillWeight = 71.26904!
        Me.dtcPret.HeaderText = "Pret unitar"
        Me.dtcPret.Name = "dtcPret"
        Me.dtcPret.ReadOnly = True
        '
        'dtcUM
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtcUM.DefaultCellStyle = DataGridViewCellStyle5
        Me.dtcUM.FillWeight = 71.26904!
        Me.dtcUM.HeaderText = "UM"
        Me.dtcUM.Name = "dtcUM"
        Me.dtcUM.ReadOnly = True
        '
        'Cantitate
        '
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = "0"
        Me.Cantitate.DefaultCellStyle = DataGridViewCellStyle6
        Me.Cantitate.FillWeight = 71.26904!
        Me.Cantitate.HeaderText = "Cantitate"
        Me.Cantitate.Name = "Cantitate"
        '
        'idResursa
        '
        Me.idResursa.HeaderText = "ID Resursa"
        Me.idResursa.Name = "idResursa"
        Me.idResursa.Visible = False
        '
        'frmListaResurse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(814, 541)
        Me.Controls.Add(Me.cbOpen)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.btnInchide)
        Me.Controls.Add(Me.btnAtasez)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(621, 575)
        Me.Name = "frmListaResurse"
        Me.Padding = New System.Windows.Forms.Padding(10, 5, 10, 10)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Lista resurse"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.tlsOperatii.ResumeLayout(False)
        Me.tlsOperatii.PerformLayout()
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.tlsCauta.ResumeLayout(False)
        Me.tlsCauta.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ctmAdaug As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctmSterg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctmAtasez As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ctmProprietati As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BottomToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents TopToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents RightToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents LeftToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents ContentPanel As System.Windows.Forms.ToolStripContentPanel
    Friend WithEvents tlsOperatii As System.Windows.Forms.ToolStrip
    Friend WithEvents btnAdauga As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSterge As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnProprietati As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmbTipRes As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents tlsCauta As System.Windows.Forms.ToolStrip
    Friend WithEvents txtCauta As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents btnCautaDen As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCautaCod As System.Windows.Forms.ToolStripButton
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents btnInchide As System.Windows.Forms.Button
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents btnAtasez As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbOpen As System.Windows.Forms.CheckBox
    Friend WithEvents dtcCod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtcDenumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtcTip As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtcPret As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtcUM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cantitate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idResursa As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
