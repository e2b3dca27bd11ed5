// Stand-in for the vendor control library (not its code): the base of what picks the values at which a contour series draws its lines.
namespace Infragistics.Win.DataVisualization
{
    public abstract class ContourValueResolver
    {
    }
}
