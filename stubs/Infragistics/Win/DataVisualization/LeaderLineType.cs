// Stand-in for the vendor control library (not its code): the shape of the lines from pie slices to their outside labels.
namespace Infragistics.Win.DataVisualization
{
    public enum LeaderLineType
    {
        Straight,
        Arc,
        Spline
    }
}
