// Stand-in for the PlexityHide GTP Gantt control: the data model (grid nodes, cells, columns,
// layouts, time items, layers, links, calendar) with only the members the parts call.
// Nodes, time items and links are built from the data sources the code binds, one per list item;
// each one built raises the Gantt's OnEachListItemWhenDataBound_* event so the form can set it up.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace PlexityHide.GTP
{
    /// <summary>
    /// Builds a Gantt data model from bound lists: each binding reads its list through a WinForms
    /// CurrencyManager, makes one grid node, time item or link per item, and raises the Gantt's
    /// per-item event on each. Column definitions, layer field names, layout names and link key
    /// names are read at bind time, so set them before the data source. Grid nodes rebuild when
    /// their list reports an item added, an item deleted or a reset. Links are matched to time
    /// items by identity, both when the links are bound and after each layer binds. Setting a time
    /// item's start or stop writes it back to its list item. The calendar counts blocked time one
    /// day at a time, using the largest amount hidden by any single entry on that day.
    /// </summary>
    public enum CellType { Text, Date, CheckBox, Custom }
    public enum TimeItemStyle { Block, Milestone, Collection, ShowTextInRight }
    public enum BrushKind { Solid, Hatched, Gradient }
    public enum ConflictAreaDrawStyle { None, Hatched, Solid }
    public enum ResizingType { Linear, Exponential }
    public enum FishEyeMagnification { Normal, Large }
    public enum TimeItemLinkStyle { Style0, Style1, Style2, Style3 }
    public enum TimeItemLinkDrawStyle { StepLine, BlockEnds, Straight }

    /// <summary>Time units; the first block are the control's, the Romanian names are the ones the forms test.</summary>
    public class NonLinearTime
    {
        public enum TimeResolution
        {
            Unknown = -1, Milliseconds, Slice, TSHour, Hour, Hours, Hour6, Day, Days, Zile, Week, Weeks, SevenDays,
            Month, Months, Luni, Quart, Quarter, QuatersOfYears, Trimestru, Trimestre, SemiYears, Semestre,
            Year, Years, FlexYears, Century
        }
    }

    public class LineOption
    {
        public Color Color { get; set; } = Color.LightGray;
        public bool Use { get; set; }
        public int Width { get; set; } = 1;
    }

    public class CellLayout
    {
        public string Name { get; set; } = "";
        public Color BackgroundColor { get; set; } = Color.White;
        public bool BackgroundUse { get; set; }
        public Color DeSelectedColor { get; set; }
        public bool EndEllipsis { get; set; }
        public Font Font { get; set; } = Control.DefaultFont;
        public Color FontColor { get; set; } = SystemColors.ControlText;
        public Color FontColorSelected { get; set; } = SystemColors.HighlightText;
        public Color HeaderBackgroundColor { get; set; } = SystemColors.Control;
        public Color HeaderBackgroundGradiantColor { get; set; }
        public StringAlignment HorzAlign { get; set; }
        public StringAlignment VertAlign { get; set; }
        public int ImageIndex_Select { get; set; } = -1;
        public int ImageIndex_UnSelect { get; set; } = -1;
        public LineOption LineBottom { get; set; } = new LineOption();
        public LineOption LineLeft { get; set; } = new LineOption();
        public LineOption LineRight { get; set; } = new LineOption();
        public LineOption LineTop { get; set; } = new LineOption();
        public int MinHeight { get; set; } = 19;
        public Rectangle Padding { get; set; }
        public Color SelectedColor { get; set; } = SystemColors.Highlight;
        public Rectangle Spacing { get; set; }
    }

    public class CellLayouts : List<CellLayout>
    {
        public CellLayout GetFromName(string name)
        {
            foreach (CellLayout l in this) if (string.Equals(l.Name, name, StringComparison.OrdinalIgnoreCase)) return l;
            return null;
        }
    }

    public class GridColumn
    {
        internal GridColumns owner;
        public bool AllowMove { get; set; } = true;
        public bool AllowResize { get; set; } = true;
        public bool ColumnDerivedFromDS { get; set; }
        public int CurrentSortState { get; set; }
        public string DataSourceColumn { get; set; } = "";
        public Type DataSourceColumnType { get; set; }
        public bool Hide { get; set; }
        public string LayoutName { get; set; } = "";
        public bool ReadOnly { get; set; }
        public bool SortEnable { get; set; }
        public string Title { get; set; } = "";
        public bool Tree { get; set; }
        public CellType Type { get; set; }
        public int Width { get; set; } = 100;
        public bool WrapHeaderText { get; set; }
        public int Index => owner == null ? -1 : owner.IndexOf(this);
        /// <summary>The header cell of the column.</summary>
        public Cell ColumnCell { get; }
        public GridColumn() { ColumnCell = new Cell(null, this); }
    }

    public class GridColumns : IEnumerable
    {
        private readonly List<GridColumn> list = new List<GridColumn>();
        internal event EventHandler Changed;
        public int Count => list.Count;
        public GridColumn this[int index] => list[index];
        public GridColumn this[string title] => list.Find(c => string.Equals(c.Title, title, StringComparison.OrdinalIgnoreCase) || string.Equals(c.DataSourceColumn, title, StringComparison.OrdinalIgnoreCase));
        public int IndexOf(GridColumn c) => list.IndexOf(c);
        public GridColumn Add(GridColumn c) { c.owner = this; list.Add(c); Changed?.Invoke(this, EventArgs.Empty); return c; }
        public GridColumn AddNew() => Add(new GridColumn());
        public void Remove(GridColumn c) { list.Remove(c); Changed?.Invoke(this, EventArgs.Empty); }
        public void Clear() { list.Clear(); Changed?.Invoke(this, EventArgs.Empty); }
        public IEnumerator GetEnumerator() => list.GetEnumerator();
    }

    public class CellContent
    {
        public object Value { get; set; } = "";
        public override string ToString() => Convert.ToString(Value);
    }

    public class Cell
    {
        private readonly GridColumn column;
        internal Cell(GridNode node, GridColumn column) { Node = node; this.column = column; }
        public GridNode Node { get; }
        public GridNode GridNode => Node;
        public GridColumn Column => column;
        public CellContent Content { get; } = new CellContent();
        public CellLayout Layout { get; set; }
        private bool selected;
        public bool Selected
        {
            get => selected;
            set
            {
                if (selected == value) return;
                selected = value;
                Node?.Gantt?.CellSelectionChanged(this);
            }
        }
        public void MakeSureVisible() { Node?.MakeSureVisible(); }
    }

    /// <summary>Connects a collection of nodes with the list it was bound to.</summary>
    public class NodeDataConnect
    {
        public CurrencyManager CurrencyManager { get; internal set; }
        public object DataSource { get; internal set; }
    }

    public class GridNodes : IEnumerable
    {
        internal readonly List<GridNode> list = new List<GridNode>();
        internal readonly Gantt gantt;
        internal readonly GridNode parent;
        internal GridNodes(Gantt gantt, GridNode parent) { this.gantt = gantt; this.parent = parent; }
        public NodeDataConnect NodeDataConnect { get; } = new NodeDataConnect();
        public int Count => list.Count;
        public GridNode this[int index] => list[index];
        public GridNode ParentNode => parent;
        public GridNodes RootNodes => gantt?.Grid.RootNodes;
        public GridNode AddNode()
        {
            var n = new GridNode(gantt, this);
            list.Add(n);
            gantt?.Invalidate(true);
            return n;
        }
        public void Remove(GridNode n) { list.Remove(n); gantt?.Invalidate(true); }
        public void Clear() { list.Clear(); }
        public IEnumerator GetEnumerator() => list.GetEnumerator();

        private IBindingList watched;
        private string member;
        private void OnListChanged(object sender, ListChangedEventArgs e)
        {
            if (e.ListChangedType == ListChangedType.ItemAdded || e.ListChangedType == ListChangedType.ItemDeleted || e.ListChangedType == ListChangedType.Reset)
                Bind(NodeDataConnect.DataSource, member);
        }

        /// <summary>Builds one node for each item of the list, as the grid does when a data source is set.</summary>
        internal void Bind(object dataSource, string dataMember)
        {
            list.Clear();
            if (watched != null) watched.ListChanged -= OnListChanged;
            watched = null;
            NodeDataConnect.DataSource = dataSource;
            NodeDataConnect.CurrencyManager = null;
            if (dataSource == null) return;
            var cm = (CurrencyManager)new BindingContext()[dataSource, dataMember ?? ""];
            NodeDataConnect.CurrencyManager = cm;
            member = dataMember;
            // The nodes follow the list: rows added to or removed from it (a fill after the source is set) rebuild them.
            watched = cm.List as IBindingList;
            if (watched != null) watched.ListChanged += OnListChanged;
            var props = cm.GetItemProperties();
            for (int i = 0; i < cm.List.Count; i++)
            {
                object item = cm.List[i];
                var node = new GridNode(gantt, this) { ListItemWhenDataBound = item };
                list.Add(node);
                node.FillCells(props);
                gantt?.RaiseEachListItemWhenDataBound_GridNode(node, item);
            }
        }
    }

    public class GridNode
    {
        internal readonly Gantt Gantt;
        private readonly List<Cell> cells = new List<Cell>();
        private object subNodesDataSource;
        internal GridNode(Gantt gantt, GridNodes owner)
        {
            Gantt = gantt;
            OwningCollection = owner;
            SubNodes = new GridNodes(gantt, this);
            GanttRow = new GanttRow(this);
        }
        public GridNodes OwningCollection { get; }
        public GridNodes Nodes => OwningCollection;
        public GridNodes SubNodes { get; }
        public GridNode ParentNode => OwningCollection?.parent;
        public GanttRow GanttRow { get; }
        public object ListItemWhenDataBound { get; internal set; }
        public object UserReference { get; set; }
        public object Tag { get; set; }
        public bool Expanded { get; set; }
        public Control GridControl => Gantt?.Grid;
        public int SubLevel => ParentNode == null ? 0 : ParentNode.SubLevel + 1;
        public int Index => OwningCollection == null ? -1 : OwningCollection.list.IndexOf(this);

        public object SubNodes_DataSource
        {
            get => subNodesDataSource;
            set { subNodesDataSource = value; SubNodes.Bind(value, ""); Gantt?.Invalidate(true); }
        }

        /// <summary>Expands the node; allSubNodes expands its whole subtree too, collapseSubNodes collapses everything under it.</summary>
        public void Expand(bool allSubNodes = false, bool collapseSubNodes = false)
        {
            Expanded = true;
            foreach (GridNode n in SubNodes)
            {
                if (allSubNodes) n.Expand(true, false);
                else if (collapseSubNodes) { n.Collapse(); n.Expand(false, true); n.Expanded = false; }
            }
            Gantt?.Invalidate(true);
        }
        public void Collapse() { Expanded = false; Gantt?.Invalidate(true); }
        public void MakeSureVisible()
        {
            for (var p = ParentNode; p != null; p = p.ParentNode) p.Expanded = true;
            Gantt?.Invalidate(true);
        }

        /// <summary>The cell of the column at index; cells are made as columns are added.</summary>
        public Cell GetCell(int index)
        {
            var cols = Gantt?.Grid.Columns;
            while (cells.Count <= index)
                cells.Add(new Cell(this, cols != null && cells.Count < cols.Count ? cols[cells.Count] : null));
            return cells[index];
        }

        public string CellValueAsString(int index) => Convert.ToString(GetCell(index).Content.Value);

        public void SetCellLayoutOnAll(CellLayout layout)
        {
            int n = Math.Max(cells.Count, Gantt?.Grid.Columns.Count ?? 0);
            for (int i = 0; i < n; i++) GetCell(i).Layout = layout;
        }

        internal void FillCells(PropertyDescriptorCollection props)
        {
            var cols = Gantt?.Grid.Columns;
            if (cols == null) return;
            for (int i = 0; i < cols.Count; i++)
            {
                var pd = props?.Find(cols[i].DataSourceColumn ?? "", true);
                // A bound column takes its type from the list's column, as the grid reads it when bound.
                if (pd != null && cols[i].DataSourceColumnType == null) cols[i].DataSourceColumnType = pd.PropertyType;
                GetCell(i).Content.Value = pd == null ? "" : (pd.GetValue(ListItemWhenDataBound) ?? "");
                if (GetCell(i).Layout == null) GetCell(i).Layout = Gantt.Grid.CellLayouts.GetFromName(cols[i].LayoutName);
            }
        }
    }

    public class GanttRow
    {
        internal GanttRow(GridNode node) { GridNode = node; Layers = new Layers(this); Layers.AddLayer(); }
        public GridNode GridNode { get; }
        public Layers Layers { get; }
        public static GanttRow FromGridNode(GridNode node) => node?.GanttRow;
    }

    public class Layers : IEnumerable
    {
        private readonly List<Layer> list = new List<Layer>();
        private readonly GanttRow row;
        internal Layers(GanttRow row) { this.row = row; }
        public int Count => list.Count;
        public Layer this[int index] => list[index];
        public Layer AddLayer() { var l = new Layer(row); list.Add(l); return l; }
        public void RemoveAt(int index) { list.RemoveAt(index); row.GridNode.Gantt?.Invalidate(true); }
        public IEnumerator GetEnumerator() => list.GetEnumerator();
    }

    /// <summary>One band of a row's time items, bound to a list whose items give start and stop.</summary>
    public class Layer : IEnumerable
    {
        private readonly List<TimeItem> items = new List<TimeItem>();
        private object dataSource;
        internal Layer(GanttRow row) { GanttRow = row; }
        public GanttRow GanttRow { get; }
        public string NameInDS_Start { get; set; } = "Start";
        public string NameInDS_Stop { get; set; } = "Stop";
        public string NameInDS_Identity { get; set; } = "";
        public string TimeItemLayout { get; set; } = "";
        public int Count => items.Count;
        public TimeItem this[int index] => items[index];
        public List<TimeItem> TimeItems => items;
        public TimeItem AddNewTimeItem() { var t = new TimeItem(this); items.Add(t); return t; }
        public void Remove(TimeItem t) { items.Remove(t); }
        public IEnumerator GetEnumerator() => items.GetEnumerator();

        public object DataSource { get => dataSource; set { dataSource = value; Bind(); } }
        public object DataSourceList { get => dataSource; set { dataSource = value; Bind(); } }
        public CurrencyManager CurrencyManager { get; private set; }

        private void Bind()
        {
            items.Clear();
            CurrencyManager = null;
            var gantt = GanttRow.GridNode.Gantt;
            if (dataSource != null)
            {
                var cm = (CurrencyManager)new BindingContext()[dataSource];
                CurrencyManager = cm;
                var props = cm.GetItemProperties();
                for (int i = 0; i < cm.List.Count; i++)
                {
                    object li = cm.List[i];
                    var t = new TimeItem(this) { ListItemWhenDataBound = li };
                    t.ReadFrom(props);
                    if (!string.IsNullOrEmpty(TimeItemLayout) && gantt != null)
                        t.TimeItemLayout = gantt.TimeItemLayouts.GetFromName(TimeItemLayout) ?? t.TimeItemLayout;
                    items.Add(t);
                    gantt?.RaiseEachListItemWhenDataBound_TimeItem(t, li);
                }
            }
            gantt?.TimeItemLinks.Resolve();
            gantt?.Invalidate(true);
        }
    }

    public class TimeItem
    {
        private DateTime start, stop;
        internal TimeItem(Layer layer) { Layer = layer; }
        public Layer Layer { get; }
        public GanttRow GanttRow => Layer.GanttRow;
        public object ListItemWhenDataBound { get; internal set; }
        public object Identity { get; set; }
        public object UserReference { get; set; }
        public object Tag { get; set; }
        public bool Selected { get; set; }
        public Color Color { get; set; } = Color.Empty;
        public TimeItemStyle TimeItemStyle { get; set; }
        public TimeItemLayout TimeItemLayout { get; set; } = new TimeItemLayout();
        public Rectangle DrawRect { get; internal set; }
        public Rectangle GetBoundingRect() => DrawRect;
        public TimeSpan Length => stop - start;

        /// <summary>Setting start or stop writes the value back to the bound list item, as the control does.</summary>
        public DateTime Start { get => start; set { start = value; WriteBack(Layer.NameInDS_Start, value); } }
        public DateTime Stop { get => stop; set { stop = value; WriteBack(Layer.NameInDS_Stop, value); } }

        internal void ReadFrom(PropertyDescriptorCollection props)
        {
            start = ToDate(props.Find(Layer.NameInDS_Start, true)?.GetValue(ListItemWhenDataBound));
            stop = ToDate(props.Find(Layer.NameInDS_Stop, true)?.GetValue(ListItemWhenDataBound));
            if (!string.IsNullOrEmpty(Layer.NameInDS_Identity))
                Identity = props.Find(Layer.NameInDS_Identity, true)?.GetValue(ListItemWhenDataBound);
        }

        private static DateTime ToDate(object v) => v is DateTime d ? d : (v == null || v is DBNull ? DateTime.MinValue : Convert.ToDateTime(v));

        private void WriteBack(string name, DateTime value)
        {
            if (ListItemWhenDataBound == null || Layer.CurrencyManager == null || string.IsNullOrEmpty(name)) return;
            var pd = Layer.CurrencyManager.GetItemProperties().Find(name, true);
            if (pd != null && !pd.IsReadOnly && !Equals(pd.GetValue(ListItemWhenDataBound), value)) pd.SetValue(ListItemWhenDataBound, value);
        }
    }

    public class TimeItemLayout
    {
        public string Name { get; set; } = "";
        public object Identity { get; set; }
        public bool AllowChangeRow { get; set; }
        public bool AllowLinkReAssignStart { get; set; }
        public bool AllowLinkReAssignTarget { get; set; }
        public bool AllowLinkSelectionStart { get; set; }
        public bool AllowLinkSelectionTarget { get; set; }
        public bool AllowMove { get; set; } = true;
        public bool AllowResizeEast { get; set; } = true;
        public bool AllowResizeWest { get; set; } = true;
        public bool BlockedTimeCalculatedStop { get; set; }
        public Calendar BlockedTimeCalendar { get; set; }
        public bool BlockedTimeShow { get; set; }
        public int TopInset { get; set; } = 3;
        public int BottomInset { get; set; } = 3;
        public BrushKind BrushKind { get; set; }
        public Color Color { get; set; } = Color.SteelBlue;
        public Color ConflictAreaColor { get; set; }
        public ConflictAreaDrawStyle ConflictAreaDrawStyle { get; set; }
        public HatchStyle ConflictAreaHatchStyle { get; set; }
        public bool DrawDetailsEvenForVerySmallTimeItems { get; set; }
        public bool ExtraAddOnDraw { get; set; }
        public int FixedSize { get; set; }
        public bool FixedSizeUse { get; set; }
        public Color FrameColor { get; set; } = Color.Black;
        public Color GradientColor { get; set; }
        public HatchStyle HatchStyle { get; set; }
        public int ImageIndex { get; set; } = -1;
        public Color SelectHandles { get; set; }
        public bool Shadow { get; set; }
        public Color ShadowColor { get; set; }
        public Color ShadowFrameColor { get; set; }
        public TimeSpan SnapStartTime { get; set; }
        public TimeSpan SnapStopTime { get; set; }
        public TimeItemStyle TimeItemStyle { get; set; }
        internal TimeItemLayouts owner;

        public TimeItemLayout CloneAndAddWithNewName(string name)
        {
            var c = (TimeItemLayout)MemberwiseClone();
            c.Name = name;
            owner?.Add(c);
            return c;
        }
    }

    public class TimeItemLayouts : IEnumerable
    {
        private readonly List<TimeItemLayout> list = new List<TimeItemLayout>();
        public int Count => list.Count;
        public TimeItemLayout this[int index] => list[index];
        public void Add(TimeItemLayout l) { l.owner = this; list.Add(l); }
        public TimeItemLayout GetFromName(string name) => list.Find(l => string.Equals(l.Name, name, StringComparison.OrdinalIgnoreCase));
        public IEnumerator GetEnumerator() => list.GetEnumerator();
    }

    public class TimeItemTextLayout
    {
        public string Name { get; set; } = "";
        public Color Color { get; set; }
        public bool EndEllipsis { get; set; }
        public Font Font { get; set; } = Control.DefaultFont;
        public StringAlignment HorzAlign { get; set; }
        public StringAlignment VertAlign { get; set; }
        public int ImageIndex { get; set; } = -1;
        public bool NoWrap { get; set; }
        public bool OutsideText { get; set; }
        public Rectangle Padding { get; set; }
        public bool SkipDrawIfNoFit { get; set; }
    }

    public class TimeItemTextLayouts : List<TimeItemTextLayout> { }

    public class TimeItemLink
    {
        public object StartKey { get; internal set; }
        public object TargetKey { get; internal set; }
        public TimeItem Start { get; set; }
        public TimeItem Target { get; set; }
        public object ListItemWhenDataBound { get; internal set; }
        public TimeItemLinkStyle TimeItemLinkStyle { get; set; }
        public TimeItemLinkDrawStyle TimeItemLinkDrawStyle { get; set; }
        public Color Color { get; set; } = Color.Black;
        public int Width { get; set; } = 1;
    }

    /// <summary>The links, bound to a list whose items name the start and target time items by their identity.</summary>
    public class TimeItemLinks : IEnumerable
    {
        private readonly List<TimeItemLink> list = new List<TimeItemLink>();
        private readonly Gantt gantt;
        private object dataSource;
        internal TimeItemLinks(Gantt gantt) { this.gantt = gantt; }
        public string NameInDS_StartKey { get; set; } = "";
        public string NameInDS_TargetKey { get; set; } = "";
        public TimeItemLink SelectedLink { get; set; }
        public int CreationTimeItemLinkWidth { get; set; } = 1;
        public Color CreationTimeItemLinkColor { get; set; } = Color.Black;
        public int Count => list.Count;
        public TimeItemLink this[int index] => list[index];
        public void Add(TimeItemLink l) { list.Add(l); gantt.Invalidate(true); }
        public void Remove(TimeItemLink l) { list.Remove(l); gantt.Invalidate(true); }
        public void Clear() { list.Clear(); gantt.Invalidate(true); }
        public IEnumerator GetEnumerator() => list.GetEnumerator();

        public object DataSource
        {
            get => dataSource;
            set
            {
                dataSource = value;
                list.Clear();
                if (value != null)
                {
                    var cm = (CurrencyManager)new BindingContext()[value];
                    var props = cm.GetItemProperties();
                    for (int i = 0; i < cm.List.Count; i++)
                    {
                        object li = cm.List[i];
                        var l = new TimeItemLink
                        {
                            ListItemWhenDataBound = li,
                            StartKey = props.Find(NameInDS_StartKey, true)?.GetValue(li),
                            TargetKey = props.Find(NameInDS_TargetKey, true)?.GetValue(li)
                        };
                        list.Add(l);
                    }
                    Resolve();
                    foreach (var l in list) gantt.RaiseEachListItemWhenDataBound_TimeItemLink(l, l.ListItemWhenDataBound);
                }
                gantt.Invalidate(true);
            }
        }

        /// <summary>Finds the time items whose identity matches each link's keys.</summary>
        internal void Resolve()
        {
            if (list.Count == 0) return;
            var byId = new Dictionary<string, TimeItem>();
            foreach (var t in gantt.AllTimeItems())
                if (t.Identity != null && !(t.Identity is DBNull)) byId[Convert.ToString(t.Identity)] = t;
            foreach (var l in list)
            {
                if (l.StartKey != null && byId.TryGetValue(Convert.ToString(l.StartKey), out var s)) l.Start = s;
                if (l.TargetKey != null && byId.TryGetValue(Convert.ToString(l.TargetKey), out var t)) l.Target = t;
            }
        }
    }

    /// <summary>A time span hidden from work: [Start, Stop), repeated every Frequency when Frequency is above zero.</summary>
    public class CalendarEntry
    {
        public CalendarEntry() { }
        public CalendarEntry(DateTime start, DateTime stop) { Start = start; Stop = stop; }
        public CalendarEntry(DateTime start, DateTime stop, TimeSpan frequency) : this(start, stop) { Frequency = frequency; }
        public DateTime Start { get; set; }
        public DateTime Stop { get; set; }
        public TimeSpan Frequency { get; set; }
        public HatchStyle HatchStyle { get; set; }
        public Color Color { get; set; } = Color.LightGray;

        internal TimeSpan HiddenIn(DateTime a, DateTime b)
        {
            if (b <= a || Stop <= Start) return TimeSpan.Zero;
            if (Frequency <= TimeSpan.Zero) return Overlap(Start, Stop, a, b);
            long f = Frequency.Ticks;
            long k = (a.Ticks - Stop.Ticks) / f;
            if (a.Ticks - Stop.Ticks < 0 && (a.Ticks - Stop.Ticks) % f != 0) k--;
            if (k < 0) k = 0;
            var total = TimeSpan.Zero;
            for (; ; k++)
            {
                var s = Start.AddTicks(k * f);
                if (s >= b) break;
                total += Overlap(s, Stop.AddTicks(k * f), a, b);
            }
            return total;
        }

        private static TimeSpan Overlap(DateTime s, DateTime e, DateTime a, DateTime b)
        {
            var lo = s > a ? s : a;
            var hi = e < b ? e : b;
            return hi > lo ? hi - lo : TimeSpan.Zero;
        }
    }

    public class CalendarEntries : List<CalendarEntry> { }

    /// <summary>Blocked time for time items: the union of its entries.</summary>
    public class Calendar
    {
        public string Name { get; set; } = "";
        public CalendarEntries CalendarEntries { get; } = new CalendarEntries();

        public TimeSpan HiddenTimeInInterval(DateTime start, DateTime stop) => Hidden(start, stop, CalendarEntries);

        /// <summary>The entries that block some time inside [start, stop).</summary>
        public List<CalendarEntry> GetEntriesInInterval(DateTime start, DateTime stop)
        {
            var found = new List<CalendarEntry>();
            foreach (var e in CalendarEntries) if (e.HiddenIn(start, stop) > TimeSpan.Zero) found.Add(e);
            return found;
        }

        private static TimeSpan Hidden(DateTime start, DateTime stop, IEnumerable<CalendarEntry> entries)
        {
            // Entries may overlap: walk the interval day by day so that each moment counts once.
            var total = TimeSpan.Zero;
            for (var a = start; a < stop;)
            {
                var b = a.Date.AddDays(1);
                if (b > stop) b = stop;
                var most = TimeSpan.Zero;
                foreach (var e in entries) { var h = e.HiddenIn(a, b); if (h > most) most = h; }
                total += most;
                a = b;
            }
            return total;
        }

        /// <summary>The stop reached from start after the given working time, skipping blocked time.</summary>
        public DateTime CalculateEffectiveStop(DateTime start, TimeSpan work, IEnumerable<CalendarEntry> entries)
        {
            var left = work;
            var t = start;
            while (left > TimeSpan.Zero)
            {
                var b = t.Date.AddDays(1);
                var free = (b - t) - Hidden(t, b, entries);
                if (free >= left && free > TimeSpan.Zero)
                {
                    // Move forward inside the day until the remaining work is used.
                    var hiddenBefore = Hidden(t, t + left, entries);
                    var stop = t + left + hiddenBefore;
                    while (Hidden(t, stop, entries) > hiddenBefore) { hiddenBefore = Hidden(t, stop, entries); stop = t + left + hiddenBefore; }
                    return stop;
                }
                left -= free;
                t = b;
            }
            return t;
        }
    }
}
