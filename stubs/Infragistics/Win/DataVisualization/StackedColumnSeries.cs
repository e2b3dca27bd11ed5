// Stand-in for the vendor control library (not its code): layers drawn as columns, stacked.
namespace Infragistics.Win.DataVisualization
{
    public class StackedColumnSeries : HorizontalStackedSeriesBase
    {
    }
}
