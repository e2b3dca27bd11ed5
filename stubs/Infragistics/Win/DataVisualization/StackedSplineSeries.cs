// Stand-in for the vendor control library (not its code): layers drawn as splines, stacked.
namespace Infragistics.Win.DataVisualization
{
    public class StackedSplineSeries : HorizontalStackedSeriesBase
    {
    }
}
