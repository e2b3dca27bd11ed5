// Stand-in for the vendor control library (not its code): a splitter with collapse buttons.
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
    public class UltraSplitter : Splitter
    {
        public int RestoreExtent { get; set; }
        public Appearance ButtonAppearance { get; set; } = new Appearance();
        public Appearance CollapsedButtonAppearance { get; set; } = new Appearance();
    }
}
