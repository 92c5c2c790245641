// Stand-in for CristiPotlog.ChartControl: a chart control with one series of (date, value) points
// drawn as a filled line over a date axis (X) and a value axis (Y); only the members the parts use.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace CristiPotlog.ChartControl
{
    /// <summary>
    /// Stores the chart's settings as plain properties but paints only the series line, an optional
    /// translucent fill, a baseline and the chart title; the legend, axis labels, axis titles and
    /// projections are kept without being drawn. Adding values to the series or clearing them
    /// invalidates the control. OnPaint places dates from the axis minimum, or from the earliest
    /// point when the date scale autoscales or its range is empty. It places values against the
    /// axis maximum, raised to the largest Y when autoscaling and replaced by 1 when not positive.
    /// </summary>
    public enum ChartLegendPosition { None, Bottom, Right, Top, Left }

    public class ChartSeriesValue
    {
        public ChartSeriesValue() { }
        public ChartSeriesValue(DateTime x, double y) { X = x; Y = y; }
        public DateTime X { get; set; }
        public double Y { get; set; }
    }

    public class ChartBorder
    {
        public Color Color { get; set; } = Color.Black;
        public DashStyle Dash { get; set; }
        public float Weight { get; set; } = 1f;
    }

    public class ChartLegend
    {
        public ChartBorder Border { get; } = new ChartBorder();
        public ChartLegendPosition Position { get; set; }
    }

    public class ChartTitle
    {
        public string Text { get; set; } = "";
        public Font Font { get; set; } = Control.DefaultFont;
        public int PozY { get; set; }
    }

    public class ChartLabels
    {
        public Font Font { get; set; } = Control.DefaultFont;
        public float Rotation { get; set; }
        public bool Visible { get; set; } = true;
    }

    public class ChartFill
    {
        public Color FillColor { get; set; } = Color.Blue;
        public bool UseFill { get; set; }
    }

    public class ChartLine { public float Weight { get; set; } = 1f; }
    public class ChartProjections { public bool Visible { get; set; } }

    public class ChartSeriesValues : List<ChartSeriesValue>
    {
        internal Control owner;
        public new void Add(ChartSeriesValue v) { base.Add(v); owner?.Invalidate(); }
        public new void AddRange(IEnumerable<ChartSeriesValue> v) { base.AddRange(v); owner?.Invalidate(); }
        public new void Clear() { base.Clear(); owner?.Invalidate(); }
    }

    public class ChartSeries
    {
        public ChartSeriesValues Values { get; } = new ChartSeriesValues();
        public ChartFill Fill { get; } = new ChartFill();
        public ChartLabels Labels { get; } = new ChartLabels();
        public ChartTitle Title { get; } = new ChartTitle();
        public ChartLine Line { get; } = new ChartLine();
        public ChartProjections Projections { get; } = new ChartProjections();
    }

    /// <summary>The date axis: Minimum..Maximum drawn from MinimumScalePosition, ScaleFactor pixels a day when not AutoScale.</summary>
    public class ChartDateScale
    {
        public DateTime Minimum { get; set; }
        public DateTime Maximum { get; set; }
        public long MajorUnit { get; set; } = 1;
        public long MinorUnit { get; set; } = 1;
        public double ScaleFactor { get; set; }
        public bool AutoScale { get; set; } = true;
        public int MinimumScalePosition { get; set; }
    }

    public class ChartValueScale
    {
        public double Minimum { get; set; }
        public double Maximum { get; set; } = 10;
        public long MajorUnit { get; set; } = 1;
        public long MinorUnit { get; set; } = 1;
        public bool AutoScale { get; set; } = true;
    }

    public class ChartXAxis { public ChartDateScale Scale { get; } = new ChartDateScale(); public ChartLabels Labels { get; } = new ChartLabels(); public ChartTitle Title { get; } = new ChartTitle(); }
    public class ChartYAxis { public ChartValueScale Scale { get; } = new ChartValueScale(); public ChartLabels Labels { get; } = new ChartLabels(); public ChartTitle Title { get; } = new ChartTitle(); }

    public class Chart : Control
    {
        public Chart() { DoubleBuffered = true; Series.Values.owner = this; }
        public ChartSeries Series { get; } = new ChartSeries();
        public ChartLegend Legend { get; } = new ChartLegend();
        public ChartTitle Title { get; } = new ChartTitle();
        public ChartXAxis XAxis { get; } = new ChartXAxis();
        public ChartYAxis YAxis { get; } = new ChartYAxis();

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var g = e.Graphics;
            var v = Series.Values;
            if (v.Count == 0) return;
            DateTime min = XAxis.Scale.Minimum, max = XAxis.Scale.Maximum;
            double ymax = YAxis.Scale.Maximum;
            if (XAxis.Scale.AutoScale || max <= min)
            {
                min = v[0].X; max = v[0].X;
                foreach (var p in v) { if (p.X < min) min = p.X; if (p.X > max) max = p.X; }
            }
            if (YAxis.Scale.AutoScale) foreach (var p in v) if (p.Y > ymax) ymax = p.Y;
            if (ymax <= 0) ymax = 1;
            int left = XAxis.Scale.MinimumScalePosition;
            double perDay = !XAxis.Scale.AutoScale && XAxis.Scale.ScaleFactor > 0 ? XAxis.Scale.ScaleFactor
                : (Width - left) / Math.Max(1e-9, (max - min).TotalDays);
            int bottom = Height - 15;
            var pts = new List<PointF>();
            foreach (var p in v)
                pts.Add(new PointF(left + (float)((p.X - min).TotalDays * perDay), bottom - (float)(p.Y / ymax * (bottom - 10))));
            pts.Sort((a, b) => a.X.CompareTo(b.X));
            using (var pen = new Pen(Series.Fill.FillColor, Series.Line.Weight))
            {
                if (pts.Count > 1) g.DrawLines(pen, pts.ToArray());
                if (Series.Fill.UseFill && pts.Count > 1)
                {
                    var poly = new List<PointF>(pts) { new PointF(pts[pts.Count - 1].X, bottom), new PointF(pts[0].X, bottom) };
                    using (var b = new SolidBrush(Color.FromArgb(80, Series.Fill.FillColor))) g.FillPolygon(b, poly.ToArray());
                }
            }
            g.DrawLine(Pens.Black, left, bottom, Width, bottom);
            if (!string.IsNullOrEmpty(Title.Text)) g.DrawString(Title.Text, Title.Font, Brushes.Black, left, 0);
        }
    }
}
