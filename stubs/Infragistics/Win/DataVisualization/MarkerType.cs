// Stand-in for the vendor control library (not its code): the marker a series draws at each point.
namespace Infragistics.Win.DataVisualization
{
    public enum MarkerType
    {
        None,
        Circle,
        Unset,
        Automatic
    }
}
