// Stand-in for the PlexityHide GTP Gantt control: the control, its grid, date scaler and time-item
// area, and the event arguments. The grid lists the nodes (tree by indentation), the time-item area
// draws each row's time items as plain bars and the links as lines; a click selects a bar or a cell,
// dragging a bar moves it (the move events are raised), a double click raises the double-click event.
// Printing draws the same picture into the Graphics given.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;

namespace PlexityHide.GTP
{
    public class GTPEventArgs : EventArgs
    {
        public bool Allow { get; set; } = true;
        public bool Cancel { get; set; }
        public bool Handled { get; set; }
        public bool SuppressKeyPress { get; set; }
        public bool Control { get; set; }
        public Keys KeyCode { get; set; }
        public object GTPObject { get; set; }
        public object CurrencyManagerListItem { get; set; }
        public TimeItem TimeItem { get; set; }
        public TimeItem LinkTargetTimeItem { get; set; }
        public TimeItemLink LinkUnderEdit { get; set; }
        public TimeSpan Diff { get; set; }
        public Graphics G { get; set; }
        public Rectangle Rect { get; set; }
        public int X { get; set; }
        public int Y { get; set; }
        public int ProgressPercentage { get; set; }
        public object Argument { get; set; }
        public object Result { get; set; }
        public Exception Error { get; set; }
        public object TimeItemPropertyChange_NewValue { get; set; }
    }

    public class TimeItemEventArgs : GTPEventArgs { }
    public class EachListItemWhenDataBoundArgs : GTPEventArgs { }
    public class CustomCellEventArgs : GTPEventArgs { public Cell Cell { get; set; } }
    public class CellSelectChangedEventArgs : EventArgs { public bool Selected { get; set; } }
    public class BeforeEditEventArgs : EventArgs { public Cell Cell { get; set; } public bool Cancel { get; set; } }
    public class AfterEditEventArgs : EventArgs { public Cell Cell { get; set; } }
    public class OffscreenDrawArgs : EventArgs { public Graphics G { get; set; } public Rectangle Rect { get; set; } }
    public class OffscreenDraw { public Control Control { get; internal set; } }

    public class DateScalerDrawStringEventArgs : EventArgs
    {
        public Graphics G { get; set; }
        public NonLinearTime.TimeResolution Resolution { get; set; }
        public DateTime Time { get; set; }
        public string Text { get; set; }
    }

    public class BeforeScaleOrSpanChangeArgs : EventArgs
    {
        public DateTime NewStartTime { get; set; }
        public DateTime NewStopTime { get; set; }
        public bool Cancel { get; set; }
    }

    public delegate void TimeItemEvent(Gantt aGantt, TimeItemEventArgs e);
    public delegate void EachListItemWhenDataBound(object GTPComponent, EachListItemWhenDataBoundArgs e);
    public delegate void CellSelectChangedEvent(Cell cell, CellSelectChangedEventArgs cellSelectChanged);
    public delegate void CustomCellEvent(Grid aGrid, CustomCellEventArgs e);
    public delegate void BeforeEditEvent(Grid grid, BeforeEditEventArgs beforeEdit);
    public delegate void AfterEditEvent(Grid grid, AfterEditEventArgs afterEdit);
    public delegate void OffscreenDrawEvent(OffscreenDraw aOffscreenDraw, OffscreenDrawArgs e);
    public delegate void DateScalerDrawStringEvent(DateScaler dateScaler, DateScalerDrawStringEventArgs e);
    public delegate void BeforeScaleOrSpanChange(DateScaler dateScaler, BeforeScaleOrSpanChangeArgs e);

    /// <summary>The grid's settings as the designer sets them.</summary>
    public class GridProperties
    {
        private readonly Gantt g;
        internal GridProperties(Gantt g) { this.g = g; }
        public bool AutoCreateColumnsFromDataset { get; set; }
        public Color BackColor { get => g.Grid.BackColor; set => g.Grid.BackColor = value; }
        public BorderStyle BorderStyle { get; set; }
        public Color BottomColor { get; set; }
        public CellLayouts CellLayouts => g.Grid.CellLayouts;
        public GridColumns Columns => g.Grid.Columns;
        public ContextMenuStrip ContextMenuStrip { get => g.Grid.ContextMenuStrip; set => g.Grid.ContextMenuStrip = value; }
        public bool DrawPyjamas { get; set; }
        public bool HasHeader { get => g.Grid.HasHeader; set => g.Grid.HasHeader = value; }
        public ImageList ImageList { get; set; }
        public Color PyjamasColor { get; set; }
        public Color PyjamasGradientColor { get; set; }
        private object ds; private string member = "";
        public object RootNodes_DataSource { get => ds; set { ds = value; g.Grid.RootNodes.Bind(ds, member); g.Invalidate(true); } }
        public object RootNodes_DataSourceList { get => ds; set => RootNodes_DataSource = value; }
        public string RootNodes_DataMember { get => member; set => member = value ?? ""; }
    }

