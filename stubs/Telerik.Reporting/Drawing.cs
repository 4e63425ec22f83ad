// Stand-in for the reporting library's drawing types (units, positions, styles, style rules, shapes):
// the members the project's reports set, and what the stand-in's processor reads of them.
using System.Collections.Generic;
using System.Drawing;

namespace Telerik.Reporting.Drawing
{
    /// <summary>
    /// Only centimetres and points exist in this stub, unlike the library's UnitType, which also
    /// has inches, millimetres, pixels and other units.
    /// </summary>
    public enum UnitType { Cm, Point }

    public struct Unit
    {
        public Unit(double value, UnitType type) { Value = value; Type = type; }

        public double Value { get; }
        public UnitType Type { get; }

        internal double ToPoints()
        {
            return Type == UnitType.Cm ? Value * 72 / 2.54 : Value;
        }
    }

    public struct PointU
    {
        public PointU(Unit x, Unit y) { X = x; Y = y; }
        public Unit X { get; }
        public Unit Y { get; }
    }

    public struct SizeU
    {
        public SizeU(Unit width, Unit height) { Width = width; Height = height; }
        public Unit Width { get; }
        public Unit Height { get; }
    }

    public enum HorizontalAlign { Left, Right }

    /// <summary>
    /// Bottom is absent here, unlike the library's VerticalAlign.
    /// </summary>
    public enum VerticalAlign { Top, Middle }

    public class Font
    {
        public string Name { get; set; }
        public Unit Size { get; set; }
        public bool Bold { get; set; }
        public bool Italic { get; set; }
        public bool Strikeout { get; set; }
        public bool Underline { get; set; }

        public FontStyle Style
        {
            get
            {
                return (Bold ? FontStyle.Bold : 0) | (Italic ? FontStyle.Italic : 0)
                    | (Strikeout ? FontStyle.Strikeout : 0) | (Underline ? FontStyle.Underline : 0);
            }
            set
            {
                Bold = (value & FontStyle.Bold) != 0;
                Italic = (value & FontStyle.Italic) != 0;
                Strikeout = (value & FontStyle.Strikeout) != 0;
                Underline = (value & FontStyle.Underline) != 0;
            }
        }
    }

    public class Style
    {
        public Color Color { get; set; }
        public Color BackgroundColor { get; set; }
        public Font Font { get; } = new Font();
        public HorizontalAlign TextAlign { get; set; }
        public VerticalAlign VerticalAlign { get; set; }
        public bool Visible { get; set; } = true;
    }

    public interface ISelector
    {
    }

    /// <summary>Selects the items whose StyleName is this name.</summary>
    public class StyleSelector : ISelector
    {
        public StyleSelector(string styleName) { StyleName = styleName; }
        public string StyleName { get; }
    }

    public class StyleRule
    {
        public List<ISelector> Selectors { get; } = new List<ISelector>();
        public Style Style { get; } = new Style();
    }
}

namespace Telerik.Reporting.Drawing.Shapes
{
    public enum LineDirection { EW }

    public class LineShape
    {
        public LineShape(LineDirection direction) { Direction = direction; }
        public LineDirection Direction { get; }
    }
}
