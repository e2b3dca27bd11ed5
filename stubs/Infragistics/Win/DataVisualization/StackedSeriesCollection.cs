// Stand-in for the vendor control library (not its code): the layers of a stacked series, in stacking order.
using System.Collections.ObjectModel;

namespace Infragistics.Win.DataVisualization
{
    public class StackedSeriesCollection : Collection<StackedFragmentSeries>
    {
    }
}
