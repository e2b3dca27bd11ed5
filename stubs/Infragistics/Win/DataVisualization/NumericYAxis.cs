// Stand-in for the vendor control library (not its code): a vertical axis of numbers.
namespace Infragistics.Win.DataVisualization
{
    public class NumericYAxis : NumericAxisBase
    {
    }
}
