// Stand-in for the vendor control library (not its code): the marker a series draws at each point.
namespace Infragistics.Win.DataVisualization
{
    public enum MarkerType
    {
        Unset,
        None,
        Automatic,
        Circle,
        Triangle,
        Pyramid,
        Square,
        Diamond,
        Pentagon,
        Hexagon,
        Tetragram,
        Pentagram,
        Hexagram
    }
}
