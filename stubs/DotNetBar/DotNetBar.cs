// Stand-in for DevComponents DotNetBar (namespace DevComponents.DotNetBar): forms, buttons, panels and
// items as 001_HOTEL and 003_ZENRARA call them, built on plain WinForms controls.
using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    public class Office2007Form : Form
    {
        /// <summary>
        /// The corner sizes are only stored: the form keeps the standard Windows frame, while
        /// DotNetBar's Office2007Form paints its own Office 2007 styled frame.
        /// </summary>
        public int BottomLeftCornerSize { get; set; }
        public int BottomRightCornerSize { get; set; }
        public int TopLeftCornerSize { get; set; }
        public int TopRightCornerSize { get; set; }
    }

    public class ButtonX : Button
    {
        private bool isChecked;
        /// <summary>
        /// ColorTable and Style are stored but never drawn, so the button looks like a plain
        /// Button, and Checked shows only as a back colour.
        /// </summary>
        public eButtonColor ColorTable { get; set; }
        public eDotNetBarStyle Style { get; set; }
        public bool FocusCuesEnabled { get; set; }
        public bool Checked
        {
            get => isChecked;
            set { isChecked = value; BackColor = value ? SystemColors.GradientActiveCaption : Color.Empty; }
        }
        private eButtonTextAlignment textAlignment;
        public eButtonTextAlignment TextAlignment
        {
            get => textAlignment;
            set { textAlignment = value; TextAlign = value == eButtonTextAlignment.Left ? ContentAlignment.MiddleLeft : ContentAlignment.MiddleCenter; }
        }
    }

    // Shared painting of PanelEx and the title of ExpandablePanel from an ItemStyle.
    internal static class StylePainter
    {
        public static void Fill(Graphics g, Rectangle r, ItemStyle s, Color fallback)
        {
            if (r.Width <= 0 || r.Height <= 0) return;
            Color c1 = s.BackColor1.Color.IsEmpty ? fallback : s.BackColor1.Color;
            Color c2 = s.BackColor2.Color.IsEmpty ? c1 : s.BackColor2.Color;
            using (var b = new LinearGradientBrush(r, c1, c2, s.GradientAngle))
                g.FillRectangle(b, r);
            if (s.Border != eBorderType.None)
                using (var p = new Pen(s.BorderColor.Color.IsEmpty ? SystemColors.ControlDark : s.BorderColor.Color))
                    g.DrawRectangle(p, r.X, r.Y, r.Width - 1, r.Height - 1);
        }

        public static void Text(Graphics g, Rectangle r, string text, Font font, ItemStyle s, Color fallback)
        {
            using (var b = new SolidBrush(s.ForeColor.Color.IsEmpty ? fallback : s.ForeColor.Color))
            using (var f = new StringFormat { Alignment = s.Alignment, LineAlignment = StringAlignment.Center })
                g.DrawString(text, font, b, new Rectangle(r.X + s.MarginLeft, r.Y, r.Width - s.MarginLeft, r.Height), f);
        }
    }

    public class PanelEx : Panel
    {
        public PanelEx() { Style = new ItemStyle(this); SetStyle(ControlStyles.ResizeRedraw, true); }
        public ItemStyle Style { get; }
        public Color CanvasColor { get; set; }
        public eDotNetBarStyle ColorSchemeStyle { get; set; }

        protected override void OnPaintBackground(PaintEventArgs e)
        {
            base.OnPaintBackground(e);
            StylePainter.Fill(e.Graphics, ClientRectangle, Style, BackColor);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (!string.IsNullOrEmpty(Text)) StylePainter.Text(e.Graphics, ClientRectangle, Text, Font, Style, ForeColor);
        }

        protected override void OnTextChanged(EventArgs e) { base.OnTextChanged(e); Invalidate(); }
    }

    public class ExpandedChangeEventArgs : EventArgs
    {
        public ExpandedChangeEventArgs(bool newExpandedValue) { NewExpandedValue = newExpandedValue; }
        public bool NewExpandedValue { get; }
    }

    public delegate void ExpandChangeEventHandler(object sender, ExpandedChangeEventArgs e);

    public class ExpandablePanel : Panel
    {
        private bool expanded = true;
        private int expandedHeight;
        private int titleHeight;
        private string titleText;

        public ExpandablePanel()
        {
            Style = new ItemStyle(this);
            TitleStyle = new ItemStyle(this);
            TitleHeight = 26;
            SetStyle(ControlStyles.ResizeRedraw, true);
        }

        public event ExpandChangeEventHandler ExpandedChanged;
        public ItemStyle Style { get; }
        public ItemStyle TitleStyle { get; }
        /// <summary>
        /// AnimationTime and CollapseDirection are ignored: the panel always collapses at once to
        /// its title bar, whereas DotNetBar can animate the change and collapse in other
        /// directions.
        /// </summary>
        public int AnimationTime { get; set; }
        public Color CanvasColor { get; set; }
        public eCollapseDirection CollapseDirection { get; set; }
        public eDotNetBarStyle ColorSchemeStyle { get; set; }
        public int TitleHeight
        {
            get => titleHeight;
            set { titleHeight = value; Padding = new Padding(0, value, 0, 0); Invalidate(); }
        }
        public string TitleText { get => titleText; set { titleText = value; Invalidate(); } }

        // Collapsing shrinks the panel to its title bar; the event fires only on a real change.
        public bool Expanded
        {
            get => expanded;
            set
            {
                if (expanded == value) return;
                expanded = value;
                if (!value) { expandedHeight = Height; Height = TitleHeight; }
                else if (expandedHeight > 0) Height = expandedHeight;
                ExpandedChanged?.Invoke(this, new ExpandedChangeEventArgs(value));
            }
        }

        protected override void OnMouseClick(MouseEventArgs e)
        {
            base.OnMouseClick(e);
            if (e.Y < TitleHeight) Expanded = !Expanded;
        }

        protected override void OnPaintBackground(PaintEventArgs e)
        {
            base.OnPaintBackground(e);
            StylePainter.Fill(e.Graphics, new Rectangle(0, TitleHeight, Width, Height - TitleHeight), Style, BackColor);
            var title = new Rectangle(0, 0, Width, TitleHeight);
            StylePainter.Fill(e.Graphics, title, TitleStyle, SystemColors.GradientInactiveCaption);
            StylePainter.Text(e.Graphics, title, (expanded ? "\u25B2 " : "\u25BC ") + TitleText, Font, TitleStyle, ForeColor);
        }
    }

    // Hosts BaseItems: each item gets a plain control (ButtonItem -> Button) laid out in flow order.
    public class ItemPanel : FlowLayoutPanel
    {
        private int updating;
        private eOrientation orientation;

        public ItemPanel()
        {
            BackgroundStyle = new ElementStyle();
            Items = new SubItemsCollection(Rebuild);
        }

        public ElementStyle BackgroundStyle { get; }
        public SubItemsCollection Items { get; }
        public bool ContainerControlProcessDialogKey { get; set; }
        public eOrientation LayoutOrientation
        {
            get => orientation;
            set { orientation = value; FlowDirection = value == eOrientation.Vertical ? FlowDirection.TopDown : FlowDirection.LeftToRight; WrapContents = value != eOrientation.Vertical; }
        }

        public void BeginUpdate() { updating++; SuspendLayout(); }
        public void EndUpdate() { updating--; ResumeLayout(); Rebuild(); }

        private void Rebuild()
        {
            if (updating > 0) return;
            Controls.Clear();
            foreach (BaseItem item in Items)
            {
                var view = item.GetView();
                if (view != null) Controls.Add(view);
            }
        }
    }

    public class SubItemsCollection : CollectionBase
    {
        private readonly Action changed;
        public SubItemsCollection(Action changed) { this.changed = changed; }
        public BaseItem this[int index] => (BaseItem)List[index];
        public int Add(BaseItem item) => List.Add(item);
        public void AddRange(BaseItem[] items) { foreach (var i in items) InnerList.Add(i); changed?.Invoke(); }
        protected override void OnInsertComplete(int index, object value) => changed?.Invoke();
        protected override void OnRemoveComplete(int index, object value) => changed?.Invoke();
        protected override void OnClearComplete() => changed?.Invoke();
    }

    public class BaseItem : Component
    {
        private string text;
        private bool visible = true;
        private Control view;

        public BaseItem() { SubItems = new SubItemsCollection(null); }
        public string Name { get; set; }
        /// <summary>
        /// Tooltip is stored but never shown, unlike DotNetBar, which shows it when the pointer
        /// rests on the item.
        /// </summary>
        public string Tooltip { get; set; }
        public SubItemsCollection SubItems { get; }
        public string Text { get => text; set { text = value; if (view != null) view.Text = value; } }
        public bool Visible { get => visible; set { visible = value; if (view != null) view.Visible = value; } }

        internal Control GetView()
        {
            if (view == null)
            {
                view = CreateView();
                if (view == null) return null;
                view.Text = text;
                view.Visible = visible;
            }
            return view;
        }

        protected virtual Control CreateView() => null;
    }

    public class ButtonItem : BaseItem
    {
        public event EventHandler Click;
        /// <summary>
        /// ButtonStyle is ignored, and Image is read only when the view is first created, so an
        /// image set afterwards is not shown, unlike DotNetBar, where changing Image repaints the
        /// item.
        /// </summary>
        public eButtonStyle ButtonStyle { get; set; }
        public Image Image { get; set; }
        public eImagePosition ImagePosition { get; set; }
        public object Tag { get; set; }

        public void PerformClick() => Click?.Invoke(this, EventArgs.Empty);

        protected override Control CreateView()
        {
            var b = new Button { AutoSize = true, Image = Image };
            if (Image != null)
                b.TextImageRelation = ImagePosition == eImagePosition.Top ? TextImageRelation.ImageAboveText : TextImageRelation.ImageBeforeText;
            b.Click += (s, e) => PerformClick();
            return b;
        }
    }

    public class LabelItem : BaseItem
    {
        public Color BackColor { get; set; }
        /// <summary>
        /// Border and padding settings are only stored; the label is drawn without them.
        /// </summary>
        public eBorderSide BorderSide { get; set; }
        public eBorderType BorderType { get; set; }
        public int PaddingBottom { get; set; }
        public int PaddingLeft { get; set; }
        public int PaddingRight { get; set; }
        public int PaddingTop { get; set; }
        public Color SingleLineColor { get; set; }

        protected override Control CreateView() => new Label { AutoSize = true, BackColor = BackColor.IsEmpty ? Color.Transparent : BackColor };
    }

    public class ItemContainer : BaseItem
    {
        public ElementStyle BackgroundStyle { get; } = new ElementStyle();
        public eHorizontalItemsAlignment HorizontalItemAlignment { get; set; }
        public int ItemSpacing { get; set; }
        public bool MultiLine { get; set; }

        // The items are drawn when the panel is shown: designers add a container to its panel
        // before they add its sub-items and set their images.
        protected override Control CreateView()
        {
            var p = new FlowLayoutPanel { AutoSize = true };
            p.HandleCreated += (s, e) =>
            {
                p.WrapContents = MultiLine;
                p.Controls.Clear();
                foreach (BaseItem item in SubItems)
                {
                    var v = item.GetView();
                    if (v != null) p.Controls.Add(v);
                }
            };
            return p;
        }
    }

    public class TabItem : BaseItem
    {
        public TabItem() { }
        public TabItem(IContainer container) { container?.Add(this); }
    }
}

