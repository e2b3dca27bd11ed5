// Stand-in for the vendor control library (not its code): how a barcode sizes its bars.
namespace Infragistics.Win.DataVisualization
{
    public enum BarsFillMode
    {
        FillSpace,
        EnsureEqualSize,
        Default,
    }
}