    public class DateScalerProperties
    {
        private readonly Gantt g;
        internal DateScalerProperties(Gantt g) { this.g = g; }
        public ContextMenuStrip ContextMenuStrip { get => g.DateScaler.ContextMenuStrip; set => g.DateScaler.ContextMenuStrip = value; }
        public Color FishEyeColor { get; set; }
        public bool FishEyeenabled { get; set; }
        public FishEyeMagnification FishEyeMagnification { get; set; }
        public DateTime LowerBound { get; set; } = new DateTime(1000, 1, 1);
        public DateTime UpperBound { get; set; } = new DateTime(8000, 1, 1);
        public Color MarkerTextColor { get; set; }
        public ResizingType ResizeType { get; set; }
        public Color ScaleMarkerColor { get; set; }
        public bool ShowWeekNumbers { get; set; }
        public Color SpanTextColor { get; set; }
        public DayOfWeek StartOfWeek { get; set; } = DayOfWeek.Monday;
        public DateTime StartTime { get => g.DateScaler.StartTime; set => g.DateScaler.StartTime = value; }
        public DateTime StopTime { get => g.DateScaler.StopTime; set => g.DateScaler.StopTime = value; }
        public bool UseDayNumbersNotWeeks { get; set; }
    }

    public class GridStructure
    {
        private readonly Grid grid;
        internal GridStructure(Grid grid) { this.grid = grid; }
        public GridNodes RootNodes => grid.RootNodes;
        public GridColumns Columns => grid.Columns;
        public ArrayList SelectedCells { get; } = new ArrayList();
        public Cell FocusedCell { get; set; }
        public GridNode TopNode => VisibleNodes.Count > 0 ? VisibleNodes[0] : null;

        /// <summary>The nodes shown, top to bottom: root nodes and the sub nodes of expanded nodes.</summary>
        public List<GridNode> VisibleNodes
        {
            get
            {
                var l = new List<GridNode>();
                void Add(GridNodes ns) { foreach (GridNode n in ns) { l.Add(n); if (n.Expanded) Add(n.SubNodes); } }
                Add(grid.RootNodes);
                return l;
            }
        }

        public void ClearSelections()
        {
            foreach (Cell c in SelectedCells.ToArray()) c.Selected = false;
            SelectedCells.Clear();
        }

        public GridNode NextNode(GridNode n) { var v = VisibleNodes; int i = v.IndexOf(n); return i >= 0 && i + 1 < v.Count ? v[i + 1] : null; }
        public GridNode PreviousNode(GridNode n) { var v = VisibleNodes; int i = v.IndexOf(n); return i > 0 ? v[i - 1] : null; }
        public void ExpandAll() { void E(GridNodes ns) { foreach (GridNode n in ns) { n.Expanded = true; E(n.SubNodes); } } E(grid.RootNodes); grid.Invalidate(); }
        public void CollapseAll() { void C(GridNodes ns) { foreach (GridNode n in ns) { n.Expanded = false; C(n.SubNodes); } } C(grid.RootNodes); grid.Invalidate(); }
        /// <summary>subNoduri false expands (collapses) only the root nodes; their sub nodes keep their state.</summary>
        public void ExpandAll(bool subNoduri) { if (subNoduri) ExpandAll(); else { foreach (GridNode n in grid.RootNodes) n.Expanded = true; grid.Invalidate(); } }
        public void CollapseAll(bool subNoduri) { if (subNoduri) CollapseAll(); else { foreach (GridNode n in grid.RootNodes) n.Expanded = false; grid.Invalidate(); } }

        public Cell CellFromXY(int x, int y)
        {
            var n = grid.NodeAtY(y);
            if (n == null) return null;
            int left = 0;
            for (int i = 0; i < grid.Columns.Count; i++)
            {
                if (grid.Columns[i].Hide) continue;
                if (x >= left && x < left + grid.Columns[i].Width) return n.GetCell(i);
                left += grid.Columns[i].Width;
            }
            return null;
        }
    }

    /// <summary>The grid part: one row per visible node, tree columns indented by level.</summary>
    public class Grid : Control
    {
        internal readonly Gantt Gantt;
        internal Grid(Gantt g)
        {
            Gantt = g;
            RootNodes = new GridNodes(g, null);
            Columns.Changed += (s, e) => Invalidate();
            GridStructure = new GridStructure(this);
            DoubleBuffered = true;
        }
        public GridNodes RootNodes { get; }
        public GridColumns Columns { get; } = new GridColumns();
        public CellLayouts CellLayouts { get; } = new CellLayouts();
        public GridStructure GridStructure { get; }
        public Cell FocusedCell { get => GridStructure.FocusedCell; set => GridStructure.FocusedCell = value; }
        public bool HasHeader { get; set; } = true;
        public bool AllowRowResize { get; set; }
        public event BeforeEditEvent OnBeforeEditCell;
        public event AfterEditEvent OnAfterEditCell;
        internal const int RowHeight = 19;
        internal int HeaderHeight => Gantt.DateScalerHeight; // rows line up with the bars under the date scaler

