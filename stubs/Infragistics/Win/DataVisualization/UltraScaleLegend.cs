// Stand-in for the vendor control library (not its code): a legend showing the scale of a bubble series' sizes and fills.
namespace Infragistics.Win.DataVisualization
{
    public class UltraScaleLegend : LegendBase
    {
    }
}
