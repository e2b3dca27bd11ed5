// Stand-in for the vendor control library (not its code): which crosshair lines a chart shows at the pointer.
namespace Infragistics.Win.DataVisualization
{
    public enum CrosshairsDisplayMode
    {
        None,
        Horizontal,
        Vertical,
        Both
    }
}
