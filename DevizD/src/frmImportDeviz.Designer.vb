<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportDeviz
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportDeviz))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnIncarcaFisier = New System.Windows.Forms.Button
        Me.rbtFaraPret = New System.Windows.Forms.RadioButton
        Me.rbtCuPret = New System.Windows.Forms.RadioButton
        Me.btnRenunta = New System.Windows.Forms.Button
        Me.btnExporta = New System.Windows.Forms.Button
        Me.btnImport = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.lbl12 = New System.Windows.Forms.Label
        Me.saveFile = New System.Windows.Forms.SaveFileDialog
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lbl = New System.Windows.Forms.TextBox
        Me.panTree = New System.Windows.Forms.Panel
        Me.trvDevize = New GarneTo.DataSourceComponents.Investitii_DataSourceTreeview
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbtnBifeazaToate = New System.Windows.Forms.ToolStripButton
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.bgwExporta = New System.ComponentModel.BackgroundWorker
        Me.DsExportDeviz1 = New DevizD.dsExportDeviz
        Me.openFile = New System.Windows.Forms.OpenFileDialog
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.panTree.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DsExportDeviz1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GroupBox2.Controls.Add(Me.btnIncarcaFisier)
        Me.GroupBox2.Controls.Add(Me.rbtFaraPret)
        Me.GroupBox2.Controls.Add(Me.rbtCuPret)
        Me.GroupBox2.Controls.Add(Me.btnRenunta)
        Me.GroupBox2.Controls.Add(Me.btnExporta)
        Me.GroupBox2.Controls.Add(Me.btnImport)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 578)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(587, 40)
        Me.GroupBox2.TabIndex = 22
        Me.GroupBox2.TabStop = False
        '
        'btnIncarcaFisier
        '
        Me.btnIncarcaFisier.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIncarcaFisier.BackColor = System.Drawing.Color.CornflowerBlue
        Me.btnIncarcaFisier.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIncarcaFisier.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIncarcaFisier.Location = New System.Drawing.Point(222, 12)
        Me.btnIncarcaFisier.Name = "btnIncarcaFisier"
        Me.btnIncarcaFisier.Size = New System.Drawing.Size(95, 24)
        Me.btnIncarcaFisier.TabIndex = 24
        Me.btnIncarcaFisier.Text = "Incarca fisier"
        Me.btnIncarcaFisier.UseVisualStyleBackColor = False
        '
        'rbtFaraPret
        '
        Me.rbtFaraPret.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtFaraPret.Location = New System.Drawing.Point(72, 16)
        Me.rbtFaraPret.Name = "rbtFaraPret"
        Me.rbtFaraPret.Size = New System.Drawing.Size(72, 16)
        Me.rbtFaraPret.TabIndex = 23
        Me.rbtFaraPret.Text = "Fara Pret"
        Me.rbtFaraPret.Visible = False
        '
        'rbtCuPret
        '
        Me.rbtCuPret.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtCuPret.Location = New System.Drawing.Point(8, 16)
        Me.rbtCuPret.Name = "rbtCuPret"
        Me.rbtCuPret.Size = New System.Drawing.Size(72, 16)
        Me.rbtCuPret.TabIndex = 22
        Me.rbtCuPret.Text = "Cu Pret"
        Me.rbtCuPret.Visible = False
        '
        'btnRenunta
        '
        Me.btnRenunta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRenunta.BackColor = System.Drawing.Color.CornflowerBlue
        Me.btnRenunta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRenunta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRenunta.Location = New System.Drawing.Point(388, 10)
        Me.btnRenunta.Name = "btnRenunta"
        Me.btnRenunta.Size = New System.Drawing.Size(95, 24)
        Me.btnRenunta.TabIndex = 3
        Me.btnRenunta.Text = "Renunta"
        Me.btnRenunta.UseVisualStyleBackColor = False
        '
        'btnExporta
        '
        Me.btnExporta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExporta.BackColor = System.Drawing.Color.CornflowerBlue
        Me.btnExporta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExporta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExporta.Location = New System.Drawing.Point(486, 10)
        Me.btnExporta.Name = "btnExporta"
        Me.btnExporta.Size = New System.Drawing.Size(95, 24)
        Me.btnExporta.TabIndex = 19
        Me.btnExporta.Text = "Exporta In:"
        Me.btnExporta.UseVisualStyleBackColor = False
        '
        'btnImport
        '
        Me.btnImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImport.BackColor = System.Drawing.Color.CornflowerBlue
        Me.btnImport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImport.Location = New System.Drawing.Point(486, 10)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(95, 24)
        Me.btnImport.TabIndex = 2
        Me.btnImport.Text = "Importa"
        Me.btnImport.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.RichTextBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(587, 316)
        Me.Panel2.TabIndex = 18
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(585, 314)
        Me.RichTextBox1.TabIndex = 20
        Me.RichTextBox1.Text = ""
        '
        'lbl12
        '
        Me.lbl12.BackColor = System.Drawing.Color.White
        Me.lbl12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl12.Location = New System.Drawing.Point(72, 448)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Size = New System.Drawing.Size(280, 80)
        Me.lbl12.TabIndex = 7
        Me.lbl12.Visible = False
        '
        'saveFile
        '
        Me.saveFile.DefaultExt = "xml"
        Me.saveFile.Filter = "Fisiere ZIP|*.zip"
        Me.saveFile.Title = "Export"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lbl)
        Me.Panel1.Controls.Add(Me.lbl12)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(207, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(587, 618)
        Me.Panel1.TabIndex = 23
        '
        'lbl
        '
        Me.lbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl.Location = New System.Drawing.Point(0, 316)
        Me.lbl.Multiline = True
        Me.lbl.Name = "lbl"
        Me.lbl.ReadOnly = True
        Me.lbl.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lbl.Size = New System.Drawing.Size(587, 262)
        Me.lbl.TabIndex = 23
        '
        'panTree
        '
        Me.panTree.Controls.Add(Me.trvDevize)
        Me.panTree.Controls.Add(Me.ToolStrip1)
        Me.panTree.Dock = System.Windows.Forms.DockStyle.Left
        Me.panTree.Location = New System.Drawing.Point(0, 0)
        Me.panTree.Name = "panTree"
        Me.panTree.Size = New System.Drawing.Size(200, 618)
        Me.panTree.TabIndex = 25
        '
        'trvDevize
        '
        Me.trvDevize.CheckBoxes = True
        Me.trvDevize.codParinteTop = CType(0, Long)
        Me.trvDevize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvDevize.Location = New System.Drawing.Point(0, 25)
        Me.trvDevize.Name = "trvDevize"
        Me.trvDevize.Size = New System.Drawing.Size(200, 593)
        Me.trvDevize.TabIndex = 25
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnBifeazaToate})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(200, 25)
        Me.ToolStrip1.TabIndex = 26
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbtnBifeazaToate
        '
        Me.tsbtnBifeazaToate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbtnBifeazaToate.Image = CType(resources.GetObject("tsbtnBifeazaToate.Image"), System.Drawing.Image)
        Me.tsbtnBifeazaToate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnBifeazaToate.Name = "tsbtnBifeazaToate"
        Me.tsbtnBifeazaToate.Size = New System.Drawing.Size(63, 22)
        Me.tsbtnBifeazaToate.Text = "Bifeaza tot"
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.Gray
        Me.Splitter1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Splitter1.Location = New System.Drawing.Point(200, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(7, 618)
        Me.Splitter1.TabIndex = 26
        Me.Splitter1.TabStop = False
        '
        'bgwExporta
        '
        Me.bgwExporta.WorkerReportsProgress = True
        '
        'DsExportDeviz1
        '
        Me.DsExportDeviz1.DataSetName = "dsExportDeviz"
        Me.DsExportDeviz1.EnforceConstraints = False
        Me.DsExportDeviz1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'openFile
        '
        Me.openFile.DefaultExt = "zip"
        Me.openFile.FileName = "OpenFileDialog1"
        Me.openFile.Filter = "Fisiere ZIP|*.zip"
        Me.openFile.Title = "Importa"
        '
        'frmImportDeviz
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(794, 618)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.panTree)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmImportDeviz"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import - Export Deviz"
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.panTree.ResumeLayout(False)
        Me.panTree.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DsExportDeviz1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents btnRenunta As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents btnExporta As System.Windows.Forms.Button
    Friend WithEvents saveFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtFaraPret As System.Windows.Forms.RadioButton
    Friend WithEvents rbtCuPret As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl12 As System.Windows.Forms.Label
    Friend WithEvents lbl As System.Windows.Forms.TextBox
    Friend WithEvents panTree As System.Windows.Forms.Panel
    Friend WithEvents trvDevize As GarneTo.DataSourceComponents.Investitii_DataSourceTreeview
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents bgwExporta As System.ComponentModel.BackgroundWorker
    Friend WithEvents DsExportDeviz1 As DevizD.dsExportDeviz
    Friend WithEvents openFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnIncarcaFisier As System.Windows.Forms.Button
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbtnBifeazaToate As System.Windows.Forms.ToolStripButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
