// Stand-in for the vendor control library (not its code): a chart brush of one colour.
using System.Drawing;

namespace Infragistics.Win.DataVisualization
{
    public class SolidColorBrush : Brush
    {
        public SolidColorBrush()
        {
        }

        public SolidColorBrush(Color color)
        {
            this.Color = color;
        }

        public Color Color { get; set; }
    }
}
