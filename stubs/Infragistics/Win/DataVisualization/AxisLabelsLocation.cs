// Stand-in for the vendor control library (not its code): where an axis puts its labels.
namespace Infragistics.Win.DataVisualization
{
    public enum AxisLabelsLocation
    {
        OutsideBottom,
        OutsideRight,
        InsideBottom,
        OutsideTop,
        OutsideLeft,
    }
}
