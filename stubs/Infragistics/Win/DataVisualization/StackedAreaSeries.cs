// Stand-in for the vendor control library (not its code): layers drawn as areas, stacked.
namespace Infragistics.Win.DataVisualization
{
    public class StackedAreaSeries : HorizontalStackedSeriesBase
    {
    }
}
