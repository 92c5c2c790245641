Partial Class frmPM
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim CellLayout1 As PlexityHide.GTP.CellLayout = New PlexityHide.GTP.CellLayout
        Dim LineOption1 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        Dim LineOption2 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        Dim LineOption3 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        Dim LineOption4 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        Dim CellLayout2 As PlexityHide.GTP.CellLayout = New PlexityHide.GTP.CellLayout
        Dim LineOption5 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        Dim LineOption6 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        Dim LineOption7 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        Dim LineOption8 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        Dim CellLayout3 As PlexityHide.GTP.CellLayout = New PlexityHide.GTP.CellLayout
        Dim LineOption9 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        Dim LineOption10 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        Dim LineOption11 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        Dim LineOption12 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        Dim CellLayout4 As PlexityHide.GTP.CellLayout = New PlexityHide.GTP.CellLayout
        Dim LineOption13 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        Dim LineOption14 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        Dim LineOption15 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        Dim LineOption16 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        Dim CellLayout5 As PlexityHide.GTP.CellLayout = New PlexityHide.GTP.CellLayout
        Dim LineOption17 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        Dim LineOption18 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        Dim LineOption19 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        Dim LineOption20 As PlexityHide.GTP.LineOption = New PlexityHide.GTP.LineOption
        Dim GridColumn1 As PlexityHide.GTP.GridColumn = New PlexityHide.GTP.GridColumn
        Dim GridColumn2 As PlexityHide.GTP.GridColumn = New PlexityHide.GTP.GridColumn
        Dim GridColumn3 As PlexityHide.GTP.GridColumn = New PlexityHide.GTP.GridColumn
        Dim GridColumn4 As PlexityHide.GTP.GridColumn = New PlexityHide.GTP.GridColumn
        Dim GridColumn5 As PlexityHide.GTP.GridColumn = New PlexityHide.GTP.GridColumn
        Dim GridColumn6 As PlexityHide.GTP.GridColumn = New PlexityHide.GTP.GridColumn
        Dim GridColumn7 As PlexityHide.GTP.GridColumn = New PlexityHide.GTP.GridColumn
        Dim GridColumn8 As PlexityHide.GTP.GridColumn = New PlexityHide.GTP.GridColumn
        Dim GridColumn9 As PlexityHide.GTP.GridColumn = New PlexityHide.GTP.GridColumn
        Dim GridColumn10 As PlexityHide.GTP.GridColumn = New PlexityHide.GTP.GridColumn
        Dim GridColumn11 As PlexityHide.GTP.GridColumn = New PlexityHide.GTP.GridColumn
        Dim TimeItemLayout1 As PlexityHide.GTP.TimeItemLayout = New PlexityHide.GTP.TimeItemLayout
        Dim TimeItemLayout2 As PlexityHide.GTP.TimeItemLayout = New PlexityHide.GTP.TimeItemLayout
        Dim TimeItemLayout3 As PlexityHide.GTP.TimeItemLayout = New PlexityHide.GTP.TimeItemLayout
        Dim TimeItemTextLayout1 As PlexityHide.GTP.TimeItemTextLayout = New PlexityHide.GTP.TimeItemTextLayout
        Dim TimeItemTextLayout2 As PlexityHide.GTP.TimeItemTextLayout = New PlexityHide.GTP.TimeItemTextLayout
        Dim TimeItemTextLayout3 As PlexityHide.GTP.TimeItemTextLayout = New PlexityHide.GTP.TimeItemTextLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPM))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.gantt1 = New PlexityHide.GTP.Gantt(Me.components)
        Me.cmsPM = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiEditare = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiCautare = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiLink = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiUnlink = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiEliminareDecalaje = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiComasare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDecomasare = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiInceput = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSfarsit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiCut = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiSplit = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRecalculare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAfisareColoanaCodActivitate = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiActivitati = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.lgLoad = New LabelGradient.LabelGradient
        Me.tmrInitializare = New System.Windows.Forms.Timer(Me.components)
        Me.tsProiect = New System.Windows.Forms.ToolStrip
        Me.tsbtnExpandare = New System.Windows.Forms.ToolStripButton
        Me.tsbtnRestrangere = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbtnZoomIn = New System.Windows.Forms.ToolStripButton
        Me.tsbtnZoomOut = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbtnBP = New System.Windows.Forms.ToolStripButton
        Me.tsbtnDiagramaGantt = New System.Windows.Forms.ToolStripButton
        Me.tsbtnRaportIncarcare = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbtnRapoarte = New System.Windows.Forms.ToolStripDropDownButton
        Me.cmsRapoarte = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiSetariListareGantt = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiListareGantt = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiGraficIncarcareResursa = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRapoarteActivitati = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiListaActivitati = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRapoarteCost = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiFluxuri = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiBuget = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRapoarteResurse = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiC6 = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiC7 = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiC8 = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiC9 = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbtnCautare = New System.Windows.Forms.ToolStripButton
        Me.tsbtnInapoi = New System.Windows.Forms.ToolStripButton
        Me.tstxtCautare = New System.Windows.Forms.ToolStripTextBox
        Me.tsbtnInainte = New System.Windows.Forms.ToolStripButton
        Me.tsbtnProprietatiProiect = New System.Windows.Forms.ToolStripButton
        Me.tsddbtnCalculProiect = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsmiCalculDirect = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCalculInvers = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbtnRefresh = New System.Windows.Forms.ToolStripButton
        Me.tsbtnSalvare = New System.Windows.Forms.ToolStripButton
        Me.tsbtnSalvareCa = New System.Windows.Forms.ToolStripButton
        Me.tsbtnInchidere = New System.Windows.Forms.ToolStripButton
        Me.tsbtnDiverseAlteFunctii = New System.Windows.Forms.ToolStripButton
        Me.tsmiRapoarte = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbtnStart = New System.Windows.Forms.ToolStripButton
        Me.tsbtnStop = New System.Windows.Forms.ToolStripButton
        Me.tssbtnLinkCreateMode = New System.Windows.Forms.ToolStripSplitButton
        Me.tsmiDeplasareActivitati = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCreareLink = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbtnRecalculare = New System.Windows.Forms.ToolStripButton
        Me.tsActivitate = New System.Windows.Forms.ToolStrip
        Me.tsbtnLink = New System.Windows.Forms.ToolStripButton
        Me.tsbtnUnlink = New System.Windows.Forms.ToolStripButton
        Me.tsbtnJos = New System.Windows.Forms.ToolStripButton
        Me.tsbtnSus = New System.Windows.Forms.ToolStripButton
        Me.tsbtnComasare = New System.Windows.Forms.ToolStripButton
        Me.tsbtnDecomasare = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.msPM = New System.Windows.Forms.MenuStrip
        Me.tsmiPM = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsMsPM = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiProiect = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiVizualizare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiBazaPret = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDrumCritic = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiOptiuni = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAjutor = New System.Windows.Forms.ToolStripMenuItem
        Me.tmrZoom = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.tmrSelectareActivitati = New System.Windows.Forms.Timer(Me.components)
        Me.cmsAntetPM = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAfisareDenumireActivitate = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSimbolSiDenumire = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDenumire = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiColoane = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDurata = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiUM = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCantitate = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiOreManopera = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNumarMuncitori = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDataInceput = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDataSfarsit = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiProcentRealizat = New System.Windows.Forms.ToolStripMenuItem
        Me.DsGantt1 = New DevizD.dsGantt
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.dgvAlocare = New GarneTo.Utilitare.DataGridViewExport
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnListareGrafic = New System.Windows.Forms.Button
        Me.btnActualizeazaGrafic = New System.Windows.Forms.Button
        Me.grpSelRes = New System.Windows.Forms.GroupBox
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbTipRes = New System.Windows.Forms.ComboBox
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.cmsPM.SuspendLayout()
        Me.tsProiect.SuspendLayout()
        Me.cmsRapoarte.SuspendLayout()
        Me.tsActivitate.SuspendLayout()
        Me.msPM.SuspendLayout()
        Me.cmsMsPM.SuspendLayout()
        Me.cmsAntetPM.SuspendLayout()
        CType(Me.DsGantt1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgvAlocare, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.grpSelRes.SuspendLayout()
        Me.grpActivitati.SuspendLayout()
        Me.grpTipGrafic.SuspendLayout()
        Me.SuspendLayout()
        '
        'gantt1
        '
        Me.gantt1.AutoScrollGridEnable = True
        Me.gantt1.AutoScrollTimeEnable = True
        Me.gantt1.CollisionDetectionSyncron = False
        Me.gantt1.ContextMenuStripTimeItemArea = Nothing
        Me.gantt1.DateScalerHeight = 46
        Me.gantt1.DateScalerProperties.ContextMenuStrip = Me.cmsPM
        Me.gantt1.DateScalerProperties.FishEyeColor = System.Drawing.Color.AliceBlue
        Me.gantt1.DateScalerProperties.FishEyeenabled = False
        Me.gantt1.DateScalerProperties.FishEyeMagnification = PlexityHide.GTP.FishEyeMagnification.Normal
        Me.gantt1.DateScalerProperties.LowerBound = New Date(1000, 1, 1, 0, 0, 0, 0)
        Me.gantt1.DateScalerProperties.MarkerTextColor = System.Drawing.Color.Black
        Me.gantt1.DateScalerProperties.ResizeType = PlexityHide.GTP.ResizingType.Linear
        Me.gantt1.DateScalerProperties.ScaleMarkerColor = System.Drawing.Color.Black
        Me.gantt1.DateScalerProperties.ShowWeekNumbers = False
        Me.gantt1.DateScalerProperties.SpanTextColor = System.Drawing.Color.SlateGray
        Me.gantt1.DateScalerProperties.StartOfWeek = System.DayOfWeek.Sunday
        Me.gantt1.DateScalerProperties.StartTime = New Date(2007, 2, 5, 4, 40, 33, 773)
        Me.gantt1.DateScalerProperties.StopTime = New Date(2007, 2, 25, 7, 13, 44, 862)
        Me.gantt1.DateScalerProperties.UpperBound = New Date(8000, 1, 1, 0, 0, 0, 0)
        Me.gantt1.DateScalerProperties.UseDayNumbersNotWeeks = True
        Me.gantt1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gantt1.DrawPyjamas = True
        Me.gantt1.FocusedTimeItem = Nothing
        Me.gantt1.GridProperties.AutoCreateColumnsFromDataset = False
        Me.gantt1.GridProperties.BackColor = System.Drawing.SystemColors.Control
        Me.gantt1.GridProperties.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.gantt1.GridProperties.BottomColor = System.Drawing.Color.White
        CellLayout1.BackgroundColor = System.Drawing.Color.White
        CellLayout1.BackgroundUse = False
        CellLayout1.DeSelectedColor = System.Drawing.SystemColors.Highlight
        CellLayout1.EndEllipsis = False
        CellLayout1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        CellLayout1.FontColor = System.Drawing.SystemColors.ControlText
        CellLayout1.FontColorSelected = System.Drawing.SystemColors.HighlightText
        CellLayout1.HeaderBackgroundColor = System.Drawing.SystemColors.ControlDark
        CellLayout1.HeaderBackgroundGradiantColor = System.Drawing.SystemColors.ControlLight
        CellLayout1.HorzAlign = System.Drawing.StringAlignment.Near
        CellLayout1.ImageIndex_Select = -1
        CellLayout1.ImageIndex_UnSelect = -1
        LineOption1.Color = System.Drawing.Color.LightGray
        LineOption1.Use = True
        LineOption1.Width = 1
        CellLayout1.LineBottom = LineOption1
        LineOption2.Color = System.Drawing.Color.LightGray
        LineOption2.Use = False
        LineOption2.Width = 1
        CellLayout1.LineLeft = LineOption2
        LineOption3.Color = System.Drawing.Color.LightGray
        LineOption3.Use = True
        LineOption3.Width = 1
        CellLayout1.LineRight = LineOption3
        LineOption4.Color = System.Drawing.Color.LightGray
        LineOption4.Use = False
        LineOption4.Width = 1
        CellLayout1.LineTop = LineOption4
        CellLayout1.MinHeight = 19
        CellLayout1.Name = "Default"
        CellLayout1.Padding = New System.Drawing.Rectangle(0, 0, 0, 0)
        CellLayout1.SelectedColor = System.Drawing.SystemColors.Highlight
        CellLayout1.Spacing = New System.Drawing.Rectangle(0, 0, 0, 0)
        CellLayout1.VertAlign = System.Drawing.StringAlignment.Far
        CellLayout2.BackgroundColor = System.Drawing.Color.White
        CellLayout2.BackgroundUse = False
        CellLayout2.DeSelectedColor = System.Drawing.SystemColors.Highlight
        CellLayout2.EndEllipsis = False
        CellLayout2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        CellLayout2.FontColor = System.Drawing.SystemColors.ControlText
        CellLayout2.FontColorSelected = System.Drawing.SystemColors.HighlightText
        CellLayout2.HeaderBackgroundColor = System.Drawing.SystemColors.ControlDark
        CellLayout2.HeaderBackgroundGradiantColor = System.Drawing.SystemColors.ControlLight
        CellLayout2.HorzAlign = System.Drawing.StringAlignment.Near
        CellLayout2.ImageIndex_Select = -1
        CellLayout2.ImageIndex_UnSelect = -1
        LineOption5.Color = System.Drawing.Color.LightGray
        LineOption5.Use = True
        LineOption5.Width = 1
        CellLayout2.LineBottom = LineOption5
        LineOption6.Color = System.Drawing.Color.LightGray
        LineOption6.Use = False
        LineOption6.Width = 1
        CellLayout2.LineLeft = LineOption6
        LineOption7.Color = System.Drawing.Color.LightGray
        LineOption7.Use = True
        LineOption7.Width = 1
        CellLayout2.LineRight = LineOption7
        LineOption8.Color = System.Drawing.Color.LightGray
        LineOption8.Use = False
        LineOption8.Width = 1
        CellLayout2.LineTop = LineOption8
        CellLayout2.MinHeight = 19
        CellLayout2.Name = "Normal"
        CellLayout2.Padding = New System.Drawing.Rectangle(0, 0, 0, 0)
        CellLayout2.SelectedColor = System.Drawing.SystemColors.Highlight
        CellLayout2.Spacing = New System.Drawing.Rectangle(0, 0, 0, 0)
        CellLayout2.VertAlign = System.Drawing.StringAlignment.Near
        CellLayout3.BackgroundColor = System.Drawing.Color.White
        CellLayout3.BackgroundUse = False
        CellLayout3.DeSelectedColor = System.Drawing.SystemColors.Highlight
        CellLayout3.EndEllipsis = False
        CellLayout3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        CellLayout3.FontColor = System.Drawing.SystemColors.ControlText
        CellLayout3.FontColorSelected = System.Drawing.SystemColors.HighlightText
        CellLayout3.HeaderBackgroundColor = System.Drawing.SystemColors.ControlDark
        CellLayout3.HeaderBackgroundGradiantColor = System.Drawing.SystemColors.ControlLight
        CellLayout3.HorzAlign = System.Drawing.StringAlignment.Far
        CellLayout3.ImageIndex_Select = -1
        CellLayout3.ImageIndex_UnSelect = -1
        LineOption9.Color = System.Drawing.Color.LightGray
        LineOption9.Use = True
        LineOption9.Width = 1
        CellLayout3.LineBottom = LineOption9
        LineOption10.Color = System.Drawing.Color.LightGray
        LineOption10.Use = False
        LineOption10.Width = 1
        CellLayout3.LineLeft = LineOption10
        LineOption11.Color = System.Drawing.Color.LightGray
        LineOption11.Use = True
        LineOption11.Width = 1
        CellLayout3.LineRight = LineOption11
        LineOption12.Color = System.Drawing.Color.LightGray
        LineOption12.Use = False
        LineOption12.Width = 1
        CellLayout3.LineTop = LineOption12
        CellLayout3.MinHeight = 19
        CellLayout3.Name = "NormalNumeric"
        CellLayout3.Padding = New System.Drawing.Rectangle(0, 0, 0, 0)
        CellLayout3.SelectedColor = System.Drawing.SystemColors.Highlight
        CellLayout3.Spacing = New System.Drawing.Rectangle(0, 0, 0, 0)
        CellLayout3.VertAlign = System.Drawing.StringAlignment.Near
        CellLayout4.BackgroundColor = System.Drawing.Color.LightGray
        CellLayout4.BackgroundUse = False
        CellLayout4.DeSelectedColor = System.Drawing.SystemColors.Highlight
        CellLayout4.EndEllipsis = False
        CellLayout4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        CellLayout4.FontColor = System.Drawing.SystemColors.ControlText
        CellLayout4.FontColorSelected = System.Drawing.SystemColors.HighlightText
        CellLayout4.HeaderBackgroundColor = System.Drawing.SystemColors.ControlDark
        CellLayout4.HeaderBackgroundGradiantColor = System.Drawing.SystemColors.ControlLight
        CellLayout4.HorzAlign = System.Drawing.StringAlignment.Near
        CellLayout4.ImageIndex_Select = -1
        CellLayout4.ImageIndex_UnSelect = -1
        LineOption13.Color = System.Drawing.Color.LightGray
        LineOption13.Use = True
        LineOption13.Width = 1
        CellLayout4.LineBottom = LineOption13
        LineOption14.Color = System.Drawing.Color.LightGray
        LineOption14.Use = False
        LineOption14.Width = 1
        CellLayout4.LineLeft = LineOption14
        LineOption15.Color = System.Drawing.Color.LightGray
        LineOption15.Use = True
        LineOption15.Width = 1
        CellLayout4.LineRight = LineOption15
        LineOption16.Color = System.Drawing.Color.LightGray
        LineOption16.Use = False
        LineOption16.Width = 1
        CellLayout4.LineTop = LineOption16
        CellLayout4.MinHeight = 22
        CellLayout4.Name = "Collection"
        CellLayout4.Padding = New System.Drawing.Rectangle(0, 0, 0, 0)
        CellLayout4.SelectedColor = System.Drawing.SystemColors.Highlight
        CellLayout4.Spacing = New System.Drawing.Rectangle(0, 0, 0, 0)
        CellLayout4.VertAlign = System.Drawing.StringAlignment.Near
        CellLayout5.BackgroundColor = System.Drawing.Color.LightGray
        CellLayout5.BackgroundUse = False
        CellLayout5.DeSelectedColor = System.Drawing.SystemColors.Highlight
        CellLayout5.EndEllipsis = False
        CellLayout5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        CellLayout5.FontColor = System.Drawing.SystemColors.ControlText
        CellLayout5.FontColorSelected = System.Drawing.SystemColors.HighlightText
        CellLayout5.HeaderBackgroundColor = System.Drawing.SystemColors.ControlDark
        CellLayout5.HeaderBackgroundGradiantColor = System.Drawing.SystemColors.ControlLight
        CellLayout5.HorzAlign = System.Drawing.StringAlignment.Far
        CellLayout5.ImageIndex_Select = -1
        CellLayout5.ImageIndex_UnSelect = -1
        LineOption17.Color = System.Drawing.Color.LightGray
        LineOption17.Use = True
        LineOption17.Width = 1
        CellLayout5.LineBottom = LineOption17
        LineOption18.Color = System.Drawing.Color.LightGray
        LineOption18.Use = False
        LineOption18.Width = 1
        CellLayout5.LineLeft = LineOption18
        LineOption19.Color = System.Drawing.Color.LightGray
        LineOption19.Use = True
        LineOption19.Width = 1
        CellLayout5.LineRight = LineOption19
        LineOption20.Color = System.Drawing.Color.LightGray
        LineOption20.Use = False
        LineOption20.Width = 1
        CellLayout5.LineTop = LineOption20
        CellLayout5.MinHeight = 19
        CellLayout5.Name = "CollectionNumeric"
        CellLayout5.Padding = New System.Drawing.Rectangle(0, 0, 0, 0)
        CellLayout5.SelectedColor = System.Drawing.SystemColors.Highlight
        CellLayout5.Spacing = New System.Drawing.Rectangle(0, 0, 0, 0)
        CellLayout5.VertAlign = System.Drawing.StringAlignment.Near
        Me.gantt1.GridProperties.CellLayouts.Add(CellLayout1)
        Me.gantt1.GridProperties.CellLayouts.Add(CellLayout2)
        Me.gantt1.GridProperties.CellLayouts.Add(CellLayout3)
        Me.gantt1.GridProperties.CellLayouts.Add(CellLayout4)
        Me.gantt1.GridProperties.CellLayouts.Add(CellLayout5)
        GridColumn1.AllowMove = False
        GridColumn1.AllowResize = True
        GridColumn1.ColumnDerivedFromDS = False
        GridColumn1.CurrentSortState = 0
        GridColumn1.DataSourceColumn = "codTask"
        GridColumn1.DataSourceColumnType = Nothing
        GridColumn1.Hide = True
        GridColumn1.LayoutName = "Default"
        GridColumn1.ReadOnly = True
        GridColumn1.SortEnable = False
        GridColumn1.Title = "ID"
        GridColumn1.Tree = False
        GridColumn1.Type = PlexityHide.GTP.CellType.Text
        GridColumn1.Width = 60
        GridColumn1.WrapHeaderText = False
        GridColumn2.AllowMove = False
        GridColumn2.AllowResize = True
        GridColumn2.ColumnDerivedFromDS = False
        GridColumn2.CurrentSortState = 0
        GridColumn2.DataSourceColumn = "Simbol"
        GridColumn2.DataSourceColumnType = Nothing
        GridColumn2.Hide = False
        GridColumn2.LayoutName = "Default"
        GridColumn2.ReadOnly = True
        GridColumn2.SortEnable = False
        GridColumn2.Title = "Pozitie"
        GridColumn2.Tree = True
        GridColumn2.Type = PlexityHide.GTP.CellType.Text
        GridColumn2.Width = 150
        GridColumn2.WrapHeaderText = False
        GridColumn3.AllowMove = False
        GridColumn3.AllowResize = True
        GridColumn3.ColumnDerivedFromDS = False
        GridColumn3.CurrentSortState = 0
        GridColumn3.DataSourceColumn = "Denumire"
        GridColumn3.DataSourceColumnType = Nothing
        GridColumn3.Hide = False
        GridColumn3.LayoutName = "Default"
        GridColumn3.ReadOnly = True
        GridColumn3.SortEnable = False
        GridColumn3.Title = "Denumire"
        GridColumn3.Tree = False
        GridColumn3.Type = PlexityHide.GTP.CellType.Text
        GridColumn3.Width = 250
        GridColumn3.WrapHeaderText = False
        GridColumn4.AllowMove = False
        GridColumn4.AllowResize = True
        GridColumn4.ColumnDerivedFromDS = False
        GridColumn4.CurrentSortState = 0
        GridColumn4.DataSourceColumn = "DurataZile"
        GridColumn4.DataSourceColumnType = Nothing
        GridColumn4.Hide = False
        GridColumn4.LayoutName = "Default"
        GridColumn4.ReadOnly = False
        GridColumn4.SortEnable = False
        GridColumn4.Title = "Durata"
        GridColumn4.Tree = False
        GridColumn4.Type = PlexityHide.GTP.CellType.Text
        GridColumn4.Width = 30
        GridColumn4.WrapHeaderText = False
        GridColumn5.AllowMove = False
        GridColumn5.AllowResize = True
        GridColumn5.ColumnDerivedFromDS = False
        GridColumn5.CurrentSortState = 0
        GridColumn5.DataSourceColumn = "Cantitate"
        GridColumn5.DataSourceColumnType = Nothing
        GridColumn5.Hide = False
        GridColumn5.LayoutName = "Default"
        GridColumn5.ReadOnly = False
        GridColumn5.SortEnable = False
        GridColumn5.Title = "Cantitate"
        GridColumn5.Tree = False
        GridColumn5.Type = PlexityHide.GTP.CellType.Text
        GridColumn5.Width = 30
        GridColumn5.WrapHeaderText = False
        GridColumn6.AllowMove = False
        GridColumn6.AllowResize = True
        GridColumn6.ColumnDerivedFromDS = False
        GridColumn6.CurrentSortState = 0
        GridColumn6.DataSourceColumn = "UM"
        GridColumn6.DataSourceColumnType = Nothing
        GridColumn6.Hide = False
        GridColumn6.LayoutName = "Default"
        GridColumn6.ReadOnly = False
        GridColumn6.SortEnable = False
        GridColumn6.Title = "UM"
        GridColumn6.Tree = False
        GridColumn6.Type = PlexityHide.GTP.CellType.Text
        GridColumn6.Width = 30
        GridColumn6.WrapHeaderText = False
        GridColumn7.AllowMove = False
        GridColumn7.AllowResize = True
        GridColumn7.ColumnDerivedFromDS = False
        GridColumn7.CurrentSortState = 0
        GridColumn7.DataSourceColumn = "OreManoperaUtilizator"
        GridColumn7.DataSourceColumnType = Nothing
        GridColumn7.Hide = False
        GridColumn7.LayoutName = "Default"
        GridColumn7.ReadOnly = False
        GridColumn7.SortEnable = False
        GridColumn7.Title = "Ore manopera"
        GridColumn7.Tree = False
        GridColumn7.Type = PlexityHide.GTP.CellType.Text
        GridColumn7.Width = 30
        GridColumn7.WrapHeaderText = False
        GridColumn8.AllowMove = False
        GridColumn8.AllowResize = True
        GridColumn8.ColumnDerivedFromDS = False
        GridColumn8.CurrentSortState = 0
        GridColumn8.DataSourceColumn = "NumarMuncitoriUtilizator"
        GridColumn8.DataSourceColumnType = Nothing
        GridColumn8.Hide = False
        GridColumn8.LayoutName = "Default"
        GridColumn8.ReadOnly = False
        GridColumn8.SortEnable = False
        GridColumn8.Title = "Numar muncitori"
        GridColumn8.Tree = False
        GridColumn8.Type = PlexityHide.GTP.CellType.Text
        GridColumn8.Width = 30
        GridColumn8.WrapHeaderText = False
        GridColumn9.AllowMove = False
        GridColumn9.AllowResize = True
        GridColumn9.ColumnDerivedFromDS = False
        GridColumn9.CurrentSortState = 0
        GridColumn9.DataSourceColumn = "Start"
        GridColumn9.DataSourceColumnType = Nothing
        GridColumn9.Hide = False
        GridColumn9.LayoutName = "Default"
        GridColumn9.ReadOnly = False
        GridColumn9.SortEnable = False
        GridColumn9.Title = "Data inceput"
        GridColumn9.Tree = False
        GridColumn9.Type = PlexityHide.GTP.CellType.Date
        GridColumn9.Width = 70
        GridColumn9.WrapHeaderText = False
        GridColumn10.AllowMove = False
        GridColumn10.AllowResize = True
        GridColumn10.ColumnDerivedFromDS = False
        GridColumn10.CurrentSortState = 0
        GridColumn10.DataSourceColumn = "Stop"
        GridColumn10.DataSourceColumnType = Nothing
        GridColumn10.Hide = False
        GridColumn10.LayoutName = "Default"
        GridColumn10.ReadOnly = False
        GridColumn10.SortEnable = False
        GridColumn10.Title = "Data sfarsit"
        GridColumn10.Tree = False
        GridColumn10.Type = PlexityHide.GTP.CellType.Date
        GridColumn10.Width = 70
        GridColumn10.WrapHeaderText = False
        GridColumn11.AllowMove = False
        GridColumn11.AllowResize = True
        GridColumn11.ColumnDerivedFromDS = False
        GridColumn11.CurrentSortState = 0
        GridColumn11.DataSourceColumn = "ProcentRealizat"
        GridColumn11.DataSourceColumnType = Nothing
        GridColumn11.Hide = False
        GridColumn11.LayoutName = "Default"
        GridColumn11.ReadOnly = False
        GridColumn11.SortEnable = False
        GridColumn11.Title = "Procent realizat"
        GridColumn11.Tree = False
        GridColumn11.Type = PlexityHide.GTP.CellType.Text
        GridColumn11.Width = 30
        GridColumn11.WrapHeaderText = False
        Me.gantt1.GridProperties.Columns.Add(GridColumn1)
        Me.gantt1.GridProperties.Columns.Add(GridColumn2)
        Me.gantt1.GridProperties.Columns.Add(GridColumn3)
        Me.gantt1.GridProperties.Columns.Add(GridColumn4)
        Me.gantt1.GridProperties.Columns.Add(GridColumn5)
        Me.gantt1.GridProperties.Columns.Add(GridColumn6)
        Me.gantt1.GridProperties.Columns.Add(GridColumn7)
        Me.gantt1.GridProperties.Columns.Add(GridColumn8)
        Me.gantt1.GridProperties.Columns.Add(GridColumn9)
        Me.gantt1.GridProperties.Columns.Add(GridColumn10)
        Me.gantt1.GridProperties.Columns.Add(GridColumn11)
        Me.gantt1.GridProperties.ContextMenuStrip = Me.cmsPM
        Me.gantt1.GridProperties.DrawPyjamas = True
        Me.gantt1.GridProperties.HasHeader = True
        Me.gantt1.GridProperties.ImageList = Nothing
        Me.gantt1.GridProperties.PyjamasColor = System.Drawing.SystemColors.ControlLight
        Me.gantt1.GridProperties.PyjamasGradientColor = System.Drawing.SystemColors.ControlLightLight
        Me.gantt1.GridProperties.RootNodes_DataMember = Nothing
        Me.gantt1.GridProperties.RootNodes_DataSource = Nothing
        Me.gantt1.GridWidth = 300
        Me.gantt1.ImageList = Nothing
        Me.gantt1.Location = New System.Drawing.Point(0, 0)
        Me.gantt1.Name = "gantt1"
        Me.gantt1.PyjamasColor = System.Drawing.SystemColors.ControlLightLight
        Me.gantt1.PyjamasGradientColor = System.Drawing.SystemColors.ControlLight
        Me.gantt1.ScheduleMode = False
        Me.gantt1.Size = New System.Drawing.Size(1090, 418)
        Me.gantt1.TabIndex = 0
        TimeItemLayout1.AllowChangeRow = False
        TimeItemLayout1.AllowLinkReAssignStart = False
        TimeItemLayout1.AllowLinkReAssignTarget = False
        TimeItemLayout1.AllowLinkSelectionStart = True
        TimeItemLayout1.AllowLinkSelectionTarget = True
        TimeItemLayout1.AllowMove = True
        TimeItemLayout1.AllowResizeEast = False
        TimeItemLayout1.AllowResizeWest = False
        TimeItemLayout1.BlockedTimeCalculatedStop = False
        TimeItemLayout1.BlockedTimeCalendar = Nothing
        TimeItemLayout1.BlockedTimeShow = True
        TimeItemLayout1.BottomInset = 0
        TimeItemLayout1.BrushKind = PlexityHide.GTP.BrushKind.Solid
        TimeItemLayout1.Color = System.Drawing.Color.Black
        TimeItemLayout1.ConflictAreaColor = System.Drawing.Color.Red
        TimeItemLayout1.ConflictAreaDrawStyle = PlexityHide.GTP.ConflictAreaDrawStyle.None
        TimeItemLayout1.ConflictAreaHatchStyle = System.Drawing.Drawing2D.HatchStyle.LightDownwardDiagonal
        TimeItemLayout1.DrawDetailsEvenForVerySmallTimeItems = True
        TimeItemLayout1.ExtraAddOnDraw = False
        TimeItemLayout1.FixedSize = 14
        TimeItemLayout1.FixedSizeUse = True
        TimeItemLayout1.FrameColor = System.Drawing.Color.Black
        TimeItemLayout1.GradientColor = System.Drawing.Color.White
        TimeItemLayout1.HatchStyle = System.Drawing.Drawing2D.HatchStyle.Horizontal
        TimeItemLayout1.ImageIndex = 0
        TimeItemLayout1.Name = "Milestone"
        TimeItemLayout1.SelectHandles = System.Drawing.Color.Empty
        TimeItemLayout1.Shadow = False
        TimeItemLayout1.ShadowColor = System.Drawing.Color.Gray
        TimeItemLayout1.ShadowFrameColor = System.Drawing.Color.Black
        TimeItemLayout1.SnapStartTime = System.TimeSpan.Parse("1.00:00:00")
        TimeItemLayout1.SnapStopTime = System.TimeSpan.Parse("1.00:00:00")
        TimeItemLayout1.TimeItemStyle = PlexityHide.GTP.TimeItemStyle.Milestone
        TimeItemLayout1.TopInset = 0
        TimeItemLayout2.AllowChangeRow = False
        TimeItemLayout2.AllowLinkReAssignStart = True
        TimeItemLayout2.AllowLinkReAssignTarget = True
        TimeItemLayout2.AllowLinkSelectionStart = True
        TimeItemLayout2.AllowLinkSelectionTarget = True
        TimeItemLayout2.AllowMove = True
        TimeItemLayout2.AllowResizeEast = True
        TimeItemLayout2.AllowResizeWest = True
        TimeItemLayout2.BlockedTimeCalculatedStop = False
        TimeItemLayout2.BlockedTimeCalendar = Nothing
        TimeItemLayout2.BlockedTimeShow = True
        TimeItemLayout2.BottomInset = 0
        TimeItemLayout2.BrushKind = PlexityHide.GTP.BrushKind.Hatched
        TimeItemLayout2.Color = System.Drawing.Color.MediumTurquoise
        TimeItemLayout2.ConflictAreaColor = System.Drawing.Color.Red
        TimeItemLayout2.ConflictAreaDrawStyle = PlexityHide.GTP.ConflictAreaDrawStyle.None
        TimeItemLayout2.ConflictAreaHatchStyle = System.Drawing.Drawing2D.HatchStyle.LightDownwardDiagonal
        TimeItemLayout2.DrawDetailsEvenForVerySmallTimeItems = True
        TimeItemLayout2.ExtraAddOnDraw = True
        TimeItemLayout2.FixedSize = 16
        TimeItemLayout2.FixedSizeUse = False
        TimeItemLayout2.FrameColor = System.Drawing.Color.Black
        TimeItemLayout2.GradientColor = System.Drawing.Color.White
        TimeItemLayout2.HatchStyle = System.Drawing.Drawing2D.HatchStyle.Percent50
        TimeItemLayout2.ImageIndex = 0
        TimeItemLayout2.Name = "Work"
        TimeItemLayout2.SelectHandles = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        TimeItemLayout2.Shadow = False
        TimeItemLayout2.ShadowColor = System.Drawing.Color.Gray
        TimeItemLayout2.ShadowFrameColor = System.Drawing.Color.Black
        TimeItemLayout2.SnapStartTime = System.TimeSpan.Parse("1.00:00:00")
        TimeItemLayout2.SnapStopTime = System.TimeSpan.Parse("1.00:00:00")
        TimeItemLayout2.TimeItemStyle = PlexityHide.GTP.TimeItemStyle.Block
        TimeItemLayout2.TopInset = 0
        TimeItemLayout3.AllowChangeRow = False
        TimeItemLayout3.AllowLinkReAssignStart = False
        TimeItemLayout3.AllowLinkReAssignTarget = False
        TimeItemLayout3.AllowLinkSelectionStart = False
        TimeItemLayout3.AllowLinkSelectionTarget = False
        TimeItemLayout3.AllowMove = False
        TimeItemLayout3.AllowResizeEast = False
        TimeItemLayout3.AllowResizeWest = False
        TimeItemLayout3.BlockedTimeCalculatedStop = False
        TimeItemLayout3.BlockedTimeCalendar = Nothing
        TimeItemLayout3.BlockedTimeShow = True
        TimeItemLayout3.BottomInset = 20
        TimeItemLayout3.BrushKind = PlexityHide.GTP.BrushKind.Gradient
        TimeItemLayout3.Color = System.Drawing.Color.White
        TimeItemLayout3.ConflictAreaColor = System.Drawing.Color.Red
        TimeItemLayout3.ConflictAreaDrawStyle = PlexityHide.GTP.ConflictAreaDrawStyle.None
        TimeItemLayout3.ConflictAreaHatchStyle = System.Drawing.Drawing2D.HatchStyle.LightDownwardDiagonal
        TimeItemLayout3.DrawDetailsEvenForVerySmallTimeItems = True
        TimeItemLayout3.ExtraAddOnDraw = False
        TimeItemLayout3.FixedSize = 16
        TimeItemLayout3.FixedSizeUse = False
        TimeItemLayout3.FrameColor = System.Drawing.Color.Gray
        TimeItemLayout3.GradientColor = System.Drawing.Color.Gray
        TimeItemLayout3.HatchStyle = System.Drawing.Drawing2D.HatchStyle.Horizontal
        TimeItemLayout3.ImageIndex = 0
        TimeItemLayout3.Name = "Collection"
        TimeItemLayout3.SelectHandles = System.Drawing.Color.Empty
        TimeItemLayout3.Shadow = False
        TimeItemLayout3.ShadowColor = System.Drawing.Color.Gray
        TimeItemLayout3.ShadowFrameColor = System.Drawing.Color.Black
        TimeItemLayout3.SnapStartTime = System.TimeSpan.Parse("1.00:00:00")
        TimeItemLayout3.SnapStopTime = System.TimeSpan.Parse("1.00:00:00")
        TimeItemLayout3.TimeItemStyle = PlexityHide.GTP.TimeItemStyle.Collection
        TimeItemLayout3.TopInset = 20
        Me.gantt1.TimeItemLayouts.Add(TimeItemLayout1)
        Me.gantt1.TimeItemLayouts.Add(TimeItemLayout2)
        Me.gantt1.TimeItemLayouts.Add(TimeItemLayout3)
        TimeItemTextLayout1.Color = System.Drawing.Color.White
        TimeItemTextLayout1.EndEllipsis = False
        TimeItemTextLayout1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        TimeItemTextLayout1.HorzAlign = System.Drawing.StringAlignment.Near
        TimeItemTextLayout1.ImageIndex = 0
        TimeItemTextLayout1.Name = "Milestone"
        TimeItemTextLayout1.NoWrap = False
        TimeItemTextLayout1.OutsideText = False
        TimeItemTextLayout1.Padding = New System.Drawing.Rectangle(0, 0, 0, 0)
        TimeItemTextLayout1.SkipDrawIfNoFit = False
        TimeItemTextLayout1.VertAlign = System.Drawing.StringAlignment.Near
        TimeItemTextLayout2.Color = System.Drawing.Color.White
        TimeItemTextLayout2.EndEllipsis = False
        TimeItemTextLayout2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        TimeItemTextLayout2.HorzAlign = System.Drawing.StringAlignment.Near
        TimeItemTextLayout2.ImageIndex = 0
        TimeItemTextLayout2.Name = "Work"
        TimeItemTextLayout2.NoWrap = False
        TimeItemTextLayout2.OutsideText = False
        TimeItemTextLayout2.Padding = New System.Drawing.Rectangle(0, 0, 0, 0)
        TimeItemTextLayout2.SkipDrawIfNoFit = False
        TimeItemTextLayout2.VertAlign = System.Drawing.StringAlignment.Near
        TimeItemTextLayout3.Color = System.Drawing.Color.White
        TimeItemTextLayout3.EndEllipsis = False
        TimeItemTextLayout3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        TimeItemTextLayout3.HorzAlign = System.Drawing.StringAlignment.Near
        TimeItemTextLayout3.ImageIndex = 0
        TimeItemTextLayout3.Name = "Collection"
        TimeItemTextLayout3.NoWrap = False
        TimeItemTextLayout3.OutsideText = False
        TimeItemTextLayout3.Padding = New System.Drawing.Rectangle(0, 0, 0, 0)
        TimeItemTextLayout3.SkipDrawIfNoFit = False
        TimeItemTextLayout3.VertAlign = System.Drawing.StringAlignment.Near
        Me.gantt1.TimeItemTextLayouts.Add(TimeItemTextLayout1)
        Me.gantt1.TimeItemTextLayouts.Add(TimeItemTextLayout2)
        Me.gantt1.TimeItemTextLayouts.Add(TimeItemTextLayout3)
        Me.gantt1.TimeMoveMarkerDate = True
        Me.gantt1.TimeMoveMarkerRow = True
        Me.gantt1.TodayLine = True
        Me.gantt1.TodayLineColor = System.Drawing.Color.Black
        Me.gantt1.TurnOffAllCollisionDetect = False
        Me.gantt1.VerticalDayStripes = False
        Me.gantt1.VerticalDayStripes_Days = New Boolean() {True, False, False, False, False, False, True}
        Me.gantt1.VerticalDayStripesColor = System.Drawing.Color.LightGray
        Me.gantt1.VerticalDayStripesHighestResolution = PlexityHide.GTP.NonLinearTime.TimeResolution.Day
        Me.gantt1.VerticalDayStripesLowestResolution = PlexityHide.GTP.NonLinearTime.TimeResolution.Day
        Me.gantt1.VerticalLines = True
        Me.gantt1.VerticalLinesColor = System.Drawing.Color.Black
        '
        'cmsPM
        '
        Me.cmsPM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiEditare, Me.ToolStripSeparator7, Me.tsmiCautare, Me.ToolStripSeparator13, Me.tsmiLink, Me.tsmiUnlink, Me.tsmiEliminareDecalaje, Me.ToolStripSeparator9, Me.tsmiComasare, Me.tsmiDecomasare, Me.ToolStripSeparator16, Me.tsmiInceput, Me.tsmiSfarsit, Me.ToolStripSeparator15, Me.tsmiCut, Me.tsmiCopy, Me.tsmiPaste, Me.ToolStripSeparator8, Me.tsmiSplit, Me.tsmiRecalculare, Me.tsmiAfisareColoanaCodActivitate})
        Me.cmsPM.Name = "cmsPM"
        Me.cmsPM.Size = New System.Drawing.Size(337, 370)
        '
        'tsmiEditare
        '
        Me.tsmiEditare.Name = "tsmiEditare"
        Me.tsmiEditare.Size = New System.Drawing.Size(336, 22)
        Me.tsmiEditare.Text = "Editare"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(333, 6)
        '
        'tsmiCautare
        '
        Me.tsmiCautare.Image = My.Resources.Resources.Editare_Cautare_1
        Me.tsmiCautare.Name = "tsmiCautare"
        Me.tsmiCautare.Size = New System.Drawing.Size(336, 22)
        Me.tsmiCautare.Text = "Cautare"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(333, 6)
        '
        'tsmiLink
        '
        Me.tsmiLink.Image = My.Resources.Resources.PM_link
        Me.tsmiLink.Name = "tsmiLink"
        Me.tsmiLink.Size = New System.Drawing.Size(336, 22)
        Me.tsmiLink.Text = "Link"
        '
        'tsmiUnlink
        '
        Me.tsmiUnlink.Image = My.Resources.Resources.PM_unlink
        Me.tsmiUnlink.Name = "tsmiUnlink"
        Me.tsmiUnlink.Size = New System.Drawing.Size(336, 22)
        Me.tsmiUnlink.Text = "Unlink"
        '
        'tsmiEliminareDecalaje
        '
        Me.tsmiEliminareDecalaje.Name = "tsmiEliminareDecalaje"
        Me.tsmiEliminareDecalaje.Size = New System.Drawing.Size(336, 22)
        Me.tsmiEliminareDecalaje.Text = "Eliminare decalaje activitati selectate"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(333, 6)
        '
        'tsmiComasare
        '
        Me.tsmiComasare.Image = My.Resources.Resources.Diverse_Grupare
        Me.tsmiComasare.Name = "tsmiComasare"
        Me.tsmiComasare.Size = New System.Drawing.Size(336, 22)
        Me.tsmiComasare.Text = "Comasare"
        '
        'tsmiDecomasare
        '
        Me.tsmiDecomasare.Image = My.Resources.Resources.Diverse_Degrupare
        Me.tsmiDecomasare.Name = "tsmiDecomasare"
        Me.tsmiDecomasare.Size = New System.Drawing.Size(336, 22)
        Me.tsmiDecomasare.Text = "Decomasare"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(333, 6)
        '
        'tsmiInceput
        '
        Me.tsmiInceput.Image = My.Resources.Resources.Vizualizare_Pagina_Prima
        Me.tsmiInceput.Name = "tsmiInceput"
        Me.tsmiInceput.Size = New System.Drawing.Size(336, 22)
        Me.tsmiInceput.Text = "Deplasare la inceputul activitatii"
        '
        'tsmiSfarsit
        '
        Me.tsmiSfarsit.Image = My.Resources.Resources.Vizualizare_Pagina_Ultima
        Me.tsmiSfarsit.Name = "tsmiSfarsit"
        Me.tsmiSfarsit.Size = New System.Drawing.Size(336, 22)
        Me.tsmiSfarsit.Text = "Deplasare la sfarsitul activitatii"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(333, 6)
        '
        'tsmiCut
        '
        Me.tsmiCut.Name = "tsmiCut"
        Me.tsmiCut.Size = New System.Drawing.Size(336, 22)
        Me.tsmiCut.Text = "Cut"
        '
        'tsmiCopy
        '
        Me.tsmiCopy.Name = "tsmiCopy"
        Me.tsmiCopy.Size = New System.Drawing.Size(336, 22)
        Me.tsmiCopy.Text = "Copy"
        '
        'tsmiPaste
        '
        Me.tsmiPaste.Name = "tsmiPaste"
        Me.tsmiPaste.Size = New System.Drawing.Size(336, 22)
        Me.tsmiPaste.Text = "Paste"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(333, 6)
        '
        'tsmiSplit
        '
        Me.tsmiSplit.Name = "tsmiSplit"
        Me.tsmiSplit.Size = New System.Drawing.Size(336, 22)
        Me.tsmiSplit.Text = "Impartire activitati"
        '
        'tsmiRecalculare
        '
        Me.tsmiRecalculare.Name = "tsmiRecalculare"
        Me.tsmiRecalculare.Size = New System.Drawing.Size(336, 22)
        Me.tsmiRecalculare.Text = "Recalculare activitati"
        '
        'tsmiAfisareColoanaCodActivitate
        '
        Me.tsmiAfisareColoanaCodActivitate.Name = "tsmiAfisareColoanaCodActivitate"
        Me.tsmiAfisareColoanaCodActivitate.ShortcutKeys = CType((((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.F11), System.Windows.Forms.Keys)
        Me.tsmiAfisareColoanaCodActivitate.Size = New System.Drawing.Size(336, 22)
        Me.tsmiAfisareColoanaCodActivitate.Text = "Afisare coloana cod activitate"
        Me.tsmiAfisareColoanaCodActivitate.Visible = False
        '
        'tsmiActivitati
        '
        Me.tsmiActivitati.DropDown = Me.cmsPM
        Me.tsmiActivitati.Name = "tsmiActivitati"
        Me.tsmiActivitati.Size = New System.Drawing.Size(152, 22)
        Me.tsmiActivitati.Text = "Activitati"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 38)
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 38)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 38)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 38)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 38)
        '
        'lgLoad
        '
        Me.lgLoad.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lgLoad.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lgLoad.GradientColorTwo = System.Drawing.Color.DodgerBlue
        Me.lgLoad.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lgLoad.Location = New System.Drawing.Point(283, 343)
        Me.lgLoad.Name = "lgLoad"
        Me.lgLoad.Size = New System.Drawing.Size(525, 32)
        Me.lgLoad.TabIndex = 5
        Me.lgLoad.Text = "Asteptati incarcarea proiectului..."
        Me.lgLoad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tsProiect
        '
        Me.tsProiect.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnExpandare, Me.tsbtnRestrangere, Me.ToolStripSeparator10, Me.tsbtnZoomIn, Me.tsbtnZoomOut, Me.ToolStripSeparator14, Me.tsbtnBP, Me.tsbtnDiagramaGantt, Me.tsbtnRaportIncarcare, Me.ToolStripSeparator11, Me.tsbtnRapoarte, Me.tsbtnCautare, Me.tsbtnInapoi, Me.tstxtCautare, Me.tsbtnInainte, Me.ToolStripSeparator4, Me.tsbtnProprietatiProiect, Me.ToolStripSeparator6, Me.tsddbtnCalculProiect, Me.tsbtnRefresh, Me.tsbtnSalvare, Me.tsbtnSalvareCa, Me.tsbtnInchidere, Me.tsbtnDiverseAlteFunctii})
        Me.tsProiect.Location = New System.Drawing.Point(0, 24)
        Me.tsProiect.Name = "tsProiect"
        Me.tsProiect.Size = New System.Drawing.Size(1090, 38)
        Me.tsProiect.TabIndex = 6
        Me.tsProiect.Text = "ToolStrip1"
        '
        'tsbtnExpandare
        '
        Me.tsbtnExpandare.Image = My.Resources.Resources.Vizualizare_Expand
        Me.tsbtnExpandare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnExpandare.Name = "tsbtnExpandare"
        Me.tsbtnExpandare.Size = New System.Drawing.Size(65, 35)
        Me.tsbtnExpandare.Text = "Expandare"
        Me.tsbtnExpandare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnRestrangere
        '
        Me.tsbtnRestrangere.Image = My.Resources.Resources.Vizualizare_Collapse
        Me.tsbtnRestrangere.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnRestrangere.Name = "tsbtnRestrangere"
        Me.tsbtnRestrangere.Size = New System.Drawing.Size(73, 35)
        Me.tsbtnRestrangere.Text = "Restrangere"
        Me.tsbtnRestrangere.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 38)
        '
        'tsbtnZoomIn
        '
        Me.tsbtnZoomIn.Image = My.Resources.Resources.Vizualizare_Zoom_IN
        Me.tsbtnZoomIn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnZoomIn.Name = "tsbtnZoomIn"
        Me.tsbtnZoomIn.Size = New System.Drawing.Size(45, 35)
        Me.tsbtnZoomIn.Text = "Marire"
        Me.tsbtnZoomIn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnZoomOut
        '
        Me.tsbtnZoomOut.Image = My.Resources.Resources.Vizualizare_Zoom_OUT
        Me.tsbtnZoomOut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnZoomOut.Name = "tsbtnZoomOut"
        Me.tsbtnZoomOut.Size = New System.Drawing.Size(63, 35)
        Me.tsbtnZoomOut.Text = "Micsorare"
        Me.tsbtnZoomOut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 38)
        '
        'tsbtnBP
        '
        Me.tsbtnBP.Image = My.Resources.Resources.Investitii_Fisier_BP
        Me.tsbtnBP.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnBP.Name = "tsbtnBP"
        Me.tsbtnBP.Size = New System.Drawing.Size(91, 35)
        Me.tsbtnBP.Text = "Lista de resurse"
        Me.tsbtnBP.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnDiagramaGantt
        '
        Me.tsbtnDiagramaGantt.Image = CType(resources.GetObject("tsbtnDiagramaGantt.Image"), System.Drawing.Image)
        Me.tsbtnDiagramaGantt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnDiagramaGantt.Name = "tsbtnDiagramaGantt"
        Me.tsbtnDiagramaGantt.Size = New System.Drawing.Size(94, 35)
        Me.tsbtnDiagramaGantt.Text = "Diagrama Gantt"
        Me.tsbtnDiagramaGantt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnRaportIncarcare
        '
        Me.tsbtnRaportIncarcare.Image = CType(resources.GetObject("tsbtnRaportIncarcare.Image"), System.Drawing.Image)
        Me.tsbtnRaportIncarcare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnRaportIncarcare.Name = "tsbtnRaportIncarcare"
        Me.tsbtnRaportIncarcare.Size = New System.Drawing.Size(97, 35)
        Me.tsbtnRaportIncarcare.Text = "Raport incarcare"
        Me.tsbtnRaportIncarcare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 38)
        '
        'tsbtnRapoarte
        '
        Me.tsbtnRapoarte.DropDown = Me.cmsRapoarte
        Me.tsbtnRapoarte.Image = My.Resources.Resources.General_Printer
        Me.tsbtnRapoarte.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnRapoarte.Name = "tsbtnRapoarte"
        Me.tsbtnRapoarte.Size = New System.Drawing.Size(67, 35)
        Me.tsbtnRapoarte.Text = "Rapoarte"
        Me.tsbtnRapoarte.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmsRapoarte
        '
        Me.cmsRapoarte.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSetariListareGantt, Me.tsmiListareGantt, Me.ToolStripSeparator5, Me.tsmiGraficIncarcareResursa, Me.tsmiRapoarteActivitati, Me.tsmiRapoarteCost, Me.tsmiRapoarteResurse})
        Me.cmsRapoarte.Name = "cmsRapoarte"
        Me.cmsRapoarte.OwnerItem = Me.tsmiRapoarte
        Me.cmsRapoarte.Size = New System.Drawing.Size(197, 164)
        '
        'tsmiSetariListareGantt
        '
        Me.tsmiSetariListareGantt.Name = "tsmiSetariListareGantt"
        Me.tsmiSetariListareGantt.Size = New System.Drawing.Size(196, 22)
        Me.tsmiSetariListareGantt.Text = "Setari listare gantt"
        '
        'tsmiListareGantt
        '
        Me.tsmiListareGantt.Name = "tsmiListareGantt"
        Me.tsmiListareGantt.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.tsmiListareGantt.Size = New System.Drawing.Size(196, 22)
        Me.tsmiListareGantt.Text = "Listare Gantt"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(193, 6)
        '
        'tsmiGraficIncarcareResursa
        '
        Me.tsmiGraficIncarcareResursa.Enabled = False
        Me.tsmiGraficIncarcareResursa.Name = "tsmiGraficIncarcareResursa"
        Me.tsmiGraficIncarcareResursa.Size = New System.Drawing.Size(196, 22)
        Me.tsmiGraficIncarcareResursa.Text = "Grafic incarcare resursa"
        '
        'tsmiRapoarteActivitati
        '
        Me.tsmiRapoarteActivitati.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiListaActivitati})
        Me.tsmiRapoarteActivitati.Name = "tsmiRapoarteActivitati"
        Me.tsmiRapoarteActivitati.Size = New System.Drawing.Size(196, 22)
        Me.tsmiRapoarteActivitati.Text = "Rapoarte activitati"
        '
        'tsmiListaActivitati
        '
        Me.tsmiListaActivitati.Name = "tsmiListaActivitati"
        Me.tsmiListaActivitati.Size = New System.Drawing.Size(146, 22)
        Me.tsmiListaActivitati.Text = "Lista activitati"
        '
        'tsmiRapoarteCost
        '
        Me.tsmiRapoarteCost.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFluxuri, Me.tsmiBuget})
        Me.tsmiRapoarteCost.Name = "tsmiRapoarteCost"
        Me.tsmiRapoarteCost.Size = New System.Drawing.Size(196, 22)
        Me.tsmiRapoarteCost.Text = "Rapoarte Cost"
        '
        'tsmiFluxuri
        '
        Me.tsmiFluxuri.Name = "tsmiFluxuri"
        Me.tsmiFluxuri.Size = New System.Drawing.Size(109, 22)
        Me.tsmiFluxuri.Text = "Fluxuri"
        '
        'tsmiBuget
        '
        Me.tsmiBuget.Name = "tsmiBuget"
        Me.tsmiBuget.Size = New System.Drawing.Size(109, 22)
        Me.tsmiBuget.Text = "Buget"
        '
        'tsmiRapoarteResurse
        '
        Me.tsmiRapoarteResurse.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiC6, Me.tsmiC7, Me.tsmiC8, Me.tsmiC9})
        Me.tsmiRapoarteResurse.Name = "tsmiRapoarteResurse"
        Me.tsmiRapoarteResurse.Size = New System.Drawing.Size(196, 22)
        Me.tsmiRapoarteResurse.Text = "Rapoarte resurse"
        '
        'tsmiC6
        '
        Me.tsmiC6.Name = "tsmiC6"
        Me.tsmiC6.Size = New System.Drawing.Size(88, 22)
        Me.tsmiC6.Text = "C6"
        '
        'tsmiC7
        '
        Me.tsmiC7.Name = "tsmiC7"
        Me.tsmiC7.Size = New System.Drawing.Size(88, 22)
        Me.tsmiC7.Text = "C7"
        '
        'tsmiC8
        '
        Me.tsmiC8.Name = "tsmiC8"
        Me.tsmiC8.Size = New System.Drawing.Size(88, 22)
        Me.tsmiC8.Text = "C8"
        '
        'tsmiC9
        '
        Me.tsmiC9.Name = "tsmiC9"
        Me.tsmiC9.Size = New System.Drawing.Size(88, 22)
        Me.tsmiC9.Text = "C9"
        '
        'tsbtnCautare
        '
        Me.tsbtnCautare.Image = My.Resources.Resources.Editare_Cautare_1
        Me.tsbtnCautare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCautare.Name = "tsbtnCautare"
        Me.tsbtnCautare.Size = New System.Drawing.Size(52, 35)
        Me.tsbtnCautare.Text = "Cautare"
        Me.tsbtnCautare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnInapoi
        '
        Me.tsbtnInapoi.Image = My.Resources.Resources.Vizualizare_Pagina_Anterioara
        Me.tsbtnInapoi.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnInapoi.Name = "tsbtnInapoi"
        Me.tsbtnInapoi.Size = New System.Drawing.Size(44, 35)
        Me.tsbtnInapoi.Text = "Inapoi"
        Me.tsbtnInapoi.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnInapoi.Visible = False
        '
        'tstxtCautare
        '
        Me.tstxtCautare.Name = "tstxtCautare"
        Me.tstxtCautare.Size = New System.Drawing.Size(100, 38)
        Me.tstxtCautare.Visible = False
        '
        'tsbtnInainte
        '
        Me.tsbtnInainte.Image = My.Resources.Resources.Vizualizare_Pagina_Urmatoare
        Me.tsbtnInainte.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnInainte.Name = "tsbtnInainte"
        Me.tsbtnInainte.Size = New System.Drawing.Size(47, 35)
        Me.tsbtnInainte.Text = "Inainte"
        Me.tsbtnInainte.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnInainte.Visible = False
        '
        'tsbtnProprietatiProiect
        '
        Me.tsbtnProprietatiProiect.Image = My.Resources.Resources.Diverse_Editare
        Me.tsbtnProprietatiProiect.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnProprietatiProiect.Name = "tsbtnProprietatiProiect"
        Me.tsbtnProprietatiProiect.Size = New System.Drawing.Size(106, 35)
        Me.tsbtnProprietatiProiect.Text = "Proprietati proiect"
        Me.tsbtnProprietatiProiect.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsddbtnCalculProiect
        '
        Me.tsddbtnCalculProiect.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCalculDirect, Me.tsmiCalculInvers})
        Me.tsddbtnCalculProiect.Image = My.Resources.Resources.Vizualizare_Calculare
        Me.tsddbtnCalculProiect.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddbtnCalculProiect.Name = "tsddbtnCalculProiect"
        Me.tsddbtnCalculProiect.Size = New System.Drawing.Size(93, 35)
        Me.tsddbtnCalculProiect.Text = "Calcul proiect"
        Me.tsddbtnCalculProiect.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsddbtnCalculProiect.Visible = False
        '
        'tsmiCalculDirect
        '
        Me.tsmiCalculDirect.Name = "tsmiCalculDirect"
        Me.tsmiCalculDirect.Size = New System.Drawing.Size(141, 22)
        Me.tsmiCalculDirect.Text = "Calcul direct"
        '
        'tsmiCalculInvers
        '
        Me.tsmiCalculInvers.Name = "tsmiCalculInvers"
        Me.tsmiCalculInvers.Size = New System.Drawing.Size(141, 22)
        Me.tsmiCalculInvers.Text = "Calcul invers"
        '
        'tsbtnRefresh
        '
        Me.tsbtnRefresh.Image = My.Resources.Resources.Vizualizare_Refresh
        Me.tsbtnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnRefresh.Name = "tsbtnRefresh"
        Me.tsbtnRefresh.Size = New System.Drawing.Size(50, 35)
        Me.tsbtnRefresh.Text = "Refresh"
        Me.tsbtnRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbtnRefresh.Visible = False
        '
        'tsbtnSalvare
        '
        Me.tsbtnSalvare.Enabled = False
        Me.tsbtnSalvare.Image = My.Resources.Resources.General_Salvare
        Me.tsbtnSalvare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSalvare.Name = "tsbtnSalvare"
        Me.tsbtnSalvare.Size = New System.Drawing.Size(48, 35)
        Me.tsbtnSalvare.Text = "Salvare"
        Me.tsbtnSalvare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnSalvareCa
        '
        Me.tsbtnSalvareCa.Image = My.Resources.Resources.General_SalvareCa
        Me.tsbtnSalvareCa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSalvareCa.Name = "tsbtnSalvareCa"
        Me.tsbtnSalvareCa.Size = New System.Drawing.Size(72, 35)
        Me.tsbtnSalvareCa.Text = "Salvare ca..."
        Me.tsbtnSalvareCa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnInchidere
        '
        Me.tsbtnInchidere.Image = My.Resources.Resources.General_Iesire
        Me.tsbtnInchidere.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnInchidere.Name = "tsbtnInchidere"
        Me.tsbtnInchidere.Size = New System.Drawing.Size(60, 35)
        Me.tsbtnInchidere.Text = "Inchidere"
        Me.tsbtnInchidere.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnDiverseAlteFunctii
        '
        Me.tsbtnDiverseAlteFunctii.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbtnDiverseAlteFunctii.Image = CType(resources.GetObject("tsbtnDiverseAlteFunctii.Image"), System.Drawing.Image)
        Me.tsbtnDiverseAlteFunctii.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnDiverseAlteFunctii.Name = "tsbtnDiverseAlteFunctii"
        Me.tsbtnDiverseAlteFunctii.Size = New System.Drawing.Size(108, 35)
        Me.tsbtnDiverseAlteFunctii.Text = "Diverse alte functii"
        Me.tsbtnDiverseAlteFunctii.Visible = False
        '
        'tsmiRapoarte
        '
        Me.tsmiRapoarte.DropDown = Me.cmsRapoarte
        Me.tsmiRapoarte.Name = "tsmiRapoarte"
        Me.tsmiRapoarte.Size = New System.Drawing.Size(152, 22)
        Me.tsmiRapoarte.Text = "Rapoarte"
        '
        'tsbtnStart
        '
        Me.tsbtnStart.Image = My.Resources.Resources.Vizualizare_Pagina_Prima
        Me.tsbtnStart.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnStart.Name = "tsbtnStart"
        Me.tsbtnStart.Size = New System.Drawing.Size(51, 35)
        Me.tsbtnStart.Text = "Inceput"
        Me.tsbtnStart.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnStop
        '
        Me.tsbtnStop.Image = My.Resources.Resources.Vizualizare_Pagina_Ultima
        Me.tsbtnStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnStop.Name = "tsbtnStop"
        Me.tsbtnStop.Size = New System.Drawing.Size(43, 35)
        Me.tsbtnStop.Text = "Sfarsit"
        Me.tsbtnStop.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tssbtnLinkCreateMode
        '
        Me.tssbtnLinkCreateMode.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tssbtnLinkCreateMode.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiDeplasareActivitati, Me.tsmiCreareLink})
        Me.tssbtnLinkCreateMode.Image = CType(resources.GetObject("tssbtnLinkCreateMode.Image"), System.Drawing.Image)
        Me.tssbtnLinkCreateMode.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssbtnLinkCreateMode.Name = "tssbtnLinkCreateMode"
        Me.tssbtnLinkCreateMode.Size = New System.Drawing.Size(105, 35)
        Me.tssbtnLinkCreateMode.Text = "Mod creare link"
        '
        'tsmiDeplasareActivitati
        '
        Me.tsmiDeplasareActivitati.Name = "tsmiDeplasareActivitati"
        Me.tsmiDeplasareActivitati.Size = New System.Drawing.Size(173, 22)
        Me.tsmiDeplasareActivitati.Text = "Deplasare activitati"
        '
        'tsmiCreareLink
        '
        Me.tsmiCreareLink.Name = "tsmiCreareLink"
        Me.tsmiCreareLink.Size = New System.Drawing.Size(173, 22)
        Me.tsmiCreareLink.Text = "Creare link"
        '
        'tsbtnRecalculare
        '
        Me.tsbtnRecalculare.Image = My.Resources.Resources.Vizualizare_Calculare_Refresh
        Me.tsbtnRecalculare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnRecalculare.Name = "tsbtnRecalculare"
        Me.tsbtnRecalculare.Size = New System.Drawing.Size(145, 35)
        Me.tsbtnRecalculare.Text = "Eliminare toate decalajele"
        Me.tsbtnRecalculare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsActivitate
        '
        Me.tsActivitate.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnLink, Me.tsbtnUnlink, Me.tsbtnRecalculare, Me.ToolStripSeparator2, Me.tsbtnJos, Me.tsbtnSus, Me.ToolStripSeparator3, Me.tsbtnComasare, Me.tsbtnDecomasare, Me.ToolStripSeparator17, Me.tssbtnLinkCreateMode, Me.ToolStripSeparator1, Me.tsbtnStart, Me.tsbtnStop})
        Me.tsActivitate.Location = New System.Drawing.Point(0, 62)
        Me.tsActivitate.Name = "tsActivitate"
        Me.tsActivitate.Size = New System.Drawing.Size(1090, 38)
        Me.tsActivitate.TabIndex = 7
        Me.tsActivitate.Text = "ToolStrip1"
        '
        'tsbtnLink
        '
        Me.tsbtnLink.Image = My.Resources.Resources.PM_link
        Me.tsbtnLink.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnLink.Name = "tsbtnLink"
        Me.tsbtnLink.Size = New System.Drawing.Size(33, 35)
        Me.tsbtnLink.Text = "Link"
        Me.tsbtnLink.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnUnlink
        '
        Me.tsbtnUnlink.Image = My.Resources.Resources.PM_unlink
        Me.tsbtnUnlink.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnUnlink.Name = "tsbtnUnlink"
        Me.tsbtnUnlink.Size = New System.Drawing.Size(45, 35)
        Me.tsbtnUnlink.Text = "Unlink"
        Me.tsbtnUnlink.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnJos
        '
        Me.tsbtnJos.Image = My.Resources.Resources.Editare_Move_DOWN
        Me.tsbtnJos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnJos.Name = "tsbtnJos"
        Me.tsbtnJos.Size = New System.Drawing.Size(80, 35)
        Me.tsbtnJos.Text = "Mutare in jos"
        Me.tsbtnJos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnSus
        '
        Me.tsbtnSus.Image = My.Resources.Resources.Editare_Move_UP
        Me.tsbtnSus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSus.Name = "tsbtnSus"
        Me.tsbtnSus.Size = New System.Drawing.Size(82, 35)
        Me.tsbtnSus.Text = "Mutare in sus"
        Me.tsbtnSus.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnComasare
        '
        Me.tsbtnComasare.Image = My.Resources.Resources.Diverse_Grupare
        Me.tsbtnComasare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnComasare.Name = "tsbtnComasare"
        Me.tsbtnComasare.Size = New System.Drawing.Size(64, 35)
        Me.tsbtnComasare.Text = "Comasare"
        Me.tsbtnComasare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnDecomasare
        '
        Me.tsbtnDecomasare.Image = My.Resources.Resources.Diverse_Degrupare
        Me.tsbtnDecomasare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnDecomasare.Name = "tsbtnDecomasare"
        Me.tsbtnDecomasare.Size = New System.Drawing.Size(76, 35)
        Me.tsbtnDecomasare.Text = "Decomasare"
        Me.tsbtnDecomasare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 38)
        '
        'msPM
        '
        Me.msPM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPM})
        Me.msPM.Location = New System.Drawing.Point(0, 0)
        Me.msPM.Name = "msPM"
        Me.msPM.Size = New System.Drawing.Size(1090, 24)
        Me.msPM.TabIndex = 8
        Me.msPM.Text = "MenuStrip1"
        Me.msPM.Visible = False
        '
        'tsmiPM
        '
        Me.tsmiPM.DropDown = Me.cmsMsPM
        Me.tsmiPM.Name = "tsmiPM"
        Me.tsmiPM.Size = New System.Drawing.Size(161, 20)
        Me.tsmiPM.Text = "Construct Project Manager"
        '
        'cmsMsPM
        '
        Me.cmsMsPM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiProiect, Me.tsmiVizualizare, Me.tsmiActivitati, Me.tsmiOptiuni, Me.tsmiRapoarte, Me.tsmiAjutor})
        Me.cmsMsPM.Name = "cmsMsPM"
        Me.cmsMsPM.OwnerItem = Me.tsmiPM
        Me.cmsMsPM.Size = New System.Drawing.Size(153, 158)
        '
        'tsmiProiect
        '
        Me.tsmiProiect.Name = "tsmiProiect"
        Me.tsmiProiect.Size = New System.Drawing.Size(152, 22)
        Me.tsmiProiect.Text = "Proiect"
        '
        'tsmiVizualizare
        '
        Me.tsmiVizualizare.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiBazaPret, Me.tsmiDrumCritic})
        Me.tsmiVizualizare.Name = "tsmiVizualizare"
        Me.tsmiVizualizare.Size = New System.Drawing.Size(152, 22)
        Me.tsmiVizualizare.Text = "Vizualizare"
        '
        'tsmiBazaPret
        '
        Me.tsmiBazaPret.Name = "tsmiBazaPret"
        Me.tsmiBazaPret.Size = New System.Drawing.Size(152, 22)
        Me.tsmiBazaPret.Text = "Baza de pret"
        '
        'tsmiDrumCritic
        '
        Me.tsmiDrumCritic.CheckOnClick = True
        Me.tsmiDrumCritic.Name = "tsmiDrumCritic"
        Me.tsmiDrumCritic.Size = New System.Drawing.Size(152, 22)
        Me.tsmiDrumCritic.Text = "Drumul critic"
        '
        'tsmiOptiuni
        '
        Me.tsmiOptiuni.Name = "tsmiOptiuni"
        Me.tsmiOptiuni.Size = New System.Drawing.Size(152, 22)
        Me.tsmiOptiuni.Text = "Optiuni"
        '
        'tsmiAjutor
        '
        Me.tsmiAjutor.Name = "tsmiAjutor"
        Me.tsmiAjutor.Size = New System.Drawing.Size(152, 22)
        Me.tsmiAjutor.Text = "Ajutor"
        '
        'tmrZoom
        '
        Me.tmrZoom.Interval = 300
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(333, 6)
        '
        'cmsAntetPM
        '
        Me.cmsAntetPM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAfisareDenumireActivitate, Me.tsmiColoane})
        Me.cmsAntetPM.Name = "cmsAntetPM"
        Me.cmsAntetPM.Size = New System.Drawing.Size(216, 48)
        '
        'tsmiAfisareDenumireActivitate
        '
        Me.tsmiAfisareDenumireActivitate.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSimbolSiDenumire, Me.tsmiDenumire})
        Me.tsmiAfisareDenumireActivitate.Name = "tsmiAfisareDenumireActivitate"
        Me.tsmiAfisareDenumireActivitate.Size = New System.Drawing.Size(215, 22)
        Me.tsmiAfisareDenumireActivitate.Text = "Afisare denumire activitate"
        '
        'tsmiSimbolSiDenumire
        '
        Me.tsmiSimbolSiDenumire.Name = "tsmiSimbolSiDenumire"
        Me.tsmiSimbolSiDenumire.Size = New System.Drawing.Size(177, 22)
        Me.tsmiSimbolSiDenumire.Text = "Simbol si Denumire"
        '
        'tsmiDenumire
        '
        Me.tsmiDenumire.Name = "tsmiDenumire"
        Me.tsmiDenumire.Size = New System.Drawing.Size(177, 22)
        Me.tsmiDenumire.Text = "Denumire"
        '
        'tsmiColoane
        '
        Me.tsmiColoane.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiDurata, Me.tsmiUM, Me.tsmiCantitate, Me.tsmiOreManopera, Me.tsmiNumarMuncitori, Me.tsmiDataInceput, Me.tsmiDataSfarsit, Me.tsmiProcentRealizat})
        Me.tsmiColoane.Name = "tsmiColoane"
        Me.tsmiColoane.Size = New System.Drawing.Size(215, 22)
        Me.tsmiColoane.Text = "Coloane"
        '
        'tsmiDurata
        '
        Me.tsmiDurata.CheckOnClick = True
        Me.tsmiDurata.Name = "tsmiDurata"
        Me.tsmiDurata.Size = New System.Drawing.Size(166, 22)
        Me.tsmiDurata.Text = "Durata"
        '
        'tsmiUM
        '
        Me.tsmiUM.CheckOnClick = True
        Me.tsmiUM.Name = "tsmiUM"
        Me.tsmiUM.Size = New System.Drawing.Size(166, 22)
        Me.tsmiUM.Text = "UM"
        '
        'tsmiCantitate
        '
        Me.tsmiCantitate.CheckOnClick = True
        Me.tsmiCantitate.Name = "tsmiCantitate"
        Me.tsmiCantitate.Size = New System.Drawing.Size(166, 22)
        Me.tsmiCantitate.Text = "Cantitate"
        '
        'tsmiOreManopera
        '
        Me.tsmiOreManopera.CheckOnClick = True
        Me.tsmiOreManopera.Name = "tsmiOreManopera"
        Me.tsmiOreManopera.Size = New System.Drawing.Size(166, 22)
        Me.tsmiOreManopera.Text = "Ore manopera"
        '
        'tsmiNumarMuncitori
        '
        Me.tsmiNumarMuncitori.CheckOnClick = True
        Me.tsmiNumarMuncitori.Name = "tsmiNumarMuncitori"
        Me.tsmiNumarMuncitori.Size = New System.Drawing.Size(166, 22)
        Me.tsmiNumarMuncitori.Text = "Numar muncitori"
        '
        'tsmiDataInceput
        '
        Me.tsmiDataInceput.CheckOnClick = True
        Me.tsmiDataInceput.Name = "tsmiDataInceput"
        Me.tsmiDataInceput.Size = New System.Drawing.Size(166, 22)
        Me.tsmiDataInceput.Text = "Data inceput"
        '
        'tsmiDataSfarsit
        '
        Me.tsmiDataSfarsit.CheckOnClick = True
        Me.tsmiDataSfarsit.Name = "tsmiDataSfarsit"
        Me.tsmiDataSfarsit.Size = New System.Drawing.Size(166, 22)
        Me.tsmiDataSfarsit.Text = "Data sfarsit"
        '
        'tsmiProcentRealizat
        '
        Me.tsmiProcentRealizat.CheckOnClick = True
        Me.tsmiProcentRealizat.Name = "tsmiProcentRealizat"
        Me.tsmiProcentRealizat.Size = New System.Drawing.Size(166, 22)
        Me.tsmiProcentRealizat.Text = "Procent realizat"
        '
        'DsGantt1
        '
        Me.DsGantt1.DataSetName = "dsGantt"
        Me.DsGantt1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 100)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.gantt1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgvAlocare)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.grpSelRes)
        Me.SplitContainer1.Size = New System.Drawing.Size(1090, 618)
        Me.SplitContainer1.SplitterDistance = 418
        Me.SplitContainer1.TabIndex = 9
        '
        'dgvAlocare
        '
        Me.dgvAlocare.AfiseazaButonExport = False
        Me.dgvAlocare.AfiseazaButonExportPermanent = False
        Me.dgvAlocare.AllowUserToAddRows = False
        Me.dgvAlocare.AllowUserToDeleteRows = False
        Me.dgvAlocare.AllowUserToResizeColumns = False
        Me.dgvAlocare.AllowUserToResizeRows = False
        Me.dgvAlocare.AutoGenerateColumns = False
        Me.dgvAlocare.AutoGerenareColoane = False
        Me.dgvAlocare.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvAlocare.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAlocare.ColumnHeadersVisible = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAlocare.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvAlocare.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvAlocare.Location = New System.Drawing.Point(0, 0)
        Me.dgvAlocare.Name = "dgvAlocare"
        Me.dgvAlocare.PermiteEditareaMultipla = False
        Me.dgvAlocare.RowHeadersVisible = False
        Me.dgvAlocare.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvAlocare.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvAlocare.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvAlocare.Size = New System.Drawing.Size(1090, 90)
        Me.dgvAlocare.TabIndex = 6
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnListareGrafic)
        Me.Panel3.Controls.Add(Me.btnActualizeazaGrafic)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 90)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1090, 42)
        Me.Panel3.TabIndex = 5
        '
        'btnListareGrafic
        '
        Me.btnListareGrafic.Image = My.Resources.Resources.General_Printer
        Me.btnListareGrafic.Location = New System.Drawing.Point(57, 3)
        Me.btnListareGrafic.Name = "btnListareGrafic"
        Me.btnListareGrafic.Size = New System.Drawing.Size(50, 38)
        Me.btnListareGrafic.TabIndex = 4
        Me.btnListareGrafic.UseVisualStyleBackColor = True
        '
        'btnActualizeazaGrafic
        '
        Me.btnActualizeazaGrafic.Image = My.Resources.Resources.Vizualizare_Refresh
        Me.btnActualizeazaGrafic.Location = New System.Drawing.Point(3, 3)
        Me.btnActualizeazaGrafic.Name = "btnActualizeazaGrafic"
        Me.btnActualizeazaGrafic.Size = New System.Drawing.Size(50, 38)
        Me.btnActualizeazaGrafic.TabIndex = 2
        Me.btnActualizeazaGrafic.UseVisualStyleBackColor = True
        '
        'grpSelRes
        '
        Me.grpSelRes.Controls.Add(Me.grpActivitati)
        Me.grpSelRes.Controls.Add(Me.grpTipGrafic)
        Me.grpSelRes.Controls.Add(Me.chkActualizeazaRT)
        Me.grpSelRes.Controls.Add(Me.Label1)
        Me.grpSelRes.Controls.Add(Me.cmbTipRes)
        Me.grpSelRes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpSelRes.Location = New System.Drawing.Point(0, 132)
        Me.grpSelRes.Name = "grpSelRes"
        Me.grpSelRes.Size = New System.Drawing.Size(1090, 64)
        Me.grpSelRes.TabIndex = 4
        Me.grpSelRes.TabStop = False
        Me.grpSelRes.Text = "Selectie resursa"
        '
        'grpActivitati
        '
        Me.grpActivitati.Controls.Add(Me.rbtCurenta)
        Me.grpActivitati.Controls.Add(Me.rbtToate)
        Me.grpActivitati.Location = New System.Drawing.Point(500, 20)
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
        Me.grpTipGrafic.Location = New System.Drawing.Point(142, 9)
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
        Me.cmbTipRes.Items.AddRange(New Object() {"Toate", "Materiale", "Manopere", "Utilaje", "Transporturi"})
        Me.cmbTipRes.Location = New System.Drawing.Point(8, 34)
        Me.cmbTipRes.Name = "cmbTipRes"
        Me.cmbTipRes.Size = New System.Drawing.Size(127, 21)
        Me.cmbTipRes.TabIndex = 1
        '
        'frmPM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1090, 718)
        Me.Controls.Add(Me.lgLoad)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.tsActivitate)
        Me.Controls.Add(Me.tsProiect)
        Me.Controls.Add(Me.msPM)
        Me.MainMenuStrip = Me.msPM
        Me.Name = "frmPM"
        Me.cmsPM.ResumeLayout(False)
        Me.tsProiect.ResumeLayout(False)
        Me.tsProiect.PerformLayout()
        Me.cmsRapoarte.ResumeLayout(False)
        Me.tsActivitate.ResumeLayout(False)
        Me.tsActivitate.PerformLayout()
        Me.msPM.ResumeLayout(False)
        Me.msPM.PerformLayout()
        Me.cmsMsPM.ResumeLayout(False)
        Me.cmsAntetPM.ResumeLayout(False)
        CType(Me.DsGantt1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgvAlocare, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.grpSelRes.ResumeLayout(False)
        Me.grpSelRes.PerformLayout()
        Me.grpActivitati.ResumeLayout(False)
        Me.grpActivitati.PerformLayout()
        Me.grpTipGrafic.ResumeLayout(False)
        Me.grpTipGrafic.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
