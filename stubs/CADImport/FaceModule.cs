// Stand-in for the CAD Import .NET control's viewer pieces (namespace CADImport.FaceModule): the
// picture box the host draws the image on (with scroll bars over a virtual size), the rubber-band
// rectangle a mouse drag draws on it, the property grid selections go to, the layer list of the
// layer form, and the 3D orbit, which is never shown here (the stand-in draws in plan only).
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace CADImport.FaceModule
{
    /// <summary>Where selected entities go: the host reads them back from this grid.</summary>
    public class CADImportFace
    {
        public static PropertyGrid EntityPropertyGrid { get; set; }
    }

    public enum ScrollOrientation
    {
        HorizontalScroll,
        VerticalScroll
    }

    public class ScrollEventArgsExt : EventArgs
    {
        public ScrollEventArgsExt(ScrollEventType type, int oldValue, int newValue, ScrollOrientation orientation)
        {
            Type = type; OldValue = oldValue; NewValue = newValue; ScrollOrientation = orientation;
        }
        public ScrollEventType Type { get; }
        public int OldValue { get; }
        public int NewValue { get; set; }
        public ScrollOrientation ScrollOrientation { get; }
    }

    public delegate void CADPictureBoxScrollEventHandler(object sender, ScrollEventArgsExt e);

    /// <summary>
    /// The control the host paints the image on. Its scroll bars show when the virtual size is larger
    /// than the control; moving them raises ScrollEvent and the host moves the image.
    /// </summary>
    public class CADPictureBox : Control
    {
        private readonly HScrollBar _h = new HScrollBar { Dock = DockStyle.Bottom, Visible = false };
        private readonly VScrollBar _v = new VScrollBar { Dock = DockStyle.Right, Visible = false };
        private Size _virtualSize;

        public CADPictureBox()
        {
            SetStyle(ControlStyles.Selectable | ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint | ControlStyles.ResizeRedraw, true);
            Controls.Add(_h);
            Controls.Add(_v);
            _h.Scroll += (s, e) => ScrollEvent?.Invoke(this, new ScrollEventArgsExt(e.Type, e.OldValue, e.NewValue, ScrollOrientation.HorizontalScroll));
            _v.Scroll += (s, e) => ScrollEvent?.Invoke(this, new ScrollEventArgsExt(e.Type, e.OldValue, e.NewValue, ScrollOrientation.VerticalScroll));
        }

        public event CADPictureBoxScrollEventHandler ScrollEvent;

        public BorderStyle BorderStyle { get; set; }

        public bool DoubleBuffering
        {
            get { return DoubleBuffered; }
            set { DoubleBuffered = value; }
        }

        public Point Position
        {
            get { return new Point(_h.Value, _v.Value); }
            set { SetPositionNoInvalidate(value); Invalidate(); }
        }

        public Size VirtualSize
        {
            get { return _virtualSize; }
            set { SetVirtualSizeNoInvalidate(value); Invalidate(); }
        }

        public void SetVirtualSizeNoInvalidate(Size size)
        {
            _virtualSize = size;
            SetBar(_h, size.Width, Width);
            SetBar(_v, size.Height, Height);
        }

        public void SetPositionNoInvalidate(Point position)
        {
            _h.Value = Math.Max(_h.Minimum, Math.Min(_h.Maximum, position.X));
            _v.Value = Math.Max(_v.Minimum, Math.Min(_v.Maximum, position.Y));
        }

        private static void SetBar(ScrollBar bar, int virtualLength, int length)
        {
            bool show = virtualLength > length && length > 0;
            if (show)
            {
                bar.Maximum = virtualLength;
                bar.LargeChange = Math.Max(1, length);
                bar.SmallChange = Math.Max(1, length / 20);
            }
            if (bar.Visible != show) bar.Visible = show;
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (BorderStyle != BorderStyle.None)
                ControlPaint.DrawBorder(e.Graphics, ClientRectangle, Color.DimGray, ButtonBorderStyle.Solid);
        }
    }

    public enum RectangleType
    {
        ImageRect
    }

    /// <summary>
    /// The rectangle a drag draws on the picture box. EnableRect starts it at the press point; it
    /// follows the mouse and ends when the button is let go, after the host's own MouseUp has read it.
    /// </summary>
    public class ClipRect
    {
        private readonly Control _box;
        private Point _start;

        public ClipRect(CADPictureBox box)
        {
            _box = box;
            box.MouseMove += (s, e) =>
            {
                if (!Enabled) return;
                ClientRectangle = Rectangle.FromLTRB(Math.Min(_start.X, e.X), Math.Min(_start.Y, e.Y), Math.Max(_start.X, e.X), Math.Max(_start.Y, e.Y));
                _box.Invalidate();
            };
            box.MouseUp += (s, e) =>
            {
                if (!Enabled) return;
                Enabled = false;
                _box.Invalidate();
            };
            box.Paint += (s, e) =>
            {
                if (!Enabled) return;
                using (var pen = new Pen(Color.Black) { DashStyle = DashStyle.Dot })
                    e.Graphics.DrawRectangle(pen, ClientRectangle);
            };
        }

        public bool MultySelect { get; set; }
        public bool Enabled { get; private set; }
        public RectangleType Type { get; private set; }
        public Rectangle ClientRectangle { get; private set; }

        public void EnableRect(RectangleType type, Rectangle rect)
        {
            Type = type;
            _start = rect.Location;
            ClientRectangle = rect;
            Enabled = true;
        }
    }

    /// <summary>The 3D orbit; the stand-in draws in plan only, so it is never shown.</summary>
    public class Orbit3D
    {
        public CADImage CADImage { get; set; }
        public bool Visible { get; set; }

        public void Disable3dOrbit()
        {
            Visible = false;
        }
    }

    /// <summary>Settings kept between sessions by the viewer.</summary>
    public class SaveSettings
    {
    }

    public class ListHeader
    {
        public ListHeader(string text, string name, int width)
        {
            Text = text; Name = name; Width = width;
        }
        public string Text { get; set; }
        public string Name { get; set; }
        public int Width { get; set; }
    }

    public class ListItem
    {
        public string Text { get; set; } = "";
        public int ImageIndex { get; set; } = -1;
        public bool DrawColorRect { get; set; }
        public Color BackColor { get; set; }
    }

    public delegate void ListItemSelectEventHandler(object sender, ListItem item);

    /// <summary>
    /// A list in columns: Items fill the rows left to right, one item a column. A click on an item
    /// raises SelectItemEvent.
    /// </summary>
    public class ItemList : Control
    {
        public ItemList()
        {
            SetStyle(ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint | ControlStyles.ResizeRedraw, true);
            BackColor = SystemColors.Window;
        }

        public List<ListItem> Items { get; } = new List<ListItem>();
        public List<ListHeader> Columns { get; } = new List<ListHeader>();
        public event ListItemSelectEventHandler SelectItemEvent;

        private int RowHeight => Font.Height + 4;

        public void Clear()
        {
            Items.Clear();
            Columns.Clear();
            Invalidate();
        }

        /// <summary>Makes each column as wide as its widest text.</summary>
        public void SetAutoSize()
        {
            for (int c = 0; c < Columns.Count; c++)
            {
                int w = TextRenderer.MeasureText(Columns[c].Text ?? "", Font).Width;
                for (int i = c; i < Items.Count; i += Columns.Count)
                    w = Math.Max(w, Items[i].DrawColorRect ? 24 : TextRenderer.MeasureText(Items[i].Text ?? "", Font).Width);
                Columns[c].Width = w + 8;
            }
            Invalidate();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (Columns.Count == 0) return;
            int x = 0;
            for (int c = 0; c < Columns.Count; c++)
            {
                var head = new Rectangle(x, 0, Columns[c].Width, RowHeight);
                e.Graphics.FillRectangle(SystemBrushes.Control, head);
                TextRenderer.DrawText(e.Graphics, Columns[c].Text, Font, head, ForeColor, TextFormatFlags.Left | TextFormatFlags.VerticalCenter);
                for (int i = c; i < Items.Count; i += Columns.Count)
                {
                    var cell = new Rectangle(x, RowHeight * (1 + i / Columns.Count), Columns[c].Width, RowHeight);
                    if (Items[i].DrawColorRect)
                        using (var b = new SolidBrush(Items[i].BackColor))
                            e.Graphics.FillRectangle(b, Rectangle.Inflate(cell, -4, -3));
                    else
                        TextRenderer.DrawText(e.Graphics, Items[i].Text, Font, cell, ForeColor, TextFormatFlags.Left | TextFormatFlags.VerticalCenter);
                }
                x += Columns[c].Width;
            }
        }

        protected override void OnMouseClick(MouseEventArgs e)
        {
            base.OnMouseClick(e);
            if (Columns.Count == 0 || e.Y < RowHeight) return;
            int col = 0, x = 0;
            while (col < Columns.Count && e.X >= x + Columns[col].Width) x += Columns[col++].Width;
            int i = (e.Y / RowHeight - 1) * Columns.Count + col;
            if (col < Columns.Count && i < Items.Count) SelectItemEvent?.Invoke(this, Items[i]);
        }
    }
}
