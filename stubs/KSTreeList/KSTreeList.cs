// Stand-in for MyMultiColTree's KSTreeList: a multi-column tree control. The nodes are listed in
// a System.Windows.Forms.DataGrid (field _treeGrid), one row per node, the first column indented
// by the node's level; SelectedNode is the node of the grid's current row. Only the members the
// parts use.
using System;
using System.Collections.Generic;
using System.Data;
using System.Windows.Forms;

namespace MyMultiColTree
{
    public class KSTreeList : UserControl
    {
        public class KSTreeListNode
        {
            public KSTreeListNode(int columns) { Columns = new object[columns]; }
            public object[] Columns { get; }
            public KSTreeListNode Parent { get; private set; }
            public List<KSTreeListNode> Children { get; } = new List<KSTreeListNode>();
            public void AddChild(KSTreeListNode child) { child.Parent = this; Children.Add(child); }
            public int Level => Parent == null ? 0 : Parent.Level + 1;
        }

        public DataGrid _treeGrid = new DataGrid { Dock = DockStyle.Fill, ReadOnly = true, RowHeadersVisible = false, CaptionVisible = false };
        private readonly List<KSTreeListNode> roots = new List<KSTreeListNode>();
        private readonly List<KSTreeListNode> rows = new List<KSTreeListNode>();
        private readonly DataTable table = new DataTable("KSTreeList");

        public KSTreeList()
        {
            Controls.Add(_treeGrid);
            _treeGrid.DataSource = table;
        }

        public void SetColumns(string[] titles)
        {
            table.Rows.Clear();
            table.Columns.Clear();
            for (int i = 0; i < titles.Length; i++) table.Columns.Add("c" + i, typeof(string)).Caption = titles[i];
            var style = new DataGridTableStyle { MappingName = table.TableName };
            for (int i = 0; i < titles.Length; i++)
                style.GridColumnStyles.Add(new DataGridTextBoxColumn { MappingName = "c" + i, HeaderText = titles[i], Width = i == 0 ? 300 : 60 });
            _treeGrid.TableStyles.Clear();
            _treeGrid.TableStyles.Add(style);
            Refill();
        }

        public void AddNode(KSTreeListNode node) { roots.Add(node); Refill(); }

        public KSTreeListNode SelectedNode
        {
            get
            {
                int i = _treeGrid.CurrentRowIndex;
                return i >= 0 && i < rows.Count ? rows[i] : null;
            }
        }

        /// <summary>
        /// Every node is listed with its children below it, indented four spaces per level, and
        /// none can be collapsed. A tree control would let a node's children be hidden and shown
        /// again.
        /// </summary>
        private void Refill()
        {
            rows.Clear();
            table.Rows.Clear();
            void Add(KSTreeListNode n)
            {
                rows.Add(n);
                var r = table.NewRow();
                for (int i = 0; i < table.Columns.Count && i < n.Columns.Length; i++)
                    r[i] = (i == 0 ? new string(' ', 4 * n.Level) : "") + Convert.ToString(n.Columns[i]);
                table.Rows.Add(r);
                foreach (var c in n.Children) Add(c);
            }
            foreach (var n in roots) Add(n);
        }
    }
}
