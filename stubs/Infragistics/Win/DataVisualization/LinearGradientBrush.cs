// Stand-in for the vendor control library (not its code): a chart brush blending its gradient stops along a line.
using System.Collections.ObjectModel;

namespace Infragistics.Win.DataVisualization
{
    public class LinearGradientBrush : Brush
    {
        public Collection<GradientStop> GradientStops { get; } = new Collection<GradientStop>();
    }
}
