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
    }
}
