// Stand-in for the vendor control library (not its code): a horizontal axis of numbers.
namespace Infragistics.Win.DataVisualization
{
    public class NumericXAxis : NumericAxisBase
    {
    }
}