namespace DevComponents.DotNetBar.Controls
{
    // The logo on HOTEL's login form; only Image is used.
    public class ReflectionImage : PictureBox
    {
        /// <summary>
        /// Draws the image only, without the mirrored reflection that DotNetBar's control paints
        /// beneath it.
        /// </summary>
        public ReflectionImage() { SizeMode = PictureBoxSizeMode.Zoom; }
    }

    public class TextBoxX : TextBox
    {
        public ElementStyle Border { get; } = new ElementStyle();
    }

    public class CheckBoxX : CheckBox
    {
        public ElementStyle BackgroundStyle { get; } = new ElementStyle();
        public eDotNetBarStyle Style { get; set; }
    }

    public class ProgressBarX : Control
    {
        private int value;
        public ProgressBarX() { SetStyle(ControlStyles.ResizeRedraw, true); }
        public ElementStyle BackgroundStyle { get; } = new ElementStyle();
        public eProgressItemType ProgressType { get; set; }
        /// <summary>
        /// There is no Minimum or Maximum: Value is read as a percentage from 0 to 100, while
        /// DotNetBar's ProgressBarX scales it between its Minimum and Maximum.
        /// </summary>
        public int Value { get => value; set { this.value = value; Invalidate(); } }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            int w = Width * Math.Max(0, Math.Min(100, value)) / 100;
            e.Graphics.FillRectangle(SystemBrushes.Highlight, 0, 0, w, Height);
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1);
        }
    }
}