        public void MakeSureVisible(GridNode node) { node?.MakeSureVisible(); }

        private int ColumnLeft(GridColumn col)
        {
            int left = 0;
            foreach (GridColumn c in Columns) { if (c == col) break; if (!c.Hide) left += c.Width; }
            return left;
        }

        internal GridNode NodeAtY(int y)
        {
            int i = (y - HeaderHeight) / RowHeight;
            var v = GridStructure.VisibleNodes;
            return y >= HeaderHeight && i >= 0 && i < v.Count ? v[i] : null;
        }

        /// <summary>Edits a cell's value as the user would: before-edit, the new value, after-edit.</summary>
        public bool EditCell(Cell cell, object value)
        {
            var b = new BeforeEditEventArgs { Cell = cell };
            OnBeforeEditCell?.Invoke(this, b);
            if (b.Cancel || (cell.Column != null && cell.Column.ReadOnly)) return false;
            cell.Content.Value = value;
            OnAfterEditCell?.Invoke(this, new AfterEditEventArgs { Cell = cell });
            Invalidate();
            return true;
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Gantt.DrawGrid(e.Graphics, ClientRectangle);
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            var c = GridStructure.CellFromXY(e.X, e.Y);
            if (c != null)
            {
                if (c.Column != null && c.Column.Tree && c.Node.SubNodes.Count > 0 && e.X - ColumnLeft(c.Column) < 12 * (c.Node.SubLevel + 1))
                    c.Node.Expanded = !c.Node.Expanded;
                if ((ModifierKeys & Keys.Control) == 0) GridStructure.ClearSelections();
                c.Selected = true;
                GridStructure.FocusedCell = c;
                Gantt.Invalidate(true);
            }
            Gantt.RaiseGridMouseDown(e);
        }

        protected override void OnClick(EventArgs e) { base.OnClick(e); Gantt.RaiseGridClick(e); }
        protected override void OnDoubleClick(EventArgs e) { base.OnDoubleClick(e); Gantt.RaiseGridDoubleClick(e); }
        protected override void OnKeyDown(KeyEventArgs e) { base.OnKeyDown(e); Gantt.RaiseGridKeyDown(e); }
    }

    /// <summary>The time scale: maps the span StartTime..StopTime onto its width.</summary>
    public class DateScaler : Control
    {
        public enum TimeResolution
        {
            Unknown = -1, Milliseconds, Slice, TSHour, Hour, Hours, Hour6, Day, Days, Zile, Week, Weeks, SevenDays,
            Month, Months, Luni, Quart, Quarter, QuatersOfYears, Trimestru, Trimestre, SemiYears, Semestre,
            Year, Years, FlexYears, Century
        }

        private DateTime start = DateTime.Today, stop = DateTime.Today.AddDays(10);
        internal Gantt Gantt;
        public DateScaler() { DoubleBuffered = true; }
        public DateScaler(IContainer container) : this() { container?.Add(this); }
        public event BeforeScaleOrSpanChange OnBeforeScaleOrSpanChange;
        internal event EventHandler ScaleChanged;
        // Settings the designer writes; kept as given.
        public bool Boxes { get; set; }
        public bool BoxesOnDaysRulerOnTime { get; set; }
        public bool DrawBoxDivider { get; set; }
        public Color FishEyeColor { get; set; }
        public bool FishEyeenabled { get; set; }
        public FishEyeMagnification FishEyeMagnification { get; set; }
        public bool FlipView { get; set; }
        public DateTime LowerBound { get; set; } = new DateTime(1000, 1, 1);
        public DateTime UpperBound { get; set; } = new DateTime(8000, 1, 1);
        public Color MarkerTextColor { get; set; }
        public Font MarkerTextFont { get; set; }
        public TimeSpan MinSpan { get; set; }
        public int PixelsForModeSwitch { get; set; }
        public int PixelsForModeSwitch_NarrowDays { get; set; }
        public int PixelsFromBottomLowerLine { get; set; }
        public int PixelsFromBottomUpperLine { get; set; }
        public int PixelsFromLineAboveToScalerText { get; set; }
        public string PrefixQuarter { get; set; } = "Q";
        public string PrefixWeek { get; set; } = "W";
        public bool ReScaleWithControl { get; set; }
        public ResizingType ResizeType { get; set; }
        public Color ScaleMarkerColor { get; set; }
        public bool ShowWeekNumbers { get; set; }
        public Color SpanTextColor { get; set; }
        public Font SpanTextFont { get; set; }
        public DayOfWeek StartOfWeek { get; set; } = DayOfWeek.Monday;
        public bool TextCentredInIntervallLessThanDay { get; set; }
        public bool UseDayNumbersNotWeeks { get; set; }
        public bool UseScheduleTimeLayoutForSmallIntervals { get; set; }
        public bool UseScheduleTimeLayoutForSmallIntervals24HourNotAmPm { get; set; }
        public bool UseScheduleTimeLayoutForSmallIntveralls { get; set; }
        public bool UseScheduleTimeLayoutForSmallIntveralls24HourNotAmPm { get; set; }
        public NonLinearTime.TimeResolution ZoomIntoResolution { get; set; }

