// Stand-in for the vendor control library (not its code): a series drawn as a marker at each X/Y value pair.
namespace Infragistics.Win.DataVisualization
{
    public class ScatterSeries : ScatterBase
    {
    }
}
