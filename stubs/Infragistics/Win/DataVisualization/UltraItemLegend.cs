// Stand-in for the vendor control library (not its code): a legend listing the items (slices) of one chart.
namespace Infragistics.Win.DataVisualization
{
    public class UltraItemLegend : LegendBase
    {
    }
}
