// Stand-in for the vendor control library (not its code): returns the text of an axis label.
namespace Infragistics.Win.DataVisualization
{
    public delegate string AxisFormatLabelHandler(AxisLabelInfo info);
}
