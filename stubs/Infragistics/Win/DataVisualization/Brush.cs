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

        /// <summary>A drawing brush of one colour serves as a brush of that colour (other drawing brushes as none).</summary>
        public static implicit operator Brush(System.Drawing.Brush brush)
        {
            System.Drawing.SolidBrush solid = brush as System.Drawing.SolidBrush;
            return solid == null ? null : new SolidColorBrush { Color = solid.Color };
        }
    }
}
