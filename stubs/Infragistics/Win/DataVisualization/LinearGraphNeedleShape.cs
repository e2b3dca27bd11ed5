// Stand-in for the vendor control library (not its code): the shapes of a linear gauge's needle.
namespace Infragistics.Win.DataVisualization
{
    public enum LinearGraphNeedleShape
    {
        Custom,
        Rectangle,
        Triangle,
        Needle,
        Trapezoid
    }
}
