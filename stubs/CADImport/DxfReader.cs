// Stand-in for the CAD Import .NET control: reads a text DXF drawing into a CADImage. A DXF file is
// pairs of lines, a group code and its value; code 0 starts a record. Read here: the header's
// dimension decimals, separator and text height ($DIMDEC, $DIMDSEP, $DIMTXT), the LAYER table, the BLOCKS section and the
// entities LINE, LWPOLYLINE, POLYLINE with its VERTEX records, TEXT, MTEXT, DIMENSION and INSERT.
// Other records are skipped, and so are paper-space entities.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text.RegularExpressions;

namespace CADImport
{
    internal static class DxfReader
    {
        private class Record
        {
            public string Type;
            public readonly List<KeyValuePair<int, string>> Pairs = new List<KeyValuePair<int, string>>();

            public string S(int code, string def = null)
            {
                foreach (var p in Pairs) if (p.Key == code) return p.Value;
                return def;
            }

            public double D(int code, double def = 0)
            {
                string s = S(code);
                double d;
                return s != null && double.TryParse(s.Trim(), NumberStyles.Float, CultureInfo.InvariantCulture, out d) ? d : def;
            }

            public int I(int code, int def = 0)
            {
                string s = S(code);
                int i;
                return s != null && int.TryParse(s.Trim(), NumberStyles.Integer, CultureInfo.InvariantCulture, out i) ? i : def;
            }

            public bool Has(int code) => Pairs.Any(p => p.Key == code);

            public DPoint P(int codeX) => new DPoint(D(codeX), D(codeX + 10));
        }

        public static void Read(CADImage image, string text)
        {
            string[] lines = text.Replace("\r\n", "\n").Split('\n');
            var records = new List<Record>();
            Record cur = null;
            for (int i = 0; i + 1 < lines.Length; i += 2)
            {
                int code;
                if (!int.TryParse(lines[i].Trim(), NumberStyles.Integer, CultureInfo.InvariantCulture, out code))
                    throw new FormatException("Not a DXF drawing: line " + (i + 1) + " is not a group code.");
                string value = lines[i + 1].TrimEnd('\r');
                if (code == 0)
                {
                    cur = new Record { Type = value.Trim() };
                    records.Add(cur);
                }
                else if (cur != null)
                {
                    cur.Pairs.Add(new KeyValuePair<int, string>(code, value));
                }
            }

            string section = null;
            Block block = null;
            ObjPolyline polyline = null;
            foreach (var r in records)
            {
                if (r.Type == "SECTION")
                {
                    section = (r.S(2) ?? "").Trim();
                    if (section == "HEADER") ReadHeader(image, r);
                    continue;
                }
                if (r.Type == "ENDSEC" || r.Type == "EOF")
                {
                    section = null;
                    continue;
                }
                if (section == "TABLES")
                {
                    if (r.Type == "LAYER")
                    {
                        CADImage.Layer l = AddLayer(image, r.S(2, "0").Trim());
                        l.Color = r.I(62, 7);
                        l.Flags = r.I(70);
                    }
                    continue;
                }
                if (section != "BLOCKS" && section != "ENTITIES") continue;
                if (section == "BLOCKS" && r.Type == "BLOCK")
                {
                    block = new Block { Name = (r.S(2) ?? "").Trim(), BaseX = r.D(10), BaseY = r.D(20) };
                    image.Blocks[block.Name] = block;
                    continue;
                }
                if (r.Type == "ENDBLK")
                {
                    block = null;
                    continue;
                }
                if (polyline != null)
                {
                    if (r.Type == "VERTEX")
                    {
                        // Face records of a polyface mesh carry no position.
                        int flags = r.I(70);
                        if ((flags & 128) == 0 || (flags & 64) != 0)
                            polyline.Vertexes.Add(new Vertex3D(new Point3D(r.D(10), r.D(20))));
                        continue;
                    }
                    polyline = null;
                    if (r.Type == "SEQEND") continue;
                }
                ObjEntity e = ReadEntity(image, r);
                if (e == null) continue;
                if (r.Type == "POLYLINE") polyline = (ObjPolyline)e;
                if (section == "ENTITIES")
                {
                    // Dropping paper-space entities (group 67 equal to 1) leaves nothing of the
                    // drawing's paper layouts, whereas the real control keeps them on their
                    // layouts.
                    if (r.I(67) == 1) continue;
                    image.Entities.Add(e);
                }
                else if (block != null)
                {
                    block.Entities.Add(e);
                }
                AddLayer(image, e.Layer);
            }
        }

