// Stand-in for the vendor control library (not its code): the shape of a radial gauge needle's pivot.
namespace Infragistics.Win.DataVisualization
{
    public enum RadialGaugePivotShape
    {
        None,
        Circle,
        CircleOverlay,
    }
}
