// Stand-in for DevComponents DotNetBar: the enums the callers assign (values named from the callers).
namespace DevComponents.DotNetBar
{
    public enum eButtonStyle { Default, ImageAndText }
    public enum eImagePosition { Left, Top }
    public enum eDotNetBarStyle { StyleManagerControlled, Office2003, Office2007 }
    public enum eButtonColor { BlueWithBackground, OrangeWithBackground, Magenta }
    public enum eButtonTextAlignment { Center, Left }
    public enum eColorSchemePart { None, PanelText, PanelBackground, PanelBorder, PanelBackground2, ItemText, BarDockedBorder }
    public enum eBorderType { None, SingleLine, RaisedInner }
    public enum eBorderSide { None, Bottom }
    public enum eStyleBorderType { None, Solid }
    public enum eCollapseDirection { TopToBottom }
    public enum eOrientation { Horizontal, Vertical }
    public enum eHorizontalItemsAlignment { Left, Full }
    public enum eProgressItemType { Standard, Marquee }
}

namespace DevComponents.DotNetBar.Validator
{
    public enum eHighlightColor { None, Red }
}

// Namespaces 001_HOTEL only imports (FrmCheckIn.IdCardReader.vb); one placeholder each so the Imports resolve.
namespace DevComponents.DotNetBar.Metro { public class MetroPlaceholder { } }
namespace DevComponents.Collections { public class CollectionsPlaceholder { } }
