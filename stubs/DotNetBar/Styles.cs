// Stand-in for DevComponents DotNetBar: the style objects reached through PanelEx/ExpandablePanel.Style,
// .TitleStyle and .BackgroundStyle/.Border (the callers never name these types).
using System.Drawing;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    public class ColorEx
    {
        private readonly Control owner;
        private Color color = Color.Empty;
        public ColorEx(Control owner) { this.owner = owner; }
        public eColorSchemePart ColorSchemePart { get; set; }
        public Color Color { get => color; set { color = value; owner?.Invalidate(); } }
    }

    public class ItemStyle
    {
        public ItemStyle(Control owner)
        {
            BackColor1 = new ColorEx(owner); BackColor2 = new ColorEx(owner);
            BorderColor = new ColorEx(owner); ForeColor = new ColorEx(owner);
        }
        public ColorEx BackColor1 { get; }
        public ColorEx BackColor2 { get; }
        public ColorEx BorderColor { get; }
        public ColorEx ForeColor { get; }
        public int GradientAngle { get; set; }
        public StringAlignment Alignment { get; set; }
        public eBorderType Border { get; set; }
        public int MarginLeft { get; set; }
        public eBorderSide BorderSide { get; set; }
    }

    public class ElementStyle
    {
        public string Class { get; set; }
        public Color BackColor { get; set; }
        public Color BorderColor { get; set; }
        public eStyleBorderType BorderTop { get; set; }
        public eStyleBorderType BorderBottom { get; set; }
        public eStyleBorderType BorderLeft { get; set; }
        public eStyleBorderType BorderRight { get; set; }
        public int BorderTopWidth { get; set; }
        public int BorderBottomWidth { get; set; }
        public int BorderLeftWidth { get; set; }
        public int BorderRightWidth { get; set; }
        public int PaddingTop { get; set; }
        public int PaddingBottom { get; set; }
        public int PaddingLeft { get; set; }
        public int PaddingRight { get; set; }
    }
}
