// Stand-in for the vendor control library (not its code): the angle axis of a polar chart.
namespace Infragistics.Win.DataVisualization
{
    public class NumericAngleAxis : NumericAxisBase
    {
        public double StartAngleOffset { get; set; }
    }
}
