Partial Class frmCalculCantitate
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalculCantitate))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tbDen = New System.Windows.Forms.TextBox()
        Me.tbFormula = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.cmsMeniu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiSum = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDif = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiComment = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSubtotal = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiConvertesteLiniiIn = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiConvertesteLiniiIn_Plus = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiConvertesteLiniiIn_Minus = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiConvertesteLiniiIn_Text = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiSterge = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiInlocuire = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareInFata = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdaugareLaSfarsit = New System.Windows.Forms.ToolStripMenuItem()
        Me.dsSir = New System.Data.DataSet()
        Me.DataTable1 = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.DataColumn6 = New System.Data.DataColumn()
        Me.DataColumn13 = New System.Data.DataColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chkFaraSirCalcul = New System.Windows.Forms.CheckBox()
        Me.chkCuSirCalcul = New System.Windows.Forms.CheckBox()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.tbVizualizare = New System.Windows.Forms.RichTextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chkStructuraCompleta = New System.Windows.Forms.CheckBox()
        Me.rbtAdaugaLinieDInAltArticol = New System.Windows.Forms.RadioButton()
        Me.trvInvestitii = New GarneTo.DataSourceComponents.Investitii_DataSourceTreeview()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.dgvSirAlteArticole = New GarneTo.Utilitare.DataGridViewExport()
        Me.btnCalc = New System.Windows.Forms.Button()
        Me.pnlPreluare = New System.Windows.Forms.Panel()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.btnSum = New System.Windows.Forms.RadioButton()
        Me.btnComment = New System.Windows.Forms.RadioButton()
        Me.btnDif = New System.Windows.Forms.RadioButton()
        Me.btnSubtotal = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnOptiuniRotunjire = New System.Windows.Forms.Button()
        Me.tbROT = New System.Windows.Forms.TextBox()
        Me.tbTotal = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dgvSir = New GarneTo.Utilitare.DataGridViewExport()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnInlocuiesteFormulaCuRezultatCalcul = New System.Windows.Forms.Button()
        Me.rbtAfiseazaAscunde = New System.Windows.Forms.CheckBox()
        Me.btnDown = New System.Windows.Forms.Button()
        Me.btnUp = New System.Windows.Forms.Button()
        Me.dsSirArticoleInvestitie = New System.Data.DataSet()
        Me.DataTable2 = New System.Data.DataTable()
        Me.DataColumn7 = New System.Data.DataColumn()
        Me.DataColumn8 = New System.Data.DataColumn()
        Me.DataColumn9 = New System.Data.DataColumn()
        Me.DataColumn10 = New System.Data.DataColumn()
        Me.DataColumn11 = New System.Data.DataColumn()
        Me.DataColumn12 = New System.Data.DataColumn()
        Me.DataColumn14 = New System.Data.DataColumn()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.pnlACAD = New System.Windows.Forms.Panel()
        Me.tbPagini = New System.Windows.Forms.TabControl()
        Me.tbCalcul = New System.Windows.Forms.TabPage()
        Me.tbAcad = New System.Windows.Forms.TabPage()
        Me.chkToateInvestitiile = New System.Windows.Forms.CheckBox()
        Me.cmsMeniu.SuspendLayout()
        CType(Me.dsSir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.dgvSirAlteArticole, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPreluare.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvSir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.dsSirArticoleInvestitie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPagini.SuspendLayout()
        Me.tbCalcul.SuspendLayout()
        Me.tbAcad.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbDen
        '
        Me.tbDen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbDen.Location = New System.Drawing.Point(114, -18)
        Me.tbDen.Name = "tbDen"
        Me.tbDen.Size = New System.Drawing.Size(41, 20)
        Me.tbDen.TabIndex = 2
        Me.tbDen.Visible = False
        '
        'tbFormula
        '
        Me.tbFormula.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbFormula.BackColor = System.Drawing.SystemColors.Info
        Me.tbFormula.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFormula.Location = New System.Drawing.Point(67, -18)
        Me.tbFormula.Name = "tbFormula"
        Me.tbFormula.Size = New System.Drawing.Size(41, 21)
        Me.tbFormula.TabIndex = 1
        Me.tbFormula.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(735, 7)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.btnOK, "Salveaza si inchide")
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(816, 7)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.btnCancel, "Inchide fara a salva")
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'cmsMeniu
        '
        Me.cmsMeniu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSum, Me.tsmiDif, Me.tsmiComment, Me.tsmiSubtotal, Me.tsmiConvertesteLiniiIn, Me.ToolStripMenuItem2, Me.tsmiCut, Me.tsmiCopy, Me.tsmiPaste, Me.ToolStripSeparator2, Me.tsmiSterge, Me.ToolStripMenuItem1, Me.tsmiInlocuire, Me.tsmiAdaugareInFata, Me.tsmiAdaugareLaSfarsit})
        Me.cmsMeniu.Name = "cmsMeniu"
        Me.cmsMeniu.Size = New System.Drawing.Size(225, 286)
        '
        'tsmiSum
        '
        Me.tsmiSum.Name = "tsmiSum"
        Me.tsmiSum.ShortcutKeyDisplayString = "Ctrl +"
        Me.tsmiSum.Size = New System.Drawing.Size(224, 22)
        Me.tsmiSum.Text = "Inserare linie plus"
        '
        'tsmiDif
        '
        Me.tsmiDif.Name = "tsmiDif"
        Me.tsmiDif.ShortcutKeyDisplayString = "Ctrl -"
        Me.tsmiDif.Size = New System.Drawing.Size(224, 22)
        Me.tsmiDif.Text = "Inserare linie minus"
        '
        'tsmiComment
        '
        Me.tsmiComment.Name = "tsmiComment"
        Me.tsmiComment.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.tsmiComment.Size = New System.Drawing.Size(224, 22)
        Me.tsmiComment.Text = "Inserare linie text"
        '
        'tsmiSubtotal
        '
        Me.tsmiSubtotal.Name = "tsmiSubtotal"
        Me.tsmiSubtotal.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.tsmiSubtotal.Size = New System.Drawing.Size(224, 22)
        Me.tsmiSubtotal.Text = "Inserare SubTotal "
        '
        'tsmiConvertesteLiniiIn
        '
        Me.tsmiConvertesteLiniiIn.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiConvertesteLiniiIn_Plus, Me.tsmiConvertesteLiniiIn_Minus, Me.tsmiConvertesteLiniiIn_Text})
        Me.tsmiConvertesteLiniiIn.Name = "tsmiConvertesteLiniiIn"
        Me.tsmiConvertesteLiniiIn.Size = New System.Drawing.Size(224, 22)
        Me.tsmiConvertesteLiniiIn.Text = "Converteste linii selectate in:"
        '
        'tsmiConvertesteLiniiIn_Plus
        '
        Me.tsmiConvertesteLiniiIn_Plus.Name = "tsmiConvertesteLiniiIn_Plus"
        Me.tsmiConvertesteLiniiIn_Plus.ShortcutKeyDisplayString = ""
        Me.tsmiConvertesteLiniiIn_Plus.ShowShortcutKeys = False
        Me.tsmiConvertesteLiniiIn_Plus.Size = New System.Drawing.Size(125, 22)
        Me.tsmiConvertesteLiniiIn_Plus.Text = "Linii plus"
        '
        'tsmiConvertesteLiniiIn_Minus
        '
        Me.tsmiConvertesteLiniiIn_Minus.Name = "tsmiConvertesteLiniiIn_Minus"
        Me.tsmiConvertesteLiniiIn_Minus.ShortcutKeyDisplayString = ""
        Me.tsmiConvertesteLiniiIn_Minus.ShowShortcutKeys = False
        Me.tsmiConvertesteLiniiIn_Minus.Size = New System.Drawing.Size(125, 22)
        Me.tsmiConvertesteLiniiIn_Minus.Text = "Linii minus"
        '
        'tsmiConvertesteLiniiIn_Text
        '
        Me.tsmiConvertesteLiniiIn_Text.Name = "tsmiConvertesteLiniiIn_Text"
        Me.tsmiConvertesteLiniiIn_Text.ShowShortcutKeys = False
        Me.tsmiConvertesteLiniiIn_Text.Size = New System.Drawing.Size(125, 22)
        Me.tsmiConvertesteLiniiIn_Text.Text = "Linii text"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(221, 6)
        '
        'tsmiCut
        '
        Me.tsmiCut.Image = My.Resources.Resources.Editare_CUT
        Me.tsmiCut.Name = "tsmiCut"
        Me.tsmiCut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.tsmiCut.Size = New System.Drawing.Size(224, 22)
        Me.tsmiCut.Text = "Cut"
        '
        'tsmiCopy
        '
        Me.tsmiCopy.Image = My.Resources.Resources.Editare_COPY
        Me.tsmiCopy.Name = "tsmiCopy"
        Me.tsmiCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.tsmiCopy.Size = New System.Drawing.Size(224, 22)
        Me.tsmiCopy.Text = "Copy"
        '
        'tsmiPaste
        '
        Me.tsmiPaste.Enabled = False
        Me.tsmiPaste.Image = My.Resources.Resources.Editare_PASTE
        Me.tsmiPaste.Name = "tsmiPaste"
        Me.tsmiPaste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.tsmiPaste.Size = New System.Drawing.Size(224, 22)
        Me.tsmiPaste.Text = "Paste"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(221, 6)
        '
        'tsmiSterge
        '
        Me.tsmiSterge.Image = My.Resources.Resources.Editare_DELETE
        Me.tsmiSterge.Name = "tsmiSterge"
        Me.tsmiSterge.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.tsmiSterge.Size = New System.Drawing.Size(224, 22)
        Me.tsmiSterge.Text = "Sterge"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(221, 6)
        '
        'tsmiInlocuire
        '
        Me.tsmiInlocuire.Name = "tsmiInlocuire"
        Me.tsmiInlocuire.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.tsmiInlocuire.Size = New System.Drawing.Size(224, 22)
        Me.tsmiInlocuire.Text = "Inlocuire"
        '
        'tsmiAdaugareInFata
        '
        Me.tsmiAdaugareInFata.Name = "tsmiAdaugareInFata"
        Me.tsmiAdaugareInFata.Size = New System.Drawing.Size(224, 22)
        Me.tsmiAdaugareInFata.Text = "Adaugare la inceput de linie"
        '
        'tsmiAdaugareLaSfarsit
        '
        Me.tsmiAdaugareLaSfarsit.Name = "tsmiAdaugareLaSfarsit"
        Me.tsmiAdaugareLaSfarsit.Size = New System.Drawing.Size(224, 22)
        Me.tsmiAdaugareLaSfarsit.Text = "Adaugare la sfarsit de linie"
        '
        'dsSir
        '
        Me.dsSir.DataSetName = "NewDataSet"
        Me.dsSir.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn13})
        Me.DataTable1.TableName = "dtSir"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "Pozitie"
        Me.DataColumn1.DataType = GetType(Integer)
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "Sir"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "Tip"
        Me.DataColumn3.DataType = GetType(Byte)
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "Denumire"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "Cnt"
        Me.DataColumn5.DataType = GetType(Decimal)
        '
        'DataColumn6
        '
        Me.DataColumn6.Caption = "Tip"
        Me.DataColumn6.ColumnName = "TipExplicat"
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "Selectat"
        Me.DataColumn13.DataType = GetType(Boolean)
        Me.DataColumn13.DefaultValue = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.chkFaraSirCalcul)
        Me.Panel2.Controls.Add(Me.chkCuSirCalcul)
        Me.Panel2.Controls.Add(Me.btnPrevious)
        Me.Panel2.Controls.Add(Me.btnNext)
        Me.Panel2.Controls.Add(Me.btnApply)
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnOK)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 526)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(984, 36)
        Me.Panel2.TabIndex = 34
        '
        'chkFaraSirCalcul
        '
        Me.chkFaraSirCalcul.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkFaraSirCalcul.AutoSize = True
        Me.chkFaraSirCalcul.BackColor = System.Drawing.Color.Transparent
        Me.chkFaraSirCalcul.Checked = True
        Me.chkFaraSirCalcul.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFaraSirCalcul.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkFaraSirCalcul.Location = New System.Drawing.Point(180, 19)
        Me.chkFaraSirCalcul.Name = "chkFaraSirCalcul"
        Me.chkFaraSirCalcul.Size = New System.Drawing.Size(131, 17)
        Me.chkFaraSirCalcul.TabIndex = 83
        Me.chkFaraSirCalcul.Tag = ""
        Me.chkFaraSirCalcul.Text = "Salt pe linie fara detalii"
        Me.ToolTip1.SetToolTip(Me.chkFaraSirCalcul, "Include articolele care nu au sir de calcul specificat")
        Me.chkFaraSirCalcul.UseVisualStyleBackColor = False
        '
        'chkCuSirCalcul
        '
        Me.chkCuSirCalcul.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkCuSirCalcul.AutoSize = True
        Me.chkCuSirCalcul.BackColor = System.Drawing.Color.Transparent
        Me.chkCuSirCalcul.Checked = True
        Me.chkCuSirCalcul.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCuSirCalcul.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkCuSirCalcul.Location = New System.Drawing.Point(180, 3)
        Me.chkCuSirCalcul.Name = "chkCuSirCalcul"
        Me.chkCuSirCalcul.Size = New System.Drawing.Size(125, 17)
        Me.chkCuSirCalcul.TabIndex = 82
        Me.chkCuSirCalcul.Tag = ""
        Me.chkCuSirCalcul.Text = "Salt pe linie cu detalii"
        Me.ToolTip1.SetToolTip(Me.chkCuSirCalcul, "Include articolele care au sir de calcul specificat")
        Me.chkCuSirCalcul.UseVisualStyleBackColor = False
        '
        'btnPrevious
        '
        Me.btnPrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPrevious.Location = New System.Drawing.Point(13, 7)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 23)
        Me.btnPrevious.TabIndex = 80
        Me.btnPrevious.Text = "< Back"
        Me.ToolTip1.SetToolTip(Me.btnPrevious, "Precedentul articol din editor")
        Me.btnPrevious.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNext.Location = New System.Drawing.Point(94, 7)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 79
        Me.btnNext.Text = "Next >"
        Me.ToolTip1.SetToolTip(Me.btnNext, "Urmatorul articol din editor")
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnApply
        '
        Me.btnApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApply.Location = New System.Drawing.Point(897, 7)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnApply.TabIndex = 78
        Me.btnApply.Text = "Apply"
        Me.ToolTip1.SetToolTip(Me.btnApply, "Salveaza dar nu inchide")
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'tbVizualizare
        '
        Me.tbVizualizare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbVizualizare.BackColor = System.Drawing.Color.White
        Me.tbVizualizare.Enabled = False
        Me.tbVizualizare.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbVizualizare.ForeColor = System.Drawing.Color.Brown
        Me.tbVizualizare.Location = New System.Drawing.Point(194, -20)
        Me.tbVizualizare.Name = "tbVizualizare"
        Me.tbVizualizare.ReadOnly = True
        Me.tbVizualizare.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedBoth
        Me.tbVizualizare.Size = New System.Drawing.Size(42, 20)
        Me.tbVizualizare.TabIndex = 11
        Me.tbVizualizare.Text = ""
        Me.tbVizualizare.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.chkToateInvestitiile)
        Me.Panel3.Controls.Add(Me.chkStructuraCompleta)
        Me.Panel3.Controls.Add(Me.rbtAdaugaLinieDInAltArticol)
        Me.Panel3.Controls.Add(Me.trvInvestitii)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(188, 494)
        Me.Panel3.TabIndex = 35
        '
        'chkStructuraCompleta
        '
        Me.chkStructuraCompleta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkStructuraCompleta.AutoSize = True
        Me.chkStructuraCompleta.BackColor = System.Drawing.Color.Transparent
        Me.chkStructuraCompleta.Location = New System.Drawing.Point(6, 424)
        Me.chkStructuraCompleta.Name = "chkStructuraCompleta"
        Me.chkStructuraCompleta.Size = New System.Drawing.Size(116, 17)
        Me.chkStructuraCompleta.TabIndex = 85
        Me.chkStructuraCompleta.Tag = ""
        Me.chkStructuraCompleta.Text = "Structura Completa"
        Me.chkStructuraCompleta.UseVisualStyleBackColor = False
        '
        'rbtAdaugaLinieDInAltArticol
        '
        Me.rbtAdaugaLinieDInAltArticol.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtAdaugaLinieDInAltArticol.AutoCheck = False
        Me.rbtAdaugaLinieDInAltArticol.BackColor = System.Drawing.Color.White
        Me.rbtAdaugaLinieDInAltArticol.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.rbtAdaugaLinieDInAltArticol.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold)
        Me.rbtAdaugaLinieDInAltArticol.Location = New System.Drawing.Point(6, 14)
        Me.rbtAdaugaLinieDInAltArticol.Name = "rbtAdaugaLinieDInAltArticol"
        Me.rbtAdaugaLinieDInAltArticol.Size = New System.Drawing.Size(51, 30)
        Me.rbtAdaugaLinieDInAltArticol.TabIndex = 23
        Me.rbtAdaugaLinieDInAltArticol.Text = "<<<"
        Me.ToolTip1.SetToolTip(Me.rbtAdaugaLinieDInAltArticol, "Adaugare formula selectata la editare")
        Me.rbtAdaugaLinieDInAltArticol.UseVisualStyleBackColor = False
        '
        'trvInvestitii
        '
        Me.trvInvestitii.AfiseazaPozitieConcatenat = False
        Me.trvInvestitii.AfiseazaPozitieInParinte = False
        Me.trvInvestitii.AfiseazaSimbol = False
        Me.trvInvestitii.AfiseazaWBS = False
        Me.trvInvestitii.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trvInvestitii.AutoCheckFii = False
        Me.trvInvestitii.BackColor = System.Drawing.SystemColors.Control
        Me.trvInvestitii.codParinteTop = CType(0, Long)
        Me.trvInvestitii.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.trvInvestitii.ImageIndex = 0
        Me.trvInvestitii.IncarcareTreeComplet = True
        Me.trvInvestitii.Indent = 20
        Me.trvInvestitii.ItemHeight = 25
        Me.trvInvestitii.Location = New System.Drawing.Point(0, 57)
        Me.trvInvestitii.Name = "trvInvestitii"
        Me.trvInvestitii.NiveluriAscunse = ""
        Me.trvInvestitii.OrdonareNoduriInParinte = "Pozitie"
        Me.trvInvestitii.PierdeSelectiaLaClick = False
        Me.trvInvestitii.SelectedDataSourceNode = Nothing
        Me.trvInvestitii.SelectedImageIndex = 0
        Me.trvInvestitii.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvInvestitii.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvInvestitii.SelectedNodeKeepsNodeIcon = False
        Me.trvInvestitii.SelectNodeAfterEdit = True
        Me.trvInvestitii.SelectNodeOnMouseDown = False
        Me.trvInvestitii.Size = New System.Drawing.Size(188, 361)
        Me.trvInvestitii.TabIndex = 86
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter2.Location = New System.Drawing.Point(467, 3)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(10, 494)
        Me.Splitter2.TabIndex = 37
        Me.Splitter2.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.dgvSirAlteArticole)
        Me.Panel4.Controls.Add(Me.tbVizualizare)
        Me.Panel4.Controls.Add(Me.tbFormula)
        Me.Panel4.Controls.Add(Me.tbDen)
        Me.Panel4.Controls.Add(Me.btnCalc)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(198, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(298, 494)
        Me.Panel4.TabIndex = 38
        '
        'dgvSirAlteArticole
        '
        Me.dgvSirAlteArticole.AfiseazaButonExport = True
        Me.dgvSirAlteArticole.AfiseazaButonExportPermanent = False
        Me.dgvSirAlteArticole.AllowUserToAddRows = False
        Me.dgvSirAlteArticole.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvSirAlteArticole.AutoGenerateColumns = False
        Me.dgvSirAlteArticole.AutoGerenareColoane = False
        Me.dgvSirAlteArticole.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvSirAlteArticole.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSirAlteArticole.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvSirAlteArticole.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSirAlteArticole.Location = New System.Drawing.Point(0, 57)
        Me.dgvSirAlteArticole.Name = "dgvSirAlteArticole"
        Me.dgvSirAlteArticole.PermiteEditareaMultipla = False
        Me.dgvSirAlteArticole.ReadOnly = True
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSirAlteArticole.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvSirAlteArticole.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvSirAlteArticole.Size = New System.Drawing.Size(286, 361)
        Me.dgvSirAlteArticole.TabIndex = 13
        '
        'btnCalc
        '
        Me.btnCalc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalc.BackColor = System.Drawing.Color.White
        Me.btnCalc.BackgroundImage = My.Resources.Resources.Vizualizare_Refresh
        Me.btnCalc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCalc.Location = New System.Drawing.Point(161, -22)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(28, 27)
        Me.btnCalc.TabIndex = 3
        Me.btnCalc.UseVisualStyleBackColor = False
        Me.btnCalc.Visible = False
        '
        'pnlPreluare
        '
        Me.pnlPreluare.Controls.Add(Me.Panel4)
        Me.pnlPreluare.Controls.Add(Me.Splitter1)
        Me.pnlPreluare.Controls.Add(Me.Panel3)
        Me.pnlPreluare.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlPreluare.Location = New System.Drawing.Point(477, 3)
        Me.pnlPreluare.Name = "pnlPreluare"
        Me.pnlPreluare.Size = New System.Drawing.Size(496, 494)
        Me.pnlPreluare.TabIndex = 39
        Me.pnlPreluare.Visible = False
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(188, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(10, 494)
        Me.Splitter1.TabIndex = 39
        Me.Splitter1.TabStop = False
        '
        'btnSum
        '
        Me.btnSum.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnSum.AutoCheck = False
        Me.btnSum.BackColor = System.Drawing.Color.White
        Me.btnSum.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSum.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold)
        Me.btnSum.Image = My.Resources.Resources.CalculCantitate_AdaugarePlus
        Me.btnSum.Location = New System.Drawing.Point(13, 7)
        Me.btnSum.Name = "btnSum"
        Me.btnSum.Size = New System.Drawing.Size(51, 44)
        Me.btnSum.TabIndex = 21
        Me.btnSum.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.btnSum, "Adaugare linie plus")
        Me.btnSum.UseVisualStyleBackColor = False
        '
        'btnComment
        '
        Me.btnComment.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnComment.AutoCheck = False
        Me.btnComment.BackColor = System.Drawing.Color.White
        Me.btnComment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold)
        Me.btnComment.Image = My.Resources.Resources.CalculCantitate_AdaugareText
        Me.btnComment.Location = New System.Drawing.Point(127, 6)
        Me.btnComment.Name = "btnComment"
        Me.btnComment.Size = New System.Drawing.Size(51, 44)
        Me.btnComment.TabIndex = 20
        Me.btnComment.TabStop = True
        Me.btnComment.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.btnComment, "Adaugare linie text")
        Me.btnComment.UseVisualStyleBackColor = False
        '
        'btnDif
        '
        Me.btnDif.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnDif.AutoCheck = False
        Me.btnDif.BackColor = System.Drawing.Color.White
        Me.btnDif.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnDif.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold)
        Me.btnDif.Image = My.Resources.Resources.CalculCantitate_AdaugareMinus
        Me.btnDif.Location = New System.Drawing.Point(70, 6)
        Me.btnDif.Name = "btnDif"
        Me.btnDif.Size = New System.Drawing.Size(51, 44)
        Me.btnDif.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.btnDif, "Adaugare lini minus")
        Me.btnDif.UseVisualStyleBackColor = False
        '
        'btnSubtotal
        '
        Me.btnSubtotal.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnSubtotal.AutoCheck = False
        Me.btnSubtotal.BackColor = System.Drawing.Color.White
        Me.btnSubtotal.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSubtotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold)
        Me.btnSubtotal.Image = My.Resources.Resources.CalculCantitate_AdaugareSubTotal
        Me.btnSubtotal.Location = New System.Drawing.Point(181, 6)
        Me.btnSubtotal.Name = "btnSubtotal"
        Me.btnSubtotal.Size = New System.Drawing.Size(51, 44)
        Me.btnSubtotal.TabIndex = 23
        Me.btnSubtotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.btnSubtotal, "Adaugare SubTotal")
        Me.btnSubtotal.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnOptiuniRotunjire)
        Me.GroupBox1.Controls.Add(Me.tbROT)
        Me.GroupBox1.Controls.Add(Me.tbTotal)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 424)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(451, 68)
        Me.GroupBox1.TabIndex = 32
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Info"
        '
        'btnOptiuniRotunjire
        '
        Me.btnOptiuniRotunjire.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOptiuniRotunjire.Location = New System.Drawing.Point(160, 39)
        Me.btnOptiuniRotunjire.Name = "btnOptiuniRotunjire"
        Me.btnOptiuniRotunjire.Size = New System.Drawing.Size(_LUNGIME_LINIE, 23)
        Me.btnOptiuniRotunjire.TabIndex = 80
        Me.btnOptiuniRotunjire.Text = "Optiuni rotunjire"
        Me.ToolTip1.SetToolTip(Me.btnOptiuniRotunjire, "Optiuni rotunjire")
        Me.btnOptiuniRotunjire.UseVisualStyleBackColor = True
        '
        'tbROT
        '
        Me.tbROT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbROT.BackColor = System.Drawing.Color.White
        Me.tbROT.Location = New System.Drawing.Point(322, 40)
        Me.tbROT.Name = "tbROT"
        Me.tbROT.Size = New System.Drawing.Size(123, 20)
        Me.tbROT.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.tbROT, "Valoare totala rotunjita")
        '
        'tbTotal
        '
        Me.tbTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbTotal.BackColor = System.Drawing.SystemColors.Info
        Me.tbTotal.Location = New System.Drawing.Point(322, 13)
        Me.tbTotal.Name = "tbTotal"
        Me.tbTotal.ReadOnly = True
        Me.tbTotal.Size = New System.Drawing.Size(123, 20)
        Me.tbTotal.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.tbTotal, "Valoarea totala nerotunjita")
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(280, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 16)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "ROT:"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(266, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 16)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Total:"
        '
        'dgvSir
        '
        Me.dgvSir.AfiseazaButonExport = True
        Me.dgvSir.AfiseazaButonExportPermanent = False
        Me.dgvSir.AllowUserToAddRows = False
        Me.dgvSir.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvSir.AutoGenerateColumns = False
        Me.dgvSir.AutoGerenareColoane = False
        Me.dgvSir.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvSir.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSir.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle
        Me.dgvSir.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSir.ContextMenuStrip = Me.cmsMeniu
        Me.dgvSir.Location = New System.Drawing.Point(13, 57)
        Me.dgvSir.Name = "dgvSir"
        Me.dgvSir.PermiteEditareaMultipla = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSir.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvSir.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvSir.Size = New System.Drawing.Size(451, 361)
        Me.dgvSir.TabIndex = 12
        '
        'Panel1
        '
        Me.Panel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel1.Controls.Add(Me.btnInlocuiesteFormulaCuRezultatCalcul)
        Me.Panel1.Controls.Add(Me.rbtAfiseazaAscunde)
        Me.Panel1.Controls.Add(Me.btnDown)
        Me.Panel1.Controls.Add(Me.btnUp)
        Me.Panel1.Controls.Add(Me.dgvSir)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.btnSubtotal)
        Me.Panel1.Controls.Add(Me.btnDif)
        Me.Panel1.Controls.Add(Me.btnComment)
        Me.Panel1.Controls.Add(Me.btnSum)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(464, 494)
        Me.Panel1.TabIndex = 33
        '
        'btnInlocuiesteFormulaCuRezultatCalcul
        '
        Me.btnInlocuiesteFormulaCuRezultatCalcul.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInlocuiesteFormulaCuRezultatCalcul.BackColor = System.Drawing.Color.White
        Me.btnInlocuiesteFormulaCuRezultatCalcul.BackgroundImage = My.Resources.Resources.Diverse_Check
        Me.btnInlocuiesteFormulaCuRezultatCalcul.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInlocuiesteFormulaCuRezultatCalcul.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInlocuiesteFormulaCuRezultatCalcul.Location = New System.Drawing.Point(241, 6)
        Me.btnInlocuiesteFormulaCuRezultatCalcul.Name = "btnInlocuiesteFormulaCuRezultatCalcul"
        Me.btnInlocuiesteFormulaCuRezultatCalcul.Size = New System.Drawing.Size(49, 44)
        Me.btnInlocuiesteFormulaCuRezultatCalcul.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.btnInlocuiesteFormulaCuRezultatCalcul, "Inlocuieste linia cu rezultatul ")
        Me.btnInlocuiesteFormulaCuRezultatCalcul.UseVisualStyleBackColor = False
        '
        'rbtAfiseazaAscunde
        '
        Me.rbtAfiseazaAscunde.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtAfiseazaAscunde.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtAfiseazaAscunde.BackColor = System.Drawing.Color.White
        Me.rbtAfiseazaAscunde.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.rbtAfiseazaAscunde.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold)
        Me.rbtAfiseazaAscunde.Image = My.Resources.Resources.Editare_COPY
        Me.rbtAfiseazaAscunde.Location = New System.Drawing.Point(408, 6)
        Me.rbtAfiseazaAscunde.Name = "rbtAfiseazaAscunde"
        Me.rbtAfiseazaAscunde.Size = New System.Drawing.Size(56, 44)
        Me.rbtAfiseazaAscunde.TabIndex = 24
        Me.rbtAfiseazaAscunde.Tag = "<<<>>>"
        Me.rbtAfiseazaAscunde.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.rbtAfiseazaAscunde, "Preluare formule de la alte articole din investitie")
        Me.rbtAfiseazaAscunde.UseVisualStyleBackColor = False
        '
        'btnDown
        '
        Me.btnDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDown.BackColor = System.Drawing.Color.White
        Me.btnDown.BackgroundImage = My.Resources.Resources.Editare_Move_DOWN
        Me.btnDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDown.Location = New System.Drawing.Point(353, 6)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(49, 44)
        Me.btnDown.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.btnDown, "Muta linia jos")
        Me.btnDown.UseVisualStyleBackColor = False
        '
        'btnUp
        '
        Me.btnUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUp.BackColor = System.Drawing.Color.White
        Me.btnUp.BackgroundImage = My.Resources.Resources.Editare_Move_UP
        Me.btnUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnUp.Location = New System.Drawing.Point(298, 6)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(49, 44)
        Me.btnUp.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.btnUp, "Muta linia sus")
        Me.btnUp.UseVisualStyleBackColor = False
        '
        'dsSirArticoleInvestitie
        '
        Me.dsSirArticoleInvestitie.DataSetName = "NewDataSet"
        Me.dsSirArticoleInvestitie.Tables.AddRange(New System.Data.DataTable() {Me.DataTable2})
        '
        'DataTable2
        '
        Me.DataTable2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn14})
        Me.DataTable2.TableName = "dtSir"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "Pozitie"
        Me.DataColumn7.DataType = GetType(Integer)
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "Sir"
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "Tip"
        Me.DataColumn9.DataType = GetType(Byte)
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "Denumire"
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "Cnt"
        Me.DataColumn11.DataType = GetType(Decimal)
        '
        'DataColumn12
        '
        Me.DataColumn12.Caption = "Tip"
        Me.DataColumn12.ColumnName = "TipExplicat"
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "Selectat"
        Me.DataColumn14.DataType = GetType(Boolean)
        Me.DataColumn14.DefaultValue = False
        '
        'pnlACAD
        '
        Me.pnlACAD.AutoSize = True
        Me.pnlACAD.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlACAD.BackColor = System.Drawing.SystemColors.Window
        Me.pnlACAD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlACAD.Location = New System.Drawing.Point(3, 3)
        Me.pnlACAD.Name = "pnlACAD"
        Me.pnlACAD.Size = New System.Drawing.Size(970, 494)
        Me.pnlACAD.TabIndex = 39
        Me.pnlACAD.Visible = False
        '
        'tbPagini
        '
        Me.tbPagini.Controls.Add(Me.tbCalcul)
        Me.tbPagini.Controls.Add(Me.tbAcad)
        Me.tbPagini.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPagini.HotTrack = True
        Me.tbPagini.Location = New System.Drawing.Point(0, 0)
        Me.tbPagini.Multiline = True
        Me.tbPagini.Name = "tbPagini"
        Me.tbPagini.SelectedIndex = 0
        Me.tbPagini.Size = New System.Drawing.Size(984, 526)
        Me.tbPagini.TabIndex = 34
        '
        'tbCalcul
        '
        Me.tbCalcul.BackColor = System.Drawing.SystemColors.Window
        Me.tbCalcul.Controls.Add(Me.Panel1)
        Me.tbCalcul.Controls.Add(Me.Splitter2)
        Me.tbCalcul.Controls.Add(Me.pnlPreluare)
        Me.tbCalcul.Location = New System.Drawing.Point(4, 22)
        Me.tbCalcul.Name = "tbCalcul"
        Me.tbCalcul.Padding = New System.Windows.Forms.Padding(3)
        Me.tbCalcul.Size = New System.Drawing.Size(976, 500)
        Me.tbCalcul.TabIndex = 0
        Me.tbCalcul.Text = "Calcul"
        Me.tbCalcul.UseVisualStyleBackColor = True
        '
        'tbAcad
        '
        Me.tbAcad.Controls.Add(Me.pnlACAD)
        Me.tbAcad.Location = New System.Drawing.Point(4, 22)
        Me.tbAcad.Name = "tbAcad"
        Me.tbAcad.Padding = New System.Windows.Forms.Padding(3)
        Me.tbAcad.Size = New System.Drawing.Size(976, 500)
        Me.tbAcad.TabIndex = 1
        Me.tbAcad.Text = "ACAD"
        Me.tbAcad.UseVisualStyleBackColor = True
        '
        'chkToateInvestitiile
        '
        Me.chkToateInvestitiile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkToateInvestitiile.AutoSize = True
        Me.chkToateInvestitiile.BackColor = System.Drawing.Color.Transparent
        Me.chkToateInvestitiile.Location = New System.Drawing.Point(6, 447)
        Me.chkToateInvestitiile.Name = "chkToateInvestitiile"
        Me.chkToateInvestitiile.Size = New System.Drawing.Size(159, 17)
        Me.chkToateInvestitiile.TabIndex = 87
        Me.chkToateInvestitiile.Tag = ""
        Me.chkToateInvestitiile.Text = "Toate investitiile din colectie"
        Me.chkToateInvestitiile.UseVisualStyleBackColor = False
        '
        'frmCalculCantitate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 562)
        Me.Controls.Add(Me.tbPagini)
        Me.Controls.Add(Me.Panel2)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(637, 596)
        Me.Name = "frmCalculCantitate"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calcul cantitate"
        Me.cmsMeniu.ResumeLayout(False)
        CType(Me.dsSir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.dgvSirAlteArticole, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPreluare.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgvSir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.dsSirArticoleInvestitie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPagini.ResumeLayout(False)
        Me.tbCalcul.ResumeLayout(False)
        Me.tbAcad.ResumeLayout(False)
        Me.tbAcad.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
