// Stand-in for the vendor control library (not its code): the shape of a radial gauge's needle.
namespace Infragistics.Win.DataVisualization
{
    public enum RadialGaugeNeedleShape
    {
        None,
        Needle,
        Rectangle,
        Trapezoid,
        RectangleWithBulb,
        TrapezoidWithBulb,
    }
}
