// Stand-in for the CAD Import .NET control: the drawing's entities as the control hands them to a
// property grid (namespace CADImport). A click selects one entity, which becomes the grid's
// SelectedObject; a selection of several becomes an ObjEntities object listing them.
// Each entity turns itself into plain lines and texts (its shape) for drawing and selecting.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Windows.Forms;

namespace CADImport
{
    internal class TextPiece
    {
        public DPoint At;          // top-left corner on screen orientation, in drawing units
        public double Height;
        public double Angle;       // degrees
        public string Text;
        public DPoint[] Box;       // the four corners the text covers
    }

    internal class Shape
    {
        public readonly List<DPoint[]> Lines = new List<DPoint[]>();
        public readonly List<TextPiece> Texts = new List<TextPiece>();

        public IEnumerable<DPoint> Points()
        {
            foreach (var l in Lines) foreach (var p in l) yield return p;
            foreach (var t in Texts) foreach (var p in t.Box) yield return p;
        }

        /// <summary>Adds a text whose top-left corner, before rotation, is at (x, y).</summary>
        public void AddText(Xform t, double x, double y, double height, double angle, string text)
        {
            if (string.IsNullOrEmpty(text)) return;
            double w = text.Length * height * 0.6, a = angle * Math.PI / 180, cos = Math.Cos(a), sin = Math.Sin(a);
            Func<double, double, DPoint> corner = (dx, dy) => t.Apply(x + dx * cos - dy * sin, y + dx * sin + dy * cos);
            Texts.Add(new TextPiece
            {
                At = corner(0, 0),
                Height = height * t.Scale,
                Angle = angle + t.Angle,
                Text = text,
                Box = new[] { corner(0, 0), corner(w, 0), corner(w, -height), corner(0, -height) }
            });
        }
    }

    internal class Block
    {
        public string Name;
        public double BaseX, BaseY;
        public readonly List<ObjEntity> Entities = new List<ObjEntity>();
    }

    public class ObjEntity
    {
        /// <summary>The grid the host shows entity properties in.</summary>
        public static PropertyGrid propGrid;
        /// <summary>The image the host shows.</summary>
        public static CADImage cadImage;
        /// <summary>The layer names the host offers for an entity's Layer.</summary>
        public static string[] LayersList;

        public ObjEntity()
        {
            Name = "";
            Layer = "0";
        }

        /// <summary>The entity's type as the drawing names it (LINE, LWPOLYLINE, DIMENSION, ...).</summary>
        public string Name { get; internal set; }
        public string Layer { get; set; }

        /// <summary>Colour index (AutoCAD colour index; 256 = by layer, 0 = by block).</summary>
        internal int ColorIndex = 256;

        internal virtual void AddShape(Xform t, Shape s, CADImage image, int depth)
        {
        }
    }

    public class ObjLine : ObjEntity
    {
        public DPoint BeginPoint { get; set; } = new DPoint(0, 0);
        public DPoint EndPoint { get; set; } = new DPoint(0, 0);

        internal override void AddShape(Xform t, Shape s, CADImage image, int depth)
        {
            s.Lines.Add(new[] { t.Apply(BeginPoint.X, BeginPoint.Y), t.Apply(EndPoint.X, EndPoint.Y) });
        }
    }

    public class ObjPolyline : ObjEntity
    {
        public List<Vertex3D> Vertexes { get; } = new List<Vertex3D>();
        public bool Closed { get; set; }

        internal override void AddShape(Xform t, Shape s, CADImage image, int depth)
        {
            if (Vertexes.Count == 0) return;
            var pts = new List<DPoint>();
            foreach (var v in Vertexes) pts.Add(t.Apply(v.Point.X, v.Point.Y));
            if (Closed) pts.Add(pts[0]);
            s.Lines.Add(pts.ToArray());
        }
    }

    public class ObjText : ObjEntity
    {
        public string Text { get; set; } = "";
        internal DPoint Point = new DPoint(0, 0);
        internal double Height = 1, Angle;

        internal override void AddShape(Xform t, Shape s, CADImage image, int depth)
        {
            // The insertion point is the text's bottom-left corner.
            double a = Angle * Math.PI / 180;
            s.AddText(t, Point.X - Height * Math.Sin(a), Point.Y + Height * Math.Cos(a), Height, Angle, Text);
        }
    }

    public class ObjMText : ObjEntity
    {
        /// <summary>The text's lines as shown, without formatting codes.</summary>
        public ArrayList Texts { get; } = new ArrayList();
        internal DPoint Point = new DPoint(0, 0);
        internal double Height = 1, Angle;

        internal override void AddShape(Xform t, Shape s, CADImage image, int depth)
        {
            // The insertion point is the top-left corner; lines go downwards.
            double a = Angle * Math.PI / 180;
            for (int i = 0; i < Texts.Count; i++)
            {
                double d = i * Height * 1.5;
                s.AddText(t, Point.X + d * Math.Sin(a), Point.Y - d * Math.Cos(a), Height, Angle, (string)Texts[i]);
            }
        }
    }

    public class ObjDimension : ObjEntity
    {
        /// <summary>The dimension's text as written in the drawing, or its measurement when it has none.</summary>
        public string Text { get; set; } = "";
        internal string BlockName;
        internal DPoint DefPoint = new DPoint(0, 0), TextPoint = new DPoint(0, 0),
            ExtPoint1 = new DPoint(0, 0), ExtPoint2 = new DPoint(0, 0);
        internal double TextHeight;

        internal override void AddShape(Xform t, Shape s, CADImage image, int depth)
        {
            // The drawing keeps a dimension's lines, arrows and text in a block of its own.
            Block b = image.FindBlock(BlockName);
            if (b != null && depth < 8)
            {
                foreach (var e in b.Entities) e.AddShape(t, s, image, depth + 1);
                return;
            }
            s.Lines.Add(new[] { t.Apply(ExtPoint1.X, ExtPoint1.Y), t.Apply(ExtPoint2.X, ExtPoint2.Y) });
            string shown = Text.Contains(";") ? Text.Substring(Text.LastIndexOf(';') + 1) : Text;
            double w = shown.Length * TextHeight * 0.6;
            s.AddText(t, TextPoint.X - w / 2, TextPoint.Y + TextHeight / 2, TextHeight, 0, shown);
        }
    }

    public class ObjInsert : ObjEntity
    {
        internal string BlockName;
        internal DPoint Point = new DPoint(0, 0);
        internal double ScaleX = 1, ScaleY = 1, Angle;

        internal override void AddShape(Xform t, Shape s, CADImage image, int depth)
        {
            Block b = image.FindBlock(BlockName);
            if (b == null || depth >= 8) return;
            Xform inner = t.Insert(b.BaseX, b.BaseY, Point.X, Point.Y, ScaleX, ScaleY, Angle);
            foreach (var e in b.Entities) e.AddShape(inner, s, image, depth + 1);
        }
    }

    /// <summary>The entities a rectangle selection took, as it hands them to the grid.</summary>
    public class ObjEntities
    {
        internal ObjEntities(List<ObjEntity> entities)
        {
            EntitiesTypeList = entities;
        }
        public int CountEntities => EntitiesTypeList.Count;
        public List<ObjEntity> EntitiesTypeList { get; }
    }
}
