// Stand-in for the vendor control library (not its code): layers drawn as splines, stacked to 100%.
namespace Infragistics.Win.DataVisualization
{
    public class Stacked100SplineSeries : HorizontalStackedSeriesBase
    {
    }
}
