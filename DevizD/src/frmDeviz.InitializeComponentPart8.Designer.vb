Partial Class frmDeviz
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDeviz))
        Dim DataGridViewCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'Label68
        '
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label68.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label68.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(262, 19)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(83, 20)
        Me.Label68.TabIndex = 36
        Me.Label68.Text = "Transport"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label63
        '
        Me.Label63.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label63.BackColor = System.Drawing.Color.Silver
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label63.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(137, 100)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(304, 20)
        Me.Label63.TabIndex = 136
        Me.Label63.Text = "Actualizez indicii CAEN pentru materialele decontate"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label63.Visible = False
        '
        'Label69
        '
        Me.Label69.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label69.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label69.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(421, 76)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(20, 20)
        Me.Label69.TabIndex = 83
        Me.Label69.Text = "%"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label71
        '
        Me.Label71.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label71.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label71.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(345, 19)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(96, 20)
        Me.Label71.TabIndex = 34
        Me.Label71.Text = "Total"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtActualizareCAENDiferentaMaterial
        '
        Me.txtActualizareCAENDiferentaMaterial.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizareCAENDiferentaMaterial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizareCAENDiferentaMaterial.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizareCAENDiferentaMaterial.ForeColor = System.Drawing.Color.Black
        Me.txtActualizareCAENDiferentaMaterial.Location = New System.Drawing.Point(13, 76)
        Me.txtActualizareCAENDiferentaMaterial.Name = "txtActualizareCAENDiferentaMaterial"
        Me.txtActualizareCAENDiferentaMaterial.NumberFormat = ""
        Me.txtActualizareCAENDiferentaMaterial.ReadOnly = True
        Me.txtActualizareCAENDiferentaMaterial.Size = New System.Drawing.Size(64, 20)
        Me.txtActualizareCAENDiferentaMaterial.TabIndex = 33
        Me.txtActualizareCAENDiferentaMaterial.Text = "0"
        Me.txtActualizareCAENDiferentaMaterial.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizareCAENDiferentaMaterial.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtActualizareCAENDiferentaTotal
        '
        Me.txtActualizareCAENDiferentaTotal.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizareCAENDiferentaTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizareCAENDiferentaTotal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizareCAENDiferentaTotal.ForeColor = System.Drawing.Color.Black
        Me.txtActualizareCAENDiferentaTotal.Location = New System.Drawing.Point(345, 76)
        Me.txtActualizareCAENDiferentaTotal.Name = "txtActualizareCAENDiferentaTotal"
        Me.txtActualizareCAENDiferentaTotal.NumberFormat = ""
        Me.txtActualizareCAENDiferentaTotal.ReadOnly = True
        Me.txtActualizareCAENDiferentaTotal.Size = New System.Drawing.Size(76, 20)
        Me.txtActualizareCAENDiferentaTotal.TabIndex = 35
        Me.txtActualizareCAENDiferentaTotal.Text = "0"
        Me.txtActualizareCAENDiferentaTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizareCAENDiferentaTotal.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label66
        '
        Me.Label66.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label66.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label66.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(179, 19)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(83, 20)
        Me.Label66.TabIndex = 86
        Me.Label66.Text = "Utilaje"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtActualizareCAENDiferentaTransport
        '
        Me.txtActualizareCAENDiferentaTransport.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizareCAENDiferentaTransport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizareCAENDiferentaTransport.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizareCAENDiferentaTransport.ForeColor = System.Drawing.Color.Black
        Me.txtActualizareCAENDiferentaTransport.Location = New System.Drawing.Point(262, 76)
        Me.txtActualizareCAENDiferentaTransport.Name = "txtActualizareCAENDiferentaTransport"
        Me.txtActualizareCAENDiferentaTransport.NumberFormat = ""
        Me.txtActualizareCAENDiferentaTransport.ReadOnly = True
        Me.txtActualizareCAENDiferentaTransport.Size = New System.Drawing.Size(63, 20)
        Me.txtActualizareCAENDiferentaTransport.TabIndex = 37
        Me.txtActualizareCAENDiferentaTransport.Text = "0"
        Me.txtActualizareCAENDiferentaTransport.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizareCAENDiferentaTransport.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label70
        '
        Me.Label70.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label70.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label70.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(13, 19)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(83, 20)
        Me.Label70.TabIndex = 32
        Me.Label70.Text = "Materiale"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtActualizareCAENDiferentaUtilaj
        '
        Me.txtActualizareCAENDiferentaUtilaj.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizareCAENDiferentaUtilaj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizareCAENDiferentaUtilaj.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizareCAENDiferentaUtilaj.ForeColor = System.Drawing.Color.Black
        Me.txtActualizareCAENDiferentaUtilaj.Location = New System.Drawing.Point(179, 76)
        Me.txtActualizareCAENDiferentaUtilaj.Name = "txtActualizareCAENDiferentaUtilaj"
        Me.txtActualizareCAENDiferentaUtilaj.NumberFormat = ""
        Me.txtActualizareCAENDiferentaUtilaj.ReadOnly = True
        Me.txtActualizareCAENDiferentaUtilaj.Size = New System.Drawing.Size(63, 20)
        Me.txtActualizareCAENDiferentaUtilaj.TabIndex = 87
        Me.txtActualizareCAENDiferentaUtilaj.Text = "0"
        Me.txtActualizareCAENDiferentaUtilaj.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizareCAENDiferentaUtilaj.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cmsDecont
        '
        Me.cmsDecont.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCntRealizat, Me.tsmiRenuntArticol, Me.CantitateSuplimentataToolStripMenuItem})
        Me.cmsDecont.Name = "ContextMenuStrip1"
        Me.cmsDecont.Size = New System.Drawing.Size(196, 70)
        '
        'tsDeviz
        '
        Me.tsDeviz.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsb___Cut, Me.tsb___Copy, Me.tsb___Paste, Me.tsb___Stergere, Me.tsbUndo, Me.tssUndo, Me.tsbRedo, Me.tssRedo, Me.tss___3, Me.tsb___MoveUp, Me.tsb___MoveDown, Me.tsb___Expand, Me.tsb___Colapse, Me.tss___2, Me.tsb___Cautare, Me.tsb___Cautare___btnAnterior, Me.tsb___Cautare___tstbCautare, Me.tsb___Cautare___btnUrmator, Me.btnSelecteazaAG, Me.tss___1, Me.tsbtnArticol, Me.tsbtnAdaugareArticolGeneric, Me.tsbtnActivareAdaugareExpert, Me.tsbtnTipAdaugareExpert, Me.tsbtnAdaugareSF, Me.tsbtnAdaugareTransport, Me.ToolStripSeparator11, Me.tsbtnGrupare, Me.tsbtnDegrupare, Me.tsbtnEditareReteta, Me.tsbtnListaResurse, Me.ToolStripSeparator6, Me.tsbtnProprietati, Me.tsbtnSirCalculCantitate, Me.btnCalculInves, Me.tsbtnCalcul, Me.tsbtnOptiuniCalculare, Me.tsbtnReindexare, Me.tsddbRapoarteAM, Me.tsddbRapoarteDeviz, Me.ToolStripSeparator7, Me.tsbRealizat, Me.tsbSuplimentat, Me.tsbtnSalvare, Me.tsbtnSalvareCa, Me.tsbtnIesire, Me.tsbtnMonedaCalcul})
        Me.tsDeviz.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.tsDeviz.Location = New System.Drawing.Point(0, 24)
        Me.tsDeviz.Name = "tsDeviz"
        Me.tsDeviz.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.tsDeviz.Size = New System.Drawing.Size(1795, 39)
        Me.tsDeviz.TabIndex = 95
        Me.tsDeviz.Text = "ToolStrip1"
        '
        'tsb___Cut
        '
        Me.tsb___Cut.AutoSize = False
        Me.tsb___Cut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Cut.Image = My.Resources.Resources.Editare_CUT
        Me.tsb___Cut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Cut.Name = "tsb___Cut"
        Me.tsb___Cut.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Cut.Text = "Cut"
        '
        'tsb___Copy
        '
        Me.tsb___Copy.AutoSize = False
        Me.tsb___Copy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Copy.Image = My.Resources.Resources.Editare_COPY
        Me.tsb___Copy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Copy.Name = "tsb___Copy"
        Me.tsb___Copy.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Copy.Text = "Copy"
        '
        'tsb___Paste
        '
        Me.tsb___Paste.AutoSize = False
        Me.tsb___Paste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Paste.Image = My.Resources.Resources.Editare_PASTE
        Me.tsb___Paste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Paste.Name = "tsb___Paste"
        Me.tsb___Paste.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Paste.Text = "Paste"
        '
        'tsb___Stergere
        '
        Me.tsb___Stergere.AutoSize = False
        Me.tsb___Stergere.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Stergere.Image = My.Resources.Resources.Editare_DELETE
        Me.tsb___Stergere.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Stergere.Name = "tsb___Stergere"
        Me.tsb___Stergere.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Stergere.Text = "Stergere"
        '
        'tsbUndo
        '
        Me.tsbUndo.AutoSize = False
        Me.tsbUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbUndo.Enabled = False
        Me.tsbUndo.Image = My.Resources.Resources.Editare_Undo
        Me.tsbUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbUndo.Name = "tsbUndo"
        Me.tsbUndo.Size = New System.Drawing.Size(36, 36)
        Me.tsbUndo.Text = "Undo"
        Me.tsbUndo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbUndo.ToolTipText = "Undo"
        '
        'tssUndo
        '
        Me.tssUndo.AutoSize = False
        Me.tssUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.tssUndo.DropDown = Me.cmsUndo
        Me.tssUndo.Enabled = False
        Me.tssUndo.Image = My.Resources.Resources.Editare_Undo
        Me.tssUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssUndo.Name = "tssUndo"
        Me.tssUndo.Size = New System.Drawing.Size(10, 36)
        '
        'cmsUndo
        '
        Me.cmsUndo.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.cmsUndo.Name = "cmsUndoPoint"
        Me.cmsUndo.OwnerItem = Me.tssUndo
        Me.cmsUndo.ShowImageMargin = False
        Me.cmsUndo.Size = New System.Drawing.Size(36, 4)
        '
        'tsbRedo
        '
        Me.tsbRedo.AutoSize = False
        Me.tsbRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRedo.Enabled = False
        Me.tsbRedo.Image = My.Resources.Resources.Editare_Redo
        Me.tsbRedo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRedo.Name = "tsbRedo"
        Me.tsbRedo.Size = New System.Drawing.Size(36, 36)
        Me.tsbRedo.Text = "Redo"
        Me.tsbRedo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbRedo.ToolTipText = "Redo"
        '
        'tssRedo
        '
        Me.tssRedo.AutoSize = False
        Me.tssRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.tssRedo.DropDown = Me.cmsRedo
        Me.tssRedo.Enabled = False
        Me.tssRedo.Image = My.Resources.Resources.Editare_Redo
        Me.tssRedo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssRedo.Name = "tssRedo"
        Me.tssRedo.Size = New System.Drawing.Size(10, 36)
        '
        'cmsRedo
        '
        Me.cmsRedo.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.cmsRedo.Name = "cmsUndoPoint"
        Me.cmsRedo.OwnerItem = Me.tssRedo
        Me.cmsRedo.ShowImageMargin = False
        Me.cmsRedo.Size = New System.Drawing.Size(36, 4)
        '
        'tss___3
        '
        Me.tss___3.AutoSize = False
        Me.tss___3.Name = "tss___3"
        Me.tss___3.Size = New System.Drawing.Size(6, 36)
        '
        'tsb___MoveUp
        '
        Me.tsb___MoveUp.AutoSize = False
        Me.tsb___MoveUp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___MoveUp.Image = My.Resources.Resources.Editare_Move_UP
        Me.tsb___MoveUp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___MoveUp.Name = "tsb___MoveUp"
        Me.tsb___MoveUp.Size = New System.Drawing.Size(36, 36)
        Me.tsb___MoveUp.Text = "Muta linia sus"
        Me.tsb___MoveUp.ToolTipText = "Muta linia sus"
        '
        'tsb___MoveDown
        '
        Me.tsb___MoveDown.AutoSize = False
        Me.tsb___MoveDown.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___MoveDown.Image = My.Resources.Resources.Editare_Move_DOWN
        Me.tsb___MoveDown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___MoveDown.Name = "tsb___MoveDown"
        Me.tsb___MoveDown.Size = New System.Drawing.Size(36, 36)
        Me.tsb___MoveDown.Text = "Muta linia jos"
        Me.tsb___MoveDown.ToolTipText = "Muta linia jos"
        '
        'tsb___Expand
        '
        Me.tsb___Expand.AutoSize = False
        Me.tsb___Expand.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Expand.Image = My.Resources.Resources.Vizualizare_Expand
        Me.tsb___Expand.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Expand.Name = "tsb___Expand"
        Me.tsb___Expand.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Expand.Text = "Extinde"
        '
        'tsb___Colapse
        '
        Me.tsb___Colapse.AutoSize = False
        Me.tsb___Colapse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Colapse.Image = My.Resources.Resources.Vizualizare_Collapse
        Me.tsb___Colapse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Colapse.Name = "tsb___Colapse"
        Me.tsb___Colapse.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Colapse.Text = "Restrange"
        '
        'tss___2
        '
        Me.tss___2.AutoSize = False
        Me.tss___2.Name = "tss___2"
        Me.tss___2.Size = New System.Drawing.Size(6, 36)
        '
        'tsb___Cautare
        '
        Me.tsb___Cautare.AutoSize = False
        Me.tsb___Cautare.Checked = True
        Me.tsb___Cautare.CheckOnClick = True
        Me.tsb___Cautare.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsb___Cautare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Cautare.Image = My.Resources.Resources.Editare_Cautare_1
        Me.tsb___Cautare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Cautare.Name = "tsb___Cautare"
        Me.tsb___Cautare.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Cautare.Text = "Cautare"
        '
        'tsb___Cautare___btnAnterior
        '
        Me.tsb___Cautare___btnAnterior.AutoSize = False
        Me.tsb___Cautare___btnAnterior.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Cautare___btnAnterior.Image = My.Resources.Resources.aaaaaa___back_blue
        Me.tsb___Cautare___btnAnterior.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Cautare___btnAnterior.Name = "tsb___Cautare___btnAnterior"
        Me.tsb___Cautare___btnAnterior.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Cautare___btnAnterior.Text = "Anterior"
        '
        'tsb___Cautare___tstbCautare
        '
        Me.tsb___Cautare___tstbCautare.AutoSize = False
        Me.tsb___Cautare___tstbCautare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsb___Cautare___tstbCautare.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tsb___Cautare___tstbCautare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tsb___Cautare___tstbCautare.Name = "tsb___Cautare___tstbCautare"
        Me.tsb___Cautare___tstbCautare.Size = New System.Drawing.Size(150, 23)
        Me.tsb___Cautare___tstbCautare.Text = "introduceti criteriul de cautare"
        '
        'tsb___Cautare___btnUrmator
        '
        Me.tsb___Cautare___btnUrmator.AutoSize = False
        Me.tsb___Cautare___btnUrmator.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Cautare___btnUrmator.Image = My.Resources.Resources.aaaaaa___next_blue
        Me.tsb___Cautare___btnUrmator.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Cautare___btnUrmator.Name = "tsb___Cautare___btnUrmator"
        Me.tsb___Cautare___btnUrmator.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Cautare___btnUrmator.Text = "Urmator"
        '
        'btnSelecteazaAG
        '
        Me.btnSelecteazaAG.AutoSize = False
        Me.btnSelecteazaAG.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSelecteazaAG.Image = My.Resources.Resources.EditorDeviz_SelectareArticoleGenerice
        Me.btnSelecteazaAG.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSelecteazaAG.Name = "btnSelecteazaAG"
        Me.btnSelecteazaAG.Size = New System.Drawing.Size(36, 36)
        Me.btnSelecteazaAG.Text = "Selecteaza articole generice"
        '
        'tss___1
        '
        Me.tss___1.AutoSize = False
        Me.tss___1.Name = "tss___1"
        Me.tss___1.Size = New System.Drawing.Size(4, 36)
        '
        'tsbtnArticol
        '
        Me.tsbtnArticol.AutoSize = False
        Me.tsbtnArticol.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnArticol.Image = My.Resources.Resources.EditorDeviz_Adaugare_ArticolSurse
        Me.tsbtnArticol.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnArticol.Name = "tsbtnArticol"
        Me.tsbtnArticol.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnArticol.Text = "Adaugare articol"
        Me.tsbtnArticol.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnAdaugareArticolGeneric
        '
        Me.tsbtnAdaugareArticolGeneric.AutoSize = False
        Me.tsbtnAdaugareArticolGeneric.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnAdaugareArticolGeneric.Image = My.Resources.Resources.EditorDeviz_Adaugare_ArticolGeneric
        Me.tsbtnAdaugareArticolGeneric.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnAdaugareArticolGeneric.Name = "tsbtnAdaugareArticolGeneric"
        Me.tsbtnAdaugareArticolGeneric.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnAdaugareArticolGeneric.Text = "Adaugare articol generic"
        Me.tsbtnAdaugareArticolGeneric.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnActivareAdaugareExpert
        '
        Me.tsbtnActivareAdaugareExpert.AutoSize = False
        Me.tsbtnActivareAdaugareExpert.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnActivareAdaugareExpert.Image = My.Resources.Resources.Diverse_Activare
        Me.tsbtnActivareAdaugareExpert.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnActivareAdaugareExpert.Name = "tsbtnActivareAdaugareExpert"
        Me.tsbtnActivareAdaugareExpert.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnActivareAdaugareExpert.Text = "Activare adaugare expert"
        Me.tsbtnActivareAdaugareExpert.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnTipAdaugareExpert
        '
        Me.tsbtnTipAdaugareExpert.AutoSize = False
        Me.tsbtnTipAdaugareExpert.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnTipAdaugareExpert.Image = My.Resources.Resources.EditorDeviz_AdaugareExpert_Articol
        Me.tsbtnTipAdaugareExpert.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnTipAdaugareExpert.Name = "tsbtnTipAdaugareExpert"
        Me.tsbtnTipAdaugareExpert.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnTipAdaugareExpert.Text = "Expert: articole"
        Me.tsbtnTipAdaugareExpert.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnAdaugareSF
        '
        Me.tsbtnAdaugareSF.AutoSize = False
        Me.tsbtnAdaugareSF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnAdaugareSF.Image = My.Resources.Resources.EditorDeviz_Adaugare_StadiuFizic
        Me.tsbtnAdaugareSF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnAdaugareSF.Name = "tsbtnAdaugareSF"
        Me.tsbtnAdaugareSF.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnAdaugareSF.Text = "Adaugare stadiu fizic"
        Me.tsbtnAdaugareSF.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnAdaugareTransport
        '
        Me.tsbtnAdaugareTransport.AutoSize = False
        Me.tsbtnAdaugareTransport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnAdaugareTransport.Image = My.Resources.Resources.Resurse_4_Transport
        Me.tsbtnAdaugareTransport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnAdaugareTransport.Name = "tsbtnAdaugareTransport"
        Me.tsbtnAdaugareTransport.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnAdaugareTransport.Text = "Generare transport"
        Me.tsbtnAdaugareTransport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.AutoSize = False
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(4, 36)
        '
        'tsbtnGrupare
        '
        Me.tsbtnGrupare.AutoSize = False
        Me.tsbtnGrupare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnGrupare.Image = My.Resources.Resources.Diverse_Grupare
        Me.tsbtnGrupare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnGrupare.Name = "tsbtnGrupare"
        Me.tsbtnGrupare.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnGrupare.Text = "Grupare"
        Me.tsbtnGrupare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnDegrupare
        '
        Me.tsbtnDegrupare.AutoSize = False
        Me.tsbtnDegrupare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnDegrupare.Image = My.Resources.Resources.Diverse_Degrupare
        Me.tsbtnDegrupare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnDegrupare.Name = "tsbtnDegrupare"
        Me.tsbtnDegrupare.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnDegrupare.Text = "Degrupare"
        Me.tsbtnDegrupare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnEditareReteta
        '
        Me.tsbtnEditareReteta.AutoSize = False
        Me.tsbtnEditareReteta.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnEditareReteta.Image = My.Resources.Resources.Diverse_Editare
        Me.tsbtnEditareReteta.ImageTransparentColor = System.Drawing.Color.Gainsboro
        Me.tsbtnEditareReteta.Name = "tsbtnEditareReteta"
        Me.tsbtnEditareReteta.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnEditareReteta.Text = "Editare reteta"
        Me.tsbtnEditareReteta.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnListaResurse
        '
        Me.tsbtnListaResurse.AutoSize = False
        Me.tsbtnListaResurse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnListaResurse.Image = My.Resources.Resources.Investitii_Fisier_BP
        Me.tsbtnListaResurse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnListaResurse.Name = "tsbtnListaResurse"
        Me.tsbtnListaResurse.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnListaResurse.Text = "Baza de pret"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.AutoSize = False
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(4, 36)
        '
        'tsbtnProprietati
        '
        Me.tsbtnProprietati.AutoSize = False
        Me.tsbtnProprietati.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnProprietati.Image = My.Resources.Resources.General_Setari
        Me.tsbtnProprietati.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnProprietati.Name = "tsbtnProprietati"
        Me.tsbtnProprietati.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnProprietati.Text = "Proprietati"
        Me.tsbtnProprietati.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnProprietati.Visible = False
        '
        'tsbtnSirCalculCantitate
        '
        Me.tsbtnSirCalculCantitate.AutoSize = False
        Me.tsbtnSirCalculCantitate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnSirCalculCantitate.Image = My.Resources.Resources.Editare_CalculCantitate
        Me.tsbtnSirCalculCantitate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSirCalculCantitate.Name = "tsbtnSirCalculCantitate"
        Me.tsbtnSirCalculCantitate.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnSirCalculCantitate.Text = "Calcul cantitate"
        Me.tsbtnSirCalculCantitate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnCalcul
        '
        Me.tsbtnCalcul.AutoSize = False
        Me.tsbtnCalcul.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnCalcul.Image = My.Resources.Resources.Vizualizare_Calculare
        Me.tsbtnCalcul.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCalcul.Name = "tsbtnCalcul"
        Me.tsbtnCalcul.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnCalcul.Text = "Calculare"
        Me.tsbtnCalcul.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnReindexare
        '
        Me.tsbtnReindexare.AutoSize = False
        Me.tsbtnReindexare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnReindexare.Image = My.Resources.Resources.General_Recalculare_Pozitie
        Me.tsbtnReindexare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnReindexare.Name = "tsbtnReindexare"
        Me.tsbtnReindexare.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnReindexare.Text = "Reindexare pozitii"
        Me.tsbtnReindexare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.AutoSize = False
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(4, 36)
        '
        'tsbRealizat
        '
        Me.tsbRealizat.AutoSize = False
        Me.tsbRealizat.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRealizat.Image = My.Resources.Resources.EditorDeviz_Realizari
        Me.tsbRealizat.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRealizat.Name = "tsbRealizat"
        Me.tsbRealizat.Size = New System.Drawing.Size(36, 36)
        Me.tsbRealizat.Text = "Realizat"
        Me.tsbRealizat.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbRealizat.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbRealizat.Visible = False
        '
        'tsbSuplimentat
        '
        Me.tsbSuplimentat.AutoSize = False
        Me.tsbSuplimentat.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSuplimentat.Image = My.Resources.Resources.EditorDeviz_Suplimentari
        Me.tsbSuplimentat.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSuplimentat.Name = "tsbSuplimentat"
        Me.tsbSuplimentat.Size = New System.Drawing.Size(36, 36)
        Me.tsbSuplimentat.Text = "Suplimentat"
        Me.tsbSuplimentat.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbSuplimentat.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbSuplimentat.Visible = False
        '
        'tsbtnSalvare
        '
        Me.tsbtnSalvare.AutoSize = False
        Me.tsbtnSalvare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnSalvare.Image = My.Resources.Resources.General_Salvare
        Me.tsbtnSalvare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSalvare.Name = "tsbtnSalvare"
        Me.tsbtnSalvare.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnSalvare.Text = "Salvare"
        Me.tsbtnSalvare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnSalvareCa
        '
        Me.tsbtnSalvareCa.AutoSize = False
        Me.tsbtnSalvareCa.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnSalvareCa.Image = My.Resources.Resources.General_SalvareCa
        Me.tsbtnSalvareCa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSalvareCa.Name = "tsbtnSalvareCa"
        Me.tsbtnSalvareCa.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnSalvareCa.Text = "Salvare ca"
        Me.tsbtnSalvareCa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnIesire
        '
        Me.tsbtnIesire.AutoSize = False
        Me.tsbtnIesire.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnIesire.Image = My.Resources.Resources.General_Iesire
        Me.tsbtnIesire.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnIesire.Name = "tsbtnIesire"
        Me.tsbtnIesire.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnIesire.Text = "Iesire"
        Me.tsbtnIesire.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbtnIesire.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnMonedaCalcul
        '
        Me.tsbtnMonedaCalcul.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnMonedaCalcul.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbtnMonedaCalcul.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tsbtnMonedaCalcul.Image = CType(resources.GetObject("tsbtnMonedaCalcul.Image"), System.Drawing.Image)
        Me.tsbtnMonedaCalcul.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnMonedaCalcul.Name = "tsbtnMonedaCalcul"
        Me.tsbtnMonedaCalcul.Size = New System.Drawing.Size(56, 36)
        Me.tsbtnMonedaCalcul.Text = "Moneda"
        '
        'TimerSelectareCelulacorpDeviz
        '
        Me.TimerSelectareCelulacorpDeviz.Interval = 20
        '
        'TimerResetarePrimaCelulaVizibila
        '
        Me.TimerResetarePrimaCelulaVizibila.Interval = 300
        '
        'pnlAdaugareExpert
        '
        Me.pnlAdaugareExpert.AutoSize = True
        Me.pnlAdaugareExpert.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlAdaugareExpert.Controls.Add(Me.dgvAdaugareExpert)
        Me.pnlAdaugareExpert.Controls.Add(Me.cmbFiltruAdaugareExpert)
        Me.pnlAdaugareExpert.Controls.Add(Me.lblAntetAdaugareExpert)
        Me.pnlAdaugareExpert.Location = New System.Drawing.Point(1955, 0)
        Me.pnlAdaugareExpert.Name = "pnlAdaugareExpert"
        Me.pnlAdaugareExpert.Size = New System.Drawing.Size(44, 44)
        Me.pnlAdaugareExpert.TabIndex = 101
        Me.pnlAdaugareExpert.Visible = False
        '
        'dgvAdaugareExpert
        '
        Me.dgvAdaugareExpert.AfiseazaButonExport = False
        Me.dgvAdaugareExpert.AfiseazaButonExportPermanent = False
        Me.dgvAdaugareExpert.AllowUserToAddRows = False
        Me.dgvAdaugareExpert.AllowUserToDeleteRows = False
        Me.dgvAdaugareExpert.AutoGenerateColumns = False
        Me.dgvAdaugareExpert.AutoGerenareColoane = False
        Me.dgvAdaugareExpert.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvAdaugareExpert.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvAdaugareExpert.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvAdaugareExpert.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        DataGridViewCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAdaugareExpert.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle
    End Sub

End Class