        private static CADImage.Layer AddLayer(CADImage image, string name)
        {
            CADImage.Layer l = image.FindLayer(name);
            if (l == null)
            {
                l = new CADImage.Layer { Name = name };
                image.Layers.Add(l);
            }
            return l;
        }

        private static void ReadHeader(CADImage image, Record r)
        {
            for (int i = 0; i + 1 < r.Pairs.Count; i++)
            {
                if (r.Pairs[i].Key != 9) continue;
                string name = r.Pairs[i].Value.Trim();
                double v;
                if (!double.TryParse(r.Pairs[i + 1].Value.Trim(), NumberStyles.Float, CultureInfo.InvariantCulture, out v)) continue;
                if (name == "$DIMDEC") image.DimDecimals = (int)Math.Max(0, Math.Min(8, v));
                if (name == "$DIMDSEP" && v > 0) image.DimDecimalSeparator = (char)(int)v;
                if (name == "$DIMTXT" && v > 0) image.DimTextHeight = v;
            }
        }

        private static ObjEntity ReadEntity(CADImage image, Record r)
        {
            ObjEntity e;
            switch (r.Type)
            {
                case "LINE":
                    e = new ObjLine { BeginPoint = r.P(10), EndPoint = r.P(11) };
                    break;
                case "LWPOLYLINE":
                    {
                        var pl = new ObjPolyline { Closed = (r.I(70) & 1) != 0 };
                        foreach (var p in r.Pairs)
                        {
                            double d;
                            // As with POLYLINE vertices, bulges (group 42) are skipped, so curved
                            // LWPOLYLINE segments become straight lines, where the real control
                            // draws the arcs.
                            if (p.Key != 10 && p.Key != 20) continue;
                            double.TryParse(p.Value.Trim(), NumberStyles.Float, CultureInfo.InvariantCulture, out d);
                            if (p.Key == 10) pl.Vertexes.Add(new Vertex3D(new Point3D(d, 0)));
                            else if (pl.Vertexes.Count > 0) pl.Vertexes[pl.Vertexes.Count - 1].Point.Y = d;
                        }
                        e = pl;
                        break;
                    }
                case "POLYLINE":
                    e = new ObjPolyline { Closed = (r.I(70) & 1) != 0 };
                    break;
                case "TEXT":
                    // The justification codes 72 and 73 and the alignment point (11, 21) are not
                    // read, so every TEXT is placed left-aligned on its baseline at the insertion
                    // point; the real control honours the justification.
                    e = new ObjText { Text = TextCodes(r.S(1, "")), Point = r.P(10), Height = r.D(40, 1), Angle = r.D(50) };
                    break;
                case "MTEXT":
                    {
                        string raw = string.Concat(r.Pairs.Where(p => p.Key == 3).Select(p => p.Value)) + r.S(1, "");
                        var mt = new ObjMText
                        {
                            Point = r.P(10), Height = r.D(40, 1),
                            // MTEXT gives its rotation in radians, or as a direction vector.
                            Angle = (r.Has(50) ? r.D(50) : Math.Atan2(r.D(21), r.D(11, 1))) * 180 / Math.PI
                        };
                        foreach (var line in MTextLines(raw)) mt.Texts.Add(line);
                        e = mt;
                        break;
                    }
                case "DIMENSION":
                    {
                        var dim = new ObjDimension
                        {
                            BlockName = r.S(2), DefPoint = r.P(10), TextPoint = r.P(11),
                            ExtPoint1 = r.P(13), ExtPoint2 = r.P(14), TextHeight = image.DimTextHeight
                        };
                        double m = r.Has(42) ? r.D(42) : Measure(r);
                        string shown = Math.Round(m, image.DimDecimals).ToString("F" + image.DimDecimals, CultureInfo.InvariantCulture)
                            .Replace('.', image.DimDecimalSeparator);
                        string raw = r.S(1, "");
                        dim.Text = raw == "" ? shown : raw.Replace("<>", shown);
                        e = dim;
                        break;
                    }
                case "INSERT":
                    e = new ObjInsert
                    {
                        BlockName = r.S(2), Point = r.P(10),
                        ScaleX = r.D(41, 1), ScaleY = r.D(42, 1), Angle = r.D(50)
                    };
                    break;
                // Every other entity type, among them CIRCLE, ARC, ELLIPSE, SPLINE, HATCH and
                // SOLID, gives null and is left out of the drawing, while the real control reads
                // and draws these.
                default:
                    return null;
            }
            e.Name = r.Type;
            e.Layer = (r.S(8) ?? "0").Trim();
            e.ColorIndex = r.I(62, 256);
            return e;
        }

