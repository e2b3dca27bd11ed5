// Stand-in for the vendor control library (not its code): layers drawn as lines, stacked.
namespace Infragistics.Win.DataVisualization
{
    public class StackedLineSeries : HorizontalStackedSeriesBase
    {
    }
}
