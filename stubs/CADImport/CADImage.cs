// Stand-in for the CAD Import .NET control's drawing (namespace CADImport). CADImage reads a DXF
// drawing (see DxfReader.cs), lists its layers, draws its entities plainly (lines and texts in the
// layer's colour, selected entities dashed) into the rectangle it is given, and selects entities by
// a click or by a rectangle, handing them to CADImportFace.EntityPropertyGrid. It has one layout,
// the model. DWG and other binary drawings are not read; raster images load as CADRasterImage.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Windows.Forms;
using CADImport.FaceModule;

namespace CADImport
{
    public class CADImage : IDisposable
    {
        internal class Layer
        {
            public string Name;
            public int Color = 7;      // negative: the layer is off
            public int Flags;          // 1: frozen
        }

        public static string LastLoadedFilePath;

        internal readonly List<ObjEntity> Entities = new List<ObjEntity>();
        internal readonly List<Layer> Layers = new List<Layer>();
        internal readonly Dictionary<string, Block> Blocks = new Dictionary<string, Block>(StringComparer.OrdinalIgnoreCase);
        internal int DimDecimals = 2;
        internal char DimDecimalSeparator = '.';
        internal double DimTextHeight = 2.5;

        private readonly Dictionary<ObjEntity, Shape> _shapes = new Dictionary<ObjEntity, Shape>();
        private readonly List<ObjEntity> _selected = new List<ObjEntity>();
        private bool _markSelected;
        private DRect _extents = new DRect(0, 0, 0, 0);
        private RectangleF _lastRect;

        public static CADImage CreateImageByExtension(string fileName)
        {
            switch (Path.GetExtension(fileName ?? "").ToLowerInvariant())
            {
                case ".bmp": case ".jpg": case ".jpeg": case ".png": case ".gif": case ".tif": case ".tiff":
                    return new RasterImage.CADRasterImage();
                default:
                    return new CADImage();
            }
        }

        /// <summary>
        /// SHXSearchPaths, IsShowLineWeight, UseDoubleBuffering, IsDraw3DAxes and SelectionMode are
        /// only stored in this stub: loading, Draw and selection never read them, so setting them
        /// changes nothing on screen, unlike the real control, where for instance IsShowLineWeight
        /// draws entities with their line weights.
        /// </summary>
        public string SHXSearchPaths { get; set; }
        public bool IsShowLineWeight { get; set; }
        public bool UseDoubleBuffering { get; set; }
        public bool IsDraw3DAxes { get; set; }
        public SelectionEntityMode SelectionMode { get; set; }

        public virtual void LoadFromFile(string fileName)
        {
            Load(File.ReadAllBytes(fileName));
        }

        public void LoadFromWeb(string url)
        {
            using (var wc = new WebClient())
                Load(wc.DownloadData(url));
        }

        internal virtual void Load(byte[] data)
        {
            // A file starting with "AC1" is taken as DWG and refused here, whereas the real CAD
            // Import .NET control opens DWG drawings directly.
            if (data.Length >= 4 && data[0] == 'A' && data[1] == 'C' && data[2] == '1')
                throw new NotSupportedException("Only DXF drawings can be read here; save the drawing as DXF.");
            if (data.Length >= 18 && Encoding.ASCII.GetString(data, 0, 18) == "AutoCAD Binary DXF")
                throw new NotSupportedException("Only text DXF drawings can be read here.");
            try
            {
                DxfReader.Read(this, Encoding.Default.GetString(data));
            }
            finally
            {
                ComputeShapes();
            }
        }

        private void ComputeShapes()
        {
            _shapes.Clear();
            double l = double.MaxValue, b = double.MaxValue, r = double.MinValue, t = double.MinValue;
            foreach (var e in Entities)
            {
                var s = new Shape();
                e.AddShape(Xform.Identity, s, this, 0);
                _shapes[e] = s;
                foreach (var p in s.Points())
                {
                    l = Math.Min(l, p.X); r = Math.Max(r, p.X);
                    b = Math.Min(b, p.Y); t = Math.Max(t, p.Y);
                }
            }
            _extents = l <= r ? new DRect(l, t, r, b) : new DRect(0, 0, 0, 0);
        }

        internal Block FindBlock(string name)
        {
            Block b;
            return name != null && Blocks.TryGetValue(name, out b) ? b : null;
        }

        internal Layer FindLayer(string name)
        {
            return Layers.FirstOrDefault(x => string.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase));
        }

