// Stand-in for the vendor control library (not its code): a button with appearance settings.
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
    public class UltraButton : Button
    {
        public Appearance Appearance { get; set; } = new Appearance();
        public Appearance HotTrackAppearance { get; set; } = new Appearance();
        private UIElementButtonStyle buttonStyle;

        /// <summary>The button's look: each style its own face colour and flat or popup border (StyleLook).</summary>
        public UIElementButtonStyle ButtonStyle
        {
            get { return this.buttonStyle; }
            set { this.buttonStyle = value; StyleLook.Apply(this, value); }
        }
        public bool ShowFocusRect { get; set; } = true;
        public IUIElementDrawFilter DrawFilter { get; set; }
        public bool UseAppStyling { get; set; } = true;
        public DefaultableBoolean UseHotTracking { get; set; }
        public DefaultableBoolean UseOsThemes { get; set; }
        /// <summary>The application style's style set the button takes its look from.</summary>
        public string StyleSetName { get; set; }
        public Appearance PressedAppearance { get; set; } = new Appearance();
        public bool ShowOutline { get; set; } = true;
        public System.Drawing.Color ImageTransparentColor { get; set; }
        public System.Drawing.Color BackColorInternal { get; set; }
        public bool WrapText { get; set; } = true;
        public bool AcceptsFocus { get; set; } = true;

        /// <summary>The image whose outline gives the button its shape (kept as set; the stand-in button stays square).</summary>
        public System.Drawing.Image ShapeImage { get; set; }

        /// <summary>The space around the button's content (a size, not a WinForms Padding).</summary>
        public new System.Drawing.Size Padding { get; set; }

        /// <summary>
        /// Mono's button lays its text out whole lines only, so a button lower than about 22 pixels shows no
        /// text at all: the button draws its text whatever its height (clipped to its face).
        /// </summary>
        public UltraButton()
        {
            System.Reflection.FieldInfo flags = typeof(ButtonBase).GetField("text_format_flags", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic);
            if (flags != null)
                flags.SetValue(this, (TextFormatFlags)flags.GetValue(this) & ~(TextFormatFlags)0x2000);
        }

        private bool hot;

        /// <summary>
        /// Over the face: the appearance's background image (the disabled one while disabled, the hot-track one under the mouse
        /// where hot tracking is on), stretched, and its image (centred, or at the left beside a text; at the right, right to left).
        /// </summary>
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            System.Drawing.Image background = this.Appearance.ImageBackground;
            if (!this.Enabled && this.Appearance.ImageBackgroundDisabled != null)
                background = this.Appearance.ImageBackgroundDisabled;
            else if (this.Enabled && this.hot && this.UseHotTracking != DefaultableBoolean.False && this.HotTrackAppearance.ImageBackground != null)
                background = this.HotTrackAppearance.ImageBackground;
            if (background != null)
                e.Graphics.DrawImage(background, this.ClientRectangle);
            System.Drawing.Image image = this.Appearance.Image as System.Drawing.Image;
            if (image != null)
                e.Graphics.DrawImage(image, string.IsNullOrEmpty(this.Text) ? (this.Width - image.Width) / 2 : this.RightToLeft == RightToLeft.Yes ? this.Width - image.Width - 4 : 4, (this.Height - image.Height) / 2, image.Width, image.Height);
        }

        protected override void OnMouseEnter(System.EventArgs e)
        {
            this.hot = true;
            this.Invalidate();
            base.OnMouseEnter(e);
        }

        protected override void OnMouseLeave(System.EventArgs e)
        {
            this.hot = false;
            this.Invalidate();
            base.OnMouseLeave(e);
        }
    }
}
