// Stand-in for the vendor control library (not its code): the side of its axis where an axis title sits.
namespace Infragistics.Win.DataVisualization
{
    public enum AxisTitlePosition
    {
        Auto,
        Left,
        Right,
        Top,
        Bottom,
    }
}
