// Stand-in for the vendor control library (not its code): the gradient stops of a gradient brush.
using System.Collections.ObjectModel;
using System.Drawing;

namespace Infragistics.Win.DataVisualization
{
    public class GradientStopCollection : Collection<GradientStop>
    {
        public void Add(Color color, double offset)
        {
            Add(new GradientStop { Color = color, Offset = offset });
        }
    }
}
