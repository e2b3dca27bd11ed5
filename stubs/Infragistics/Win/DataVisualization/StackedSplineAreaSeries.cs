// Stand-in for the vendor control library (not its code): layers drawn as spline areas, stacked.
namespace Infragistics.Win.DataVisualization
{
    public class StackedSplineAreaSeries : HorizontalStackedSeriesBase
    {
    }
}
