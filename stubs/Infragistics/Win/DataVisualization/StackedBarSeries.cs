// Stand-in for the vendor control library (not its code): layers drawn as horizontal bars, stacked.
namespace Infragistics.Win.DataVisualization
{
    public class StackedBarSeries : VerticalStackedSeriesBase
    {
    }
}