        public bool ScrollButtonsVisible { get; set; }
        private DateTimeFormatInfo dtfi = CultureInfo.CurrentCulture.DateTimeFormat;
        public DateTimeFormatInfo CultureInfoDateTimeFormat { get => dtfi; set => dtfi = value ?? CultureInfo.CurrentCulture.DateTimeFormat; }
        public DateTime StartTime { get => start; set => TimeSpanSet(value, stop); }
        public DateTime StopTime { get => stop; set => TimeSpanSet(start, value); }

        /// <summary>Pixels per day of the current span.</summary>
        public double BackgroundScaleFactor => Math.Max(1, Width) / Math.Max(1e-9, (stop - start).TotalDays);

        public NonLinearTime.TimeResolution Resolution
        {
            get
            {
                double days = (stop - start).TotalDays;
                if (days <= 3) return NonLinearTime.TimeResolution.Hour;
                if (days <= 62) return NonLinearTime.TimeResolution.Day;
                if (days <= 730) return NonLinearTime.TimeResolution.Month;
                if (days <= 2200) return NonLinearTime.TimeResolution.Quarter;
                return NonLinearTime.TimeResolution.Year;
            }
        }

        public void TimeSpanSet(DateTime newStart, DateTime newStop)
        {
            if (newStop <= newStart) return;
            var a = new BeforeScaleOrSpanChangeArgs { NewStartTime = newStart, NewStopTime = newStop };
            OnBeforeScaleOrSpanChange?.Invoke(this, a);
            if (a.Cancel) return;
            start = a.NewStartTime; stop = a.NewStopTime;
            ScaleChanged?.Invoke(this, EventArgs.Empty);
            Invalidate();
            Gantt?.Invalidate(true);
        }

        public double TimeToPixel_double(DateTime t) => (t - start).TotalDays * BackgroundScaleFactor;
        public int TimeToPixel(DateTime t) => (int)Math.Round(Math.Max(-1e6, Math.Min(1e6, TimeToPixel_double(t))));
        public DateTime PixelToTime(int x) => start.AddDays(x / BackgroundScaleFactor);

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var g = e.Graphics;
            var res = Resolution;
            DateTime t = start.Date;
            int guard = 0;
            while (t < stop && guard++ < 400)
            {
                int x = TimeToPixel(t);
                g.DrawLine(Pens.Gray, x, Height / 2, x, Height);
                var a = new DateScalerDrawStringEventArgs { G = g, Resolution = res, Time = t, Text = t.ToString("d", CultureInfoDateTimeFormat) };
                Gantt?.RaiseDateScalerDrawString(this, a);
                g.DrawString(a.Text, Font, Brushes.Black, x + 2, Height / 2);
                t = res == NonLinearTime.TimeResolution.Hour ? t.AddHours(6) : res == NonLinearTime.TimeResolution.Day ? t.AddDays(1)
                    : res == NonLinearTime.TimeResolution.Month ? t.AddMonths(1) : res == NonLinearTime.TimeResolution.Quarter ? t.AddMonths(3) : t.AddYears(1);
                if (res >= NonLinearTime.TimeResolution.Month) t = new DateTime(t.Year, t.Month, 1);
            }
            g.DrawString(start.ToString("D", CultureInfoDateTimeFormat) + " - " + stop.ToString("D", CultureInfoDateTimeFormat), Font, Brushes.Black, 2, 2);
        }

