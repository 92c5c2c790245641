<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProiecte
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProiecte))
        Me.cmbColectii = New System.Windows.Forms.ComboBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lvwProiecte = New System.Windows.Forms.ListView
        Me.chDenumire = New System.Windows.Forms.ColumnHeader
        Me.chDimensiune = New System.Windows.Forms.ColumnHeader
        Me.chModificat = New System.Windows.Forms.ColumnHeader
        Me.cmsOperatii = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RenameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.ProprietatiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.imgListaMare = New System.Windows.Forms.ImageList(Me.components)
        Me.imgListaMica = New System.Windows.Forms.ImageList(Me.components)
        Me.btnOpen = New System.Windows.Forms.Button
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbColectieNoua = New System.Windows.Forms.ToolStripButton
        Me.tsbStergeColectie = New System.Windows.Forms.ToolStripButton
        Me.tsbNou = New System.Windows.Forms.ToolStripButton
        Me.tsbRename = New System.Windows.Forms.ToolStripButton
        Me.tsbDelete = New System.Windows.Forms.ToolStripButton
        Me.tsbProprietati = New System.Windows.Forms.ToolStripButton
        Me.tsbCopy = New System.Windows.Forms.ToolStripButton
        Me.tsbCut = New System.Windows.Forms.ToolStripButton
        Me.tsbPaste = New System.Windows.Forms.ToolStripButton
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.TilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LargeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripPanel1 = New System.Windows.Forms.ToolStripPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbCale = New System.Windows.Forms.TextBox
        Me.btnSchimbaCale = New System.Windows.Forms.Button
        Me.cmsOperatii.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStripPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbColectii
        '
        Me.cmbColectii.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbColectii.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbColectii.FormattingEnabled = True
        Me.cmbColectii.Location = New System.Drawing.Point(11, 66)
        Me.cmbColectii.Name = "cmbColectii"
        Me.cmbColectii.Size = New System.Drawing.Size(462, 21)
        Me.cmbColectii.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(399, 323)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lvwProiecte
        '
        Me.lvwProiecte.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvwProiecte.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chDenumire, Me.chDimensiune, Me.chModificat})
        Me.lvwProiecte.ContextMenuStrip = Me.cmsOperatii
        Me.lvwProiecte.FullRowSelect = True
        Me.lvwProiecte.HideSelection = False
        Me.lvwProiecte.LargeImageList = Me.imgListaMare
        Me.lvwProiecte.Location = New System.Drawing.Point(11, 93)
        Me.lvwProiecte.Name = "lvwProiecte"
        Me.lvwProiecte.ShowGroups = False
        Me.lvwProiecte.Size = New System.Drawing.Size(462, 225)
        Me.lvwProiecte.SmallImageList = Me.imgListaMica
        Me.lvwProiecte.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvwProiecte.TabIndex = 2
        Me.lvwProiecte.UseCompatibleStateImageBehavior = False
        Me.lvwProiecte.View = System.Windows.Forms.View.Details
        '
        'chDenumire
        '
        Me.chDenumire.Text = "Denumire"
        Me.chDenumire.Width = 180
        '
        'chDimensiune
        '
        Me.chDimensiune.Text = "Dimensiune"
        Me.chDimensiune.Width = 70
        '
        'chModificat
        '
        Me.chModificat.Text = "Modificat la"
        Me.chModificat.Width = 150
        '
        'cmsOperatii
        '
        Me.cmsOperatii.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToolStripMenuItem, Me.CutToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripMenuItem1, Me.DeleteToolStripMenuItem, Me.RenameToolStripMenuItem, Me.ToolStripMenuItem2, Me.ProprietatiToolStripMenuItem})
        Me.cmsOperatii.Name = "cmsOperatii"
        Me.cmsOperatii.Size = New System.Drawing.Size(130, 148)
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = My.Resources.Resources.edit_copy
        Me.CopyToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = My.Resources.Resources.edit_cut
        Me.CutToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.CutToolStripMenuItem.Text = "Cut"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = My.Resources.Resources.edit_paste
        Me.PasteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.PasteToolStripMenuItem.Text = "Paste"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(126, 6)
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Image = My.Resources.Resources.emblem_unreadable
        Me.DeleteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'RenameToolStripMenuItem
        '
        Me.RenameToolStripMenuItem.Image = My.Resources.Resources.RenameFolder
        Me.RenameToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RenameToolStripMenuItem.Name = "RenameToolStripMenuItem"
        Me.RenameToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.RenameToolStripMenuItem.Text = "Rename"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(126, 6)
        '
        'ProprietatiToolStripMenuItem
        '
        Me.ProprietatiToolStripMenuItem.Image = My.Resources.Resources.Properties
        Me.ProprietatiToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ProprietatiToolStripMenuItem.Name = "ProprietatiToolStripMenuItem"
        Me.ProprietatiToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.ProprietatiToolStripMenuItem.Text = "Proprietati"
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
        Me.btnOpen.Location = New System.Drawing.Point(318, 323)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(75, 23)
        Me.btnOpen.TabIndex = 8
        Me.btnOpen.Text = "Open"
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbColectieNoua, Me.tsbStergeColectie, Me.ToolStripSeparator1, Me.tsbNou, Me.tsbRename, Me.tsbDelete, Me.tsbProprietati, Me.ToolStripSeparator3, Me.tsbCopy, Me.tsbCut, Me.tsbPaste, Me.ToolStripSeparator2, Me.ToolStripDropDownButton1})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(485, 23)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbColectieNoua
        '
        Me.tsbColectieNoua.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbColectieNoua.Image = My.Resources.Resources.NewFolder
        Me.tsbColectieNoua.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbColectieNoua.Name = "tsbColectieNoua"
        Me.tsbColectieNoua.Size = New System.Drawing.Size(23, 20)
        Me.tsbColectieNoua.Text = "Colectie noua"
        '
        'tsbStergeColectie
        '
        Me.tsbStergeColectie.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbStergeColectie.Image = My.Resources.Resources.DeleteFolder
        Me.tsbStergeColectie.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStergeColectie.Name = "tsbStergeColectie"
        Me.tsbStergeColectie.Size = New System.Drawing.Size(23, 20)
        Me.tsbStergeColectie.Text = "Sterge colectie"
        '
        'tsbNou
        '
        Me.tsbNou.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbNou.Image = My.Resources.Resources.document
        Me.tsbNou.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNou.Name = "tsbNou"
        Me.tsbNou.Size = New System.Drawing.Size(23, 20)
        Me.tsbNou.Text = "Proiect nou"
        '
        'tsbRename
        '
        Me.tsbRename.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRename.Image = My.Resources.Resources.RenameFolder
        Me.tsbRename.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRename.Name = "tsbRename"
        Me.tsbRename.Size = New System.Drawing.Size(23, 20)
        Me.tsbRename.Text = "Redenumeste proiect"
        '
        'tsbDelete
        '
        Me.tsbDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbDelete.Image = My.Resources.Resources.emblem_unreadable
        Me.tsbDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDelete.Name = "tsbDelete"
        Me.tsbDelete.Size = New System.Drawing.Size(23, 20)
        Me.tsbDelete.Text = "Sterge proiect"
        '
        'tsbProprietati
        '
        Me.tsbProprietati.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbProprietati.Image = My.Resources.Resources.Properties
        Me.tsbProprietati.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbProprietati.Name = "tsbProprietati"
        Me.tsbProprietati.Size = New System.Drawing.Size(23, 20)
        Me.tsbProprietati.Text = "Proprietati"
        '
        'tsbCopy
        '
        Me.tsbCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCopy.Image = My.Resources.Resources.edit_copy
        Me.tsbCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCopy.Name = "tsbCopy"
        Me.tsbCopy.Size = New System.Drawing.Size(23, 20)
        Me.tsbCopy.Text = "Copy"
        '
        'tsbCut
        '
        Me.tsbCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCut.Image = My.Resources.Resources.edit_cut
        Me.tsbCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCut.Name = "tsbCut"
        Me.tsbCut.Size = New System.Drawing.Size(23, 20)
        Me.tsbCut.Text = "Cut"
        '
        'tsbPaste
        '
        Me.tsbPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPaste.Image = My.Resources.Resources.edit_paste
        Me.tsbPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPaste.Name = "tsbPaste"
        Me.tsbPaste.Size = New System.Drawing.Size(23, 20)
        Me.tsbPaste.Text = "Paste"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TilesToolStripMenuItem, Me.IconsToolStripMenuItem, Me.LargeToolStripMenuItem, Me.DetailsToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.view
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(29, 20)
        Me.ToolStripDropDownButton1.Text = "Modalitate de afisare"
        '
        'TilesToolStripMenuItem
        '
        Me.TilesToolStripMenuItem.Name = "TilesToolStripMenuItem"
        Me.TilesToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.TilesToolStripMenuItem.Text = "Tiles"
        '
        'IconsToolStripMenuItem
        '
        Me.IconsToolStripMenuItem.Name = "IconsToolStripMenuItem"
        Me.IconsToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.IconsToolStripMenuItem.Text = "Icons"
        '
        'LargeToolStripMenuItem
        '
        Me.LargeToolStripMenuItem.Name = "LargeToolStripMenuItem"
        Me.LargeToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.LargeToolStripMenuItem.Text = "List"
        '
        'DetailsToolStripMenuItem
        '
        Me.DetailsToolStripMenuItem.Name = "DetailsToolStripMenuItem"
        Me.DetailsToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.DetailsToolStripMenuItem.Text = "Details"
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
        Me.ToolStripPanel1.Size = New System.Drawing.Size(485, 23)
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(11, 316)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(461, 2)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Label1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(129, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Calea catre baza de date:"
        '
        'tbCale
        '
        Me.tbCale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCale.Location = New System.Drawing.Point(11, 42)
        Me.tbCale.Name = "tbCale"
        Me.tbCale.ReadOnly = True
        Me.tbCale.Size = New System.Drawing.Size(412, 20)
        Me.tbCale.TabIndex = 13
        '
        'btnSchimbaCale
        '
        Me.btnSchimbaCale.Location = New System.Drawing.Point(429, 40)
        Me.btnSchimbaCale.Name = "btnSchimbaCale"
        Me.btnSchimbaCale.Size = New System.Drawing.Size(43, 23)
        Me.btnSchimbaCale.TabIndex = 14
        Me.btnSchimbaCale.Text = "..."
        Me.btnSchimbaCale.UseVisualStyleBackColor = True
        Me.btnSchimbaCale.Visible = False
        '
        'frmProiecte
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(485, 356)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnSchimbaCale)
        Me.Controls.Add(Me.tbCale)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lvwProiecte)
        Me.Controls.Add(Me.ToolStripPanel1)
        Me.Controls.Add(Me.cmbColectii)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmProiecte"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Proiecte"
        Me.cmsOperatii.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStripPanel1.ResumeLayout(False)
        Me.ToolStripPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbColectii As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lvwProiecte As System.Windows.Forms.ListView
    Friend WithEvents imgListaMare As System.Windows.Forms.ImageList
    Friend WithEvents imgListaMica As System.Windows.Forms.ImageList
    Friend WithEvents chDenumire As System.Windows.Forms.ColumnHeader
    Friend WithEvents chDimensiune As System.Windows.Forms.ColumnHeader
    Friend WithEvents chModificat As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents tsbColectieNoua As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbStergeColectie As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbProprietati As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbCut As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IconsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LargeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbNou As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripPanel1 As System.Windows.Forms.ToolStripPanel
    Friend WithEvents tsbRename As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmsOperatii As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RenameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ProprietatiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbCale As System.Windows.Forms.TextBox
    Friend WithEvents btnSchimbaCale As System.Windows.Forms.Button
End Class
