// Stand-in for SpreadsheetGear: the enumerations and the colour type the program names.
namespace SpreadsheetGear
{
    public enum FileFormat { Excel8 = 2, OpenXMLWorkbook = 51, CSV = 6, UnicodeText = 42 }

    public enum HAlign { General = 1, Left = 2, Center = 3, Right = 4 }

    public enum VAlign { Top = 1, Center = 2, Bottom = 3 }

    public enum BordersIndex { EdgeLeft = 7, EdgeTop = 8, EdgeBottom = 9, EdgeRight = 10 }

    // Both spellings of the continuous line are in use by the callers.
    public enum LineStyle { None = 0, Continuous = 1, Continous = 1, SlantDashDot = 13 }

    public enum BorderWeight { Hairline = 1, Thin = 2, Medium = 3, Thick = 4 }
}

namespace SpreadsheetGear.Drawing
{
    public struct Color
    {
        private readonly int _argb;

        private Color(int argb) { _argb = argb; }

        public static Color FromArgb(int argb) { return new Color(argb); }

        public static Color FromArgb(int red, int green, int blue) { return new Color(unchecked((int)0xFF000000) | (red & 0xFF) << 16 | (green & 0xFF) << 8 | (blue & 0xFF)); }

        public static implicit operator Color(System.Drawing.Color color) { return new Color(color.ToArgb()); }

        public int ToArgb() { return _argb; }

        public override string ToString() { return _argb.ToString(System.Globalization.CultureInfo.InvariantCulture); }
    }
}

namespace SpreadsheetGear.Advanced.Cells
{
    public enum ValueType { Empty = 0, Number = 1, Text = 2, Logical = 3, Error = 4 }

    public interface IValue
    {
        ValueType Type { get; }
        string Text { get; }
        double Number { get; }
        bool Logical { get; }
    }

    public interface IValues
    {
        // Nothing for an empty cell.
        IValue this[int row, int column] { get; }
    }
}