namespace DevComponents.DotNetBar.Validator
{
    public class ValidatorBase : Component
    {
        public string ErrorMessage { get; set; }
        public eHighlightColor HighlightColor { get; set; }
    }

    public class RequiredFieldValidator : ValidatorBase
    {
        /// <summary>
        /// Validators here only hold their message and check nothing, while DotNetBar's validators
        /// test the control's value when their SuperValidator validates.
        /// </summary>
        public RequiredFieldValidator() { }
        public RequiredFieldValidator(string errorMessage) { ErrorMessage = errorMessage; }
    }

    public class CustomValidator : ValidatorBase { }

    // Colours a control's background while it has the focus.
    public class Highlighter : Component
    {
        public Control ContainerControl { get; set; }
        public eHighlightColor FocusHighlightColor { get; set; }

        public void SetHighlightOnFocus(Control control, bool highlight)
        {
            if (!highlight) return;
            Color normal = control.BackColor;
            // Only eHighlightColor.Red changes anything here, and other colours leave the control
            // as it was, while DotNetBar's Highlighter marks the focused control in each of its
            // colours.
            control.Enter += (s, e) => { if (FocusHighlightColor == eHighlightColor.Red) control.BackColor = Color.MistyRose; };
            control.Leave += (s, e) => control.BackColor = normal;
        }
    }
}

namespace DevComponents.Editors
{
    public class ComboItem : Component
    {
        public string Text { get; set; }
        public override string ToString() => Text;
    }
}
