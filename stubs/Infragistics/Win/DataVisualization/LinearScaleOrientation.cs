// Stand-in for the vendor control library (not its code): which way a linear gauge's scale runs.
namespace Infragistics.Win.DataVisualization
{
    public enum LinearScaleOrientation
    {
        Horizontal,
        Vertical,
    }
}
