<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCadImport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCadImport))
        Me.cadImagine = New CADImport.FaceModule.CADPictureBox
        Me.frmCuloare = New System.Windows.Forms.ColorDialog
        Me.frmOpen = New System.Windows.Forms.OpenFileDialog
        Me.propGrid = New System.Windows.Forms.PropertyGrid
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.tssControl = New System.Windows.Forms.ToolStripContainer
        Me.tsbbcontrol = New System.Windows.Forms.ToolStrip
        Me.tsb0 = New System.Windows.Forms.ToolStripButton
        Me.tsb1 = New System.Windows.Forms.ToolStripButton
        Me.tsb2 = New System.Windows.Forms.ToolStripButton
        Me.tsb3 = New System.Windows.Forms.ToolStripButton
        Me.tsb4 = New System.Windows.Forms.ToolStripButton
        Me.tsb5 = New System.Windows.Forms.ToolStripButton
        Me.tsb6 = New System.Windows.Forms.ToolStripButton
        Me.tsb7 = New System.Windows.Forms.ToolStripButton
        Me.tsb8 = New System.Windows.Forms.ToolStripButton
        Me.tsb9 = New System.Windows.Forms.ToolStripButton
        Me.tabParanteze = New System.Windows.Forms.ToolStripButton
        Me.tsbPlus = New System.Windows.Forms.ToolStripButton
        Me.tsbMinus = New System.Windows.Forms.ToolStripButton
        Me.tsbInmultit = New System.Windows.Forms.ToolStripButton
        Me.tsbImpartire = New System.Windows.Forms.ToolStripButton
        Me.tsbLinii = New System.Windows.Forms.ToolStrip
        Me.tsbDeschide = New System.Windows.Forms.ToolStripDropDownButton
        Me.mnuDESCHIDE = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbAddLiniePlus = New System.Windows.Forms.ToolStripButton
        Me.AddLinieMinus = New System.Windows.Forms.ToolStripButton
        Me.tsbAddText = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.txtUltimaValoare = New System.Windows.Forms.ToolStripTextBox
        Me.btnOKSet = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.txtCauta = New System.Windows.Forms.ToolStripTextBox
        Me.btnCauta = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.cbLayouts = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.cbLayere = New System.Windows.Forms.ToolStripComboBox
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.tssControl.BottomToolStripPanel.SuspendLayout()
        Me.tssControl.ContentPanel.SuspendLayout()
        Me.tssControl.TopToolStripPanel.SuspendLayout()
        Me.tssControl.SuspendLayout()
        Me.tsbbcontrol.SuspendLayout()
        Me.tsbLinii.SuspendLayout()
        Me.SuspendLayout()
        '
        'cadImagine
        '
        Me.cadImagine.BackColor = System.Drawing.Color.LightGray
        Me.cadImagine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cadImagine.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cadImagine.DoubleBuffering = True
        Me.cadImagine.Location = New System.Drawing.Point(0, 0)
        Me.cadImagine.Name = "cadImagine"
        Me.cadImagine.Position = New System.Drawing.Point(0, 0)
        Me.cadImagine.Size = New System.Drawing.Size(833, 423)
        Me.cadImagine.TabIndex = 0
        Me.cadImagine.VirtualSize = New System.Drawing.Size(0, 0)
        '
        'frmOpen
        '
        Me.frmOpen.FileName = "DenumireFisier"
        '
        'propGrid
        '
        Me.propGrid.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.propGrid.Location = New System.Drawing.Point(499, 32)
        Me.propGrid.Name = "propGrid"
        Me.propGrid.Size = New System.Drawing.Size(68, 45)
        Me.propGrid.TabIndex = 0
        Me.propGrid.Visible = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.tssControl)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.cadImagine)
        Me.SplitContainer1.Size = New System.Drawing.Size(835, 481)
        Me.SplitContainer1.SplitterDistance = 55
        Me.SplitContainer1.SplitterWidth = 1
        Me.SplitContainer1.TabIndex = 9
        '
        'tssControl
        '
        '
        'tssControl.BottomToolStripPanel
        '
        Me.tssControl.BottomToolStripPanel.Controls.Add(Me.tsbbcontrol)
        Me.tssControl.BottomToolStripPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tssControl.BottomToolStripPanel.MaximumSize = New System.Drawing.Size(0, 25)
        Me.tssControl.BottomToolStripPanel.MinimumSize = New System.Drawing.Size(0, 25)
        '
        'tssControl.ContentPanel
        '
        Me.tssControl.ContentPanel.Controls.Add(Me.propGrid)
        Me.tssControl.ContentPanel.Size = New System.Drawing.Size(833, 3)
        Me.tssControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tssControl.LeftToolStripPanelVisible = False
        Me.tssControl.Location = New System.Drawing.Point(0, 0)
        Me.tssControl.Name = "tssControl"
        Me.tssControl.RightToolStripPanelVisible = False
        Me.tssControl.Size = New System.Drawing.Size(833, 53)
        Me.tssControl.TabIndex = 12
        Me.tssControl.Text = "containerul"
        '
        'tssControl.TopToolStripPanel
        '
        Me.tssControl.TopToolStripPanel.Controls.Add(Me.tsbLinii)
        Me.tssControl.TopToolStripPanel.MaximumSize = New System.Drawing.Size(0, 25)
        Me.tssControl.TopToolStripPanel.MinimumSize = New System.Drawing.Size(0, 25)
        '
        'tsbbcontrol
        '
        Me.tsbbcontrol.Dock = System.Windows.Forms.DockStyle.None
        Me.tsbbcontrol.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsbbcontrol.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsb0, Me.tsb1, Me.tsb2, Me.tsb3, Me.tsb4, Me.tsb5, Me.tsb6, Me.tsb7, Me.tsb8, Me.tsb9, Me.tabParanteze, Me.tsbPlus, Me.tsbMinus, Me.tsbInmultit, Me.tsbImpartire})
        Me.tsbbcontrol.Location = New System.Drawing.Point(0, 0)
        Me.tsbbcontrol.Name = "tsbbcontrol"
        Me.tsbbcontrol.Size = New System.Drawing.Size(833, 25)
        Me.tsbbcontrol.Stretch = True
        Me.tsbbcontrol.TabIndex = 1
        '
        'tsb0
        '
        Me.tsb0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsb0.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb0.Name = "tsb0"
        Me.tsb0.Size = New System.Drawing.Size(23, 22)
        Me.tsb0.Text = "0"
        '
        'tsb1
        '
        Me.tsb1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsb1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb1.Name = "tsb1"
        Me.tsb1.Size = New System.Drawing.Size(23, 22)
        Me.tsb1.Text = "1"
        '
        'tsb2
        '
        Me.tsb2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsb2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb2.Name = "tsb2"
        Me.tsb2.Size = New System.Drawing.Size(23, 22)
        Me.tsb2.Text = "2"
        '
        'tsb3
        '
        Me.tsb3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsb3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb3.Name = "tsb3"
        Me.tsb3.Size = New System.Drawing.Size(23, 22)
        Me.tsb3.Text = "3"
        '
        'tsb4
        '
        Me.tsb4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsb4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb4.Name = "tsb4"
        Me.tsb4.Size = New System.Drawing.Size(23, 22)
        Me.tsb4.Text = "4"
        '
        'tsb5
        '
        Me.tsb5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsb5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb5.Name = "tsb5"
        Me.tsb5.Size = New System.Drawing.Size(23, 22)
        Me.tsb5.Text = "5"
        '
        'tsb6
        '
        Me.tsb6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsb6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb6.Name = "tsb6"
        Me.tsb6.Size = New System.Drawing.Size(23, 22)
        Me.tsb6.Text = "6"
        '
        'tsb7
        '
        Me.tsb7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsb7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb7.Name = "tsb7"
        Me.tsb7.Size = New System.Drawing.Size(23, 22)
        Me.tsb7.Text = "7"
        '
        'tsb8
        '
        Me.tsb8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsb8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb8.Name = "tsb8"
        Me.tsb8.Size = New System.Drawing.Size(23, 22)
        Me.tsb8.Text = "8"
        '
        'tsb9
        '
        Me.tsb9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsb9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb9.Name = "tsb9"
        Me.tsb9.Size = New System.Drawing.Size(23, 22)
        Me.tsb9.Text = "9"
        '
        'tabParanteze
        '
        Me.tabParanteze.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tabParanteze.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tabParanteze.Name = "tabParanteze"
        Me.tabParanteze.Size = New System.Drawing.Size(28, 22)
        Me.tabParanteze.Text = "(...)"
        '
        'tsbPlus
        '
        Me.tsbPlus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbPlus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPlus.Name = "tsbPlus"
        Me.tsbPlus.Size = New System.Drawing.Size(23, 22)
        Me.tsbPlus.Text = "+"
        '
        'tsbMinus
        '
        Me.tsbMinus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbMinus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMinus.Name = "tsbMinus"
        Me.tsbMinus.Size = New System.Drawing.Size(23, 22)
        Me.tsbMinus.Text = "-"
        '
        'tsbInmultit
        '
        Me.tsbInmultit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbInmultit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbInmultit.Name = "tsbInmultit"
        Me.tsbInmultit.Size = New System.Drawing.Size(23, 22)
        Me.tsbInmultit.Text = "*"
        '
        'tsbImpartire
        '
        Me.tsbImpartire.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbImpartire.Image = CType(resources.GetObject("tsbImpartire.Image"), System.Drawing.Image)
        Me.tsbImpartire.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImpartire.Name = "tsbImpartire"
        Me.tsbImpartire.Size = New System.Drawing.Size(23, 22)
        Me.tsbImpartire.Text = "/"
        '
        'tsbLinii
        '
        Me.tsbLinii.Dock = System.Windows.Forms.DockStyle.None
        Me.tsbLinii.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsbLinii.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbDeschide, Me.tsbAddLiniePlus, Me.AddLinieMinus, Me.tsbAddText, Me.ToolStripSeparator1, Me.txtUltimaValoare, Me.btnOKSet, Me.ToolStripSeparator2, Me.txtCauta, Me.btnCauta, Me.ToolStripSeparator3, Me.ToolStripLabel1, Me.cbLayouts, Me.ToolStripLabel2, Me.cbLayere})
        Me.tsbLinii.Location = New System.Drawing.Point(0, 0)
        Me.tsbLinii.Name = "tsbLinii"
        Me.tsbLinii.Size = New System.Drawing.Size(833, 27)
        Me.tsbLinii.Stretch = True
        Me.tsbLinii.TabIndex = 0
        '
        'tsbDeschide
        '
        Me.tsbDeschide.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbDeschide.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDESCHIDE, Me.ToolStripSeparator4})
        Me.tsbDeschide.Image = My.Resources.Resources.FolderAMOpen
        Me.tsbDeschide.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDeschide.Name = "tsbDeschide"
        Me.tsbDeschide.Size = New System.Drawing.Size(29, 24)
        Me.tsbDeschide.Text = "Deschide"
        '
        'mnuDESCHIDE
        '
        Me.mnuDESCHIDE.Name = "mnuDESCHIDE"
        Me.mnuDESCHIDE.Size = New System.Drawing.Size(122, 22)
        Me.mnuDESCHIDE.Text = "Deschide"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(119, 6)
        '
        'tsbAddLiniePlus
        '
        Me.tsbAddLiniePlus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAddLiniePlus.Image = My.Resources.Resources.AddPlus
        Me.tsbAddLiniePlus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAddLiniePlus.Name = "tsbAddLiniePlus"
        Me.tsbAddLiniePlus.Size = New System.Drawing.Size(23, 24)
        Me.tsbAddLiniePlus.Text = "addLinieSuma"
        Me.tsbAddLiniePlus.ToolTipText = "Adauga Linie suma"
        '
        'AddLinieMinus
        '
        Me.AddLinieMinus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AddLinieMinus.Image = My.Resources.Resources.AddMinus
        Me.AddLinieMinus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AddLinieMinus.Name = "AddLinieMinus"
        Me.AddLinieMinus.Size = New System.Drawing.Size(23, 24)
        Me.AddLinieMinus.Text = "AddLinieMinus"
        '
        'tsbAddText
        '
        Me.tsbAddText.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAddText.Image = My.Resources.Resources.AddText
        Me.tsbAddText.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAddText.Name = "tsbAddText"
        Me.tsbAddText.Size = New System.Drawing.Size(23, 24)
        Me.tsbAddText.Text = "addText"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'txtUltimaValoare
        '
        Me.txtUltimaValoare.Font = New System.Drawing.Font("Courier New", 9.0!)
        Me.txtUltimaValoare.MaxLength = 100
        Me.txtUltimaValoare.Name = "txtUltimaValoare"
        Me.txtUltimaValoare.Size = New System.Drawing.Size(500, 27)
        '
        'btnOKSet
        '
        Me.btnOKSet.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnOKSet.Image = CType(resources.GetObject("btnOKSet.Image"), System.Drawing.Image)
        Me.btnOKSet.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOKSet.Name = "btnOKSet"
        Me.btnOKSet.Size = New System.Drawing.Size(27, 24)
        Me.btnOKSet.Text = "OK"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'txtCauta
        '
        Me.txtCauta.Name = "txtCauta"
        Me.txtCauta.Size = New System.Drawing.Size(100, 27)
        '
        'btnCauta
        '
        Me.btnCauta.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCauta.Image = My.Resources.Resources.Search
        Me.btnCauta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCauta.Name = "btnCauta"
        Me.btnCauta.Size = New System.Drawing.Size(23, 24)
        Me.btnCauta.Text = "ToolStripButton1"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(42, 24)
        Me.ToolStripLabel1.Text = "Modul"
        '
        'cbLayouts
        '
        Me.cbLayouts.Name = "cbLayouts"
        Me.cbLayouts.Size = New System.Drawing.Size(121, 23)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(35, 15)
        Me.ToolStripLabel2.Text = "Layer"
        '
        'cbLayere
        '
        Me.cbLayere.Name = "cbLayere"
        Me.cbLayere.Size = New System.Drawing.Size(121, 23)
        '
        'frmCadImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(835, 481)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmCadImport"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Import Autocad"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.tssControl.BottomToolStripPanel.ResumeLayout(False)
        Me.tssControl.BottomToolStripPanel.PerformLayout()
        Me.tssControl.ContentPanel.ResumeLayout(False)
        Me.tssControl.TopToolStripPanel.ResumeLayout(False)
        Me.tssControl.TopToolStripPanel.PerformLayout()
        Me.tssControl.ResumeLayout(False)
        Me.tssControl.PerformLayout()
        Me.tsbbcontrol.ResumeLayout(False)
        Me.tsbbcontrol.PerformLayout()
        Me.tsbLinii.ResumeLayout(False)
        Me.tsbLinii.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cadImagine As CADImport.FaceModule.CADPictureBox
    Friend WithEvents frmCuloare As System.Windows.Forms.ColorDialog
    Friend WithEvents frmOpen As System.Windows.Forms.OpenFileDialog
    Private WithEvents propGrid As System.Windows.Forms.PropertyGrid
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents tssControl As System.Windows.Forms.ToolStripContainer
    Friend WithEvents tsbbcontrol As System.Windows.Forms.ToolStrip
    Friend WithEvents tsb0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tabParanteze As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPlus As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbMinus As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbInmultit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbImpartire As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbLinii As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAddLiniePlus As System.Windows.Forms.ToolStripButton
    Friend WithEvents AddLinieMinus As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbAddText As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtUltimaValoare As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents btnOKSet As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtCauta As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents btnCauta As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cbLayouts As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cbLayere As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tsbDeschide As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents mnuDESCHIDE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
End Class
