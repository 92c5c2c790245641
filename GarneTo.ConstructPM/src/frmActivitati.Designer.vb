Partial Class frmActivitati
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim CellLayout1 As PlexityHide.GTP.CellLayout = New PlexityHide.GTP.CellLayout
        Dim CellLayout2 As PlexityHide.GTP.CellLayout = New PlexityHide.GTP.CellLayout
        Dim CellLayout3 As PlexityHide.GTP.CellLayout = New PlexityHide.GTP.CellLayout
        Dim CellLayout4 As PlexityHide.GTP.CellLayout = New PlexityHide.GTP.CellLayout
        Dim CellLayout5 As PlexityHide.GTP.CellLayout = New PlexityHide.GTP.CellLayout
        Dim GridColumn1 As PlexityHide.GTP.GridColumn = New PlexityHide.GTP.GridColumn
        Dim GridColumn7 As PlexityHide.GTP.GridColumn = New PlexityHide.GTP.GridColumn
        Dim GridColumn8 As PlexityHide.GTP.GridColumn = New PlexityHide.GTP.GridColumn
        Dim GridColumn9 As PlexityHide.GTP.GridColumn = New PlexityHide.GTP.GridColumn
        Dim GridColumn10 As PlexityHide.GTP.GridColumn = New PlexityHide.GTP.GridColumn
        Dim GridColumn11 As PlexityHide.GTP.GridColumn = New PlexityHide.GTP.GridColumn
        Dim GridColumn12 As PlexityHide.GTP.GridColumn = New PlexityHide.GTP.GridColumn
        Dim GridColumn13 As PlexityHide.GTP.GridColumn = New PlexityHide.GTP.GridColumn
        Dim GridColumn14 As PlexityHide.GTP.GridColumn = New PlexityHide.GTP.GridColumn
        Dim GridColumn2 As PlexityHide.GTP.GridColumn = New PlexityHide.GTP.GridColumn
        Dim GridColumn3 As PlexityHide.GTP.GridColumn = New PlexityHide.GTP.GridColumn
        Dim GridColumn4 As PlexityHide.GTP.GridColumn = New PlexityHide.GTP.GridColumn
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmActivitati))
        Dim TimeItemLayout1 As PlexityHide.GTP.TimeItemLayout = New PlexityHide.GTP.TimeItemLayout
        Dim TimeItemLayout2 As PlexityHide.GTP.TimeItemLayout = New PlexityHide.GTP.TimeItemLayout
        Dim TimeItemLayout3 As PlexityHide.GTP.TimeItemLayout = New PlexityHide.GTP.TimeItemLayout
        Dim TimeItemLayout4 As PlexityHide.GTP.TimeItemLayout = New PlexityHide.GTP.TimeItemLayout
        Dim TimeItemLayout5 As PlexityHide.GTP.TimeItemLayout = New PlexityHide.GTP.TimeItemLayout
        Dim TimeItemLayout6 As PlexityHide.GTP.TimeItemLayout = New PlexityHide.GTP.TimeItemLayout
        Dim TimeItemLayout7 As PlexityHide.GTP.TimeItemLayout = New PlexityHide.GTP.TimeItemLayout
        Dim TimeItemLayout8 As PlexityHide.GTP.TimeItemLayout = New PlexityHide.GTP.TimeItemLayout
        Dim TimeItemLayout9 As PlexityHide.GTP.TimeItemLayout = New PlexityHide.GTP.TimeItemLayout
        Dim TimeItemLayout10 As PlexityHide.GTP.TimeItemLayout = New PlexityHide.GTP.TimeItemLayout
        Me.Gantt1 = New PlexityHide.GTP.Gantt(Me.components)
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tsslCaleBazaDate = New System.Windows.Forms.ToolStripStatusLabel
        Me.tslInregistrari = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsslSalvare = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsslScroll = New System.Windows.Forms.ToolStripStatusLabel
        Me.pbarSalvare = New System.Windows.Forms.ToolStripProgressBar
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.scGrafic = New System.Windows.Forms.SplitContainer
        Me.lgLoad = New LabelGradient.LabelGradient
        Me.btnRight = New GarneTo.PMClase.RepeatButton
        Me.btnLeft = New GarneTo.PMClase.RepeatButton
        Me.scIncarcare = New System.Windows.Forms.SplitContainer
        Me.Chart1 = New CristiPotlog.ChartControl.Chart
        Me.panAlocare = New System.Windows.Forms.Panel
        Me.lblAlocare = New System.Windows.Forms.Label
        Me.dgvAlocare = New GarneTo.Utilitare.DataGridViewExport
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnListareGrafic = New System.Windows.Forms.Button
        Me.CheckBoxHide = New System.Windows.Forms.CheckBox
        Me.btnActualizeazaGrafic = New System.Windows.Forms.Button
        Me.dateScaler1 = New PlexityHide.GTP.DateScaler(Me.components)
        Me.grpSelRes = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbScala = New System.Windows.Forms.ComboBox
        Me.chkValori = New System.Windows.Forms.CheckBox
        Me.chkProiectii = New System.Windows.Forms.CheckBox
        Me.grpActivitati = New System.Windows.Forms.GroupBox
        Me.rbtCurenta = New System.Windows.Forms.RadioButton
        Me.rbtToate = New System.Windows.Forms.RadioButton
        Me.grpTipGrafic = New System.Windows.Forms.GroupBox
        Me.cbDiferenta = New System.Windows.Forms.CheckBox
        Me.cbNecesar = New System.Windows.Forms.CheckBox
        Me.cbAlocat = New System.Windows.Forms.CheckBox
        Me.rbtMuncitori = New System.Windows.Forms.RadioButton
        Me.rbtOre = New System.Windows.Forms.RadioButton
        Me.rbtValoric = New System.Windows.Forms.RadioButton
        Me.chkActualizeazaRT = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbTipRes = New System.Windows.Forms.ComboBox
        Me.cmbDenRes = New System.Windows.Forms.ComboBox
        Me.ActivitateBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbRestrange = New System.Windows.Forms.ToolStripButton
        Me.tsbExtinde = New System.Windows.Forms.ToolStripButton
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToateActivitatileDePeNivelul1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToateActivitatileDeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToateActivitatilePanaLaNivelul3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToateActivitatilePanaLaNivelul4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbCopy = New System.Windows.Forms.ToolStripButton
        Me.tsbCut = New System.Windows.Forms.ToolStripButton
        Me.tsbPaste = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbSus = New System.Windows.Forms.ToolStripButton
        Me.tsbJos = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbComaseaza = New System.Windows.Forms.ToolStripButton
        Me.tsbProprietati = New System.Windows.Forms.ToolStripButton
        Me.tsbPropAll = New System.Windows.Forms.ToolStripButton
        Me.tsbRegrupare = New System.Windows.Forms.ToolStripButton
        Me.tsbComRes = New System.Windows.Forms.ToolStripButton
        Me.tsbRegrupare2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbStergAct = New System.Windows.Forms.ToolStripButton
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ResursaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmsGrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.AdaugaActivitateBazaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AdaugaActivitateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRecurent = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPI = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiIns = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiInsertAB = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiInsertRec = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiInsertPI = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiRecalculare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRedenumire = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiCautare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSelectareTotala = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmCut = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmPasteI = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiStergeAct = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiComasare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiElimin = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiMutaSus = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiMutaJos = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiPropr = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiColoane = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSimbol = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDenumire = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDataInceput = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDataSfarsit = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiProcentRealizat = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsTimeItem = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiStergeActivitateItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiProprietatiItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AtasataBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PrecedentaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SalvariBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ProiectBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ZileBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.pdIncarcare = New System.Drawing.Printing.PrintDocument
        Me.sfdSaveAs = New System.Windows.Forms.SaveFileDialog
        Me.DataSetGantt = New System.Data.DataSet
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.bwImportRE = New System.ComponentModel.BackgroundWorker
        Me.bgwLink = New System.ComponentModel.BackgroundWorker
        Me.bgwUnlink = New System.ComponentModel.BackgroundWorker
        Me.bgwSimbol = New System.ComponentModel.BackgroundWorker
        Me.bgwCom = New System.ComponentModel.BackgroundWorker
        Me.tmrSalvare = New System.Windows.Forms.Timer(Me.components)
        Me.bgwOutdent = New System.ComponentModel.BackgroundWorker
        Me.bgwIndent = New System.ComponentModel.BackgroundWorker
        Me.bgwFilare = New System.ComponentModel.BackgroundWorker
        Me.ActivitateTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.ActivitateTableAdapter
        Me.AtasataTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.AtasataTableAdapter
        Me.PrecedentaTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.PrecedentaTableAdapter
        Me.ResursaTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.ResursaTableAdapter
        Me.SalvariTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.SalvariTableAdapter
        Me.ProiectTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.ProiectTableAdapter
        Me.ZileTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.ZileTableAdapter
        Me.taCampuri = New GarneTo.PMDatasets.pmDataSetTableAdapters.CampuriTableAdapter
        Me.taWBS = New GarneTo.PMDatasets.pmDataSetTableAdapters.WBSTableAdapter
        Me.PmDataSet = New GarneTo.PMDatasets.pmDataSet
        Me.SimbolWBSTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.SimbolWBSTableAdapter
        Me.ComasateTableAdapter = New GarneTo.PMDatasets.pmDataSetTableAdapters.ComasateTableAdapter
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.scGrafic.Panel1.SuspendLayout()
        Me.scGrafic.Panel2.SuspendLayout()
        Me.scGrafic.SuspendLayout()
        Me.scIncarcare.Panel1.SuspendLayout()
        Me.scIncarcare.Panel2.SuspendLayout()
        Me.scIncarcare.SuspendLayout()
        Me.panAlocare.SuspendLayout()
        CType(Me.dgvAlocare, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.grpSelRes.SuspendLayout()
        Me.grpActivitati.SuspendLayout()
        Me.grpTipGrafic.SuspendLayout()
        CType(Me.ActivitateBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.ResursaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsGrid.SuspendLayout()
        Me.cmsTimeItem.SuspendLayout()
        CType(Me.AtasataBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrecedentaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SalvariBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProiectBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZileBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetGantt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PmDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Gantt1
        '
        Me.Gantt1.AutoScrollGridEnable = True
        Me.Gantt1.AutoScrollTimeEnable = True
        Me.Gantt1.BackColor = System.Drawing.SystemColors.Control
        Me.Gantt1.CollisionDetectionSyncron = False
        Me.Gantt1.ContextMenuStripTimeItemArea = Nothing
        Me.Gantt1.DateScalerHeight = 50
        Me.Gantt1.DateScalerProperties.ContextMenuStrip = Nothing
        Me.Gantt1.DateScalerProperties.FishEyeColor = System.Drawing.Color.AliceBlue
        Me.Gantt1.DateScalerProperties.FishEyeenabled = False
        Me.Gantt1.DateScalerProperties.FishEyeMagnification = CType(0, PlexityHide.GTP.FishEyeMagnification)
        Me.Gantt1.DateScalerProperties.LowerBound = New Date(1000, 1, 1, 0, 0, 0, 0)
        Me.Gantt1.DateScalerProperties.MarkerTextColor = System.Drawing.Color.Silver
        Me.Gantt1.DateScalerProperties.ResizeType = CType(0, PlexityHide.GTP.ResizingType)
        Me.Gantt1.DateScalerProperties.ScaleMarkerColor = System.Drawing.Color.Silver
        Me.Gantt1.DateScalerProperties.ShowWeekNumbers = False
        Me.Gantt1.DateScalerProperties.SpanTextColor = System.Drawing.Color.SlateGray
        Me.Gantt1.DateScalerProperties.StartOfWeek = System.DayOfWeek.Monday
        Me.Gantt1.DateScalerProperties.StartTime = New Date(2006, 3, 20, 4, 40, 0, 0)
        Me.Gantt1.DateScalerProperties.StopTime = New Date(2006, 3, 30, 4, 40, 0, 0)
        Me.Gantt1.DateScalerProperties.UpperBound = New Date(8000, 1, 1, 0, 0, 0, 0)
        Me.Gantt1.DateScalerProperties.UseDayNumbersNotWeeks = True
        Me.Gantt1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Gantt1.DrawPyjamas = True
        Me.Gantt1.FocusedTimeItem = Nothing
        Me.Gantt1.GridProperties.AutoCreateColumnsFromDataset = False
        Me.Gantt1.GridProperties.BackColor = System.Drawing.SystemColors.Window
        Me.Gantt1.GridProperties.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Gantt1.GridProperties.BottomColor = System.Drawing.Color.White
        CellLayout1.BackgroundColor = System.Drawing.Color.White
        CellLayout1.BackgroundUse = False
        CellLayout1.DeSelectedColor = System.Drawing.SystemColors.Highlight
        CellLayout1.EndEllipsis = False
        CellLayout1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CellLayout1.FontColor = System.Drawing.SystemColors.ControlText
        CellLayout1.FontColorSelected = System.Drawing.SystemColors.HighlightText
        CellLayout1.HeaderBackgroundColor = System.Drawing.SystemColors.Control
        CellLayout1.HeaderBackgroundGradiantColor = System.Drawing.SystemColors.ControlLight
        CellLayout1.HorzAlign = System.Drawing.StringAlignment.Near
        CellLayout1.ImageIndex_Select = -1
        CellLayout1.ImageIndex_UnSelect = -1
        Dim LineOption1 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        LineOption1.Color = System.Drawing.Color.LightGray
        LineOption1.Use = True
        LineOption1.Width = 1
        CellLayout1.LineBottom = LineOption1
        Dim LineOption5 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        LineOption5.Color = System.Drawing.Color.LightGray
        LineOption5.Use = False
        LineOption5.Width = 1
        CellLayout1.LineLeft = LineOption5
        Dim LineOption9 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        LineOption9.Color = System.Drawing.Color.LightGray
        LineOption9.Use = True
        LineOption9.Width = 1
        CellLayout1.LineRight = LineOption9
        Dim LineOption13 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        LineOption13.Color = System.Drawing.Color.LightGray
        LineOption13.Use = False
        LineOption13.Width = 1
        CellLayout1.LineTop = LineOption13
        CellLayout1.MinHeight = 19
        CellLayout1.Name = "grid1"
        CellLayout1.Padding = New System.Drawing.Rectangle(0, 0, 0, 0)
        CellLayout1.SelectedColor = System.Drawing.SystemColors.Highlight
        CellLayout1.Spacing = New System.Drawing.Rectangle(0, 0, 0, 0)
        CellLayout1.VertAlign = System.Drawing.StringAlignment.Near
        CellLayout2.BackgroundColor = System.Drawing.Color.White
        CellLayout2.BackgroundUse = False
        CellLayout2.DeSelectedColor = System.Drawing.SystemColors.Highlight
        CellLayout2.EndEllipsis = False
        CellLayout2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CellLayout2.FontColor = System.Drawing.SystemColors.ControlText
        CellLayout2.FontColorSelected = System.Drawing.SystemColors.HighlightText
        CellLayout2.HeaderBackgroundColor = System.Drawing.SystemColors.ControlDark
        CellLayout2.HeaderBackgroundGradiantColor = System.Drawing.SystemColors.ControlLight
        CellLayout2.HorzAlign = System.Drawing.StringAlignment.Near
        CellLayout2.ImageIndex_Select = -1
        CellLayout2.ImageIndex_UnSelect = -1
        Dim LineOption2 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        LineOption2.Color = System.Drawing.Color.LightGray
        LineOption2.Use = True
        LineOption2.Width = 1
        CellLayout2.LineBottom = LineOption2
        Dim LineOption6 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        LineOption6.Color = System.Drawing.Color.LightGray
        LineOption6.Use = False
        LineOption6.Width = 1
        CellLayout2.LineLeft = LineOption6
        Dim LineOption10 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        LineOption10.Color = System.Drawing.Color.LightGray
        LineOption10.Use = True
        LineOption10.Width = 1
        CellLayout2.LineRight = LineOption10
        Dim LineOption14 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        LineOption14.Color = System.Drawing.Color.LightGray
        LineOption14.Use = False
        LineOption14.Width = 1
        CellLayout2.LineTop = LineOption14
        CellLayout2.MinHeight = 19
        CellLayout2.Name = "grid2"
        CellLayout2.Padding = New System.Drawing.Rectangle(0, 0, 0, 0)
        CellLayout2.SelectedColor = System.Drawing.SystemColors.Highlight
        CellLayout2.Spacing = New System.Drawing.Rectangle(0, 0, 0, 0)
        CellLayout2.VertAlign = System.Drawing.StringAlignment.Near
        CellLayout3.BackgroundColor = System.Drawing.Color.White
        CellLayout3.BackgroundUse = False
        CellLayout3.DeSelectedColor = System.Drawing.SystemColors.Highlight
        CellLayout3.EndEllipsis = False
        CellLayout3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CellLayout3.FontColor = System.Drawing.Color.Red
        CellLayout3.FontColorSelected = System.Drawing.SystemColors.HighlightText
        CellLayout3.HeaderBackgroundColor = System.Drawing.SystemColors.ControlDark
        CellLayout3.HeaderBackgroundGradiantColor = System.Drawing.SystemColors.ControlLight
        CellLayout3.HorzAlign = System.Drawing.StringAlignment.Near
        CellLayout3.ImageIndex_Select = -1
        CellLayout3.ImageIndex_UnSelect = -1
        Dim LineOption3 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        LineOption3.Color = System.Drawing.Color.LightGray
        LineOption3.Use = True
        LineOption3.Width = 1
        CellLayout3.LineBottom = LineOption3
        Dim LineOption7 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        LineOption7.Color = System.Drawing.Color.LightGray
        LineOption7.Use = False
        LineOption7.Width = 1
        CellLayout3.LineLeft = LineOption7
        Dim LineOption11 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        LineOption11.Color = System.Drawing.Color.LightGray
        LineOption11.Use = True
        LineOption11.Width = 1
        CellLayout3.LineRight = LineOption11
        Dim LineOption15 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        LineOption15.Color = System.Drawing.Color.LightGray
        LineOption15.Use = False
        LineOption15.Width = 1
        CellLayout3.LineTop = LineOption15
        CellLayout3.MinHeight = 19
        CellLayout3.Name = "bold"
        CellLayout3.Padding = New System.Drawing.Rectangle(0, 0, 0, 0)
        CellLayout3.SelectedColor = System.Drawing.SystemColors.Highlight
        CellLayout3.Spacing = New System.Drawing.Rectangle(0, 0, 0, 0)
        CellLayout3.VertAlign = System.Drawing.StringAlignment.Near
        CellLayout4.BackgroundColor = System.Drawing.Color.White
        CellLayout4.BackgroundUse = False
        CellLayout4.DeSelectedColor = System.Drawing.SystemColors.Highlight
        CellLayout4.EndEllipsis = False
        CellLayout4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CellLayout4.FontColor = System.Drawing.SystemColors.ControlText
        CellLayout4.FontColorSelected = System.Drawing.SystemColors.HighlightText
        CellLayout4.HeaderBackgroundColor = System.Drawing.SystemColors.ControlDark
        CellLayout4.HeaderBackgroundGradiantColor = System.Drawing.SystemColors.ControlLight
        CellLayout4.HorzAlign = System.Drawing.StringAlignment.Near
        CellLayout4.ImageIndex_Select = -1
        CellLayout4.ImageIndex_UnSelect = -1
        Dim LineOption4 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        LineOption4.Color = System.Drawing.Color.LightGray
        LineOption4.Use = True
        LineOption4.Width = 1
        CellLayout4.LineBottom = LineOption4
        Dim LineOption8 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        LineOption8.Color = System.Drawing.Color.LightGray
        LineOption8.Use = False
        LineOption8.Width = 1
        CellLayout4.LineLeft = LineOption8
        Dim LineOption12 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        LineOption12.Color = System.Drawing.Color.LightGray
        LineOption12.Use = True
        LineOption12.Width = 1
        CellLayout4.LineRight = LineOption12
        Dim LineOption16 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        LineOption16.Color = System.Drawing.Color.LightGray
        LineOption16.Use = False
        LineOption16.Width = 1
        CellLayout4.LineTop = LineOption16
        CellLayout4.MinHeight = 19
        CellLayout4.Name = "italic"
        CellLayout4.Padding = New System.Drawing.Rectangle(0, 0, 0, 0)
        CellLayout4.SelectedColor = System.Drawing.SystemColors.Highlight
        CellLayout4.Spacing = New System.Drawing.Rectangle(0, 0, 0, 0)
        CellLayout4.VertAlign = System.Drawing.StringAlignment.Near
        CellLayout5.BackgroundColor = System.Drawing.Color.White
        CellLayout5.BackgroundUse = False
        CellLayout5.DeSelectedColor = System.Drawing.SystemColors.Highlight
        CellLayout5.EndEllipsis = False
        CellLayout5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CellLayout5.FontColor = System.Drawing.SystemColors.ControlText
        CellLayout5.FontColorSelected = System.Drawing.SystemColors.HighlightText
        CellLayout5.HeaderBackgroundColor = System.Drawing.SystemColors.ControlDark
        CellLayout5.HeaderBackgroundGradiantColor = System.Drawing.SystemColors.ControlLight
        CellLayout5.HorzAlign = System.Drawing.StringAlignment.Near
        CellLayout5.ImageIndex_Select = -1
        CellLayout5.ImageIndex_UnSelect = -1
        Dim LineOption17 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        LineOption17.Color = System.Drawing.Color.LightGray
        LineOption17.Use = True
        LineOption17.Width = 1
        CellLayout5.LineBottom = LineOption17
        Dim LineOption18 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        LineOption18.Color = System.Drawing.Color.LightGray
        LineOption18.Use = False
        LineOption18.Width = 1
        CellLayout5.LineLeft = LineOption18
        Dim LineOption19 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        LineOption19.Color = System.Drawing.Color.LightGray
        LineOption19.Use = True
        LineOption19.Width = 1
        CellLayout5.LineRight = LineOption19
        Dim LineOption20 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        LineOption20.Color = System.Drawing.Color.LightGray
        LineOption20.Use = False
        LineOption20.Width = 1
        CellLayout5.LineTop = LineOption20
        CellLayout5.MinHeight = 19
        CellLayout5.Name = "Default"
        CellLayout5.Padding = New System.Drawing.Rectangle(0, 0, 0, 0)
        CellLayout5.SelectedColor = System.Drawing.SystemColors.Highlight
        CellLayout5.Spacing = New System.Drawing.Rectangle(0, 0, 0, 0)
        CellLayout5.VertAlign = System.Drawing.StringAlignment.Near
        Me.Gantt1.GridProperties.CellLayouts.Add(CellLayout1)
        Me.Gantt1.GridProperties.CellLayouts.Add(CellLayout2)
        Me.Gantt1.GridProperties.CellLayouts.Add(CellLayout3)
        Me.Gantt1.GridProperties.CellLayouts.Add(CellLayout4)
        Me.Gantt1.GridProperties.CellLayouts.Add(CellLayout5)
        GridColumn1.AllowMove = True
        GridColumn1.AllowResize = True
        GridColumn1.ColumnDerivedFromDS = False
        GridColumn1.CurrentSortState = 0
        GridColumn1.DataSourceColumn = "idActivitate"
        GridColumn1.DataSourceColumnType = Nothing
        GridColumn1.Hide = True
        GridColumn1.LayoutName = "grid1"
        GridColumn1.ReadOnly = True
        GridColumn1.SortEnable = False
        GridColumn1.Title = "idActivitate"
        GridColumn1.Tree = False
        GridColumn1.Type = CType(0, PlexityHide.GTP.CellType)
        GridColumn1.Width = 150
        GridColumn1.WrapHeaderText = False
        GridColumn7.AllowMove = True
        GridColumn7.AllowResize = True
        GridColumn7.ColumnDerivedFromDS = False
        GridColumn7.CurrentSortState = 0
        GridColumn7.DataSourceColumn = "simbolActivitate"
        GridColumn7.DataSourceColumnType = Nothing
        GridColumn7.Hide = False
        GridColumn7.LayoutName = "grid1"
        GridColumn7.ReadOnly = True
        GridColumn7.SortEnable = False
        GridColumn7.Title = "Simbol"
        GridColumn7.Tree = True
        GridColumn7.Type = CType(0, PlexityHide.GTP.CellType)
        GridColumn7.Width = 70
        GridColumn7.WrapHeaderText = False
        GridColumn8.AllowMove = True
        GridColumn8.AllowResize = True
        GridColumn8.ColumnDerivedFromDS = False
        GridColumn8.CurrentSortState = 0
        GridColumn8.DataSourceColumn = "denumire"
        GridColumn8.DataSourceColumnType = Nothing
        GridColumn8.Hide = False
        GridColumn8.LayoutName = "grid1"
        GridColumn8.ReadOnly = False
        GridColumn8.SortEnable = False
        GridColumn8.Title = "Activitate"
        GridColumn8.Tree = False
        GridColumn8.Type = CType(0, PlexityHide.GTP.CellType)
        GridColumn8.Width = 180
        GridColumn8.WrapHeaderText = False
        GridColumn9.AllowMove = True
        GridColumn9.AllowResize = True
        GridColumn9.ColumnDerivedFromDS = False
        GridColumn9.CurrentSortState = 0
        GridColumn9.DataSourceColumn = "dataInceput"
        GridColumn9.DataSourceColumnType = Nothing
        GridColumn9.Hide = True
        GridColumn9.LayoutName = "grid1"
        GridColumn9.ReadOnly = False
        GridColumn9.SortEnable = False
        GridColumn9.Title = "Data inceput"
        GridColumn9.Tree = False
        GridColumn9.Type = CType(4, PlexityHide.GTP.CellType)
        GridColumn9.Width = 150
        GridColumn9.WrapHeaderText = False
        GridColumn10.AllowMove = True
        GridColumn10.AllowResize = True
        GridColumn10.ColumnDerivedFromDS = False
        GridColumn10.CurrentSortState = 0
        GridColumn10.DataSourceColumn = "dataSfarsit"
        GridColumn10.DataSourceColumnType = Nothing
        GridColumn10.Hide = True
        GridColumn10.LayoutName = "grid1"
        GridColumn10.ReadOnly = False
        GridColumn10.SortEnable = False
        GridColumn10.Title = "Data sfarsit"
        GridColumn10.Tree = False
        GridColumn10.Type = CType(4, PlexityHide.GTP.CellType)
        GridColumn10.Width = 150
        GridColumn10.WrapHeaderText = False
        GridColumn11.AllowMove = True
        GridColumn11.AllowResize = True
        GridColumn11.ColumnDerivedFromDS = False
        GridColumn11.CurrentSortState = 0
        GridColumn11.DataSourceColumn = "procentIncheiat"
        GridColumn11.DataSourceColumnType = Nothing
        GridColumn11.Hide = True
        GridColumn11.LayoutName = "grid1"
        GridColumn11.ReadOnly = False
        GridColumn11.SortEnable = False
        GridColumn11.Title = "Realizat"
        GridColumn11.Tree = False
        GridColumn11.Type = CType(0, PlexityHide.GTP.CellType)
        GridColumn11.Width = 150
        GridColumn11.WrapHeaderText = False
        GridColumn12.AllowMove = True
        GridColumn12.AllowResize = True
        GridColumn12.ColumnDerivedFromDS = False
        GridColumn12.CurrentSortState = 0
        GridColumn12.DataSourceColumn = "durata"
        GridColumn12.DataSourceColumnType = Nothing
        GridColumn12.Hide = False
        GridColumn12.LayoutName = "grid1"
        GridColumn12.ReadOnly = True
        GridColumn12.SortEnable = False
        GridColumn12.Title = "Durata"
        GridColumn12.Tree = False
        GridColumn12.Type = CType(0, PlexityHide.GTP.CellType)
        GridColumn12.Width = 80
        GridColumn12.WrapHeaderText = False
        GridColumn13.AllowMove = True
        GridColumn13.AllowResize = True
        GridColumn13.ColumnDerivedFromDS = False
        GridColumn13.CurrentSortState = 0
        GridColumn13.DataSourceColumn = "idSalvare"
        GridColumn13.DataSourceColumnType = Nothing
        GridColumn13.Hide = True
        GridColumn13.LayoutName = "Default"
        GridColumn13.ReadOnly = False
        GridColumn13.SortEnable = False
        GridColumn13.Title = "ID Salvare"
        GridColumn13.Tree = False
        GridColumn13.Type = CType(0, PlexityHide.GTP.CellType)
        GridColumn13.Width = 150
        GridColumn13.WrapHeaderText = False
        GridColumn14.AllowMove = True
        GridColumn14.AllowResize = True
        GridColumn14.ColumnDerivedFromDS = False
        GridColumn14.CurrentSortState = 0
        GridColumn14.DataSourceColumn = "cantitate"
        GridColumn14.DataSourceColumnType = Nothing
        GridColumn14.Hide = False
        GridColumn14.LayoutName = "grid1"
        GridColumn14.ReadOnly = False
        GridColumn14.SortEnable = False
        GridColumn14.Title = "Cant"
        GridColumn14.Tree = False
        GridColumn14.Type = CType(0, PlexityHide.GTP.CellType)
        GridColumn14.Width = 40
        GridColumn14.WrapHeaderText = False
        GridColumn2.AllowMove = True
        GridColumn2.AllowResize = True
        GridColumn2.ColumnDerivedFromDS = False
        GridColumn2.CurrentSortState = 0
        GridColumn2.DataSourceColumn = "um"
        GridColumn2.DataSourceColumnType = Nothing
        GridColumn2.Hide = False
        GridColumn2.LayoutName = "grid1"
        GridColumn2.ReadOnly = False
        GridColumn2.SortEnable = False
        GridColumn2.Title = "UM"
        GridColumn2.Tree = False
        GridColumn2.Type = CType(0, PlexityHide.GTP.CellType)
        GridColumn2.Width = 40
        GridColumn2.WrapHeaderText = False
        GridColumn3.AllowMove = True
        GridColumn3.AllowResize = True
        GridColumn3.ColumnDerivedFromDS = False
        GridColumn3.CurrentSortState = 0
        GridColumn3.DataSourceColumn = "nrOreMan"
        GridColumn3.DataSourceColumnType = Nothing
        GridColumn3.Hide = False
        GridColumn3.LayoutName = "grid1"
        GridColumn3.ReadOnly = False
        GridColumn3.SortEnable = False
        GridColumn3.Title = "Ore"
        GridColumn3.Tree = False
        GridColumn3.Type = CType(0, PlexityHide.GTP.CellType)
        GridColumn3.Width = 40
        GridColumn3.WrapHeaderText = True
        GridColumn4.AllowMove = True
        GridColumn4.AllowResize = True
        GridColumn4.ColumnDerivedFromDS = False
        GridColumn4.CurrentSortState = 0
        GridColumn4.DataSourceColumn = "nrMuncitori"
        GridColumn4.DataSourceColumnType = Nothing
        GridColumn4.Hide = False
        GridColumn4.LayoutName = "grid1"
        GridColumn4.ReadOnly = False
        GridColumn4.SortEnable = False
        GridColumn4.Title = "Muncitori"
        GridColumn4.Tree = False
        GridColumn4.Type = CType(0, PlexityHide.GTP.CellType)
        GridColumn4.Width = 40
        GridColumn4.WrapHeaderText = True
        Me.Gantt1.GridProperties.Columns.Add(GridColumn1)
        Me.Gantt1.GridProperties.Columns.Add(GridColumn7)
        Me.Gantt1.GridProperties.Columns.Add(GridColumn8)
        Me.Gantt1.GridProperties.Columns.Add(GridColumn9)
        Me.Gantt1.GridProperties.Columns.Add(GridColumn10)
        Me.Gantt1.GridProperties.Columns.Add(GridColumn11)
        Me.Gantt1.GridProperties.Columns.Add(GridColumn12)
        Me.Gantt1.GridProperties.Columns.Add(GridColumn13)
        Me.Gantt1.GridProperties.Columns.Add(GridColumn14)
        Me.Gantt1.GridProperties.Columns.Add(GridColumn2)
        Me.Gantt1.GridProperties.Columns.Add(GridColumn3)
        Me.Gantt1.GridProperties.Columns.Add(GridColumn4)
        Me.Gantt1.GridProperties.ContextMenuStrip = Nothing
        Me.Gantt1.GridProperties.DrawPyjamas = False
        Me.Gantt1.GridProperties.HasHeader = True
        Me.Gantt1.GridProperties.ImageList = Nothing
        Me.Gantt1.GridProperties.PyjamasColor = System.Drawing.Color.LightGray
        Me.Gantt1.GridProperties.PyjamasGradientColor = System.Drawing.Color.White
        Me.Gantt1.GridProperties.RootNodes_DataMember = Nothing
        Me.Gantt1.GridProperties.RootNodes_DataSource = Nothing
        Me.Gantt1.GridWidth = 250
        Me.Gantt1.ImageList = Nothing
        Me.Gantt1.Location = New System.Drawing.Point(0, 0)
        Me.Gantt1.Name = "Gantt1"
        Me.Gantt1.PyjamasColor = System.Drawing.SystemColors.Window
        Me.Gantt1.PyjamasGradientColor = System.Drawing.Color.White
        Me.Gantt1.ScheduleMode = False
        Me.Gantt1.Size = New System.Drawing.Size(1028, 288)
        Me.Gantt1.TabIndex = 0
        Me.Gantt1.Text = "Gantt1"
        TimeItemLayout1.AllowChangeRow = False
        TimeItemLayout1.AllowLinkReAssignStart = False
        TimeItemLayout1.AllowLinkReAssignTarget = False
        TimeItemLayout1.AllowLinkSelectionStart = True
        TimeItemLayout1.AllowLinkSelectionTarget = True
        TimeItemLayout1.AllowMove = False
        TimeItemLayout1.AllowResizeEast = False
        TimeItemLayout1.AllowResizeWest = False
        TimeItemLayout1.BlockedTimeCalculatedStop = False
        TimeItemLayout1.BlockedTimeCalendar = Nothing
        TimeItemLayout1.BlockedTimeShow = True
        TimeItemLayout1.BottomInset = 0
        TimeItemLayout1.BrushKind = CType(0, PlexityHide.GTP.BrushKind)
        TimeItemLayout1.Color = System.Drawing.Color.Black
        TimeItemLayout1.ConflictAreaColor = System.Drawing.Color.Red
        TimeItemLayout1.ConflictAreaDrawStyle = CType(0, PlexityHide.GTP.ConflictAreaDrawStyle)
        TimeItemLayout1.ConflictAreaHatchStyle = System.Drawing.Drawing2D.HatchStyle.LightDownwardDiagonal
        TimeItemLayout1.DrawDetailsEvenForVerySmallTimeItems = True
        TimeItemLayout1.ExtraAddOnDraw = False
        TimeItemLayout1.FixedSize = 16
        TimeItemLayout1.FixedSizeUse = False
        TimeItemLayout1.FrameColor = System.Drawing.Color.Black
        TimeItemLayout1.GradientColor = System.Drawing.Color.Black
        TimeItemLayout1.HatchStyle = System.Drawing.Drawing2D.HatchStyle.Horizontal
        TimeItemLayout1.ImageIndex = 0
        TimeItemLayout1.Name = "obiect"
        TimeItemLayout1.SelectHandles = System.Drawing.Color.Empty
        TimeItemLayout1.Shadow = False
        TimeItemLayout1.ShadowColor = System.Drawing.Color.Gray
        TimeItemLayout1.ShadowFrameColor = System.Drawing.Color.Black
        TimeItemLayout1.SnapStartTime = System.TimeSpan.Parse("1.00:00:00")
        TimeItemLayout1.SnapStopTime = System.TimeSpan.Parse("1.00:00:00")
        TimeItemLayout1.TimeItemStyle = CType(1, PlexityHide.GTP.TimeItemStyle)
        TimeItemLayout1.TopInset = 0
        TimeItemLayout2.AllowChangeRow = False
        TimeItemLayout2.AllowLinkReAssignStart = False
        TimeItemLayout2.AllowLinkReAssignTarget = False
        TimeItemLayout2.AllowLinkSelectionStart = True
        TimeItemLayout2.AllowLinkSelectionTarget = True
        TimeItemLayout2.AllowMove = False
        TimeItemLayout2.AllowResizeEast = False
        TimeItemLayout2.AllowResizeWest = False
        TimeItemLayout2.BlockedTimeCalculatedStop = False
        TimeItemLayout2.BlockedTimeCalendar = Nothing
        TimeItemLayout2.BlockedTimeShow = True
        TimeItemLayout2.BottomInset = 0
        TimeItemLayout2.BrushKind = CType(0, PlexityHide.GTP.BrushKind)
        TimeItemLayout2.Color = System.Drawing.Color.Black
        TimeItemLayout2.ConflictAreaColor = System.Drawing.Color.Red
        TimeItemLayout2.ConflictAreaDrawStyle = CType(0, PlexityHide.GTP.ConflictAreaDrawStyle)
        TimeItemLayout2.ConflictAreaHatchStyle = System.Drawing.Drawing2D.HatchStyle.LightDownwardDiagonal
        TimeItemLayout2.DrawDetailsEvenForVerySmallTimeItems = True
        TimeItemLayout2.ExtraAddOnDraw = False
        TimeItemLayout2.FixedSize = 16
        TimeItemLayout2.FixedSizeUse = False
        TimeItemLayout2.FrameColor = System.Drawing.Color.Black
        TimeItemLayout2.GradientColor = System.Drawing.Color.Black
        TimeItemLayout2.HatchStyle = System.Drawing.Drawing2D.HatchStyle.Horizontal
        TimeItemLayout2.ImageIndex = 0
        TimeItemLayout2.Name = "obiect1"
        TimeItemLayout2.SelectHandles = System.Drawing.Color.Empty
        TimeItemLayout2.Shadow = False
        TimeItemLayout2.ShadowColor = System.Drawing.Color.Gray
        TimeItemLayout2.ShadowFrameColor = System.Drawing.Color.Black
        TimeItemLayout2.SnapStartTime = System.TimeSpan.Parse("1.00:00:00")
        TimeItemLayout2.SnapStopTime = System.TimeSpan.Parse("1.00:00:00")
        TimeItemLayout2.TimeItemStyle = CType(1, PlexityHide.GTP.TimeItemStyle)
        TimeItemLayout2.TopInset = 0
        TimeItemLayout3.AllowChangeRow = False
        TimeItemLayout3.AllowLinkReAssignStart = False
        TimeItemLayout3.AllowLinkReAssignTarget = False
        TimeItemLayout3.AllowLinkSelectionStart = True
        TimeItemLayout3.AllowLinkSelectionTarget = True
        TimeItemLayout3.AllowMove = False
        TimeItemLayout3.AllowResizeEast = False
        TimeItemLayout3.AllowResizeWest = False
        TimeItemLayout3.BlockedTimeCalculatedStop = False
        TimeItemLayout3.BlockedTimeCalendar = Nothing
        TimeItemLayout3.BlockedTimeShow = True
        TimeItemLayout3.BottomInset = 0
        TimeItemLayout3.BrushKind = CType(0, PlexityHide.GTP.BrushKind)
        TimeItemLayout3.Color = System.Drawing.Color.Black
        TimeItemLayout3.ConflictAreaColor = System.Drawing.Color.Red
        TimeItemLayout3.ConflictAreaDrawStyle = CType(0, PlexityHide.GTP.ConflictAreaDrawStyle)
        TimeItemLayout3.ConflictAreaHatchStyle = System.Drawing.Drawing2D.HatchStyle.LightDownwardDiagonal
        TimeItemLayout3.DrawDetailsEvenForVerySmallTimeItems = True
        TimeItemLayout3.ExtraAddOnDraw = False
        TimeItemLayout3.FixedSize = 16
        TimeItemLayout3.FixedSizeUse = False
        TimeItemLayout3.FrameColor = System.Drawing.Color.Black
        TimeItemLayout3.GradientColor = System.Drawing.Color.Black
        TimeItemLayout3.HatchStyle = System.Drawing.Drawing2D.HatchStyle.Horizontal
        TimeItemLayout3.ImageIndex = 0
        TimeItemLayout3.Name = "obiect2"
        TimeItemLayout3.SelectHandles = System.Drawing.Color.Empty
        TimeItemLayout3.Shadow = False
        TimeItemLayout3.ShadowColor = System.Drawing.Color.Gray
        TimeItemLayout3.ShadowFrameColor = System.Drawing.Color.Black
        TimeItemLayout3.SnapStartTime = System.TimeSpan.Parse("1.00:00:00")
        TimeItemLayout3.SnapStopTime = System.TimeSpan.Parse("1.00:00:00")
        TimeItemLayout3.TimeItemStyle = CType(1, PlexityHide.GTP.TimeItemStyle)
        TimeItemLayout3.TopInset = 0
        TimeItemLayout4.AllowChangeRow = False
        TimeItemLayout4.AllowLinkReAssignStart = False
        TimeItemLayout4.AllowLinkReAssignTarget = False
        TimeItemLayout4.AllowLinkSelectionStart = True
        TimeItemLayout4.AllowLinkSelectionTarget = True
        TimeItemLayout4.AllowMove = False
        TimeItemLayout4.AllowResizeEast = False
        TimeItemLayout4.AllowResizeWest = False
        TimeItemLayout4.BlockedTimeCalculatedStop = False
        TimeItemLayout4.BlockedTimeCalendar = Nothing
        TimeItemLayout4.BlockedTimeShow = True
        TimeItemLayout4.BottomInset = 0
        TimeItemLayout4.BrushKind = CType(0, PlexityHide.GTP.BrushKind)
        TimeItemLayout4.Color = System.Drawing.Color.Black
        TimeItemLayout4.ConflictAreaColor = System.Drawing.Color.Red
        TimeItemLayout4.ConflictAreaDrawStyle = CType(0, PlexityHide.GTP.ConflictAreaDrawStyle)
        TimeItemLayout4.ConflictAreaHatchStyle = System.Drawing.Drawing2D.HatchStyle.LightDownwardDiagonal
        TimeItemLayout4.DrawDetailsEvenForVerySmallTimeItems = True
        TimeItemLayout4.ExtraAddOnDraw = False
        TimeItemLayout4.FixedSize = 16
        TimeItemLayout4.FixedSizeUse = False
        TimeItemLayout4.FrameColor = System.Drawing.Color.Black
        TimeItemLayout4.GradientColor = System.Drawing.Color.Black
        TimeItemLayout4.HatchStyle = System.Drawing.Drawing2D.HatchStyle.Horizontal
        TimeItemLayout4.ImageIndex = 0
        TimeItemLayout4.Name = "obiect3"
        TimeItemLayout4.SelectHandles = System.Drawing.Color.Empty
        TimeItemLayout4.Shadow = False
        TimeItemLayout4.ShadowColor = System.Drawing.Color.Gray
        TimeItemLayout4.ShadowFrameColor = System.Drawing.Color.Black
        TimeItemLayout4.SnapStartTime = System.TimeSpan.Parse("1.00:00:00")
        TimeItemLayout4.SnapStopTime = System.TimeSpan.Parse("1.00:00:00")
        TimeItemLayout4.TimeItemStyle = CType(1, PlexityHide.GTP.TimeItemStyle)
        TimeItemLayout4.TopInset = 0
        TimeItemLayout5.AllowChangeRow = False
        TimeItemLayout5.AllowLinkReAssignStart = False
        TimeItemLayout5.AllowLinkReAssignTarget = False
        TimeItemLayout5.AllowLinkSelectionStart = True
        TimeItemLayout5.AllowLinkSelectionTarget = True
        TimeItemLayout5.AllowMove = True
        TimeItemLayout5.AllowResizeEast = False
        TimeItemLayout5.AllowResizeWest = False
        TimeItemLayout5.BlockedTimeCalculatedStop = False
        TimeItemLayout5.BlockedTimeCalendar = Nothing
        TimeItemLayout5.BlockedTimeShow = True
        TimeItemLayout5.BottomInset = 0
        TimeItemLayout5.BrushKind = CType(0, PlexityHide.GTP.BrushKind)
        TimeItemLayout5.Color = System.Drawing.Color.Black
        TimeItemLayout5.ConflictAreaColor = System.Drawing.Color.Red
        TimeItemLayout5.ConflictAreaDrawStyle = CType(0, PlexityHide.GTP.ConflictAreaDrawStyle)
        TimeItemLayout5.ConflictAreaHatchStyle = System.Drawing.Drawing2D.HatchStyle.LightDownwardDiagonal
        TimeItemLayout5.DrawDetailsEvenForVerySmallTimeItems = True
        TimeItemLayout5.ExtraAddOnDraw = False
        TimeItemLayout5.FixedSize = 14
        TimeItemLayout5.FixedSizeUse = True
        TimeItemLayout5.FrameColor = System.Drawing.Color.Black
        TimeItemLayout5.GradientColor = System.Drawing.Color.White
        TimeItemLayout5.HatchStyle = System.Drawing.Drawing2D.HatchStyle.Horizontal
        TimeItemLayout5.ImageIndex = 0
        TimeItemLayout5.Name = "Milestone"
        TimeItemLayout5.SelectHandles = System.Drawing.Color.Empty
        TimeItemLayout5.Shadow = False
        TimeItemLayout5.ShadowColor = System.Drawing.Color.Gray
        TimeItemLayout5.ShadowFrameColor = System.Drawing.Color.Black
        TimeItemLayout5.SnapStartTime = System.TimeSpan.Parse("00:00:00")
        TimeItemLayout5.SnapStopTime = System.TimeSpan.Parse("00:00:00")
        TimeItemLayout5.TimeItemStyle = CType(5, PlexityHide.GTP.TimeItemStyle)
        TimeItemLayout5.TopInset = 0
        TimeItemLayout6.AllowChangeRow = False
        TimeItemLayout6.AllowLinkReAssignStart = False
        TimeItemLayout6.AllowLinkReAssignTarget = False
        TimeItemLayout6.AllowLinkSelectionStart = True
        TimeItemLayout6.AllowLinkSelectionTarget = True
        TimeItemLayout6.AllowMove = True
        TimeItemLayout6.AllowResizeEast = True
        TimeItemLayout6.AllowResizeWest = True
        TimeItemLayout6.BlockedTimeCalculatedStop = False
        TimeItemLayout6.BlockedTimeCalendar = Nothing
        TimeItemLayout6.BlockedTimeShow = True
        TimeItemLayout6.BottomInset = 0
        TimeItemLayout6.BrushKind = CType(4, PlexityHide.GTP.BrushKind)
        TimeItemLayout6.Color = System.Drawing.Color.Silver
        TimeItemLayout6.ConflictAreaColor = System.Drawing.Color.Red
        TimeItemLayout6.ConflictAreaDrawStyle = CType(0, PlexityHide.GTP.ConflictAreaDrawStyle)
        TimeItemLayout6.ConflictAreaHatchStyle = System.Drawing.Drawing2D.HatchStyle.LightDownwardDiagonal
        TimeItemLayout6.DrawDetailsEvenForVerySmallTimeItems = True
        TimeItemLayout6.ExtraAddOnDraw = True
        TimeItemLayout6.FixedSize = 16
        TimeItemLayout6.FixedSizeUse = False
        TimeItemLayout6.FrameColor = System.Drawing.Color.Blue
        TimeItemLayout6.GradientColor = System.Drawing.Color.White
        TimeItemLayout6.HatchStyle = System.Drawing.Drawing2D.HatchStyle.Percent50
        TimeItemLayout6.ImageIndex = 0
        TimeItemLayout6.Name = "deviz"
        TimeItemLayout6.SelectHandles = System.Drawing.Color.Empty
        TimeItemLayout6.Shadow = False
        TimeItemLayout6.ShadowColor = System.Drawing.Color.Gray
        TimeItemLayout6.ShadowFrameColor = System.Drawing.Color.Black
        TimeItemLayout6.SnapStartTime = System.TimeSpan.Parse("1.00:00:00")
        TimeItemLayout6.SnapStopTime = System.TimeSpan.Parse("1.00:00:00")
        TimeItemLayout6.TimeItemStyle = CType(0, PlexityHide.GTP.TimeItemStyle)
        TimeItemLayout6.TopInset = 0
        TimeItemLayout7.AllowChangeRow = False
        TimeItemLayout7.AllowLinkReAssignStart = False
        TimeItemLayout7.AllowLinkReAssignTarget = False
        TimeItemLayout7.AllowLinkSelectionStart = False
        TimeItemLayout7.AllowLinkSelectionTarget = False
        TimeItemLayout7.AllowMove = False
        TimeItemLayout7.AllowResizeEast = False
        TimeItemLayout7.AllowResizeWest = False
        TimeItemLayout7.BlockedTimeCalculatedStop = False
        TimeItemLayout7.BlockedTimeCalendar = Nothing
        TimeItemLayout7.BlockedTimeShow = True
        TimeItemLayout7.BottomInset = 0
        TimeItemLayout7.BrushKind = CType(0, PlexityHide.GTP.BrushKind)
        TimeItemLayout7.Color = System.Drawing.Color.Gray
        TimeItemLayout7.ConflictAreaColor = System.Drawing.Color.Red
        TimeItemLayout7.ConflictAreaDrawStyle = CType(0, PlexityHide.GTP.ConflictAreaDrawStyle)
        TimeItemLayout7.ConflictAreaHatchStyle = System.Drawing.Drawing2D.HatchStyle.LightDownwardDiagonal
        TimeItemLayout7.DrawDetailsEvenForVerySmallTimeItems = True
        TimeItemLayout7.ExtraAddOnDraw = False
        TimeItemLayout7.FixedSize = 16
        TimeItemLayout7.FixedSizeUse = False
        TimeItemLayout7.FrameColor = System.Drawing.Color.Black
        TimeItemLayout7.GradientColor = System.Drawing.Color.White
        TimeItemLayout7.HatchStyle = System.Drawing.Drawing2D.HatchStyle.Horizontal
        TimeItemLayout7.ImageIndex = 0
        TimeItemLayout7.Name = "obiectcomp"
        TimeItemLayout7.SelectHandles = System.Drawing.Color.Empty
        TimeItemLayout7.Shadow = False
        TimeItemLayout7.ShadowColor = System.Drawing.Color.Gray
        TimeItemLayout7.ShadowFrameColor = System.Drawing.Color.Black
        TimeItemLayout7.SnapStartTime = System.TimeSpan.Parse("1.00:00:00")
        TimeItemLayout7.SnapStopTime = System.TimeSpan.Parse("1.00:00:00")
        TimeItemLayout7.TimeItemStyle = CType(1, PlexityHide.GTP.TimeItemStyle)
        TimeItemLayout7.TopInset = 50
        TimeItemLayout8.AllowChangeRow = False
        TimeItemLayout8.AllowLinkReAssignStart = False
        TimeItemLayout8.AllowLinkReAssignTarget = False
        TimeItemLayout8.AllowLinkSelectionStart = False
        TimeItemLayout8.AllowLinkSelectionTarget = False
        TimeItemLayout8.AllowMove = False
        TimeItemLayout8.AllowResizeEast = False
        TimeItemLayout8.AllowResizeWest = False
        TimeItemLayout8.BlockedTimeCalculatedStop = False
        TimeItemLayout8.BlockedTimeCalendar = Nothing
        TimeItemLayout8.BlockedTimeShow = True
        TimeItemLayout8.BottomInset = 0
        TimeItemLayout8.BrushKind = CType(4, PlexityHide.GTP.BrushKind)
        TimeItemLayout8.Color = System.Drawing.Color.Gray
        TimeItemLayout8.ConflictAreaColor = System.Drawing.Color.Red
        TimeItemLayout8.ConflictAreaDrawStyle = CType(0, PlexityHide.GTP.ConflictAreaDrawStyle)
        TimeItemLayout8.ConflictAreaHatchStyle = System.Drawing.Drawing2D.HatchStyle.LightDownwardDiagonal
        TimeItemLayout8.DrawDetailsEvenForVerySmallTimeItems = True
        TimeItemLayout8.ExtraAddOnDraw = True
        TimeItemLayout8.FixedSize = 16
        TimeItemLayout8.FixedSizeUse = False
        TimeItemLayout8.FrameColor = System.Drawing.Color.Black
        TimeItemLayout8.GradientColor = System.Drawing.Color.White
        TimeItemLayout8.HatchStyle = System.Drawing.Drawing2D.HatchStyle.Percent50
        TimeItemLayout8.ImageIndex = 0
        TimeItemLayout8.Name = "devizcomp"
        TimeItemLayout8.SelectHandles = System.Drawing.Color.Empty
        TimeItemLayout8.Shadow = False
        TimeItemLayout8.ShadowColor = System.Drawing.Color.Gray
        TimeItemLayout8.ShadowFrameColor = System.Drawing.Color.Black
        TimeItemLayout8.SnapStartTime = System.TimeSpan.Parse("1.00:00:00")
        TimeItemLayout8.SnapStopTime = System.TimeSpan.Parse("1.00:00:00")
        TimeItemLayout8.TimeItemStyle = CType(0, PlexityHide.GTP.TimeItemStyle)
        TimeItemLayout8.TopInset = 50
        TimeItemLayout9.AllowChangeRow = False
        TimeItemLayout9.AllowLinkReAssignStart = False
        TimeItemLayout9.AllowLinkReAssignTarget = False
        TimeItemLayout9.AllowLinkSelectionStart = True
        TimeItemLayout9.AllowLinkSelectionTarget = True
        TimeItemLayout9.AllowMove = True
        TimeItemLayout9.AllowResizeEast = False
        TimeItemLayout9.AllowResizeWest = False
        TimeItemLayout9.BlockedTimeCalculatedStop = False
        TimeItemLayout9.BlockedTimeCalendar = Nothing
        TimeItemLayout9.BlockedTimeShow = True
        TimeItemLayout9.BottomInset = 20
        TimeItemLayout9.BrushKind = CType(4, PlexityHide.GTP.BrushKind)
        TimeItemLayout9.Color = System.Drawing.Color.Silver
        TimeItemLayout9.ConflictAreaColor = System.Drawing.Color.Red
        TimeItemLayout9.ConflictAreaDrawStyle = CType(0, PlexityHide.GTP.ConflictAreaDrawStyle)
        TimeItemLayout9.ConflictAreaHatchStyle = System.Drawing.Drawing2D.HatchStyle.LightDownwardDiagonal
        TimeItemLayout9.DrawDetailsEvenForVerySmallTimeItems = True
        TimeItemLayout9.ExtraAddOnDraw = True
        TimeItemLayout9.FixedSize = 16
        TimeItemLayout9.FixedSizeUse = False
        TimeItemLayout9.FrameColor = System.Drawing.Color.Red
        TimeItemLayout9.GradientColor = System.Drawing.Color.White
        TimeItemLayout9.HatchStyle = System.Drawing.Drawing2D.HatchStyle.Percent50
        TimeItemLayout9.ImageIndex = 0
        TimeItemLayout9.Name = "Blue"
        TimeItemLayout9.SelectHandles = System.Drawing.Color.Empty
        TimeItemLayout9.Shadow = False
        TimeItemLayout9.ShadowColor = System.Drawing.Color.Gray
        TimeItemLayout9.ShadowFrameColor = System.Drawing.Color.Black
        TimeItemLayout9.SnapStartTime = System.TimeSpan.Parse("1.00:00:00")
        TimeItemLayout9.SnapStopTime = System.TimeSpan.Parse("1.00:00:00")
        TimeItemLayout9.TimeItemStyle = CType(0, PlexityHide.GTP.TimeItemStyle)
        TimeItemLayout9.TopInset = 20
        TimeItemLayout10.AllowChangeRow = False
        TimeItemLayout10.AllowLinkReAssignStart = False
        TimeItemLayout10.AllowLinkReAssignTarget = False
        TimeItemLayout10.AllowLinkSelectionStart = True
        TimeItemLayout10.AllowLinkSelectionTarget = True
        TimeItemLayout10.AllowMove = True
        TimeItemLayout10.AllowResizeEast = False
        TimeItemLayout10.AllowResizeWest = False
        TimeItemLayout10.BlockedTimeCalculatedStop = False
        TimeItemLayout10.BlockedTimeCalendar = Nothing
        TimeItemLayout10.BlockedTimeShow = True
        TimeItemLayout10.BottomInset = 20
        TimeItemLayout10.BrushKind = CType(4, PlexityHide.GTP.BrushKind)
        TimeItemLayout10.Color = System.Drawing.Color.Silver
        TimeItemLayout10.ConflictAreaColor = System.Drawing.Color.Red
        TimeItemLayout10.ConflictAreaDrawStyle = CType(0, PlexityHide.GTP.ConflictAreaDrawStyle)
        TimeItemLayout10.ConflictAreaHatchStyle = System.Drawing.Drawing2D.HatchStyle.LightDownwardDiagonal
        TimeItemLayout10.DrawDetailsEvenForVerySmallTimeItems = True
        TimeItemLayout10.ExtraAddOnDraw = True
        TimeItemLayout10.FixedSize = 16
        TimeItemLayout10.FixedSizeUse = False
        TimeItemLayout10.FrameColor = System.Drawing.Color.Red
        TimeItemLayout10.GradientColor = System.Drawing.Color.White
        TimeItemLayout10.HatchStyle = System.Drawing.Drawing2D.HatchStyle.Percent50
        TimeItemLayout10.ImageIndex = 0
        TimeItemLayout10.Name = "Red"
        TimeItemLayout10.SelectHandles = System.Drawing.Color.Empty
        TimeItemLayout10.Shadow = False
        TimeItemLayout10.ShadowColor = System.Drawing.Color.Gray
        TimeItemLayout10.ShadowFrameColor = System.Drawing.Color.Black
        TimeItemLayout10.SnapStartTime = System.TimeSpan.Parse("1.00:00:00")
        TimeItemLayout10.SnapStopTime = System.TimeSpan.Parse("1.00:00:00")
        TimeItemLayout10.TimeItemStyle = CType(0, PlexityHide.GTP.TimeItemStyle)
        TimeItemLayout10.TopInset = 20
        Me.Gantt1.TimeItemLayouts.Add(TimeItemLayout1)
        Me.Gantt1.TimeItemLayouts.Add(TimeItemLayout2)
        Me.Gantt1.TimeItemLayouts.Add(TimeItemLayout3)
        Me.Gantt1.TimeItemLayouts.Add(TimeItemLayout4)
        Me.Gantt1.TimeItemLayouts.Add(TimeItemLayout5)
        Me.Gantt1.TimeItemLayouts.Add(TimeItemLayout6)
        Me.Gantt1.TimeItemLayouts.Add(TimeItemLayout7)
        Me.Gantt1.TimeItemLayouts.Add(TimeItemLayout8)
        Me.Gantt1.TimeItemLayouts.Add(TimeItemLayout9)
        Me.Gantt1.TimeItemLayouts.Add(TimeItemLayout10)
        Me.Gantt1.TimeMoveMarkerDate = True
        Me.Gantt1.TimeMoveMarkerRow = True
        Me.Gantt1.TodayLine = True
        Me.Gantt1.TodayLineColor = System.Drawing.Color.Black
        Me.Gantt1.TurnOffAllCollisionDetect = True
        Me.Gantt1.VerticalDayStripes = False
        Me.Gantt1.VerticalDayStripes_Days = New Boolean() {True, False, False, False, False, False, True}
        Me.Gantt1.VerticalDayStripesColor = System.Drawing.Color.LightGray
        Me.Gantt1.VerticalDayStripesHighestResolution = CType(11, PlexityHide.GTP.NonLinearTime.TimeResolution)
        Me.Gantt1.VerticalDayStripesLowestResolution = CType(11, PlexityHide.GTP.NonLinearTime.TimeResolution)
        Me.Gantt1.VerticalLines = True
        Me.Gantt1.VerticalLinesColor = System.Drawing.Color.Black
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(398, 305)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslCaleBazaDate, Me.tslInregistrari, Me.tsslSalvare, Me.tsslScroll, Me.pbarSalvare})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 650)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1028, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tsslCaleBazaDate
        '
        Me.tsslCaleBazaDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tsslCaleBazaDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsslCaleBazaDate.Name = "tsslCaleBazaDate"
        Me.tsslCaleBazaDate.Size = New System.Drawing.Size(199, 17)
        Me.tsslCaleBazaDate.Text = "Selectati calea catre baza de date"
        Me.tsslCaleBazaDate.ToolTipText = "Calea catre baza de date"
        '
        'tslInregistrari
        '
        Me.tslInregistrari.Name = "tslInregistrari"
        Me.tslInregistrari.Size = New System.Drawing.Size(0, 17)
        '
        'tsslSalvare
        '
        Me.tsslSalvare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsslSalvare.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tsslSalvare.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.tsslSalvare.Name = "tsslSalvare"
        Me.tsslSalvare.Size = New System.Drawing.Size(591, 17)
        Me.tsslSalvare.Spring = True
        Me.tsslSalvare.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsslSalvare.Visible = False
        '
        'tsslScroll
        '
        Me.tsslScroll.Name = "tsslScroll"
        Me.tsslScroll.Size = New System.Drawing.Size(121, 17)
        Me.tsslScroll.Text = "ToolStripStatusLabel1"
        Me.tsslScroll.Visible = False
        '
        'pbarSalvare
        '
        Me.pbarSalvare.AutoSize = False
        Me.pbarSalvare.Name = "pbarSalvare"
        Me.pbarSalvare.Size = New System.Drawing.Size(100, 16)
        Me.pbarSalvare.Step = 1
        Me.pbarSalvare.Visible = False
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.AutoScroll = True
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.scGrafic)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(1028, 600)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 25)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(1028, 625)
        Me.ToolStripContainer1.TabIndex = 2
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.MaximumSize = New System.Drawing.Size(0, 50)
        Me.ToolStripContainer1.TopToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'scGrafic
        '
        Me.scGrafic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scGrafic.Location = New System.Drawing.Point(0, 0)
        Me.scGrafic.Name = "scGrafic"
        Me.scGrafic.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'scGrafic.Panel1
        '
        Me.scGrafic.Panel1.Controls.Add(Me.lgLoad)
        Me.scGrafic.Panel1.Controls.Add(Me.btnRight)
        Me.scGrafic.Panel1.Controls.Add(Me.btnLeft)
        Me.scGrafic.Panel1.Controls.Add(Me.Gantt1)
        '
        'scGrafic.Panel2
        '
        Me.scGrafic.Panel2.Controls.Add(Me.scIncarcare)
        Me.scGrafic.Size = New System.Drawing.Size(1028, 600)
        Me.scGrafic.SplitterDistance = 288
        Me.scGrafic.TabIndex = 5
        '
        'lgLoad
        '
        Me.lgLoad.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lgLoad.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lgLoad.GradientColorTwo = System.Drawing.Color.DodgerBlue
        Me.lgLoad.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lgLoad.Location = New System.Drawing.Point(144, 187)
        Me.lgLoad.Name = "lgLoad"
        Me.lgLoad.Size = New System.Drawing.Size(525, 32)
        Me.lgLoad.TabIndex = 4
        Me.lgLoad.Text = "Asteptati incarcarea proiectului..."
        Me.lgLoad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRight
        '
        Me.btnRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRight.BackColor = System.Drawing.Color.Transparent
        Me.btnRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRight.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRight.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRight.InitialDelay = 100
        Me.btnRight.Location = New System.Drawing.Point(1002, 0)
        Me.btnRight.Margin = New System.Windows.Forms.Padding(0)
        Me.btnRight.Name = "btnRight"
        Me.btnRight.RepeatDelay = 100
        Me.btnRight.Size = New System.Drawing.Size(20, 23)
        Me.btnRight.TabIndex = 1
        Me.btnRight.Text = ">"
        Me.btnRight.UseVisualStyleBackColor = False
        '
        'btnLeft
        '
        Me.btnLeft.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLeft.BackColor = System.Drawing.Color.Transparent
        Me.btnLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLeft.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLeft.InitialDelay = 100
        Me.btnLeft.Location = New System.Drawing.Point(982, 0)
        Me.btnLeft.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLeft.Name = "btnLeft"
        Me.btnLeft.RepeatDelay = 100
        Me.btnLeft.Size = New System.Drawing.Size(20, 23)
        Me.btnLeft.TabIndex = 0
        Me.btnLeft.Text = "<"
        Me.btnLeft.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLeft.UseVisualStyleBackColor = False
        '
        'scIncarcare
        '
        Me.scIncarcare.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scIncarcare.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.scIncarcare.IsSplitterFixed = True
        Me.scIncarcare.Location = New System.Drawing.Point(0, 0)
        Me.scIncarcare.Name = "scIncarcare"
        Me.scIncarcare.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'scIncarcare.Panel1
        '
        Me.scIncarcare.Panel1.Controls.Add(Me.Chart1)
        Me.scIncarcare.Panel1.Controls.Add(Me.panAlocare)
        Me.scIncarcare.Panel1.Controls.Add(Me.Panel3)
        Me.scIncarcare.Panel1MinSize = 0
        '
        'scIncarcare.Panel2
        '
        Me.scIncarcare.Panel2.Controls.Add(Me.grpSelRes)
        Me.scIncarcare.Panel2MinSize = 0
        Me.scIncarcare.Size = New System.Drawing.Size(1028, 308)
        Me.scIncarcare.SplitterDistance = 250
        Me.scIncarcare.TabIndex = 1
        '
        'Chart1
        '
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chart1.Legend.Border.Color = System.Drawing.Color.Blue
        Me.Chart1.Legend.Border.Dash = System.Drawing.Drawing2D.DashStyle.Dash
        Me.Chart1.Legend.Border.Weight = 1.5!
        Me.Chart1.Legend.Position = CType(1, CristiPotlog.ChartControl.ChartLegendPosition)
        Me.Chart1.Location = New System.Drawing.Point(0, 0)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Series.Fill.FillColor = System.Drawing.Color.Blue
        Me.Chart1.Series.Fill.UseFill = True
        Me.Chart1.Series.Labels.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chart1.Series.Labels.Rotation = 45.0!
        Me.Chart1.Series.Title.PozY = 0
        Me.Chart1.Size = New System.Drawing.Size(1028, 167)
        Me.Chart1.TabIndex = 0
        Me.Chart1.Title.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chart1.Title.PozY = 0
        Me.Chart1.XAxis.Labels.Rotation = 45.0!
        Me.Chart1.XAxis.Scale.Maximum = New Date(2006, 5, 11, 0, 0, 0, 0)
        Me.Chart1.XAxis.Scale.Minimum = New Date(2006, 5, 11, 0, 0, 0, 0)
        Me.Chart1.XAxis.Scale.MinimumScalePosition = 60
        Me.Chart1.XAxis.Scale.ScaleFactor = 0
        Me.Chart1.XAxis.Title.PozY = 0
        Me.Chart1.YAxis.Scale.MajorUnit = CType(20, Long)
        Me.Chart1.YAxis.Scale.Maximum = 10
        Me.Chart1.YAxis.Scale.MinorUnit = CType(5, Long)
        Me.Chart1.YAxis.Title.PozY = 0
        '
        'panAlocare
        '
        Me.panAlocare.Controls.Add(Me.lblAlocare)
        Me.panAlocare.Controls.Add(Me.dgvAlocare)
        Me.panAlocare.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panAlocare.Location = New System.Drawing.Point(0, 167)
        Me.panAlocare.Name = "panAlocare"
        Me.panAlocare.Size = New System.Drawing.Size(1028, 41)
        Me.panAlocare.TabIndex = 3
        '
        'lblAlocare
        '
        Me.lblAlocare.AutoSize = True
        Me.lblAlocare.Location = New System.Drawing.Point(10, 14)
        Me.lblAlocare.Name = "lblAlocare"
        Me.lblAlocare.Size = New System.Drawing.Size(46, 13)
        Me.lblAlocare.TabIndex = 5
        Me.lblAlocare.Text = "Alocare:"
        '
        'dgvAlocare
        '
        Me.dgvAlocare.AfiseazaButonExport = True
        Me.dgvAlocare.AfiseazaButonExportPermanent = False
        Me.dgvAlocare.AllowUserToAddRows = False
        Me.dgvAlocare.AllowUserToResizeColumns = False
        Me.dgvAlocare.AllowUserToResizeRows = False
        Me.dgvAlocare.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvAlocare.AutoGerenareColoane = False
        Me.dgvAlocare.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvAlocare.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgvAlocare.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAlocare.ColumnHeadersVisible = False
        Me.dgvAlocare.Location = New System.Drawing.Point(67, 4)
        Me.dgvAlocare.Name = "dgvAlocare"
        Me.dgvAlocare.PermiteEditareaMultipla = False
        Me.dgvAlocare.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvAlocare.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvAlocare.Size = New System.Drawing.Size(960, 34)
        Me.dgvAlocare.TabIndex = 4
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnListareGrafic)
        Me.Panel3.Controls.Add(Me.CheckBoxHide)
        Me.Panel3.Controls.Add(Me.btnActualizeazaGrafic)
        Me.Panel3.Controls.Add(Me.dateScaler1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 208)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1028, 42)
        Me.Panel3.TabIndex = 2
        '
        'btnListareGrafic
        '
        Me.btnListareGrafic.Image = My.Resources.Resources.printer
        Me.btnListareGrafic.Location = New System.Drawing.Point(57, 3)
        Me.btnListareGrafic.Name = "btnListareGrafic"
        Me.btnListareGrafic.Size = New System.Drawing.Size(50, 38)
        Me.btnListareGrafic.TabIndex = 4
        Me.btnListareGrafic.UseVisualStyleBackColor = True
        '
        'CheckBoxHide
        '
        Me.CheckBoxHide.AutoSize = True
        Me.CheckBoxHide.Location = New System.Drawing.Point(112, 24)
        Me.CheckBoxHide.Name = "CheckBoxHide"
        Me.CheckBoxHide.Size = New System.Drawing.Size(68, 17)
        Me.CheckBoxHide.TabIndex = 3
        Me.CheckBoxHide.Text = "Ascunde"
        Me.CheckBoxHide.UseVisualStyleBackColor = True
        '
        'btnActualizeazaGrafic
        '
        Me.btnActualizeazaGrafic.Image = My.Resources.Resources.view_refresh
        Me.btnActualizeazaGrafic.Location = New System.Drawing.Point(3, 3)
        Me.btnActualizeazaGrafic.Name = "btnActualizeazaGrafic"
        Me.btnActualizeazaGrafic.Size = New System.Drawing.Size(50, 38)
        Me.btnActualizeazaGrafic.TabIndex = 2
        Me.btnActualizeazaGrafic.UseVisualStyleBackColor = True
        '
        'dateScaler1
        '
        Me.dateScaler1.Boxes = True
        Me.dateScaler1.BoxesOnDaysRulerOnTime = True
        Me.dateScaler1.CultureInfoDateTimeFormat = CType(resources.GetObject("dateScaler1.CultureInfoDateTimeFormat"), System.Globalization.DateTimeFormatInfo)
        Me.dateScaler1.Dock = System.Windows.Forms.DockStyle.Right
        Me.dateScaler1.DrawBoxDivider = True
        Me.dateScaler1.FishEyeColor = System.Drawing.Color.AliceBlue
        Me.dateScaler1.FishEyeenabled = False
        Me.dateScaler1.FishEyeMagnification = CType(0, PlexityHide.GTP.FishEyeMagnification)
        Me.dateScaler1.FlipView = False
        Me.dateScaler1.Location = New System.Drawing.Point(344, 0)
        Me.dateScaler1.LowerBound = New Date(1000, 1, 1, 0, 0, 0, 0)
        Me.dateScaler1.MarkerTextColor = System.Drawing.Color.Black
        Me.dateScaler1.MarkerTextFont = New System.Drawing.Font("Arial", 8.0!)
        Me.dateScaler1.MinSpan = System.TimeSpan.Parse("00:00:00.0010000")
        Me.dateScaler1.Name = "dateScaler1"
        Me.dateScaler1.PixelsForModeSwitch = 30
        Me.dateScaler1.PixelsForModeSwitch_NarrowDays = 10
        Me.dateScaler1.PixelsFromBottomLowerLine = 14
        Me.dateScaler1.PixelsFromBottomUpperLine = 28
        Me.dateScaler1.PixelsFromLineAboveToScalerText = 0
        Me.dateScaler1.PrefixQuarter = "Q"
        Me.dateScaler1.PrefixWeek = "W"
        Me.dateScaler1.ReScaleWithControl = False
        Me.dateScaler1.ResizeType = CType(0, PlexityHide.GTP.ResizingType)
        Me.dateScaler1.ScaleMarkerColor = System.Drawing.Color.DarkGray
        Me.dateScaler1.ScrollButtonsVisible = False
        Me.dateScaler1.ShowWeekNumbers = True
        Me.dateScaler1.Size = New System.Drawing.Size(684, 42)
        Me.dateScaler1.SpanTextColor = System.Drawing.Color.SlateGray
        Me.dateScaler1.SpanTextFont = New System.Drawing.Font("Arial", 8.0!)
        Me.dateScaler1.StartOfWeek = System.DayOfWeek.Sunday
        Me.dateScaler1.StartTime = New Date(2005, 5, 10, 19, 53, 46, 953)
        Me.dateScaler1.StopTime = New Date(2005, 10, 10, 19, 53, 0, 0)
        Me.dateScaler1.TabIndex = 1
        Me.dateScaler1.Text = "dateScaler1"
        Me.dateScaler1.TextCentredInIntervallLessThanDay = False
        Me.dateScaler1.UpperBound = New Date(8000, 1, 1, 0, 0, 0, 0)
        Me.dateScaler1.UseDayNumbersNotWeeks = True
        Me.dateScaler1.UseScheduleTimeLayoutForSmallIntervals = True
        Me.dateScaler1.UseScheduleTimeLayoutForSmallIntervals24HourNotAmPm = True
        Me.dateScaler1.UseScheduleTimeLayoutForSmallIntveralls = True
        Me.dateScaler1.UseScheduleTimeLayoutForSmallIntveralls24HourNotAmPm = True
        Me.dateScaler1.ZoomIntoResolution = CType(0, PlexityHide.GTP.NonLinearTime.TimeResolution)
        '
        'grpSelRes
        '
        Me.grpSelRes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpSelRes.Controls.Add(Me.Label3)
        Me.grpSelRes.Controls.Add(Me.cmbScala)
        Me.grpSelRes.Controls.Add(Me.chkValori)
        Me.grpSelRes.Controls.Add(Me.chkProiectii)
        Me.grpSelRes.Controls.Add(Me.grpActivitati)
        Me.grpSelRes.Controls.Add(Me.grpTipGrafic)
        Me.grpSelRes.Controls.Add(Me.chkActualizeazaRT)
        Me.grpSelRes.Controls.Add(Me.Label2)
        Me.grpSelRes.Controls.Add(Me.Label1)
        Me.grpSelRes.Controls.Add(Me.cmbTipRes)
        Me.grpSelRes.Controls.Add(Me.cmbDenRes)
        Me.grpSelRes.Location = New System.Drawing.Point(3, 0)
        Me.grpSelRes.Name = "grpSelRes"
        Me.grpSelRes.Size = New System.Drawing.Size(1022, 54)
        Me.grpSelRes.TabIndex = 3
        Me.grpSelRes.TabStop = False
        Me.grpSelRes.Text = "Selectie resursa"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(762, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Afiseaza scara grafic in"
        '
        'cmbScala
        '
        Me.cmbScala.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbScala.FormattingEnabled = True
        Me.cmbScala.Items.AddRange(New Object() {"Zi", "Saptamana", "Luna", "An"})
        Me.cmbScala.Location = New System.Drawing.Point(765, 36)
        Me.cmbScala.Name = "cmbScala"
        Me.cmbScala.Size = New System.Drawing.Size(148, 21)
        Me.cmbScala.TabIndex = 10
        '
        'chkValori
        '
        Me.chkValori.AutoSize = True
        Me.chkValori.Checked = True
        Me.chkValori.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkValori.Location = New System.Drawing.Point(1077, 38)
        Me.chkValori.Name = "chkValori"
        Me.chkValori.Size = New System.Drawing.Size(94, 17)
        Me.chkValori.TabIndex = 9
        Me.chkValori.Text = "Afiseaza valori"
        Me.chkValori.UseVisualStyleBackColor = True
        Me.chkValori.Visible = False
        '
        'chkProiectii
        '
        Me.chkProiectii.AutoSize = True
        Me.chkProiectii.Location = New System.Drawing.Point(1077, 16)
        Me.chkProiectii.Name = "chkProiectii"
        Me.chkProiectii.Size = New System.Drawing.Size(105, 17)
        Me.chkProiectii.TabIndex = 8
        Me.chkProiectii.Text = "Afiseaza proiectii"
        Me.chkProiectii.UseVisualStyleBackColor = True
        Me.chkProiectii.Visible = False
        '
        'grpActivitati
        '
        Me.grpActivitati.Controls.Add(Me.rbtCurenta)
        Me.grpActivitati.Controls.Add(Me.rbtToate)
        Me.grpActivitati.Location = New System.Drawing.Point(629, 20)
        Me.grpActivitati.Name = "grpActivitati"
        Me.grpActivitati.Size = New System.Drawing.Size(127, 37)
        Me.grpActivitati.TabIndex = 7
        Me.grpActivitati.TabStop = False
        Me.grpActivitati.Text = "Activitati"
        '
        'rbtCurenta
        '
        Me.rbtCurenta.AutoSize = True
        Me.rbtCurenta.Location = New System.Drawing.Point(61, 15)
        Me.rbtCurenta.Name = "rbtCurenta"
        Me.rbtCurenta.Size = New System.Drawing.Size(61, 17)
        Me.rbtCurenta.TabIndex = 1
        Me.rbtCurenta.Text = "curenta"
        Me.rbtCurenta.UseVisualStyleBackColor = True
        '
        'rbtToate
        '
        Me.rbtToate.AutoSize = True
        Me.rbtToate.Checked = True
        Me.rbtToate.Location = New System.Drawing.Point(6, 15)
        Me.rbtToate.Name = "rbtToate"
        Me.rbtToate.Size = New System.Drawing.Size(49, 17)
        Me.rbtToate.TabIndex = 0
        Me.rbtToate.TabStop = True
        Me.rbtToate.Text = "toate"
        Me.rbtToate.UseVisualStyleBackColor = True
        '
        'grpTipGrafic
        '
        Me.grpTipGrafic.Controls.Add(Me.cbDiferenta)
        Me.grpTipGrafic.Controls.Add(Me.cbNecesar)
        Me.grpTipGrafic.Controls.Add(Me.cbAlocat)
        Me.grpTipGrafic.Controls.Add(Me.rbtMuncitori)
        Me.grpTipGrafic.Controls.Add(Me.rbtOre)
        Me.grpTipGrafic.Controls.Add(Me.rbtValoric)
        Me.grpTipGrafic.Location = New System.Drawing.Point(271, 9)
        Me.grpTipGrafic.Name = "grpTipGrafic"
        Me.grpTipGrafic.Size = New System.Drawing.Size(352, 52)
        Me.grpTipGrafic.TabIndex = 6
        Me.grpTipGrafic.TabStop = False
        Me.grpTipGrafic.Text = "Reprezentare"
        '
        'cbDiferenta
        '
        Me.cbDiferenta.AutoSize = True
        Me.cbDiferenta.Checked = True
        Me.cbDiferenta.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbDiferenta.Location = New System.Drawing.Point(276, 21)
        Me.cbDiferenta.Name = "cbDiferenta"
        Me.cbDiferenta.Size = New System.Drawing.Size(69, 17)
        Me.cbDiferenta.TabIndex = 9
        Me.cbDiferenta.Text = "Diferenta"
        Me.cbDiferenta.UseVisualStyleBackColor = True
        '
        'cbNecesar
        '
        Me.cbNecesar.AutoSize = True
        Me.cbNecesar.Checked = True
        Me.cbNecesar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbNecesar.Location = New System.Drawing.Point(212, 30)
        Me.cbNecesar.Name = "cbNecesar"
        Me.cbNecesar.Size = New System.Drawing.Size(66, 17)
        Me.cbNecesar.TabIndex = 8
        Me.cbNecesar.Text = "Necesar"
        Me.cbNecesar.UseVisualStyleBackColor = True
        '
        'cbAlocat
        '
        Me.cbAlocat.AutoSize = True
        Me.cbAlocat.Checked = True
        Me.cbAlocat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbAlocat.Location = New System.Drawing.Point(212, 10)
        Me.cbAlocat.Name = "cbAlocat"
        Me.cbAlocat.Size = New System.Drawing.Size(56, 17)
        Me.cbAlocat.TabIndex = 7
        Me.cbAlocat.Text = "Alocat"
        Me.cbAlocat.UseVisualStyleBackColor = True
        '
        'rbtMuncitori
        '
        Me.rbtMuncitori.AutoSize = True
        Me.rbtMuncitori.Location = New System.Drawing.Point(145, 20)
        Me.rbtMuncitori.Name = "rbtMuncitori"
        Me.rbtMuncitori.Size = New System.Drawing.Size(68, 17)
        Me.rbtMuncitori.TabIndex = 6
        Me.rbtMuncitori.Text = "Muncitori"
        Me.rbtMuncitori.UseVisualStyleBackColor = True
        '
        'rbtOre
        '
        Me.rbtOre.AutoSize = True
        Me.rbtOre.Location = New System.Drawing.Point(87, 20)
        Me.rbtOre.Name = "rbtOre"
        Me.rbtOre.Size = New System.Drawing.Size(42, 17)
        Me.rbtOre.TabIndex = 2
        Me.rbtOre.Text = "Ore"
        Me.rbtOre.UseVisualStyleBackColor = True
        '
        'rbtValoric
        '
        Me.rbtValoric.AutoSize = True
        Me.rbtValoric.Location = New System.Drawing.Point(6, 20)
        Me.rbtValoric.Name = "rbtValoric"
        Me.rbtValoric.Size = New System.Drawing.Size(57, 17)
        Me.rbtValoric.TabIndex = 0
        Me.rbtValoric.Text = "Valoric"
        Me.rbtValoric.UseVisualStyleBackColor = True
        '
        'chkActualizeazaRT
        '
        Me.chkActualizeazaRT.AutoSize = True
        Me.chkActualizeazaRT.Checked = True
        Me.chkActualizeazaRT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkActualizeazaRT.Location = New System.Drawing.Point(1168, 16)
        Me.chkActualizeazaRT.Name = "chkActualizeazaRT"
        Me.chkActualizeazaRT.Size = New System.Drawing.Size(168, 17)
        Me.chkActualizeazaRT.TabIndex = 5
        Me.chkActualizeazaRT.Text = "Actualizeaza grafic in timp real"
        Me.chkActualizeazaRT.UseVisualStyleBackColor = True
        Me.chkActualizeazaRT.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(123, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Resurse:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Tip resursa"
        '
        'cmbTipRes
        '
        Me.cmbTipRes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipRes.FormattingEnabled = True
        Me.cmbTipRes.Items.AddRange(New Object() {"material", "manopera", "utilaj", "transport", "echipamente"})
        Me.cmbTipRes.Location = New System.Drawing.Point(8, 34)
        Me.cmbTipRes.Name = "cmbTipRes"
        Me.cmbTipRes.Size = New System.Drawing.Size(107, 21)
        Me.cmbTipRes.TabIndex = 1
        '
        'cmbDenRes
        '
        Me.cmbDenRes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDenRes.FormattingEnabled = True
        Me.cmbDenRes.Location = New System.Drawing.Point(121, 34)
        Me.cmbDenRes.Name = "cmbDenRes"
        Me.cmbDenRes.Size = New System.Drawing.Size(144, 21)
        Me.cmbDenRes.TabIndex = 2
        '
        'ActivitateBindingSource
        '
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripMargin = New System.Windows.Forms.Padding(0)
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator3, Me.tsbRestrange, Me.tsbExtinde, Me.ToolStripDropDownButton1, Me.ToolStripSeparator11, Me.tsbCopy, Me.tsbCut, Me.tsbPaste, Me.ToolStripSeparator9, Me.tsbSus, Me.tsbJos, Me.ToolStripSeparator1, Me.tsbComaseaza, Me.tsbProprietati, Me.tsbPropAll, Me.tsbRegrupare, Me.tsbComRes, Me.tsbRegrupare2, Me.ToolStripSeparator4, Me.tsbStergAct})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(1028, 25)
        Me.ToolStrip1.TabIndex = 7
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.window_new
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "Adauga activitate"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'tsbRestrange
        '
        Me.tsbRestrange.BackgroundImage = My.Resources.Resources.nav_collapse_all
        Me.tsbRestrange.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tsbRestrange.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbRestrange.Image = My.Resources.Resources.nav_collapse_all
        Me.tsbRestrange.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRestrange.Name = "tsbRestrange"
        Me.tsbRestrange.Size = New System.Drawing.Size(63, 22)
        Me.tsbRestrange.Text = "Restrange"
        '
        'tsbExtinde
        '
        Me.tsbExtinde.BackgroundImage = My.Resources.Resources.nav_expand_all
        Me.tsbExtinde.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tsbExtinde.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbExtinde.Image = My.Resources.Resources.nav_expand_all
        Me.tsbExtinde.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExtinde.Name = "tsbExtinde"
        Me.tsbExtinde.Size = New System.Drawing.Size(49, 22)
        Me.tsbExtinde.Text = "Extinde"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToateActivitatileDePeNivelul1ToolStripMenuItem, Me.ToateActivitatileDeToolStripMenuItem, Me.ToateActivitatilePanaLaNivelul3ToolStripMenuItem, Me.ToateActivitatilePanaLaNivelul4ToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.format_indent_more
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(56, 22)
        Me.ToolStripDropDownButton1.Text = "Afisare"
        '
        'ToateActivitatileDePeNivelul1ToolStripMenuItem
        '
        Me.ToateActivitatileDePeNivelul1ToolStripMenuItem.Name = "ToateActivitatileDePeNivelul1ToolStripMenuItem"
        Me.ToateActivitatileDePeNivelul1ToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.ToateActivitatileDePeNivelul1ToolStripMenuItem.Text = "Toate activitatile pana la nivelul 1"
        '
        'ToateActivitatileDeToolStripMenuItem
        '
        Me.ToateActivitatileDeToolStripMenuItem.Name = "ToateActivitatileDeToolStripMenuItem"
        Me.ToateActivitatileDeToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.ToateActivitatileDeToolStripMenuItem.Text = "Toate activitatile pana la nivelul 2"
        '
        'ToateActivitatilePanaLaNivelul3ToolStripMenuItem
        '
        Me.ToateActivitatilePanaLaNivelul3ToolStripMenuItem.Name = "ToateActivitatilePanaLaNivelul3ToolStripMenuItem"
        Me.ToateActivitatilePanaLaNivelul3ToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.ToateActivitatilePanaLaNivelul3ToolStripMenuItem.Text = "Toate activitatile pana la nivelul 3"
        '
        'ToateActivitatilePanaLaNivelul4ToolStripMenuItem
        '
        Me.ToateActivitatilePanaLaNivelul4ToolStripMenuItem.Name = "ToateActivitatilePanaLaNivelul4ToolStripMenuItem"
        Me.ToateActivitatilePanaLaNivelul4ToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.ToateActivitatilePanaLaNivelul4ToolStripMenuItem.Text = "Toate activitatile pana la nivelul 4"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'tsbCopy
        '
        Me.tsbCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCopy.Image = My.Resources.Resources.edit_copy
        Me.tsbCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCopy.Name = "tsbCopy"
        Me.tsbCopy.Size = New System.Drawing.Size(23, 22)
        Me.tsbCopy.Text = "Copy"
        '
        'tsbCut
        '
        Me.tsbCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCut.Image = My.Resources.Resources.edit_cut
        Me.tsbCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCut.Name = "tsbCut"
        Me.tsbCut.Size = New System.Drawing.Size(23, 22)
        Me.tsbCut.Text = "Cut"
        '
        'tsbPaste
        '
        Me.tsbPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPaste.Image = My.Resources.Resources.edit_paste
        Me.tsbPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPaste.Name = "tsbPaste"
        Me.tsbPaste.Size = New System.Drawing.Size(23, 22)
        Me.tsbPaste.Text = "Paste"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'tsbSus
        '
        Me.tsbSus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSus.Image = My.Resources.Resources.go_up
        Me.tsbSus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSus.Name = "tsbSus"
        Me.tsbSus.Size = New System.Drawing.Size(23, 22)
        Me.tsbSus.Text = "Muta in sus"
        '
        'tsbJos
        '
        Me.tsbJos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbJos.Image = My.Resources.Resources.go_down
        Me.tsbJos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbJos.Name = "tsbJos"
        Me.tsbJos.Size = New System.Drawing.Size(23, 22)
        Me.tsbJos.Text = "Muta in jos"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbComaseaza
        '
        Me.tsbComaseaza.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbComaseaza.Image = My.Resources.Resources.system_file_manager
        Me.tsbComaseaza.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbComaseaza.Name = "tsbComaseaza"
        Me.tsbComaseaza.Size = New System.Drawing.Size(23, 22)
        Me.tsbComaseaza.Text = "Comaseaza activitati"
        '
        'tsbProprietati
        '
        Me.tsbProprietati.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbProprietati.Image = My.Resources.Resources.Properties
        Me.tsbProprietati.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbProprietati.Name = "tsbProprietati"
        Me.tsbProprietati.Size = New System.Drawing.Size(23, 22)
        Me.tsbProprietati.Text = "Proprietati"
        Me.tsbProprietati.ToolTipText = "Proprietati"
        '
        'tsbPropAll
        '
        Me.tsbPropAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPropAll.Image = My.Resources.Resources.edit_select_all
        Me.tsbPropAll.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbPropAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPropAll.Name = "tsbPropAll"
        Me.tsbPropAll.Size = New System.Drawing.Size(23, 22)
        Me.tsbPropAll.Text = "Proprietati globale"
        Me.tsbPropAll.ToolTipText = "Proprietati globale"
        '
        'tsbRegrupare
        '
        Me.tsbRegrupare.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tsbRegrupare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRegrupare.Image = My.Resources.Resources.eliminare_decalaje
        Me.tsbRegrupare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRegrupare.Name = "tsbRegrupare"
        Me.tsbRegrupare.Size = New System.Drawing.Size(23, 22)
        Me.tsbRegrupare.Text = "Eliminare decalaje fata de predecesor"
        Me.tsbRegrupare.ToolTipText = "Eliminare decalaje fata de predecesor"
        '
        'tsbComRes
        '
        Me.tsbComRes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbComRes.Image = My.Resources.Resources.preferences_desktop_theme
        Me.tsbComRes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbComRes.Name = "tsbComRes"
        Me.tsbComRes.Size = New System.Drawing.Size(23, 22)
        Me.tsbComRes.Text = "Comasarea resurselor"
        Me.tsbComRes.Visible = False
        '
        'tsbRegrupare2
        '
        Me.tsbRegrupare2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRegrupare2.Image = My.Resources.Resources.format_justify_fill
        Me.tsbRegrupare2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRegrupare2.Name = "tsbRegrupare2"
        Me.tsbRegrupare2.Size = New System.Drawing.Size(23, 22)
        Me.tsbRegrupare2.Text = "Eliminare decalaje fata de predecesor pentru toate activitatile"
        Me.tsbRegrupare2.ToolTipText = "Eliminare decalaje fata de predecesor pentru toate activitatile"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'tsbStergAct
        '
        Me.tsbStergAct.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbStergAct.Image = My.Resources.Resources.emblem_unreadable
        Me.tsbStergAct.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStergAct.Name = "tsbStergAct"
        Me.tsbStergAct.Size = New System.Drawing.Size(23, 22)
        Me.tsbStergAct.Text = "Sterge activitate"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        Me.ImageList1.Images.SetKeyName(6, "")
        Me.ImageList1.Images.SetKeyName(7, "")
        Me.ImageList1.Images.SetKeyName(8, "")
        Me.ImageList1.Images.SetKeyName(9, "")
        '
        'ResursaBindingSource
        '
        '
        'cmsGrid
        '
        Me.cmsGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.tsmiIns, Me.ToolStripSeparator10, Me.tsmiRecalculare, Me.tsmiRedenumire, Me.ToolStripSeparator13, Me.tsmiCautare, Me.tsmiSelectareTotala, Me.ToolStripSeparator12, Me.tsmCopy, Me.tsmCut, Me.tsmPaste, Me.tsmPasteI, Me.ToolStripSeparator7, Me.tsmiStergeAct, Me.ToolStripSeparator8, Me.tsmiComasare, Me.tsmiElimin, Me.ToolStripSeparator5, Me.tsmiMutaSus, Me.tsmiMutaJos, Me.ToolStripSeparator6, Me.tsmiPropr, Me.ToolStripSeparator2, Me.tsmiColoane})
        Me.cmsGrid.Name = "cmsGrid"
        Me.cmsGrid.Size = New System.Drawing.Size(263, 528)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdaugaActivitateBazaToolStripMenuItem, Me.AdaugaActivitateToolStripMenuItem, Me.tsmiRecurent, Me.tsmiPI})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(262, 28)
        Me.ToolStripMenuItem1.Text = "Adaugare"
        '
        'AdaugaActivitateBazaToolStripMenuItem
        '
        Me.AdaugaActivitateBazaToolStripMenuItem.Name = "AdaugaActivitateBazaToolStripMenuItem"
        Me.AdaugaActivitateBazaToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.AdaugaActivitateBazaToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.AdaugaActivitateBazaToolStripMenuItem.Text = "Activitate"
        '
        'AdaugaActivitateToolStripMenuItem
        '
        Me.AdaugaActivitateToolStripMenuItem.Name = "AdaugaActivitateToolStripMenuItem"
        Me.AdaugaActivitateToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.AdaugaActivitateToolStripMenuItem.Text = "Adaugare subactivitate"
        Me.AdaugaActivitateToolStripMenuItem.Visible = False
        '
        'tsmiRecurent
        '
        Me.tsmiRecurent.Name = "tsmiRecurent"
        Me.tsmiRecurent.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.tsmiRecurent.Size = New System.Drawing.Size(195, 22)
        Me.tsmiRecurent.Text = "Recurenta"
        '
        'tsmiPI
        '
        Me.tsmiPI.Name = "tsmiPI"
        Me.tsmiPI.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.tsmiPI.Size = New System.Drawing.Size(195, 22)
        Me.tsmiPI.Text = "Punct intermediar"
        '
        'tsmiIns
        '
        Me.tsmiIns.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiInsertAB, Me.tsmiInsertRec, Me.tsmiInsertPI})
        Me.tsmiIns.Name = "tsmiIns"
        Me.tsmiIns.Size = New System.Drawing.Size(262, 28)
        Me.tsmiIns.Text = "Inserare"
        '
        'tsmiInsertAB
        '
        Me.tsmiInsertAB.Name = "tsmiInsertAB"
        Me.tsmiInsertAB.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.tsmiInsertAB.Size = New System.Drawing.Size(220, 22)
        Me.tsmiInsertAB.Text = "Activitate"
        '
        'tsmiInsertRec
        '
        Me.tsmiInsertRec.Name = "tsmiInsertRec"
        Me.tsmiInsertRec.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.tsmiInsertRec.Size = New System.Drawing.Size(220, 22)
        Me.tsmiInsertRec.Text = "Recurenta"
        '
        'tsmiInsertPI
        '
        Me.tsmiInsertPI.Name = "tsmiInsertPI"
        Me.tsmiInsertPI.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys)
        Me.tsmiInsertPI.Size = New System.Drawing.Size(220, 22)
        Me.tsmiInsertPI.Text = "Punct intermediar"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(259, 6)
        '
        'tsmiRecalculare
        '
        Me.tsmiRecalculare.Name = "tsmiRecalculare"
        Me.tsmiRecalculare.Size = New System.Drawing.Size(262, 28)
        Me.tsmiRecalculare.Text = "Recalculare WBS"
        '
        'tsmiRedenumire
        '
        Me.tsmiRedenumire.Name = "tsmiRedenumire"
        Me.tsmiRedenumire.Size = New System.Drawing.Size(262, 28)
        Me.tsmiRedenumire.Text = "Redenumire activitate"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(259, 6)
        '
        'tsmiCautare
        '
        Me.tsmiCautare.Image = My.Resources.Resources.search_over
        Me.tsmiCautare.Name = "tsmiCautare"
        Me.tsmiCautare.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.tsmiCautare.Size = New System.Drawing.Size(262, 28)
        Me.tsmiCautare.Text = "Cautare"
        Me.tsmiCautare.ToolTipText = "Cautare"
        '
        'tsmiSelectareTotala
        '
        Me.tsmiSelectareTotala.Name = "tsmiSelectareTotala"
        Me.tsmiSelectareTotala.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.tsmiSelectareTotala.Size = New System.Drawing.Size(262, 28)
        Me.tsmiSelectareTotala.Text = "Selectare totala"
        Me.tsmiSelectareTotala.Visible = False
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(259, 6)
        '
        'tsmCopy
        '
        Me.tsmCopy.Image = My.Resources.Resources.edit_copy
        Me.tsmCopy.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmCopy.Name = "tsmCopy"
        Me.tsmCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.tsmCopy.Size = New System.Drawing.Size(262, 28)
        Me.tsmCopy.Text = "Copy"
        '
        'tsmCut
        '
        Me.tsmCut.Image = My.Resources.Resources.edit_cut
        Me.tsmCut.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmCut.Name = "tsmCut"
        Me.tsmCut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.tsmCut.Size = New System.Drawing.Size(262, 28)
        Me.tsmCut.Text = "Cut"
        '
        'tsmPaste
        '
        Me.tsmPaste.Image = My.Resources.Resources.edit_paste
        Me.tsmPaste.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmPaste.Name = "tsmPaste"
        Me.tsmPaste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.tsmPaste.Size = New System.Drawing.Size(262, 28)
        Me.tsmPaste.Text = "Paste"
        '
        'tsmPasteI
        '
        Me.tsmPasteI.Name = "tsmPasteI"
        Me.tsmPasteI.Size = New System.Drawing.Size(262, 28)
        Me.tsmPasteI.Text = "Inserarea activitatii (copiate/taiate)"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(259, 6)
        '
        'tsmiStergeAct
        '
        Me.tsmiStergeAct.Image = My.Resources.Resources.emblem_unreadable
        Me.tsmiStergeAct.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiStergeAct.Name = "tsmiStergeAct"
        Me.tsmiStergeAct.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.tsmiStergeAct.Size = New System.Drawing.Size(262, 28)
        Me.tsmiStergeAct.Text = "Sterge activitate"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(259, 6)
        '
        'tsmiComasare
        '
        Me.tsmiComasare.Image = My.Resources.Resources.system_file_manager
        Me.tsmiComasare.Name = "tsmiComasare"
        Me.tsmiComasare.Size = New System.Drawing.Size(262, 28)
        Me.tsmiComasare.Text = "Comaseaza activitati"
        '
        'tsmiElimin
        '
        Me.tsmiElimin.Image = My.Resources.Resources.format_indent_more
        Me.tsmiElimin.Name = "tsmiElimin"
        Me.tsmiElimin.Size = New System.Drawing.Size(262, 28)
        Me.tsmiElimin.Text = "Eliminare decalaj"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(259, 6)
        '
        'tsmiMutaSus
        '
        Me.tsmiMutaSus.Image = My.Resources.Resources.go_up
        Me.tsmiMutaSus.Name = "tsmiMutaSus"
        Me.tsmiMutaSus.Size = New System.Drawing.Size(262, 28)
        Me.tsmiMutaSus.Text = "Muta sus"
        '
        'tsmiMutaJos
        '
        Me.tsmiMutaJos.Image = My.Resources.Resources.go_down
        Me.tsmiMutaJos.Name = "tsmiMutaJos"
        Me.tsmiMutaJos.Size = New System.Drawing.Size(262, 28)
        Me.tsmiMutaJos.Text = "Muta jos"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(259, 6)
        '
        'tsmiPropr
        '
        Me.tsmiPropr.Image = My.Resources.Resources.document_properties
        Me.tsmiPropr.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiPropr.Name = "tsmiPropr"
        Me.tsmiPropr.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.tsmiPropr.Size = New System.Drawing.Size(262, 28)
        Me.tsmiPropr.Text = "Proprietati"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(259, 6)
        '
        'tsmiColoane
        '
        Me.tsmiColoane.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSimbol, Me.tsmiDenumire, Me.tsmiDataInceput, Me.tsmiDataSfarsit, Me.tsmiProcentRealizat})
        Me.tsmiColoane.Name = "tsmiColoane"
        Me.tsmiColoane.Size = New System.Drawing.Size(262, 28)
        Me.tsmiColoane.Text = "Coloane"
        '
        'tsmiSimbol
        '
        Me.tsmiSimbol.Checked = True
        Me.tsmiSimbol.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiSimbol.Name = "tsmiSimbol"
        Me.tsmiSimbol.Size = New System.Drawing.Size(155, 22)
        Me.tsmiSimbol.Text = "Simbol"
        '
        'tsmiDenumire
        '
        Me.tsmiDenumire.Checked = True
        Me.tsmiDenumire.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiDenumire.Name = "tsmiDenumire"
        Me.tsmiDenumire.Size = New System.Drawing.Size(155, 22)
        Me.tsmiDenumire.Text = "Denumire"
        '
        'tsmiDataInceput
        '
        Me.tsmiDataInceput.Name = "tsmiDataInceput"
        Me.tsmiDataInceput.Size = New System.Drawing.Size(155, 22)
        Me.tsmiDataInceput.Text = "Data inceput"
        '
        'tsmiDataSfarsit
        '
        Me.tsmiDataSfarsit.Name = "tsmiDataSfarsit"
        Me.tsmiDataSfarsit.Size = New System.Drawing.Size(155, 22)
        Me.tsmiDataSfarsit.Text = "Data sfarsit"
        '
        'tsmiProcentRealizat
        '
        Me.tsmiProcentRealizat.Name = "tsmiProcentRealizat"
        Me.tsmiProcentRealizat.Size = New System.Drawing.Size(155, 22)
        Me.tsmiProcentRealizat.Text = "Procent realizat"
        '
        'cmsTimeItem
        '
        Me.cmsTimeItem.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiStergeActivitateItem, Me.tsmiProprietatiItem})
        Me.cmsTimeItem.Name = "cmsGrid"
        Me.cmsTimeItem.Size = New System.Drawing.Size(215, 48)
        '
        'tsmiStergeActivitateItem
        '
        Me.tsmiStergeActivitateItem.Image = My.Resources.Resources.dialog_error
        Me.tsmiStergeActivitateItem.Name = "tsmiStergeActivitateItem"
        Me.tsmiStergeActivitateItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.tsmiStergeActivitateItem.Size = New System.Drawing.Size(214, 22)
        Me.tsmiStergeActivitateItem.Text = "Sterge activitate"
        '
        'tsmiProprietatiItem
        '
        Me.tsmiProprietatiItem.Image = My.Resources.Resources.document_properties
        Me.tsmiProprietatiItem.Name = "tsmiProprietatiItem"
        Me.tsmiProprietatiItem.ShortcutKeyDisplayString = "Ctrl+P"
        Me.tsmiProprietatiItem.Size = New System.Drawing.Size(214, 22)
        Me.tsmiProprietatiItem.Text = "Proprietati"
        '
        'AtasataBindingSource
        '
        '
        'PrecedentaBindingSource
        '
        '
        'SalvariBindingSource
        '
        '
        'ProiectBindingSource
        '
        '
        'ZileBindingSource
        '
        '
        'pdIncarcare
        '
        '
        'DataSetGantt
        '
        Me.DataSetGantt.DataSetName = "NewDataSet"
        '
        'PrintDocument1
        '
        '
        'bwImportRE
        '
        Me.bwImportRE.WorkerReportsProgress = True
        '
        'bgwLink
        '
        Me.bgwLink.WorkerReportsProgress = True
        Me.bgwLink.WorkerSupportsCancellation = True
        '
        'bgwUnlink
        '
        Me.bgwUnlink.WorkerReportsProgress = True
        Me.bgwUnlink.WorkerSupportsCancellation = True
        '
        'bgwSimbol
        '
        Me.bgwSimbol.WorkerReportsProgress = True
        Me.bgwSimbol.WorkerSupportsCancellation = True
        '
        'bgwCom
        '
        Me.bgwCom.WorkerReportsProgress = True
        Me.bgwCom.WorkerSupportsCancellation = True
        '
        'tmrSalvare
        '
        '
        'bgwOutdent
        '
        Me.bgwOutdent.WorkerReportsProgress = True
        Me.bgwOutdent.WorkerSupportsCancellation = True
        '
        'bgwIndent
        '
        Me.bgwIndent.WorkerReportsProgress = True
        Me.bgwIndent.WorkerSupportsCancellation = True
        '
        'bgwFilare
        '
        '
        'ActivitateTableAdapter
        '
        Me.ActivitateTableAdapter.ClearBeforeFill = False
        '
        'AtasataTableAdapter
        '
        Me.AtasataTableAdapter.ClearBeforeFill = False
        '
        'PrecedentaTableAdapter
        '
        Me.PrecedentaTableAdapter.ClearBeforeFill = False
        '
        'ResursaTableAdapter
        '
        Me.ResursaTableAdapter.ClearBeforeFill = False
        '
        'SalvariTableAdapter
        '
        Me.SalvariTableAdapter.ClearBeforeFill = False
        '
        'ProiectTableAdapter
        '
        Me.ProiectTableAdapter.ClearBeforeFill = False
        '
        'ZileTableAdapter
        '
        Me.ZileTableAdapter.ClearBeforeFill = True
        '
        'taCampuri
        '
        Me.taCampuri.ClearBeforeFill = True
        '
        'taWBS
        '
        Me.taWBS.ClearBeforeFill = True
        '
        'PmDataSet
        '
        Me.PmDataSet.DataSetName = "pmDataSet"
        Me.PmDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SimbolWBSTableAdapter
        '
        Me.SimbolWBSTableAdapter.ClearBeforeFill = True
        '
        'ComasateTableAdapter
        '
        Me.ComasateTableAdapter.ClearBeforeFill = True
        '
        'frmActivitati
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 672)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "frmActivitati"
        Me.Text = "Construct Project Manager"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.scGrafic.Panel1.ResumeLayout(False)
        Me.scGrafic.Panel2.ResumeLayout(False)
        Me.scGrafic.ResumeLayout(False)
        Me.scIncarcare.Panel1.ResumeLayout(False)
        Me.scIncarcare.Panel2.ResumeLayout(False)
        Me.scIncarcare.ResumeLayout(False)
        Me.panAlocare.ResumeLayout(False)
        Me.panAlocare.PerformLayout()
        CType(Me.dgvAlocare, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.grpSelRes.ResumeLayout(False)
        Me.grpSelRes.PerformLayout()
        Me.grpActivitati.ResumeLayout(False)
        Me.grpActivitati.PerformLayout()
        Me.grpTipGrafic.ResumeLayout(False)
        Me.grpTipGrafic.PerformLayout()
        CType(Me.ActivitateBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.ResursaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsGrid.ResumeLayout(False)
        Me.cmsTimeItem.ResumeLayout(False)
        CType(Me.AtasataBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrecedentaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SalvariBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProiectBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZileBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetGantt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PmDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
