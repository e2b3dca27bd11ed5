// Stand-in for the vendor control library (not its code): the base of the chart brushes.
namespace Infragistics.Win.DataVisualization
{
    public abstract class Brush
    {
    }
}
