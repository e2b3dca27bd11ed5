// Stand-in for the vendor control library (not its code): a set of appearance settings that keeps what is set.
using System.Drawing;

namespace Infragistics.Win
{
    public class Appearance : AppearanceBase
    {
        public Color BackColor { get; set; }
        public Color BorderColor { get; set; }
        public Alpha BorderAlpha { get; set; }
        public Image Image { get; set; }
        public Image ImageBackground { get; set; }
        public Image ImageBackgroundDisabled { get; set; }
        public Color BackColor2 { get; set; }
        public GradientStyle BackGradientStyle { get; set; }
        public Color ForeColor { get; set; }
        public HAlign TextHAlign { get; set; }
        public VAlign TextVAlign { get; set; }
        public string TextVAlignAsString { get; set; }
        public FontData FontData { get; } = new FontData();
    }
}