        // One layout: the model.
        public int LayoutsCount => 1;
        public int DefaultLayoutIndex => 0;
        /// <summary>
        /// Any index gives "Model" in this stub, with no range check, while the real control names
        /// each layout the drawing holds.
        /// </summary>
        public string GetLayoutName(int index) => "Model";
        /// <summary>
        /// The body is empty here, so any index keeps the model shown; the real control switches
        /// the drawing to the chosen layout, paper-space layouts included.
        /// </summary>
        public void SetCurrentLayout(int index)
        {
        }

        public int LayersCount => Layers.Count;
        public string GetLayerName(int index) => Layers[index].Name;
        public Color GetLayerColor(int index) => AciColor(Math.Abs(Layers[index].Color));
        public bool GetLayerVisible(int index) => Layers[index].Color >= 0;
        public bool GetLayerFreeze(int index) => (Layers[index].Flags & 1) != 0;

        /// <summary>The rectangle, in drawing units, all entities lie in (left, top, right, bottom).</summary>
        public virtual DRect Extents => _extents;
        public double AbsWidth => Extents.Right - Extents.Left;
        public double AbsHeight => Extents.Top - Extents.Bottom;
        /// <summary>Screen pixels per millimetre.</summary>
        public double MMToPixelX => 96 / 25.4;

        /// <summary>
        /// Only indices 1 to 6, 8 and 9 get a colour here; 0 (by block) and every index from 10 to
        /// 255 fall to black, unlike the real control, which uses the full 256-colour palette and
        /// the inserting block's colour for by-block entities.
        /// </summary>
        internal static Color AciColor(int index)
        {
            switch (index)
            {
                case 1: return Color.Red;
                case 2: return Color.Yellow;
                case 3: return Color.Lime;
                case 4: return Color.Cyan;
                case 5: return Color.Blue;
                case 6: return Color.Magenta;
                case 8: return Color.Gray;
                case 9: return Color.Silver;
                default: return Color.Black;
            }
        }

        private bool Shown(ObjEntity e)
        {
            Layer l = FindLayer(e.Layer);
            return l == null || (l.Color >= 0 && (l.Flags & 1) == 0);
        }

        private PointF ToScreen(DPoint p, RectangleF r, double sx, double sy)
        {
            return new PointF((float)(r.Left + (p.X - Extents.Left) * sx), (float)(r.Top + (Extents.Top - p.Y) * sy));
        }

        private void Scales(RectangleF r, out double sx, out double sy)
        {
            double w = AbsWidth, h = AbsHeight;
            sx = r.Width / (w == 0 ? 1 : w);
            sy = r.Height / (h == 0 ? 1 : h);
        }

        /// <summary>Draws the drawing's extents into rect (screen coordinates of the control).</summary>
        public virtual void Draw(Graphics g, RectangleF rect, Control control)
        {
            _lastRect = rect;
            double sx, sy;
            Scales(rect, out sx, out sy);
            foreach (var e in Entities)
            {
                if (!Shown(e)) continue;
                Shape s = _shapes[e];
                Color c = e.ColorIndex == 256 ? AciColor(Math.Abs(FindLayer(e.Layer)?.Color ?? 7)) : AciColor(e.ColorIndex);
                bool sel = _markSelected && _selected.Contains(e);
                using (var pen = new Pen(c, sel ? 2 : 1))
                using (var brush = new SolidBrush(c))
                {
                    if (sel) pen.DashStyle = DashStyle.Dash;
                    foreach (var l in s.Lines)
                        if (l.Length > 1)
                            g.DrawLines(pen, l.Select(p => ToScreen(p, rect, sx, sy)).ToArray());
                    foreach (var t in s.Texts)
                    {
                        float px = (float)(t.Height * sy);
                        if (px < 2 || px > 2000) continue;
                        GraphicsState st = g.Save();
                        PointF at = ToScreen(t.At, rect, sx, sy);
                        g.TranslateTransform(at.X, at.Y);
                        g.RotateTransform((float)-t.Angle);
                        using (var f = new Font(FontFamily.GenericSansSerif, px, sel ? FontStyle.Underline : FontStyle.Regular, GraphicsUnit.Pixel))
                            g.DrawString(t.Text, f, brush, 0, 0);
                        g.Restore(st);
                    }
                }
            }
        }

