<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecapitulatii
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRecapitulatii))
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnCancel = New System.Windows.Forms.Button
        Me.trvColectiiRecapitulatii = New GarneTo.DataSourceComponents.dataSourceTreeView
        Me.cmsTreeRecapitulatii = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAddTree = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiModTree = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDelTree = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDuplicareRecapitulatie = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDataConstruct = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDataConstructSelectRecapitulatie = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDataConstructSetCodHasp = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsCoeficientiRecapitulatie = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdaugareIndici = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAdaugareNivel = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiStergere = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiExpandCollapseNivel = New System.Windows.Forms.ToolStripMenuItem
        Me.txtValMat = New System.Windows.Forms.TextBox
        Me.btnCalculeaza = New System.Windows.Forms.Button
        Me.txtValMan = New System.Windows.Forms.TextBox
        Me.txtValUt = New System.Windows.Forms.TextBox
        Me.txtValTra = New System.Windows.Forms.TextBox
        Me.txtValGM = New System.Windows.Forms.TextBox
        Me.txtValOM = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.DataSet1 = New System.Data.DataSet
        Me.tblCoeficientiRecapitulatie = New System.Data.DataTable
        Me.colcodRecapCoeficient = New System.Data.DataColumn
        Me.colCodIndice = New System.Data.DataColumn
        Me.colPozitie = New System.Data.DataColumn
        Me.colDenumireCoef = New System.Data.DataColumn
        Me.colValoare = New System.Data.DataColumn
        Me.colTipValoare = New System.Data.DataColumn
        Me.colMaterial = New System.Data.DataColumn
        Me.colManopera = New System.Data.DataColumn
        Me.colUtilaj = New System.Data.DataColumn
        Me.colTransport = New System.Data.DataColumn
        Me.colGreutate = New System.Data.DataColumn
        Me.colOreManopera = New System.Data.DataColumn
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.nudPozitieIndici = New System.Windows.Forms.NumericUpDown
        Me.dgvExemplu = New GarneTo.Utilitare.DataGridViewRecapitulatie
        Me.ExempluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsIndiciRecapitulatii1 = New GarneTo.Utilitare.dsIndiciRecapitulatii
        Me.tsmiCut = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.cmsTreeRecapitulatii.SuspendLayout()
        Me.cmsCoeficientiRecapitulatie.SuspendLayout()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblCoeficientiRecapitulatie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.nudPozitieIndici, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvExemplu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExempluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsIndiciRecapitulatii1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCancel.Location = New System.Drawing.Point(913, 525)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel"
        '
        'trvColectiiRecapitulatii
        '
        Me.trvColectiiRecapitulatii.AfiseazaPozitieConcatenat = False
        Me.trvColectiiRecapitulatii.AfiseazaSimbol = False
        Me.trvColectiiRecapitulatii.AfiseazaWBS = False
        Me.trvColectiiRecapitulatii.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trvColectiiRecapitulatii.AutoCheckFii = False
        Me.trvColectiiRecapitulatii.codParinteTop = -1
        Me.trvColectiiRecapitulatii.ContextMenuStrip = Me.cmsTreeRecapitulatii
        Me.trvColectiiRecapitulatii.HideSelection = False
        Me.trvColectiiRecapitulatii.LabelEdit = True
        Me.trvColectiiRecapitulatii.Location = New System.Drawing.Point(3, 3)
        Me.trvColectiiRecapitulatii.Name = "trvColectiiRecapitulatii"
        Me.trvColectiiRecapitulatii.OrdonareNoduriInParinte = Nothing
        Me.trvColectiiRecapitulatii.PierdeSelectiaLaClick = False
        Me.trvColectiiRecapitulatii.SelectedDataSourceNode = Nothing
        Me.trvColectiiRecapitulatii.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvColectiiRecapitulatii.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvColectiiRecapitulatii.SelectedNodeKeepsNodeIcon = False
        Me.trvColectiiRecapitulatii.SelectNodeAfterEdit = True
        Me.trvColectiiRecapitulatii.SelectNodeOnMouseDown = True
        Me.trvColectiiRecapitulatii.Size = New System.Drawing.Size(247, 501)
        Me.trvColectiiRecapitulatii.TabIndex = 80
        '
        'cmsTreeRecapitulatii
        '
        Me.cmsTreeRecapitulatii.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAddTree, Me.tsmiModTree, Me.tsmiDelTree, Me.ToolStripSeparator1, Me.tsmiCut, Me.tsmiCopy, Me.tsmiPaste, Me.tsmiDuplicareRecapitulatie, Me.tsmiDataConstruct})
        Me.cmsTreeRecapitulatii.Name = "cmsRecapitulatii"
        Me.cmsTreeRecapitulatii.Size = New System.Drawing.Size(235, 208)
        '
        'tsmiAddTree
        '
        Me.tsmiAddTree.Name = "tsmiAddTree"
        Me.tsmiAddTree.Size = New System.Drawing.Size(234, 22)
        Me.tsmiAddTree.Text = "tsmiAddTree"
        '
        'tsmiModTree
        '
        Me.tsmiModTree.Name = "tsmiModTree"
        Me.tsmiModTree.Size = New System.Drawing.Size(234, 22)
        Me.tsmiModTree.Text = "tsmiModTree"
        '
        'tsmiDelTree
        '
        Me.tsmiDelTree.Name = "tsmiDelTree"
        Me.tsmiDelTree.Size = New System.Drawing.Size(234, 22)
        Me.tsmiDelTree.Text = "tsmiDelTree"
        '
        'tsmiDuplicareRecapitulatie
        '
        Me.tsmiDuplicareRecapitulatie.Name = "tsmiDuplicareRecapitulatie"
        Me.tsmiDuplicareRecapitulatie.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.tsmiDuplicareRecapitulatie.Size = New System.Drawing.Size(234, 22)
        Me.tsmiDuplicareRecapitulatie.Text = "Duplicare recapitulatie"
        '
        'tsmiDataConstruct
        '
        Me.tsmiDataConstruct.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiDataConstructSelectRecapitulatie, Me.tsmiDataConstructSetCodHasp})
        Me.tsmiDataConstruct.Name = "tsmiDataConstruct"
        Me.tsmiDataConstruct.Size = New System.Drawing.Size(234, 22)
        Me.tsmiDataConstruct.Text = "Data Construct"
        '
        'tsmiDataConstructSelectRecapitulatie
        '
        Me.tsmiDataConstructSelectRecapitulatie.Name = "tsmiDataConstructSelectRecapitulatie"
        Me.tsmiDataConstructSelectRecapitulatie.Size = New System.Drawing.Size(212, 22)
        Me.tsmiDataConstructSelectRecapitulatie.Text = "Select Recapitulatie Export"
        '
        'tsmiDataConstructSetCodHasp
        '
        Me.tsmiDataConstructSetCodHasp.Name = "tsmiDataConstructSetCodHasp"
        Me.tsmiDataConstructSetCodHasp.Size = New System.Drawing.Size(212, 22)
        Me.tsmiDataConstructSetCodHasp.Text = "Seteaza codHasp"
        '
        'cmsCoeficientiRecapitulatie
        '
        Me.cmsCoeficientiRecapitulatie.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareIndici, Me.tsmiAdaugareNivel, Me.tsmiStergere, Me.tsmiExpandCollapseNivel})
        Me.cmsCoeficientiRecapitulatie.Name = "cmsCoeficientiRecapitulatie"
        Me.cmsCoeficientiRecapitulatie.Size = New System.Drawing.Size(224, 92)
        '
        'tsmiAdaugareIndici
        '
        Me.tsmiAdaugareIndici.Name = "tsmiAdaugareIndici"
        Me.tsmiAdaugareIndici.Size = New System.Drawing.Size(223, 22)
        Me.tsmiAdaugareIndici.Text = "Adaugare indici"
        '
        'tsmiAdaugareNivel
        '
        Me.tsmiAdaugareNivel.Name = "tsmiAdaugareNivel"
        Me.tsmiAdaugareNivel.Size = New System.Drawing.Size(223, 22)
        Me.tsmiAdaugareNivel.Text = "Adaugare nivel"
        '
        'tsmiStergere
        '
        Me.tsmiStergere.Name = "tsmiStergere"
        Me.tsmiStergere.Size = New System.Drawing.Size(223, 22)
        Me.tsmiStergere.Text = "Stergere"
        '
        'tsmiExpandCollapseNivel
        '
        Me.tsmiExpandCollapseNivel.Name = "tsmiExpandCollapseNivel"
        Me.tsmiExpandCollapseNivel.Size = New System.Drawing.Size(223, 22)
        Me.tsmiExpandCollapseNivel.Text = "Expandare/Restrangere nivel"
        '
        'txtValMat
        '
        Me.txtValMat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValMat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtValMat.Location = New System.Drawing.Point(233, 23)
        Me.txtValMat.Name = "txtValMat"
        Me.txtValMat.Size = New System.Drawing.Size(75, 20)
        Me.txtValMat.TabIndex = 0
        Me.txtValMat.Text = "100"
        Me.txtValMat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnCalculeaza
        '
        Me.btnCalculeaza.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculeaza.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnCalculeaza.Location = New System.Drawing.Point(137, 22)
        Me.btnCalculeaza.Name = "btnCalculeaza"
        Me.btnCalculeaza.Size = New System.Drawing.Size(83, 23)
        Me.btnCalculeaza.TabIndex = 7
        Me.btnCalculeaza.Text = "Calculeaza"
        Me.btnCalculeaza.UseVisualStyleBackColor = True
        Me.btnCalculeaza.Visible = False
        '
        'txtValMan
        '
        Me.txtValMan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValMan.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtValMan.Location = New System.Drawing.Point(313, 23)
        Me.txtValMan.Name = "txtValMan"
        Me.txtValMan.Size = New System.Drawing.Size(75, 20)
        Me.txtValMan.TabIndex = 1
        Me.txtValMan.Text = "100"
        Me.txtValMan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtValUt
        '
        Me.txtValUt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValUt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtValUt.Location = New System.Drawing.Point(394, 23)
        Me.txtValUt.Name = "txtValUt"
        Me.txtValUt.Size = New System.Drawing.Size(75, 20)
        Me.txtValUt.TabIndex = 2
        Me.txtValUt.Text = "100"
        Me.txtValUt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtValTra
        '
        Me.txtValTra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValTra.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtValTra.Location = New System.Drawing.Point(475, 23)
        Me.txtValTra.Name = "txtValTra"
        Me.txtValTra.Size = New System.Drawing.Size(75, 20)
        Me.txtValTra.TabIndex = 3
        Me.txtValTra.Text = "100"
        Me.txtValTra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtValGM
        '
        Me.txtValGM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValGM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtValGM.Location = New System.Drawing.Point(556, 23)
        Me.txtValGM.Name = "txtValGM"
        Me.txtValGM.Size = New System.Drawing.Size(75, 20)
        Me.txtValGM.TabIndex = 4
        Me.txtValGM.Text = "100"
        Me.txtValGM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtValOM
        '
        Me.txtValOM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValOM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtValOM.Location = New System.Drawing.Point(637, 23)
        Me.txtValOM.Name = "txtValOM"
        Me.txtValOM.Size = New System.Drawing.Size(75, 20)
        Me.txtValOM.TabIndex = 5
        Me.txtValOM.Text = "100"
        Me.txtValOM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(637, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(76, 14)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Ore manopera"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(543, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 14)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Greutate materiale"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(474, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 14)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Transport"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(393, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 14)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Utilaj"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(314, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 14)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Manopera"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(236, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 14)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Material"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(91, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Valori"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOK.Location = New System.Drawing.Point(833, 525)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 35
        Me.btnOK.Text = "OK"
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "dsRecapitulatii"
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.tblCoeficientiRecapitulatie})
        '
        'tblCoeficientiRecapitulatie
        '
        Me.tblCoeficientiRecapitulatie.Columns.AddRange(New System.Data.DataColumn() {Me.colcodRecapCoeficient, Me.colCodIndice, Me.colPozitie, Me.colDenumireCoef, Me.colValoare, Me.colTipValoare, Me.colMaterial, Me.colManopera, Me.colUtilaj, Me.colTransport, Me.colGreutate, Me.colOreManopera})
        Me.tblCoeficientiRecapitulatie.TableName = "CoeficientiRecapitulatie"
        '
        'colcodRecapCoeficient
        '
        Me.colcodRecapCoeficient.AllowDBNull = False
        Me.colcodRecapCoeficient.ColumnName = "codRecapitulatie"
        Me.colcodRecapCoeficient.DataType = GetType(Integer)
        '
        'colCodIndice
        '
        Me.colCodIndice.AllowDBNull = False
        Me.colCodIndice.ColumnName = "codIndice"
        Me.colCodIndice.DataType = GetType(Integer)
        '
        'colPozitie
        '
        Me.colPozitie.AllowDBNull = False
        Me.colPozitie.ColumnName = "Pozitie"
        '
        'colDenumireCoef
        '
        Me.colDenumireCoef.ColumnName = "Denumire"
        '
        'colValoare
        '
        Me.colValoare.ColumnName = "Valoare"
        Me.colValoare.DataType = GetType(Decimal)
        '
        'colTipValoare
        '
        Me.colTipValoare.ColumnName = "TipValoare"
        '
        'colMaterial
        '
        Me.colMaterial.ColumnName = "Material"
        Me.colMaterial.DataType = GetType(Boolean)
        '
        'colManopera
        '
        Me.colManopera.ColumnName = "Manopera"
        Me.colManopera.DataType = GetType(Boolean)
        '
        'colUtilaj
        '
        Me.colUtilaj.ColumnName = "Utilaj"
        Me.colUtilaj.DataType = GetType(Boolean)
        '
        'colTransport
        '
        Me.colTransport.ColumnName = "Transport"
        Me.colTransport.DataType = GetType(Boolean)
        '
        'colGreutate
        '
        Me.colGreutate.ColumnName = "Greutate"
        Me.colGreutate.DataType = GetType(Boolean)
        '
        'colOreManopera
        '
        Me.colOreManopera.ColumnName = "OreManopera"
        Me.colOreManopera.DataType = GetType(Boolean)
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(16, 12)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.trvColectiiRecapitulatii)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.nudPozitieIndici)
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgvExemplu)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtValMat)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnCalculeaza)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtValMan)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtValUt)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtValTra)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtValGM)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtValOM)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer1.Size = New System.Drawing.Size(977, 507)
        Me.SplitContainer1.SplitterDistance = 253
        Me.SplitContainer1.TabIndex = 81
        '
        'nudPozitieIndici
        '
        Me.nudPozitieIndici.Location = New System.Drawing.Point(12, 23)
        Me.nudPozitieIndici.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.nudPozitieIndici.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        Me.nudPozitieIndici.Name = "nudPozitieIndici"
        Me.nudPozitieIndici.Size = New System.Drawing.Size(18, 22)
        Me.nudPozitieIndici.TabIndex = 18
        '
        'dgvExemplu
        '
        Me.dgvExemplu.AllowUserToAddRows = False
        Me.dgvExemplu.AllowUserToDeleteRows = False
        Me.dgvExemplu.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvExemplu.AutoGenerateColumns = False
        Me.dgvExemplu.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvExemplu.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvExemplu.ContextMenuStrip = Me.cmsCoeficientiRecapitulatie
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvExemplu.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgvExemplu.FormatProcente = "#,#0.00"
        Me.dgvExemplu.FormatValori = "#,#0.00"
        Me.dgvExemplu.Location = New System.Drawing.Point(3, 51)
        Me.dgvExemplu.Name = "dgvExemplu"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        Me.dgvExemplu.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvExemplu.Size = New System.Drawing.Size(712, 453)
        Me.dgvExemplu.TabIndex = 17
        '
        'ExempluBindingSource
        '
        Me.ExempluBindingSource.DataMember = "Exemplu"
        Me.ExempluBindingSource.DataSource = Me.DsIndiciRecapitulatii1
        Me.ExempluBindingSource.Filter = "Denumire<>'' AND Vizibil = True"
        '
        'DsIndiciRecapitulatii1
        '
        Me.DsIndiciRecapitulatii1.DataSetName = "dsIndiciRecapitulatii"
        Me.DsIndiciRecapitulatii1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'tsmiCut
        '
        Me.tsmiCut.Name = "tsmiCut"
        Me.tsmiCut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.tsmiCut.Size = New System.Drawing.Size(234, 22)
        Me.tsmiCut.Text = "Cut"
        '
        'tsmiCopy
        '
        Me.tsmiCopy.Name = "tsmiCopy"
        Me.tsmiCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.tsmiCopy.Size = New System.Drawing.Size(234, 22)
        Me.tsmiCopy.Text = "Copy"
        '
        'tsmiPaste
        '
        Me.tsmiPaste.Name = "tsmiPaste"
        Me.tsmiPaste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.tsmiPaste.Size = New System.Drawing.Size(234, 22)
        Me.tsmiPaste.Text = "Paste"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(231, 6)
        '
        'frmRecapitulatii
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(1010, 565)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmRecapitulatii"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recapitulatii"
        Me.cmsTreeRecapitulatii.ResumeLayout(False)
        Me.cmsCoeficientiRecapitulatie.ResumeLayout(False)
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblCoeficientiRecapitulatie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.nudPozitieIndici, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvExemplu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExempluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsIndiciRecapitulatii1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents tsmiDuplicareRecapitulatie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataSet1 As System.Data.DataSet
    Friend WithEvents tblCoeficientiRecapitulatie As System.Data.DataTable
    Friend WithEvents colcodRecapCoeficient As System.Data.DataColumn
    Friend WithEvents colCodIndice As System.Data.DataColumn
    Friend WithEvents colPozitie As System.Data.DataColumn
    Friend WithEvents colDenumireCoef As System.Data.DataColumn
    Friend WithEvents colValoare As System.Data.DataColumn
    Friend WithEvents colTipValoare As System.Data.DataColumn
    Friend WithEvents colMaterial As System.Data.DataColumn
    Friend WithEvents colManopera As System.Data.DataColumn
    Friend WithEvents colUtilaj As System.Data.DataColumn
    Friend WithEvents colTransport As System.Data.DataColumn
    Friend WithEvents colGreutate As System.Data.DataColumn
    Friend WithEvents colOreManopera As System.Data.DataColumn
    Friend WithEvents btnCalculeaza As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ExempluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents trvColectiiRecapitulatii As GarneTo.DataSourceComponents.dataSourceTreeView
    Friend WithEvents DsIndiciRecapitulatii1 As GarneTo.Utilitare.dsIndiciRecapitulatii
    Friend WithEvents cmsTreeRecapitulatii As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsCoeficientiRecapitulatie As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAdaugareIndici As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNivel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiStergere As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExpandCollapseNivel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAddTree As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiModTree As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDelTree As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgvExemplu As GarneTo.Utilitare.DataGridViewRecapitulatie
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents txtValMat As System.Windows.Forms.TextBox
    Friend WithEvents txtValMan As System.Windows.Forms.TextBox
    Friend WithEvents txtValUt As System.Windows.Forms.TextBox
    Friend WithEvents txtValTra As System.Windows.Forms.TextBox
    Friend WithEvents txtValGM As System.Windows.Forms.TextBox
    Friend WithEvents txtValOM As System.Windows.Forms.TextBox
    Friend WithEvents nudPozitieIndici As System.Windows.Forms.NumericUpDown
    Friend WithEvents tsmiDataConstruct As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDataConstructSelectRecapitulatie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDataConstructSetCodHasp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPaste As System.Windows.Forms.ToolStripMenuItem
End Class
