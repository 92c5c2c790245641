<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Wizard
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
        Me.pnlButoane = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnGata = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.PmDataSet = New GarneTo.PMDatasets.pmDataSet
        Me.ActivitateTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.ActivitateTableAdapter
        Me.ProiectTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.ProiectTableAdapter
        Me.WbsTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.WBSTableAdapter
        Me.ResursaTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.ResursaTableAdapter
        Me.AtasataTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.AtasataTableAdapter
        Me.ofdXLS = New System.Windows.Forms.OpenFileDialog
        Me.UcAtribuire = New ucAtribuire
        Me.UcResurse = New ucResurse
        Me.UcTaskuriProiect = New ucTaskuriProiect
        Me.UcFazeProiect = New ucFazeProiect
        Me.UcDenumireProiect = New ucDenumireProiect
        Me.pnlButoane.SuspendLayout()
        CType(Me.PmDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlButoane
        '
        Me.pnlButoane.Controls.Add(Me.Label1)
        Me.pnlButoane.Controls.Add(Me.btnGata)
        Me.pnlButoane.Controls.Add(Me.btnNext)
        Me.pnlButoane.Controls.Add(Me.btnBack)
        Me.pnlButoane.Controls.Add(Me.btnCancel)
        Me.pnlButoane.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButoane.Location = New System.Drawing.Point(10, 364)
        Me.pnlButoane.Name = "pnlButoane"
        Me.pnlButoane.Size = New System.Drawing.Size(548, 43)
        Me.pnlButoane.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(11, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(527, 2)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Label1"
        '
        'btnGata
        '
        Me.btnGata.Location = New System.Drawing.Point(463, 13)
        Me.btnGata.Name = "btnGata"
        Me.btnGata.Size = New System.Drawing.Size(75, 23)
        Me.btnGata.TabIndex = 3
        Me.btnGata.Text = "Gata"
        Me.btnGata.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(382, 13)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 2
        Me.btnNext.Text = "Inainte >"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.Location = New System.Drawing.Point(301, 13)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(75, 23)
        Me.btnBack.TabIndex = 1
        Me.btnBack.Text = "< Inapoi"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(11, 13)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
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
        'ProiectTableAdapter
        '
        Me.ProiectTableAdapter.ClearBeforeFill = True
        '
        'WbsTableAdapter
        '
        Me.WbsTableAdapter.ClearBeforeFill = True
        '
        'ResursaTableAdapter
        '
        Me.ResursaTableAdapter.ClearBeforeFill = True
        '
        'AtasataTableAdapter
        '
        Me.AtasataTableAdapter.ClearBeforeFill = True
        '
        'ofdXLS
        '
        Me.ofdXLS.RestoreDirectory = True
        '
        'UcAtribuire
        '
        Me.UcAtribuire.Location = New System.Drawing.Point(259, 10)
        Me.UcAtribuire.Name = "UcAtribuire"
        Me.UcAtribuire.Size = New System.Drawing.Size(545, 348)
        Me.UcAtribuire.TabIndex = 6
        Me.UcAtribuire.Visible = False
        '
        'UcResurse
        '
        Me.UcResurse.Location = New System.Drawing.Point(186, 13)
        Me.UcResurse.Name = "UcResurse"
        Me.UcResurse.Size = New System.Drawing.Size(545, 348)
        Me.UcResurse.TabIndex = 5
        Me.UcResurse.Visible = False
        '
        'UcTaskuriProiect
        '
        Me.UcTaskuriProiect.Location = New System.Drawing.Point(147, 20)
        Me.UcTaskuriProiect.Name = "UcTaskuriProiect"
        Me.UcTaskuriProiect.Size = New System.Drawing.Size(545, 348)
        Me.UcTaskuriProiect.TabIndex = 4
        Me.UcTaskuriProiect.Visible = False
        '
        'UcFazeProiect
        '
        Me.UcFazeProiect.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.UcFazeProiect.Location = New System.Drawing.Point(259, 13)
        Me.UcFazeProiect.Name = "UcFazeProiect"
        Me.UcFazeProiect.Size = New System.Drawing.Size(545, 349)
        Me.UcFazeProiect.TabIndex = 3
        Me.UcFazeProiect.Visible = False
        '
        'UcDenumireProiect
        '
        Me.UcDenumireProiect.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.UcDenumireProiect.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcDenumireProiect.Location = New System.Drawing.Point(10, 10)
        Me.UcDenumireProiect.Name = "UcDenumireProiect"
        Me.UcDenumireProiect.Size = New System.Drawing.Size(548, 354)
        Me.UcDenumireProiect.TabIndex = 2
        '
        'Wizard
        '
        Me.AcceptButton = Me.btnNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(568, 417)
        Me.Controls.Add(Me.UcAtribuire)
        Me.Controls.Add(Me.UcResurse)
        Me.Controls.Add(Me.UcTaskuriProiect)
        Me.Controls.Add(Me.UcFazeProiect)
        Me.Controls.Add(Me.UcDenumireProiect)
        Me.Controls.Add(Me.pnlButoane)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Wizard"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Wizard"
        Me.pnlButoane.ResumeLayout(False)
        CType(Me.PmDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlButoane As System.Windows.Forms.Panel
    Friend WithEvents btnGata As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents UcDenumireProiect As GarneTo.ConstructPM.ucDenumireProiect
    Friend WithEvents UcFazeProiect As GarneTo.ConstructPM.ucFazeProiect
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UcTaskuriProiect As GarneTo.ConstructPM.ucTaskuriProiect
    Friend WithEvents PmDataSet As GarneTo.PMDatasets.pmDataSet
    Friend WithEvents ActivitateTableAdapter As GarneTo.PMDatasets.pmDataSetTableAdapters.ActivitateTableAdapter
    Friend WithEvents ProiectTableAdapter As GarneTo.PMDatasets.pmDataSetTableAdapters.ProiectTableAdapter
    Friend WithEvents WbsTableAdapter As GarneTo.PMDatasets.pmDataSetTableAdapters.WBSTableAdapter
    Friend WithEvents UcResurse As GarneTo.ConstructPM.ucResurse
    Friend WithEvents UcAtribuire As GarneTo.ConstructPM.ucAtribuire
    Friend WithEvents ResursaTableAdapter As GarneTo.PMDatasets.pmDataSetTableAdapters.ResursaTableAdapter
    Friend WithEvents AtasataTableAdapter As GarneTo.PMDatasets.pmDataSetTableAdapters.AtasataTableAdapter
    Friend WithEvents ofdXLS As System.Windows.Forms.OpenFileDialog
End Class
