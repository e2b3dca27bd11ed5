// Stand-in for the vendor control library (not its code): a label with appearance settings.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
    public class UltraLabel : Label
    {
        public Appearance Appearance { get; set; } = new Appearance();
        public bool UseAppStyling { get; set; } = true;
        /// <summary>The label's padding is a horizontal and vertical extent.</summary>
        public new Size Padding { get; set; }
        public UIElementBorderStyle BorderStyleOuter { get; set; }
        public System.Drawing.Color BackColorInternal { get; set; }
        public bool WrapText { get; set; } = true;
        public System.Drawing.Size InnerBorderPadding { get; set; }
        public System.Drawing.Color ImageTransparentColor { get; set; }
        public System.Drawing.Size ImageSize { get; set; }
        public TextRenderingMode TextRenderingMode { get; set; }
        public UIElementBorderStyle BorderStyleInner { get; set; }
        public Appearance HotTrackAppearance { get; set; } = new Appearance();
        public DefaultableBoolean UseHotTracking { get; set; }
        public DefaultableBoolean UseOsThemes { get; set; }
        /// <summary>The application style's style set the label takes its look from.</summary>
        public string StyleSetName { get; set; }

        private IUIElementDrawFilter drawFilter;
        private IUIElementCreationFilter creationFilter;
        private UltraLabelUIElement mainUIElement;

        /// <summary>A filter drawing the label's elements: while one is set the label is drawn through its elements and the filter is asked for each.</summary>
        public IUIElementDrawFilter DrawFilter
        {
            get { return this.drawFilter; }
            set { this.drawFilter = value; this.Invalidate(); }
        }

        /// <summary>A filter shaping the label's elements (asked whenever they are made again).</summary>
        public IUIElementCreationFilter CreationFilter
        {
            get { return this.creationFilter; }
            set { this.creationFilter = value; this.MainUIElement.DirtyChildElements(true); }
        }

        /// <summary>The element covering the label (its rectangle the client area).</summary>
        public UltraLabelUIElement MainUIElement
        {
            get
            {
                if (this.mainUIElement == null)
                    this.mainUIElement = new UltraLabelUIElement(this);
                this.mainUIElement.Rect = this.ClientRectangle;
                return this.mainUIElement;
            }
        }

        protected override void OnTextChanged(System.EventArgs e)
        {
            base.OnTextChanged(e);
            this.MainUIElement.DirtyChildElements(true);
        }

        /// <summary>Without filters, a plain label; with one, the background and then each element: a text (unless the draw filter draws it) or a button.</summary>
        protected override void OnPaint(PaintEventArgs e)
        {
            if (this.drawFilter == null && this.creationFilter == null)
            {
                base.OnPaint(e);
                return;
            }
            UIElement main = this.MainUIElement;
            main.VerifyChildElements(true);
            this.PaintElements(e.Graphics, main);
        }

        private void PaintElements(Graphics graphics, UIElement element)
        {
            foreach (UIElement child in element.ChildElements)
            {
                UIElementDrawParams drawParams = new UIElementDrawParams { Graphics = graphics, Element = child, ElementDrawingRect = child.Rect };
                bool drawn = false;
                if (this.drawFilter != null && (this.drawFilter.GetPhasesToFilter(ref drawParams) & DrawPhase.BeforeDrawForeground) != 0)
                    drawn = this.drawFilter.DrawElement(DrawPhase.BeforeDrawForeground, ref drawParams);
                ButtonUIElementBase button = child as ButtonUIElementBase;
                TextUIElement text = child as TextUIElement;
                if (!drawn && button != null)
                    button.Draw(graphics, this.Font);
                else if (!drawn && text != null)
                    TextRenderer.DrawText(graphics, text.Text, this.Font, text.Rect, this.ForeColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.WordBreak);
                this.PaintElements(graphics, child);
            }
        }

        /// <summary>A click on a button element raises its ElementClick.</summary>
        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            if (e.Button != MouseButtons.Left)
                return;
            UIElement main = this.MainUIElement;
            main.VerifyChildElements(true);
            ButtonUIElementBase button = main.ElementFromPoint(e.Location) as ButtonUIElementBase;
            if (button != null)
                button.OnElementClick();
        }
    }
}
