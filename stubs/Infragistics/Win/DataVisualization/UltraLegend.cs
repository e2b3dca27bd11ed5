// Stand-in for the vendor control library (not its code): the legend control that lists a chart's series.
using System.Windows.Forms;

namespace Infragistics.Win.DataVisualization
{
    public class UltraLegend : LegendBase
    {
    }
}
