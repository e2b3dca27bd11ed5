// Stand-in for the vendor control library (not its code): the base of what draws a chart series' markers.
namespace Infragistics.Win.DataVisualization
{
    public abstract class DataTemplate
    {
    }
}
