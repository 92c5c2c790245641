<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecuperare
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRecuperare))
        Me.tsbDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolStripPanel1 = New System.Windows.Forms.ToolStripPanel()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsOperatii = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RenameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ProprietatiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lvwProiecte = New System.Windows.Forms.ListView()
        Me.chDenumire = New System.Windows.Forms.ColumnHeader()
        Me.chDimensiune = New System.Windows.Forms.ColumnHeader()
        Me.chModificat = New System.Windows.Forms.ColumnHeader()
        Me.imgListaMare = New System.Windows.Forms.ImageList(Me.components)
        Me.imgListaMica = New System.Windows.Forms.ImageList(Me.components)
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.Fisier = New System.Windows.Forms.ColumnHeader()
        Me.ComasateTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.ComasateTableAdapter()
        Me.SimbolWBSTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.SimbolWBSTableAdapter()
        Me.ZileTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.ZileTableAdapter()
        Me.ResursaTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.ResursaTableAdapter()
        Me.taWBS = New GarneTo.PMDatasets.pmDataSetTableAdapters.WBSTableAdapter()
        Me.taCampuri = New GarneTo.PMDatasets.pmDataSetTableAdapters.CampuriTableAdapter()
        Me.ActivitateTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.ActivitateTableAdapter()
        Me.SalvariTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.SalvariTableAdapter()
        Me.AtasataTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.AtasataTableAdapter()
        Me.ProiectTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.ProiectTableAdapter()
        Me.PrecedentaTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.PrecedentaTableAdapter()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.bgw = New System.ComponentModel.BackgroundWorker()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStripPanel1.SuspendLayout()
        Me.cmsOperatii.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbDelete
        '
        Me.tsbDelete.Image = My.Resources.Resources.emblem_unreadable
        Me.tsbDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDelete.Name = "tsbDelete"
        Me.tsbDelete.Size = New System.Drawing.Size(97, 20)
        Me.tsbDelete.Text = "Sterge salvare"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbDelete, Me.ToolStripSeparator3})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(483, 23)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 23)
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(11, 320)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(461, 2)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Label1"
        '
        'ToolStripPanel1
        '
        Me.ToolStripPanel1.Controls.Add(Me.ToolStrip1)
        Me.ToolStripPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolStripPanel1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripPanel1.Name = "ToolStripPanel1"
        Me.ToolStripPanel1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.ToolStripPanel1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStripPanel1.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ToolStripPanel1.Size = New System.Drawing.Size(483, 23)
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = My.Resources.Resources.edit_cut
        Me.CutToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.CutToolStripMenuItem.Text = "Cut"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = My.Resources.Resources.edit_copy
        Me.CopyToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'cmsOperatii
        '
        Me.cmsOperatii.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToolStripMenuItem, Me.CutToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripMenuItem1, Me.DeleteToolStripMenuItem, Me.RenameToolStripMenuItem, Me.ToolStripMenuItem2, Me.ProprietatiToolStripMenuItem})
        Me.cmsOperatii.Name = "cmsOperatii"
        Me.cmsOperatii.Size = New System.Drawing.Size(136, 148)
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = My.Resources.Resources.edit_paste
        Me.PasteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.PasteToolStripMenuItem.Text = "Paste"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(132, 6)
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Image = My.Resources.Resources.emblem_unreadable
        Me.DeleteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'RenameToolStripMenuItem
        '
        Me.RenameToolStripMenuItem.Image = My.Resources.Resources.RenameFolder
        Me.RenameToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RenameToolStripMenuItem.Name = "RenameToolStripMenuItem"
        Me.RenameToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.RenameToolStripMenuItem.Text = "Rename"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(132, 6)
        '
        'ProprietatiToolStripMenuItem
        '
        Me.ProprietatiToolStripMenuItem.Image = My.Resources.Resources.Properties
        Me.ProprietatiToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ProprietatiToolStripMenuItem.Name = "ProprietatiToolStripMenuItem"
        Me.ProprietatiToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.ProprietatiToolStripMenuItem.Text = "Proprietati"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(399, 327)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 17
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lvwProiecte
        '
        Me.lvwProiecte.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvwProiecte.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Fisier, Me.chDenumire, Me.chDimensiune, Me.chModificat})
        Me.lvwProiecte.ContextMenuStrip = Me.cmsOperatii
        Me.lvwProiecte.FullRowSelect = True
        Me.lvwProiecte.HideSelection = False
        Me.lvwProiecte.LargeImageList = Me.imgListaMare
        Me.lvwProiecte.Location = New System.Drawing.Point(10, 21)
        Me.lvwProiecte.Name = "lvwProiecte"
        Me.lvwProiecte.ShowGroups = False
        Me.lvwProiecte.Size = New System.Drawing.Size(462, 296)
        Me.lvwProiecte.SmallImageList = Me.imgListaMica
        Me.lvwProiecte.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvwProiecte.TabIndex = 18
        Me.lvwProiecte.UseCompatibleStateImageBehavior = False
        Me.lvwProiecte.View = System.Windows.Forms.View.Details
        '
        'chDenumire
        '
        Me.chDenumire.DisplayIndex = 0
        Me.chDenumire.Text = "Denumire proiect"
        Me.chDenumire.Width = 135
        '
        'chDimensiune
        '
        Me.chDimensiune.DisplayIndex = 1
        Me.chDimensiune.Text = "Dimensiune"
        Me.chDimensiune.Width = 70
        '
        'chModificat
        '
        Me.chModificat.DisplayIndex = 2
        Me.chModificat.Text = "Modificat la"
        Me.chModificat.Width = 150
        '
        'imgListaMare
        '
        Me.imgListaMare.ImageStream = CType(resources.GetObject("imgListaMare.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgListaMare.TransparentColor = System.Drawing.Color.Transparent
        Me.imgListaMare.Images.SetKeyName(0, "go-home1.png")
        Me.imgListaMare.Images.SetKeyName(1, "folderopen.bmp")
        Me.imgListaMare.Images.SetKeyName(2, "cab.bmp")
        '
        'imgListaMica
        '
        Me.imgListaMica.ImageStream = CType(resources.GetObject("imgListaMica.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgListaMica.TransparentColor = System.Drawing.Color.Transparent
        Me.imgListaMica.Images.SetKeyName(0, "go-home.png")
        Me.imgListaMica.Images.SetKeyName(1, "folderopenmic.bmp")
        Me.imgListaMica.Images.SetKeyName(2, "cabmic.bmp")
        '
        'btnOpen
        '
        Me.btnOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpen.Location = New System.Drawing.Point(318, 327)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(75, 23)
        Me.btnOpen.TabIndex = 19
        Me.btnOpen.Text = "Recuperare"
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'Fisier
        '
        Me.Fisier.DisplayIndex = 3
        Me.Fisier.Text = "Nume fisier"
        Me.Fisier.Width = 84
        '
        'ComasateTableAdapter
        '
        Me.ComasateTableAdapter.ClearBeforeFill = True
        '
        'SimbolWBSTableAdapter
        '
        Me.SimbolWBSTableAdapter.ClearBeforeFill = True
        '
        'ZileTableAdapter
        '
        Me.ZileTableAdapter.ClearBeforeFill = True
        '
        'ResursaTableAdapter
        '
        Me.ResursaTableAdapter.ClearBeforeFill = True
        '
        'taWBS
        '
        Me.taWBS.ClearBeforeFill = True
        '
        'taCampuri
        '
        Me.taCampuri.ClearBeforeFill = True
        '
        'ActivitateTableAdapter
        '
        Me.ActivitateTableAdapter.ClearBeforeFill = True
        '
        'SalvariTableAdapter
        '
        Me.SalvariTableAdapter.ClearBeforeFill = True
        '
        'AtasataTableAdapter
        '
        Me.AtasataTableAdapter.ClearBeforeFill = True
        '
        'ProiectTableAdapter
        '
        Me.ProiectTableAdapter.ClearBeforeFill = True
        '
        'PrecedentaTableAdapter
        '
        Me.PrecedentaTableAdapter.ClearBeforeFill = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(10, 327)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(299, 23)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar1.TabIndex = 22
        Me.ProgressBar1.Visible = False
        '
        'frmRecuperare
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(483, 354)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStripPanel1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.lvwProiecte)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRecuperare"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recuperare date"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStripPanel1.ResumeLayout(False)
        Me.ToolStripPanel1.PerformLayout()
        Me.cmsOperatii.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsbDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStripPanel1 As System.Windows.Forms.ToolStripPanel
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsOperatii As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RenameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ProprietatiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lvwProiecte As System.Windows.Forms.ListView
    Friend WithEvents chDenumire As System.Windows.Forms.ColumnHeader
    Friend WithEvents chDimensiune As System.Windows.Forms.ColumnHeader
    Friend WithEvents chModificat As System.Windows.Forms.ColumnHeader
    Friend WithEvents imgListaMare As System.Windows.Forms.ImageList
    Friend WithEvents imgListaMica As System.Windows.Forms.ImageList
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents Fisier As System.Windows.Forms.ColumnHeader
    Friend WithEvents ComasateTableAdapter As GarneTo.PMDatasets.pmDataSetTableAdapters.ComasateTableAdapter
    Friend WithEvents SimbolWBSTableAdapter As GarneTo.PMDatasets.pmDataSetTableAdapters.SimbolWBSTableAdapter
    Friend WithEvents ZileTableAdapter As GarneTo.PMDatasets.pmDataSetTableAdapters.ZileTableAdapter
    Friend WithEvents ResursaTableAdapter As GarneTo.PMDatasets.pmDataSetTableAdapters.ResursaTableAdapter
    Friend WithEvents taWBS As GarneTo.PMDatasets.pmDataSetTableAdapters.WBSTableAdapter
    Friend WithEvents taCampuri As GarneTo.PMDatasets.pmDataSetTableAdapters.CampuriTableAdapter
    Friend WithEvents ActivitateTableAdapter As GarneTo.PMDatasets.pmDataSetTableAdapters.ActivitateTableAdapter
    Friend WithEvents SalvariTableAdapter As GarneTo.PMDatasets.pmDataSetTableAdapters.SalvariTableAdapter
    Friend WithEvents AtasataTableAdapter As GarneTo.PMDatasets.pmDataSetTableAdapters.AtasataTableAdapter
    Friend WithEvents ProiectTableAdapter As GarneTo.PMDatasets.pmDataSetTableAdapters.ProiectTableAdapter
    Friend WithEvents PrecedentaTableAdapter As GarneTo.PMDatasets.pmDataSetTableAdapters.PrecedentaTableAdapter
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents bgw As System.ComponentModel.BackgroundWorker
End Class
