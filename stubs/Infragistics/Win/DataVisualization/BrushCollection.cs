// Stand-in for the vendor control library (not its code): a list of chart brushes.
using System.Collections.ObjectModel;

namespace Infragistics.Win.DataVisualization
{
    public class BrushCollection : Collection<Brush>
    {
    }
}
