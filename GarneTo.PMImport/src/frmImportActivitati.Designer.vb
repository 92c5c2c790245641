Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportActivitati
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
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node1")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node0", New System.Windows.Forms.TreeNode() {TreeNode1})
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.saveFile = New System.Windows.Forms.SaveFileDialog
        Me.TreeObiect = New System.Windows.Forms.TreeView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.pb = New System.Windows.Forms.ProgressBar
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnImport = New System.Windows.Forms.Button
        Me.btnRenunt = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbTipCalcul = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbtfaracom = New System.Windows.Forms.RadioButton
        Me.rbtcom = New System.Windows.Forms.RadioButton
        Me.grpManopera = New System.Windows.Forms.GroupBox
        Me.rbtTotal = New System.Windows.Forms.RadioButton
        Me.rbtCumulat = New System.Windows.Forms.RadioButton
        Me.rbtNecumulat = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbtObiect = New System.Windows.Forms.RadioButton
        Me.rbtDeviz = New System.Windows.Forms.RadioButton
        Me.rbtArticol = New System.Windows.Forms.RadioButton
        Me.DsReorganizareActivitati = New GarneTo.PMDatasets.dsReorganizareActivitati
        Me.CorpDevizResurseTableAdapter = New GarneTo.PMDatasets.dsReorganizareActivitatiTableAdapters.corpDevizResurseTableAdapter
        Me.CorpDevizTableAdapter = New GarneTo.PMDatasets.dsReorganizareActivitatiTableAdapters.corpDevizTableAdapter
        Me.DetaliiInvObDevTableAdapter = New GarneTo.PMDatasets.dsReorganizareActivitatiTableAdapters.DetaliiInvObDevTableAdapter
        Me.EchipamenteTableAdapter = New GarneTo.PMDatasets.dsReorganizareActivitatiTableAdapters.EchipamenteTableAdapter
        Me.PmDataSet = New GarneTo.PMDatasets.pmDataSet
        Me.ActivitateTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.ActivitateTableAdapter
        Me.AtasataTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.AtasataTableAdapter
        Me.ResursaTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.ResursaTableAdapter
        Me.ProiectTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.ProiectTableAdapter
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.bgw = New System.ComponentModel.BackgroundWorker
        Me.ComasateTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.ComasateTableAdapter
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grpManopera.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DsReorganizareActivitati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PmDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'saveFile
        '
        '
        'TreeObiect
        '
        Me.TreeObiect.BackColor = System.Drawing.SystemColors.Window
        Me.TreeObiect.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeObiect.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeObiect.Location = New System.Drawing.Point(0, 0)
        Me.TreeObiect.Name = "TreeObiect"
        TreeNode1.Name = ""
        TreeNode1.Text = "Node1"
        TreeNode2.Name = ""
        TreeNode2.Text = "Node0"
        Me.TreeObiect.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode2})
        Me.TreeObiect.Size = New System.Drawing.Size(668, 546)
        Me.TreeObiect.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.TreeObiect)
        Me.Panel1.Location = New System.Drawing.Point(10, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(668, 546)
        Me.Panel1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.pb)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.btnImport)
        Me.Panel2.Controls.Add(Me.btnRenunt)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(10, 556)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(826, 37)
        Me.Panel2.TabIndex = 2
        '
        'pb
        '
        Me.pb.Location = New System.Drawing.Point(3, 11)
        Me.pb.Name = "pb"
        Me.pb.Size = New System.Drawing.Size(597, 23)
        Me.pb.TabIndex = 7
        Me.pb.Visible = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(6, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(815, 2)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Label2"
        '
        'btnImport
        '
        Me.btnImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImport.BackColor = System.Drawing.SystemColors.Control
        Me.btnImport.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnImport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnImport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Blue
        Me.btnImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnImport.Location = New System.Drawing.Point(606, 11)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(97, 23)
        Me.btnImport.TabIndex = 1
        Me.btnImport.Text = "OK"
        Me.btnImport.UseVisualStyleBackColor = False
        '
        'btnRenunt
        '
        Me.btnRenunt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRenunt.BackColor = System.Drawing.SystemColors.Control
        Me.btnRenunt.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRenunt.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnRenunt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Blue
        Me.btnRenunt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnRenunt.Location = New System.Drawing.Point(709, 11)
        Me.btnRenunt.Name = "btnRenunt"
        Me.btnRenunt.Size = New System.Drawing.Size(112, 23)
        Me.btnRenunt.TabIndex = 0
        Me.btnRenunt.Text = "Cancel"
        Me.btnRenunt.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(139, 33)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Selectati tipul de calcul pentru activitati:"
        '
        'cmbTipCalcul
        '
        Me.cmbTipCalcul.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipCalcul.FormattingEnabled = True
        Me.cmbTipCalcul.Items.AddRange(New Object() {"Manual", "Automat din resurse"})
        Me.cmbTipCalcul.Location = New System.Drawing.Point(9, 62)
        Me.cmbTipCalcul.Name = "cmbTipCalcul"
        Me.cmbTipCalcul.Size = New System.Drawing.Size(136, 21)
        Me.cmbTipCalcul.TabIndex = 16
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.rbtfaracom)
        Me.GroupBox2.Controls.Add(Me.rbtcom)
        Me.GroupBox2.Location = New System.Drawing.Point(818, 7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(341, 39)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Comasare"
        Me.GroupBox2.Visible = False
        '
        'rbtfaracom
        '
        Me.rbtfaracom.AutoSize = True
        Me.rbtfaracom.Checked = True
        Me.rbtfaracom.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.rbtfaracom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtfaracom.Location = New System.Drawing.Point(6, 16)
        Me.rbtfaracom.Name = "rbtfaracom"
        Me.rbtfaracom.Size = New System.Drawing.Size(96, 17)
        Me.rbtfaracom.TabIndex = 2
        Me.rbtfaracom.TabStop = True
        Me.rbtfaracom.Text = "Fara comasare"
        Me.rbtfaracom.UseVisualStyleBackColor = True
        '
        'rbtcom
        '
        Me.rbtcom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtcom.AutoSize = True
        Me.rbtcom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtcom.Location = New System.Drawing.Point(262, 16)
        Me.rbtcom.Name = "rbtcom"
        Me.rbtcom.Size = New System.Drawing.Size(73, 17)
        Me.rbtcom.TabIndex = 0
        Me.rbtcom.Text = "Comasare"
        Me.rbtcom.UseVisualStyleBackColor = True
        '
        'grpManopera
        '
        Me.grpManopera.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpManopera.Controls.Add(Me.rbtTotal)
        Me.grpManopera.Controls.Add(Me.rbtCumulat)
        Me.grpManopera.Controls.Add(Me.rbtNecumulat)
        Me.grpManopera.Location = New System.Drawing.Point(684, 114)
        Me.grpManopera.Name = "grpManopera"
        Me.grpManopera.Size = New System.Drawing.Size(152, 96)
        Me.grpManopera.TabIndex = 4
        Me.grpManopera.TabStop = False
        Me.grpManopera.Text = "Comasare manopera"
        '
        'rbtTotal
        '
        Me.rbtTotal.AutoSize = True
        Me.rbtTotal.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.rbtTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtTotal.Location = New System.Drawing.Point(20, 65)
        Me.rbtTotal.Name = "rbtTotal"
        Me.rbtTotal.Size = New System.Drawing.Size(104, 17)
        Me.rbtTotal.TabIndex = 2
        Me.rbtTotal.TabStop = True
        Me.rbtTotal.Text = "Comasare totala"
        Me.rbtTotal.UseVisualStyleBackColor = True
        '
        'rbtCumulat
        '
        Me.rbtCumulat.AutoSize = True
        Me.rbtCumulat.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.rbtCumulat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtCumulat.Location = New System.Drawing.Point(20, 42)
        Me.rbtCumulat.Name = "rbtCumulat"
        Me.rbtCumulat.Size = New System.Drawing.Size(111, 17)
        Me.rbtCumulat.TabIndex = 1
        Me.rbtCumulat.TabStop = True
        Me.rbtCumulat.Text = "La nivelul meseriei"
        Me.rbtCumulat.UseVisualStyleBackColor = True
        '
        'rbtNecumulat
        '
        Me.rbtNecumulat.AutoSize = True
        Me.rbtNecumulat.Checked = True
        Me.rbtNecumulat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtNecumulat.Location = New System.Drawing.Point(20, 19)
        Me.rbtNecumulat.Name = "rbtNecumulat"
        Me.rbtNecumulat.Size = New System.Drawing.Size(96, 17)
        Me.rbtNecumulat.TabIndex = 0
        Me.rbtNecumulat.TabStop = True
        Me.rbtNecumulat.Text = "Fara comasare"
        Me.rbtNecumulat.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.rbtObiect)
        Me.GroupBox1.Controls.Add(Me.rbtDeviz)
        Me.GroupBox1.Controls.Add(Me.rbtArticol)
        Me.GroupBox1.Location = New System.Drawing.Point(684, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(152, 98)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Comasare activitati"
        '
        'rbtObiect
        '
        Me.rbtObiect.AutoSize = True
        Me.rbtObiect.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.rbtObiect.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtObiect.Location = New System.Drawing.Point(20, 65)
        Me.rbtObiect.Name = "rbtObiect"
        Me.rbtObiect.Size = New System.Drawing.Size(108, 17)
        Me.rbtObiect.TabIndex = 3
        Me.rbtObiect.TabStop = True
        Me.rbtObiect.Text = "La nivel de obiect"
        Me.rbtObiect.UseVisualStyleBackColor = True
        '
        'rbtDeviz
        '
        Me.rbtDeviz.AutoSize = True
        Me.rbtDeviz.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.rbtDeviz.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtDeviz.Location = New System.Drawing.Point(20, 42)
        Me.rbtDeviz.Name = "rbtDeviz"
        Me.rbtDeviz.Size = New System.Drawing.Size(104, 17)
        Me.rbtDeviz.TabIndex = 2
        Me.rbtDeviz.TabStop = True
        Me.rbtDeviz.Text = "La nivel de deviz"
        Me.rbtDeviz.UseVisualStyleBackColor = True
        '
        'rbtArticol
        '
        Me.rbtArticol.AutoSize = True
        Me.rbtArticol.Checked = True
        Me.rbtArticol.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtArticol.Location = New System.Drawing.Point(20, 19)
        Me.rbtArticol.Name = "rbtArticol"
        Me.rbtArticol.Size = New System.Drawing.Size(96, 17)
        Me.rbtArticol.TabIndex = 0
        Me.rbtArticol.TabStop = True
        Me.rbtArticol.Text = "Fara comasare"
        Me.rbtArticol.UseVisualStyleBackColor = True
        '
        'DsReorganizareActivitati
        '
        Me.DsReorganizareActivitati.DataSetName = "dsReorganizareActivitati"
        Me.DsReorganizareActivitati.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CorpDevizResurseTableAdapter
        '
        Me.CorpDevizResurseTableAdapter.ClearBeforeFill = True
        '
        'CorpDevizTableAdapter
        '
        Me.CorpDevizTableAdapter.ClearBeforeFill = True
        '
        'DetaliiInvObDevTableAdapter
        '
        Me.DetaliiInvObDevTableAdapter.ClearBeforeFill = True
        '
        'EchipamenteTableAdapter
        '
        Me.EchipamenteTableAdapter.ClearBeforeFill = True
        '
        'PmDataSet
        '
        Me.PmDataSet.DataSetName = "pmDataSet"
        Me.PmDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ActivitateTableAdapter
        '
        Me.ActivitateTableAdapter.ClearBeforeFill = True
        '
        'AtasataTableAdapter
        '
        Me.AtasataTableAdapter.ClearBeforeFill = True
        '
        'ResursaTableAdapter
        '
        Me.ResursaTableAdapter.ClearBeforeFill = True
        '
        'ProiectTableAdapter
        '
        Me.ProiectTableAdapter.ClearBeforeFill = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.cmbTipCalcul)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Location = New System.Drawing.Point(684, 216)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(151, 99)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Tip calcul"
        '
        'bgw
        '
        Me.bgw.WorkerReportsProgress = True
        '
        'ComasateTableAdapter
        '
        Me.ComasateTableAdapter.ClearBeforeFill = True
        '
        'frmImportActivitati
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(846, 603)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grpManopera)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImportActivitati"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import Activitati"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grpManopera.ResumeLayout(False)
        Me.grpManopera.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DsReorganizareActivitati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PmDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents saveFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TreeObiect As System.Windows.Forms.TreeView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents btnRenunt As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtArticol As System.Windows.Forms.RadioButton
    Friend WithEvents rbtDeviz As System.Windows.Forms.RadioButton
    Friend WithEvents grpManopera As System.Windows.Forms.GroupBox
    Friend WithEvents rbtTotal As System.Windows.Forms.RadioButton
    Friend WithEvents rbtCumulat As System.Windows.Forms.RadioButton
    Friend WithEvents rbtNecumulat As System.Windows.Forms.RadioButton
    Friend WithEvents DsReorganizareActivitati As GarneTo.PMDatasets.dsReorganizareActivitati
    Friend WithEvents CorpDevizResurseTableAdapter As GarneTo.PMDatasets.dsReorganizareActivitatiTableAdapters.corpDevizResurseTableAdapter
    Friend WithEvents CorpDevizTableAdapter As GarneTo.PMDatasets.dsReorganizareActivitatiTableAdapters.corpDevizTableAdapter
    Friend WithEvents DetaliiInvObDevTableAdapter As GarneTo.PMDatasets.dsReorganizareActivitatiTableAdapters.DetaliiInvObDevTableAdapter
    Friend WithEvents EchipamenteTableAdapter As GarneTo.PMDatasets.dsReorganizareActivitatiTableAdapters.EchipamenteTableAdapter
    Friend WithEvents PmDataSet As GarneTo.PMDatasets.pmDataSet
    Friend WithEvents ActivitateTableAdapter As GarneTo.PMDatasets.pmDataSetTableAdapters.ActivitateTableAdapter
    Friend WithEvents AtasataTableAdapter As GarneTo.PMDatasets.pmDataSetTableAdapters.AtasataTableAdapter
    Friend WithEvents ResursaTableAdapter As GarneTo.PMDatasets.pmDataSetTableAdapters.ResursaTableAdapter
    Friend WithEvents ProiectTableAdapter As GarneTo.PMDatasets.pmDataSetTableAdapters.ProiectTableAdapter
    Friend WithEvents rbtObiect As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtfaracom As System.Windows.Forms.RadioButton
    Friend WithEvents rbtcom As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbTipCalcul As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents bgw As System.ComponentModel.BackgroundWorker
    Friend WithEvents pb As System.Windows.Forms.ProgressBar
    Friend WithEvents ComasateTableAdapter As GarneTo.PMDatasets.pmDataSetTableAdapters.ComasateTableAdapter

End Class
