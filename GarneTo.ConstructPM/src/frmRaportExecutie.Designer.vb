<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRaportExecutie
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRaportExecutie))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.pnlAdaugate = New System.Windows.Forms.Panel
        Me.trvAdaugate = New System.Windows.Forms.TreeView
        Me.btnStergeSus = New System.Windows.Forms.Button
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnAdaugaSus = New System.Windows.Forms.Button
        Me.dgvAdaugate = New GarneTo.Utilitare.DataGridViewExport
        Me.dcDenumire = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dcCantitate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dcUM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.codResursa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dcTipCorectat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dvAdaugate = New System.Data.DataView
        Me.pnlSterse = New System.Windows.Forms.Panel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.trvSterse = New System.Windows.Forms.TreeView
        Me.btnStergeJos = New System.Windows.Forms.Button
        Me.btnAdaugaJos = New System.Windows.Forms.Button
        Me.dgvSterse = New GarneTo.Utilitare.DataGridViewExport
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dcCodResursa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dvSterse = New System.Data.DataView
        Me.dsLocal = New GarneTo.PMDatasets.dsReorganizareActivitati
        Me.taCorpDeviz = New GarneTo.PMDatasets.dsReorganizareActivitatiTableAdapters.corpDevizTableAdapter
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.pnlAdaugate.SuspendLayout()
        CType(Me.dgvAdaugate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvAdaugate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSterse.SuspendLayout()
        CType(Me.dgvSterse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvSterse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsLocal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.pnlAdaugate)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlSterse)
        Me.SplitContainer1.Size = New System.Drawing.Size(920, 597)
        Me.SplitContainer1.SplitterDistance = 288
        Me.SplitContainer1.TabIndex = 0
        '
        'pnlAdaugate
        '
        Me.pnlAdaugate.Controls.Add(Me.trvAdaugate)
        Me.pnlAdaugate.Controls.Add(Me.btnStergeSus)
        Me.pnlAdaugate.Controls.Add(Me.btnAdaugaSus)
        Me.pnlAdaugate.Controls.Add(Me.dgvAdaugate)
        Me.pnlAdaugate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAdaugate.Location = New System.Drawing.Point(0, 0)
        Me.pnlAdaugate.Name = "pnlAdaugate"
        Me.pnlAdaugate.Size = New System.Drawing.Size(920, 288)
        Me.pnlAdaugate.TabIndex = 0
        '
        'trvAdaugate
        '
        Me.trvAdaugate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trvAdaugate.FullRowSelect = True
        Me.trvAdaugate.HideSelection = False
        Me.trvAdaugate.Location = New System.Drawing.Point(519, 13)
        Me.trvAdaugate.Name = "trvAdaugate"
        Me.trvAdaugate.Size = New System.Drawing.Size(389, 259)
        Me.trvAdaugate.TabIndex = 10
        '
        'btnStergeSus
        '
        Me.btnStergeSus.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnStergeSus.ImageIndex = 0
        Me.btnStergeSus.ImageList = Me.ImageList1
        Me.btnStergeSus.Location = New System.Drawing.Point(493, 138)
        Me.btnStergeSus.Name = "btnStergeSus"
        Me.btnStergeSus.Size = New System.Drawing.Size(20, 23)
        Me.btnStergeSus.TabIndex = 9
        Me.btnStergeSus.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Magenta
        Me.ImageList1.Images.SetKeyName(0, "BuilderDialog_remove.bmp")
        Me.ImageList1.Images.SetKeyName(1, "BuilderDialog_add.bmp")
        '
        'btnAdaugaSus
        '
        Me.btnAdaugaSus.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnAdaugaSus.ImageIndex = 1
        Me.btnAdaugaSus.ImageList = Me.ImageList1
        Me.btnAdaugaSus.Location = New System.Drawing.Point(493, 109)
        Me.btnAdaugaSus.Name = "btnAdaugaSus"
        Me.btnAdaugaSus.Size = New System.Drawing.Size(20, 23)
        Me.btnAdaugaSus.TabIndex = 8
        Me.btnAdaugaSus.UseVisualStyleBackColor = True
        '
        'dgvAdaugate
        '
        Me.dgvAdaugate.AllowUserToAddRows = False
        Me.dgvAdaugate.AllowUserToDeleteRows = False
        Me.dgvAdaugate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvAdaugate.AutoGenerateColumns = False
        Me.dgvAdaugate.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAdaugate.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dcDenumire, Me.dcCantitate, Me.dcUM, Me.codResursa, Me.dcTipCorectat})
        Me.dgvAdaugate.DataSource = Me.dvAdaugate
        Me.dgvAdaugate.Location = New System.Drawing.Point(12, 12)
        Me.dgvAdaugate.Name = "dgvAdaugate"
        Me.dgvAdaugate.Size = New System.Drawing.Size(475, 260)
        Me.dgvAdaugate.TabIndex = 0
        '
        'dcDenumire
        '
        Me.dcDenumire.DataPropertyName = "Denumire"
        Me.dcDenumire.HeaderText = "Resursa"
        Me.dcDenumire.Name = "dcDenumire"
        Me.dcDenumire.ReadOnly = True
        Me.dcDenumire.Width = 200
        '
        'dcCantitate
        '
        Me.dcCantitate.DataPropertyName = "Realizat"
        Me.dcCantitate.HeaderText = "Cantitate adaugata"
        Me.dcCantitate.Name = "dcCantitate"
        Me.dcCantitate.ReadOnly = True
        Me.dcCantitate.Width = 60
        '
        'dcUM
        '
        Me.dcUM.DataPropertyName = "UM"
        Me.dcUM.HeaderText = "UM"
        Me.dcUM.Name = "dcUM"
        Me.dcUM.ReadOnly = True
        Me.dcUM.Width = 40
        '
        'codResursa
        '
        Me.codResursa.DataPropertyName = "codResursa"
        Me.codResursa.HeaderText = "codResursa"
        Me.codResursa.Name = "codResursa"
        Me.codResursa.ReadOnly = True
        Me.codResursa.Visible = False
        '
        'dcTipCorectat
        '
        Me.dcTipCorectat.DataPropertyName = "TipCorectat"
        Me.dcTipCorectat.HeaderText = "Tip resursa"
        Me.dcTipCorectat.Name = "dcTipCorectat"
        Me.dcTipCorectat.ReadOnly = True
        '
        'pnlSterse
        '
        Me.pnlSterse.Controls.Add(Me.btnCancel)
        Me.pnlSterse.Controls.Add(Me.btnOK)
        Me.pnlSterse.Controls.Add(Me.trvSterse)
        Me.pnlSterse.Controls.Add(Me.btnStergeJos)
        Me.pnlSterse.Controls.Add(Me.btnAdaugaJos)
        Me.pnlSterse.Controls.Add(Me.dgvSterse)
        Me.pnlSterse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSterse.Location = New System.Drawing.Point(0, 0)
        Me.pnlSterse.Name = "pnlSterse"
        Me.pnlSterse.Size = New System.Drawing.Size(920, 305)
        Me.pnlSterse.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(833, 268)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(752, 268)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 12
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'trvSterse
        '
        Me.trvSterse.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trvSterse.FullRowSelect = True
        Me.trvSterse.HideSelection = False
        Me.trvSterse.Location = New System.Drawing.Point(519, 11)
        Me.trvSterse.Name = "trvSterse"
        Me.trvSterse.Size = New System.Drawing.Size(389, 251)
        Me.trvSterse.TabIndex = 11
        '
        'btnStergeJos
        '
        Me.btnStergeJos.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnStergeJos.ImageIndex = 0
        Me.btnStergeJos.ImageList = Me.ImageList1
        Me.btnStergeJos.Location = New System.Drawing.Point(493, 153)
        Me.btnStergeJos.Name = "btnStergeJos"
        Me.btnStergeJos.Size = New System.Drawing.Size(20, 23)
        Me.btnStergeJos.TabIndex = 9
        Me.btnStergeJos.UseVisualStyleBackColor = True
        '
        'btnAdaugaJos
        '
        Me.btnAdaugaJos.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnAdaugaJos.ImageIndex = 1
        Me.btnAdaugaJos.ImageList = Me.ImageList1
        Me.btnAdaugaJos.Location = New System.Drawing.Point(493, 124)
        Me.btnAdaugaJos.Name = "btnAdaugaJos"
        Me.btnAdaugaJos.Size = New System.Drawing.Size(20, 23)
        Me.btnAdaugaJos.TabIndex = 8
        Me.btnAdaugaJos.UseVisualStyleBackColor = True
        '
        'dgvSterse
        '
        Me.dgvSterse.AllowUserToAddRows = False
        Me.dgvSterse.AllowUserToDeleteRows = False
        Me.dgvSterse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvSterse.AutoGenerateColumns = False
        Me.dgvSterse.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSterse.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.dcCodResursa, Me.DataGridViewTextBoxColumn4})
        Me.dgvSterse.DataSource = Me.dvSterse
        Me.dgvSterse.Location = New System.Drawing.Point(12, 11)
        Me.dgvSterse.Name = "dgvSterse"
        Me.dgvSterse.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSterse.Size = New System.Drawing.Size(475, 251)
        Me.dgvSterse.TabIndex = 4
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Denumire"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Resursa"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 200
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Realizat"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Cantitate renuntata"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "UM"
        Me.DataGridViewTextBoxColumn3.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 40
        '
        'dcCodResursa
        '
        Me.dcCodResursa.DataPropertyName = "codResursa"
        Me.dcCodResursa.HeaderText = "codResursa"
        Me.dcCodResursa.Name = "dcCodResursa"
        Me.dcCodResursa.ReadOnly = True
        Me.dcCodResursa.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "TipCorectat"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Tip resursa"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'dsLocal
        '
        Me.dsLocal.DataSetName = "dsReorganizareActivitati"
        Me.dsLocal.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'taCorpDeviz
        '
        Me.taCorpDeviz.ClearBeforeFill = True
        '
        'frmRaportExecutie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(920, 597)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmRaportExecutie"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Import raport de executie"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.pnlAdaugate.ResumeLayout(False)
        CType(Me.dgvAdaugate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvAdaugate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSterse.ResumeLayout(False)
        CType(Me.dgvSterse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvSterse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsLocal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents pnlAdaugate As System.Windows.Forms.Panel
    Friend WithEvents pnlSterse As System.Windows.Forms.Panel
    Friend WithEvents dgvAdaugate As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents dgvSterse As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents btnStergeSus As System.Windows.Forms.Button
    Friend WithEvents btnAdaugaSus As System.Windows.Forms.Button
    Friend WithEvents btnStergeJos As System.Windows.Forms.Button
    Friend WithEvents btnAdaugaJos As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents dsLocal As GarneTo.PMDatasets.dsReorganizareActivitati
    Friend WithEvents dvAdaugate As System.Data.DataView
    Friend WithEvents dvSterse As System.Data.DataView
    Friend WithEvents taCorpDeviz As GarneTo.PMDatasets.dsReorganizareActivitatiTableAdapters.corpDevizTableAdapter
    Friend WithEvents trvAdaugate As System.Windows.Forms.TreeView
    Friend WithEvents trvSterse As System.Windows.Forms.TreeView
    Friend WithEvents dcDenumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dcCantitate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dcUM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codResursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dcTipCorectat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dcCodResursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
