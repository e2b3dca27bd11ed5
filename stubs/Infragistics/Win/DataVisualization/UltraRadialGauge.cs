// Stand-in for the vendor control library (not its code): the radial gauge control, keeping its value and settings.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.DataVisualization
{
    public class UltraRadialGauge : Control
    {
        /// <summary>The value the needle points at.</summary>
        public double Value { get; set; }

        /// <summary>Milliseconds the needle takes to move to a new value.</summary>
        public int TransitionDuration { get; set; }

        protected override Size DefaultSize
        {
            get { return new Size(300, 300); }
        }
    }
}