        /// <summary>A dimension's measurement from its definition points, for drawings that do not store it.</summary>
        private static double Measure(Record r)
        {
            DPoint p10 = r.P(10), p13 = r.P(13), p14 = r.P(14), p15 = r.P(15);
            switch (r.I(70) & 7)
            {
                case 0:
                    {
                        double a = r.D(50) * Math.PI / 180;
                        return Math.Abs((p14.X - p13.X) * Math.Cos(a) + (p14.Y - p13.Y) * Math.Sin(a));
                    }
                case 1:
                    return Math.Sqrt(Math.Pow(p14.X - p13.X, 2) + Math.Pow(p14.Y - p13.Y, 2));
                case 3:
                case 4:
                    return Math.Sqrt(Math.Pow(p15.X - p10.X, 2) + Math.Pow(p15.Y - p10.Y, 2));
                default:
                    return 0;
            }
        }

        /// <summary>TEXT's special characters: %%d degree, %%p plus/minus, %%c diameter; %%u and %%o (underline, overline) are dropped.</summary>
        private static string TextCodes(string s)
        {
            return Regex.Replace(s, "%%[dDpPcCuUoO%]", m =>
            {
                switch (char.ToLowerInvariant(m.Value[2]))
                {
                    case 'd': return "\u00B0";
                    case 'p': return "\u00B1";
                    case 'c': return "\u00D8";
                    case '%': return "%";
                    default: return "";
                }
            });
        }

        /// <summary>The lines an MTEXT shows: split at \P, with its formatting codes taken out.</summary>
        private static IEnumerable<string> MTextLines(string raw)
        {
            string s = raw.Replace("\\\\", "\u0001").Replace("\\{", "\u0002").Replace("\\}", "\u0003");
            // Font, height, colour and width changes are stripped rather than applied, so every
            // MTEXT line is drawn in the entity's one height and colour, where the real control
            // renders that formatting.
            s = Regex.Replace(s, @"\\[ACcFfHhQqTtWwp][^;]*;", "");
            s = Regex.Replace(s, @"\\S([^;]*?)[\^#/]([^;]*);", "$1/$2");
            s = Regex.Replace(s, @"\\[LlOoKk]", "").Replace("\\~", " ").Replace("{", "").Replace("}", "");
            s = s.Replace("\u0001", "\\").Replace("\u0002", "{").Replace("\u0003", "}");
            return s.Split(new[] { "\\P", "\\n" }, StringSplitOptions.None).Select(TextCodes);
        }
    }
}
