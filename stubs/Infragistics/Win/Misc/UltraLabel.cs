// Stand-in for the vendor control library (not its code): a label with appearance settings.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
    public class UltraLabel : Label
    {
        private Appearance appearance;

        /// <summary>Where no appearance fills it, the label shows what lies behind it.</summary>
        public UltraLabel()
        {
            this.BackColor = Color.Transparent;
        }

        /// <summary>The label's look: back colours (a gradient), fore colour, bold font and image are drawn; a change draws the label again.</summary>
        public Appearance Appearance
        {
            get
            {
                if (this.appearance == null)
                    this.Appearance = new Appearance();
                return this.appearance;
            }
            set
            {
                this.appearance = value ?? new Appearance();
                this.appearance.Changed += (sender, e) => { this.Invalidate(); this.FitAutoSize(); };
                this.Invalidate();
                this.FitAutoSize();
            }
        }

        /// <summary>An auto-sized label is sized again for its look (by itself, or by its parent's layout).</summary>
        private void FitAutoSize()
        {
            if (!this.AutoSize)
                return;
            if (this.Parent is FlowLayoutPanel || this.Parent is TableLayoutPanel)
                this.Parent.PerformLayout(this, "Appearance");
            else
                this.Size = this.GetPreferredSize(Size.Empty);
        }

        /// <summary>An auto-sized label fits its text as drawn without filters: in the appearance's font (its size, name and bold), after its image.</summary>
        public override Size GetPreferredSize(Size proposedSize)
        {
            Image image = this.Appearance.Image as Image;
            Font font = AppearancePainting.CreateFont(this.Font, this.Appearance.FontData);
            bool bold = this.LookIsBold;
            if (this.drawFilter != null || this.creationFilter != null || image == null && font == null && !bold)
            {
                if (font != null)
                    font.Dispose();
                return base.GetPreferredSize(proposedSize);
            }
            using (font)
            using (Font boldFont = bold ? new Font(font ?? this.Font, FontStyle.Bold) : null)
            {
                int maxWidth = this.MaximumSize.Width > 0 ? this.MaximumSize.Width : int.MaxValue;
                Size text = TextRenderer.MeasureText(this.Text, boldFont ?? font ?? this.Font, new Size(maxWidth, int.MaxValue), maxWidth < int.MaxValue ? TextFormatFlags.WordBreak : TextFormatFlags.SingleLine);
                int imageWidth = image != null ? image.Width + 4 : 0;
                Padding padding = base.Padding;
                return new Size(System.Math.Min(maxWidth, text.Width + imageWidth + padding.Horizontal), System.Math.Max(text.Height, image != null ? image.Height : 0) + padding.Vertical);
            }
        }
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
        private DefaultableBoolean useHotTracking;

        /// <summary>While True, the HotTrackAppearance's settings are drawn over the Appearance's when the mouse is over the label.</summary>
        public DefaultableBoolean UseHotTracking
        {
            get { return this.useHotTracking; }
            set { this.useHotTracking = value; this.Invalidate(); }
        }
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

        private bool mouseOver;

        protected override void OnMouseEnter(System.EventArgs e)
        {
            base.OnMouseEnter(e);
            this.mouseOver = true;
            this.Invalidate();
        }

        protected override void OnMouseLeave(System.EventArgs e)
        {
            base.OnMouseLeave(e);
            this.mouseOver = false;
            this.Invalidate();
        }

        /// <summary>The setting of the hot-track appearance while the label is hot-tracked and that one sets it, else of the Appearance.</summary>
        private T Look<T>(System.Func<Appearance, T> setting, System.Func<T, bool> isSet)
        {
            if (this.mouseOver && this.useHotTracking == DefaultableBoolean.True && this.HotTrackAppearance != null && isSet(setting(this.HotTrackAppearance)))
                return setting(this.HotTrackAppearance);
            return setting(this.Appearance);
        }

        private bool LookIsBold
        {
            get { return this.Look(a => a.FontData.Bold == DefaultableBoolean.True, bold => bold); }
        }

        /// <summary>The appearance's back colour fills the label, blended to BackColor2 in the BackGradientStyle's direction.</summary>
        protected override void OnPaintBackground(PaintEventArgs e)
        {
            base.OnPaintBackground(e);
            Color back = this.Look(a => a.BackColor, c => !c.IsEmpty), back2 = this.Look(a => a.BackColor2, c => !c.IsEmpty);
            GradientStyle style = this.Look(a => a.BackGradientStyle, g => g != GradientStyle.Default);
            Rectangle r = this.ClientRectangle;
            if (back.IsEmpty || r.Width <= 0 || r.Height <= 0)
                return;
            string name = style.ToString();
            if (back2.IsEmpty || style == GradientStyle.None || style == GradientStyle.Default)
                using (SolidBrush brush = new SolidBrush(back))
                    e.Graphics.FillRectangle(brush, r);
            else
                using (System.Drawing.Drawing2D.LinearGradientBrush brush = new System.Drawing.Drawing2D.LinearGradientBrush(r, back, back2,
                    name.StartsWith("Horizontal") || name.Contains("Left") || name.Contains("Right") ? System.Drawing.Drawing2D.LinearGradientMode.Horizontal
                    : name == "ForwardDiagonal" ? System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
                    : name == "BackwardDiagonal" ? System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal : System.Drawing.Drawing2D.LinearGradientMode.Vertical))
                    e.Graphics.FillRectangle(brush, r);
        }

        /// <summary>A new reading order draws the label anew (its image and text mirrored).</summary>
        protected override void OnRightToLeftChanged(System.EventArgs e)
        {
            base.OnRightToLeftChanged(e);
            this.Invalidate();
        }

        /// <summary>Without filters, a plain label (in the appearance's fore colour and bold font, its image left of the text, where set);
        /// with one, the background and then each element: a text (unless the draw filter draws it) or a button.</summary>
        protected override void OnPaint(PaintEventArgs e)
        {
            Image image = this.Appearance.Image as Image;
            if (this.drawFilter == null && this.creationFilter == null)
            {
                Color fore = this.Look(a => a.ForeColor, c => !c.IsEmpty);
                bool bold = this.LookIsBold;
                Font font = AppearancePainting.CreateFont(this.Font, this.Appearance.FontData);
                bool rightToLeft = this.RightToLeft == RightToLeft.Yes;
                if (image == null && fore.IsEmpty && !bold && font == null && !rightToLeft)
                {
                    base.OnPaint(e);
                    return;
                }
                Rectangle r = this.ClientRectangle;
                if (image != null)
                {
                    e.Graphics.DrawImage(image, rightToLeft ? r.Right - image.Width - 2 : r.X + 2, r.Y + (r.Height - image.Height) / 2, image.Width, image.Height);
                    r = rightToLeft ? Rectangle.FromLTRB(r.X, r.Y, r.Right - image.Width - 4, r.Bottom) : Rectangle.FromLTRB(r.X + image.Width + 4, r.Y, r.Right, r.Bottom);
                }
                // Right to left, the image stands at the right and the text's alignment is mirrored.
                string align = this.TextAlign.ToString();
                if (rightToLeft)
                    align = align.EndsWith("Left") ? align.Replace("Left", "Right") : align.Replace("Right", "Left");
                TextFormatFlags flags = TextFormatFlags.WordBreak | (align.EndsWith("Center") ? TextFormatFlags.HorizontalCenter : align.EndsWith("Right") ? TextFormatFlags.Right : TextFormatFlags.Left)
                    | (align.StartsWith("Middle") ? TextFormatFlags.VerticalCenter : align.StartsWith("Bottom") ? TextFormatFlags.Bottom : TextFormatFlags.Top);
                using (font)
                using (Font boldFont = bold ? new Font(font ?? this.Font, FontStyle.Bold) : null)
                    TextRenderer.DrawText(e.Graphics, this.Text, boldFont ?? font ?? this.Font, r, !this.Enabled ? SystemColors.GrayText : fore.IsEmpty ? this.ForeColor : fore, flags);
                return;
            }
            if (image != null)
                e.Graphics.DrawImage(image, 2, (this.ClientSize.Height - image.Height) / 2, image.Width, image.Height);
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
