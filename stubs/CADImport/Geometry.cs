// Stand-in for the CAD Import .NET control: its points, rectangles and screen/drawing conversion
// (namespace CADImport). Drawing coordinates have Y upwards; on screen the drawing's extents fill
// the image rectangle the caller draws into.
using System;
using System.Drawing;

namespace CADImport
{
    public class DPoint
    {
        public DPoint(double x, double y)
        {
            X = x; Y = y;
        }
        public double X { get; set; }
        public double Y { get; set; }
    }

    public class Point3D
    {
        public Point3D(double x, double y)
        {
            X = x; Y = y;
        }
        public double X { get; set; }
        public double Y { get; set; }
    }

    /// <summary>A polyline vertex.</summary>
    public class Vertex3D
    {
        internal Vertex3D(Point3D point) { Point = point; }
        public Point3D Point { get; set; }
    }

    /// <summary>A rectangle given by its left, top, right and bottom (in drawing units top is the larger Y).</summary>
    public class DRect
    {
        public DRect(double left, double top, double right, double bottom)
        {
            Left = left; Top = top; Right = right; Bottom = bottom;
        }
        public double Left { get; set; }
        public double Top { get; set; }
        public double Right { get; set; }
        public double Bottom { get; set; }

        internal bool Contains(double x, double y)
        {
            return x >= Math.Min(Left, Right) && x <= Math.Max(Left, Right)
                && y >= Math.Min(Top, Bottom) && y <= Math.Max(Top, Bottom);
        }
    }

    public enum SelectionEntityMode
    {
        Simple
    }

    public static class CADConst
    {
        public static bool IsWebPath(string path)
        {
            if (path == null) return false;
            string p = path.ToLowerInvariant();
            return p.StartsWith("http://") || p.StartsWith("https://") || p.StartsWith("ftp://");
        }

        /// <summary>The drawing point under the screen point (x, y) when the image is drawn into imageRect.</summary>
        public static DPoint GetRealPoint(int x, int y, CADImage image, RectangleF imageRect)
        {
            if (image == null || imageRect.Width == 0 || imageRect.Height == 0) return new DPoint(x, y);
            DRect ext = image.Extents;
            double w = image.AbsWidth, h = image.AbsHeight;
            if (w == 0) w = 1;
            if (h == 0) h = 1;
            return new DPoint(ext.Left + (x - imageRect.Left) / imageRect.Width * w,
                              ext.Top - (y - imageRect.Top) / imageRect.Height * h);
        }
    }

    /// <summary>An affine transform x' = A x + C y + E, y' = B x + D y + F (block inserts).</summary>
    internal struct Xform
    {
        public double A, B, C, D, E, F;

        public static Xform Identity => new Xform { A = 1, D = 1 };

        public DPoint Apply(double x, double y) => new DPoint(A * x + C * y + E, B * x + D * y + F);

        /// <summary>This transform applied after the insert's own: scale, rotate, move from base to insertion point.</summary>
        public Xform Insert(double baseX, double baseY, double insX, double insY, double sx, double sy, double angleDeg)
        {
            double a = angleDeg * Math.PI / 180, cos = Math.Cos(a), sin = Math.Sin(a);
            var inner = new Xform
            {
                A = sx * cos, B = sx * sin, C = -sy * sin, D = sy * cos,
                E = insX - (sx * cos * baseX - sy * sin * baseY),
                F = insY - (sx * sin * baseX + sy * cos * baseY)
            };
            return new Xform
            {
                A = A * inner.A + C * inner.B, B = B * inner.A + D * inner.B,
                C = A * inner.C + C * inner.D, D = B * inner.C + D * inner.D,
                E = A * inner.E + C * inner.F + E, F = B * inner.E + D * inner.F + F
            };
        }

        /// <summary>The rotation, in degrees, this transform gives to the X axis.</summary>
        public double Angle => Math.Atan2(B, A) * 180 / Math.PI;
        public double Scale => Math.Sqrt(A * A + B * B);
    }
}
