// Stand-in for the vendor control library (not its code): a check box editor.
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
    public class UltraCheckEditor : CheckBox, ISupportInitialize
    {
        public Infragistics.Win.Appearance CheckedAppearance { get; set; } = new Infragistics.Win.Appearance();
        public Infragistics.Win.IUIElementDrawFilter DrawFilter { get; set; }
        public UIElementBorderStyle BorderStyle { get; set; }
        public event Infragistics.Win.ToggleEditorBase.BeforeCheckStateChangedHandler BeforeCheckStateChanged;

        /// <summary>A click changes the check state unless a BeforeCheckStateChanged handler cancels it.</summary>
        protected override void OnClick(System.EventArgs e)
        {
            CancelEventArgs before = new CancelEventArgs();
            if (this.BeforeCheckStateChanged != null)
                this.BeforeCheckStateChanged(this, before);
            if (before.Cancel)
                return;
            base.OnClick(e);
        }

        public new Infragistics.Win.Appearance Appearance { get; set; } = new Infragistics.Win.Appearance();

        /// <summary>Set through CheckState, so that CheckStateChanged is raised along with CheckedChanged as on .NET (Mono's CheckBox raises only CheckedChanged here).</summary>
        public new bool Checked
        {
            get { return base.Checked; }
            set { this.CheckState = value ? CheckState.Checked : CheckState.Unchecked; }
        }

        private UltraCheckEditorUIElement uiElement;

        /// <summary>The element covering the control (its rectangle the client area).</summary>
        public UltraCheckEditorUIElement UIElement
        {
            get
            {
                if (this.uiElement == null)
                    this.uiElement = new UltraCheckEditorUIElement(this);
                this.uiElement.Rect = this.ClientRectangle;
                return this.uiElement;
            }
        }

        private GlyphInfoBase glyphInfo;

        /// <summary>The glyph drawn for the check box; a CheckBoxImageGlyphInfo is drawn as its images.</summary>
        public GlyphInfoBase GlyphInfo
        {
            get { return this.glyphInfo; }
            set { this.glyphInfo = value; this.Invalidate(); }
        }
        public string StyleLibraryName { get; set; }
        public DefaultableBoolean UseOsThemes { get; set; }
        private UIElementButtonStyle buttonStyle;

        /// <summary>The check box's look: each style its own back colour and flat or popup box (StyleLook).</summary>
        public UIElementButtonStyle ButtonStyle
        {
            get { return this.buttonStyle; }
            set { this.buttonStyle = value; StyleLook.Apply(this, value); }
        }
        public bool UseAppStyling { get; set; } = true;
        public System.Drawing.Color BackColorInternal { get; set; }
        public bool UseMnemonics { get; set; } = true;

        /// <summary>The check state as a value: true or false, DBNull when indeterminate; a non-boolean value sets the indeterminate state.</summary>
        public object CheckedValue
        {
            get { return this.CheckState == CheckState.Indeterminate ? (object)System.DBNull.Value : this.Checked; }
            set
            {
                if (value is bool)
                    this.Checked = (bool)value;
                else
                    this.CheckState = CheckState.Indeterminate;
            }
        }

        /// <summary>Raised when the check state changes.</summary>
        public event System.EventHandler CheckedValueChanged;

        protected override void OnCheckStateChanged(System.EventArgs e)
        {
            base.OnCheckStateChanged(e);
            if (this.CheckedValueChanged != null)
                this.CheckedValueChanged(this, e);
        }

        /// <summary>Under touch metrics the check box is drawn again over Mono's, half as large again, its text after it; so is an image glyph, at its size,
        /// and right to left the box at the right with the text before it.</summary>
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            int size = Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 13);
            CheckBoxImageGlyphInfo images = this.GlyphInfo as CheckBoxImageGlyphInfo;
            // The library's glyph styles by name: Standard is drawn raised, the Office ones blue.
            string style = this.GlyphInfo == null || images != null ? string.Empty : this.GlyphInfo.ToString();
            bool rightToLeft = this.RightToLeft == RightToLeft.Yes;
            if ((size == 13 && images == null && !style.StartsWith("Standard") && !style.StartsWith("Office") && !rightToLeft) || base.Appearance != System.Windows.Forms.Appearance.Normal)
                return;
            System.Drawing.Color color = this.BackColor;
            for (Control parent = this.Parent; color.A < 255 && parent != null; parent = parent.Parent)
                color = parent.BackColor;
            using (System.Drawing.SolidBrush back = new System.Drawing.SolidBrush(color))
                e.Graphics.FillRectangle(back, this.ClientRectangle);
            System.Drawing.Rectangle glyph = images != null ? new System.Drawing.Rectangle(new System.Drawing.Point(1, (this.ClientSize.Height - images.GlyphSize.Height) / 2), images.GlyphSize)
                : new System.Drawing.Rectangle(1, (this.ClientSize.Height - size) / 2, size, size);
            if (rightToLeft)
                glyph.X = this.ClientSize.Width - glyph.Width - 1;
            ButtonState state = (this.Enabled ? ButtonState.Normal : ButtonState.Inactive) | (style.StartsWith("Standard") ? 0 : ButtonState.Flat);
            // An image glyph shows its image for the check state and the visual state (disabled, normal, mouse over, pressed).
            System.Drawing.Image image = images == null ? null : images.GetImage(!this.Enabled ? 0 : this.mousePressed ? (this.mouseOver ? 4 : 3) : this.mouseOver ? 2 : 1, this.CheckState);
            if (images != null)
            {
                if (image != null)
                    e.Graphics.DrawImage(image, glyph);
            }
            else if (style.StartsWith("Office"))
                DrawOfficeCheckBox(e.Graphics, glyph, this.CheckState, this.Enabled, this.mouseOver);
            else if (this.CheckState == CheckState.Indeterminate)
                ControlPaint.DrawMixedCheckBox(e.Graphics, glyph, state | ButtonState.Checked);
            else
                ControlPaint.DrawCheckBox(e.Graphics, glyph, state | (this.Checked ? ButtonState.Checked : ButtonState.Normal));
            System.Drawing.Rectangle text = rightToLeft ? new System.Drawing.Rectangle(0, 0, System.Math.Max(0, glyph.X - 4), this.ClientSize.Height)
                : new System.Drawing.Rectangle(glyph.Right + 4, 0, System.Math.Max(0, this.ClientSize.Width - glyph.Right - 4), this.ClientSize.Height);
            TextRenderer.DrawText(e.Graphics, this.Text, this.Font, text, this.Enabled ? this.ForeColor : System.Drawing.SystemColors.GrayText,
                (rightToLeft ? TextFormatFlags.Right : TextFormatFlags.Left) | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.EndEllipsis);
        }

        /// <summary>An Office-style check box: a pale blue box with a blue border, a dark blue tick (or square when indeterminate).</summary>
        private static void DrawOfficeCheckBox(System.Drawing.Graphics graphics, System.Drawing.Rectangle glyph, CheckState checkState, bool enabled, bool hot)
        {
            System.Drawing.Rectangle edge = new System.Drawing.Rectangle(glyph.X, glyph.Y, glyph.Width - 1, glyph.Height - 1);
            using (System.Drawing.Drawing2D.LinearGradientBrush back = new System.Drawing.Drawing2D.LinearGradientBrush(glyph, System.Drawing.Color.White, System.Drawing.Color.FromArgb(222, 232, 245), 45f))
                graphics.FillRectangle(back, edge);
            using (System.Drawing.Pen border = new System.Drawing.Pen(!enabled ? System.Drawing.SystemColors.GrayText : hot ? System.Drawing.Color.FromArgb(51, 120, 220) : System.Drawing.Color.FromArgb(88, 128, 190)))
                graphics.DrawRectangle(border, edge);
            System.Drawing.Color mark = enabled ? System.Drawing.Color.FromArgb(40, 80, 150) : System.Drawing.SystemColors.GrayText;
            System.Drawing.Rectangle inner = System.Drawing.Rectangle.Inflate(edge, -3, -3);
            if (checkState == CheckState.Indeterminate)
                using (System.Drawing.SolidBrush brush = new System.Drawing.SolidBrush(mark))
                    graphics.FillRectangle(brush, inner);
            else if (checkState == CheckState.Checked)
                using (System.Drawing.Pen tick = new System.Drawing.Pen(mark, 2))
                    graphics.DrawLines(tick, new[] { new System.Drawing.Point(inner.X, inner.Y + inner.Height / 2), new System.Drawing.Point(inner.X + inner.Width / 3, inner.Bottom), new System.Drawing.Point(inner.Right, inner.Y) });
        }

        private bool mouseOver, mousePressed;

        protected override void OnMouseEnter(System.EventArgs e)
        {
            this.mouseOver = true;
            base.OnMouseEnter(e);
            this.Invalidate();
        }

        protected override void OnMouseLeave(System.EventArgs e)
        {
            this.mouseOver = false;
            base.OnMouseLeave(e);
            this.Invalidate();
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            this.mousePressed = e.Button == MouseButtons.Left;
            base.OnMouseDown(e);
            this.Invalidate();
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            this.mousePressed = false;
            base.OnMouseUp(e);
            this.Invalidate();
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
