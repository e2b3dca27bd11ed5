// Stand-in for the vendor control library (not its code): a series drawn as X/Y value pairs joined by straight lines.
namespace Infragistics.Win.DataVisualization
{
    public class ScatterLineSeries : ScatterBase
    {
    }
}
