// Stand-in for the vendor control library (not its code): a button with appearance settings.
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
    public class UltraButton : Button
    {
        public Appearance Appearance { get; set; } = new Appearance();
        public Appearance HotTrackAppearance { get; set; } = new Appearance();
        public UIElementButtonStyle ButtonStyle { get; set; }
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
    }
}
