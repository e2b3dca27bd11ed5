// Stand-in for the vendor control library (not its code): a colour at an offset (0 to 1) of a gradient brush.
using System.Drawing;

namespace Infragistics.Win.DataVisualization
{
    public class GradientStop
    {
        public Color Color { get; set; }
        public double Offset { get; set; }
    }
}
