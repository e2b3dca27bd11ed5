// Stand-in for the vendor control library (not its code): the base of the chart brushes.
using System.Drawing;

namespace Infragistics.Win.DataVisualization
{
    public abstract class Brush
    {
        /// <summary>A colour serves as a brush of that one colour.</summary>
        public static implicit operator Brush(Color color)
        {
            return new SolidColorBrush { Color = color };
        }
    }
}