        /// <summary>Selects the entity under the screen point (x, y) of the last drawing; false when there is none.</summary>
        public bool Select(int x, int y)
        {
            if (_lastRect.Width == 0 || _lastRect.Height == 0) return false;
            double sx, sy;
            Scales(_lastRect, out sx, out sy);
            DPoint p = CADConst.GetRealPoint(x, y, this, _lastRect);
            double tol = 4 / Math.Max(sx, 1e-12);
            for (int i = Entities.Count - 1; i >= 0; i--)
            {
                ObjEntity e = Entities[i];
                if (Shown(e) && Hit(_shapes[e], p, tol))
                {
                    if (!_selected.Contains(e)) _selected.Add(e);
                    _markSelected = true;
                    if (CADImportFace.EntityPropertyGrid != null) CADImportFace.EntityPropertyGrid.SelectedObject = e;
                    return true;
                }
            }
            return false;
        }

        /// <summary>
        /// Takes the shown entities lying wholly inside rect (drawing units) into the selection, or
        /// out of it when select is false, and hands them to the grid as one ObjEntities. With mark
        /// the selection is drawn.
        /// </summary>
        public void MultipleSelect(DRect rect, bool select, bool mark)
        {
            var taken = new List<ObjEntity>();
            foreach (var e in Entities)
            {
                if (!Shown(e)) continue;
                var pts = _shapes[e].Points().ToList();
                if (pts.Count > 0 && pts.All(p => rect.Contains(p.X, p.Y))) taken.Add(e);
            }
            foreach (var e in taken)
            {
                if (!select) _selected.Remove(e);
                else if (!_selected.Contains(e)) _selected.Add(e);
            }
            _markSelected = mark;
            if (CADImportFace.EntityPropertyGrid != null) CADImportFace.EntityPropertyGrid.SelectedObject = new ObjEntities(taken);
        }

        public void ClearSelection()
        {
            _selected.Clear();
            if (CADImportFace.EntityPropertyGrid != null) CADImportFace.EntityPropertyGrid.SelectedObject = null;
        }

        /// <summary>The screen region to repaint after a selection.</summary>
        public Region GetSelectEntityRegion(Rectangle rect)
        {
            return new Region(rect);
        }

        private static bool Hit(Shape s, DPoint p, double tol)
        {
            foreach (var l in s.Lines)
                for (int i = 0; i + 1 < l.Length; i++)
                    if (Distance(p, l[i], l[i + 1]) <= tol) return true;
            foreach (var t in s.Texts)
                if (Inside(p, t.Box)) return true;
            return false;
        }

        private static double Distance(DPoint p, DPoint a, DPoint b)
        {
            double dx = b.X - a.X, dy = b.Y - a.Y, len = dx * dx + dy * dy;
            double u = len == 0 ? 0 : Math.Max(0, Math.Min(1, ((p.X - a.X) * dx + (p.Y - a.Y) * dy) / len));
            double x = a.X + u * dx - p.X, y = a.Y + u * dy - p.Y;
            return Math.Sqrt(x * x + y * y);
        }

        private static bool Inside(DPoint p, DPoint[] poly)
        {
            bool inside = false;
            for (int i = 0, j = poly.Length - 1; i < poly.Length; j = i++)
                if ((poly[i].Y > p.Y) != (poly[j].Y > p.Y) &&
                    p.X < (poly[j].X - poly[i].X) * (p.Y - poly[i].Y) / (poly[j].Y - poly[i].Y) + poly[i].X)
                    inside = !inside;
            return inside;
        }

        public virtual void Dispose()
        {
            _shapes.Clear();
            _selected.Clear();
        }
    }
}

namespace CADImport.RasterImage
{
    /// <summary>A raster picture shown like a drawing with no entities.</summary>
    public class CADRasterImage : CADImage
    {
        private Bitmap _bitmap;

        /// <summary>The control the picture is shown on.</summary>
        public Control Control { get; set; }

        internal override void Load(byte[] data)
        {
            _bitmap?.Dispose();
            using (var ms = new MemoryStream(data))
            using (var img = Image.FromStream(ms))
                _bitmap = new Bitmap(img);
        }

        public override DRect Extents => _bitmap == null ? new DRect(0, 0, 0, 0) : new DRect(0, _bitmap.Height, _bitmap.Width, 0);

        public override void Draw(Graphics g, RectangleF rect, Control control)
        {
            if (_bitmap != null) g.DrawImage(_bitmap, rect);
        }

        public override void Dispose()
        {
            _bitmap?.Dispose();
            _bitmap = null;
            base.Dispose();
        }
    }
}