        protected override void OnMouseUp(MouseEventArgs e) { base.OnMouseUp(e); Gantt?.RaiseDateScalerMouseUp(e); }
    }

    /// <summary>The area that shows the time items.</summary>
    public class TimeItemArea : Control
    {
        private readonly Gantt g;
        internal TimeItemArea(Gantt g) { this.g = g; DoubleBuffered = true; }
        public int CalcTop => 0;
        public int CalcBottom => Height;
        protected override void OnPaint(PaintEventArgs e) { base.OnPaint(e); g.DrawTimeItems(e.Graphics, ClientRectangle, 0, true); }
        protected override void OnMouseDown(MouseEventArgs e) { base.OnMouseDown(e); g.AreaMouseDown(e); }
        protected override void OnMouseMove(MouseEventArgs e) { base.OnMouseMove(e); g.AreaMouseMove(e); }
        protected override void OnMouseUp(MouseEventArgs e) { base.OnMouseUp(e); g.AreaMouseUp(e); }
        protected override void OnDoubleClick(EventArgs e) { base.OnDoubleClick(e); g.RaiseAreaDoubleClick(e); }
    }

    public class Gantt : UserControl
    {
        private readonly Panel right = new Panel { Dock = DockStyle.Fill };
        private TimeItem focused, dragging;
        private DateTime dragStartTime; private int dragX;

        public Gantt()
        {
            Grid = new Grid(this) { Dock = DockStyle.Left, Width = 250 };
            DateScaler = new DateScaler { Gantt = this, Dock = DockStyle.Top, Height = 50 };
            DateScaler.ScaleChanged += (s, e) => OnDateScalerScaleChangeEvent?.Invoke(this, EventArgs.Empty);
            DateScaler.ScaleChanged += (s, e) => OnScaleChangeEvent?.Invoke(this, EventArgs.Empty);
            TimeItemArea = new TimeItemArea(this) { Dock = DockStyle.Fill };
            Splitter = new Splitter { Dock = DockStyle.Left, Width = 3 };
            TimeItemLinks = new TimeItemLinks(this);
            GridProperties = new GridProperties(this);
            DateScalerProperties = new DateScalerProperties(this);
            right.Controls.Add(TimeItemArea);
            right.Controls.Add(DateScaler);
            Controls.Add(right);
            Controls.Add(Splitter);
            Controls.Add(Grid);
        }
        public Gantt(IContainer container) : this() { container?.Add(this); }

        public Grid Grid { get; }
        public DateScaler DateScaler { get; }
        public TimeItemArea TimeItemArea { get; }
        public Splitter Splitter { get; }
        public GridProperties GridProperties { get; }
        public DateScalerProperties DateScalerProperties { get; }
        public TimeItemLayouts TimeItemLayouts { get; } = new TimeItemLayouts();
        public TimeItemTextLayouts TimeItemTextLayouts { get; } = new TimeItemTextLayouts();
        public TimeItemLinks TimeItemLinks { get; }
        /// <summary>The calendars whose blocked time the chart knows.</summary>
        public List<Calendar> Calendars { get; } = new List<Calendar>();
        public int GridWidth { get => Grid.Width; set => Grid.Width = value; }
        public int DateScalerHeight { get => DateScaler.Height; set => DateScaler.Height = value; }
        public bool AutoScrollGridEnable { get; set; }
        public bool AutoScrollTimeEnable { get; set; }
        public bool CollisionDetectionSyncron { get; set; }
        public bool TurnOffAllCollisionDetect { get; set; }
        public ContextMenuStrip ContextMenuStripTimeItemArea { get => TimeItemArea.ContextMenuStrip; set => TimeItemArea.ContextMenuStrip = value; }
        public bool DrawPyjamas { get; set; }
        public Color PyjamasColor { get; set; }
        public Color PyjamasGradientColor { get; set; }
        public ImageList ImageList { get; set; }
        public bool ScheduleMode { get; set; }
        public bool TimeMoveMarkerDate { get; set; }
        public bool TimeMoveMarkerRow { get; set; }
        public bool TodayLine { get; set; }
        public Color TodayLineColor { get; set; } = Color.Red;
        public bool VerticalLines { get; set; }
        public Color VerticalLinesColor { get; set; }
        public bool VerticalDayStripes { get; set; }
        public Color VerticalDayStripesColor { get; set; }
        public bool[] VerticalDayStripes_Days { get; set; } = new bool[7];
        public NonLinearTime.TimeResolution VerticalDayStripesLowestResolution { get; set; }
        public NonLinearTime.TimeResolution VerticalDayStripesHighestResolution { get; set; }

        /// <summary>Takes the key pair; this stand-in has no runtime licence to check.</summary>
        public void RegisterRuntimeKey(string key, string id) { }

        public TimeItem FocusedTimeItem
        {
            get => focused;
            set
            {
                if (focused == value) return;
                if (focused != null) focused.Selected = false;
                focused = value;
                if (focused != null) focused.Selected = true;
                Invalidate(true);
            }
        }

        public static GanttRow GanttRowFromGridNode(GridNode node) => node?.GanttRow;

        public TimeItem[] GetSelectedTimeItems() { var l = new List<TimeItem>(); foreach (var t in AllTimeItems()) if (t.Selected) l.Add(t); return l.ToArray(); }

        internal IEnumerable<TimeItem> AllTimeItems()
        {
            var stack = new Stack<GridNodes>();
            stack.Push(Grid.RootNodes);
            while (stack.Count > 0)
                foreach (GridNode n in stack.Pop())
                {
                    foreach (Layer l in n.GanttRow.Layers) foreach (TimeItem t in l) yield return t;
                    stack.Push(n.SubNodes);
                }
        }

        // ---- events ----
        public event TimeItemEvent OnTimeItem_AfterMove, OnTimeItem_BeforeMove, OnTimeItem_LinkCreate, OnTimeItem_Move,
            OnTimeItem_SelectionChanged, OnTimeItem_StartValueResize, OnTimeItem_StopValueResize, OnTimeItem_UserDraw,
            OnTimeItem_LengthChange, OnTimeItem_StartChange, OnTimeItem_StopChange, OnTimeItem_StartMovedIntoBlockedTime;
        public event EachListItemWhenDataBound OnEachListItemWhenDataBound_GridNode, OnEachListItemWhenDataBound_TimeItem, OnEachListItemWhenDataBound_TimeItemLink;
        public event CellSelectChangedEvent OnGridCellSelectChanged;
        public event CustomCellEvent OnGridCustomCellEndEdit;
        public event OffscreenDrawEvent OnTimeItemAreaPaintBackground, OnTimeItemAreaScalerPaintBackground;
        public event DateScalerDrawStringEvent OnDateScalerDrawString;
        public event EventHandler OnGridClick, OnGridDoubleClick, OnTimeItemAreaDoubleClick, OnDateScalerScaleChangeEvent, OnScaleChangeEvent;
        public event MouseEventHandler OnGridMouseDown, OnTimeItemAreaMouseDown, OnTimeItemAreaMouseMove, OnTimeItemAreaMouseUp, OnDateScalerMouseUp;
        public event KeyEventHandler OnGridKeyDown;

        internal void RaiseEachListItemWhenDataBound_GridNode(GridNode n, object li) => OnEachListItemWhenDataBound_GridNode?.Invoke(this, new EachListItemWhenDataBoundArgs { GTPObject = n, CurrencyManagerListItem = li });
        internal void RaiseEachListItemWhenDataBound_TimeItem(TimeItem t, object li) => OnEachListItemWhenDataBound_TimeItem?.Invoke(this, new EachListItemWhenDataBoundArgs { GTPObject = t, TimeItem = t, CurrencyManagerListItem = li });
        internal void RaiseEachListItemWhenDataBound_TimeItemLink(TimeItemLink l, object li) => OnEachListItemWhenDataBound_TimeItemLink?.Invoke(this, new EachListItemWhenDataBoundArgs { GTPObject = l, CurrencyManagerListItem = li });
        internal void RaiseGridMouseDown(MouseEventArgs e) => OnGridMouseDown?.Invoke(Grid, e);
        internal void RaiseGridClick(EventArgs e) => OnGridClick?.Invoke(Grid, e);
        internal void RaiseGridDoubleClick(EventArgs e) => OnGridDoubleClick?.Invoke(Grid, e);
        internal void RaiseGridKeyDown(KeyEventArgs e) => OnGridKeyDown?.Invoke(Grid, e);
        internal void RaiseAreaDoubleClick(EventArgs e) => OnTimeItemAreaDoubleClick?.Invoke(TimeItemArea, e);
        internal void RaiseDateScalerMouseUp(MouseEventArgs e) => OnDateScalerMouseUp?.Invoke(DateScaler, e);
        internal void RaiseDateScalerDrawString(DateScaler d, DateScalerDrawStringEventArgs e) => OnDateScalerDrawString?.Invoke(d, e);
        internal void RaiseCustomCellEndEdit(CustomCellEventArgs e) => OnGridCustomCellEndEdit?.Invoke(Grid, e);

        internal void CellSelectionChanged(Cell c)
        {
            var sel = Grid.GridStructure.SelectedCells;
            if (c.Selected) { if (!sel.Contains(c)) sel.Add(c); } else sel.Remove(c);
            OnGridCellSelectChanged?.Invoke(c, new CellSelectChangedEventArgs { Selected = c.Selected });
        }

        /// <summary>Turns link-create mode on or off: in it, a click on one bar then on another raises OnTimeItem_LinkCreate.</summary>
        public void EnterLinkCreateMode(bool on = true) { linkMode = on; linkStart = null; }
        private bool linkMode; private TimeItem linkStart;

        /// <summary>Links two time items as the user does in link-create mode: the form's LinkCreate handler decides.</summary>
        public bool CreateLink(TimeItem start, TimeItem target)
        {
            var e = new TimeItemEventArgs { TimeItem = start, LinkTargetTimeItem = target };
            OnTimeItem_LinkCreate?.Invoke(this, e);
            return e.Allow;
        }

        /// <summary>Moves a time item by diff as a drag does: BeforeMove (may cancel), the move, Move, AfterMove.</summary>
        public bool MoveTimeItem(TimeItem t, TimeSpan diff)
        {
            var e = new TimeItemEventArgs { TimeItem = t, Diff = diff };
            OnTimeItem_BeforeMove?.Invoke(this, e);
            if (e.Cancel || !e.Allow || !t.TimeItemLayout.AllowMove) return false;
            t.Start = t.Start + diff; t.Stop = t.Stop + diff;
            OnTimeItem_Move?.Invoke(this, e);
            OnTimeItem_AfterMove?.Invoke(this, e);
            Invalidate(true);
            return true;
        }

        /// <summary>Sets a new stop (east edge) or start (west edge) as a resize drag does.</summary>
        public void ResizeTimeItem(TimeItem t, DateTime newValue, bool stopSide)
        {
            var e = new TimeItemEventArgs { TimeItem = t, Diff = newValue - (stopSide ? t.Stop : t.Start) };
            if (stopSide) { t.Stop = newValue; OnTimeItem_StopValueResize?.Invoke(this, e); OnTimeItem_StopChange?.Invoke(this, e); }
            else { t.Start = newValue; OnTimeItem_StartValueResize?.Invoke(this, e); OnTimeItem_StartChange?.Invoke(this, e); }
            OnTimeItem_LengthChange?.Invoke(this, e);
            Invalidate(true);
        }

        public TimeItem TimeItemFromPoint(int x, int y)
        {
            foreach (var t in AllTimeItems()) if (t.DrawRect.Contains(x, y)) return t;
            return null;
        }

        internal void AreaMouseDown(MouseEventArgs e)
        {
            var t = TimeItemFromPoint(e.X, e.Y);
            if (linkMode && t != null)
            {
                if (linkStart == null) linkStart = t;
                else { CreateLink(linkStart, t); linkStart = null; linkMode = false; }
            }
            else if (t != focused)
            {
                FocusedTimeItem = t;
                OnTimeItem_SelectionChanged?.Invoke(this, new TimeItemEventArgs { TimeItem = t });
            }
            if (t != null && e.Button == MouseButtons.Left && !linkMode) { dragging = t; dragX = e.X; dragStartTime = t.Start; }
            OnTimeItemAreaMouseDown?.Invoke(TimeItemArea, e);
        }

        internal void AreaMouseMove(MouseEventArgs e) => OnTimeItemAreaMouseMove?.Invoke(TimeItemArea, e);

        internal void AreaMouseUp(MouseEventArgs e)
        {
            if (dragging != null && e.X != dragX)
            {
                var diff = TimeSpan.FromDays(Math.Round((e.X - dragX) / DateScaler.BackgroundScaleFactor));
                if (diff != TimeSpan.Zero) MoveTimeItem(dragging, diff);
            }
            dragging = null;
            OnTimeItemAreaMouseUp?.Invoke(TimeItemArea, e);
        }

        // ---- drawing ----
        internal void DrawGrid(Graphics g, Rectangle r)
        {
            int y = Grid.HeaderHeight;
            if (Grid.HasHeader)
            {
                int x = 0;
                g.FillRectangle(SystemBrushes.Control, 0, 0, r.Width, Grid.HeaderHeight);
                foreach (GridColumn c in Grid.Columns)
                {
                    if (c.Hide) continue;
                    g.DrawString(c.Title, Font, Brushes.Black, new RectangleF(x + 2, 3, c.Width - 4, Grid.RowHeight - 4));
                    g.DrawLine(Pens.Gray, x + c.Width - 1, 0, x + c.Width - 1, Grid.HeaderHeight);
                    x += c.Width;
                }
            }
            foreach (var n in Grid.GridStructure.VisibleNodes)
            {
                int x = 0;
                for (int i = 0; i < Grid.Columns.Count; i++)
                {
                    var col = Grid.Columns[i];
                    if (col.Hide) continue;
                    var cell = n.GetCell(i);
                    var lay = cell.Layout;
                    if (cell.Selected) g.FillRectangle(SystemBrushes.Highlight, x, y, col.Width, Grid.RowHeight);
                    int indent = col.Tree ? 12 * n.SubLevel + 12 : 2;
                    if (col.Tree && n.SubNodes.Count > 0) g.DrawString(n.Expanded ? "-" : "+", Font, Brushes.Black, x + indent - 12, y + 3);
                    using (var b = new SolidBrush(cell.Selected ? SystemColors.HighlightText : (lay?.FontColor ?? Color.Black)))
                        g.DrawString(Convert.ToString(cell.Content.Value), lay?.Font ?? Font, b, new RectangleF(x + indent, y + 3, Math.Max(1, col.Width - indent), Grid.RowHeight - 4));
                    x += col.Width;
                }
                g.DrawLine(Pens.LightGray, 0, y + Grid.RowHeight - 1, x, y + Grid.RowHeight - 1);
                y += Grid.RowHeight;
            }
        }

        internal void DrawTimeItems(Graphics g, Rectangle r, int top, bool raiseEvents)
        {
            if (raiseEvents) OnTimeItemAreaPaintBackground?.Invoke(new OffscreenDraw { Control = TimeItemArea }, new OffscreenDrawArgs { G = g, Rect = r });
            int y = top + (Grid.HasHeader ? 0 : 0);
            if (TodayLine) { int tx = DateScaler.TimeToPixel(DateTime.Today); using (var p = new Pen(TodayLineColor)) g.DrawLine(p, tx, r.Top, tx, r.Bottom); }
            foreach (var n in Grid.GridStructure.VisibleNodes)
            {
                foreach (Layer l in n.GanttRow.Layers)
                    foreach (TimeItem t in l)
                    {
                        var lay = t.TimeItemLayout ?? new TimeItemLayout();
                        int x1 = DateScaler.TimeToPixel(t.Start), x2 = DateScaler.TimeToPixel(t.Stop);
                        var rect = new Rectangle(x1, y + lay.TopInset % Grid.RowHeight, Math.Max(2, x2 - x1), Math.Max(3, Grid.RowHeight - (lay.TopInset + lay.BottomInset) % Grid.RowHeight));
                        t.DrawRect = rect;
                        using (var b = new SolidBrush(t.Color.IsEmpty ? lay.Color : t.Color)) g.FillRectangle(b, rect);
                        g.DrawRectangle(t.Selected ? Pens.Red : Pens.Black, rect);
                        if (raiseEvents && lay.ExtraAddOnDraw) OnTimeItem_UserDraw?.Invoke(this, new TimeItemEventArgs { TimeItem = t, G = g, Rect = rect });
                    }
                y += Grid.RowHeight;
            }
            foreach (TimeItemLink k in TimeItemLinks)
            {
                if (k.Start == null || k.Target == null) continue;
                var a = k.Start.DrawRect; var b = k.Target.DrawRect;
                using (var p = new Pen(k.Color, k.Width))
                {
                    g.DrawLine(p, a.Right, a.Top + a.Height / 2, a.Right + 5, a.Top + a.Height / 2);
                    g.DrawLine(p, a.Right + 5, a.Top + a.Height / 2, a.Right + 5, b.Top + b.Height / 2);
                    g.DrawLine(p, a.Right + 5, b.Top + b.Height / 2, b.Left, b.Top + b.Height / 2);
                }
            }
        }

        // ---- printing: the grid at the left, the scale above, the bars below ----
        private int printNode;
        public void PrintInit(object settings) { printNode = 0; }
        public void PrintEnd() { printNode = 0; }

        /// <summary>Draws one page into rect; moreData tells whether rows remain for another page.</summary>
        public void PrintPage(Graphics g, Rectangle rect, int gridWidth, int scalerHeight, bool skipHeader, ref bool moreData, ref int scalerVertex)
        {
            var state = g.Save();
            g.TranslateTransform(rect.Left, rect.Top);
            g.DrawString(DateScaler.StartTime.ToString("d") + " - " + DateScaler.StopTime.ToString("d"), Font, Brushes.Black, gridWidth, 2);
            var visible = Grid.GridStructure.VisibleNodes;
            int rows = Math.Max(1, (rect.Height - scalerHeight) / Grid.RowHeight);
            int y = scalerHeight;
            int end = Math.Min(visible.Count, printNode + rows);
            for (int i = printNode; i < end; i++)
            {
                var n = visible[i];
                g.DrawString(n.CellValueAsString(Math.Min(1, Math.Max(0, Grid.Columns.Count - 1))), Font, Brushes.Black, new RectangleF(12 * n.SubLevel, y + 3, gridWidth, Grid.RowHeight));
                double scale = (rect.Width - gridWidth) / Math.Max(1e-9, (DateScaler.StopTime - DateScaler.StartTime).TotalDays);
                foreach (Layer l in n.GanttRow.Layers)
                    foreach (TimeItem t in l)
                    {
                        float x1 = gridWidth + (float)((t.Start - DateScaler.StartTime).TotalDays * scale);
                        float x2 = gridWidth + (float)((t.Stop - DateScaler.StartTime).TotalDays * scale);
                        g.FillRectangle(Brushes.SteelBlue, x1, y + 3, Math.Max(2, x2 - x1), Grid.RowHeight - 6);
                    }
                y += Grid.RowHeight;
            }
            printNode = end;
            moreData = printNode < visible.Count;
            scalerVertex = scalerHeight;
            g.Restore(state);
        }
    }
}
